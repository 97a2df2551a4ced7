// Stand-in for the ComponentOne FlexGrid (C1.Win.FlexGrid; the legacy names C1.Win.C1FlexGrid are in
// FlexGridLegacy.cs and derive from these). Written from how the parts call it, on a WinForms DataGridView
// that the grid hosts and fills itself (unbound): the grid keeps FlexGrid's index space where the fixed
// rows/columns count, row 0 is the column header and column 0 the row header. A DataSource is read through
// its list (DataTable, DataView, BindingSource, List/BindingList) into rows; edits are written back to the
// bound item; the list's changes reload the rows.
// ColumnInfo: "Count,Fixed,...,Columns:" then tab-separated "i{Name:"x";Caption:"y";Width:n;Visible:False;
// AllowEditing:False;Format:"f";DataType:System.Decimal;TextAlign:RightCenter;}" entries (any may be absent); a
// bound grid places the fields it names in that order, the others after them.
// StyleInfo is kept as given. FilterDefinition reads and writes "<ColumnFilters><ColumnFilter ColumnIndex=..
// ColumnName=..><ConditionFilter AndConditions=..><Condition Operator=.. Parameter=.. />..".
using System;
using System.Collections;
using System.Data;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using System.Xml.Linq;

namespace C1.Win.FlexGrid
{
    public enum TextAlignEnum { LeftTop, LeftCenter, LeftBottom, CenterTop, CenterCenter, CenterBottom, RightTop, RightCenter, RightBottom, GeneralTop, GeneralCenter, GeneralBottom }
    public enum SelectionModeEnum { Default, Cell, CellRange, Row, RowRange, Column, ColumnRange, ListBox, MultiRange }
    public enum AllowDraggingEnum { None, Columns, Rows, Both }
    public enum AllowFreezingEnum { None, Columns, Rows, Both }
    public enum AllowMergingEnum { None, Free, RestrictRows, RestrictCols, RestrictAll, FixedOnly, Spill, Nodes, Custom }
    public enum AllowResizingEnum { None, Columns, Rows, Both, ColumnsUniform, RowsUniform, BothUniform }
    public enum AllowSortingEnum { None, SingleColumn, MultiColumn, Custom }
    public enum AllowFiltering { Default, None, ByValue, ByCondition }
    public enum HighLightEnum { Never, Always, WithFocus }
    public enum FocusRectEnum { None, Light, Heavy, Solid, Raised, Inset }
    public enum AggregateEnum { None, Clear, Sum, Percent, Count, Average, Max, Min, Std, Var, StdPop, VarPop }
    public enum SubtotalPositionEnum { AboveData, BelowData }
    [Flags] public enum SortFlags { None = 0, Ascending = 1, Descending = 2, AsDisplayed = 4, IgnoreCase = 8, UseColSort = 16 }
    public enum ConditionOperator { None, EqualTo, NotEqualTo, GreaterThan, GreaterThanOrEqualTo, LessThan, LessThanOrEqualTo, BeginsWith, EndsWith, Contains, DoesNotContain }
    public enum VisualStyle { Custom, System, Office2007Blue, Office2007Silver, Office2007Black, Office2010Blue, Office2010Silver, Office2010Black, Windows7 }
    public enum BorderStyleEnum { None, FixedSingle, Fixed3D, Light3D, XpThemes }
    [Flags] public enum ClearFlags { Content = 1, Style = 2, UserData = 4, All = 7 }

    public delegate void RowColEventHandler(object sender, RowColEventArgs e);
    public delegate void KeyPressEditEventHandler(object sender, KeyPressEditEventArgs e);
    public delegate void RangeEventHandler(object sender, RangeEventArgs e);

    public class RowColEventArgs : EventArgs
    {
        public RowColEventArgs(int row, int col) { Row = row; Col = col; }
        public int Row { get; }
        public int Col { get; }
        public bool Cancel { get; set; }
    }

    public class KeyPressEditEventArgs : KeyPressEventArgs
    {
        public KeyPressEditEventArgs(int row, int col, char keyChar) : base(keyChar) { Row = row; Col = col; }
        public int Row { get; }
        public int Col { get; }
    }

    public class RangeEventArgs : EventArgs
    {
        public RangeEventArgs(CellRange oldRange, CellRange newRange) { OldRange = oldRange; NewRange = newRange; }
        public CellRange OldRange { get; }
        public CellRange NewRange { get; }
        public bool Cancel { get; set; }
    }

    public struct CellRange
    {
        public int r1, c1, r2, c2;
        public CellRange(int row1, int col1, int row2, int col2) { r1 = row1; c1 = col1; r2 = row2; c2 = col2; }
        public int TopRow => Math.Min(r1, r2);
        public int BottomRow => Math.Max(r1, r2);
        public int LeftCol => Math.Min(c1, c2);
        public int RightCol => Math.Max(c1, c2);
        public bool IsValid => r1 >= 0 && c1 >= 0;
        public bool Contains(int row, int col) => row >= TopRow && row <= BottomRow && col >= LeftCol && col <= RightCol;
    }

    /// <summary>A named set of cell appearance settings; only the settings given take effect.</summary>
    public class CellStyle
    {
        internal C1FlexGrid Grid;
        Color? back, fore; Font font; TextAlignEnum? align; string format;
        public CellStyle() { }
        public CellStyle(string name) { Name = name; }
        public string Name { get; set; }
        public Color BackColor { get => back ?? Color.Empty; set { back = value; Changed(); } }
        public Color ForeColor { get => fore ?? Color.Empty; set { fore = value; Changed(); } }
        public Font Font { get => font; set { font = value; Changed(); } }
        public TextAlignEnum TextAlign { get => align ?? TextAlignEnum.GeneralCenter; set { align = value; Changed(); } }
        public string Format { get => format; set { format = value; Changed(); } }
        /// <summary>
        /// WordWrap, DataType, ComboList and DataMap on a style are only stored, because ApplyTo
        /// never reads them. A style with WordWrap set therefore does not wrap text here, unlike
        /// C1FlexGrid.
        /// </summary>
        public bool WordWrap { get; set; }
        public Type DataType { get; set; }
        public string ComboList { get; set; }
        public IDictionary DataMap { get; set; }
        void Changed() { Grid?.StyleChanged(this); }
        internal void ApplyTo(DataGridViewCellStyle s)
        {
            if (back.HasValue) { s.BackColor = back.Value; }
            if (fore.HasValue) s.ForeColor = fore.Value;
            if (font != null) s.Font = font;
            if (align.HasValue) s.Alignment = C1FlexGrid.ToAlignment(align.Value);
            if (!string.IsNullOrEmpty(format)) s.Format = format;
        }
        public override string ToString() => Name;
    }

    public class CellStyleCollection : IEnumerable<CellStyle>
    {
        readonly C1FlexGrid grid;
        readonly Dictionary<string, CellStyle> map = new Dictionary<string, CellStyle>(StringComparer.OrdinalIgnoreCase);
        internal CellStyleCollection(C1FlexGrid g) { grid = g; }
        public CellStyle this[string name] { get { map.TryGetValue(name, out var s); return s ?? Add(name); } }
        public CellStyle Add(string name) { return Add(name, null); }
        /// <summary>
        /// basedOn is ignored, so the new style starts with no settings. In C1FlexGrid the added
        /// style takes its settings from basedOn.
        /// </summary>
        public CellStyle Add(string name, CellStyle basedOn)
        {
            if (map.TryGetValue(name, out var s)) return s;
            s = grid.NewCellStyle(name); s.Grid = grid; map[name] = s; return s;
        }
        public void Remove(string name) => map.Remove(name);
        public bool Contains(string name) => map.ContainsKey(name);
        public int Count => map.Count;
        public CellStyle Normal => this["Normal"];
        public CellStyle Alternate => this["Alternate"];
        public CellStyle Fixed => this["Fixed"];
        public CellStyle Highlight => this["Highlight"];
        public CellStyle Focus => this["Focus"];
        public CellStyle Editor => this["Editor"];
        public CellStyle Search => this["Search"];
        public CellStyle Frozen => this["Frozen"];
        public CellStyle NewRow => this["NewRow"];
        public CellStyle EmptyArea => this["EmptyArea"];
        public CellStyle Subtotal0 => this["Subtotal0"];
        public CellStyle GrandTotal => this["GrandTotal"];
        public IEnumerator<CellStyle> GetEnumerator() => map.Values.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class Condition
    {
        public ConditionOperator Operator { get; set; }
        public object Parameter { get; set; }
        internal bool IsActive => Operator != ConditionOperator.None;
        internal bool Matches(object value)
        {
            string a = Convert.ToString(value, CultureInfo.CurrentCulture) ?? "";
            string p = Convert.ToString(Parameter, CultureInfo.CurrentCulture) ?? "";
            int cmp;
            if (value is IComparable && !(value is string) && Parameter != null)
            {
                try { cmp = ((IComparable)value).CompareTo(Convert.ChangeType(Parameter, value.GetType(), CultureInfo.CurrentCulture)); }
                catch { cmp = string.Compare(a, p, StringComparison.CurrentCultureIgnoreCase); }
            }
            else cmp = string.Compare(a, p, StringComparison.CurrentCultureIgnoreCase);
            switch (Operator)
            {
                case ConditionOperator.EqualTo: return cmp == 0;
                case ConditionOperator.NotEqualTo: return cmp != 0;
                case ConditionOperator.GreaterThan: return cmp > 0;
                case ConditionOperator.GreaterThanOrEqualTo: return cmp >= 0;
                case ConditionOperator.LessThan: return cmp < 0;
                case ConditionOperator.LessThanOrEqualTo: return cmp <= 0;
                case ConditionOperator.BeginsWith: return a.StartsWith(p, StringComparison.CurrentCultureIgnoreCase);
                case ConditionOperator.EndsWith: return a.EndsWith(p, StringComparison.CurrentCultureIgnoreCase);
                case ConditionOperator.Contains: return a.IndexOf(p, StringComparison.CurrentCultureIgnoreCase) >= 0;
                case ConditionOperator.DoesNotContain: return a.IndexOf(p, StringComparison.CurrentCultureIgnoreCase) < 0;
                default: return true;
            }
        }
    }

