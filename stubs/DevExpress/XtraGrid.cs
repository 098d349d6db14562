// Stands in for DevExpress (DevExpress.XtraGrid): a GridControl shows the rows of its DataSource through
// its MainView, a DataGridView inside with the view's columns; the view answers for its rows by row
// handle (the row's place in the shown order), keeps the focused row and the selection, sorts and filters
// (a DataView of its own over a table), sums its summary items into a footer and raises the grid's events.
// Grouping is kept as sort order (no group rows are shown).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Data;
using DevExpress.LookAndFeel;
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraGrid
{
    public enum FormatConditionEnum { None, Equal, NotEqual, Between, NotBetween, Less, Greater, GreaterOrEqual, LessOrEqual, Expression }
    public enum ColumnSortMode { Default, Value, DisplayText, Custom }
    public enum ColumnGroupInterval { Default, Value, Date, DateMonth, DateYear, DateRange, Alphabetical, DisplayText }

    public class GridControl : UserControl, ISupportInitialize
    {
        public const int InvalidRowHandle = -2147483648;
        public const int NewItemRowHandle = -2147483647;
        object source; string member = ""; BaseView main;
        public DxCollection<BaseView> ViewCollection { get; } = new DxCollection<BaseView>();
        public RepositoryItemCollection RepositoryItems { get; } = new RepositoryItemCollection();
        public GridLevelNode LevelTree { get; } = new GridLevelNode();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public ToolTipController ToolTipController { get; set; }
        public object MenuManager { get; set; }
        public ControlNavigator EmbeddedNavigator { get; } = new ControlNavigator();
        public bool UseEmbeddedNavigator { get; set; }
        public DefaultBoolean AllowRestoreSelectionAndFocusedRow { get; set; }
        public BaseView FocusedView => main;
        public event ViewFocusEventHandler FocusedViewChanged;
        // A screen's background work (Util.AsyncManager) fills its grid from that thread: the rows go to the
        // grid's own thread, as Windows hands the change to it, and are bound there, not beside its painting
        public object DataSource { get => source; set { if (InvokeRequired && IsHandleCreated) { Invoke(new Action(() => DataSource = value)); return; } source = value; main?.Bind(); } }
        public string DataMember { get => member; set { member = value ?? ""; main?.Bind(); } }
        public BaseView DefaultView => main;
        public BaseView MainView
        {
            get => main;
            set
            {
                var old = main; main = value; Controls.Clear();
                if (value == null) return;
                value.GridControl = this;
                if (!ViewCollection.Contains(value)) ViewCollection.Add(value);
                Controls.Add(value.Host);
                value.Bind();
                FocusedViewChanged?.Invoke(this, new ViewFocusEventArgs(old, value));
            }
        }
        public void BeginInit() { }
        public void EndInit() { }
        public void BeginUpdate() => SuspendLayout();
        public void EndUpdate() { ResumeLayout(); main?.Bind(); }
        public void RefreshDataSource() => main?.Bind();
        public void ExportToXls(string path) => (main as ColumnView)?.ExportToXls(path);
        public void ExportToText(string path) => (main as ColumnView)?.ExportToText(path);
        public void ExportToHTML(string path) => (main as ColumnView)?.ExportToHtml(path);
        public void Print() => (main as ColumnView)?.Print();
        public void ShowPrintPreview() => (main as ColumnView)?.ShowPrintPreview();
    }

    public class ControlNavigator { public string Name { get; set; } = ""; }

    public class ViewFocusEventArgs : EventArgs
    {
        public ViewFocusEventArgs(BaseView previousView, BaseView view) { PreviousView = previousView; View = view; }
        public BaseView PreviousView { get; }
        public BaseView View { get; }
    }
    public delegate void ViewFocusEventHandler(object sender, ViewFocusEventArgs e);

    public class GridLevelNode
    {
        public string RelationName { get; set; } = "";
        public BaseView LevelTemplate { get; set; }
        public DxCollection<GridLevelNode> Nodes { get; } = new DxCollection<GridLevelNode>();
    }

    public class GridSummaryItem
    {
        public GridSummaryItem() { }
        public GridSummaryItem(SummaryItemType summaryType, string fieldName, string displayFormat) { SummaryType = summaryType; FieldName = fieldName ?? ""; DisplayFormat = displayFormat ?? ""; }
        public SummaryItemType SummaryType { get; set; } = SummaryItemType.None;
        public string FieldName { get; set; } = "";
        public string DisplayFormat { get; set; } = "";
        public object Tag { get; set; }
        public object SummaryValue { get; internal set; }
        public string GetDisplayText(object value, bool isFooter)
        {
            var f = string.IsNullOrEmpty(DisplayFormat) ? "{0}" : DisplayFormat.Contains("{") ? DisplayFormat : "{0:" + DisplayFormat + "}";
            return string.Format(f, value);
        }
    }

    public class GridColumnSummaryItem : GridSummaryItem
    {
        public GridColumnSummaryItem() { }
        public GridColumnSummaryItem(SummaryItemType summaryType) { SummaryType = summaryType; }
        public GridColumnSummaryItem(SummaryItemType summaryType, string fieldName, string displayFormat) : base(summaryType, fieldName, displayFormat) { }
        public GridColumnSummaryItem(SummaryItemType summaryType, string fieldName, string displayFormat, object tag) : base(summaryType, fieldName, displayFormat) { Tag = tag; }
    }

    public class GridGroupSummaryItem : GridSummaryItem
    {
        public GridGroupSummaryItem() { }
        public GridGroupSummaryItem(SummaryItemType summaryType, string fieldName, GridColumn showInGroupColumnFooter, string displayFormat)
            : base(summaryType, fieldName, displayFormat) { ShowInGroupColumnFooter = showInGroupColumnFooter; }
        public GridColumn ShowInGroupColumnFooter { get; set; }
    }

    public class GridSummaryItemCollection : DxCollection<GridSummaryItem>
    {
        public GridGroupSummaryItem Add(SummaryItemType summaryType, string fieldName, GridColumn showInGroupColumnFooter, string displayFormat)
        {
            var i = new GridGroupSummaryItem(summaryType, fieldName, showInGroupColumnFooter, displayFormat); Add(i); return i;
        }
    }

    public class StyleFormatCondition
    {
        public StyleFormatCondition() { }
        public StyleFormatCondition(FormatConditionEnum condition, GridColumn column, object tag, object value1)
        { Condition = condition; Column = column; Tag = tag; Value1 = value1; }
        public StyleFormatCondition(FormatConditionEnum condition, GridColumn column, object tag, object value1, object value2, bool applyToRow)
            : this(condition, column, tag, value1) { Value2 = value2; ApplyToRow = applyToRow; }
        public FormatConditionEnum Condition { get; set; }
        public GridColumn Column { get; set; }
        public object Value1 { get; set; }
        public object Value2 { get; set; }
        public object Tag { get; set; }
        public bool ApplyToRow { get; set; }
        public bool Enabled { get; set; } = true;
        public string Expression { get; set; } = "";
        public AppearanceObject Appearance { get; } = new AppearanceObject();

        internal bool Fits(object v)
        {
            if (!Enabled || Condition == FormatConditionEnum.None) return false;
            int c1 = Compare(v, Value1), c2 = Compare(v, Value2);
            switch (Condition)
            {
                case FormatConditionEnum.Equal: return c1 == 0;
                case FormatConditionEnum.NotEqual: return c1 != 0;
                case FormatConditionEnum.Less: return c1 < 0;
                case FormatConditionEnum.Greater: return c1 > 0;
                case FormatConditionEnum.LessOrEqual: return c1 <= 0;
                case FormatConditionEnum.GreaterOrEqual: return c1 >= 0;
                case FormatConditionEnum.Between: return c1 >= 0 && c2 <= 0;
                case FormatConditionEnum.NotBetween: return c1 < 0 || c2 > 0;
            }
            return false;
        }
        internal static int Compare(object a, object b)
        {
            if (a is DBNull) a = null; if (b is DBNull) b = null;
            if (a == null || b == null) return a == null && b == null ? 0 : a == null ? -1 : 1;
            try
            {
                if (a is DateTime || b is DateTime) return Convert.ToDateTime(a).CompareTo(Convert.ToDateTime(b));
                if (a is bool || b is bool) return Convert.ToBoolean(a).CompareTo(Convert.ToBoolean(b));
                if (a is IConvertible && b is IConvertible && !(a is string) && !(b is string)) return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b));
            }
            catch (Exception ex) when (ex is FormatException || ex is InvalidCastException || ex is OverflowException) { }
            return string.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture);
        }
    }

    public class StyleFormatConditionCollection : DxCollection<StyleFormatCondition>
    {
        public StyleFormatCondition this[object tag] => this.FirstOrDefault(c => Equals(c.Tag, tag));
    }
}

namespace DevExpress.XtraGrid.Columns
{
    public enum AutoFilterCondition { Default, Like, Equals, Contains, BeginsWith }
    public enum FilterPopupMode { Default, List, CheckedList, Date, DateSmart }
    public enum ColumnFilterType { None, Value, Custom, AutoFilter }

