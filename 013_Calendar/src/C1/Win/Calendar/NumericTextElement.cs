/*
 * Text box element for the spinner: MaxLength 4 caps input at four characters, so four digits
 * always fit an int, and the box takes focus the first time it gains a parent.
 */
using System.Windows.Forms;
using C1.Framework;
using C1.Win.Calendar;

namespace C1.Win.Calendar;

internal class NumericTextElement : TextBoxElement
{
    TextBox textBox;

    public NumericTextElement()
    {
        AutoWidth = true;  
        textBox = TextBox;

        textBox.MaxLength = 4;
        textBox.TabStop = false;
        textBox.AcceptsReturn = false;
        textBox.Multiline = false;
        Style = new Style();
        Style.VerticalAlignment = Alignment.Center;
        Style.Padding = new Thickness(1,1,1,2);
    }

    public override void UpdateControlBounds()
    {
        // Focus is taken only on the call where the control first gets a parent, so later layout
        // passes do not pull focus back.
        bool hadParent = Control.Parent != null;
        base.UpdateControlBounds();
        if (!hadParent && Control.Parent != null)
        {
            Control.Focus();
        }
    }

    public override void ApplyStyle()
    {
        // After the base applies the style, bounds and alignment are recomputed so the control
        // matches the new padding and font.
        base.ApplyStyle();
        UpdateControlBounds();
        UpdateAlignment();
    }
}
