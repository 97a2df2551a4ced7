// Stand-in for the ComponentOne C1.Framework.Accessibility types: accessible objects for
// elements that have no window of their own.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Framework.Accessibility
{
    /// <summary>An element that answers to accessibility clients.</summary>
    public interface IAccessibleElement
    {
        Element Element { get; }
        AccessibleObject AccessibleObject { get; }
        AccessibleRole Role { get; }
        string Name { get; }
        string Value { get; set; }
        AccessibleStates State { get; }
        List<IAccessibleElement> Children { get; }
        string DefaultAction { get; }
        void DoDefaultAction();
        void Focus();
    }

    /// <summary>A control or element that lists accessible elements.</summary>
    public interface IAccessibleElementsHolder
    {
        List<IAccessibleElement> GetAccessibleElements();
    }

    /// <summary>The accessible object of an element.</summary>
    public class ElementAccessibleObject : AccessibleObject
    {
        private readonly IAccessibleElement _element;

        public ElementAccessibleObject(IAccessibleElement element) { _element = element; }

        public IAccessibleElement AccessibleElement => _element;
        public override string Name { get => _element.Name; set { } }
        public override string Value { get => _element.Value; set => _element.Value = value; }
        public override AccessibleRole Role => _element.Role;
        public override AccessibleStates State => _element.State;
        public override string DefaultAction => _element.DefaultAction;
        public override void DoDefaultAction() => _element.DoDefaultAction();
        public override void Select(AccessibleSelection flags) { if ((flags & AccessibleSelection.TakeFocus) != 0) _element.Focus(); }

        public override Rectangle Bounds
        {
            get
            {
                var e = _element.Element;
                var host = e?.HostControl;
                if (host == null || !host.IsHandleCreated) return Rectangle.Empty;
                return host.RectangleToScreen(e.GetBoundsInHost());
            }
        }

        public override AccessibleObject Parent => _element.Element?.HostControl?.AccessibilityObject;
        public override int GetChildCount() => _element.Children?.Count ?? 0;
        public override AccessibleObject GetChild(int index) => _element.Children?[index].AccessibleObject;
    }

    /// <summary>The accessible object of a control that shows accessible elements.</summary>
    public class DropDownAccessibleObject : Control.ControlAccessibleObject
    {
        public DropDownAccessibleObject(Control owner) : base(owner) { }

        private List<IAccessibleElement> Elements()
        {
            if (Owner is IAccessibleElementsHolder h) return h.GetAccessibleElements();
            if (Owner is XView v && v.Element is IAccessibleElementsHolder eh) return eh.GetAccessibleElements();
            return null;
        }

        public override int GetChildCount() => Elements()?.Count ?? 0;
        public override AccessibleObject GetChild(int index) => Elements()?[index].AccessibleObject;
    }
}


