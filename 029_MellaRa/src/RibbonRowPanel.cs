using C1.Win.MellaRa;
using CF = C1.Framework;

/// <summary>
/// Row panel bound to the ribbon that created it; the reference is kept for the panel's lifetime.
/// </summary>
sealed class RibbonRowPanel : CF.RowPanel
{
	private MellaRa ribbon;
	internal RibbonRowPanel(MellaRa ribbon)
	{
		this.ribbon = ribbon;
	}
}