    public class OptionsColumn
    {
        public bool AllowEdit { get; set; } = true;
        public bool AllowFocus { get; set; } = true;
        public DefaultBoolean AllowGroup { get; set; }
        public bool AllowIncrementalSearch { get; set; } = true;
        public DefaultBoolean AllowMerge { get; set; }
        public bool AllowMove { get; set; } = true;
        public bool AllowSize { get; set; } = true;
        public DefaultBoolean AllowSort { get; set; }
        public bool FixedWidth { get; set; }
        public bool ReadOnly { get; set; }
        public bool ShowCaption { get; set; } = true;
        public bool AllowShowHide { get; set; } = true;
        public bool ShowInCustomizationForm { get; set; } = true;
        public bool TabStop { get; set; } = true;
    }

    public class OptionsColumnFilter
    {
        public bool AllowAutoFilter { get; set; } = true;
        public bool AllowFilter { get; set; } = true;
        public AutoFilterCondition AutoFilterCondition { get; set; }
        public FilterPopupMode FilterPopupMode { get; set; }
        public bool ImmediateUpdateAutoFilter { get; set; } = true;
    }

    public class ColumnFilterInfo
    {
        public ColumnFilterInfo() { }
        public ColumnFilterInfo(string filterString) { FilterString = filterString ?? ""; Type = ColumnFilterType.Custom; }
        public ColumnFilterInfo(ColumnFilterType type, object value, string filterString, string displayText)
        { Type = type; Value = value; FilterString = filterString ?? ""; DisplayText = displayText ?? ""; }
        public ColumnFilterInfo(ColumnFilterType type, object value, string filterString, string displayText, DateTime dummy) : this(type, value, filterString, displayText) { }
        public static ColumnFilterInfo Empty => new ColumnFilterInfo();
        public ColumnFilterType Type { get; } = ColumnFilterType.None;
        public object Value { get; }
        public string FilterString { get; } = "";
        public string DisplayText { get; } = "";
    }

    public class GridColumnSortInfo
    {
        public GridColumnSortInfo(GridColumn column, ColumnSortOrder sortOrder) { Column = column; SortOrder = sortOrder; }
        public GridColumn Column { get; }
        public ColumnSortOrder SortOrder { get; }
    }

    public class GridColumnSortInfoCollection : DxCollection<GridColumnSortInfo>
    {
        internal Action Changed;
        public void ClearAndAddRange(GridColumnSortInfo[] items) { Clear(); AddRange(items); }
        protected override void ClearItems() { base.ClearItems(); Changed?.Invoke(); }
        protected override void InsertItem(int index, GridColumnSortInfo item) { base.InsertItem(index, item); Changed?.Invoke(); }
    }

    public class GridColumnSummaryItemCollection : DxCollection<GridSummaryItem>
    {
        public GridColumnSummaryItem Add(SummaryItemType type, string fieldName, string displayFormat)
        {
            var i = new GridColumnSummaryItem(type, fieldName, displayFormat); Add(i); return i;
        }
    }

    public class GridColumn
    {
        int visibleIndex = -1, groupIndex = -1; string caption, fieldName = "";
        ColumnSortOrder sort; RepositoryItem edit; ColumnFilterInfo filter = ColumnFilterInfo.Empty;
        public ColumnView View { get; internal set; }
        public GridColumn()
        {
            AppearanceCell.Changed += (s, e) => View?.Rebuild();
            AppearanceHeader.Changed += (s, e) => View?.Rebuild();
        }
        public string Name { get; set; } = "";
        public object Tag { get; set; }
        public FormatInfo DisplayFormat { get; } = new FormatInfo();
        public FormatInfo GroupFormat { get; } = new FormatInfo();
        public AppearanceObject AppearanceCell { get; } = new AppearanceObject();
        public AppearanceObject AppearanceHeader { get; } = new AppearanceObject();
        public OptionsColumn OptionsColumn { get; } = new OptionsColumn();
        public OptionsColumnFilter OptionsFilter { get; } = new OptionsColumnFilter();
        public GridColumnSummaryItemCollection Summary { get; } = new GridColumnSummaryItemCollection();
        public int Width { get; set; } = 75;
        public int MinWidth { get; set; } = 20;
        public string ToolTip { get; set; } = "";
        public UnboundColumnType UnboundType { get; set; }
        public string UnboundExpression { get; set; } = "";
        public ColumnSortMode SortMode { get; set; }
        public ColumnGroupInterval GroupInterval { get; set; }
        public StringAlignment ImageAlignment { get; set; }
        public int AbsoluteIndex => View?.Columns.IndexOf(this) ?? -1;
        public string FieldName { get => fieldName; set { fieldName = value ?? ""; View?.Rebuild(); } }
        public string Caption { get => caption ?? fieldName; set { caption = value; View?.Rebuild(); } }
        public string CustomizationCaption { get; set; } = "";
        public int VisibleIndex { get => visibleIndex; set { visibleIndex = value < 0 ? -1 : value; View?.Rebuild(); } }
        public bool Visible
        {
            get => visibleIndex >= 0;
            set { if (value != Visible) VisibleIndex = value ? (View == null ? 0 : View.Columns.Max(c => c.visibleIndex) + 1) : -1; }
        }
        public RepositoryItem ColumnEdit { get => edit; set { edit = value; View?.Rebuild(); } }
        public int GroupIndex { get => groupIndex; set { groupIndex = value; View?.Bind(); } }
        public void Group() => GroupIndex = View?.Columns.Max(c => c.groupIndex) + 1 ?? 0;
        public void UnGroup() => GroupIndex = -1;
        public ColumnSortOrder SortOrder { get => sort; set { sort = value; View?.Bind(); } }
        public int SortIndex => View?.SortInfo.ToList().FindIndex(s => s.Column == this) ?? -1;
        public ColumnFilterInfo FilterInfo { get => filter; set { filter = value ?? ColumnFilterInfo.Empty; View?.Bind(); } }
        public void ClearFilter() => FilterInfo = null;
        public void BestFit() => View?.BestFit(this);

        // The first summary item, which the footer shows under the column.
        public GridColumnSummaryItem SummaryItem
        {
            get { if (Summary.Count == 0) Summary.Add(new GridColumnSummaryItem()); return (GridColumnSummaryItem)Summary[0]; }
        }
        public string SummaryText => Summary.Count == 0 || SummaryItem.SummaryType == SummaryItemType.None ? "" : View?.SummaryText(this, SummaryItem) ?? "";
    }

    public class GridColumnCollection : DxCollection<GridColumn>
    {
        public GridColumn this[string fieldName] => this.FirstOrDefault(c => c.FieldName == fieldName) ?? this.FirstOrDefault(c => c.Name == fieldName);
        public GridColumn ColumnByFieldName(string fieldName) => this.FirstOrDefault(c => c.FieldName == fieldName);
        public GridColumn ColumnByName(string name) => this.FirstOrDefault(c => c.Name == name);
        public GridColumn Add() { var c = new GridColumn(); Add(c); return c; }
        public GridColumn AddField(string fieldName) { var c = new GridColumn { FieldName = fieldName }; Add(c); return c; }
        public GridColumn AddVisible(string fieldName) { var c = AddField(fieldName); c.Visible = true; return c; }
        public GridColumn AddVisible(string fieldName, string caption) { var c = AddVisible(fieldName); c.Caption = caption; return c; }
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    public enum ShowButtonModeEnum { Default, ShowAlways, ShowForFocusedCell, ShowForFocusedRow, ShowOnlyInEditor }
    public enum ScrollVisibility { Never, Always, Auto }
    public enum ShowFilterPanelMode { Default, ShowAlways, Never }

    public class FocusedRowChangedEventArgs : EventArgs
    {
        public FocusedRowChangedEventArgs(int prevFocusedRowHandle, int focusedRowHandle) { PrevFocusedRowHandle = prevFocusedRowHandle; FocusedRowHandle = focusedRowHandle; }
        public int PrevFocusedRowHandle { get; }
        public int FocusedRowHandle { get; }
    }
    public delegate void FocusedRowChangedEventHandler(object sender, FocusedRowChangedEventArgs e);

    public class CellValueChangedEventArgs : EventArgs
    {
        public CellValueChangedEventArgs(int rowHandle, GridColumn column, object value) { RowHandle = rowHandle; Column = column; Value = value; }
        public int RowHandle { get; }
        public GridColumn Column { get; }
        public object Value { get; }
    }
    public delegate void CellValueChangedEventHandler(object sender, CellValueChangedEventArgs e);

    public class RowObjectEventArgs : EventArgs
    {
        public RowObjectEventArgs(int rowHandle, object row) { RowHandle = rowHandle; Row = row; }
        public int RowHandle { get; }
        public object Row { get; }
    }
    public delegate void RowObjectEventHandler(object sender, RowObjectEventArgs e);

