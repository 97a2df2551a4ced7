/*
 * Holds ordered lists of color entries, each with a color, a name and an optional description, and
 * builds a fixed set of shared palettes once per process. The static constructor runs Initialize,
 * which first fills a map from ARGB values to named known colors. It then creates the Standard,
 * Highlight and Office palettes; each theme palette after Office is a Clone of the one before it,
 * with entries 2 through 9 replaced. Every built-in color passes through MakeOpaque and
 * GetCachedColor, so a value that matches a known color becomes that named Color. GetColorPalette
 * hands out these shared instances, not copies.
 */
namespace C1.Win.C1Ribbon
{
    using System;
    using System.Collections;
    using System.Collections.Generic;
    using System.Drawing;
    using C1.Win.C1Ribbon.Localization;

    /// <summary>
    /// Represents a collection of <see cref="RibbonColorPaletteEntry"/> objects.
    /// </summary>
    public partial class RibbonColorPalette : IEnumerable, IEnumerable<RibbonColorPaletteEntry>
    {
        /// <summary>
        /// Entries in insertion order; the indexer, Set, Contains and IndexOf all work on positions
        /// in this list.
        /// </summary>
        private List<RibbonColorPaletteEntry> _colors;
        private string _name;

        /// <summary>
        /// Filled once by Initialize and read by GetColorPalette; the palettes in it are shared by
        /// all callers.
        /// </summary>
        static Dictionary<OfficeColorPalette, RibbonColorPalette> _colorPalettes;
        /// <summary>
        /// Maps an ARGB value to the first known Color registered with it. GetCachedColor reads it,
        /// so it must be filled before any palette color is made.
        /// </summary>
        static Dictionary<int, Color> _colorNames;

        /// <summary>
        /// Runs once, before the first use of the class, so both static dictionaries are ready for
        /// GetColorPalette and GetCachedColor.
        /// </summary>
        static RibbonColorPalette()
        {
            Initialize();
        }

        /// <summary>
        /// Initializes a new instance of the <see cref="RibbonColorPalette"/> class.
        /// </summary>
        public RibbonColorPalette(string themeName)
        {
            // A new palette starts empty; the theme name is stored as given, null included.
            _colors = new List<RibbonColorPaletteEntry>();
            _name = themeName;
        }

        #region IEnumerable implementation

        /// <summary>
        /// Both enumerators come straight from the list, so adding or clearing entries during a
        /// foreach over a palette throws InvalidOperationException.
        /// </summary>
        IEnumerator IEnumerable.GetEnumerator()
        {
            return _colors.GetEnumerator();
        }

        IEnumerator<RibbonColorPaletteEntry> IEnumerable<RibbonColorPaletteEntry>.GetEnumerator()
        {
            return _colors.GetEnumerator();
        }

        #endregion

        /// <summary>
        /// Gets and sets the name of the theme associated with the palette.
        /// </summary>
        public string ThemeName
        {
            get
            {
                return _name;
            }
            set
            {
                // Renaming changes only this palette; the dictionary read by GetColorPalette is
                // keyed by OfficeColorPalette, not by name.
                _name = value;
            }
        }

        /// <summary>
        /// Gets the <see cref="RibbonColorPaletteEntry"/> at the specified index.
        /// </summary>
        public RibbonColorPaletteEntry this[int index]
        {
            get
            {
                // An index outside 0 to Count - 1 throws ArgumentOutOfRangeException from the
                // list.
                return _colors[index];
            }
        }

        /// <summary>
        /// Gets the number of entries in the palette.
        /// </summary>
        public int Count
        {
            get
            {
                return _colors.Count;
            }
        }

        /// <summary>
        /// Checks if the palette contains an entry with the specified color.
        /// </summary>
        /// <param name="color">The color to find.</param>
        /// <returns>True if an entry with the color is found, otherwise false.</returns>
        public bool Contains(Color color)
        {
            for (int i = 0; i < _colors.Count; i++)
            {
                // Color.Equals also compares whether colors are named known colors, so a named
                // color and an unnamed one with the same ARGB value do not match. Built-in entries
                // are resolved through GetCachedColor to keep them named where possible.
                if (_colors[i].Color.Equals(color))
                {
                    return true;
                }
            }

            return false;
        }

        /// <summary>
        /// Finds the specified color in the palette.
        /// </summary>
        /// <param name="color">The color to find.</param>
        /// <returns>Index of the first color entry in the palette with the color, otherwise -1.</returns>
        public int IndexOf(Color color)
        {
            // Returns the first match only; Add never checks for duplicates, so a color can sit at
            // several positions and the later ones are not reported.
            for (int i = 0; i < _colors.Count; i++)
            {
                if (_colors[i].Color.Equals(color))
                {
                    return i;
                }
            }

            return -1;
        }

