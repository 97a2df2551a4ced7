// ThemeReader: missing from the part; written from its uses (RibbonStyleLoader, C1StatusBar/C1RibbonForm ThemeChanged).
using System;
using System.Collections;
using System.Drawing;
using C1.Framework;

namespace C1.Win.C1Ribbon
{
	/// <summary>Reads the settings of a theme by key ("C1Ribbon\\Form\\Background"...). A theme that holds no
	/// values (or is not a key/value table) answers every key with the caller's default.</summary>
	partial class ThemeReader
	{
		private readonly IDictionary _values;

		internal ThemeReader(object theme)
		{
			_values = theme as IDictionary;
		}

		private object Raw(string key)
		{
			return _values != null && key != null && _values.Contains(key) ? _values[key] : null;
		}

		internal bool HasValue(string key)
		{
			return Raw(key) != null;
		}

		internal T GetEnum<T>(string key, T defaultValue) where T : struct
		{
			object v = Raw(key);
			if (v is T)
				return (T)v;
			T parsed;
			if (v != null && Enum.TryParse(v.ToString(), true, out parsed))
				return parsed;
			return defaultValue;
		}

		internal T GetValue<T>(string key, T defaultValue)
		{
			object v = Raw(key);
			return v is T ? (T)v : defaultValue;
		}

		internal Font GetFont(string key)
		{
			return Raw(key) as Font;
		}

		internal Color GetColor(string key)
		{
			object v = Raw(key);
			if (v is Color)
				return (Color)v;
			return v != null ? ColorTranslator.FromHtml(v.ToString()) : Color.Empty;
		}

		internal int GetInt(string key)
		{
			object v = Raw(key);
			return v != null ? Convert.ToInt32(v) : 0;
		}

		internal bool GetBool(string key)
		{
			object v = Raw(key);
			return v != null && Convert.ToBoolean(v);
		}

		internal Image GetImage(string key)
		{
			return Raw(key) as Image;
		}
	}

	/// <summary>A brush value read from a theme.</summary>
	internal class BrushValue
	{
		internal virtual IBrushProvider CreateProvider()
		{
			return null;
		}
	}

	/// <summary>A solid colour read from a theme.</summary>
	internal class ColorValue : BrushValue
	{
		internal ColorValue(Color color)
		{
			Color = color;
		}

		internal Color Color { get; private set; }

		internal override IBrushProvider CreateProvider()
		{
			return new SolidBrushProvider(Color);
		}
	}

	/// <summary>Reads typed values from a theme.</summary>
	internal static class ValueReader
	{
		internal static BrushValue ReadBrush(ThemeReader reader, string key)
		{
			if (!reader.HasValue(key))
				return null;
			Color c = reader.GetColor(key);
			return c.IsEmpty ? null : new ColorValue(c);
		}
	}

	/// <summary>Default values of ribbon items.</summary>
	internal static class RibbonDefaults
	{
		internal static readonly Size GalleryItemSize = new Size(64, 56);
		internal static readonly Size EmptySize = Size.Empty;
		internal static readonly Color DefaultBlackColor = Color.Black;
		internal static readonly Color DefaultRedColor = Color.Red;
	}

	/// <summary>Argument checks that throw with the property name.</summary>
	internal static class ArgumentValidator
	{
		internal static void ThrowMustBeGreaterOrEqual(string name, decimal value, decimal minimum)
		{
			throw new ArgumentOutOfRangeException(name, value, "The value must be greater than or equal to " + minimum + ".");
		}

		internal static void ThrowMustBeLessOrEqual(string name, decimal value, decimal maximum)
		{
			throw new ArgumentOutOfRangeException(name, value, "The value must be less than or equal to " + maximum + ".");
		}
	}
}