    public class CustomColumnDataEventArgs : EventArgs
    {
        internal CustomColumnDataEventArgs(GridColumn column, int listSourceRowIndex, object row, object value, bool isGetData)
        { Column = column; ListSourceRowIndex = listSourceRowIndex; Row = row; Value = value; IsGetData = isGetData; }
        public GridColumn Column { get; }
        public int ListSourceRowIndex { get; }
        public object Row { get; }
        public object Value { get; set; }
        public bool IsGetData { get; }
        public bool IsSetData => !IsGetData;
    }
    public delegate void CustomColumnDataEventHandler(object sender, CustomColumnDataEventArgs e);

    public class RowCellAlignmentEventArgs : EventArgs
    {
        public RowCellAlignmentEventArgs(int rowHandle, GridColumn column, HorzAlignment alignment) { RowHandle = rowHandle; Column = column; HorzAlignment = alignment; }
        public int RowHandle { get; }
        public GridColumn Column { get; }
        public HorzAlignment HorzAlignment { get; set; }
    }

    public abstract class BaseView : Component, ISupportInitialize
    {
        public string Name { get; set; } = "";
        public GridControl GridControl { get; set; }
        public object Tag { get; set; }
        public string PaintStyleName { get; set; } = "";
        public Rectangle CustomizationFormBounds { get; set; }
        public DevExpress.XtraEditors.Controls.BorderStyles BorderStyle { get; set; } = DevExpress.XtraEditors.Controls.BorderStyles.Default;
        internal abstract Control Host { get; }
        internal abstract void Bind();
        public void BeginInit() { }
        public void EndInit() { }
        public virtual void RefreshData() => Bind();
        public virtual void CloseEditor() { }
        public void BeginUpdate() { }
        public void EndUpdate() => Bind();
        public void BeginDataUpdate() { }
        public void EndDataUpdate() => Bind();
        public void BeginSort() { }
        public void EndSort() => Bind();
    }

    // As in DevExpress, a key whose KeyDown handler set Handled does not move the focus (Mono's
    // DataGridView moves it anyway).
    class KeyGrid : DataGridView { protected override bool ProcessDataGridViewKey(KeyEventArgs e) => e.Handled || base.ProcessDataGridViewKey(e); }

    public class ColumnView : BaseView
    {
        internal readonly DataGridView grid = new KeyGrid
        {
            Dock = DockStyle.Fill, AutoGenerateColumns = false, AllowUserToAddRows = false, AllowUserToDeleteRows = false,
            SelectionMode = DataGridViewSelectionMode.FullRowSelect, MultiSelect = false, BackgroundColor = SystemColors.Window,
            RowHeadersWidth = 24, AllowUserToResizeRows = false
        };
        readonly Panel host = new Panel { Dock = DockStyle.Fill };
        readonly Panel footer = new Panel { Dock = DockStyle.Bottom, Height = 20, Visible = false };
        readonly Label groupPanel = new Label { Dock = DockStyle.Top, Height = 20, Visible = false, TextAlign = ContentAlignment.MiddleLeft };
        int focused = GridControl.InvalidRowHandle;
        bool building, dirty;
        IList list; DataView own;

        public ColumnView()
        {
            host.Controls.Add(grid); host.Controls.Add(footer); host.Controls.Add(groupPanel);
            Columns.Added = c => { c.View = this; Rebuild(); };
            SortInfo.Changed = Bind;
            footer.Paint += (s, e) => PaintFooter(e.Graphics);
            grid.Scroll += (s, e) => footer.Invalidate();
            grid.ColumnWidthChanged += (s, e) => { if (e.Column.Tag is GridColumn c) c.Width = e.Column.Width; footer.Invalidate(); };
            grid.CurrentCellChanged += (s, e) => { if (!building && grid.CurrentCell != null) Focus(grid.CurrentCell.RowIndex); };
            grid.CellValueChanged += (s, e) =>
            {
                if (building || e.RowIndex < 0 || e.ColumnIndex < 0) return;
                dirty = true;
                var c = (GridColumn)grid.Columns[e.ColumnIndex].Tag;
                var v = grid[e.ColumnIndex, e.RowIndex].Value;
                if (c.UnboundType != UnboundColumnType.Bound) CustomUnboundColumnData?.Invoke(this, new CustomColumnDataEventArgs(c, GetDataSourceRowIndex(e.RowIndex), GetRow(e.RowIndex), v, false));
                CellValueChanged?.Invoke(this, new CellValueChangedEventArgs(e.RowIndex, c, v));
                footer.Invalidate();
            };
            grid.CurrentCellDirtyStateChanged += (s, e) =>
            {
                if (building || !grid.IsCurrentCellDirty || grid.CurrentCell == null) return;
                var v = grid.EditingControl is BaseEdit b ? b.EditValue : (grid.EditingControl as IDataGridViewEditingControl)?.EditingControlFormattedValue ?? grid.CurrentCell.EditedFormattedValue;
                CellValueChanging?.Invoke(this, new CellValueChangedEventArgs(grid.CurrentCell.RowIndex, FocusedColumn, v));
                if (grid.CurrentCell is DataGridViewCheckBoxCell) grid.CommitEdit(DataGridViewDataErrorContexts.Commit);
            };
            grid.CellContentClick += (s, e) =>
            {
                if (e.RowIndex >= 0 && e.ColumnIndex >= 0 && grid.Columns[e.ColumnIndex].Tag is GridColumn c && c.ColumnEdit is RepositoryItemCheckEdit r && !grid.Columns[e.ColumnIndex].ReadOnly)
                {
                    grid.CommitEdit(DataGridViewDataErrorContexts.Commit);
                    r.OnClick(this, e); r.OnCheckedChanged(this, e);
                }
            };
            grid.RowValidated += (s, e) => { if (dirty && e.RowIndex >= 0) { dirty = false; RowUpdated?.Invoke(this, new RowObjectEventArgs(e.RowIndex, GetRow(e.RowIndex))); } };
            grid.CellBeginEdit += (s, e) => { var a = new CancelEventArgs(); ShowingEditor?.Invoke(this, a); e.Cancel = a.Cancel; };
            grid.EditingControlShowing += (s, e) => ShownEditor?.Invoke(this, EventArgs.Empty);
            grid.CellEndEdit += (s, e) => HiddenEditor?.Invoke(this, EventArgs.Empty);
            grid.CellFormatting += (s, e) => Format(e);
            grid.DataError += (s, e) => e.ThrowException = false;
            grid.Click += (s, e) => Click?.Invoke(this, e);
            grid.DoubleClick += (s, e) => DoubleClick?.Invoke(this, e);
            grid.KeyDown += (s, e) => KeyDown?.Invoke(this, e);
            grid.KeyUp += (s, e) => KeyUp?.Invoke(this, e);
            grid.KeyPress += (s, e) => KeyPress?.Invoke(this, e);
            grid.MouseDown += (s, e) => MouseDown?.Invoke(this, e);
            grid.MouseUp += (s, e) => MouseUp?.Invoke(this, e);
            grid.GotFocus += (s, e) => GotFocus?.Invoke(this, e);
            grid.LostFocus += (s, e) => LostFocus?.Invoke(this, e);
            grid.ColumnHeaderMouseClick += (s, e) => { if (e.Button == MouseButtons.Left) SortBy(e.ColumnIndex); };
            Appearance.Changed = ApplyStyles;
        }

        public GridColumnCollection Columns { get; } = new GridColumnCollection();
        public GridColumnSortInfoCollection SortInfo { get; } = new GridColumnSortInfoCollection();
        public StyleFormatConditionCollection FormatConditions { get; } = new StyleFormatConditionCollection();
        public GridViewAppearances Appearance { get; } = new GridViewAppearances();
        public GridViewAppearances AppearancePrint { get; } = new GridViewAppearances();
        public event FocusedRowChangedEventHandler FocusedRowChanged;
        public event CellValueChangedEventHandler CellValueChanged, CellValueChanging;
        public event RowObjectEventHandler RowUpdated;
        public event CustomColumnDataEventHandler CustomUnboundColumnData;
        public event CustomSummaryEventHandler CustomSummaryCalculate;
        public event CancelEventHandler ShowingEditor;
        public event EventHandler ShownEditor, HiddenEditor, Click, DoubleClick, GotFocus, LostFocus, EndGrouping, ColumnChanged;
        public event KeyEventHandler KeyDown, KeyUp;
        public event KeyPressEventHandler KeyPress;
        public event MouseEventHandler MouseDown, MouseUp;
        internal event Action<DataGridViewCellFormattingEventArgs, int, GridColumn> Formatting;

        internal override Control Host => host;
        object Source => GridControl?.DataSource == null ? null : ListBindingHelper.GetList(GridControl.DataSource, GridControl.DataMember);
        public IList DataSource => list;
        public int RowCount => list?.Count ?? 0;
        public int DataRowCount => RowCount;
        public bool IsValidRowHandle(int rowHandle) => rowHandle >= 0 && rowHandle < RowCount;
        bool Valid(int rowHandle) => IsValidRowHandle(rowHandle);
        internal Footer FooterShown { set { footer.Visible = value.Show; groupPanel.Visible = value.Group; groupPanel.Text = value.Text; } }
        internal struct Footer { public bool Show, Group; public string Text; }

