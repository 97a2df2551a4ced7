#pragma warning disable 1591
#pragma warning disable 1587

using System;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Holds the settings of a button group and passes them on to all of its elements.
	/// </summary>
	internal class RibbonButtonGroup : RibbonItemGroup
	{
		/// <summary>
		/// Starts expanded, so new groups are expanded unless this is changed.
		/// </summary>
		private bool _expanded = true;
		internal event EventHandler MouseEntered;

		internal RibbonButtonGroup(RibbonGroup2 group) : base(group)
		{
		}

		/// <summary>
		/// Only a changed value is passed on to the elements, so repeated assignments do nothing.
		/// </summary>
		internal bool MouseLeft
		{
			get { return _expanded; }
			set
			{
				if (_expanded != value)
				{
					_expanded = value;
					foreach (RibbonElement cockie in items)
					{
						((RibbonGroup2)cockie).IsExpanded = value;
					}
				}
			}
		}

		internal EventHandler GetPressedButtonModifiedHandler()
		{
			return MouseEntered;
		}
	}
}
