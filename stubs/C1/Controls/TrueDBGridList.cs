// Stand-in for the ComponentOne C1TrueDBGrid (C1.Win.C1TrueDBGrid), C1List (C1.Win.C1List) and the
// C1DataViewSet component (C1.C1DataExtender), written from how 011 and 015 use them, on the WinForms
// DataGridView (bound through DataSource/DataMember). PropBag layout strings are kept as given.
// C1TrueDBGrid: the layout string's data columns (<C1DataColumn Caption=".." DataField=".." /> under DataCols)
// give the bound columns their captions; Columns(name) finds a column by caption, else by field.
// C1TrueDBGrid: Columns(name).FilterText shows only the rows whose displayed text of that column starts with
// the filter text (case-insensitive); Item(row, column) reads a value; Row is the current row.
// C1List: multi-column list; Splits(0).DisplayColumns(i) sets column visibility/size; selection by
// SelectionMode (MultiExtended, or CheckBox where a click toggles a row).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;

namespace C1.Win.C1TrueDBGrid
{
    /// <summary>
    /// Imitates the grid and list controls on DataGridView: column wrappers map to the underlying
    /// columns, PropBag captions and FilterText row hiding are applied to the bound rows, and most
    /// layout, print and style properties are only stored.
    /// </summary>
    public enum VisualStyle { Custom, System, Office2007Blue, Office2007Silver, Office2007Black, Office2010Blue, Office2010Silver, Office2010Black, Windows7 }

    public class PreviewInfo
    {
        public Point Location { get; set; }
        public Size Size { get; set; }
        public double ZoomFactor { get; set; } = 100;
    }

    public class PrintInfo
    {
        public enum MeasurementDeviceEnum { Screen, Printer }
        public MeasurementDeviceEnum MeasurementDevice { get; set; }
        public string MeasurementPrinterName { get; set; }
        public PageSettings PageSettings { get; set; }
    }

    public class C1DataColumn
    {
        readonly C1TrueDBGrid grid; internal readonly DataGridViewColumn col; string filterText = "";
        internal C1DataColumn(C1TrueDBGrid g, DataGridViewColumn c) { grid = g; col = c; }
        public string Caption { get => col.HeaderText; set => col.HeaderText = value; }
        public string DataField => col.DataPropertyName;
        public string FilterText { get => filterText; set { filterText = value ?? ""; grid.ApplyFilter(); } }
        public object CellValue(int row) => grid.Rows[row].Cells[col.Index].Value;
        public string CellText(int row) => Convert.ToString(grid.Rows[row].Cells[col.Index].FormattedValue);
        public object Value => grid.CurrentRow?.Cells[col.Index].Value;
        public string Text => Convert.ToString(Value);
    }

