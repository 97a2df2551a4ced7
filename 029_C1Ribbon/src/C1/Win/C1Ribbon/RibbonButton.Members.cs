// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	partial class RibbonButton
	{
		internal bool OwnerDraw;
		internal void RaiseMeasureItem(C1.Win.C1Ribbon.MeasureItemEventArgs args) { }
		internal void RaiseDrawItem(C1.Win.C1Ribbon.DrawItemEventArgs args) { }
		internal void ReadProperties(System.Xml.XmlNode node) { }
		internal void WriteProperties(System.Xml.XmlWriter writer) { }
		internal event C1.Win.C1Ribbon.MeasureItemEventHandler MeasureItem;
		internal event C1.Win.C1Ribbon.DrawItemEventHandler DrawItem;
		internal RibbonButtonElement ButtonView { get { return (RibbonButtonElement)element; } }
	}
}

