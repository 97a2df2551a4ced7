/*
 * Element that wraps a NumericUpDown limited to minValue through maxValue. Value casts the
 * control's decimal to int, and ApplyTitleStyle copies a month title font and the element's
 * right-to-left setting onto it.
 */
using System.Windows.Forms;
using System.Drawing;
using C1.Framework;
using C1.Win.Calendar.UI;

namespace C1.Win.Calendar
{
  internal class NumericEditor : EditControlElement
  {
    NumericUpDown numericUpDown;

    public NumericEditor(int minValue, int maxValue): base()
    {
      this.numericUpDown = new NumericUpDown();
      this.numericUpDown.Minimum = minValue;
      this.numericUpDown.Maximum = maxValue;

      Control = this.numericUpDown;
    }

    public int Value
    {
      get { return (int)this.numericUpDown.Value; }
      set { this.numericUpDown.Value = value; }
    }

    public void ApplyTitleStyle(MonthTitleStyle titleStyle)
    {
      numericUpDown.Font = titleStyle.Font;
      numericUpDown.RightToLeft = RightToLeft ? System.Windows.Forms.RightToLeft.Yes : System.Windows.Forms.RightToLeft.No;
    }

  }
}