    public interface IC1ColumnFilter
    {
        bool IsActive { get; }
        bool Apply(object value);
        void Reset();
    }

    /// <summary>Filter of a column by one or two conditions.</summary>
    public class ConditionFilter : IC1ColumnFilter
    {
        public Condition Condition1 { get; } = new Condition();
        public Condition Condition2 { get; } = new Condition();
        public bool AndConditions { get; set; } = true;
        public bool IsActive => Condition1.IsActive || Condition2.IsActive;
        public bool Apply(object value)
        {
            if (!Condition1.IsActive) return !Condition2.IsActive || Condition2.Matches(value);
            if (!Condition2.IsActive) return Condition1.Matches(value);
            return AndConditions ? Condition1.Matches(value) && Condition2.Matches(value) : Condition1.Matches(value) || Condition2.Matches(value);
        }
        public void Reset() { Condition1.Operator = ConditionOperator.None; Condition2.Operator = ConditionOperator.None; Condition1.Parameter = null; Condition2.Parameter = null; }
    }

    /// <summary>Filter that shows the listed values only (ShowValues null = no filter).</summary>
    public class ValueFilter : IC1ColumnFilter
    {
        public object[] ShowValues { get; set; }
        public bool IsActive => ShowValues != null;
        public bool Apply(object value) => ShowValues == null || ShowValues.Any(v => Equals(Convert.ToString(v), Convert.ToString(value)));
        public void Reset() { ShowValues = null; }
    }

    /// <summary>A column's filter, holding a value filter and a condition filter.</summary>
    public class ColumnFilter : IC1ColumnFilter
    {
        public ValueFilter ValueFilter { get; } = new ValueFilter();
        public ConditionFilter ConditionFilter { get; } = new ConditionFilter();
        public bool IsActive => ValueFilter.IsActive || ConditionFilter.IsActive;
        public bool Apply(object value) => ValueFilter.Apply(value) && ConditionFilter.Apply(value);
        public void Reset() { ValueFilter.Reset(); ConditionFilter.Reset(); }
    }

    public abstract class RowCol
    {
        internal C1FlexGrid grid;
        protected RowCol(C1FlexGrid g) { grid = g; }
        public C1FlexGrid Grid => grid;
        public object UserData { get; set; }
        public bool AllowMerging { get; set; }
        public bool AllowEditing { get; set; } = true;
        public CellStyle Style { get => style ?? (style = grid.Styles.Add(GetType().Name + "Style" + GetHashCode())); set { style = value; grid.Invalidate(true); } }
        public CellStyle StyleNew => Style;
        internal CellStyle style;
        internal CellStyle StyleOrNull => style;
    }

    public class Row : RowCol
    {
        internal DataGridViewRow dgv; // null for the header row (index 0 when there are fixed rows)
        internal object item;         // the bound list item, if any
        internal bool isNode;
        internal Row(C1FlexGrid g) : base(g) { }
        public int Index => grid.RowIndexOf(this);
        public int SafeIndex => Index;
        public bool Visible { get => dgv == null || dgv.Visible; set { if (dgv != null) grid.SetRowVisible(dgv, value); } }
        public bool Selected { get => dgv != null && dgv.Selected; set { if (dgv != null) dgv.Selected = value; } }
        /// <summary>
        /// A height of zero or less is ignored and the row keeps its current height. In C1FlexGrid,
        /// -1 resets the row to the default size.
        /// </summary>
        public int Height { get => dgv?.Height ?? grid.Rows.DefaultSize; set { if (dgv != null && value > 0) dgv.Height = value; } }
        public object DataSource => item;
        public bool IsNode => isNode;
        public string Caption { get => Convert.ToString(this[0]); set => this[0] = value; }
        public object this[int col] { get => grid[Index, col]; set => grid[Index, col] = value; }
        public object this[string colName] { get => grid[Index, colName]; set => grid[Index, colName] = value; }
    }

    public class Column : RowCol
    {
        internal DataGridViewColumn dgv; // null for the row-header column
        internal string name, caption, format;
        internal int width = -1;
        internal Column(C1FlexGrid g) : base(g) { }
        public int Index => grid.Cols.IndexOf(this);
        public int SafeIndex => Index;
        public string Name { get => name ?? dgv?.Name; set { name = value; if (dgv != null) { dgv.Name = value ?? ""; if (string.IsNullOrEmpty(dgv.HeaderText)) dgv.HeaderText = value; } } }
        public string Caption { get => dgv != null ? dgv.HeaderText : caption; set { caption = value; if (dgv != null) dgv.HeaderText = value ?? ""; } }
        /// <summary>
        /// A negative width is recorded but changes no column width. In C1FlexGrid, -1 makes the
        /// column use Cols.DefaultSize.
        /// </summary>
        public int Width { get => dgv != null ? dgv.Width : grid.RowHeaderWidth; set { width = value; if (value >= 0) { if (dgv != null) dgv.Width = Math.Max(value, 2); else grid.RowHeaderWidth = value; } } }
        public int WidthDisplay { get => Width; set => Width = value; }
        public bool Visible { get => dgv != null ? dgv.Visible : grid.RowHeadersShown; set { if (dgv != null) dgv.Visible = value; else grid.RowHeadersShown = value; } }
        public string Format { get => format; set { format = value; if (dgv != null) dgv.DefaultCellStyle.Format = value; grid.Invalidate(true); } }
        public Type DataType { get; set; }
        public TextAlignEnum TextAlign { get => textAlign; set { textAlign = value; if (dgv != null) dgv.DefaultCellStyle.Alignment = C1FlexGrid.ToAlignment(value); } }
        TextAlignEnum textAlign = TextAlignEnum.GeneralCenter;
        /// <summary>
        /// Only stored: header cells never follow it here, unlike C1FlexGrid, where it aligns the
        /// column's fixed cells.
        /// </summary>
        public TextAlignEnum TextAlignFixed { get; set; }
        public new bool AllowEditing { get => base.AllowEditing; set { base.AllowEditing = value; } }
        /// <summary>
        /// AllowFiltering, AllowResizing, AllowDragging, EditMask and Editor are only stored here.
        /// No column filter editor, edit mask or custom editor control ever appears, unlike
        /// C1FlexGrid, which uses each of them when editing or moving the column.
        /// </summary>
        public AllowFiltering AllowFiltering { get; set; }
        public bool AllowSorting { get; set; } = true;
        public bool AllowResizing { get; set; } = true;
        public bool AllowDragging { get; set; } = true;
        public int MaxLength { get; set; }
        public string ComboList { get; set; }
        public IDictionary DataMap { get; set; }
        public Control Editor { get; set; }
        public string EditMask { get; set; }
        public IC1ColumnFilter Filter { get => filter ?? (filter = new ColumnFilter()); set { filter = value; } }
        internal IC1ColumnFilter filter;
        public object this[int row] { get => grid[row, Index]; set => grid[row, Index] = value; }
    }