        /// <summary>
        /// Add new entry by specific color in the palette.
        /// </summary>
        /// <param name="color">The color of the entry to add.</param>
        public void Add(Color color)
        {
            // Each entry keeps a reference to this palette as its owner.
            _colors.Add(new RibbonColorPaletteEntry(this, color));
        }

        /// <summary>
        /// Add new entry by specific color and name in the palette.
        /// </summary>
        /// <param name="color">The color of the entry to add.</param>
        /// <param name="colorName">The color name of the entry to add.</param>
        public void Add(Color color, string colorName)
        {
            _colors.Add(new RibbonColorPaletteEntry(this, color, colorName));
        }

        /// <summary>
        /// Add new entry by specific color, name and description in the palette.
        /// </summary>
        /// <param name="color">The color of the entry to add.</param>
        /// <param name="colorName">The color name of the entry to add.</param>
        /// <param name="description">The description of the entry to add.</param>
        public void Add(Color color, string colorName, string description)
        {
            // Only this overload stores a description; Initialize uses it for the Office palette
            // and the name-only overload for Standard and Highlight.
            _colors.Add(new RibbonColorPaletteEntry(this, color, colorName, description));
        }

        /// <summary>
        /// Set color to specific by index entry.
        /// </summary>
        /// <param name="index">Zero-based index of the element.</param>
        /// <param name="color">Color to set.</param>
        public void Set(int index, Color color)
        {
            // Changes the existing entry in place, so its position and all other entries stay as
            // they were.
            _colors[index].SetColor(color);
        }

        /// <summary>
        ///  Set color and color name to specific by index entry.
        /// </summary>
        /// <param name="index">Zero-based index of the element.</param>
        /// <param name="color">Color to set.</param>
        /// <param name="colorName">Color name to set.</param>
        public void Set(int index, Color color, string colorName)
        {
            // Initialize uses this overload to relabel each cloned entry along with its new color.
            _colors[index].SetColor(color, colorName);
        }

        /// <summary>
        /// Remove all entries.
        /// </summary>
        public void Clear()
        {
            // Empties the list; the theme name is kept.
            _colors.Clear();
        }

        /// <summary>
        /// Creates a copy of current palette and sets a theme name to it.
        /// </summary>
        /// <param name="themeName">Theme name to set.</param>
        public RibbonColorPalette Clone(string themeName)
        {
            // The copy starts empty under the new theme name; only the entries are carried over.
            var palette = new RibbonColorPalette(themeName);
            foreach (RibbonColorPaletteEntry item in this._colors)
            {
                // Entries are rebuilt with the new palette as their owner rather than shared, so a
                // later Set on the copy leaves this palette unchanged. Initialize depends on this
                // when it derives each theme from the one before it.
                palette._colors.Add(new RibbonColorPaletteEntry(palette, item.Color, item.ColorName, item.Description));
            }
            return palette;
        }

        /// <summary>
        /// Gets palette that corresponds to the specified <see cref="C1.Win.C1Ribbon.OfficeColorPalette"/>.
        /// </summary>
        /// <param name="colorPalette">Member of <see cref="C1.Win.C1Ribbon.OfficeColorPalette"/> enumeration.</param>
        /// <returns>Standard Office color palette.</returns>
        public static RibbonColorPalette GetColorPalette(OfficeColorPalette colorPalette)
        {
            // Returns the shared instance built by Initialize, so Add, Set or Clear on it changes
            // it for every caller. A value with no palette built in Initialize makes the
            // dictionary throw KeyNotFoundException.
            return _colorPalettes[colorPalette];
        }

        internal static Color GetCachedColor(int color)
        {
            Color result;
            // Values registered by SetColorName come back as the named known Color; any other
            // value becomes an unnamed Color.FromArgb with the same ARGB.
            if (!_colorNames.TryGetValue(color, out result))
            {
                result = Color.FromArgb(color);
            }
            return result;
        }