    public class C1DataColumnCollection : IEnumerable<C1DataColumn>
    {
        readonly C1TrueDBGrid grid; readonly Dictionary<DataGridViewColumn, C1DataColumn> map = new Dictionary<DataGridViewColumn, C1DataColumn>();
        internal C1DataColumnCollection(C1TrueDBGrid g) { grid = g; }
        C1DataColumn Wrap(DataGridViewColumn c) { if (c == null) return null; if (!map.TryGetValue(c, out var w)) map[c] = w = new C1DataColumn(grid, c); return w; }
        internal IEnumerable<C1DataColumn> Known => map.Values.Where(c => c.col.DataGridView == grid);
        public C1DataColumn this[int index] => Wrap(grid.BaseColumns[index]);
        public C1DataColumn this[string name]
        {
            get
            {
                var all = grid.BaseColumns.Cast<DataGridViewColumn>().ToList();
                return Wrap(all.FirstOrDefault(c => string.Equals(c.HeaderText, name, StringComparison.OrdinalIgnoreCase))
                    ?? all.FirstOrDefault(c => string.Equals(c.DataPropertyName, name, StringComparison.OrdinalIgnoreCase) || string.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase)));
            }
        }
        public int Count => grid.BaseColumns.Count;
        public IEnumerator<C1DataColumn> GetEnumerator() => grid.BaseColumns.Cast<DataGridViewColumn>().Select(Wrap).GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class C1TrueDBGrid : DataGridView, ISupportInitialize
    {
        readonly C1DataColumnCollection columns;
        public C1TrueDBGrid()
        {
            columns = new C1DataColumnCollection(this);
            AllowUserToAddRows = false; AllowUserToDeleteRows = false; SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            DataBindingComplete += (s, e) => ApplyFilter();
            DataError += (s, e) => e.ThrowException = false;
        }
        internal DataGridViewColumnCollection BaseColumns => base.Columns;
        public new C1DataColumnCollection Columns => columns;
        public object this[int row, string column] => Columns[column]?.CellValue(row);
        public object this[int row, int column] => Rows[row].Cells[column].Value;
        public int Row { get => CurrentRow?.Index ?? -1; set { if (value >= 0 && value < Rows.Count) CurrentCell = Rows[value].Cells.Cast<DataGridViewCell>().FirstOrDefault(c => c.Visible); } }
        public int Col { get => CurrentCell?.ColumnIndex ?? -1; }
        public int FirstRow { get => FirstDisplayedScrollingRowIndex < 0 ? 0 : FirstDisplayedScrollingRowIndex; set { try { if (value >= 0 && value < Rows.Count && Rows[value].Visible) FirstDisplayedScrollingRowIndex = value; } catch { } } }
        public bool AllowUpdate { get => !ReadOnly; set => ReadOnly = !value; }
        public bool AllowFilter { get; set; } = true;
        public bool FilterActive { get; set; }
        /// <summary>
        /// FilterBar is only stored here and adds no filter row, whereas the ComponentOne grid
        /// shows a row for typing column filters when it is set.
        /// </summary>
        public bool FilterBar { get; set; }
        public bool AlternatingRows { get => alt; set { alt = value; AlternatingRowsDefaultCellStyle.BackColor = value ? Color.FromArgb(240, 240, 248) : Color.Empty; } }
        bool alt;
        public int CaptionHeight { get => ColumnHeadersHeight; set { if (value > 4) ColumnHeadersHeight = value; } }
        public int RowHeight { get => RowTemplate.Height; set { if (value > 0) { RowTemplate.Height = value; foreach (DataGridViewRow r in Rows) r.Height = value; } } }
        public int LinesPerRow { get; set; } = 1;
        public string GroupByCaption { get; set; }
        public string PropBag { get => propBag; set { propBag = value; foreach (DataGridViewColumn c in BaseColumns) ApplyCaption(c); } }
        string propBag;
        public string Caption { get; set; }
        public List<Image> Images { get; } = new List<Image>();

        protected override void OnColumnAdded(DataGridViewColumnEventArgs e) { base.OnColumnAdded(e); ApplyCaption(e.Column); }

        void ApplyCaption(DataGridViewColumn c)
        {
            if (string.IsNullOrEmpty(propBag) || string.IsNullOrEmpty(c.DataPropertyName)) return;
            var x = new System.Xml.XmlDocument();
            x.LoadXml(propBag);
            foreach (System.Xml.XmlElement d in x.SelectNodes("//DataCols/C1DataColumn"))
                if (string.Equals(d.GetAttribute("DataField"), c.DataPropertyName, StringComparison.OrdinalIgnoreCase) && d.HasAttribute("Caption")) c.HeaderText = d.GetAttribute("Caption");
        }
        /// <summary>
        /// PreviewInfo and PrintInfo are only held as settings; this stub has no print or preview
        /// methods, unlike the ComponentOne grid.
        /// </summary>
        public PreviewInfo PreviewInfo { get; } = new PreviewInfo();
        public PrintInfo PrintInfo { get; } = new PrintInfo();
        /// <summary>
        /// VisualStyle is only stored and does not change how the grid is drawn, unlike the
        /// ComponentOne grid.
        /// </summary>
        public VisualStyle VisualStyle { get; set; }
        public bool UseCompatibleTextRendering { get; set; }
        public void BeginInit() { }
        public void EndInit() { }

        internal void ApplyFilter()
        {
            if (!AllowFilter) return;
            var active = columns.Known.Where(c => c.FilterText.Length > 0).ToList();
            var cm = DataSource == null ? null : BindingContext?[DataSource, DataMember] as CurrencyManager;
            cm?.SuspendBinding();
            try
            {
                foreach (DataGridViewRow r in Rows)
                {
                    bool show = active.All(c => (Convert.ToString(r.Cells[c.col.Index].FormattedValue) ?? "").StartsWith(c.FilterText, StringComparison.CurrentCultureIgnoreCase));
                    if (r.Visible != show) { try { r.Visible = show; } catch (InvalidOperationException) { } }
                }
            }
            finally { cm?.ResumeBinding(); }
        }
    }
}