        // The rows shown: over a table, a DataView of the view's own sorted by the grouped and sorted
        // columns and filtered by the columns' filters; any other list as it is.
        internal override void Bind()
        {
            var src = Source;
            if (src is DataView dv)
            {
                var sort = string.Join(", ", Columns.Where(c => c.GroupIndex >= 0).OrderBy(c => c.GroupIndex).Select(c => "[" + c.FieldName + "]" + (c.SortOrder == ColumnSortOrder.Descending ? " DESC" : ""))
                    .Concat(SortInfo.Where(s => s.Column != null && s.Column.GroupIndex < 0).Select(s => "[" + s.Column.FieldName + "]" + (s.SortOrder == ColumnSortOrder.Descending ? " DESC" : "")))
                    .Concat(Columns.Where(c => c.SortOrder != ColumnSortOrder.None && c.GroupIndex < 0 && SortInfo.All(s => s.Column != c)).Select(c => "[" + c.FieldName + "]" + (c.SortOrder == ColumnSortOrder.Descending ? " DESC" : "")))
                    .Where(x => dv.Table.Columns.Contains(x.Split(']')[0].TrimStart('['))));
                var filter = string.Join(" AND ", new[] { dv.RowFilter }.Concat(Columns.Select(c => c.FilterInfo.FilterString)).Where(f => !string.IsNullOrEmpty(f)).Select(f => "(" + f + ")"));
                if (own == null || own.Table != dv.Table) own = new DataView(dv.Table);
                try { own.RowFilter = filter; } catch (Exception ex) when (ex is EvaluateException || ex is SyntaxErrorException) { own.RowFilter = dv.RowFilter; }
                own.Sort = sort;
                own.RowStateFilter = dv.RowStateFilter;
                list = own;
            }
            else { own = null; list = src as IList; }
            building = true;
            grid.DataSource = list;
            building = false;
            if (Columns.Count == 0 && list != null)
                foreach (PropertyDescriptor p in ListBindingHelper.GetListItemProperties(list))
                    Columns.Add(new GridColumn { FieldName = p.Name, Name = "col" + p.Name, VisibleIndex = Columns.Count });
            Rebuild();
            focused = GridControl.InvalidRowHandle;
            Focus(RowCount > 0 ? 0 : GridControl.InvalidRowHandle);
            if (Columns.Any(c => c.GroupIndex >= 0)) EndGrouping?.Invoke(this, EventArgs.Empty);
        }

        void SortBy(int index)
        {
            if (index < 0 || !(grid.Columns[index].Tag is GridColumn c) || c.OptionsColumn.AllowSort == DefaultBoolean.False || own == null) return;
            var desc = SortInfo.Count == 1 && SortInfo[0].Column == c && SortInfo[0].SortOrder == ColumnSortOrder.Ascending;
            SortInfo.Changed = null; SortInfo.Clear(); SortInfo.Changed = Bind;
            SortInfo.Add(new GridColumnSortInfo(c, desc ? ColumnSortOrder.Descending : ColumnSortOrder.Ascending));
        }

        internal virtual IEnumerable<GridColumn> Shown => Columns.Where(c => c.Visible).OrderBy(c => c.VisibleIndex);

        internal void Rebuild()
        {
            if (grid.IsCurrentCellInEditMode) return;
            building = true;
            grid.Columns.Clear();
            foreach (var c in Shown)
            {
                DataGridViewColumn dc = c.ColumnEdit is RepositoryItemCheckEdit ? new DataGridViewCheckBoxColumn { ThreeState = false } : (DataGridViewColumn)new DataGridViewTextBoxColumn { CellTemplate = new EditCell() };
                dc.DataPropertyName = c.UnboundType == UnboundColumnType.Bound ? c.FieldName : "";
                dc.HeaderText = c.OptionsColumn.ShowCaption ? c.Caption : ""; dc.Name = c.Name; dc.Tag = c; dc.Width = Math.Max(c.Width, 5);
                dc.MinimumWidth = Math.Max(2, Math.Min(c.MinWidth, dc.Width)); dc.ToolTipText = c.ToolTip;
                dc.ReadOnly = !Editable || !c.OptionsColumn.AllowEdit || c.OptionsColumn.ReadOnly;
                dc.SortMode = DataGridViewColumnSortMode.Programmatic;
                dc.Resizable = c.OptionsColumn.AllowSize && !c.OptionsColumn.FixedWidth ? DataGridViewTriState.True : DataGridViewTriState.False;
                // a composite format ("{0:n2}") as the grid's cell format is its item's format ("n2")
                dc.DefaultCellStyle.Format = c.DisplayFormat.FormatString.StartsWith("{") ? c.DisplayFormat.FormatString.Trim('{', '}').Split(':').Skip(1).FirstOrDefault() ?? "" : c.DisplayFormat.FormatString;
                Style(dc.DefaultCellStyle, c.AppearanceCell);
                Style(dc.HeaderCell.Style, c.AppearanceHeader);
                grid.Columns.Add(dc);
            }
            building = false;
            ApplyStyles();
            Show(focused);
        }

        internal virtual bool Editable => true;
        internal virtual void ApplyStyles() { }

        internal static void Style(DataGridViewCellStyle s, AppearanceObject a)
        {
            if (a.Options.UseFont && a.Font != null) s.Font = a.Font;
            if (a.Options.UseForeColor && !a.ForeColor.IsEmpty) s.ForeColor = a.ForeColor;
            if (a.Options.UseBackColor && !a.BackColor.IsEmpty) s.BackColor = a.BackColor;
            if (a.Options.UseTextOptions && a.TextOptions.HAlignment != HorzAlignment.Default)
                s.Alignment = (DataGridViewContentAlignment)(int)a.TextOptions.Alignment(HorzAlignment.Near, VertAlignment.Center);
            if (a.Options.UseTextOptions && a.TextOptions.WordWrap == WordWrap.Wrap) s.WrapMode = DataGridViewTriState.True;
        }

        // Each cell: unbound values from the handler, then the format conditions and RowCellStyle.
        void Format(DataGridViewCellFormattingEventArgs e)
        {
            if (e.RowIndex < 0 || e.ColumnIndex < 0 || !(grid.Columns[e.ColumnIndex].Tag is GridColumn c)) return;
            if (c.UnboundType != UnboundColumnType.Bound)
            {
                var v = Unbound(c, e.RowIndex);
                e.Value = c.ColumnEdit?.DisplayText(v) ?? (v is IFormattable f && c.DisplayFormat.FormatString != "" ? f.ToString(c.DisplayFormat.FormatString, null) : Convert.ToString(v));
                e.FormattingApplied = true;
            }
            var a = new AppearanceObject();
            foreach (var fc in FormatConditions.Where(x => x.Column != null && (x.ApplyToRow || x.Column == c)))
                if (fc.Fits(GetRowCellValue(e.RowIndex, fc.Column))) a.Assign(fc.Appearance);
            Formatting?.Invoke(e, e.RowIndex, c);
            Style(e.CellStyle, a);
        }

        object Unbound(GridColumn c, int rowHandle)
        {
            var a = new CustomColumnDataEventArgs(c, GetDataSourceRowIndex(rowHandle), GetRow(rowHandle), null, true);
            CustomUnboundColumnData?.Invoke(this, a);
            return a.Value;
        }

        void Show(int rowHandle)
        {
            if (!Valid(rowHandle) || rowHandle >= grid.Rows.Count || grid.Columns.Count == 0) return;
            building = true;
            var ci = grid.CurrentCell?.ColumnIndex ?? 0;
            try { grid.CurrentCell = grid.Rows[rowHandle].Cells[ci < grid.Columns.Count ? ci : 0]; } catch (InvalidOperationException) { }
            building = false;
        }

        public void Focus() => grid.Focus();
        void Focus(int rowHandle)
        {
            if (rowHandle == focused) return;
            var prev = focused; focused = rowHandle;
            FocusedRowChanged?.Invoke(this, new FocusedRowChangedEventArgs(prev, rowHandle));
            footer.Invalidate();
        }

        public int FocusedRowHandle
        {
            get => Valid(focused) ? focused : RowCount > 0 ? 0 : GridControl.InvalidRowHandle;
            set { if (!Valid(value)) return; Show(value); Focus(value); }
        }
        public GridColumn FocusedColumn
        {
            get => grid.CurrentCell?.OwningColumn?.Tag as GridColumn;
            set { var i = value == null ? -1 : grid.Columns.Cast<DataGridViewColumn>().ToList().FindIndex(d => d.Tag == value); if (i >= 0 && Valid(focused) && focused < grid.Rows.Count) grid.CurrentCell = grid[i, focused]; }
        }
        public object FocusedValue => GetFocusedRowCellValue(FocusedColumn);
        public BaseEdit ActiveEditor => grid.EditingControl as BaseEdit;
        public string ActiveFilterString => string.Join(" AND ", Columns.Select(c => c.FilterInfo.FilterString).Where(f => f != ""));
        public bool ActiveFilterEnabled { get; set; } = true;
        public DxCollection<GridColumn> VisibleColumns { get { var d = new DxCollection<GridColumn>(); d.AddRange(Shown.ToArray()); return d; } }

