using C1.Win.Input.Base.Editors;
using C1.Win.Input.Base.Views;

/// <summary>
/// Represents editor-specific elements in support of the date/time editing.
/// </summary>
/// <seealso cref="C1.Win.Input.Base.Views.InputTextBoxElement"/>
internal class C1DateEditorHostElement : InputTextBoxElement
{
	public C1DateEditorHostElement(ITextBoxBaseView view) : base(view)
	{
	}

	/// <summary>
	/// The text box is the date-aware host, giving the inner control field-by-field date editing.
	/// </summary>
	protected override System.Windows.Forms.TextBox CreateTextBoxControl()
	{
		return new C1DateEditorHost();
	}
}