    public class RowCollection : IEnumerable<Row>
    {
        readonly C1FlexGrid grid;
        readonly List<Row> snapshot; // set for Rows.Selected
        internal RowCollection(C1FlexGrid g, List<Row> rows = null) { grid = g; snapshot = rows; }
        public int Count { get => snapshot?.Count ?? grid.RowCount; set { if (snapshot == null) { if (value < grid.FixedRows) grid.FixedRows = value; grid.RowCount = value; } } } // fewer rows than fixed: fewer fixed
        public int Fixed { get => grid.FixedRows; set => grid.FixedRows = value; }
        /// <summary>
        /// Only stored, so no scrolling rows are frozen here; only Fixed freezes rows. C1FlexGrid
        /// freezes this many rows below the fixed ones.
        /// </summary>
        public int Frozen { get; set; }
        public int DefaultSize { get => grid.RowDefaultSize; set => grid.RowDefaultSize = value; }
        /// <summary>
        /// MinSize and MaxSize are not enforced on row heights here, unlike C1FlexGrid.
        /// </summary>
        public int MinSize { get; set; }
        public int MaxSize { get; set; }
        public Row this[int index] => snapshot != null ? snapshot[index] : grid.GetRow(index);
        public Row Add() => grid.AddRow();
        public Row Insert(int index) => grid.InsertRow(index);
        public void Remove(int index) => grid.RemoveRows(index, 1);
        public void Remove(Row row) => grid.RemoveRows(row.Index, 1);
        public void RemoveRange(int index, int count) => grid.RemoveRows(index, count);
        public RowCollection Selected => grid.SelectedRows();
        public int Count_Visible => this.Count(r => r.Visible);
        public IEnumerator<Row> GetEnumerator() { int n = Count; for (int i = 0; i < n; i++) yield return this[i]; }
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class ColumnCollection : IEnumerable<Column>
    {
        readonly C1FlexGrid grid;
        internal readonly List<Column> list = new List<Column>();
        internal ColumnCollection(C1FlexGrid g) { grid = g; }
        public int Count { get => list.Count; set => grid.SetColCount(value); }
        public int Fixed { get => grid.FixedCols; set => grid.FixedCols = value; }
        /// <summary>
        /// Only stored, so no columns are frozen by it; only Fixed freezes columns here. C1FlexGrid
        /// freezes this many columns after the fixed ones.
        /// </summary>
        public int Frozen { get; set; }
        public int DefaultSize { get; set; } = 100;
        public Column this[int index] => list[index];
        public Column this[string name] => list.FirstOrDefault(c => string.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase));
        public int IndexOf(Column c) => list.IndexOf(c);
        public int IndexOf(string name) { var c = this[name]; return c == null ? -1 : list.IndexOf(c); }
        public bool Contains(string name) => this[name] != null;
        public Column Add() { grid.SetColCount(list.Count + 1); return list[list.Count - 1]; }
        public IEnumerator<Column> GetEnumerator() => list.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    /// <summary>A cell of a column with a DataMap or a ComboList ("|"-separated items) edits with a drop-down list of the
    /// map's texts / the items; a text chosen in a DataMap column is stored as its key.</summary>
    class ListCell : DataGridViewTextBoxCell
    {
        Column Col { get { var g = DataGridView?.Parent as C1FlexGrid; return g?.Cols[g.GridCol(ColumnIndex)]; } }
        // a ComboList may come in BeforeEdit, after the grid asked for this type: where there is no list, Mono's text cell puts its text box back
        public override Type EditType => Col is Column c && (c.DataMap != null || c.ComboList != null) ? typeof(DataGridViewComboBoxEditingControl) : base.EditType;
        public override void InitializeEditingControl(int rowIndex, object value, DataGridViewCellStyle style)
        {
            var c = Col; var items = c.DataMap?.Values.Cast<object>().Select(Convert.ToString).ToArray() ?? (string.IsNullOrEmpty(c.ComboList) ? null : c.ComboList.Split('|'));
            if (items == null || !(DataGridView.EditingControl is ComboBox cb)) { base.InitializeEditingControl(rowIndex, value, style); return; }
            cb.DropDownStyle = ComboBoxStyle.DropDownList; cb.Items.Clear(); cb.Items.AddRange(items); cb.SelectedItem = Convert.ToString(value);
        }
        public override object ParseFormattedValue(object text, DataGridViewCellStyle style, TypeConverter textConverter, TypeConverter valueConverter)
        {
            var map = Col?.DataMap; var key = map?.Keys.Cast<object>().FirstOrDefault(k => Equals(Convert.ToString(map[k]), text));
            return key ?? base.ParseFormattedValue(text, style, textConverter, valueConverter);
        }
    }

    /// <summary>The grid's DataGridView: a key taken as handled in KeyDown is not handled again as a grid key (Mono's grid handles every key after KeyDown).</summary>
    class GridView : DataGridView { protected override bool ProcessDataGridViewKey(KeyEventArgs e) => e.Handled || base.ProcessDataGridViewKey(e); }

    /// <summary>The grid: a UserControl hosting a DataGridView.</summary>
    [ToolboxItem(true)]
    public class C1FlexGrid : UserControl, ISupportInitialize
    {
        internal readonly DataGridView view;
        readonly RowCollection rows;
        readonly ColumnCollection cols;
        readonly CellStyleCollection styles;
        readonly Row headerRow;
        readonly Dictionary<(DataGridViewRow, Column), CellStyle> cellStyles = new Dictionary<(DataGridViewRow, Column), CellStyle>();
        readonly Dictionary<(DataGridViewRow, Column), object> rowHeaderExtra = new Dictionary<(DataGridViewRow, Column), object>();
        int fixedRows = 1, fixedCols = 1, defaultSize = 20;
        object dataSource; string dataMember = "";
        IList boundList; PropertyDescriptorCollection boundProps;
        bool loading, allowEditing = true;
        int rowSel = -1, colSel = -1;
        string columnInfo, filterDefinition;

        public C1FlexGrid()
        {
            rows = new RowCollection(this);
            cols = new ColumnCollection(this);
            styles = new CellStyleCollection(this);
            headerRow = NewRow();
            view = new GridView
            {
                Dock = DockStyle.Fill,
                AllowUserToAddRows = false,
                AllowUserToDeleteRows = false,
                AllowUserToResizeRows = false,
                RowHeadersWidth = 22,
                ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing,
                RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing,
                EnableHeadersVisualStyles = false,
                BorderStyle = System.Windows.Forms.BorderStyle.None,
                SelectionMode = DataGridViewSelectionMode.CellSelect,
                MultiSelect = true,
                BackgroundColor = SystemColors.AppWorkspace,
            };
            view.RowTemplate.Height = defaultSize;
            Controls.Add(view);
            view.CellBeginEdit += (s, e) => { var a = NewRowColEventArgs(GridRow(e.RowIndex), GridCol(e.ColumnIndex)); if (!AllowEditing || !cols[a.Col].AllowEditing || !GetRow(a.Row).AllowEditing) { e.Cancel = true; return; } OnBeforeEdit(a); e.Cancel = a.Cancel; if (!a.Cancel) OnStartEdit(NewRowColEventArgs(a.Row, a.Col)); };
            view.CellEndEdit += (s, e) => OnAfterEdit(NewRowColEventArgs(GridRow(e.RowIndex), GridCol(e.ColumnIndex)));
            view.CellValueChanged += (s, e) => { if (loading || e.RowIndex < 0) return; WriteBack(e.RowIndex, e.ColumnIndex); OnCellChanged(NewRowColEventArgs(GridRow(e.RowIndex), GridCol(e.ColumnIndex))); };
            view.CellValidating += (s, e) => { if (view.IsCurrentCellInEditMode) { var a = new ValidateEditEventArgs(GridRow(e.RowIndex), GridCol(e.ColumnIndex)); OnValidateEdit(a); e.Cancel = a.Cancel; } };
            view.EditingControlShowing += (s, e) =>
            {
                e.Control.KeyPress -= EditorKeyPress; e.Control.KeyPress += EditorKeyPress;
                var c = cols[Col]; if (e.Control is TextBox tb) tb.MaxLength = c.MaxLength > 0 ? c.MaxLength : 32767;
            };
            view.CurrentCellChanged += (s, e) => { if (loading) return; rowSel = -1; colSel = -1; OnRowColChange(EventArgs.Empty); };
            view.SelectionChanged += (s, e) => { if (loading) return; OnSelChange(EventArgs.Empty); OnAfterSelChange(new RangeEventArgs(Selection, Selection)); };
            view.CellFormatting += View_CellFormatting;
            view.DataError += (s, e) => { e.ThrowException = false; };
            view.CellMouseMove += (s, e) => { MouseRow = GridRow(e.RowIndex); MouseCol = GridCol(e.ColumnIndex); };
            view.MouseLeave += (s, e) => { MouseRow = -1; MouseCol = -1; };
            view.ColumnHeaderMouseClick += (s, e) => SortByHeader(e.ColumnIndex);
            view.Click += (s, e) => OnClick(e);
            view.DoubleClick += (s, e) => OnDoubleClick(e);
            view.KeyDown += (s, e) => { if (view.EditingControl is ComboBox cb && (cb.DroppedDown || e.KeyData == (Keys.Alt | Keys.Down))) e.Handled = cb.DroppedDown = true; OnKeyDown(e); }; // Mono hands the editor no Alt+Down, and a key while the list is open is the list's, not the grid's
            view.KeyUp += (s, e) => OnKeyUp(e);
            view.KeyPress += (s, e) => OnKeyPress(e);
            view.MouseDown += (s, e) => { if (!view.Focused && !view.IsCurrentCellInEditMode) view.Focus(); OnMouseDown(e); }; // a click focuses the grid, as on Windows (under Mono a cancelled edit leaves it unfocused)
            view.MouseUp += (s, e) => OnMouseUp(e);
            view.MouseClick += (s, e) => OnMouseClick(e);
            view.MouseDoubleClick += (s, e) => OnMouseDoubleClick(e);
            view.MouseMove += (s, e) => OnMouseMove(e);
            view.Enter += (s, e) => OnEnter(e);
            view.Leave += (s, e) => OnLeave(e);
            SetColCount(10);
            RowCount = 50;
        }

        void EditorKeyPress(object sender, KeyPressEventArgs e)
        {
            var a = new KeyPressEditEventArgs(Row, Col, e.KeyChar);
            OnKeyPressEdit(a);
            e.Handled = a.Handled;
        }

        // ---- factories: the legacy grid (C1.Win.C1FlexGrid) hands out its own types ----
        protected internal virtual RowColEventArgs NewRowColEventArgs(int row, int col) => new RowColEventArgs(row, col);
        protected internal virtual CellStyle NewCellStyle(string name) => new CellStyle(name);
        protected internal virtual Row NewRow() => new Row(this);
        protected internal virtual Column NewColumn() => new Column(this);

        // ---- index mapping ----
        int HeaderRows => fixedRows > 0 ? 1 : 0;
        int HeaderCols => fixedCols > 0 ? 1 : 0;
        internal int GridRow(int viewRow) => viewRow < 0 ? (fixedRows > 0 ? 0 : -1) : viewRow + HeaderRows;
        internal int GridCol(int viewCol) => viewCol < 0 ? (fixedCols > 0 ? 0 : -1) : cols.list.FindIndex(c => c.dgv != null && c.dgv.Index == viewCol);
        int ViewRow(int row) => row - HeaderRows;
        internal int RowIndexOf(Row r) => r == headerRow ? 0 : (r.dgv == null || r.dgv.Index < 0 ? -1 : r.dgv.Index + HeaderRows);