        public object GetRow(int rowHandle) => Valid(rowHandle) ? list[rowHandle] : null;
        public DataRow GetDataRow(int rowHandle) => (GetRow(rowHandle) as DataRowView)?.Row;
        public DataRow GetFocusedDataRow() => GetDataRow(FocusedRowHandle);
        public object GetFocusedRow() => GetRow(FocusedRowHandle);
        public GridColumn ColumnByFieldName(string fieldName) => Columns[fieldName];
        public int GetDataSourceRowIndex(int rowHandle)
        {
            var r = GetRow(rowHandle);
            return r is DataRowView v ? v.Row.Table.Rows.IndexOf(v.Row) : Source is IList s ? s.IndexOf(r) : rowHandle;
        }
        public int GetRowHandle(int dataSourceIndex)
        {
            if (Source is DataView dv && dataSourceIndex >= 0 && dataSourceIndex < dv.Table.Rows.Count)
                return list.Cast<object>().ToList().FindIndex(r => r is DataRowView v && v.Row == dv.Table.Rows[dataSourceIndex]);
            return Valid(dataSourceIndex) ? dataSourceIndex : GridControl.InvalidRowHandle;
        }

        PropertyDescriptor Field(string fieldName) => list == null ? null : ListBindingHelper.GetListItemProperties(list).Find(fieldName, true);

        public object GetRowCellValue(int rowHandle, string fieldName)
        {
            var row = GetRow(rowHandle);
            if (row == null) return null;
            var p = Field(fieldName);
            if (p != null) return p.GetValue(row);
            var c = Columns.ColumnByFieldName(fieldName);
            return c != null && c.UnboundType != UnboundColumnType.Bound ? Unbound(c, rowHandle) : null;
        }
        public object GetRowCellValue(int rowHandle, GridColumn column) => column == null ? null : GetRowCellValue(rowHandle, column.FieldName);
        public object GetFocusedRowCellValue(string fieldName) => GetRowCellValue(FocusedRowHandle, fieldName);
        public object GetFocusedRowCellValue(GridColumn column) => GetRowCellValue(FocusedRowHandle, column);
        public string GetRowCellDisplayText(int rowHandle, GridColumn column)
        {
            if (column == null) return "";
            var v = GetRowCellValue(rowHandle, column);
            if (column.ColumnEdit != null) return column.ColumnEdit.DisplayText(v);
            // a boolean column without an editor of its own shows a check box, whose text is its state
            if (v is bool b) return b ? "Checked" : "Unchecked";
            var f = column.DisplayFormat.FormatString;
            return v == null || v is DBNull ? "" : f != "" && v is IFormattable x ? (f.Contains("{") ? string.Format(f, v) : x.ToString(f, null)) : Convert.ToString(v);
        }
        public string GetRowCellDisplayText(int rowHandle, string fieldName) => GetRowCellDisplayText(rowHandle, Columns[fieldName] ?? new GridColumn { FieldName = fieldName });
        public string GetFocusedRowCellDisplayText(GridColumn column) => GetRowCellDisplayText(FocusedRowHandle, column);
        public string GetFocusedRowCellDisplayText(string fieldName) => GetRowCellDisplayText(FocusedRowHandle, fieldName);

        public void SetRowCellValue(int rowHandle, string fieldName, object value)
        {
            var row = GetRow(rowHandle); var p = row == null ? null : Field(fieldName);
            var c = Columns.ColumnByFieldName(fieldName);
            if (p == null)
            {
                if (row != null && c != null && c.UnboundType != UnboundColumnType.Bound)
                    CustomUnboundColumnData?.Invoke(this, new CustomColumnDataEventArgs(c, GetDataSourceRowIndex(rowHandle), row, value, false));
                else return;
            }
            else if (row is DataRowView drv) drv.Row[fieldName] = value ?? DBNull.Value; else p.SetValue(row, value);
            if (rowHandle < grid.Rows.Count) grid.InvalidateRow(rowHandle);
            footer.Invalidate();
            CellValueChanged?.Invoke(this, new CellValueChangedEventArgs(rowHandle, c, value));
        }
        public void SetRowCellValue(int rowHandle, GridColumn column, object value) => SetRowCellValue(rowHandle, column.FieldName, value);
        public void SetFocusedRowCellValue(string fieldName, object value) => SetRowCellValue(FocusedRowHandle, fieldName, value);
        public void SetFocusedRowCellValue(GridColumn column, object value) => SetRowCellValue(FocusedRowHandle, column, value);
        public void SetFocusedValue(object value) { if (FocusedColumn != null) SetFocusedRowCellValue(FocusedColumn, value); }

        public int[] GetSelectedRows()
        {
            var rows = grid.SelectedRows.Cast<DataGridViewRow>().Select(r => r.Index).OrderBy(i => i).ToArray();
            return rows.Length > 0 ? rows : Valid(focused) ? new[] { focused } : new int[0];
        }
        public int SelectedRowsCount => GetSelectedRows().Length;
        public bool IsRowSelected(int rowHandle) => GetSelectedRows().Contains(rowHandle);
        public void SelectRow(int rowHandle) { if (Valid(rowHandle) && rowHandle < grid.Rows.Count) grid.Rows[rowHandle].Selected = true; }
        public void UnselectRow(int rowHandle) { if (Valid(rowHandle) && rowHandle < grid.Rows.Count) grid.Rows[rowHandle].Selected = false; }
        public void ClearSelection() => grid.ClearSelection();
        public void SelectAll() => grid.SelectAll();

        public void DeleteRow(int rowHandle)
        {
            var r = GetRow(rowHandle);
            if (r is DataRowView v) v.Delete(); else if (r != null && list != null && !list.IsReadOnly && !list.IsFixedSize) list.Remove(r);
            else return;
            if (!(list is DataView)) Bind();
            footer.Invalidate();
        }
        public void DeleteSelectedRows() { foreach (var h in GetSelectedRows().OrderByDescending(h => h)) DeleteRow(h); }
        public void AddNewRow()
        {
            if (list is DataView v) { var r = v.AddNew(); r.EndEdit(); FocusedRowHandle = list.IndexOf(r); }
            else if (list is IBindingList b && b.AllowNew) { var r = b.AddNew(); Bind(); FocusedRowHandle = list.IndexOf(r); }
        }

        public void ShowEditor() { if (grid.CurrentCell != null) grid.BeginEdit(true); }
        public void HideEditor() => grid.CancelEdit();
        public override void CloseEditor() { if (grid.IsCurrentCellInEditMode) grid.EndEdit(); }
        public bool PostEditor() => !grid.IsCurrentCellInEditMode || grid.CommitEdit(DataGridViewDataErrorContexts.Commit);
        public bool UpdateCurrentRow()
        {
            CloseEditor();
            if (GetRow(FocusedRowHandle) is DataRowView v && v.IsEdit) v.EndEdit();
            return true;
        }
        public void ClearColumnErrors() { foreach (DataGridViewRow r in grid.Rows) r.ErrorText = ""; }
        public void ClearColumnsFilter() { foreach (var c in Columns) c.FilterInfo = null; }
        public void ClearSorting() { foreach (var c in Columns) c.SortOrder = ColumnSortOrder.None; SortInfo.Clear(); }
        public void RefreshRow(int rowHandle) { if (Valid(rowHandle) && rowHandle < grid.Rows.Count) grid.InvalidateRow(rowHandle); }
        public void InvalidateRow(int rowHandle) => RefreshRow(rowHandle);
        public void LayoutChanged() => Rebuild();
        public void MoveFirst() => FocusedRowHandle = 0;
        public void MoveLast() => FocusedRowHandle = RowCount - 1;
        public void MoveNext() => FocusedRowHandle = FocusedRowHandle + 1;
        public void MovePrev() => FocusedRowHandle = FocusedRowHandle - 1;
        public void MakeRowVisible(int rowHandle) { if (Valid(rowHandle) && rowHandle < grid.Rows.Count) grid.FirstDisplayedScrollingRowIndex = rowHandle; }
        public void BestFitColumns() { foreach (var c in Shown) BestFit(c); }
        internal void BestFit(GridColumn c)
        {
            var dc = grid.Columns.Cast<DataGridViewColumn>().FirstOrDefault(d => d.Tag == c);
            if (dc != null) { dc.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells; c.Width = dc.Width; dc.AutoSizeMode = DataGridViewAutoSizeColumnMode.None; dc.Width = c.Width; }
        }

