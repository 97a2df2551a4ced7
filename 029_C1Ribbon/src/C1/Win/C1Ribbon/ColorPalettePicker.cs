/*
 * A color picker grid that builds one swatch cell per palette entry and lays the cells out either
 * in rows of a fixed column count with large swatches, or in a single row of small swatches. In
 * the single-row mode it can add five computed lighter or darker shades under each color. Setting
 * the palette, the column count, the column mode, the shades option or the reading direction does
 * not rebuild the grid; it marks the owner dirty, and the grid is only rebuilt by ApplyStyle. A
 * swatch click stores the selected color, re-checks the matching swatches and commits the owner's
 * preview. Swatches read their border colors and tooltip setting from the picker at paint and
 * query time.
 */
using System.Collections;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon.Localization;

namespace C1.Win.C1Ribbon
{
    internal partial class ColorPalettePicker : GridPanel
    {
        private const int LargeSwatchSize = 26;
        private const int SmallSwatchSize = 13;

        /// <summary>
        /// Centers each swatch inside its cell panel; AddCell uses it for every cell it creates.
        /// </summary>
        private static Style cellStyle;
        /// <summary>
        /// One frozen style is shared by every swatch, and it derives from the centering cell
        /// style.
        /// </summary>
        internal static Style SwatchStyle;

        /// <summary>
        /// These are filled in by ApplyStyle and read by each swatch when it paints, so a change
        /// shows only after the next ApplyStyle and repaint.
        /// </summary>
        internal Color InnerHotBorderColor;
        internal Color HotBorderColor;
        internal Color PressedBorderColor;
        internal Color BorderColor;

        private RibbonColorPickerElement owner;
        /// <summary>
        /// Color.Empty matches no palette swatch until a color is chosen.
        /// </summary>
        private Color selectedColor = Color.Empty;
        private RibbonColorPalette palette;
        /// <summary>
        /// In fixed-column mode, zero or a negative count falls back to 5 when the grid is built.
        /// </summary>
        private int columnCount = 5;
        private bool showToolTips = true;
        private bool fixedColumns = true;
        private bool showShades;

        /// <summary>
        /// Builds the shared styles once for all pickers, before any swatch can reference
        /// SwatchStyle.
        /// </summary>
        static ColorPalettePicker()
        {
            cellStyle = new Style();
            cellStyle.VerticalAlignment = Alignment.Center;
            cellStyle.HorizontalAlignment = Alignment.Center;
            SwatchStyle = new Style(cellStyle);
            SwatchStyle.Freeze(Framework.DynamicStyle.Empty);
        }

        internal ColorPalettePicker(RibbonColorPickerElement owner)
        {
            this.owner = owner;
        }

        internal RibbonColorPickerElement Owner
        {
            get
            {
                return this.owner;
            }
        }

        /// <summary>
        /// A change re-checks the swatches that match the new color and rolls back the owner's live
        /// preview. Setting the same color does nothing.
        /// </summary>
        public Color SelectedColor
        {
            get
            {
                return this.selectedColor;
            }
            set
            {
                if (this.selectedColor != value)
                {
                    this.selectedColor = value;
                    this.UpdateCheckedState();
                    this.owner.RollbackPreview();
                }
            }
        }

        /// <summary>
        /// This and the layout properties below only mark the owner dirty; the grid itself is
        /// rebuilt later by ApplyStyle.
        /// </summary>
        public RibbonColorPalette Palette
        {
            get
            {
                return this.palette;
            }
            set
            {
                if (this.palette != value)
                {
                    this.palette = value;
                    this.owner.SetDirty();
                }
            }
        }

        public bool FixedColumns
        {
            get
            {
                return this.fixedColumns;
            }
            set
            {
                if (this.fixedColumns != value)
                {
                    this.fixedColumns = value;
                    this.owner.SetDirty();
                }
            }
        }

        public int ColumnCount
        {
            get
            {
                return this.columnCount;
            }
            set
            {
                if (this.columnCount != value)
                {
                    this.columnCount = value;
                    this.owner.SetDirty();
                }
            }
        }

        public bool ShowShades
        {
            get
            {
                return this.showShades;
            }
            set
            {
                if (this.showShades != value)
                {
                    this.showShades = value;
                    this.owner.SetDirty();
                }
            }
        }

