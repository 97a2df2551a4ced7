/*
 * A row panel that keeps the ribbon it was created for.
 */
using C1.Win.C1Ribbon;
using CF = C1.Framework;

sealed class RibbonRowPanel : CF.RowPanel
{
	private C1Ribbon ribbon;
	internal RibbonRowPanel(C1Ribbon ribbon)
	{
		this.ribbon = ribbon;
	}
}