        // Summaries over the rows shown.
        internal object Summary(GridSummaryItem item, string fieldName)
        {
            var field = string.IsNullOrEmpty(item.FieldName) ? fieldName : item.FieldName;
            var values = Enumerable.Range(0, RowCount).Select(h => GetRowCellValue(h, field)).Where(v => v != null && !(v is DBNull)).ToList();
            object r;
            switch (item.SummaryType)
            {
                case SummaryItemType.Count: r = values.Count; break;
                case SummaryItemType.Sum: r = values.Sum(v => ToDecimal(v)); break;
                case SummaryItemType.Average: r = values.Count == 0 ? 0m : values.Average(v => ToDecimal(v)); break;
                case SummaryItemType.Min: r = values.Count == 0 ? null : values.Aggregate((a, b) => StyleFormatCondition.Compare(a, b) <= 0 ? a : b); break;
                case SummaryItemType.Max: r = values.Count == 0 ? null : values.Aggregate((a, b) => StyleFormatCondition.Compare(a, b) >= 0 ? a : b); break;
                case SummaryItemType.Custom:
                    var start = new CustomSummaryEventArgs(GridControl.InvalidRowHandle, null, item, CustomSummaryProcess.Start);
                    CustomSummaryCalculate?.Invoke(this, start);
                    for (int h = 0; h < RowCount; h++) CustomSummaryCalculate?.Invoke(this, new CustomSummaryEventArgs(h, GetRowCellValue(h, field), item, CustomSummaryProcess.Calculate) { TotalValue = start.TotalValue });
                    var end = new CustomSummaryEventArgs(GridControl.InvalidRowHandle, null, item, CustomSummaryProcess.Finalize) { TotalValue = start.TotalValue };
                    CustomSummaryCalculate?.Invoke(this, end);
                    r = end.TotalValue; break;
                default: r = null; break;
            }
            item.SummaryValue = r;
            return r;
        }
        static decimal ToDecimal(object v) { try { return Convert.ToDecimal(v); } catch (Exception ex) when (ex is FormatException || ex is InvalidCastException || ex is OverflowException) { return 0; } }
        internal string SummaryText(GridColumn c, GridSummaryItem item) => item.GetDisplayText(Summary(item, c.FieldName), true);
        public void UpdateSummary() => footer.Invalidate();
        public void UpdateTotalSummary() => footer.Invalidate();
        public void UpdateGroupSummary() => footer.Invalidate();

        internal event Action<GridColumn, AppearanceObject> FooterCell;
        void PaintFooter(Graphics g)
        {
            for (int i = 0; i < grid.Columns.Count; i++)
            {
                if (!(grid.Columns[i].Tag is GridColumn c) || c.Summary.Count == 0) continue;
                var r = grid.GetColumnDisplayRectangle(i, true);
                if (r.Width <= 0) continue;
                r = new Rectangle(r.X, 0, r.Width, footer.Height);
                var a = new AppearanceObject(); FooterCell?.Invoke(c, a);
                var text = c.SummaryText;
                TextRenderer.DrawText(g, text, a.Options.UseFont && a.Font != null ? a.Font : grid.Font, r, a.Options.UseForeColor ? a.ForeColor : SystemColors.ControlText,
                    c.AppearanceCell.TextOptions.Flags(HorzAlignment.Far, VertAlignment.Center) | TextFormatFlags.EndEllipsis);
            }
        }

        // Printing and export: the shown columns and rows with the cells' display text.
        internal string[] Headers => Shown.Select(c => c.Caption).ToArray();
        internal IEnumerable<string[]> Lines => Enumerable.Range(0, RowCount).Select(h => Shown.Select(c => GetRowCellDisplayText(h, c)).ToArray());
        internal string[] Totals => Shown.Select(c => c.SummaryText).ToArray();
        public void ExportToXls(string path) => XtraPrinting.Export.Xls(path, Headers, Lines, Totals);
        public void ExportToXlsx(string path) => ExportToXls(path);
        public void ExportToPdf(string path) => XtraPrinting.Export.Pdf(path, Headers, Lines, Totals);
        public void ExportToText(string path) => System.IO.File.WriteAllLines(path, new[] { Headers }.Concat(Lines).Select(l => string.Join("\t", l)));
        public void ExportToHtml(string path) => XtraPrinting.Export.Html(path, Headers, Lines, Totals);
        public void Print() => new XtraPrinting.PrintableComponentLink { Component = GridControl }.Print("");
        public void ShowPrintPreview() => new XtraPrinting.PrintableComponentLink { Component = GridControl }.ShowPreviewDialog();
        public Export.GridViewExportLink CreateExportLink(XtraExport.ExportXlsProvider provider) => new Export.GridViewExportLink(this, provider);
    }

    // A text cell edited by its column's repository item editor and shown as that item shows a value.
    class EditCell : DataGridViewTextBoxCell
    {
        RepositoryItem Item => (OwningColumn?.Tag as GridColumn)?.ColumnEdit;
        public override Type EditType => Item?.EditorType ?? base.EditType;
        public override void InitializeEditingControl(int rowIndex, object initialFormattedValue, DataGridViewCellStyle style)
        {
            if (DataGridView.EditingControl is BaseEdit b)
            {
                b.Attach(Item);
                var v = GetValue(rowIndex);
                b.EditValue = v is DBNull ? null : v;
                b.EditingControlValueChanged = false;
            }
            else base.InitializeEditingControl(rowIndex, initialFormattedValue, style);
        }
        public override object ParseFormattedValue(object formattedValue, DataGridViewCellStyle style, TypeConverter formattedValueTypeConverter, TypeConverter valueTypeConverter)
        {
            if (DataGridView?.EditingControl is BaseEdit b)
            {
                var v = b.EditValue;
                if (v == null) return DBNull.Value;
                if (ValueType == null || ValueType.IsInstanceOfType(v) || ValueType == typeof(object)) return v;
                if (!(v is string)) try { return Convert.ChangeType(v, ValueType); } catch (Exception ex) when (ex is InvalidCastException || ex is FormatException || ex is OverflowException) { }
                return base.ParseFormattedValue(b.Text, style, formattedValueTypeConverter, valueTypeConverter);
            }
            return base.ParseFormattedValue(formattedValue, style, formattedValueTypeConverter, valueTypeConverter);
        }
        protected override object GetFormattedValue(object value, int rowIndex, ref DataGridViewCellStyle style, TypeConverter a, TypeConverter b, DataGridViewDataErrorContexts context) =>
            Item != null && !(Item is RepositoryItemTextEdit t && t.GetType() == typeof(RepositoryItemTextEdit) && Item.DisplayFormat.FormatString == "") ? Item.DisplayText(value) : base.GetFormattedValue(value, rowIndex, ref style, a, b, context);
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public enum GroupFooterShowMode { Hidden, VisibleIfExpanded, VisibleAlways }
    public enum DrawFocusRectStyle { None, CellFocus, RowFocus, RowFullFocus }
    public enum NewItemRowPosition { None, Top, Bottom }

    public class GridViewAppearances
    {
        internal Action Changed;
        public GridViewAppearances()
        {
            foreach (var p in GetType().GetProperties()) ((AppearanceObject)p.GetValue(this)).Changed += (s, e) => Changed?.Invoke();
        }
        public AppearanceObject ColumnFilterButton { get; } = new AppearanceObject();
        public AppearanceObject ColumnFilterButtonActive { get; } = new AppearanceObject();
        public AppearanceObject CustomizationFormHint { get; } = new AppearanceObject();
        public AppearanceObject DetailTip { get; } = new AppearanceObject();
        public AppearanceObject Empty { get; } = new AppearanceObject();
        public AppearanceObject EvenRow { get; } = new AppearanceObject();
        public AppearanceObject FilterCloseButton { get; } = new AppearanceObject();
        public AppearanceObject FilterPanel { get; } = new AppearanceObject();
        public AppearanceObject FixedLine { get; } = new AppearanceObject();
        public AppearanceObject FocusedCell { get; } = new AppearanceObject();
        public AppearanceObject FocusedRow { get; } = new AppearanceObject();
        public AppearanceObject FooterPanel { get; } = new AppearanceObject();
        public AppearanceObject GroupButton { get; } = new AppearanceObject();
        public AppearanceObject GroupFooter { get; } = new AppearanceObject();
        public AppearanceObject GroupPanel { get; } = new AppearanceObject();
        public AppearanceObject GroupRow { get; } = new AppearanceObject();
        public AppearanceObject HeaderPanel { get; } = new AppearanceObject();
        public AppearanceObject HideSelectionRow { get; } = new AppearanceObject();
        public AppearanceObject HorzLine { get; } = new AppearanceObject();
        public AppearanceObject Lines { get; } = new AppearanceObject();
        public AppearanceObject OddRow { get; } = new AppearanceObject();
        public AppearanceObject Preview { get; } = new AppearanceObject();
        public AppearanceObject Row { get; } = new AppearanceObject();
        public AppearanceObject RowSeparator { get; } = new AppearanceObject();
        public AppearanceObject SelectedRow { get; } = new AppearanceObject();
        public AppearanceObject TopNewRow { get; } = new AppearanceObject();
        public AppearanceObject VertLine { get; } = new AppearanceObject();
        public AppearanceObject ViewCaption { get; } = new AppearanceObject();
        public AppearanceObject BandPanel { get; } = new AppearanceObject();
        public AppearanceObject BandPanelBackground { get; } = new AppearanceObject();
        public AppearanceObject HeaderPanelBackground { get; } = new AppearanceObject();
    }