        internal Row GetRow(int index)
        {
            if (index == 0 && HeaderRows == 1) return headerRow;
            var vr = view.Rows[ViewRow(index)];
            if (!(vr.Tag is Row r)) { r = NewRow(); r.dgv = vr; vr.Tag = r; }
            return r;
        }

        DataGridViewRow NewViewRow()
        {
            var vr = new DataGridViewRow(); vr.CreateCells(view); vr.Height = defaultSize;
            var r = NewRow(); r.dgv = vr; vr.Tag = r; return vr;
        }

        internal int RowCount
        {
            get => view.Rows.Count + HeaderRows;
            set
            {
                int want = view.Columns.Count == 0 ? 0 : Math.Max(0, value - HeaderRows); // a DataGridView holds no rows without columns
                loading = true;
                try
                {
                    while (view.Rows.Count > want) view.Rows.RemoveAt(view.Rows.Count - 1);
                    var add = new List<DataGridViewRow>();
                    for (int i = view.Rows.Count; i < want; i++) add.Add(NewViewRow());
                    if (add.Count > 0) view.Rows.AddRange(add.ToArray());
                    ApplyFixedRows();
                }
                finally { loading = false; }
            }
        }

        internal int FixedRows
        {
            get => fixedRows;
            set
            {
                int n = RowCount, old = fixedRows; bool hadHeader = fixedRows > 0;
                // rows added while there were none fixed become the fixed rows: the first one the header
                var first = !hadHeader && value > 0 && boundList == null && view.Rows.Count > 0 ? cols.list.Select((c, i) => GetData(0, i)).ToArray() : null;
                fixedRows = Math.Max(0, value);
                view.ColumnHeadersVisible = fixedRows > 0;
                if (boundList != null && old != fixedRows) LoadRows(); // bound: the data rows stay, below the fixed rows
                else if (first != null) { loading = true; try { view.Rows.RemoveAt(0); for (int i = 0; i < first.Length; i++) SetData(0, i, first[i]); } finally { loading = false; } if (n < fixedRows) RowCount = fixedRows; else ApplyFixedRows(); }
                else if (hadHeader != fixedRows > 0 || n < fixedRows) RowCount = Math.Max(n, fixedRows); else ApplyFixedRows();
            }
        }

        void ApplyFixedRows()
        {
            for (int i = 0; i < view.Rows.Count; i++)
            {
                bool f = i + HeaderRows < fixedRows;
                var vr = view.Rows[i];
                if (vr.Frozen != f) vr.Frozen = f;
                vr.ReadOnly = f;
            }
        }

        internal int FixedCols
        {
            get => fixedCols;
            set
            {
                int n = cols.Count;
                fixedCols = Math.Max(0, value);
                view.RowHeadersVisible = fixedCols > 0;
                RebuildColumnList();
                SetColCount(n);
            }
        }

        internal bool RowHeadersShown { get => view.RowHeadersVisible; set => view.RowHeadersVisible = value && fixedCols > 0; }
        internal int RowHeaderWidth { get => view.RowHeadersWidth; set { if (value >= 4) view.RowHeadersWidth = value; } }

        internal int RowDefaultSize
        {
            get => defaultSize;
            set { if (value <= 0) return; defaultSize = value; view.RowTemplate.Height = value; view.ColumnHeadersHeight = Math.Max(value, 4); foreach (DataGridViewRow r in view.Rows) r.Height = value; }
        }

        void RebuildColumnList()
        {
            var old = cols.list.ToList();
            cols.list.Clear();
            if (fixedCols > 0) cols.list.Add(old.FirstOrDefault(c => c.dgv == null) ?? NewColumn());
            foreach (DataGridViewColumn dc in view.Columns.Cast<DataGridViewColumn>().OrderBy(c => c.Index))
            {
                var c = old.FirstOrDefault(o => o.dgv == dc);
                if (c == null) { c = NewColumn(); c.dgv = dc; }
                cols.list.Add(c);
            }
            for (int i = HeaderCols; i < cols.list.Count; i++)
            {
                var dc = cols.list[i].dgv; bool f = i < fixedCols;
                if (dc.Frozen != f) dc.Frozen = f;
            }
        }

        DataGridViewColumn NewViewColumn()
        {
            var dc = new DataGridViewTextBoxColumn { CellTemplate = new ListCell(), SortMode = DataGridViewColumnSortMode.Programmatic, Width = cols.DefaultSize, HeaderText = "" };
            return dc;
        }

        internal void SetColCount(int value)
        {
            int want = Math.Max(0, value - HeaderCols);
            while (view.Columns.Count > want) view.Columns.RemoveAt(view.Columns.Count - 1);
            while (view.Columns.Count < want) view.Columns.Add(NewViewColumn());
            RebuildColumnList();
        }

        // ---- cell access ----
        public object this[int row, int col]
        {
            get => GetData(row, col);
            set => SetData(row, col, value);
        }
        public object this[int row, string colName]
        {
            get => GetData(row, cols.IndexOf(colName));
            set => SetData(row, cols.IndexOf(colName), value);
        }

        public object GetData(int row, int col)
        {
            var c = cols[col];
            if (row == 0 && HeaderRows == 1) return c.Caption;
            var vr = view.Rows[ViewRow(row)];
            if (c.dgv == null) return vr.HeaderCell.Value;
            return vr.Cells[c.dgv.Index].Value;
        }
        public object GetData(int row, string colName) => GetData(row, cols.IndexOf(colName));

        public bool SetData(int row, int col, object value) => SetData(row, col, value, true);
        public bool SetData(int row, int col, object value, bool coerce)
        {
            var c = cols[col];
            if (row == 0 && HeaderRows == 1) { c.Caption = Convert.ToString(value); return true; }
            var vr = view.Rows[ViewRow(row)];
            if (c.dgv == null) { vr.HeaderCell.Value = value; return true; }
            if (coerce && c.DataType != null && value != null && !(value is DBNull) && !c.DataType.IsInstanceOfType(value))
            {
                try { value = Convert.ChangeType(value, Nullable.GetUnderlyingType(c.DataType) ?? c.DataType, CultureInfo.CurrentCulture); }
                catch { if (!(value is string)) return false; }
            }
            if (!Equals(vr.Cells[c.dgv.Index].Value, value)) vr.Cells[c.dgv.Index].Value = value; // an equal value changes nothing (no CellChanged)
            return true;
        }
        public bool SetData(int row, string colName, object value) => SetData(row, cols.IndexOf(colName), value);

        public string GetDataDisplay(int row, int col)
        {
            var v = GetData(row, col); var c = cols[col];
            if (c.DataMap != null && v != null && c.DataMap.Contains(v)) return Convert.ToString(c.DataMap[v]);
            if (v is IFormattable f && !string.IsNullOrEmpty(c.Format)) return f.ToString(c.Format, CultureInfo.CurrentCulture);
            return Convert.ToString(v, CultureInfo.CurrentCulture) ?? "";
        }

        /// <summary>The selection's text: the cells' shown text, tabs between columns, carriage returns between rows.</summary>
        public string Clip
        {
            get
            {
                var s = Selection; if (!s.IsValid) return "";
                return string.Join("\r", Enumerable.Range(s.TopRow, s.BottomRow - s.TopRow + 1).Select(r => string.Join("\t", Enumerable.Range(s.LeftCol, s.RightCol - s.LeftCol + 1).Select(c => GetDataDisplay(r, c)))));
            }
        }

        void WriteBack(int viewRow, int viewCol)
        {
            var vr = view.Rows[viewRow];
            if (!(vr.Tag is Row r) || r.item == null || boundProps == null) return;
            var c = cols[GridCol(viewCol)];
            var pd = c.Name == null ? null : boundProps.Find(c.Name, true);
            if (pd == null || pd.IsReadOnly) return;
            var v = vr.Cells[viewCol].Value;
            try
            {
                var t = Nullable.GetUnderlyingType(pd.PropertyType) ?? pd.PropertyType;
                if (v == null || v is DBNull || (v is string s && s.Length == 0 && t != typeof(string))) v = r.item is DataRowView ? (object)DBNull.Value : null;
                else if (!t.IsInstanceOfType(v)) v = Convert.ChangeType(v, t, CultureInfo.CurrentCulture);
                loading = true;
                pd.SetValue(r.item, v);
                if (r.item is DataRowView drv && drv.IsEdit) drv.EndEdit();
            }
            catch { }
            finally { loading = false; }
        }

        // ---- binding ----
        public bool AutoGenerateColumns { get; set; } = true;
        public object DataSource
        {
            get => dataSource;
            set
            {
                if (boundList is IBindingList obl) obl.ListChanged -= BoundListChanged;
                dataSource = value;
                boundList = value == null ? null : ListBindingHelper.GetList(value, dataMember) as IList;
                boundProps = boundList == null ? null : ListBindingHelper.GetListItemProperties(boundList);
                if (boundList is IBindingList bl) bl.ListChanged += BoundListChanged;
                if (value == null) { RowCount = fixedRows; return; }
                if (AutoGenerateColumns) GenerateColumns();
                else foreach (var c in cols.list.Where(c => c.dgv != null && c.DataType == null && c.Name != null)) c.DataType = boundProps?.Find(c.Name, true)?.PropertyType;
                LoadRows();
            }
        }
        public string DataMember { get => dataMember; set { dataMember = value ?? ""; if (dataSource != null) DataSource = dataSource; } }

        void BoundListChanged(object sender, ListChangedEventArgs e)
        {
            if (loading) return;
            if (e.ListChangedType == ListChangedType.PropertyDescriptorAdded || e.ListChangedType == ListChangedType.PropertyDescriptorDeleted || e.ListChangedType == ListChangedType.PropertyDescriptorChanged)
            { DataSource = dataSource; return; }
            if (InvokeRequired) { BeginInvoke((Action)LoadRows); return; }
            LoadRows();
        }

