/*
 * Keeps three settings for a group of RibbonToolBar2 elements and copies them onto each element.
 * ApplySettings pushes all three onto an element as it is set up. Each property setter pushes a
 * changed value onto every element already in items.
 */
#pragma warning disable 1591
#pragma warning disable 1587

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Holds the settings of a row of items and passes them on to all of its elements.
	/// </summary>
	internal class RibbonSpacing : RibbonItemGroup
	{
		/// <summary>
		/// Defaults that a newly applied element receives until the matching property changes: 5
		/// goes to HasVisibleChildren, 3 to BottomMargin and true to IsLayoutDirty.
		/// </summary>
		private int _rowSpace = 5;
		private int _columnSpace = 3;
		private bool _preferTextAbove = true;

		internal RibbonSpacing(RibbonToolBar2 toolBar) : base(toolBar)
		{
		}

		/// <summary>
		/// The element must be a RibbonToolBar2, or the cast throws InvalidCastException.
		/// base.ApplySettings runs only after the three values are copied.
		/// </summary>
		internal override void ApplySettings(RibbonElement cockie)
		{
			RibbonToolBar2 holder = (RibbonToolBar2)cockie;
			holder.HasVisibleChildren = _rowSpace;
			holder.BottomMargin = _columnSpace;
			holder.IsLayoutDirty = _preferTextAbove;
			base.ApplySettings(holder);
		}

		internal int MouseEntered
		{
			get { return _rowSpace; }
			set 
			{ 
				// An equal value returns early, so items are walked only on a real change.
				// MouseLeft and WrapItems use the same guard.
				if (_rowSpace != value)
				{
					_rowSpace = value;
					foreach (RibbonElement cockie in items)
					{
						((RibbonToolBar2)cockie).HasVisibleChildren = value;
					}
				}
			}
		}

		internal int MouseLeft
		{
			get { return _columnSpace; }
			set
			{
				if (_columnSpace != value)
				{
					_columnSpace = value;
					foreach (RibbonElement cockie in items)
					{
						((RibbonToolBar2)cockie).BottomMargin = value;
					}
				}
			}
		}

		internal bool WrapItems
		{
			get { return _preferTextAbove; }
			set
			{
				if (_preferTextAbove != value)
				{
					_preferTextAbove = value;
					foreach (RibbonElement cockie in items)
					{
						((RibbonToolBar2)cockie).IsLayoutDirty = value;
					}
				}
			}
		}
	}
}
