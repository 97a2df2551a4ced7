// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	partial class RibbonComboBox2
	{
		/// <summary>Stores the selected index reported by one of the combo box elements.</summary>
		internal void SetSelectedIndex(int index, RibbonComboBoxElement sender) { currCombobox = index; }
		internal void SetHoveredIndex(int index, RibbonComboBoxElement sender) { }
	}
}
