// Members of the framework stand-in that 029_C1Ribbon calls: declared from its uses.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Framework
{
	partial class Element
	{
		/// <summary>The first element under root whose mnemonic is the given key, or null.</summary>
		public static IMnemonicElement FindMnemonic(Element root, char keyChar)
		{
			if (root == null || !root.IsVisible) return null;
			IMnemonicElement m = root as IMnemonicElement;
			if (m != null && HasMnemonic(root, keyChar)) return m;
			if (!root.HasChildren) return null;
			foreach (Element child in root.Children)
			{
				IMnemonicElement found = FindMnemonic(child, keyChar);
				if (found != null) return found;
			}
			return null;
		}

		private static bool HasMnemonic(Element e, char key)
		{
			TextElement t = e as TextElement;
			if (t != null && t.Text != null)
			{
				int i = t.Text.IndexOf('&');
				if (i >= 0 && i + 1 < t.Text.Length && char.ToUpperInvariant(t.Text[i + 1]) == char.ToUpperInvariant(key))
					return true;
			}
			if (e.HasChildren)
				foreach (Element c in e.Children)
					if (HasMnemonic(c, key)) return true;
			return false;
		}

		/// <summary>Bounds of an element relative to this element.</summary>
		public Rectangle GetBounds(Element element)
		{
			Rectangle r = element.GetBoundsInHost();
			Rectangle me = GetBoundsInHost();
			r.Offset(-me.X, -me.Y);
			return r;
		}

		/// <summary>The font an element renders with.</summary>
		public static Font GetFont(Element element)
		{
			Style s = element?.RenderStyle;
			return s?.Font ?? Control.DefaultFont;
		}

		/// <summary>The text colour an element renders with, or the disabled colour.</summary>
		public static Color GetForeColor(Element element, bool enabled)
		{
			if (!enabled) return SystemColors.GrayText;
			Style s = element?.RenderStyle;
			return s != null ? s.ForeColor : SystemColors.ControlText;
		}

		/// <summary>The font this element renders with.</summary>
		public Font GetFont() { return GetFont(this); }

		/// <summary>The text colour this element renders with, or the disabled colour.</summary>
		public Color GetForeColor(bool enabled) { return GetForeColor(this, enabled); }

		/// <summary>The background colour this element renders with.</summary>
		public Color GetBackColor() { Style s = RenderStyle; return s != null && !s.BackColor.IsEmpty ? s.BackColor : SystemColors.Window; }

		/// <summary>True when a window of this thread has the keyboard focus.</summary>
		public static bool ThreadHasFocus(IntPtr handle)
		{
			return Form.ActiveForm != null;
		}

		/// <summary>True when a form of this application is active or holds the keyboard focus (Mono with no window manager activates none).</summary>
		public static bool ApplicationHasFocus(bool checkThread)
		{
			if (Form.ActiveForm != null) return true;
			foreach (Form f in Application.OpenForms)
				if (f.ContainsFocus) return true;
			return false;
		}
	}
}
