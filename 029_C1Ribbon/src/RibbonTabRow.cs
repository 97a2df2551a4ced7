/*
 * Row of ribbon tab elements, holding a reference to its strip.
 */
using C1.Framework;
using C1.Win.C1Ribbon;

internal class RibbonTabRow : RowPanel
{
	private RibbonTabStrip _tabStrip;

	internal RibbonTabRow( RibbonTabStrip strip )
	{
		_tabStrip = strip;
	}
}