        /// <summary>
        /// Constructs _colorPalettes, _colorNames static fields.
        /// </summary>
        private static void Initialize()
        {
            // Order matters here. _colorNames is filled before any palette because MakeOpaque
            // looks colors up in it, and each theme is cloned only after the one before it has its
            // final values.
            _colorPalettes = new Dictionary<OfficeColorPalette, RibbonColorPalette>();

            #region _colorNames
            _colorNames = new Dictionary<int, Color>();

            // SetColorName keeps the first color for each ARGB value, so Aqua is kept over Cyan
            // and Fuchsia over Magenta, which share values with them and come later in this list.
            SetColorName(Color.AliceBlue);
            SetColorName(Color.AntiqueWhite);
            SetColorName(Color.Aqua);
            SetColorName(Color.Aquamarine);
            SetColorName(Color.Azure);
            SetColorName(Color.Beige);
            SetColorName(Color.Bisque);
            SetColorName(Color.Black);
            SetColorName(Color.BlanchedAlmond);
            SetColorName(Color.Blue);
            SetColorName(Color.BlueViolet);
            SetColorName(Color.Brown);
            SetColorName(Color.BurlyWood);
            SetColorName(Color.CadetBlue);
            SetColorName(Color.Chartreuse);
            SetColorName(Color.Chocolate);
            SetColorName(Color.Coral);
            SetColorName(Color.CornflowerBlue);
            SetColorName(Color.Cornsilk);
            SetColorName(Color.Crimson);
            SetColorName(Color.Cyan);
            SetColorName(Color.DarkBlue);
            SetColorName(Color.DarkCyan);
            SetColorName(Color.DarkGoldenrod);
            SetColorName(Color.DarkGray);
            SetColorName(Color.DarkGreen);
            SetColorName(Color.DarkKhaki);
            SetColorName(Color.DarkMagenta);
            SetColorName(Color.DarkOliveGreen);
            SetColorName(Color.DarkOrange);
            SetColorName(Color.DarkOrchid);
            SetColorName(Color.DarkRed);
            SetColorName(Color.DarkSalmon);
            SetColorName(Color.DarkSeaGreen);
            SetColorName(Color.DarkSlateBlue);
            SetColorName(Color.DarkSlateGray);
            SetColorName(Color.DarkTurquoise);
            SetColorName(Color.DarkViolet);
            SetColorName(Color.DeepPink);
            SetColorName(Color.DeepSkyBlue);
            SetColorName(Color.DimGray);
            SetColorName(Color.DodgerBlue);
            SetColorName(Color.Firebrick);
            SetColorName(Color.FloralWhite);
            SetColorName(Color.ForestGreen);
            SetColorName(Color.Fuchsia);
            SetColorName(Color.Gainsboro);
            SetColorName(Color.GhostWhite);
            SetColorName(Color.Gold);
            SetColorName(Color.Goldenrod);
            SetColorName(Color.Gray);
            SetColorName(Color.Green);
            SetColorName(Color.GreenYellow);
            SetColorName(Color.Honeydew);
            SetColorName(Color.HotPink);
            SetColorName(Color.IndianRed);
            SetColorName(Color.Indigo);
            SetColorName(Color.Ivory);
            SetColorName(Color.Khaki);
            SetColorName(Color.Lavender);
            SetColorName(Color.LavenderBlush);
            SetColorName(Color.LawnGreen);
            SetColorName(Color.LemonChiffon);
            SetColorName(Color.LightBlue);
            SetColorName(Color.LightCoral);
            SetColorName(Color.LightCyan);
            SetColorName(Color.LightGoldenrodYellow);
            SetColorName(Color.LightGray);
            SetColorName(Color.LightGreen);
            SetColorName(Color.LightPink);
            SetColorName(Color.LightSalmon);
            SetColorName(Color.LightSeaGreen);
            SetColorName(Color.LightSkyBlue);
            SetColorName(Color.LightSlateGray);
            SetColorName(Color.LightSteelBlue);
            SetColorName(Color.LightYellow);
            SetColorName(Color.Lime);
            SetColorName(Color.LimeGreen);
            SetColorName(Color.Linen);
            SetColorName(Color.Magenta);
            SetColorName(Color.Maroon);
            SetColorName(Color.MediumAquamarine);
            SetColorName(Color.MediumBlue);
            SetColorName(Color.MediumOrchid);
            SetColorName(Color.MediumPurple);
            SetColorName(Color.MediumSeaGreen);
            SetColorName(Color.MediumSlateBlue);
            SetColorName(Color.MediumSpringGreen);
            SetColorName(Color.MediumTurquoise);
            SetColorName(Color.MediumVioletRed);
            SetColorName(Color.MidnightBlue);
            SetColorName(Color.MintCream);
            SetColorName(Color.MistyRose);
            SetColorName(Color.Moccasin);
            SetColorName(Color.NavajoWhite);
            SetColorName(Color.Navy);
            SetColorName(Color.OldLace);
            SetColorName(Color.Olive);
            SetColorName(Color.OliveDrab);
            SetColorName(Color.Orange);
            SetColorName(Color.OrangeRed);
            SetColorName(Color.Orchid);
            SetColorName(Color.PaleGoldenrod);
            SetColorName(Color.PaleGreen);
            SetColorName(Color.PaleTurquoise);
            SetColorName(Color.PaleVioletRed);
            SetColorName(Color.PapayaWhip);
            SetColorName(Color.PeachPuff);
            SetColorName(Color.Peru);
            SetColorName(Color.Pink);
            SetColorName(Color.Plum);
            SetColorName(Color.PowderBlue);
            SetColorName(Color.Purple);
            SetColorName(Color.Red);
            SetColorName(Color.RosyBrown);
            SetColorName(Color.RoyalBlue);
            SetColorName(Color.SaddleBrown);
            SetColorName(Color.Salmon);
            SetColorName(Color.SandyBrown);
            SetColorName(Color.SeaGreen);
            SetColorName(Color.SeaShell);
            SetColorName(Color.Sienna);
            SetColorName(Color.Silver);
            SetColorName(Color.SkyBlue);
            SetColorName(Color.SlateBlue);
            SetColorName(Color.SlateGray);
            SetColorName(Color.Snow);
            SetColorName(Color.SpringGreen);
            SetColorName(Color.SteelBlue);
            SetColorName(Color.Tan);
            SetColorName(Color.Teal);
            SetColorName(Color.Thistle);
            SetColorName(Color.Tomato);
            // Transparent is registered too, but MakeOpaque always sets full alpha, so the palette
            // colors built here never resolve to it.
            SetColorName(Color.Transparent);
            SetColorName(Color.Turquoise);
            SetColorName(Color.Violet);
            SetColorName(Color.Wheat);
            SetColorName(Color.White);
            SetColorName(Color.WhiteSmoke);
            SetColorName(Color.Yellow);
            SetColorName(Color.YellowGreen);
            #endregion

            #region Standard
            // Standard and Highlight get an empty theme name; neither serves as the source of a
            // clone.
            var standard = new RibbonColorPalette(string.Empty);
            // Each palette goes into the dictionary before its entries are added. The dictionary
            // holds the reference, so the later Add and Set calls show up through GetColorPalette.
            _colorPalettes[OfficeColorPalette.Standard] = standard;

            // Names come from the localized Strings table; each integer is combined with full
            // alpha by MakeOpaque before lookup.
            standard.Add(MakeOpaque(12582912), Strings.Colors.DarkRed);
            standard.Add(MakeOpaque(16711680), Strings.Colors.Red);
            standard.Add(MakeOpaque(16760832), Strings.Colors.Orange);
            standard.Add(MakeOpaque(16776960), Strings.Colors.Yellow);
            standard.Add(MakeOpaque(9621584), Strings.Colors.LightGreen);
            standard.Add(MakeOpaque(45136), Strings.Colors.Green);
            standard.Add(MakeOpaque(45296), Strings.Colors.LightBlue);
            standard.Add(MakeOpaque(28864), Strings.Colors.Blue);
            standard.Add(MakeOpaque(8288), Strings.Colors.DarkBlue);
            standard.Add(MakeOpaque(7352480), Strings.Colors.Purple);
            #endregion

            #region Highlight
            // Highlight has fifteen entries, while Standard and every theme palette have ten.
            var highlights = new RibbonColorPalette(string.Empty);
            _colorPalettes[OfficeColorPalette.Highlight] = highlights;

            highlights.Add(MakeOpaque(16776960), Strings.Colors.Yellow);
            highlights.Add(MakeOpaque(65280), Strings.Colors.BrightGreen);
            highlights.Add(MakeOpaque(65535), Strings.Colors.Turquoise);
            highlights.Add(MakeOpaque(16711935), Strings.Colors.Pink);
            highlights.Add(MakeOpaque(255), Strings.Colors.Blue);
            highlights.Add(MakeOpaque(16711680), Strings.Colors.Red);
            highlights.Add(MakeOpaque(128), Strings.Colors.DarkBlue);
            highlights.Add(MakeOpaque(32896), Strings.Colors.Teal);
            highlights.Add(MakeOpaque(32768), Strings.Colors.Green);
            highlights.Add(MakeOpaque(8388736), Strings.Colors.Violet);
            highlights.Add(MakeOpaque(8388608), Strings.Colors.DarkRed);
            highlights.Add(MakeOpaque(8421376), Strings.Colors.DarkYellow);
            highlights.Add(MakeOpaque(8421504), Strings.Colors.Gray50);
            highlights.Add(MakeOpaque(12632256), Strings.Colors.Gray25);
            highlights.Add(MakeOpaque(0), Strings.Colors.Black);
            #endregion

            #region Office
            // Office is the root of the theme chain. Its ten entries each carry a description, and
            // Clone copies entries with their descriptions into every theme below.
            var office = new RibbonColorPalette(Strings.Palettes.Office);
            _colorPalettes[OfficeColorPalette.Office] = office;

            // No later theme passes index 0 or 1 to Set, so every theme keeps these two entries
            // from Office.
            office.Add(MakeOpaque(16777215), Strings.Colors.White, Strings.OfficeColorDescriptions.Background1);
            office.Add(MakeOpaque(0), Strings.Colors.Black, Strings.OfficeColorDescriptions.Text1);
            office.Add(MakeOpaque(15658209), Strings.Colors.Tan, Strings.OfficeColorDescriptions.Background2);
            office.Add(MakeOpaque(2050429), Strings.Colors.DarkBlue, Strings.OfficeColorDescriptions.Text2);
            office.Add(MakeOpaque(5210557), Strings.Colors.Blue, Strings.OfficeColorDescriptions.Accent1);
            office.Add(MakeOpaque(12603469), Strings.Colors.Red, Strings.OfficeColorDescriptions.Accent2);
            office.Add(MakeOpaque(10206041), Strings.Colors.OliveGreen, Strings.OfficeColorDescriptions.Accent3);
            office.Add(MakeOpaque(8414370), Strings.Colors.Purple, Strings.OfficeColorDescriptions.Accent4);
            office.Add(MakeOpaque(4959430), Strings.Colors.Aqua, Strings.OfficeColorDescriptions.Accent5);
            office.Add(MakeOpaque(16225862), Strings.Colors.Orange, Strings.OfficeColorDescriptions.Accent6);
            #endregion

            #region Gray Scale
            // Gray Scale is cloned from Office and replaces entries 2 through 9; every later
            // region repeats this pattern from the theme just before it.
            var grayScale = office.Clone(Strings.Palettes.GrayScale);
            _colorPalettes[OfficeColorPalette.GrayScale] = grayScale;

            // Set keeps positions, so index 2 here lines up with index 2 of Office. Names may
            // repeat within a palette, as Gray25, Gray50 and Gray80 each do twice.
            grayScale.Set(2, MakeOpaque(16316664), Strings.Colors.White);
            grayScale.Set(3, MakeOpaque(0), Strings.Colors.Black);
            grayScale.Set(4, MakeOpaque(14540253), Strings.Colors.Gray25);
            grayScale.Set(5, MakeOpaque(11711154), Strings.Colors.Gray25);
            grayScale.Set(6, MakeOpaque(9868950), Strings.Colors.Gray50);
            grayScale.Set(7, MakeOpaque(8421504), Strings.Colors.Gray50);
            grayScale.Set(8, MakeOpaque(6250335), Strings.Colors.Gray80);
            grayScale.Set(9, MakeOpaque(5066061), Strings.Colors.Gray80);
            #endregion

            #region Apex
            // Because every theme writes all of entries 2 through 9, its colors do not depend on
            // the palette it was cloned from.
            var apex = grayScale.Clone(Strings.Palettes.Apex);
            _colorPalettes[OfficeColorPalette.Apex] = apex;

            // Lavender names three entries here; IndexOf and Contains search by color, not by
            // name, so repeated names do not affect lookups.
            apex.Set(2, MakeOpaque(13222609), Strings.Colors.Lavender);
            apex.Set(3, MakeOpaque(6907757), Strings.Colors.Gray50);
            apex.Set(4, MakeOpaque(13547878), Strings.Colors.Tan);
            apex.Set(5, MakeOpaque(10268804), Strings.Colors.OliveGreen);
            apex.Set(6, MakeOpaque(7057865), Strings.Colors.Aqua);
            apex.Set(7, MakeOpaque(6653391), Strings.Colors.Blue);
            apex.Set(8, MakeOpaque(8285129), Strings.Colors.Lavender);
            apex.Set(9, MakeOpaque(10713531), Strings.Colors.Lavender);
            #endregion

            #region Aspect
            // Cloning from Apex after its Set calls gives Aspect entries of its own; the Set calls
            // below leave Apex untouched.
            var aspect = apex.Clone(Strings.Palettes.Aspect);
            _colorPalettes[OfficeColorPalette.Aspect] = aspect;

            aspect.Set(2, MakeOpaque(14933713), Strings.Colors.Tan);
            aspect.Set(3, MakeOpaque(3289650), Strings.Colors.Gray80);
            aspect.Set(4, MakeOpaque(15761161), Strings.Colors.Orange);
            aspect.Set(5, MakeOpaque(10430774), Strings.Colors.Red);
            aspect.Set(6, MakeOpaque(1792124), Strings.Colors.DarkBlue);
            aspect.Set(7, MakeOpaque(5145922), Strings.Colors.DarkGreen);
            aspect.Set(8, MakeOpaque(6310008), Strings.Colors.DarkPurple);
            aspect.Set(9, MakeOpaque(12687449), Strings.Colors.Tan);
            #endregion

            #region Civic
            var civic = aspect.Clone(Strings.Palettes.Civic);
            _colorPalettes[OfficeColorPalette.Civic] = civic;

            civic.Set(2, MakeOpaque(12964311), Strings.Colors.IceBlue);
            civic.Set(3, MakeOpaque(6581126), Strings.Colors.BlueGray);
            civic.Set(4, MakeOpaque(13722441), Strings.Colors.Red);
            civic.Set(5, MakeOpaque(13415424), Strings.Colors.DarkYellow);
            civic.Set(6, MakeOpaque(9219502), Strings.Colors.Teal);
            civic.Set(7, MakeOpaque(9206640), Strings.Colors.Brown);
            civic.Set(8, MakeOpaque(9416844), Strings.Colors.Green);
            civic.Set(9, MakeOpaque(13733961), Strings.Colors.Orange);
            #endregion

            #region Concourse
            var concourse = civic.Clone(Strings.Palettes.Concourse);
            _colorPalettes[OfficeColorPalette.Concourse] = concourse;

            concourse.Set(2, MakeOpaque(14611962), Strings.Colors.LightTurquoise);
            concourse.Set(3, MakeOpaque(4605510), Strings.Colors.Gray80);
            concourse.Set(4, MakeOpaque(2990783), Strings.Colors.Turquoise);
            concourse.Set(5, MakeOpaque(14294824), Strings.Colors.Red);
            concourse.Set(6, MakeOpaque(15426587), Strings.Colors.Orange);
            concourse.Set(7, MakeOpaque(3761053), Strings.Colors.Blue);
            concourse.Set(8, MakeOpaque(4672376), Strings.Colors.Indigo);
            concourse.Set(9, MakeOpaque(8207434), Strings.Colors.DarkRed);
            #endregion

            #region Equity
            var equity = concourse.Clone(Strings.Palettes.Equity);
            _colorPalettes[OfficeColorPalette.Equity] = equity;

            equity.Set(2, MakeOpaque(15328732), Strings.Colors.Tan);
            equity.Set(3, MakeOpaque(6906980), Strings.Colors.Gray50);
            equity.Set(4, MakeOpaque(13846551), Strings.Colors.Orange);
            equity.Set(5, MakeOpaque(10169631), Strings.Colors.DarkRed);
            equity.Set(6, MakeOpaque(10653290), Strings.Colors.Brown);
            equity.Set(7, MakeOpaque(9790033), Strings.Colors.Brown);
            equity.Set(8, MakeOpaque(9536645), Strings.Colors.Gray50);
            equity.Set(9, MakeOpaque(8740189), Strings.Colors.Brown);
            #endregion

            #region Flow
            var flow = equity.Clone(Strings.Palettes.Flow);
            _colorPalettes[OfficeColorPalette.Flow] = flow;

            flow.Set(2, MakeOpaque(14415353), Strings.Colors.LightTurquoise);
            flow.Set(3, MakeOpaque(287099), Strings.Colors.DarkTeal);
            flow.Set(4, MakeOpaque(1011654), Strings.Colors.Blue);
            flow.Set(5, MakeOpaque(40409), Strings.Colors.Turquoise);
            flow.Set(6, MakeOpaque(774361), Strings.Colors.Turquoise);
            flow.Set(7, MakeOpaque(1101723), Strings.Colors.BrightGreen);
            flow.Set(8, MakeOpaque(8178274), Strings.Colors.Green);
            flow.Set(9, MakeOpaque(10863177), Strings.Colors.Lime);
            #endregion

            #region Foundry
            var foundry = flow.Clone(Strings.Palettes.Foundry);
            _colorPalettes[OfficeColorPalette.Foundry] = foundry;

            foundry.Set(2, MakeOpaque(15395806), Strings.Colors.Tan);
            foundry.Set(3, MakeOpaque(6777429), Strings.Colors.OliveGreen);
            foundry.Set(4, MakeOpaque(7512950), Strings.Colors.Green);
            foundry.Set(5, MakeOpaque(11586736), Strings.Colors.LightGreen);
            foundry.Set(6, MakeOpaque(11062743), Strings.Colors.SkyBlue);
            foundry.Set(7, MakeOpaque(12631727), Strings.Colors.Tan);
            foundry.Set(8, MakeOpaque(13550999), Strings.Colors.Tan);
            foundry.Set(9, MakeOpaque(15251383), Strings.Colors.Rose);
            #endregion

            #region Median
            var median = foundry.Clone(Strings.Palettes.Median);
            _colorPalettes[OfficeColorPalette.Median] = median;

            median.Set(2, MakeOpaque(15457731), Strings.Colors.Tan);
            median.Set(3, MakeOpaque(7823189), Strings.Colors.Brown);
            median.Set(4, MakeOpaque(9746130), Strings.Colors.IceBlue);
            median.Set(5, MakeOpaque(14516295), Strings.Colors.Orange);
            median.Set(6, MakeOpaque(10857345), Strings.Colors.OliveGreen);
            median.Set(7, MakeOpaque(14201436), Strings.Colors.Gold);
            median.Set(8, MakeOpaque(8103837), Strings.Colors.Green);
            median.Set(9, MakeOpaque(9866380), Strings.Colors.Gray50);
            #endregion

            #region Metro
            var metro = median.Clone(Strings.Palettes.Metro);
            _colorPalettes[OfficeColorPalette.Metro] = metro;

            metro.Set(2, MakeOpaque(14085375), Strings.Colors.LightBlue);
            metro.Set(3, MakeOpaque(5135215), Strings.Colors.BlueGray);
            metro.Set(4, MakeOpaque(8376635), Strings.Colors.Green);
            metro.Set(5, MakeOpaque(15340922), Strings.Colors.Pink);
            // The same integer is used in Solstice at index 5; both pass through the same cache
            // lookup and give equal Color values.
            metro.Set(6, MakeOpaque(16693258), Strings.Colors.Gold);
            // Small values still get full alpha from MakeOpaque: for example, 44508 becomes
            // -16777216 | 44508 = -16732708.
            metro.Set(7, MakeOpaque(44508), Strings.Colors.Turquoise);
            metro.Set(8, MakeOpaque(7572168), Strings.Colors.Periwinkle);
            metro.Set(9, MakeOpaque(1749919), Strings.Colors.Teal);
            #endregion

            #region Module
            var module = metro.Clone(Strings.Palettes.Module);
            _colorPalettes[OfficeColorPalette.Module] = module;

            module.Set(2, MakeOpaque(13948118), Strings.Colors.Gray25);
            module.Set(3, MakeOpaque(5923704), Strings.Colors.BlueGray);
            module.Set(4, MakeOpaque(15772928), Strings.Colors.Gold);
            module.Set(5, MakeOpaque(6337996), Strings.Colors.Aqua);
            module.Set(6, MakeOpaque(15101053), Strings.Colors.Rose);
            module.Set(7, MakeOpaque(7059309), Strings.Colors.Green);
            module.Set(8, MakeOpaque(15238737), Strings.Colors.Orange);
            module.Set(9, MakeOpaque(12994631), Strings.Colors.Red);
            #endregion

            #region Opulent
            var opulent = module.Clone(Strings.Palettes.Opulent);
            _colorPalettes[OfficeColorPalette.Opulent] = opulent;

            opulent.Set(2, MakeOpaque(16050157), Strings.Colors.Lavender);
            opulent.Set(3, MakeOpaque(11616154), Strings.Colors.Pink);
            opulent.Set(4, MakeOpaque(12074344), Strings.Colors.Pink);
            opulent.Set(5, MakeOpaque(11298491), Strings.Colors.Purple);
            opulent.Set(6, MakeOpaque(14576694), Strings.Colors.Orange);
            opulent.Set(7, MakeOpaque(16365113), Strings.Colors.Gold);
            opulent.Set(8, MakeOpaque(13594020), Strings.Colors.Pink);
            opulent.Set(9, MakeOpaque(16420157), Strings.Colors.Orange);
            #endregion

            #region Oriel
            var oriel = opulent.Clone(Strings.Palettes.Oriel);
            _colorPalettes[OfficeColorPalette.Oriel] = oriel;

            oriel.Set(2, MakeOpaque(16774045), Strings.Colors.LightYellow);
            oriel.Set(3, MakeOpaque(5726061), Strings.Colors.BlueGray);
            oriel.Set(4, MakeOpaque(16680503), Strings.Colors.Orange);
            oriel.Set(5, MakeOpaque(7706841), Strings.Colors.Blue);
            oriel.Set(6, MakeOpaque(11742230), Strings.Colors.Red);
            oriel.Set(7, MakeOpaque(16108845), Strings.Colors.Gold);
            oriel.Set(8, MakeOpaque(11451093), Strings.Colors.IceBlue);
            oriel.Set(9, MakeOpaque(7830660), Strings.Colors.Gray50);
            #endregion

            #region Origin
            var origin = oriel.Clone(Strings.Palettes.Origin);
            _colorPalettes[OfficeColorPalette.Origin] = origin;

            origin.Set(2, MakeOpaque(14543340), Strings.Colors.IceBlue);
            origin.Set(3, MakeOpaque(4605523), Strings.Colors.Indigo);
            origin.Set(4, MakeOpaque(7503011), Strings.Colors.BlueGray);
            origin.Set(5, MakeOpaque(10467533), Strings.Colors.IceBlue);
            origin.Set(6, MakeOpaque(13818490), Strings.Colors.Lime);
            origin.Set(7, MakeOpaque(16439930), Strings.Colors.LightYellow);
            origin.Set(8, MakeOpaque(12092530), Strings.Colors.Brown);
            origin.Set(9, MakeOpaque(9335658), Strings.Colors.Brown);
            #endregion

            #region Paper
            var paper = origin.Clone(Strings.Palettes.Paper);
            _colorPalettes[OfficeColorPalette.Paper] = paper;

            paper.Set(2, MakeOpaque(16710345), Strings.Colors.LightYellow);
            paper.Set(3, MakeOpaque(4476198), Strings.Colors.DarkGreen);
            paper.Set(4, MakeOpaque(10859922), Strings.Colors.OliveGreen);
            paper.Set(5, MakeOpaque(15967303), Strings.Colors.Orange);
            paper.Set(6, MakeOpaque(15186985), Strings.Colors.Gold);
            paper.Set(7, MakeOpaque(13669031), Strings.Colors.Lavender);
            paper.Set(8, MakeOpaque(10257856), Strings.Colors.Lavender);
            paper.Set(9, MakeOpaque(8429250), Strings.Colors.BlueGray);
            #endregion

            #region Solstice
            var solstice = paper.Clone(Strings.Palettes.Solstice);
            _colorPalettes[OfficeColorPalette.Solstice] = solstice;

            solstice.Set(2, MakeOpaque(15195849), Strings.Colors.Tan);
            solstice.Set(3, MakeOpaque(5187356), Strings.Colors.Brown);
            solstice.Set(4, MakeOpaque(3707303), Strings.Colors.Aqua);
            solstice.Set(5, MakeOpaque(16693258), Strings.Colors.Gold);
            solstice.Set(6, MakeOpaque(12791086), Strings.Colors.Red);
            solstice.Set(7, MakeOpaque(8694323), Strings.Colors.Green);
            solstice.Set(8, MakeOpaque(9847557), Strings.Colors.Brown);
            solstice.Set(9, MakeOpaque(4676237), Strings.Colors.Indigo);
            #endregion

            #region Technic
            var technic = solstice.Clone(Strings.Palettes.Technic);
            _colorPalettes[OfficeColorPalette.Technic] = technic;

            technic.Set(2, MakeOpaque(13947600), Strings.Colors.Gray25);
            technic.Set(3, MakeOpaque(3881787), Strings.Colors.Gray80);
            technic.Set(4, MakeOpaque(7250096), Strings.Colors.Aqua);
            technic.Set(5, MakeOpaque(13414154), Strings.Colors.Gold);
            technic.Set(6, MakeOpaque(9275812), Strings.Colors.Lavender);
            technic.Set(7, MakeOpaque(7636320), Strings.Colors.OliveGreen);
            technic.Set(8, MakeOpaque(10392179), Strings.Colors.Brown);
            technic.Set(9, MakeOpaque(8291469), Strings.Colors.Gray50);
            #endregion

            #region Trek
            // Five of Trek's entries share the name Brown, each with its own color.
            var trek = technic.Clone(Strings.Palettes.Trek);
            _colorPalettes[OfficeColorPalette.Trek] = trek;

            trek.Set(2, MakeOpaque(16510665), Strings.Colors.LightYellow);
            trek.Set(3, MakeOpaque(5126960), Strings.Colors.Brown);
            trek.Set(4, MakeOpaque(15770158), Strings.Colors.Orange);
            trek.Set(5, MakeOpaque(10839118), Strings.Colors.Brown);
            trek.Set(6, MakeOpaque(11897728), Strings.Colors.Brown);
            trek.Set(7, MakeOpaque(12818541), Strings.Colors.Brown);
            trek.Set(8, MakeOpaque(10589556), Strings.Colors.Brown);
            trek.Set(9, MakeOpaque(12678441), Strings.Colors.Orange);
            #endregion

            #region Urban
            var urban = trek.Clone(Strings.Palettes.Urban);
            _colorPalettes[OfficeColorPalette.Urban] = urban;

            urban.Set(2, MakeOpaque(14606046), Strings.Colors.Gray25);
            urban.Set(3, MakeOpaque(4342870), Strings.Colors.BlueGray);
            urban.Set(4, MakeOpaque(5461130), Strings.Colors.Indigo);
            urban.Set(5, MakeOpaque(4423814), Strings.Colors.Teal);
            urban.Set(6, MakeOpaque(10505635), Strings.Colors.Purple);
            urban.Set(7, MakeOpaque(12870957), Strings.Colors.Orange);
            urban.Set(8, MakeOpaque(9133373), Strings.Colors.Brown);
            urban.Set(9, MakeOpaque(6066869), Strings.Colors.BlueGray);
            #endregion

            #region Verve
            // Verve is the last clone in the chain; no palette is derived from it.
            var verve = urban.Clone(Strings.Palettes.Verve);
            _colorPalettes[OfficeColorPalette.Verve] = verve;

            verve.Set(2, MakeOpaque(13816530), Strings.Colors.Gray25);
            verve.Set(3, MakeOpaque(6710886), Strings.Colors.Gray50);
            verve.Set(4, MakeOpaque(16726156), Strings.Colors.Pink);
            verve.Set(5, MakeOpaque(14942297), Strings.Colors.Pink);
            verve.Set(6, MakeOpaque(10223743), Strings.Colors.Plum);
            verve.Set(7, MakeOpaque(6815871), Strings.Colors.DarkPurple);
            verve.Set(8, MakeOpaque(23507), Strings.Colors.Blue);
            verve.Set(9, MakeOpaque(13470), Strings.Colors.DarkBlue);

            #endregion
        }

        private static void SetColorName(Color color)
        {
            // Keys by ToArgb, which ignores the color's name. A known color whose ARGB value is
            // already present is skipped, so the duplicate key does not make Add throw.
            var argb = color.ToArgb();
            if (!_colorNames.ContainsKey(argb))
            {
                _colorNames.Add(argb, color);
            }
        }

        private static Color MakeOpaque(int color)
        {
            // -16777216 is 0xFF000000, so the OR sets the alpha byte to 255 and keeps the low 24
            // bits. For example, 0x123456 becomes 0xFF123456; any bits set in the caller's top
            // byte end up as ones.
            return GetCachedColor((-16777216) | color);
        }
    }
}