        void GenerateColumns()
        {
            var info = ParseColumnInfo(columnInfo);
            loading = true;
            try
            {
                var keep = cols.list.Where(c => c.dgv != null && !string.IsNullOrEmpty(c.name)).GroupBy(c => c.name, StringComparer.OrdinalIgnoreCase).ToDictionary(g => g.Key, g => g.First(), StringComparer.OrdinalIgnoreCase);
                view.Columns.Clear();
                RebuildColumnList();
                if (boundProps == null) return;
                // the fields that ColumnInfo places come in its order, the others after them as the list gives them
                var placed = ParseColumnInfoByIndex(columnInfo).OrderBy(kv => kv.Key).Select(kv => kv.Value.TryGetValue("Name", out var n) ? n : null).Where(n => n != null).ToList();
                foreach (PropertyDescriptor pd in boundProps.Cast<PropertyDescriptor>().OrderBy(p => { int i = placed.FindIndex(n => string.Equals(n, p.Name, StringComparison.OrdinalIgnoreCase)); return i < 0 ? int.MaxValue : i; }))
                {
                    if (pd.PropertyType != typeof(string) && typeof(IList).IsAssignableFrom(pd.PropertyType)) continue;
                    if (!pd.IsBrowsable) continue;
                    var dc = NewViewColumn(); dc.Name = pd.Name; dc.HeaderText = pd.DisplayName ?? pd.Name;
                    view.Columns.Add(dc);
                }
                for (int i = 0; i < fixedCols - 1 && i < view.Columns.Count; i++) view.Columns[i].Frozen = true;
                RebuildColumnList();
                foreach (var c in cols.list.Where(c => c.dgv != null))
                {
                    c.name = c.dgv.Name; c.DataType = boundProps.Find(c.name, true)?.PropertyType;
                    var t = Nullable.GetUnderlyingType(c.DataType ?? typeof(object)) ?? c.DataType;
                    if (t == typeof(decimal) || t == typeof(double) || t == typeof(float) || t == typeof(int) || t == typeof(long) || t == typeof(short))
                        c.dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight;
                    if (t == typeof(bool)) { } // shown as True/False text
                    if (keep.TryGetValue(c.name, out var k)) CopyColumnSettings(k, c);
                    else if (info.TryGetValue(c.name, out var d)) ApplyColumnDef(c, d);
                }
            }
            finally { loading = false; }
        }

        static void CopyColumnSettings(Column from, Column to)
        {
            if (from.caption != null) to.Caption = from.caption; else if (!string.IsNullOrEmpty(from.dgv?.HeaderText) && from.dgv.HeaderText != from.Name) to.Caption = from.dgv.HeaderText;
            if (from.width >= 0) to.Width = from.width;
            if (from.dgv != null && !from.dgv.Visible) to.Visible = false;
            if (from.format != null) to.Format = from.format;
            to.AllowEditing = from.AllowEditing; to.DataMap = from.DataMap; to.ComboList = from.ComboList; to.style = from.style;
            if (from.dgv != null) to.dgv.DefaultCellStyle.Alignment = from.dgv.DefaultCellStyle.Alignment;
        }

        void LoadRows()
        {
            if (boundList == null) return;
            loading = true;
            try
            {
                view.CurrentCell = null;
                int keepFixed = Math.Max(0, fixedRows - HeaderRows);
                for (int i = view.Rows.Count - 1; i >= 0; i--) if (i >= keepFixed || (view.Rows[i].Tag as Row)?.item != null) view.Rows.RemoveAt(i);
                while (view.Columns.Count > 0 && view.Rows.Count < keepFixed) view.Rows.Add(NewViewRow());
                cellStyles.Clear();
                var map = cols.list.Where(c => c.dgv != null).Select(c => (c, pd: c.Name == null ? null : boundProps?.Find(c.Name, true))).ToList();
                var add = new List<DataGridViewRow>(boundList.Count);
                foreach (var item in boundList)
                {
                    var vr = NewViewRow(); ((Row)vr.Tag).item = item;
                    foreach (var (c, pd) in map) if (pd != null) { try { vr.Cells[c.dgv.Index].Value = pd.GetValue(item); } catch { } }
                    add.Add(vr);
                }
                if (add.Count > 0) view.Rows.AddRange(add.ToArray());
                ApplyFixedRows();
                ApplyFilters();
            }
            finally { loading = false; }
            OnAfterDataRefresh(EventArgs.Empty);
        }

        // ---- rows ----
        internal Row AddRow()
        {
            var vr = NewViewRow(); view.Rows.Add(vr); return (Row)vr.Tag;
        }
        internal Row InsertRow(int index)
        {
            var vr = NewViewRow(); view.Rows.Insert(Math.Min(ViewRow(index), view.Rows.Count), vr); return (Row)vr.Tag;
        }
        internal void RemoveRows(int index, int count)
        {
            for (int i = 0; i < count; i++)
            {
                var vr = view.Rows[ViewRow(index)];
                if (vr.Tag is Row r && r.item != null && boundList != null && !boundList.IsReadOnly && !boundList.IsFixedSize)
                { loading = true; try { boundList.Remove(r.item); } finally { loading = false; } }
                view.Rows.Remove(vr);
            }
        }
        public void AddItem(string item) => AddItem(item, RowCount);
        public void AddItem(string item, int index)
        {
            var r = index >= RowCount ? AddRow() : InsertRow(index);
            var parts = (item ?? "").Split('\t');
            for (int i = 0; i < parts.Length && i < cols.Count; i++) SetData(r.Index, i, parts[i]);
        }
        public void AddItem(object[] items) { var r = AddRow(); for (int i = 0; i < items.Length && i < cols.Count; i++) SetData(r.Index, i, items[i]); }
        public void RemoveItem() { if (RowCount > fixedRows) RemoveRows(RowCount - 1, 1); }
        public void RemoveItem(int index) => RemoveRows(index, 1);

        internal void SetRowVisible(DataGridViewRow vr, bool visible)
        {
            if (vr.Visible == visible) return;
            if (!visible && view.CurrentCell != null && view.CurrentCell.RowIndex == vr.Index) view.CurrentCell = null;
            try { vr.Visible = visible; } catch (InvalidOperationException) { }
        }

        internal RowCollection SelectedRows()
        {
            var list = view.Rows.Cast<DataGridViewRow>().Where(r => r.Selected || r.Cells.Cast<DataGridViewCell>().Any(c => c.Selected)).OrderBy(r => r.Index).Select(r => (Row)r.Tag).ToList();
            return new RowCollection(this, list);
        }

        // ---- columns / layout ----
        public RowCollection Rows => rows;
        public ColumnCollection Cols => cols;
        public CellStyleCollection Styles => styles;

        public string ColumnInfo
        {
            get => columnInfo;
            set
            {
                columnInfo = value;
                if (string.IsNullOrEmpty(value)) return;
                var head = value.Split(new[] { ",Columns:" }, StringSplitOptions.None)[0].Split(',');
                if (head.Length >= 2 && int.TryParse(head[0], out int n) && int.TryParse(head[1], out int f))
                { fixedCols = Math.Max(0, f); view.RowHeadersVisible = fixedCols > 0; RebuildColumnList(); SetColCount(n); }
                foreach (var kv in ParseColumnInfoByIndex(value))
                    if (kv.Key < cols.Count) ApplyColumnDef(cols[kv.Key], kv.Value);
            }
        }

        static Dictionary<int, Dictionary<string, string>> ParseColumnInfoByIndex(string info)
        {
            var res = new Dictionary<int, Dictionary<string, string>>();
            if (string.IsNullOrEmpty(info)) return res;
            int p = info.IndexOf("Columns:", StringComparison.Ordinal);
            if (p < 0) return res;
            foreach (Match m in Regex.Matches(info.Substring(p + 8), @"(\d+)\{(.*?)\}(?=\t|$)", RegexOptions.Singleline))
            {
                var d = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
                foreach (Match pm in Regex.Matches(m.Groups[2].Value, "(\\w+):(\"(?:[^\"]|\"\")*\"|[^;]*);"))
                {
                    var v = pm.Groups[2].Value;
                    if (v.StartsWith("\"")) v = v.Substring(1, v.Length - 2).Replace("\"\"", "\"");
                    d[pm.Groups[1].Value] = v;
                }
                res[int.Parse(m.Groups[1].Value)] = d;
            }
            return res;
        }

        static Dictionary<string, Dictionary<string, string>> ParseColumnInfo(string info)
        {
            var res = new Dictionary<string, Dictionary<string, string>>(StringComparer.OrdinalIgnoreCase);
            foreach (var d in ParseColumnInfoByIndex(info).Values)
                if (d.TryGetValue("Name", out var n) && !res.ContainsKey(n)) res[n] = d;
            return res;
        }

        static void ApplyColumnDef(Column c, Dictionary<string, string> d)
        {
            if (d.TryGetValue("Name", out var v)) c.Name = v;
            if (d.TryGetValue("Caption", out v)) c.Caption = v;
            if (d.TryGetValue("Width", out v) && int.TryParse(v, out int w)) c.Width = w;
            if (d.TryGetValue("Visible", out v) && bool.TryParse(v, out bool b)) c.Visible = b;
            if (d.TryGetValue("AllowEditing", out v) && bool.TryParse(v, out b)) c.AllowEditing = b;
            if (d.TryGetValue("Format", out v)) c.Format = v;
            if (d.TryGetValue("DataType", out v)) c.DataType = Type.GetType(v, false);
            if (d.TryGetValue("TextAlign", out v) && Enum.TryParse(v, out TextAlignEnum ta)) c.TextAlign = ta;
            if (d.TryGetValue("ComboList", out v)) c.ComboList = v;
        }