        /// <summary>
        /// No rebuild is needed here, because each swatch reads this flag whenever its tooltip text
        /// is asked for.
        /// </summary>
        public bool ShowToolTips
        {
            get
            {
                return this.showToolTips;
            }
            set
            {
                this.showToolTips = value;
            }
        }

        /// <summary>
        /// Right-to-left mirrors the column order, so the grid has to be laid out again.
        /// </summary>
        protected override void OnRightToLeftChanged()
        {
            this.owner.SetDirty();
        }

        /// <summary>
        /// Visits every cell of the grid, including the empty gap rows and any cell with no
        /// element.
        /// </summary>
        private void UpdateCheckedState()
        {
            int rowCount = this._rows.Count;
            int colCount = this._cols.Count;
            Color selected = this.selectedColor;
            for (int row = 0; row < rowCount; row++)
            {
                for (int col = 0; col < colCount; col++)
                {
                    Element cell = this[row, col].Element;
                    if (cell != null && cell.HasChildren)
                    {
                        // AddCell wraps each swatch in a StackPanel as its only child, so the
                        // first child is the swatch. Equality here is Color.Equals, which compares
                        // the named-color state as well as the ARGB value.
                        ColorSwatch swatch = (ColorSwatch)cell.Children[0];
                        swatch.Checked = swatch.Color.Equals(selected);
                    }
                }
            }
        }

