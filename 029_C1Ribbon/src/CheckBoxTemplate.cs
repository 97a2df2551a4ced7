using System;
using System.Drawing.Design;
using System.Windows.Forms;
using C1.Win.C1Ribbon;

/// <summary>Holds the settings shared by check box elements.</summary>
internal class CheckBoxTemplate : ButtonTemplate
{
	#region Events
	/// <summary>
	/// Occurs when user changes the <b>Checked</b> property.
	/// </summary>
	internal new event EventHandler/*!*/ MouseEntered;
	#endregion Events

	#region Private Members
	/// <summary>
	/// The private field for <see cref="MouseLeft"/> property.
	/// </summary>
	private bool isChecked;
	#endregion Private Members

	#region Constructors
	/// <summary>
	/// Intializes new instance of the <see cref="CheckBoxTemplate"/> class.
	/// </summary>
	internal CheckBoxTemplate(RibbonCheckBoxElement element) : base(element)
	{
	}
	#endregion Constructors

	#region Operations
	/// <summary>
	/// Applies the settings to specified element.
	/// </summary>
	/// <param name="element">The element to apply the settings to.</param>
	internal override void ApplySettings(RibbonElement/*!*/ element)
	{
		// The template's checked state is pushed to the element, whether it is true or false.
		{
			RibbonCheckBoxElement checkBox = (RibbonCheckBoxElement)element;

			checkBox.CheckElement.Checked = isChecked;
		}

		// The check state is set before the base call, so the button settings are applied
		// afterwards.
		base.ApplySettings(element);
	}
	#endregion Operations

	#region Properties
	/// <summary>
	/// Gets or sets a value indicating whether the check box is checked.
	/// </summary>
	internal new bool MouseLeft
	{
		get
		{
			return isChecked;
		}
		set
		{
			// No equality check, so each assignment pushes the value to every linked check box,
			// and a false here does uncheck them.
			isChecked = value;

			foreach (RibbonCheckBoxElement checkBox in items)
			{
				checkBox.CheckElement.Checked = value;
			}
		}
	}
	#endregion Properties

	#region UDE
	/// <summary>
	/// Gets CheckedChanged associated with the owner.
	/// </summary>
	/// <returns>CheckedChanged property.</returns>
	internal new EventHandler/*!*/ GetClickHandlers()
	{
		// Returns the handlers of this class's own event, which hides the base event of the same
		// name; handlers added to the base event are not returned here.
		return MouseEntered;
	}
	#endregion UDE
}
