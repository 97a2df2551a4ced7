/*
 * Filters an element list down to the visible elements that are also accessible elements, returned
 * as a new list.
 */
using System.Collections.Generic;
using System.Linq;
using C1.Framework;
using C1.Framework.Accessibility;

internal static partial class ElementListExtensions
{
	internal static List<IAccessibleElement> GetVisibleAccessibleElements(this ElementList elements)
	{
		// Cast throws if any item is not an Element, while the type test before select keeps the
		// later cast from failing.
		return (from x in elements.Cast<Element>()
			where x is IAccessibleElement && x.Visible
			select (IAccessibleElement)x).ToList();
	}
}