        /// <summary>
        /// Rebuilds the grid from scratch. It first sets the border colors, then adds the swatch
        /// cells, then sizes the rows and columns, and finally re-checks the selected color.
        /// </summary>
        internal void ApplyStyle(RibbonStyle style)
        {
            // Clearing the grid first means that with no palette the picker is left empty rather
            // than showing old swatches.
            this._rows.Clear();
            this._cols.Clear();

            if (this.palette == null)
            {
                return;
            }

            // With no style, fixed fallback border colors are used.
            if (style == null)
            {
                this.InnerHotBorderColor = Color.FromArgb(255, 226, 148);
                this.HotBorderColor = Color.FromArgb(242, 148, 54);
                this.PressedBorderColor = Color.FromArgb(239, 72, 16);
                this.BorderColor = Color.FromArgb(197, 197, 197);
            }
            else
            {
                StyleColorSet colorSet = style.ColorSet;
                this.InnerHotBorderColor = colorSet[StyleColor.ColorInnerHotBorder];
                this.HotBorderColor = colorSet[StyleColor.ColorHotBorder];
                this.PressedBorderColor = colorSet[StyleColor.ColorPressedBorder];
                this.BorderColor = colorSet[StyleColor.ColorBorder];
            }

            int count = this.palette.Count;
            int columns = this.columnCount;
            // Read once here, so the whole grid is built with a single reading direction.
            bool rightToLeft = this.owner.IsRibbonRightToLeft;

            if (this.fixedColumns)
            {
                // Example: with a count of 0 and 12 entries, 5 columns give rows of 5, 5 and 2.
                if (columns <= 0)
                {
                    columns = 5;
                }

                for (int index = 0; index < count; index++)
                {
                    RibbonColorPaletteEntry entry = this.palette[index];

                    // The tooltip is the name, optionally formatted together with the description;
                    // an entry with no name gets no tooltip, even if it has a description.
                    string toolTip = string.Empty;
                    if (!string.IsNullOrEmpty(entry.ColorName))
                    {
                        if (!string.IsNullOrEmpty(entry.Description))
                        {
                            toolTip = string.Format(Strings.ColorPickerStrings.ColorWithDescription, new object[] { entry.ColorName, entry.Description });
                        }
                        else
                        {
                            toolTip = entry.ColorName;
                        }
                    }

                    // The large swatches are marked both first and last, so each one paints a full
                    // border.
                    ColorSwatch splitButtonElement = new ColorSwatch(this, entry.Color, toolTip, DpiHelper.ToDevice(26), true, true);
                    // The row is index divided by columns, and the column is the remainder,
                    // mirrored when right-to-left. Example with 5 columns: index 6 goes to row 1,
                    // column 1, or to column 5 - 1 - 1 = 3 when right-to-left.
                    this.AddCell(splitButtonElement, index / columns, (!rightToLeft) ? ((index % columns)) : ((columns - 1 - (index % columns))));
                }

                // Each row and column gets 4 extra pixels around the scaled swatch size, which
                // leaves the spacing between swatches.
                foreach (GridRow gridRow in this._rows)
                {
                    ((Element)gridRow).Height = DpiHelper.ToDevice(26) + 4;
                }
                foreach (GridColumn gridColumn in this._cols)
                {
                    gridColumn.Width = DpiHelper.ToDevice(26) + 4;
                }
            }
            else
            {
                // With shades, or with no column count, every base color goes into row 0, so each
                // color owns one column for its shades.
                if (this.showShades || columns <= 0)
                {
                    columns = count;
                }

                for (int index = 0; index < count; index++)
                {
                    RibbonColorPaletteEntry entry = this.palette[index];

                    string toolTip = string.Empty;
                    if (!string.IsNullOrEmpty(entry.ColorName))
                    {
                        if (!string.IsNullOrEmpty(entry.Description))
                        {
                            toolTip = string.Format(Strings.ColorPickerStrings.ColorWithDescription, new object[] { entry.ColorName, entry.Description });
                        }
                        else
                        {
                            toolTip = entry.ColorName;
                        }
                    }

                    // The small swatches use the 13-unit size, again marked both first and last.
                    ColorSwatch swatch = new ColorSwatch(this, entry.Color, toolTip, DpiHelper.ToDevice(13), true, true);
                    this.AddCell(swatch, index / columns, (!rightToLeft) ? ((index % columns)) : ((columns - 1 - (index % columns))));
                }

                foreach (GridRow gridRow in this._rows)
                {
                    ((Element)gridRow).Height = DpiHelper.ToDevice(13) + 4;
                }
                foreach (GridColumn gridColumn in this._cols)
                {
                    gridColumn.Width = DpiHelper.ToDevice(13) + 4;
                }

                // Shades fill rows 2 to 6 below the base row, and AddCell creates the rows they
                // need. After the loop, row 1 becomes a 3-pixel gap between the base colors and
                // the shades, and a 2-pixel row is added at the bottom. The count check means
                // _rows[1] is only read once shade rows exist.
                if (this.showShades && count > 0)
                {
                    for (int index = 0; index < count; index++)
                    {
                        RibbonColorPaletteEntry entry = this.palette[index];
                        HslColor hsl = new HslColor(entry.Color);
                        // When right-to-left, the column is mirrored across all the entries, which
                        // matches the base row because columns equals count here.
                        int column = (!rightToLeft) ? ((index)) : ((count - 1 - index));

                        int luminance = hsl.Luminance;
                        // The luminance band picks five offsets. Positive values lighten and
                        // negative values darken, and the tooltips report the size of the change.
                        if (luminance == 0)
                        {
                            // A color with zero luminance only gets lighter shades, by 50 down to
                            // 5.
                            this.AddShade(1, column, entry, hsl, 50);
                            this.AddShade(2, column, entry, hsl, 35);
                            this.AddShade(3, column, entry, hsl, 25);
                            this.AddShade(4, column, entry, hsl, 15);
                            this.AddShade(5, column, entry, hsl, 5);
                        }
                        else if (luminance < 51)
                        {
                            // Dark colors, below 51, get stronger lightening, from 90 down to 10.
                            this.AddShade(1, column, entry, hsl, 90);
                            this.AddShade(2, column, entry, hsl, 75);
                            this.AddShade(3, column, entry, hsl, 50);
                            this.AddShade(4, column, entry, hsl, 25);
                            this.AddShade(5, column, entry, hsl, 10);
                        }
                        else if (luminance < 204)
                        {
                            // Mid-range colors get three lighter and two darker shades.
                            this.AddShade(1, column, entry, hsl, 80);
                            this.AddShade(2, column, entry, hsl, 60);
                            this.AddShade(3, column, entry, hsl, 40);
                            this.AddShade(4, column, entry, hsl, -25);
                            this.AddShade(5, column, entry, hsl, -50);
                        }
                        else if (luminance < 255)
                        {
                            // Light colors, below 255, get darker shades only, by 10 to 90.
                            this.AddShade(1, column, entry, hsl, -10);
                            this.AddShade(2, column, entry, hsl, -25);
                            this.AddShade(3, column, entry, hsl, -50);
                            this.AddShade(4, column, entry, hsl, -75);
                            this.AddShade(5, column, entry, hsl, -90);
                        }
                        else
                        {
                            // The top luminance value gets gentle darkening, by 5 to 50.
                            this.AddShade(1, column, entry, hsl, -5);
                            this.AddShade(2, column, entry, hsl, -15);
                            this.AddShade(3, column, entry, hsl, -25);
                            this.AddShade(4, column, entry, hsl, -35);
                            this.AddShade(5, column, entry, hsl, -50);
                        }
                    }

                    ((Element)this._rows[1]).Height = 3;
                    ((Element)this._rows[this._rows.Add()]).Height = 2;
                }
            }

            this.UpdateCheckedState();
        }

