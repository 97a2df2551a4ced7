/*
 * Stores one color of a RibbonColorPalette with a display name and description. When no name is
 * given, it is taken from the color: Color.Red yields "Red", while Color.FromArgb(255, 0, 0) is
 * not a named color and yields an empty string.
 */
using System.ComponentModel;
using System.Security.Permissions;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;

namespace C1.Win.C1Ribbon
{ 
	#region ** RibbonColorPaletteEntry

	public class RibbonColorPaletteEntry
	{
		private RibbonColorPalette _owner;
		private Color _color;
		private string _name;
		private string _description;

		internal RibbonColorPaletteEntry(RibbonColorPalette owner, Color color)
		{
			_owner = owner;
			_color = color;
			if (color.IsNamedColor)
				this._name = color.Name;
			else
				this._name = string.Empty;
			this._description = string.Empty;
		}

		internal RibbonColorPaletteEntry(RibbonColorPalette owner, Color color, string name)
		: this (owner, color, name, string.Empty)
		{
		}

		/// <summary>
		/// Name and description are stored exactly as passed. A null name or one that does not
		/// match the color is kept, not derived from the color.
		/// </summary>
		internal RibbonColorPaletteEntry(RibbonColorPalette owner, Color color, string name, string descr)
		{
			_owner = owner;
			_color = color;
			_name = name;
			this._description = descr;
		}

		public RibbonColorPalette Palette
		{
			get
			{
				return this._owner;
			}
		}

		public Color Color
		{
			get
			{
				return this._color;
			}
		}
		
		public string ColorName
		{
			get
			{
				return this._name;
			}
		}

		public string Description
		{
			get
			{
				return this._description;
			}
			set
			{
				_description = value;
			}
		}

		/// <summary>
		/// Recomputes the name the same way the two-argument constructor does, so a name set
		/// earlier through the other overload is replaced.
		/// </summary>
		public void SetColor(Color color)
		{
			this._color = color;
			if (color.IsNamedColor)
				this._name = color.Name;
			else
				this._name = string.Empty;
		}

		/// <summary>
		/// The given name replaces the derived one even when the color is a named color.
		/// </summary>
		public void SetColor(Color color, string colorName)
		{
			this._color = color;
			this._name = colorName;
		}
	}
	#endregion
}