namespace C1.Win.C1List
{
    public enum VisualStyle { Custom, System, Office2007Blue, Office2007Silver, Office2007Black, Office2010Blue, Office2010Silver, Office2010Black, Windows7 }
    public enum SelectionModeEnum { One, Simple, MultiSimple, MultiExtended, CheckBox, None }
    public enum RowSizingEnum { None, AllRows, IndividualRows }
    public enum LineStyleEnum { None, Single, Double, Raised, Inset }

    public class RowDivider { public LineStyleEnum Style { get; set; } public Color Color { get; set; } }

    public class C1DataColumn
    {
        readonly DataGridViewColumn col;
        internal C1DataColumn(DataGridViewColumn c) { col = c; }
        public string Caption { get => col.HeaderText; set => col.HeaderText = value; }
        public string DataField => col.DataPropertyName;
    }

    public class C1DisplayColumn
    {
        readonly DataGridViewColumn col;
        internal C1DisplayColumn(DataGridViewColumn c) { col = c; }
        public bool Visible { get => col.Visible; set => col.Visible = value; }
        public int Width { get => col.Width; set => col.Width = value; }
        public void AutoSize() => col.DataGridView?.AutoResizeColumn(col.Index, DataGridViewAutoSizeColumnMode.AllCells);
    }

    public class C1DisplayColumnCollection
    {
        readonly C1List list;
        internal C1DisplayColumnCollection(C1List l) { list = l; }
        public C1DisplayColumn this[int index] => new C1DisplayColumn(list.BaseColumns[index]);
        public C1DisplayColumn this[string name] => new C1DisplayColumn(list.BaseColumns[name]);
        public int Count => list.BaseColumns.Count;
    }

    public class Split
    {
        internal Split(C1List l) { DisplayColumns = new C1DisplayColumnCollection(l); }
        public C1DisplayColumnCollection DisplayColumns { get; }
    }

    public class SplitCollection
    {
        readonly Split split;
        internal SplitCollection(C1List l) { split = new Split(l); }
        /// <summary>
        /// The index is ignored and Count is fixed at 1, so every index gives the same split over
        /// all columns, whereas the ComponentOne list can be divided into several splits.
        /// </summary>
        public Split this[int index] => split;
        public int Count => 1;
    }

    public class C1DataColumnCollection
    {
        readonly C1List list;
        internal C1DataColumnCollection(C1List l) { list = l; }
        public C1DataColumn this[int index] => new C1DataColumn(list.BaseColumns[index]);
        public C1DataColumn this[string name] => new C1DataColumn(list.BaseColumns.Cast<DataGridViewColumn>().First(c => string.Equals(c.DataPropertyName, name, StringComparison.OrdinalIgnoreCase) || c.Name == name));
        public int Count => list.BaseColumns.Count;
    }

