// Stands in for DevExpress (DevExpress.XtraGrid): a GridControl shows the rows of its DataSource through
// its MainView, a DataGridView inside with the view's columns; the view answers for its rows by row
// handle (the row's place in the shown order), keeps the focused row and raises the grid's events.
using System;
using System.Collections;
using System.ComponentModel;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid
{
    public class GridControl : UserControl, ISupportInitialize
    {
        public const int InvalidRowHandle = -2147483648;
        object source; string member = ""; BaseView main;
        public DxCollection<BaseView> ViewCollection { get; } = new DxCollection<BaseView>();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public object DataSource { get => source; set { source = value; main?.Bind(); } }
        public string DataMember { get => member; set { member = value ?? ""; main?.Bind(); } }
        public BaseView MainView
        {
            get => main;
            set
            {
                main = value; Controls.Clear();
                if (value == null) return;
                value.GridControl = this;
                if (!ViewCollection.Contains(value)) ViewCollection.Add(value);
                Controls.Add(value.Host);
                value.Bind();
            }
        }
        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace DevExpress.XtraGrid.Columns
{
    public class GridColumn
    {
        int visibleIndex = -1; string caption, field = "";
        internal ColumnView View;
        public string Name { get; set; } = "";
        public FormatInfo DisplayFormat { get; } = new FormatInfo();
        public int Width { get; set; } = 75;
        public string FieldName { get => field; set { field = value ?? ""; View?.Rebuild(); } }
        public string Caption { get => caption ?? field; set { caption = value; View?.Rebuild(); } }
        public int VisibleIndex { get => visibleIndex; set { visibleIndex = value < 0 ? -1 : value; View?.Rebuild(); } }
        public bool Visible
        {
            get => visibleIndex >= 0;
            set { if (value != Visible) VisibleIndex = value ? (View == null ? 0 : View.Columns.Max(c => c.visibleIndex) + 1) : -1; }
        }
    }

    public class GridColumnCollection : DxCollection<GridColumn>
    {
        public GridColumn this[string fieldName] => this.FirstOrDefault(c => c.FieldName == fieldName);
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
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

    public abstract class BaseView : Component, ISupportInitialize
    {
        public string Name { get; set; } = "";
        public GridControl GridControl { get; set; }
        internal abstract Control Host { get; }
        internal abstract void Bind();
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class ColumnView : BaseView
    {
        readonly DataGridView grid = new DataGridView
        {
            Dock = DockStyle.Fill, AutoGenerateColumns = false, AllowUserToAddRows = false, AllowUserToDeleteRows = false,
            SelectionMode = DataGridViewSelectionMode.FullRowSelect, MultiSelect = false, BackgroundColor = System.Drawing.SystemColors.Window
        };
        int focused = GridControl.InvalidRowHandle;
        bool building;

        public ColumnView()
        {
            Columns.Added = c => { c.View = this; Rebuild(); };
            grid.CurrentCellChanged += (s, e) => { if (!building && grid.CurrentCell != null) Focus(grid.CurrentCell.RowIndex); };
            grid.CellValueChanged += (s, e) =>
            {
                if (!building && e.RowIndex >= 0 && e.ColumnIndex >= 0)
                    CellValueChanged?.Invoke(this, new CellValueChangedEventArgs(e.RowIndex, (GridColumn)grid.Columns[e.ColumnIndex].Tag, grid[e.ColumnIndex, e.RowIndex].Value));
            };
            grid.Click += (s, e) => Click?.Invoke(this, e);
            grid.DoubleClick += (s, e) => DoubleClick?.Invoke(this, e);
            grid.KeyDown += (s, e) => KeyDown?.Invoke(this, e);
        }

        public GridColumnCollection Columns { get; } = new GridColumnCollection();
        public event FocusedRowChangedEventHandler FocusedRowChanged;
        public event CellValueChangedEventHandler CellValueChanged;
        public event EventHandler Click, DoubleClick;
        public event KeyEventHandler KeyDown;

        internal override Control Host => grid;
        IList List => GridControl?.DataSource == null ? null : ListBindingHelper.GetList(GridControl.DataSource, GridControl.DataMember) as IList;
        public int RowCount => List?.Count ?? 0;
        bool Valid(int rowHandle) => rowHandle >= 0 && rowHandle < RowCount;

        internal override void Bind()
        {
            building = true;
            grid.DataSource = List;
            building = false;
            if (Columns.Count == 0 && List != null)
                foreach (PropertyDescriptor p in ListBindingHelper.GetListItemProperties(List))
                    Columns.Add(new GridColumn { FieldName = p.Name, Name = "col" + p.Name, VisibleIndex = Columns.Count });
            Rebuild();
            Focus(RowCount > 0 ? 0 : GridControl.InvalidRowHandle);
        }

        internal void Rebuild()
        {
            building = true;
            grid.Columns.Clear();
            foreach (var c in Columns.Where(c => c.Visible).OrderBy(c => c.VisibleIndex))
            {
                var dc = new DataGridViewTextBoxColumn { DataPropertyName = c.FieldName, HeaderText = c.Caption, Name = c.Name, Tag = c, Width = c.Width };
                dc.DefaultCellStyle.Format = c.DisplayFormat.FormatString;
                grid.Columns.Add(dc);
            }
            building = false;
            Show(focused);
        }

        void Show(int rowHandle)
        {
            if (!Valid(rowHandle) || rowHandle >= grid.Rows.Count || grid.Columns.Count == 0) return;
            building = true;
            var ci = grid.CurrentCell?.ColumnIndex ?? 0;
            try { grid.CurrentCell = grid.Rows[rowHandle].Cells[ci < grid.Columns.Count ? ci : 0]; } catch (InvalidOperationException) { }
            building = false;
        }

        void Focus(int rowHandle)
        {
            if (rowHandle == focused) return;
            var prev = focused; focused = rowHandle;
            FocusedRowChanged?.Invoke(this, new FocusedRowChangedEventArgs(prev, rowHandle));
        }

        public int FocusedRowHandle
        {
            get => Valid(focused) ? focused : RowCount > 0 ? 0 : GridControl.InvalidRowHandle;
            set { if (!Valid(value)) return; Show(value); Focus(value); }
        }

        public object GetRow(int rowHandle) => Valid(rowHandle) ? List[rowHandle] : null;
        public DataRow GetDataRow(int rowHandle) => (GetRow(rowHandle) as DataRowView)?.Row;
        public DataRow GetFocusedDataRow() => GetDataRow(FocusedRowHandle);
        public GridColumn ColumnByFieldName(string fieldName) => Columns[fieldName];

        PropertyDescriptor Field(string fieldName) => ListBindingHelper.GetListItemProperties(List).Find(fieldName, true);

        public object GetRowCellValue(int rowHandle, string fieldName)
        {
            var row = GetRow(rowHandle);
            return row == null ? null : Field(fieldName)?.GetValue(row);
        }
        public object GetRowCellValue(int rowHandle, GridColumn column) => GetRowCellValue(rowHandle, column.FieldName);
        public object GetFocusedRowCellValue(string fieldName) => GetRowCellValue(FocusedRowHandle, fieldName);
        public object GetFocusedRowCellValue(GridColumn column) => GetRowCellValue(FocusedRowHandle, column.FieldName);

        public void SetRowCellValue(int rowHandle, string fieldName, object value)
        {
            var row = GetRow(rowHandle); var p = row == null ? null : Field(fieldName);
            if (p == null) return;
            if (row is DataRowView drv) drv.Row[fieldName] = value ?? DBNull.Value; else p.SetValue(row, value);
            if (rowHandle < grid.Rows.Count) grid.InvalidateRow(rowHandle);
            CellValueChanged?.Invoke(this, new CellValueChangedEventArgs(rowHandle, Columns[fieldName], value));
        }
        public void SetRowCellValue(int rowHandle, GridColumn column, object value) => SetRowCellValue(rowHandle, column.FieldName, value);

        public int[] GetSelectedRows()
        {
            var rows = grid.SelectedRows.Cast<DataGridViewRow>().Select(r => r.Index).OrderBy(i => i).ToArray();
            return rows.Length > 0 ? rows : Valid(focused) ? new[] { focused } : new int[0];
        }
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public class GridView : ColumnView { }
}