        /// <summary>
        /// Places one computed shade at row shadeIndex + 1 in the given column, so shades 1 to 5
        /// land in rows 2 to 6.
        /// </summary>
        private void AddShade(int shadeIndex, int column, RibbonColorPaletteEntry entry, HslColor hsl, int percent)
        {
            string toolTip = string.Empty;
            if (!string.IsNullOrEmpty(entry.ColorName))
            {
                if (!string.IsNullOrEmpty(entry.Description))
                {
                    // The sign of percent picks the lighter or darker text, and negating it keeps
                    // the number in the text positive: an offset of -25 reads as 25.
                    if (percent > 0)
                    {
                        toolTip = string.Format(Strings.ColorPickerStrings.LighterColorWithDescription, new object[] { entry.ColorName, entry.Description, percent });
                    }
                    else
                    {
                        toolTip = string.Format(Strings.ColorPickerStrings.DarkerColorWithDescription, new object[] { entry.ColorName, entry.Description, -percent });
                    }
                }
                else if (percent > 0)
                {
                    toolTip = string.Format(Strings.ColorPickerStrings.LighterColor, new object[] { entry.ColorName, percent });
                }
                else
                {
                    toolTip = string.Format(Strings.ColorPickerStrings.DarkerColor, new object[] { entry.ColorName, -percent });
                }
            }

            // Only shade 1 is marked first and only shade 5 is marked last, so the five shades
            // paint as one outlined column: open between neighbours, closed at the top and bottom.
            ColorSwatch swatch = new ColorSwatch(this, hsl.Lighten(percent).ToColor(), toolTip, DpiHelper.ToDevice(13), shadeIndex == 1, shadeIndex == 5);
            this.AddCell(swatch, shadeIndex + 1, column);
        }

        /// <summary>
        /// Grows the grid on demand, so cells can be added in any order, and replaces whatever
        /// element the cell held before.
        /// </summary>
        private void AddCell(Element element, int row, int column)
        {
            // Adding cells grows the grid to the largest row and column used, and no row or column
            // beyond that is added here.
            while (row >= this._rows.Count)
            {
                this._rows.Add();
            }
            while (column >= this._cols.Count)
            {
                this._cols.Add();
            }

            // Each cell gets its own panel with the centering style, which also lets
            // UpdateCheckedState find the swatch as the panel's first child.
            StackPanel panel = new StackPanel(cellStyle, false);
            panel.Children.Add(element);
            this[row, column].Element = panel;
        }

        private partial class ColorSwatch : Framework.CheckButtonElement, IToolTipElement, IAccessibleElement
        {
            private Color color;

            private TabAccessibleObject accessibleObject;
            private bool isFirst;
            private bool isLast;
            private ColorPalettePicker picker;

            /// <summary>
            /// The flags isFirst and isLast decide which border edges are drawn when the swatch is
            /// neither hot nor pressed.
            /// </summary>
            internal ColorSwatch(ColorPalettePicker picker, Color color, string toolTip, int size, bool isFirst, bool isLast)
            {
                this.picker = picker;
                this.color = color;
                this._toolTipText = toolTip;
                this.isFirst = isFirst;
                this.isLast = isLast;
                // The shared frozen style is used, and the size is a square of the given device
                // size.
                base.Style = SwatchStyle;
                base.Size = new Size(size, size);
            }

            string IToolTipElement.ToolTipText
            {
                get
                {
                    // The flag is read on each query, so toggling ShowToolTips takes effect
                    // without a rebuild.
                    if (!this.picker.ShowToolTips)
                    {
                        return string.Empty;
                    }
                    return this._toolTipText;
                }
            }

            internal Color Color
            {
                get
                {
                    return this.color;
                }
            }

            Element IAccessibleElement.Element
            {
                get
                {
                    return this;
                }
            }

