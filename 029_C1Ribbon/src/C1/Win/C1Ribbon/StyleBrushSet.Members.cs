// StyleBrushSet: the remaining members the part calls, declared from their uses. Every variant hands out
// the brush of the set: a theme's brush where one was set, else the neutral default.
using System;
using System.Collections.Generic;
using System.Drawing;
using C1.Framework;

namespace C1.Win.C1Ribbon
{
	partial class StyleBrushSet
	{
		private readonly Dictionary<StyleBrush, BrushValue> _brushes = new Dictionary<StyleBrush, BrushValue>();

		internal void SetBrush(StyleBrush brush, BrushValue value)
		{
			_brushes[brush] = value;
		}

		private IBrushProvider Provider(StyleBrush brush)
		{
			BrushValue v;
			if (_brushes.TryGetValue(brush, out v) && v != null)
			{
				IBrushProvider p = v.CreateProvider();
				if (p != null)
					return p;
			}
			return new SolidBrushProvider(DefaultColor(brush));
		}

		internal IBrushProvider GetStyleBrush(StyleBrush brush) { return Provider(brush); }
		internal IBrushProvider b(StyleBrush brush) { return Provider(brush); }
		internal IBrushProvider GetTile(StyleBrush brush) { return Provider(brush); }
		internal IBrushProvider CreateVariableStyleBrush(StyleBrush brush, Rectangle bounds) { return Provider(brush); }
		internal IBrushProvider GetBrushInMixture(StyleBrush brush, Rectangle bounds) { return Provider(brush); }
		internal IBrushProvider Synchronize(StyleBrush brush) { return Provider(brush); }
		internal IBrushProvider CreateProvider(StyleBrush brush) { return Provider(brush); }
		internal IBrushProvider CreateBrushProvider(StyleBrush brush) { return Provider(brush); }
	}
}
