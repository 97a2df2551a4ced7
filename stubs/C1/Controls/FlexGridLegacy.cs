// Stand-in for the legacy ComponentOne FlexGrid names (C1.Win.C1FlexGrid): the same grid as FlexGrid.cs
// (C1.Win.FlexGrid), its types derived from those; the legacy grid hands out the legacy types.
using System;

namespace C1.Win.C1FlexGrid
{
    public enum TextAlignEnum { LeftTop, LeftCenter, LeftBottom, CenterTop, CenterCenter, CenterBottom, RightTop, RightCenter, RightBottom, GeneralTop, GeneralCenter, GeneralBottom }
    public enum SelectionModeEnum { Default, Cell, CellRange, Row, RowRange, Column, ColumnRange, ListBox, MultiRange }
    public enum AllowDraggingEnum { None, Columns, Rows, Both }
    public enum AllowFreezingEnum { None, Columns, Rows, Both }
    public enum AllowMergingEnum { None, Free, RestrictRows, RestrictCols, RestrictAll, FixedOnly, Spill, Nodes, Custom }
    public enum AllowResizingEnum { None, Columns, Rows, Both, ColumnsUniform, RowsUniform, BothUniform }
    public enum AllowSortingEnum { None, SingleColumn, MultiColumn, Custom }
    public enum HighLightEnum { Never, Always, WithFocus }
    public enum FocusRectEnum { None, Light, Heavy, Solid, Raised, Inset }
    public enum AggregateEnum { None, Clear, Sum, Percent, Count, Average, Max, Min, Std, Var, StdPop, VarPop }
    public enum SubtotalPositionEnum { AboveData, BelowData }
    [Flags] public enum SortFlags { None = 0, Ascending = 1, Descending = 2, AsDisplayed = 4, IgnoreCase = 8, UseColSort = 16 }
    public enum ConditionOperator { None, EqualTo, NotEqualTo, GreaterThan, GreaterThanOrEqualTo, LessThan, LessThanOrEqualTo, BeginsWith, EndsWith, Contains, DoesNotContain }
    public enum VisualStyle { Custom, System, Office2007Blue, Office2007Silver, Office2007Black, Office2010Blue, Office2010Silver, Office2010Black, Windows7 }
    [Flags] public enum ClearFlags { Content = 1, Style = 2, UserData = 4, All = 7 }

    public class RowColEventArgs : C1.Win.FlexGrid.RowColEventArgs { public RowColEventArgs(int row, int col) : base(row, col) { } }
    public delegate void RowColEventHandler(object sender, RowColEventArgs e);
    public class KeyPressEditEventArgs : C1.Win.FlexGrid.KeyPressEditEventArgs { public KeyPressEditEventArgs(int row, int col, char keyChar) : base(row, col, keyChar) { } }
    public class CellStyle : C1.Win.FlexGrid.CellStyle { public CellStyle(string name) : base(name) { } }
    public class Row : C1.Win.FlexGrid.Row { internal Row(C1.Win.FlexGrid.C1FlexGrid g) : base(g) { } }
    public class Column : C1.Win.FlexGrid.Column { internal Column(C1.Win.FlexGrid.C1FlexGrid g) : base(g) { } }
    public class ConditionFilter : C1.Win.FlexGrid.ConditionFilter { }
    public class ColumnFilter : C1.Win.FlexGrid.ColumnFilter { }
    public class ValueFilter : C1.Win.FlexGrid.ValueFilter { }

    /// <summary>
    /// Here the legacy grid, its rows, columns, styles and event arguments derive from the
    /// C1.Win.FlexGrid types, so a legacy object is also a new-namespace object. In ComponentOne
    /// the legacy and new grids are separate type families, not linked by inheritance.
    /// </summary>
    public class C1FlexGrid : C1.Win.FlexGrid.C1FlexGrid
    {
        protected internal override C1.Win.FlexGrid.RowColEventArgs NewRowColEventArgs(int row, int col) => new RowColEventArgs(row, col);
        protected internal override C1.Win.FlexGrid.CellStyle NewCellStyle(string name) => new CellStyle(name);
        protected internal override C1.Win.FlexGrid.Row NewRow() => new Row(this);
        protected internal override C1.Win.FlexGrid.Column NewColumn() => new Column(this);
    }
}

namespace C1.Win.C1FlexGrid.Util.BaseControls
{
    public enum BorderStyleEnum { None, FixedSingle, Fixed3D, Light3D, XpThemes }
}
