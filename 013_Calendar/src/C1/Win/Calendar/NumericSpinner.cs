/*
 * Numeric input built from a text element with a 15-pixel column of up and down arrows docked to
 * its right. The arrows step Value by one within minimum through maximum. Key handlers on the text
 * box block typed characters other than digits and Backspace; Enter calls CommitEdit and Escape
 * raises EditFinished with Cancel set. Value is read from the text, which is rewritten to the
 * minimum when empty or not an int. UpdateStyle draws three named styles from the owner calendar's
 * theme, following hot and pressed states.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Globalization;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Drawing;
using C1.Framework;
using C1.Framework.Accessibility;
using C1.Win.Calendar.UI;

namespace C1.Win.Calendar;

internal class NumericSpinner : DockPanel, IAccessibleElement
{
    // Fields
    private int maximum;
    private int minimum;
    private NumericTextElement textElement;
    private GridPanel spinPanel;
    private NumericArrowElement upArrow;
    private NumericArrowElement downArrow;
    private CalendarControl owner;
    private TextBox textBox;
    /// <summary>
    /// Set by each KeyDown and read by the KeyPress that follows, which drops the character when it
    /// is true.
    /// </summary>
    private bool suppressKeyPress;
    /// <summary>
    /// Backing delegate of EditFinished; Cancel true means the edit was abandoned or out of range.
    /// </summary>
    private CancelEventHandler FinishedEdit;
    // Methods
    public NumericSpinner(CalendarControl calendar, int minValue, int maxValue)
            : base()
    {
        AccessibleObject = new ElementAccessibleObject(this);
        minimum = minValue;
        maximum = maxValue;
        owner = calendar;
        spinPanel = new GridPanel(2, 1);
        spinPanel.Style = new Style(spinPanel);
        spinPanel.Style.Name = "SpinPanel";
        spinPanel.Style.Border = new Thickness(1, 0, 0, 0);

        upArrow = new NumericArrowElement("NumericArrowUp");
        upArrow.Style.Border = new Thickness(0, 0, 0, 1);

        downArrow = new NumericArrowElement("NumericArrowDown");
        downArrow.Style.Border = new Thickness(0, 1, 0, 0);


        textElement = new NumericTextElement();

        ((ArrayList)spinPanel.Rows[0].Children).Add(upArrow);
        ((ArrayList)spinPanel.Rows[1].Children).Add(downArrow);
        spinPanel.Columns[0].Width = 15;
        this.AddChild(spinPanel, DockStyle.Right);
        this.AddChild(textElement, DockStyle.Fill);

        downArrow.Click += new EventHandler(this.OnDownClick);
        upArrow.Click += new EventHandler(this.OnUpClick);
        textBox = textElement.TextBox;
        textBox.KeyDown += new KeyEventHandler(this.OnTextKeyDown);
        textBox.KeyPress += new KeyPressEventHandler(this.OnTextKeyPress);

      Style = new Style(this);
      Style.Name = "NumericElement";
      Style.Border = new Thickness(1);
      Style.BorderColor = Color.Black;
    }

    // Events
    public event CancelEventHandler EditFinished
    {
        // Add and remove retry a CompareExchange until no other thread changed the delegate
        // between the read and the swap, so concurrent subscriptions are not lost.
        add
        {
            CancelEventHandler previous;
            CancelEventHandler current = FinishedEdit;
            do
            {
                previous = current;
                CancelEventHandler combined = (CancelEventHandler)System.Delegate.Combine(previous, value);
                current = System.Threading.Interlocked.CompareExchange<CancelEventHandler>(ref FinishedEdit, combined, previous);
            }
            while (current != previous);
        }
        remove
        {
            CancelEventHandler previous;
            CancelEventHandler current = FinishedEdit;
            do
            {
                previous = current;
                CancelEventHandler remaining = (CancelEventHandler)System.Delegate.Remove(previous, value);
                current = System.Threading.Interlocked.CompareExchange<CancelEventHandler>(ref FinishedEdit, remaining, previous);
            }
            while (current != previous);
        }
    }

    protected void OnEditFinished(CancelEventArgs e)
    {
        if (FinishedEdit != null)
        {
            FinishedEdit(this, e);
        }
    }

    private void OnTextKeyDown(object sender, KeyEventArgs e)
    {
        // The switch uses KeyData, so Shift+Return or Shift+Escape fall to the default branch. The
        // flag is reset, then set for any key outside both digit ranges except Backspace, and for
        // any key while Shift alone is held: for Shift+5 the KeyCode is a digit, yet the Shift
        // check still drops the character.
        suppressKeyPress = false;
        switch (e.KeyData)
        {
            case Keys.Return:
                CommitEdit(false);
                break;

            case Keys.Escape:
                OnEditFinished(new System.ComponentModel.CancelEventArgs(true));
                break;

            default:
                if (((e.KeyCode < Keys.D0) || (e.KeyCode > Keys.D9)) && ((e.KeyCode < Keys.NumPad0) || (e.KeyCode > Keys.NumPad9)) && (e.KeyCode != Keys.Back))
                {
                    suppressKeyPress = true;
                }
                break;
        }
        if (System.Windows.Forms.Control.ModifierKeys == Keys.Shift)
        {
            suppressKeyPress = true;
        }
    }

    private void OnTextKeyPress(object sender, KeyPressEventArgs e)
    {
        if (suppressKeyPress)
        {
            e.Handled = true;
        }
    }

    private void OnUpClick(object sender, EventArgs e)
    {
        // Value goes through the getter, so empty or bad text becomes the minimum before the step;
        // at maximum nothing changes.
        if (Value < maximum)
        {
            Value++;
        }
    }

    private void OnDownClick(object sender, EventArgs e)
    {
        if (Value > minimum)
        {
            Value--;
        }
    }

    public void CommitEdit(bool cancel)
    {
        // Text that does not parse as an int (too many digits) is out of range as well.
        bool parses = string.IsNullOrEmpty(textElement.TextBox.Text) || int.TryParse(textElement.TextBox.Text, out _);
        int value = Value;
        if (!parses || (value < minimum) || (value > maximum))
        {
            OnEditFinished(new CancelEventArgs(true));
        }
        else
        {
            OnEditFinished(new System.ComponentModel.CancelEventArgs(cancel));
        }
    }

    public int Value
    {
        get
        {
            // Reading has side effects: empty or unparsable text is written back as the minimum
            // and returned. Values outside the range are returned unchanged; only CommitEdit and
            // the arrows check it. The setter writes the text with no range check.
            if (string.IsNullOrEmpty(textElement.TextBox.Text))
            {
                textElement.TextBox.Text = minimum.ToString();
            }
            // The key filter only allows digits and Backspace; text that still does not parse as an
            // int is replaced with the minimum as well.
            int result;
            if (!int.TryParse(textElement.TextBox.Text, out result))
            {
                textElement.TextBox.Text = minimum.ToString();
                result = minimum;
            }
            return result;
        }
        set
        {
            textElement.TextBox.Text = value.ToString();
        }
    }

    public void SelectText()
    {
        textBox.SelectAll();
    }

    public void ApplyTheme(CalendarTheme theme)
    {
        // Only the text font follows the theme here; colors and borders come from UpdateStyle.
        textElement.Style.Font = theme.Titles.Month.Font;
    }

    protected CalendarControl Owner
    {
        get { return owner; }
    }

    protected override bool UpdateStyle(DynamicStyle style, Element element)
    {
        // Styles are matched by name: SpinPanel, NumericArrow and NumericElement are filled from
        // the theme's button and text box styles and return true, any other goes to the base.
        // Later checks overwrite earlier ones, so an arrow's pressed brush and image win over its
        // hot ones, and either arrow being hot sets the hot border on the panel and on both
        // arrows.
        CalendarTheme theme = owner.Theme;
        Style button = theme.Button.GetStyle();
        Style textBoxStyle = theme.TextBox.GetStyle();

        if (style.Name == "SpinPanel")
        {
            style.Border = new Thickness(1, 0, 0, 0);
            if (this.IsHot)
            {
              style.BorderBrush = button.BorderBrush;
            }

            // Hot state
            if (upArrow.IsHot || downArrow.IsHot)
            {
                style.BorderBrush = button.Hot.BorderBrush;
            }
            return true;
        }

        if (style.Name == "NumericArrow")
        {
            NumericArrowElement arrow = (NumericArrowElement)element;
            // The default arrow image is tinted with the button fore color; hot and pressed states
            // replace it with their own tint.
            style.BackImage = owner.CreateImage(arrow.ArrowName, button.ForeColor);

            if (arrow.ArrowName == "NumericArrowDown")
            {
                style.Border = new Thickness(0, 1, 0, 0);
            }

            // Default state
            if (this.IsHot)
            {
              style.BorderBrush = button.BorderBrush;
            }

            // Hot state
            if (upArrow.IsHot || downArrow.IsHot)
            {
                style.BorderBrush = button.Hot.BorderBrush;
            }

            // Hot for the current arrow button
            if (arrow.IsHot)
            {
                style.BackBrushProvider = button.BackBrushProvider;
                style.BackImage = owner.CreateImage(arrow.ArrowName, button.Hot.ForeColor);
            }

            // Pressed state for the current arrow button
            if (arrow.IsPressed)
            {
                style.BackBrushProvider = button.HotPressed.BackBrushProvider;
                style.BackImage = owner.CreateImage(arrow.ArrowName, button.HotPressed.ForeColor);
            }
            return true;
        }


        if (style.Name == "NumericElement")
        {                         
            style.ForeColor = textBoxStyle.ForeColor;
            style.Border = new Thickness(1);
            style.BorderBrush = textBoxStyle.BorderBrush;
            style.BackBrushProvider = textBoxStyle.BackBrushProvider;

            // Hot state
            if (this.IsHot)
            {
                style.BorderBrush = textBoxStyle.Hot.BorderBrush;
            }
          
          return true;
        }
        return base.UpdateStyle(style, element);
    }

    Element IAccessibleElement.Element
    {
      get { return this; }
    }

    public AccessibleObject AccessibleObject { get; }

    AccessibleRole IAccessibleElement.Role
    {
      get { return AccessibleRole.SpinButton; }
    }

    string IAccessibleElement.Name
    {
      get { return "Numeric edit"; }
    }

    string IAccessibleElement.Value
    {
      get { return textBox.Text; }
      set { textBox.Text = value; }
    }

    AccessibleStates IAccessibleElement.State
    {
      // Focused follows the owner calendar's focus, not the text box's.
      get
      {
        AccessibleStates result = AccessibleStates.None;

        if (Focusable)
        {
          result |= AccessibleStates.Focusable;
          if (Owner.Focused)
            result |= AccessibleStates.Focused;
        }        

        return result;
      }
    }

    List<IAccessibleElement> IAccessibleElement.Children
    {
      // Only visible arrows are listed, so the list can be empty.
      get {
        var result = new List<IAccessibleElement>();

        if (upArrow.Visible)
          result.Add(upArrow);

        if (downArrow.Visible)
          result.Add(downArrow);

        return result; 
      }
    }

    string IAccessibleElement.DefaultAction
    {
      get { return string.Empty; }
    }

    void IAccessibleElement.DoDefaultAction()
    {
    }

    void IAccessibleElement.Focus()
    {
      // Focus goes to the text box, where typing and the key filters apply.
      textBox.Focus();
    }
}