            AccessibleObject IAccessibleElement.AccessibilityObject
            {
                get
                {
                    // The accessible object is created on first use and then reused.
                    if (this.accessibleObject == null)
                    {
                        this.accessibleObject = new TabAccessibleObject(this);
                    }
                    return this.accessibleObject;
                }
            }

            AccessibleRole IAccessibleElement.Role
            {
                get
                {
                    return AccessibleRole.ListItem;
                }
            }

            string IAccessibleElement.Label2
            {
                get
                {
                    return this.Style.BackColor.ToString();
                }
            }

            string IAccessibleElement.Value
            {
                get
                {
                    return string.Empty;
                }
                set
                {
                }
            }

            AccessibleStates IAccessibleElement.AccessibilityState
            {
                get
                {
                    AccessibleStates state = AccessibleStates.None;
                    // A checked swatch, which is one matching the picker's selected color, reports
                    // itself as selected.
                    if (this.Checked)
                    {
                        state |= AccessibleStates.Selected;
                    }
                    return state;
                }
            }

            ArrayList IAccessibleElement.AccessibleChildren
            {
                get
                {
                    return null;
                }
            }

            string IAccessibleElement.Description
            {
                get
                {
                    return "Click";
                }
            }

            void IAccessibleElement.Activate()
            {
                // A disabled or hidden swatch ignores accessible activation.
                if (base.IsEnabled && this.IsVisible)
                {
                    base.PerformClick();
                }
            }

            void IAccessibleElement.Deactivate()
            {
            }

            /// <summary>
            /// Fills the whole cell with the swatch color, then draws a border inside it.
            /// </summary>
            public override void RenderContent(Graphics g, Rectangle bounds)
            {
                Brush brush = new SolidBrush(this.color);
                g.FillRectangle(brush, bounds);
                brush.Dispose();

                // The bounds shrink by one because a 1-pixel pen draws a rectangle one pixel wider
                // and taller than its size, and shrinking keeps the right and bottom edges inside
                // the cell.
                bounds.Width -= 1;
                bounds.Height -= 1;

                Pen pen;
                // Hot or pressed swatches get a full outer border, pressed or hot color, and an
                // inner hot border inset by one pixel.
                if (this.IsPressed || this.IsHot)
                {
                    pen = new Pen(this.IsPressed ? this.picker.PressedBorderColor : this.picker.HotBorderColor);
                    g.DrawRectangle(pen, bounds);
                    pen.Color = this.picker.InnerHotBorderColor;
                    bounds.Inflate(-1, -1);
                    g.DrawRectangle(pen, bounds);
                }
                else
                {
                    pen = new Pen(this.picker.BorderColor);
                    // A swatch that is both first and last is a stand-alone cell, and it gets the
                    // full rectangle.
                    if (this.isFirst && this.isLast)
                    {
                        g.DrawRectangle(pen, bounds);
                    }
                    else if (this.isFirst)
                    {
                        // The first shade draws the left, top and right edges, leaving the bottom
                        // open toward the next shade.
                        g.DrawLines(pen, new Point[]
                        {
                            new Point(bounds.Left, bounds.Bottom),
                            new Point(bounds.Left, bounds.Top),
                            new Point(bounds.Right, bounds.Top),
                            new Point(bounds.Right, bounds.Bottom)
                        });
                    }
                    else if (this.isLast)
                    {
                        // The last shade draws the right, bottom and left edges, leaving the top
                        // open.
                        g.DrawLines(pen, new Point[]
                        {
                            new Point(bounds.Right, bounds.Top),
                            new Point(bounds.Right, bounds.Bottom),
                            new Point(bounds.Left, bounds.Bottom),
                            new Point(bounds.Left, bounds.Top)
                        });
                    }
                    else
                    {
                        // Middle shades draw only the side edges, so the column reads as one
                        // strip.
                        g.DrawLine(pen, new Point(bounds.Left, bounds.Bottom), new Point(bounds.Left, bounds.Top));
                        g.DrawLine(pen, new Point(bounds.Right, bounds.Top), new Point(bounds.Right, bounds.Bottom));
                    }
                }
                pen.Dispose();
            }

            /// <summary>
            /// Storing the selection first re-checks the swatches and, if the color changed, rolls
            /// back the preview. The owner then commits the preview.
            /// </summary>
            protected override void OnClick()
            {
                this.picker.SelectedColor = this.color;
                this.picker.Owner.CommitPreview();
            }
        }
    }
}
