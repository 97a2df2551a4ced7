/*
 * Builds the date editor's drop-down view with a C1DateEditorHostElement as its editing element.
 */
using C1.Win.Input.Base.Editors;
using C1.Win.Input.Base.Views;
using C1.Win.Input;
using C1.Win.Themes;
using C1.Win.Calendar.DateEdit;

/// <summary>
/// Represents editor-specific elements in support of the date/time editing.
/// </summary>
/// <seealso cref="C1.Win.Input.Base.Views.DropDownEditorViewBase" />
internal class DateEditDropDownView : DropDownEditorViewBase
{
	public DateEditDropDownView()
		: base(new ButtonsSettings(true, true, false, false))
	{
	}

	protected override IInputEditorElement GetEditorElement()
	{
		return new C1DateEditorHostElement(this);
	}

	/// <summary>
	/// Only a DateEditStyles argument has an effect, and only its Editor part is passed on.
	/// </summary>
	public override void ApplyStyle(BaseStyle styles)
	{
		DateEditStyles dStyle = styles as DateEditStyles;
		if (dStyle != null)
		{
			base.ApplyStyle(dStyle.Editor);
		}
	}

}