    public class GridOptionsBehavior
    {
        internal Action Changed; bool editable = true, readOnly;
        public bool AllowAddRows { get; set; }
        public bool AllowDeleteRows { get; set; }
        public bool AllowFixedGroups { get; set; }
        public bool AllowIncrementalSearch { get; set; }
        public bool AutoExpandAllGroups { get; set; }
        public bool AutoPopulateColumns { get; set; } = true;
        public bool AutoSelectAllInEditor { get; set; } = true;
        public bool KeepGroupExpandedOnSorting { get; set; } = true;
        public bool Editable { get => editable; set { editable = value; Changed?.Invoke(); } }
        public bool ReadOnly { get => readOnly; set { readOnly = value; Changed?.Invoke(); } }
    }

    public class GridOptionsCustomization
    {
        public bool AllowFilter { get; set; } = true;
        public bool AllowGroup { get; set; } = true;
        public bool AllowQuickHideColumns { get; set; } = true;
        public bool AllowSort { get; set; } = true;
        public bool AllowColumnMoving { get; set; } = true;
        public bool AllowColumnResizing { get; set; } = true;
    }

    public class GridOptionsDetail { public bool ShowDetailTabs { get; set; } = true; public bool EnableMasterViewMode { get; set; } = true; }
    public class GridOptionsHint { public bool ShowColumnHeaderHints { get; set; } = true; public bool ShowCellHints { get; set; } = true; }
    public class OptionsColumnLayout { public bool AddNewColumns { get; set; } = true; public bool RemoveOldColumns { get; set; } = true; public bool StoreAppearance { get; set; } }
    public class GridOptionsLayout { public OptionsColumnLayout Columns { get; } = new OptionsColumnLayout(); public bool StoreAppearance { get; set; } }
    public class GridOptionsMenu { public bool EnableColumnMenu { get; set; } = true; public bool EnableFooterMenu { get; set; } = true; public bool EnableGroupPanelMenu { get; set; } = true; public bool ShowGroupSortSummaryItems { get; set; } = true; }
    public class GridOptionsNavigation { public bool AutoMoveRowFocus { get; set; } = true; public bool EnterMoveNextColumn { get; set; } public bool UseTabKey { get; set; } = true; public bool AutoFocusNewRow { get; set; } }
    public class GridOptionsPrint
    {
        public bool AutoWidth { get; set; } = true;
        public bool EnableAppearanceEvenRow { get; set; }
        public bool EnableAppearanceOddRow { get; set; }
        public bool ExpandAllDetails { get; set; }
        public bool ExpandAllGroups { get; set; } = true;
        public bool PrintDetails { get; set; }
        public bool PrintFilterInfo { get; set; }
        public bool PrintFooter { get; set; } = true;
        public bool PrintGroupFooter { get; set; } = true;
        public bool PrintHeader { get; set; } = true;
        public bool PrintHorzLines { get; set; } = true;
        public bool PrintPreview { get; set; }
        public bool PrintVertLines { get; set; } = true;
        public bool UsePrintStyles { get; set; } = true;
    }
    public class GridOptionsSelection
    {
        internal Action Changed; bool multi;
        public bool EnableAppearanceFocusedCell { get; set; } = true;
        public bool EnableAppearanceFocusedRow { get; set; } = true;
        public bool EnableAppearanceHideSelection { get; set; } = true;
        public bool InvertSelection { get; set; }
        public bool MultiSelect { get => multi; set { multi = value; Changed?.Invoke(); } }
    }
    public class GridOptionsView
    {
        internal Action Changed;
        bool footer, groupPanel = true, indicator = true, even, odd, autoWidth = true;
        DefaultBoolean hLines, vLines;
        void Set(ref bool f, bool v) { f = v; Changed?.Invoke(); }
        public bool ColumnAutoWidth { get => autoWidth; set => Set(ref autoWidth, value); }
        public bool EnableAppearanceEvenRow { get => even; set => Set(ref even, value); }
        public bool EnableAppearanceOddRow { get => odd; set => Set(ref odd, value); }
        public bool RowAutoHeight { get; set; }
        public bool ShowAutoFilterRow { get; set; }
        public bool ShowDetailButtons { get; set; } = true;
        public bool ShowFooter { get => footer; set => Set(ref footer, value); }
        public bool ShowGroupExpandCollapseButtons { get; set; } = true;
        public bool ShowGroupPanel { get => groupPanel; set => Set(ref groupPanel, value); }
        // Lines show unless set to False.
        public DefaultBoolean ShowHorizontalLines { get => hLines; set { hLines = value; Changed?.Invoke(); } }
        public DefaultBoolean ShowVerticalLines { get => vLines; set { vLines = value; Changed?.Invoke(); } }
        public bool ShowIndicator { get => indicator; set => Set(ref indicator, value); }
        public bool ShowColumnHeaders { get; set; } = true;
        public bool ShowGroupedColumns { get; set; }
        public bool ShowHorzLines { get => hLines != DefaultBoolean.False; set => ShowHorizontalLines = value ? DefaultBoolean.True : DefaultBoolean.False; }
        internal bool ShowVertLines => vLines != DefaultBoolean.False;
        public bool ShowFilterPanel { get; set; } = true;
        public bool AllowCellMerge { get; set; }
        public DevExpress.XtraEditors.Controls.FilterButtonShowMode HeaderFilterButtonShowMode { get; set; }
        public bool ShowPreview { get; set; }
        public ShowFilterPanelMode ShowFilterPanelMode { get; set; }
        public NewItemRowPosition NewItemRowPosition { get; set; }
    }

    public class RowCellStyleEventArgs : EventArgs
    {
        public RowCellStyleEventArgs(int rowHandle, GridColumn column, AppearanceObject appearance) { RowHandle = rowHandle; Column = column; Appearance = appearance; }
        public int RowHandle { get; }
        public GridColumn Column { get; }
        public AppearanceObject Appearance { get; }
        public string CellValue => null;
    }
    public delegate void RowCellStyleEventHandler(object sender, RowCellStyleEventArgs e);

    public class FooterCellCustomDrawEventArgs : EventArgs
    {
        public FooterCellCustomDrawEventArgs(GridColumn column, AppearanceObject appearance) { Column = column; Appearance = appearance; }
        public GridColumn Column { get; }
        public AppearanceObject Appearance { get; }
        public bool Handled { get; set; }
    }
    public delegate void FooterCellCustomDrawEventHandler(object sender, FooterCellCustomDrawEventArgs e);

    public class CustomMasterRowEventArgs : EventArgs
    {
        public CustomMasterRowEventArgs(int rowHandle, int relationIndex) { RowHandle = rowHandle; RelationIndex = relationIndex; }
        public int RowHandle { get; }
        public int RelationIndex { get; }
    }
    public delegate void CustomMasterRowEventHandler(object sender, CustomMasterRowEventArgs e);

    public class CalcPreviewTextEventArgs : EventArgs
    {
        public CalcPreviewTextEventArgs(int rowHandle, object row) { RowHandle = rowHandle; Row = row; }
        public int RowHandle { get; }
        public object Row { get; }
        public string PreviewText { get; set; } = "";
    }
    public delegate void CalcPreviewTextEventHandler(object sender, CalcPreviewTextEventArgs e);