    public class C1List : DataGridView, ISupportInitialize
    {
        SelectionModeEnum selectionMode = SelectionModeEnum.One;
        public C1List()
        {
            Columns = new C1DataColumnCollection(this); Splits = new SplitCollection(this);
            AllowUserToAddRows = false; AllowUserToDeleteRows = false; ReadOnly = true; RowHeadersVisible = false;
            base.SelectionMode = DataGridViewSelectionMode.FullRowSelect; MultiSelect = false;
            DataError += (s, e) => e.ThrowException = false;
        }
        internal DataGridViewColumnCollection BaseColumns => base.Columns;
        public new C1DataColumnCollection Columns { get; }
        public SplitCollection Splits { get; }
        public new SelectionModeEnum SelectionMode
        {
            get => selectionMode;
            set { selectionMode = value; MultiSelect = value != SelectionModeEnum.One && value != SelectionModeEnum.None; }
        }
        /// <summary>
        /// ValueMember and DisplayMember are only stored; nothing in this stub reads them, unlike
        /// the ComponentOne list, where they choose the value and displayed text of items.
        /// </summary>
        public string ValueMember { get; set; }
        public string DisplayMember { get; set; }
        public int ListCount => Rows.Count;
        public bool GetSelected(int index) => index >= 0 && index < Rows.Count && Rows[index].Selected;
        public void SetSelected(int index, bool value) { if (index >= 0 && index < Rows.Count) Rows[index].Selected = value; }
        public List<int> SelectedIndices => Rows.Cast<DataGridViewRow>().Where(r => r.Selected).Select(r => r.Index).OrderBy(i => i).ToList();
        public string GetItemText(int row, int col) => Convert.ToString(Rows[row].Cells[col].FormattedValue);
        public string GetItemText(int row, string col) => Convert.ToString(Rows[row].Cells[ColumnIndex(col)].FormattedValue);
        int ColumnIndex(string name) => string.IsNullOrEmpty(name) ? 0 : BaseColumns.Cast<DataGridViewColumn>().FirstOrDefault(c => string.Equals(c.DataPropertyName, name, StringComparison.OrdinalIgnoreCase) || c.Name == name)?.Index ?? 0;
        /// <summary>First row from start whose text in column col begins with text (case-insensitive); -1 if none.</summary>
        public int FindString(string text, int start, string col) => Find(text, start, col, false);
        public int FindStringExact(string text, int start, string col) => Find(text, start, col, true);
        int Find(string text, int start, string col, bool exact)
        {
            int c = ColumnIndex(col);
            for (int i = Math.Max(0, start); i < Rows.Count; i++)
            {
                var t = Convert.ToString(Rows[i].Cells[c].FormattedValue) ?? "";
                if (exact ? string.Equals(t, text, StringComparison.CurrentCultureIgnoreCase) : t.StartsWith(text ?? "", StringComparison.CurrentCultureIgnoreCase)) return i;
            }
            return -1;
        }
        public int TopIndex { get => FirstDisplayedScrollingRowIndex; set { try { if (value >= 0 && value < Rows.Count) FirstDisplayedScrollingRowIndex = value; } catch { } } }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            if (selectionMode == SelectionModeEnum.CheckBox || selectionMode == SelectionModeEnum.MultiSimple)
            {
                var h = HitTest(e.X, e.Y);
                if (h.Type == DataGridViewHitTestType.Cell && h.RowIndex >= 0) { Rows[h.RowIndex].Selected = !Rows[h.RowIndex].Selected; return; }
            }
            base.OnMouseDown(e);
        }

        public char AddItemSeparator { get; set; } = ';';
        public bool AllowColMove { get; set; }
        public RowSizingEnum AllowRowSizing { get; set; }
        /// <summary>
        /// AlternatingRows is only stored here and shades no rows, unlike the grid above and the
        /// ComponentOne list.
        /// </summary>
        public bool AlternatingRows { get; set; }
        public string Caption { get; set; }
        public bool ColumnHeaders { get => ColumnHeadersVisible; set => ColumnHeadersVisible = value; }
        public int ColumnWidth { get; set; }
        public Color DeadAreaBackColor { get => BackgroundColor; set => BackgroundColor = value; }
        public List<Image> Images { get; } = new List<Image>();
        public int ItemHeight { get => RowTemplate.Height; set { if (value > 0) RowTemplate.Height = value; } }
        public long MatchEntryTimeout { get; set; }
        public C1.Win.C1TrueDBGrid.PreviewInfo PreviewInfo { get; } = new C1.Win.C1TrueDBGrid.PreviewInfo();
        public C1.Win.C1TrueDBGrid.PrintInfo PrintInfo { get; } = new C1.Win.C1TrueDBGrid.PrintInfo();
        public string PropBag { get; set; }
        public RowDivider RowDivider { get; } = new RowDivider();
        public Color RowSubDividerColor { get; set; }
        public bool ShowHeaderCheckBox { get; set; }
        public bool SpringMode { get; set; }
        public VisualStyle VisualStyle { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace C1.C1DataExtender
{
    /// <summary>Designer component holding a data view layout (DiagramXML); nothing in the parts reads it.</summary>
    public class C1DataViewSet : Component, ISupportInitialize
    {
        public string DiagramXML { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }
}