        public string StyleInfo { get; set; }

        public void AutoSizeCols() { view.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells); }
        public void AutoSizeCols(int col1, int col2, int extraSpace) { for (int c = col1; c <= col2 && c < cols.Count; c++) AutoSizeCol(c, extraSpace); }
        public void AutoSizeCol(int col) => AutoSizeCol(col, 0);
        public void AutoSizeCol(int col, int extraSpace)
        {
            var c = cols[col];
            if (c.dgv == null) view.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders);
            else { view.AutoResizeColumn(c.dgv.Index, DataGridViewAutoSizeColumnMode.AllCells); c.dgv.Width += extraSpace; }
        }
        public void AutoSizeRows() { view.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells); }
        public void AutoSizeRow(int row) { if (row >= HeaderRows) view.AutoResizeRow(ViewRow(row)); }

        public void Clear() => Clear(ClearFlags.All);
        public void Clear(ClearFlags flags)
        {
            loading = true;
            try
            {
                if ((flags & ClearFlags.Content) != 0)
                {
                    foreach (var c in cols.list) if (HeaderRows == 1) c.Caption = "";
                    foreach (DataGridViewRow r in view.Rows) { r.HeaderCell.Value = null; foreach (DataGridViewCell cell in r.Cells) cell.Value = null; }
                }
                if ((flags & ClearFlags.Style) != 0) cellStyles.Clear();
                if ((flags & ClearFlags.UserData) != 0) foreach (DataGridViewRow r in view.Rows) if (r.Tag is Row rr) rr.UserData = null;
            }
            finally { loading = false; }
            view.Invalidate();
        }

        // ---- selection ----
        public int Row
        {
            get => view.CurrentCell == null ? -1 : GridRow(view.CurrentCell.RowIndex);
            set => Select(value, Math.Max(Col, fixedCols), value, Math.Max(Col, fixedCols));
        }
        public int Col
        {
            get => view.CurrentCell == null ? -1 : GridCol(view.CurrentCell.ColumnIndex);
            set => Select(Math.Max(Row, fixedRows), value, Math.Max(Row, fixedRows), value);
        }
        public int RowSel { get => rowSel >= 0 ? rowSel : Row; set { rowSel = value; SelectRange(Row, Col, value, ColSel); } }
        public int ColSel { get => colSel >= 0 ? colSel : Col; set { colSel = value; SelectRange(Row, Col, RowSel, value); } }
        public CellRange Selection => new CellRange(Row, Col, RowSel, ColSel);
        public CellRange CursorCell => new CellRange(Row, Col, Row, Col);
        public int MouseRow { get; private set; } = -1;
        public int MouseCol { get; private set; } = -1;

        public void Select(int row, int col) => Select(row, col, row, col);
        public void Select(int row, int col, bool show) { Select(row, col, row, col); if (show) ShowCell(row, col); }
        public void Select(CellRange rg) => Select(rg.r1, rg.c1, rg.r2, rg.c2);
        public void Select(int row1, int col1, int row2, int col2)
        {
            if (row1 < HeaderRows || row1 >= RowCount) { view.CurrentCell = null; return; }
            var vc = FirstViewCol(col1);
            if (vc < 0) return;
            try
            {
                var cell = view.Rows[ViewRow(row1)].Cells[vc];
                if (cell.Visible) view.CurrentCell = cell;
            }
            catch (InvalidOperationException) { }
            SelectRange(row1, col1, row2, col2);
        }
        public void Select(int row1, int col1, int row2, int col2, bool show) { Select(row1, col1, row2, col2); if (show) ShowCell(row1, col1); }

        int FirstViewCol(int col)
        {
            for (int c = Math.Max(col, 0); c < cols.Count; c++) if (cols[c].dgv != null && cols[c].dgv.Visible) return cols[c].dgv.Index;
            for (int c = Math.Min(col, cols.Count - 1); c >= 0; c--) if (cols[c].dgv != null && cols[c].dgv.Visible) return cols[c].dgv.Index;
            return -1;
        }

        void SelectRange(int r1, int c1, int r2, int c2)
        {
            rowSel = r2; colSel = c2;
            if (r1 < HeaderRows || r2 < HeaderRows) return;
            bool wasLoading = loading; loading = true;
            try
            {
                view.ClearSelection();
                int top = Math.Min(r1, r2), bottom = Math.Min(Math.Max(r1, r2), RowCount - 1), left = Math.Max(Math.Min(c1, c2), HeaderCols), right = Math.Max(c1, c2);
                bool full = view.SelectionMode == DataGridViewSelectionMode.FullRowSelect;
                for (int r = top; r <= bottom; r++)
                {
                    var vr = view.Rows[ViewRow(r)];
                    if (full) { vr.Selected = true; continue; }
                    for (int c = left; c <= right && c < cols.Count; c++) if (cols[c].dgv != null) vr.Cells[cols[c].dgv.Index].Selected = true;
                }
            }
            finally { loading = wasLoading; }
            OnSelChange(EventArgs.Empty);
        }

        public bool IsCellSelected(int row, int col)
        {
            if (row < HeaderRows || row >= RowCount || col < 0 || col >= cols.Count) return false;
            var vr = view.Rows[ViewRow(row)];
            return cols[col].dgv == null ? vr.Selected : vr.Cells[cols[col].dgv.Index].Selected;
        }

        public void ShowCell(int row, int col)
        {
            if (row < HeaderRows || row >= RowCount) return;
            try { if (view.Rows[ViewRow(row)].Visible) view.FirstDisplayedScrollingRowIndex = ViewRow(row); } catch { }
        }

        public int TopRow
        {
            get => view.FirstDisplayedScrollingRowIndex < 0 ? fixedRows : GridRow(view.FirstDisplayedScrollingRowIndex);
            set { try { if (value >= HeaderRows && value < RowCount) view.FirstDisplayedScrollingRowIndex = ViewRow(value); } catch { } }
        }
        public int BottomRow => TopRow + view.DisplayedRowCount(false) - 1;
        /// <summary>
        /// Only stored: setting it does not scroll the view horizontally, unlike C1FlexGrid.
        /// </summary>
        public int LeftCol { get; set; }

        SelectionModeEnum selectionMode = SelectionModeEnum.Default;
        public SelectionModeEnum SelectionMode
        {
            get => selectionMode;
            set
            {
                selectionMode = value;
                switch (value)
                {
                    case SelectionModeEnum.Row: case SelectionModeEnum.RowRange: case SelectionModeEnum.ListBox:
                        view.SelectionMode = DataGridViewSelectionMode.FullRowSelect; view.MultiSelect = value != SelectionModeEnum.Row; break;
                    case SelectionModeEnum.Cell:
                        view.SelectionMode = DataGridViewSelectionMode.CellSelect; view.MultiSelect = false; break;
                    // Column and ColumnRange land here, so they select single cells and not whole
                    // columns as in C1FlexGrid.
                    default:
                        view.SelectionMode = DataGridViewSelectionMode.CellSelect; view.MultiSelect = true; break;
                }
            }
        }

        // ---- styles ----
        public CellStyle GetCellStyle(int row, int col)
        {
            if (row < HeaderRows || row >= RowCount || col < 0 || col >= cols.Count) return null;
            cellStyles.TryGetValue((view.Rows[ViewRow(row)], cols[col]), out var s); return s;
        }
        public CellStyle GetCellStyleDisplay(int row, int col) => GetCellStyle(row, col) ?? cols[col].StyleOrNull ?? styles.Normal;
        public void SetCellStyle(int row, int col, CellStyle style)
        {
            if (row < HeaderRows || row >= RowCount || col < 0 || col >= cols.Count) return;
            var key = (view.Rows[ViewRow(row)], cols[col]);
            if (style == null) cellStyles.Remove(key); else cellStyles[key] = style;
            if (cols[col].dgv != null) view.InvalidateCell(cols[col].dgv.Index, ViewRow(row));
        }
        public void SetCellStyle(int row, int col, string styleName) => SetCellStyle(row, col, styles[styleName]);

        internal void StyleChanged(CellStyle s)
        {
            if (s == styles.Fixed)
            {
                s.ApplyTo(view.ColumnHeadersDefaultCellStyle); s.ApplyTo(view.RowHeadersDefaultCellStyle);
            }
            if (s == styles.Highlight) { if (s.BackColor != Color.Empty) view.DefaultCellStyle.SelectionBackColor = s.BackColor; if (s.ForeColor != Color.Empty) view.DefaultCellStyle.SelectionForeColor = s.ForeColor; }
            view.Invalidate();
        }

        void View_CellFormatting(object sender, DataGridViewCellFormattingEventArgs e)
        {
            if (e.RowIndex < 0 || e.ColumnIndex < 0) return;
            var vr = view.Rows[e.RowIndex];
            int gc = GridCol(e.ColumnIndex); if (gc < 0) return;
            var c = cols[gc];
            bool isFixed = e.RowIndex + HeaderRows < fixedRows || gc < fixedCols;
            if (isFixed) { styles.Fixed.ApplyTo(e.CellStyle); return; }
            styles.Normal.ApplyTo(e.CellStyle);
            if (((e.RowIndex + HeaderRows - fixedRows) & 1) == 1 && styles.Contains("Alternate")) styles.Alternate.ApplyTo(e.CellStyle);
            c.StyleOrNull?.ApplyTo(e.CellStyle);
            (vr.Tag as Row)?.StyleOrNull?.ApplyTo(e.CellStyle);
            if ((vr.Tag as Row)?.isNode == true && styles.Contains("GrandTotal")) styles.GrandTotal.ApplyTo(e.CellStyle);
            if (cellStyles.TryGetValue((vr, c), out var cs)) cs.ApplyTo(e.CellStyle);
            if (c.DataMap != null && e.Value != null && c.DataMap.Contains(e.Value)) { e.Value = Convert.ToString(c.DataMap[e.Value]); e.FormattingApplied = true; }
        }