    public class GridView : ColumnView
    {
        public GridView()
        {
            OptionsView.Changed = ApplyStyles; OptionsSelection.Changed = ApplyStyles; OptionsBehavior.Changed = Rebuild;
            Formatting += (e, h, c) =>
            {
                var a = new AppearanceObject();
                RowCellStyle?.Invoke(this, new RowCellStyleEventArgs(h, c, a));
                Style(e.CellStyle, a);
            };
            FooterCell += (c, a) => { a.Assign(Appearance.FooterPanel); CustomDrawFooterCell?.Invoke(this, new FooterCellCustomDrawEventArgs(c, a)); };
        }
        public GridOptionsBehavior OptionsBehavior { get; } = new GridOptionsBehavior();
        public GridOptionsCustomization OptionsCustomization { get; } = new GridOptionsCustomization();
        public GridOptionsDetail OptionsDetail { get; } = new GridOptionsDetail();
        public GridOptionsHint OptionsHint { get; } = new GridOptionsHint();
        public GridOptionsLayout OptionsLayout { get; } = new GridOptionsLayout();
        public GridOptionsMenu OptionsMenu { get; } = new GridOptionsMenu();
        // the layout the user arranged (each column's place, width, visibility, grouping and sort), kept in an XML file
        public void SaveLayoutToXml(string xmlFile) =>
            new System.Xml.Linq.XElement("Layout", Columns.Select(c => new System.Xml.Linq.XElement("Column",
                new System.Xml.Linq.XAttribute("FieldName", c.FieldName ?? ""), new System.Xml.Linq.XAttribute("Visible", c.Visible),
                new System.Xml.Linq.XAttribute("VisibleIndex", c.VisibleIndex), new System.Xml.Linq.XAttribute("Width", c.Width),
                new System.Xml.Linq.XAttribute("GroupIndex", c.GroupIndex), new System.Xml.Linq.XAttribute("SortOrder", c.SortOrder)))).Save(xmlFile);
        public void RestoreLayoutFromXml(string xmlFile)
        {
            foreach (var e in System.Xml.Linq.XElement.Load(xmlFile).Elements("Column"))
            {
                var c = Columns.ColumnByFieldName((string)e.Attribute("FieldName"));
                if (c == null) continue;
                c.Width = (int)e.Attribute("Width");
                c.GroupIndex = (int)e.Attribute("GroupIndex");
                c.SortOrder = (ColumnSortOrder)Enum.Parse(typeof(ColumnSortOrder), (string)e.Attribute("SortOrder"));
                c.Visible = (bool)e.Attribute("Visible");
                if (c.Visible) c.VisibleIndex = (int)e.Attribute("VisibleIndex");
            }
        }
        public GridOptionsNavigation OptionsNavigation { get; } = new GridOptionsNavigation();
        public GridOptionsPrint OptionsPrint { get; } = new GridOptionsPrint();
        public GridOptionsSelection OptionsSelection { get; } = new GridOptionsSelection();
        public GridOptionsView OptionsView { get; } = new GridOptionsView();
        public object Images { get; set; }
        public GridSummaryItemCollection GroupSummary { get; } = new GridSummaryItemCollection();
        public GroupFooterShowMode GroupFooterShowMode { get; set; }
        public DrawFocusRectStyle FocusRectStyle { get; set; }
        public ShowButtonModeEnum ShowButtonMode { get; set; }
        public ScrollVisibility HorzScrollVisibility { get; set; } = ScrollVisibility.Auto;
        public ScrollVisibility VertScrollVisibility { get; set; } = ScrollVisibility.Auto;
        public string GroupPanelText { get; set; } = "";
        public string ViewCaption { get; set; } = "";
        public int GroupRowHeight { get; set; }
        public int RowHeight { get; set; }
        public int BestFitMaxRowCount { get; set; } = -1;
        // The designers set it before SortInfo: the first columns sorted on become the groups.
        int gruposPedidos;
        public int GroupCount
        {
            get => Columns.Count(c => c.GroupIndex >= 0);
            set { gruposPedidos = value; var bind = SortInfo.Changed; SortInfo.Changed = () => { for (int i = 0; i < Math.Min(gruposPedidos, SortInfo.Count); i++) SortInfo[i].Column.GroupIndex = i; bind?.Invoke(); }; SortInfo.Changed(); }
        }
        public bool IsGroupRow(int rowHandle) => rowHandle < 0 && rowHandle != GridControl.InvalidRowHandle && rowHandle != GridControl.NewItemRowHandle;
        public bool IsDataRow(int rowHandle) => IsValidRowHandle(rowHandle);
        public int GetRowLevel(int rowHandle) => IsGroupRow(rowHandle) ? -rowHandle - 1 : GroupCount;
        public object GetGroupRowValue(int rowHandle) => null;
        public void ExpandAllGroups() { }
        public void CollapseAllGroups() { }
        public void ClearGrouping() { foreach (var c in Columns.Where(c => c.GroupIndex >= 0).ToList()) c.GroupIndex = -1; }
        public event RowCellStyleEventHandler RowCellStyle;
        public event FooterCellCustomDrawEventHandler CustomDrawFooterCell;
        public event CustomMasterRowEventHandler MasterRowCollapsed, MasterRowExpanded;
        public event CalcPreviewTextEventHandler CalcPreviewText;
        internal override bool Editable => OptionsBehavior.Editable && !OptionsBehavior.ReadOnly;

        internal override void ApplyStyles()
        {
            grid.MultiSelect = OptionsSelection.MultiSelect;
            grid.RowHeadersVisible = OptionsView.ShowIndicator;
            grid.AutoSizeColumnsMode = OptionsView.ColumnAutoWidth ? DataGridViewAutoSizeColumnsMode.Fill : DataGridViewAutoSizeColumnsMode.None;
            grid.CellBorderStyle = OptionsView.ShowHorzLines && OptionsView.ShowVertLines ? DataGridViewCellBorderStyle.Single
                : OptionsView.ShowHorzLines ? DataGridViewCellBorderStyle.SingleHorizontal : OptionsView.ShowVertLines ? DataGridViewCellBorderStyle.SingleVertical : DataGridViewCellBorderStyle.None;
            Style(grid.DefaultCellStyle, Appearance.Row);
            grid.AlternatingRowsDefaultCellStyle = new DataGridViewCellStyle();
            if (OptionsView.EnableAppearanceOddRow) Style(grid.AlternatingRowsDefaultCellStyle, Appearance.OddRow);
            if (OptionsView.EnableAppearanceEvenRow) Style(grid.RowsDefaultCellStyle, Appearance.EvenRow);
            var f = OptionsSelection.EnableAppearanceFocusedRow ? Appearance.FocusedRow : Appearance.Row;
            if (f.Options.UseBackColor && !f.BackColor.IsEmpty) grid.DefaultCellStyle.SelectionBackColor = f.BackColor;
            if (f.Options.UseForeColor && !f.ForeColor.IsEmpty) grid.DefaultCellStyle.SelectionForeColor = f.ForeColor;
            grid.EnableHeadersVisualStyles = !Appearance.HeaderPanel.Options.UseBackColor;
            Style(grid.ColumnHeadersDefaultCellStyle, Appearance.HeaderPanel);
            FooterShown = new Footer { Show = OptionsView.ShowFooter, Group = OptionsView.ShowGroupPanel && GroupCount > 0, Text = string.Join(" > ", Columns.Where(c => c.GroupIndex >= 0).OrderBy(c => c.GroupIndex).Select(c => c.Caption)) };
        }
    }
}

namespace DevExpress.XtraGrid.Views.BandedGrid
{
    public class GridBand
    {
        public GridBand() { Columns.Added = c => c.OwnerBand = this; }
        public string Name { get; set; } = "";
        public string Caption { get; set; } = "";
        public int VisibleIndex { get; set; }
        public bool Visible { get; set; } = true;
        public int Width { get; set; } = 75;
        public int MinWidth { get; set; } = 20;
        public object Tag { get; set; }
        public OptionsBand OptionsBand { get; } = new OptionsBand();
        public AppearanceObject AppearanceHeader { get; } = new AppearanceObject();
        public DxCollection<BandedGridColumn> Columns { get; } = new DxCollection<BandedGridColumn>();
        public DxCollection<GridBand> Children { get; } = new DxCollection<GridBand>();
        internal IEnumerable<GridBand> All => new[] { this }.Concat(Children.SelectMany(c => c.All));
    }

    public class OptionsBand
    {
        public bool ShowCaption { get; set; } = true;
        public bool AllowMove { get; set; } = true;
        public bool AllowSize { get; set; } = true;
        public bool FixedWidth { get; set; }
    }

    public class BandedGridColumn : GridColumn
    {
        public GridBand OwnerBand { get; set; }
        public int RowIndex { get; set; }
        public int ColVIndex { get; set; }
        public bool AutoFillDown { get; set; }
    }

    // The bands' columns in band order, each header naming its band.
    public class BandedGridView : GridView
    {
        public BandedGridView() { Bands.Added = b => Rebuild(); }
        public DxCollection<GridBand> Bands { get; } = new DxCollection<GridBand>();
        public int ColumnPanelRowHeight { get; set; } = -1;
        public int BandPanelRowHeight { get; set; } = -1;
        internal override IEnumerable<GridColumn> Shown
        {
            get
            {
                var bands = Bands.Where(b => b.Visible).OrderBy(b => b.VisibleIndex).SelectMany(b => b.All).ToList();
                var inBands = bands.SelectMany(b => b.Columns.Where(c => c.Visible).OrderBy(c => c.RowIndex).ThenBy(c => c.VisibleIndex)).Cast<GridColumn>().ToList();
                return inBands.Count > 0 ? inBands.Concat(base.Shown.Where(c => !(c is BandedGridColumn bc) || bc.OwnerBand == null)) : base.Shown;
            }
        }
    }

    public class AdvBandedGridView : BandedGridView { }
}

namespace DevExpress.XtraGrid.Blending
{
    // Alpha blending of the grid's parts: the grid here draws them opaque.
    public class XtraGridBlending : Component
    {
        public XtraGridBlending() { }
        public XtraGridBlending(IContainer container) { container.Add(this); }
        public GridControl GridControl { get; set; }
    }
}

namespace DevExpress.XtraGrid.Export
{
    public class GridViewExportLink
    {
        readonly ColumnView view; readonly XtraExport.ExportXlsProvider provider;
        internal GridViewExportLink(ColumnView view, XtraExport.ExportXlsProvider provider) { this.view = view; this.provider = provider; }
        public bool ExportCellsAsDisplayText { get; set; } = true;
        public void ExportTo(bool dataOnly) => view.ExportToXls(provider.FileName);
    }
}

namespace DevExpress.XtraExport
{
    public class ExportXlsProvider
    {
        public ExportXlsProvider(string fileName) { FileName = fileName; }
        public string FileName { get; }
    }
}
