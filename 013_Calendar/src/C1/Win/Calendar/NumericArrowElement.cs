/*
 * Repeat button showing an arrow image that accessibility clients see as a push button. ArrowName
 * serves as the accessible name and, in NumericSpinner.UpdateStyle, as the key passed to
 * CreateImage; the style name NumericArrow is what that method matches.
 */
using System.Collections.Generic;
using System.Windows.Forms;
using C1.Framework;
using C1.Framework.Accessibility;
using C1.Win.Calendar;
using System.Drawing.Printing;

namespace C1.Win.Calendar;

internal class NumericArrowElement : RepeatButtonElement, IAccessibleElement
{
    string arrowName;

    public NumericArrowElement(string img): base()
    {
      AccessibleObject = new ElementAccessibleObject(this);
      Style = new Style(this)
      {
        Name = "NumericArrow",
        BackImageAlignment = ImageAlignment.Middle,
        BackImageScaling = ImageScaling.None,
      };      
      this.ArrowName = img;
    }

    public string ArrowName
    {
        get { return arrowName; }
        set { arrowName = value; }
    }

    Element IAccessibleElement.Element
    {
      get { return this; }
    }

    public AccessibleObject AccessibleObject { get; }

    AccessibleRole IAccessibleElement.Role
    {
      get { return AccessibleRole.PushButton; }
    }

    string IAccessibleElement.Name
    {
      get { return ArrowName; }
    }

    string IAccessibleElement.Value { get; set; }

    AccessibleStates IAccessibleElement.State
    {
      get { return AccessibleStates.Default; }
    }

    List<IAccessibleElement> IAccessibleElement.Children
    {
      // Returns null rather than an empty list; the arrow has no accessible children.
      get { return null; }
    }

    string IAccessibleElement.DefaultAction
    {
      get
      {
        return "Click";
      }
    }

    void IAccessibleElement.DoDefaultAction()
    {
      // The accessible default action runs the same OnClick as a mouse click, so Click handlers
      // fire.
      OnClick();
    }

    void IAccessibleElement.Focus()
    {
      Focus();
    }
}