        /// <summary>
        /// VisualStyle, HighLight, FocusRect and UseCompatibleTextRendering are only stored.
        /// Drawing stays with the hosted DataGridView, unlike C1FlexGrid, where they change how
        /// cells, the selection and the focus rectangle are painted.
        /// </summary>
        public VisualStyle VisualStyle { get; set; }
        public HighLightEnum HighLight { get; set; } = HighLightEnum.Always;
        public FocusRectEnum FocusRect { get; set; }
        public bool UseCompatibleTextRendering { get; set; }

        // ---- behaviour flags ----
        public bool AllowEditing { get => allowEditing; set { allowEditing = value; view.ReadOnly = !value; } }
        /// <summary>
        /// AllowAddNew and AllowDelete are only stored. The view keeps AllowUserToAddRows and
        /// AllowUserToDeleteRows false, so no new-row line shows and the Delete key removes no row,
        /// unlike C1FlexGrid.
        /// </summary>
        public bool AllowAddNew { get; set; }
        public bool AllowDelete { get; set; }
        /// <summary>
        /// AllowDragging, AllowFreezing, AllowMerging and AllowMergingFixed are only stored here.
        /// Cells never merge and rows or columns cannot be dragged, unlike C1FlexGrid.
        /// </summary>
        public AllowDraggingEnum AllowDragging { get; set; }
        public AllowFreezingEnum AllowFreezing { get; set; }
        public AllowMergingEnum AllowMerging { get; set; }
        public AllowMergingEnum AllowMergingFixed { get; set; }
        public AllowResizingEnum AllowResizing { get => allowResizing; set { allowResizing = value; view.AllowUserToResizeColumns = value != AllowResizingEnum.None; } }
        AllowResizingEnum allowResizing = AllowResizingEnum.Columns;
        public AllowSortingEnum AllowSorting { get; set; } = AllowSortingEnum.SingleColumn;
        /// <summary>
        /// Only stored: no filter buttons appear in the headers, unlike C1FlexGrid, where true lets
        /// the user filter columns.
        /// </summary>
        public bool AllowFiltering { get; set; }
        /// <summary>
        /// AutoResize, AutoClipboard, ExtendLastCol, ShowCursor and ShowSort are only stored. For
        /// example, ExtendLastCol does not stretch the last column here, and Sort sets the sort
        /// glyph even when ShowSort is false.
        /// </summary>
        public bool AutoResize { get; set; }
        public bool AutoClipboard { get; set; }
        public bool ExtendLastCol { get; set; }
        public bool ShowCursor { get; set; }
        public bool ShowSort { get; set; }
        /// <summary>
        /// Only stored: no outline tree is drawn in this column, unlike C1FlexGrid.
        /// </summary>
        public int TreeColumn { get; set; }
        /// <summary>
        /// Only stored: the hosted view keeps BorderStyle None, so no border is drawn whatever is
        /// set, unlike C1FlexGrid.
        /// </summary>
        public new BorderStyleEnum BorderStyle { get; set; } = BorderStyleEnum.Fixed3D;
        public string ToolTip { get; set; }
        public new bool AutoScroll { get; set; }
        /// <summary>
        /// Always null here. C1FlexGrid returns the grid's outline tree object.
        /// </summary>
        public object Tree => null;

        void SortByHeader(int viewCol)
        {
            if (AllowSorting == AllowSortingEnum.None || viewCol < 0) return;
            var c = cols[GridCol(viewCol)];
            if (!c.AllowSorting) return;
            var dir = c.dgv.HeaderCell.SortGlyphDirection == SortOrder.Ascending ? SortFlags.Descending : SortFlags.Ascending;
            Sort(dir, c.Index);
        }

