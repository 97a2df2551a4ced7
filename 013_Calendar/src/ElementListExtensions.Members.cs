// Missing half of 013_Calendar's ElementListExtensions: the accessible elements of a list.
using System.Collections.Generic;
using System.Linq;
using C1.Framework;
using C1.Framework.Accessibility;

internal static partial class ElementListExtensions
{
    /// <summary>The elements of the list that are accessible, visible or not.</summary>
    internal static List<IAccessibleElement> ToAccessibleElements(ElementList elements)
    {
        return elements.Cast<object>().OfType<IAccessibleElement>().ToList();
    }

    /// <summary>The visible accessible elements of the list.</summary>
    internal static List<IAccessibleElement> AsAccessibleElements(ElementList elements)
    {
        return GetVisibleAccessibleElements(elements);
    }
}