        public void Sort(SortFlags order, int col) => Sort(order, col, col);
        /// <summary>
        /// col2 is ignored and only column col1 is sorted. The only flag read is Descending, so
        /// IgnoreCase, AsDisplayed and UseColSort change nothing, unlike C1FlexGrid, which sorts on
        /// every column from col1 to col2.
        /// </summary>
        public void Sort(SortFlags order, int col1, int col2)
        {
            var c = cols[col1]; if (c.dgv == null) return;
            int top = Math.Max(0, fixedRows - HeaderRows);
            var data = view.Rows.Cast<DataGridViewRow>().Skip(top).Where(r => !((Row)r.Tag).isNode).ToList();
            var nodes = view.Rows.Cast<DataGridViewRow>().Skip(top).Where(r => ((Row)r.Tag).isNode).ToList();
            int idx = c.dgv.Index;
            IComparer<object> cmp = Comparer<object>.Create((a, b) =>
            {
                if (a == null || a is DBNull) return b == null || b is DBNull ? 0 : -1;
                if (b == null || b is DBNull) return 1;
                if (a is IComparable ca && a.GetType() == b.GetType()) return ca.CompareTo(b);
                return string.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCultureIgnoreCase);
            });
            var sorted = (order & SortFlags.Descending) != 0 ? data.OrderByDescending(r => r.Cells[idx].Value, cmp).ToList() : data.OrderBy(r => r.Cells[idx].Value, cmp).ToList();
            loading = true;
            try
            {
                view.CurrentCell = null;
                foreach (var r in data.Concat(nodes)) view.Rows.Remove(r);
                view.Rows.AddRange(sorted.Concat(nodes).ToArray());
                foreach (DataGridViewColumn dc in view.Columns) dc.HeaderCell.SortGlyphDirection = SortOrder.None;
                c.dgv.HeaderCell.SortGlyphDirection = (order & SortFlags.Descending) != 0 ? SortOrder.Descending : SortOrder.Ascending;
            }
            finally { loading = false; }
        }

        // ---- subtotals ----
        public SubtotalPositionEnum SubtotalPosition { get; set; } = SubtotalPositionEnum.AboveData;

        public void Subtotal(AggregateEnum function)
        {
            if (function != AggregateEnum.Clear) return;
            loading = true;
            try { foreach (var vr in view.Rows.Cast<DataGridViewRow>().Where(r => ((Row)r.Tag).isNode).ToList()) view.Rows.Remove(vr); }
            finally { loading = false; }
        }
        public void Subtotal(AggregateEnum function, int level, int groupOn, int totalOn) => Subtotal(function, level, groupOn, groupOn, totalOn, null);
        public void Subtotal(AggregateEnum function, int level, int groupOn, int totalOn, string caption) => Subtotal(function, level, groupOn, groupOn, totalOn, caption);
        /// <summary>Adds one total row per group of equal values in groupFrom..groupTo (a single grand total when groupOn is -1),
        /// with the aggregate of column totalOn, placed after (BelowData) or before the group.</summary>
        public void Subtotal(AggregateEnum function, int level, int groupFrom, int groupTo, int totalOn, string caption)
        {
            if (function == AggregateEnum.Clear) { Subtotal(function); return; }
            if (view.Columns.Count == 0) return; // no columns yet (a bound grid before its binding is set): nothing to total
            var data = Enumerable.Range(fixedRows, RowCount - fixedRows).Where(r => !GetRow(r).isNode).ToList();
            var groups = new List<List<int>>();
            foreach (var r in data)
            {
                bool same = groups.Count > 0 && (groupFrom < 0 || Enumerable.Range(groupFrom, groupTo - groupFrom + 1).All(c => Equals(GetData(r, c), GetData(groups.Last()[0], c))));
                if (same && groups.Last().Last() == r - 1 || same && groupFrom < 0) groups.Last().Add(r); else groups.Add(new List<int> { r });
            }
            if (groups.Count == 0 && groupFrom < 0) groups.Add(new List<int>());
            int shift = 0;
            foreach (var g in groups)
            {
                var vals = g.Select(r => GetData(r + shift, totalOn)).Where(v => v != null && !(v is DBNull)).Select(v => { try { return Convert.ToDouble(v, CultureInfo.CurrentCulture); } catch { return double.NaN; } }).Where(d => !double.IsNaN(d)).ToList();
                double total = 0;
                switch (function)
                {
                    case AggregateEnum.Sum: total = vals.Sum(); break;
                    case AggregateEnum.Count: total = vals.Count; break;
                    case AggregateEnum.Average: total = vals.Count == 0 ? 0 : vals.Average(); break;
                    case AggregateEnum.Max: total = vals.Count == 0 ? 0 : vals.Max(); break;
                    case AggregateEnum.Min: total = vals.Count == 0 ? 0 : vals.Min(); break;
                    // Std, Var, StdPop, VarPop and Percent fall through to a plain sum here,
                    // unlike C1FlexGrid, which computes each of these aggregates.
                    default: total = vals.Sum(); break;
                }
                int at = SubtotalPosition == SubtotalPositionEnum.BelowData ? (g.Count == 0 ? RowCount : g.Last() + shift + 1) : (g.Count == 0 ? fixedRows : g[0] + shift);
                loading = true;
                try
                {
                    var node = at >= RowCount ? AddRow() : InsertRow(at);
                    // level is not used on the node, so no outline levels are built. In
                    // C1FlexGrid, level sets the node's level in the outline tree.
                    node.isNode = true; node.AllowEditing = false;
                    string cap = caption ?? "";
                    if (groupFrom >= 0 && g.Count > 0) cap = cap.Replace("{0}", Convert.ToString(GetData(g[0] + shift + (SubtotalPosition == SubtotalPositionEnum.BelowData ? 0 : 1), groupFrom)));
                    int capCol = groupFrom >= 0 ? groupFrom : cols.list.FindIndex(c => c.dgv != null && c.dgv.Visible);
                    if (capCol >= 0 && capCol != totalOn) SetData(node.Index, capCol, cap, false);
                    object tv = total;
                    var dt = cols[totalOn].DataType; var ut = dt == null ? null : Nullable.GetUnderlyingType(dt) ?? dt;
                    if (ut == typeof(decimal)) tv = (decimal)total; else if (ut == typeof(int)) tv = (int)total; else if (ut == typeof(long)) tv = (long)total;
                    else if (data.Count > 0 && GetData(data[0], totalOn) is decimal) tv = (decimal)total;
                    SetData(node.Index, totalOn, tv, false);
                    node.dgv.DefaultCellStyle.Font = new Font(Font, FontStyle.Bold);
                    node.dgv.ReadOnly = true;
                }
                finally { loading = false; }
                shift++;
            }
        }

        // ---- filtering ----
        public string FilterDefinition
        {
            get => filterDefinition ?? BuildFilterDefinition();
            set { filterDefinition = null; ParseFilterDefinition(value); ApplyFilters(); }
        }

        string BuildFilterDefinition()
        {
            var root = new XElement("ColumnFilters");
            foreach (var c in cols.list.Where(c => c.filter != null && c.filter.IsActive))
            {
                var cf = c.filter as ConditionFilter ?? (c.filter as ColumnFilter)?.ConditionFilter;
                var el = new XElement("ColumnFilter", new XAttribute("ColumnIndex", c.Index), new XAttribute("ColumnName", c.Name ?? ""));
                // Only condition filters are written. A definition that came in with a ValueFilter
                // loses it when read back out, unlike C1FlexGrid, whose definition also carries
                // value filters.
                if (cf != null)
                    el.Add(new XElement("ConditionFilter", new XAttribute("AndConditions", cf.AndConditions),
                        new[] { cf.Condition1, cf.Condition2 }.Where(x => x.IsActive).Select(x => new XElement("Condition", new XAttribute("Operator", x.Operator), new XAttribute("Parameter", Convert.ToString(x.Parameter) ?? "")))));
                root.Add(el);
            }
            return root.ToString(SaveOptions.DisableFormatting);
        }

        void ParseFilterDefinition(string xml)
        {
            foreach (var c in cols.list) c.filter?.Reset();
            if (string.IsNullOrWhiteSpace(xml)) return;
            var root = XElement.Parse(xml);
            foreach (var el in root.Elements("ColumnFilter"))
            {
                Column c = null;
                var name = (string)el.Attribute("ColumnName");
                if (!string.IsNullOrEmpty(name)) c = cols[name];
                if (c == null && int.TryParse((string)el.Attribute("ColumnIndex"), out int ci) && ci < cols.Count) c = cols[ci];
                if (c == null) continue;
                var cf = new ColumnFilter();
                var ce = el.Element("ConditionFilter");
                if (ce != null)
                {
                    cf.ConditionFilter.AndConditions = !string.Equals((string)ce.Attribute("AndConditions"), "False", StringComparison.OrdinalIgnoreCase);
                    var conds = ce.Elements("Condition").ToList();
                    for (int i = 0; i < conds.Count && i < 2; i++)
                    {
                        var target = i == 0 ? cf.ConditionFilter.Condition1 : cf.ConditionFilter.Condition2;
                        if (Enum.TryParse((string)conds[i].Attribute("Operator"), true, out ConditionOperator op)) target.Operator = op;
                        target.Parameter = (string)conds[i].Attribute("Parameter");
                    }
                }
                var ve = el.Element("ValueFilter");
                if (ve != null && ve.Elements("Value").Any()) cf.ValueFilter.ShowValues = ve.Elements("Value").Select(v => (object)v.Value).ToArray();
                c.filter = cf;
            }
        }

        /// <summary>Hides the data rows that fail any active column filter.</summary>
        public void ApplyFilters()
        {
            var active = cols.list.Where(c => c.filter != null && c.filter.IsActive).ToList();
            bool wasLoading = loading; loading = true;
            try
            {
                if (view.CurrentCell != null) view.CurrentCell = null;
                for (int r = fixedRows; r < RowCount; r++)
                {
                    var row = GetRow(r);
                    if (row.isNode) continue;
                    bool show = active.All(c => c.filter.Apply(GetData(r, c.Index)));
                    SetRowVisible(row.dgv, show);
                }
            }
            finally { loading = wasLoading; }
            OnAfterFilter(EventArgs.Empty);
        }
        public void ClearFilter() { foreach (var c in cols.list) c.filter?.Reset(); ApplyFilters(); }
        public void ClearFilter(int col) { cols[col].filter?.Reset(); ApplyFilters(); }

        // ---- events ----
        public event RowColEventHandler BeforeEdit, StartEdit, AfterEdit, CellChanged, AfterAddRow, BeforeDeleteRow, AfterDeleteRow;
        public event EventHandler<ValidateEditEventArgs> ValidateEdit;
        public event KeyPressEditEventHandler KeyPressEdit;
        /// <summary>
        /// BeforeFilter is never raised here; ApplyFilters raises only AfterFilter.
        /// </summary>
        public event EventHandler RowColChange, SelChange, AfterDataRefresh, AfterFilter, BeforeFilter;
        /// <summary>
        /// BeforeSelChange is never raised here, so a handler cannot cancel a selection change as
        /// it can in C1FlexGrid.
        /// </summary>
        public event RangeEventHandler AfterSelChange, BeforeSelChange;
        protected virtual void OnBeforeEdit(RowColEventArgs e) => BeforeEdit?.Invoke(this, e);
        protected virtual void OnStartEdit(RowColEventArgs e) => StartEdit?.Invoke(this, e);
        protected virtual void OnAfterEdit(RowColEventArgs e) => AfterEdit?.Invoke(this, e);
        protected virtual void OnCellChanged(RowColEventArgs e) => CellChanged?.Invoke(this, e);
        protected virtual void OnValidateEdit(ValidateEditEventArgs e) => ValidateEdit?.Invoke(this, e);
        protected virtual void OnKeyPressEdit(KeyPressEditEventArgs e) => KeyPressEdit?.Invoke(this, e);
        protected virtual void OnRowColChange(EventArgs e) => RowColChange?.Invoke(this, e);
        protected virtual void OnSelChange(EventArgs e) => SelChange?.Invoke(this, e);
        protected virtual void OnAfterSelChange(RangeEventArgs e) => AfterSelChange?.Invoke(this, e);
        protected virtual void OnAfterDataRefresh(EventArgs e) => AfterDataRefresh?.Invoke(this, e);
        protected virtual void OnAfterFilter(EventArgs e) => AfterFilter?.Invoke(this, e);

        public override Font Font { get => base.Font; set { base.Font = value; view.Font = value; } }
        public override Color BackColor { get => base.BackColor; set { base.BackColor = value; view.DefaultCellStyle.BackColor = value; } }
        public override ContextMenuStrip ContextMenuStrip { get => base.ContextMenuStrip; set { base.ContextMenuStrip = value; view.ContextMenuStrip = value; } }
        public override void Refresh() { base.Refresh(); view.Refresh(); }
        public new void Invalidate() { base.Invalidate(); view?.Invalidate(); }
        public new void Invalidate(bool children) { base.Invalidate(children); view?.Invalidate(); }
        public void BeginInit() { }
        public void EndInit() { }
        public void BeginUpdate() => view.SuspendLayout();
        public void EndUpdate() { view.ResumeLayout(); view.Invalidate(); }
        /// <summary>
        /// Only stored: setting it to false does not stop painting, unlike C1FlexGrid, which
        /// suspends repainting until it is set back to true.
        /// </summary>
        public bool Redraw { get; set; } = true;
        public bool FinishEditing() => view.EndEdit();
        public bool FinishEditing(bool cancel) => cancel ? view.CancelEdit() : view.EndEdit();
        public void StartEditing() => view.BeginEdit(true);
        public void StartEditing(int row, int col) { Select(row, col); view.BeginEdit(true); }
        public Control Editor => view.EditingControl;

        internal static DataGridViewContentAlignment ToAlignment(TextAlignEnum a)
        {
            switch (a)
            {
                case TextAlignEnum.LeftTop: return DataGridViewContentAlignment.TopLeft;
                case TextAlignEnum.LeftBottom: return DataGridViewContentAlignment.BottomLeft;
                case TextAlignEnum.CenterTop: return DataGridViewContentAlignment.TopCenter;
                case TextAlignEnum.CenterCenter: return DataGridViewContentAlignment.MiddleCenter;
                case TextAlignEnum.CenterBottom: return DataGridViewContentAlignment.BottomCenter;
                case TextAlignEnum.RightTop: return DataGridViewContentAlignment.TopRight;
                case TextAlignEnum.RightCenter: return DataGridViewContentAlignment.MiddleRight;
                case TextAlignEnum.RightBottom: return DataGridViewContentAlignment.BottomRight;
                default: return DataGridViewContentAlignment.MiddleLeft;
            }
        }
    }

    public class ValidateEditEventArgs : RowColEventArgs
    {
        public ValidateEditEventArgs(int row, int col) : base(row, col) { }
    }
}
