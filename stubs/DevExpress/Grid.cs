// Stand-in for DevExpress WinForms (XtraGrid): GridControl shows the rows of its DataSource through a DataGridView; GridView gives the code rows, cells, focus, selection, editing, export and events.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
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

namespace DevExpress.Data
{
    public enum ColumnSortOrder { None, Ascending, Descending }
    public enum UnboundColumnType { Bound, Integer, Decimal, DateTime, String, Boolean, Object }
    public class RowDeletedEventArgs : EventArgs
    {
        public int RowHandle { get; }
        public object Row { get; }
        public RowDeletedEventArgs(int rowHandle, object row) { RowHandle = rowHandle; Row = row; }
    }
    public class SelectionChangedEventArgs : EventArgs { }
}

namespace DevExpress.XtraGrid
{
    public enum ColumnSortMode { Default, Value, DisplayText, Custom }
    public enum ColumnFilterMode { Value, DisplayText }

    public class GridLevelNode
    {
        public string RelationName { get; set; }
        public GridLevelNodeCollection Nodes { get; } = new GridLevelNodeCollection();
    }
    public class GridLevelNodeCollection : Collection<GridLevelNode>
    {
        public void AddRange(GridLevelNode[] nodes) { foreach (var n in nodes) Add(n); }
    }
    public class ViewRepositoryCollection : Collection<BaseView>
    {
        public void AddRange(BaseView[] views) { foreach (var v in views) Add(v); }
    }
    public class RepositoryItemCollection : Collection<RepositoryItem>
    {
        public void AddRange(RepositoryItem[] items) { foreach (var i in items) Add(i); }
    }

    public class GridControl : UserControl, ISupportInitialize, XtraPrinting.IPrintable
    {
        internal const int NewItemRowHandle = int.MinValue + 1;
        internal const int InvalidRowHandle = int.MinValue;
        internal readonly DataGridView Grid = new DataGridView
        {
            Dock = DockStyle.Fill, AutoGenerateColumns = false, AllowUserToAddRows = false, AllowUserToDeleteRows = false,
            SelectionMode = DataGridViewSelectionMode.FullRowSelect, MultiSelect = false, RowHeadersWidth = 24,
            BackgroundColor = SystemColors.Window, BorderStyle = BorderStyle.None
        };
        internal readonly Label NewRowStrip = new Label { Dock = DockStyle.Top, Height = 22, Visible = false, TextAlign = ContentAlignment.MiddleLeft, ForeColor = Color.Blue, Cursor = Cursors.Hand };
        readonly ControlNavigator navigator;
        BaseView mainView; object dataSource;
        public GridControl()
        {
            navigator = new ControlNavigator(t => (MainView as GridView)?.NavigatorAction(t)) { Visible = false };
            Controls.Add(Grid); Controls.Add(NewRowStrip); Controls.Add(navigator);
            Grid.Click += (s, e) => OnClick(e);
            Grid.DoubleClick += (s, e) => OnDoubleClick(e);
            Grid.KeyDown += (s, e) => { ProcessGridKey?.Invoke(this, e); if (!e.Handled) OnKeyDown(e); };
            NewRowStrip.Click += (s, e) => (MainView as GridView)?.NewItemRowClicked();
        }
        public BaseView MainView { get => mainView; set { mainView = value; if (value != null) value.GridControl = this; } }
        public BaseView FocusedView => mainView;
        public ViewRepositoryCollection ViewCollection { get; } = new ViewRepositoryCollection();
        public RepositoryItemCollection RepositoryItems { get; } = new RepositoryItemCollection();
        public GridLevelNode LevelTree { get; } = new GridLevelNode();
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public ControlNavigator EmbeddedNavigator => navigator;
        public bool UseEmbeddedNavigator { get => navigator.Visible; set => navigator.Visible = value; }
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel(null);
        public object MenuManager { get; set; }
        public event KeyEventHandler ProcessGridKey;
        public object DataSource { get => dataSource; set { dataSource = value; (mainView as ColumnView)?.Bind(); } }
        public string DataMember { get; set; }
        public void BeginInit() { }
        public void EndInit() { (mainView as ColumnView)?.Bind(); }
        public void ExportToXlsx(string filePath) => (mainView as GridView)?.ExportToXlsx(filePath);
        public void ExportToXlsx(string filePath, XtraPrinting.XlsxExportOptionsEx options) => (mainView as GridView)?.Export(filePath, "xlsx", options);
        public void ExportToXls(string filePath) => (mainView as GridView)?.Export(filePath, "xls", null);
        public void ExportToPdf(string filePath) => (mainView as GridView)?.ExportToPdf(filePath);
        public void ExportToCsv(string filePath) => (mainView as GridView)?.ExportToCsv(filePath);
    }
}

namespace DevExpress.XtraGrid.Columns
{
    public class OptionsColumn
    {
        public bool ReadOnly { get; set; }
        public DefaultBoolean AllowSort { get; set; }
    }
    public class OptionsColumnEditForm
    {
        public string Caption { get; set; }
        public bool Visible { get; set; } = true;
        public DefaultBoolean UseEditorColRowSpan { get; set; }
    }
    public class OptionsColumnFilter
    {
        public bool FilterBySortField { get; set; }
    }

    public class GridColumn : Component
    {
        internal ColumnView View;
        string caption, fieldName = ""; int visibleIndex = -1, width = 75; RepositoryItem edit;
        ColumnSortOrder sort;
        public string Name { get; set; }
        public string FieldName { get => fieldName; set { fieldName = value ?? ""; Changed(); } }
        public string Caption { get => string.IsNullOrEmpty(caption) ? fieldName : caption; set { caption = value; Changed(); } }
        public bool Visible { get => visibleIndex >= 0; set { if (value != Visible) { visibleIndex = value ? (View?.Columns.Where(c => c.Visible).Select(c => c.visibleIndex + 1).DefaultIfEmpty(0).Max() ?? 0) : -1; Changed(); } } }
        public int VisibleIndex { get => visibleIndex; set { visibleIndex = value < 0 ? -1 : value; Changed(); } }
        public int Width { get => width; set { width = value; Changed(); } }
        public int VisibleWidth => Visible ? width : 0;
        public RepositoryItem ColumnEdit { get => edit; set { edit = value; Changed(); } }
        public OptionsColumn OptionsColumn { get; } = new OptionsColumn();
        public OptionsColumnEditForm OptionsEditForm { get; } = new OptionsColumnEditForm();
        public OptionsColumnFilter OptionsFilter { get; } = new OptionsColumnFilter();
        public FormatInfo DisplayFormat { get; } = new FormatInfo();
        public AppearanceObject AppearanceCell { get; } = new AppearanceObject();
        public ColumnSortMode SortMode { get; set; }
        public ColumnFilterMode FilterMode { get; set; }
        public UnboundColumnType UnboundType { get; set; }
        internal ColumnSortOrder SortOrder { get => sort; set { sort = value; View?.ApplySort(); } }
        internal int Order => visibleIndex;
        void Changed() => View?.LayoutChanged();
    }

    public class GridColumnCollection : Collection<GridColumn>
    {
        readonly ColumnView view;
        internal GridColumnCollection(ColumnView v) { view = v; }
        public GridColumn this[string fieldName] => this.FirstOrDefault(c => string.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)) ?? this.FirstOrDefault(c => c.Name == fieldName);
        public void AddRange(GridColumn[] columns) { foreach (var c in columns) Items.Add(Bind(c)); view.LayoutChanged(); }
        GridColumn Bind(GridColumn c) { c.View = view; return c; }
        protected override void InsertItem(int index, GridColumn item) { base.InsertItem(index, Bind(item)); view.LayoutChanged(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); view.LayoutChanged(); }
        protected override void ClearItems() { base.ClearItems(); view.LayoutChanged(); }
    }

    public class GridColumnSortInfo
    {
        public GridColumn Column { get; set; }
        internal ColumnSortOrder SortOrder { get; set; }
        public GridColumnSortInfo() { }
        public GridColumnSortInfo(GridColumn column, ColumnSortOrder sortOrder) { Column = column; SortOrder = sortOrder; }
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    public enum ScrollVisibility { Never, Always, Auto }

    public class RowObjectEventArgs : EventArgs
    {
        public int RowHandle { get; }
        public object Row { get; }
        public RowObjectEventArgs(int rowHandle, object row) { RowHandle = rowHandle; Row = row; }
    }
    public class ValidateRowEventArgs : RowObjectEventArgs
    {
        public ValidateRowEventArgs(int rowHandle, object row) : base(rowHandle, row) { }
        public bool Valid { get; set; } = true;
        public string ErrorText { get; set; } = "";
    }
    public class CustomColumnDisplayTextEventArgs : EventArgs
    {
        public GridColumn Column { get; internal set; }
        public object Value { get; internal set; }
        public string DisplayText { get; set; }
        public int ListSourceRowIndex { get; internal set; }
    }
    public class CellValueChangedEventArgs : EventArgs
    {
        public int RowHandle { get; }
        public GridColumn Column { get; }
        public object Value { get; }
        public CellValueChangedEventArgs(int rowHandle, GridColumn column, object value) { RowHandle = rowHandle; Column = column; Value = value; }
    }
    public class RowCellCustomDrawEventArgs : EventArgs
    {
        public Utils.Drawing.GraphicsCache Cache { get; internal set; }
        public Rectangle Bounds { get; internal set; }
        public GridColumn Column { get; internal set; }
        public AppearanceObject Appearance { get; internal set; }
        public string DisplayText { get; set; }
        public object CellValue { get; internal set; }
        public object Cell { get; internal set; }
        public bool Handled { get; set; }
        public int RowHandle { get; internal set; }
    }

    public abstract class BaseView : Component, ISupportInitialize
    {
        GridControl grid;
        internal bool initializing;
        public string Name { get; set; }
        public GridControl GridControl { get => grid; set { if (grid == value) return; grid = value; if (value != null) { if (value.MainView != this) value.MainView = this; Attach(value); } } }
        internal abstract void Attach(GridControl g);
        public void BeginInit() { initializing = true; }
        public void EndInit() { initializing = false; LayoutChanged(); }
        internal abstract void LayoutChanged();
    }

    /// Rows of the bound list in view order; handles are their positions.
    public abstract class ColumnView : BaseView
    {
        internal readonly BindingSource Source = new BindingSource();
        internal object Pending;
        readonly Dictionary<object, Dictionary<string, object>> unbound = new Dictionary<object, Dictionary<string, object>>();
        public GridColumnCollection Columns { get; }
        protected ColumnView() { Columns = new GridColumnCollection(this); }
        public event EventHandler<CustomColumnDisplayTextEventArgs> CustomColumnDisplayText;

        internal void Bind()
        {
            var g = GridControl; if (g == null) return;
            Pending = null;
            object src = g.DataSource;
            if (src is DataTable t) src = new DataView(t);
            else if (src is DataSet ds && !string.IsNullOrEmpty(g.DataMember) && ds.Tables.Contains(g.DataMember)) src = new DataView(ds.Tables[g.DataMember]);
            Source.DataSource = null;
            Source.DataMember = "";
            Source.DataSource = src;
            if (Columns.Count == 0 && src != null)
            {
                int i = 0;
                foreach (PropertyDescriptor p in Source.GetItemProperties(null))
                    Columns.AddRange(new[] { new GridColumn { FieldName = p.Name, Name = "col" + p.Name, VisibleIndex = i++ } });
            }
            ApplySort();
            LayoutChanged();
        }
        internal void ApplySort()
        {
            if (!Source.SupportsSorting) return;
            var s = string.Join(",", Columns.Where(c => c.SortOrder != ColumnSortOrder.None && c.FieldName.Length > 0).Select(c => "[" + c.FieldName + "]" + (c.SortOrder == ColumnSortOrder.Descending ? " DESC" : "")));
            try { if (Source.DataSource != null && (Source.Sort ?? "") != s) Source.Sort = s.Length == 0 ? null : s; } catch (Exception) { }
        }
        public int DataRowCount => Source.DataSource == null ? 0 : Source.Count - (Pending != null ? 1 : 0);
        public int RowCount => DataRowCount;

        public object GetRow(int rowHandle)
        {
            if (rowHandle == GridControl.NewItemRowHandle) return Pending;
            return rowHandle >= 0 && rowHandle < DataRowCount ? Source[rowHandle] : null;
        }
        public DataRow GetDataRow(int rowHandle) => (GetRow(rowHandle) as DataRowView)?.Row;
        public object GetRowCellValue(int rowHandle, string fieldName) => Cell(GetRow(rowHandle), fieldName);
        public object GetRowCellValue(int rowHandle, GridColumn column) => column == null ? null : Cell(GetRow(rowHandle), column.FieldName);
        internal object Cell(object row, string field)
        {
            if (row == null || string.IsNullOrEmpty(field)) return null;
            if (row is DataRowView v) { if (v.DataView.Table.Columns.Contains(field)) return v[field]; }
            else if (row is DataRow r) { if (r.Table.Columns.Contains(field)) return r[field]; }
            else { var p = TypeDescriptor.GetProperties(row).Find(field, true); if (p != null) return p.GetValue(row); }
            return unbound.TryGetValue(row, out var d) && d.TryGetValue(field, out var x) ? x : null;
        }
        internal void SetCell(object row, string field, object value)
        {
            if (row == null || string.IsNullOrEmpty(field)) return;
            if (row is DataRowView v && v.DataView.Table.Columns.Contains(field)) { v[field] = value ?? DBNull.Value; return; }
            if (!(row is DataRowView)) { var p = TypeDescriptor.GetProperties(row).Find(field, true); if (p != null && !p.IsReadOnly) { p.SetValue(row, value); return; } }
            if (!unbound.TryGetValue(row, out var d)) unbound[row] = d = new Dictionary<string, object>();
            d[field] = value;
        }
        public object GetListSourceRowCellValue(int listSourceRowIndex, string fieldName)
        {
            var t = Table(); var l = t == null ? List() : null;
            int n = t?.Rows.Count ?? l?.Count ?? 0;
            return listSourceRowIndex >= 0 && listSourceRowIndex < n ? Cell(t != null ? t.Rows[listSourceRowIndex] : l[listSourceRowIndex], fieldName) : null;
        }
        public object GetListSourceRowCellValue(int listSourceRowIndex, GridColumn column) => GetListSourceRowCellValue(listSourceRowIndex, column?.FieldName);
        DataTable Table() { var s = GridControl?.DataSource; return s as DataTable ?? (s as DataView)?.Table ?? ((s as BindingSource)?.List as DataView)?.Table; }
        IList List() { var s = GridControl?.DataSource; return s is IListSource ls ? ls.GetList() : s as IList; }
        public int GetDataSourceRowIndex(int rowHandle)
        {
            var row = GetRow(rowHandle); if (row == null) return -1;
            var t = Table();
            if (t != null && row is DataRowView v) { int i = t.Rows.IndexOf(v.Row); return i < 0 && row == Pending ? t.Rows.Count : i; }
            return List()?.IndexOf(row) ?? -1;
        }
        public int GetRowHandle(int dataSourceIndex)
        {
            if (Pending != null && dataSourceIndex == DataRowCount) return GridControl.NewItemRowHandle;
            for (int h = 0; h < DataRowCount; h++) if (GetDataSourceRowIndex(h) == dataSourceIndex) return h;
            return GridControl.InvalidRowHandle;
        }
        public int GetFocusedDataSourceRowIndex() => GetDataSourceRowIndex(FocusedRowHandle);
        public abstract int FocusedRowHandle { get; set; }
        internal static string DefaultText(GridColumn c, object value) => c.DisplayFormat.FormatType != FormatType.None ? c.DisplayFormat.GetDisplayText(value)
                : c.ColumnEdit is RepositoryItemTextEdit te && te.DisplayFormat.FormatType != FormatType.None ? te.DisplayFormat.GetDisplayText(value)
                : c.ColumnEdit is RepositoryItemTextEdit me && (me.Mask.UseMaskAsDisplayFormat || me is RepositoryItemTimeEdit) && me.Mask.EditMask.Length > 0 && value is DateTime t ? t.ToString(me.Mask.EditMask)
                : value == null || value is DBNull ? "" : value is DateTime d && d.TimeOfDay == TimeSpan.Zero ? d.ToShortDateString() : Convert.ToString(value);
        internal string DisplayText(int rowHandle, GridColumn c, object value)
        {
            string text = DefaultText(c, value);
            if (CustomColumnDisplayText != null)
            {
                var e = new CustomColumnDisplayTextEventArgs { Column = c, Value = value, DisplayText = text, ListSourceRowIndex = GetDataSourceRowIndex(rowHandle) };
                CustomColumnDisplayText(this, e); text = e.DisplayText;
            }
            return text;
        }
        public string GetRowCellDisplayText(int rowHandle, GridColumn column) => column == null ? "" : DisplayText(rowHandle, column, GetRowCellValue(rowHandle, column));
        public string GetRowCellDisplayText(int rowHandle, string fieldName) => GetRowCellDisplayText(rowHandle, Columns[fieldName]);
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public enum GridEditingMode { Default, Inplace, EditForm, EditFormInplace, EditFormInplaceHideCurrentRow }
    public enum GridMultiSelectMode { RowSelect, CellSelect, CheckBoxRowSelect }
    public enum NewItemRowPosition { None, Top, Bottom }
    public enum DrawFocusRectStyle { None, CellFocus, RowFocus, RowFullFocus }

    public class GridOptionsBehavior
    {
        public bool Editable { get; set; } = true;
        public bool ReadOnly { get; set; }
        public DefaultBoolean AllowAddRows { get; set; }
        public DefaultBoolean AllowDeleteRows { get; set; }
        public GridEditingMode EditingMode { get; set; }
        public bool AllowPartialGroups { get; set; }
        public bool AllowFixedGroups { get; set; }
        public bool AlignGroupSummaryInGroupRow { get; set; }
    }
    public class GridOptionsSelection
    {
        public bool MultiSelect { get; set; }
        public GridMultiSelectMode MultiSelectMode { get; set; }
        public bool EnableAppearanceFocusedCell { get; set; } = true;
        public int CheckBoxSelectorColumnWidth { get; set; }
    }
    public class GridOptionsView
    {
        public bool ShowGroupPanel { get; set; } = true;
        public bool ColumnAutoWidth { get; set; } = true;
        public bool ShowFooter { get; set; }
        public NewItemRowPosition NewItemRowPosition { get; set; }
        public bool ShowGroupExpandCollapseButtons { get; set; } = true;
        public bool AllowCellMerge { get; set; }
    }
    public class GridOptionsEditForm
    {
        public int PopupEditFormWidth { get; set; } = 500;
        public int EditFormColumnCount { get; set; } = 3;
    }
    public class GridViewAppearances
    {
        public AppearanceObject TopNewRow { get; } = new AppearanceObject();
        public AppearanceObject HeaderPanel { get; } = new AppearanceObject();
        public AppearanceObject Row { get; } = new AppearanceObject();
        public AppearanceObject GroupRow { get; } = new AppearanceObject();
        public AppearanceObject FooterPanel { get; } = new AppearanceObject();
    }
    public class GridColumnSortInfoCollection : Collection<GridColumnSortInfo>
    {
        readonly ColumnView view;
        internal GridColumnSortInfoCollection(ColumnView v) { view = v; }
        public void AddRange(GridColumnSortInfo[] infos) { foreach (var i in infos) { Items.Add(i); if (i.Column != null) i.Column.SortOrder = i.SortOrder; } view.ApplySort(); }
    }

    public class EditFormShowingEventArgs : EventArgs { public bool Allow { get; set; } = true; public int RowHandle { get; internal set; } }
    public class EditFormPreparedEventArgs : EventArgs
    {
        public Control Panel { get; internal set; }
        public Dictionary<GridColumn, Control> BindableControls { get; } = new Dictionary<GridColumn, Control>();
    }
    public class ShowingPopupEditFormEventArgs : EventArgs { public Form EditForm { get; internal set; } }
    public class InitNewRowEventArgs : EventArgs { public int RowHandle { get; } public InitNewRowEventArgs(int h) { RowHandle = h; } }
    public class RowCellStyleEventArgs : EventArgs
    {
        public int RowHandle { get; internal set; }
        public GridColumn Column { get; internal set; }
        public object CellValue { get; internal set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
    }
    public class RowStyleEventArgs : EventArgs
    {
        public int RowHandle { get; internal set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public bool HighPriority { get; set; }
    }
    public class CellMergeEventArgs : EventArgs
    {
        public GridColumn Column { get; internal set; }
        public bool Merge { get; set; }
        public bool Handled { get; set; }
    }
    public class RowCellClickEventArgs : MouseEventArgs
    {
        public GridColumn Column { get; }
        public int RowHandle { get; }
        public RowCellClickEventArgs(MouseEventArgs e, int rowHandle, GridColumn column) : base(e.Button, e.Clicks, e.X, e.Y, e.Delta) { RowHandle = rowHandle; Column = column; }
    }

    public class GridView : ColumnView
    {
        readonly HashSet<object> checkedRows = new HashSet<object>();
        readonly DataGridViewCheckBoxColumn checkColumn = new DataGridViewCheckBoxColumn { Name = "\u0001sel", HeaderText = "", Width = 30, ReadOnly = true };
        int lastFocus = GridControl.InvalidRowHandle;
        bool pendingFocused, rowDirty, building;
        Form editForm;

        public GridView() { SortInfo = new GridColumnSortInfoCollection(this); }
        public GridOptionsBehavior OptionsBehavior { get; } = new GridOptionsBehavior();
        public GridOptionsSelection OptionsSelection { get; } = new GridOptionsSelection();
        public GridOptionsView OptionsView { get; } = new GridOptionsView();
        public GridOptionsEditForm OptionsEditForm { get; } = new GridOptionsEditForm();
        public GridViewAppearances Appearance { get; } = new GridViewAppearances();
        public GridColumnSortInfoCollection SortInfo { get; }
        public DrawFocusRectStyle FocusRectStyle { get; set; }
        public string NewItemRowText { get; set; } = "Click here to add a new row";
        public ScrollVisibility HorzScrollVisibility { get; set; }
        public int RowHeight { get; set; } = -1;
        public int LeftCoord { get; set; }

        public event EventHandler<EditFormShowingEventArgs> EditFormShowing;
        public event EventHandler<EditFormPreparedEventArgs> EditFormPrepared;
        public event EventHandler<ShowingPopupEditFormEventArgs> ShowingPopupEditForm;
        public event EventHandler<InitNewRowEventArgs> InitNewRow;
        public event EventHandler<RowObjectEventArgs> RowUpdated;
        public event EventHandler<RowDeletedEventArgs> RowDeleted;
        public event EventHandler<ValidateRowEventArgs> ValidateRow;
        public event EventHandler<CellValueChangedEventArgs> CellValueChanged;
        public event EventHandler<CellValueChangedEventArgs> CellValueChanging;
        public event EventHandler<RowCellStyleEventArgs> RowCellStyle;
        public event EventHandler<RowStyleEventArgs> RowStyle;
        public event EventHandler<CellMergeEventArgs> CellMerge;
        public event EventHandler<RowCellClickEventArgs> RowCellClick;
        public event EventHandler<SelectionChangedEventArgs> SelectionChanged;
        public event EventHandler<RowCellCustomDrawEventArgs> CustomDrawCell;
        public event EventHandler DoubleClick;

        DataGridView Dgv => GridControl?.Grid;
        bool CheckMode => OptionsSelection.MultiSelect && OptionsSelection.MultiSelectMode == GridMultiSelectMode.CheckBoxRowSelect;
        bool EditFormMode => OptionsBehavior.EditingMode >= GridEditingMode.EditForm;

        internal override void Attach(GridControl g)
        {
            var d = g.Grid;
            d.DataSource = Source;
            d.CurrentCellChanged += (s, e) => { if (building) return; if (Pending == null) pendingFocused = false; FocusMoved(); };
            d.CellMouseDown += (s, e) => { if (e.RowIndex >= 0 && Pending == null && pendingFocused) { pendingFocused = false; FocusMoved(); } };
            d.SelectionChanged += (s, e) => { if (!building && !CheckMode) SelectionChanged?.Invoke(this, new SelectionChangedEventArgs()); };
            d.CellFormatting += Formatting;
            d.CellPainting += Painting;
            d.CellClick += (s, e) => { if (e.RowIndex >= 0 && d.Columns[e.ColumnIndex] == checkColumn) { ToggleCheck(e.RowIndex); } };
            d.ColumnHeaderMouseClick += (s, e) => { if (d.Columns[e.ColumnIndex] == checkColumn) { bool all = checkedRows.Count < DataRowCount; checkedRows.Clear(); if (all) for (int i = 0; i < DataRowCount; i++) checkedRows.Add(GetRow(i)); d.Invalidate(); SelectionChanged?.Invoke(this, new SelectionChangedEventArgs()); } };
            d.CellMouseClick += (s, e) => { if (e.RowIndex >= 0 && e.ColumnIndex >= 0) RowCellClick?.Invoke(this, new RowCellClickEventArgs(e, e.RowIndex, ColumnOf(e.ColumnIndex))); };
            d.CellDoubleClick += (s, e) => { DoubleClick?.Invoke(this, EventArgs.Empty); if (e.RowIndex >= 0 && (EditFormMode || !Editable)) ShowEditForm(); };
            d.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter && EditFormMode && FocusedRowHandle >= 0) { e.Handled = true; ShowEditForm(); } };
            d.CurrentCellDirtyStateChanged += (s, e) =>
            {
                if (d.CurrentCell == null || !d.IsCurrentCellDirty) return;
                var c = ColumnOf(d.CurrentCell.ColumnIndex);
                if (c != null) CellValueChanging?.Invoke(this, new CellValueChangedEventArgs(d.CurrentCell.RowIndex, c, d.CurrentCell.EditedFormattedValue));
                if (d.CurrentCell is DataGridViewCheckBoxCell) d.CommitEdit(DataGridViewDataErrorContexts.Commit);
            };
            d.CellValueChanged += (s, e) => { if (building || e.RowIndex < 0) return; var c = ColumnOf(e.ColumnIndex); if (c == null) return; rowDirty = true; CellValueChanged?.Invoke(this, new CellValueChangedEventArgs(e.RowIndex, c, GetRowCellValue(e.RowIndex, c))); };
            d.RowValidating += (s, e) =>
            {
                if (!rowDirty || building) return;
                var v = new ValidateRowEventArgs(e.RowIndex, GetRow(e.RowIndex)); ValidateRow?.Invoke(this, v);
                if (!v.Valid) { e.Cancel = true; XtraMessageBox.Show(v.ErrorText, "Error"); }
            };
            d.RowValidated += (s, e) => { if (!rowDirty || building) return; rowDirty = false; Source.EndEdit(); RowUpdated?.Invoke(this, new RowObjectEventArgs(e.RowIndex, GetRow(e.RowIndex))); };
            d.DataError += (s, e) => { e.ThrowException = false; };
            LayoutChanged();
        }

        GridColumn ColumnOf(int dgvIndex) => Dgv.Columns[dgvIndex].Tag as GridColumn;
        bool Editable => OptionsBehavior.Editable && !OptionsBehavior.ReadOnly;

        internal override void LayoutChanged()
        {
            var d = Dgv; if (d == null || initializing) return;
            building = true;
            d.Columns.Clear();
            if (CheckMode) d.Columns.Add(checkColumn);
            foreach (var c in Columns.Where(c => c.Visible).OrderBy(c => c.Order))
            {
                DataGridViewColumn col = c.ColumnEdit is RepositoryItemCheckEdit || c.ColumnEdit is RepositoryItemToggleSwitch ? new DataGridViewCheckBoxColumn()
                    : c.ColumnEdit is RepositoryItemPictureEdit ? new DataGridViewImageColumn { ImageLayout = DataGridViewImageCellLayout.Zoom }
                    : new DataGridViewTextBoxColumn();
                if (col is DataGridViewCheckBoxColumn cb && c.ColumnEdit is RepositoryItemCheckEdit ce) { cb.TrueValue = ce.ValueChecked; cb.FalseValue = ce.ValueUnchecked; }
                col.Tag = c; col.HeaderText = c.Caption; col.Width = Math.Max(20, c.Width); col.Name = c.Name ?? c.FieldName;
                if (Source.GetItemProperties(null)?.Find(c.FieldName, true) != null) col.DataPropertyName = c.FieldName;
                col.ReadOnly = !Editable || EditFormMode || c.OptionsColumn.ReadOnly;
                col.SortMode = DataGridViewColumnSortMode.Automatic;
                d.Columns.Add(col);
            }
            d.AutoSizeColumnsMode = OptionsView.ColumnAutoWidth ? DataGridViewAutoSizeColumnsMode.Fill : DataGridViewAutoSizeColumnsMode.None;
            d.MultiSelect = OptionsSelection.MultiSelect && !CheckMode;
            d.ReadOnly = false;
            if (Appearance.HeaderPanel.Font != null) d.ColumnHeadersDefaultCellStyle.Font = Appearance.HeaderPanel.Font;
            if (Appearance.Row.Font != null) d.DefaultCellStyle.Font = Appearance.Row.Font;
            if (RowHeight > 0) d.RowTemplate.Height = Math.Max(RowHeight, (d.DefaultCellStyle.Font ?? d.Font).Height + 6);
            var strip = GridControl.NewRowStrip;
            strip.Visible = OptionsView.NewItemRowPosition != NewItemRowPosition.None;
            strip.Text = NewItemRowText;
            if (Appearance.TopNewRow.Font != null) strip.Font = Appearance.TopNewRow.Font;
            if (!Appearance.TopNewRow.ForeColor.IsEmpty) strip.ForeColor = Appearance.TopNewRow.ForeColor;
            building = false;
        }

        void Formatting(object s, DataGridViewCellFormattingEventArgs e)
        {
            if (e.RowIndex < 0 || e.RowIndex >= DataRowCount) return;
            var d = Dgv;
            if (d.Columns[e.ColumnIndex] == checkColumn) { e.Value = checkedRows.Contains(GetRow(e.RowIndex)); return; }
            var c = ColumnOf(e.ColumnIndex); if (c == null) return;
            var value = GetRowCellValue(e.RowIndex, c);
            if (d.Columns[e.ColumnIndex] is DataGridViewCheckBoxColumn cb && cb.TrueValue != null) e.Value = Equals(Convert.ToString(value).Trim(), Convert.ToString(cb.TrueValue));
            else if (!(d.Columns[e.ColumnIndex] is DataGridViewCheckBoxColumn) && !(d.Columns[e.ColumnIndex] is DataGridViewImageColumn))
            { e.Value = DisplayText(e.RowIndex, c, value); e.FormattingApplied = true; }
            if (RowStyle != null) { var a = new RowStyleEventArgs { RowHandle = e.RowIndex }; RowStyle(this, a); Apply(a.Appearance, e.CellStyle); }
            if (RowCellStyle != null) { var a = new RowCellStyleEventArgs { RowHandle = e.RowIndex, Column = c, CellValue = value }; RowCellStyle(this, a); Apply(a.Appearance, e.CellStyle); }
        }
        static void Apply(AppearanceObject a, DataGridViewCellStyle st)
        {
            if (!a.BackColor.IsEmpty) st.BackColor = a.BackColor.A < 255 ? Color.FromArgb(255, a.BackColor) : a.BackColor;
            if (!a.ForeColor.IsEmpty) st.ForeColor = a.ForeColor;
            if (a.Font != null) st.Font = a.Font;
        }
        void Painting(object s, DataGridViewCellPaintingEventArgs e)
        {
            var box = e.ColumnIndex >= 0 ? Dgv.Columns[e.ColumnIndex] as DataGridViewCheckBoxColumn : null; // Mono's check-box cell leaves a value such as "Y" unticked, so the grid draws its check boxes
            if (e.RowIndex >= 0 && e.RowIndex < DataRowCount && box != null && (box == checkColumn || box.TrueValue != null))
            {
                bool on = box == checkColumn ? checkedRows.Contains(GetRow(e.RowIndex)) : Equals(Convert.ToString(GetRowCellValue(e.RowIndex, ColumnOf(e.ColumnIndex))).Trim(), Convert.ToString(box.TrueValue));
                e.Paint(e.CellBounds, DataGridViewPaintParts.Background | DataGridViewPaintParts.Border | DataGridViewPaintParts.SelectionBackground); ControlPaint.DrawCheckBox(e.Graphics, e.CellBounds.X + (e.CellBounds.Width - 13) / 2, e.CellBounds.Y + (e.CellBounds.Height - 13) / 2, 13, 13, on ? ButtonState.Checked : ButtonState.Normal); e.Handled = true; return;
            }
            if (CustomDrawCell == null || e.RowIndex < 0 || e.ColumnIndex < 0) return;
            var c = ColumnOf(e.ColumnIndex); if (c == null) return;
            e.PaintBackground(e.CellBounds, (e.State & DataGridViewElementStates.Selected) != 0);
            var a = new RowCellCustomDrawEventArgs { Cell = new ViewInfo.GridCellInfo(), Cache = new Utils.Drawing.GraphicsCache(e.Graphics), Bounds = e.CellBounds, Column = c, RowHandle = e.RowIndex, CellValue = e.Value, DisplayText = Convert.ToString(e.FormattedValue), Appearance = new AppearanceObject { Font = e.CellStyle.Font, ForeColor = e.CellStyle.ForeColor } };
            CustomDrawCell(this, a);
            if (a.Handled) e.Handled = true;
        }

        public override int FocusedRowHandle
        {
            get
            {
                if (pendingFocused) return GridControl.NewItemRowHandle;
                var d = Dgv;
                if (d == null) return lastFocus;
                return d.CurrentCell != null ? d.CurrentCell.RowIndex : DataRowCount > 0 ? 0 : GridControl.InvalidRowHandle;
            }
            set
            {
                if (value == GridControl.NewItemRowHandle) { pendingFocused = true; FocusMoved(); return; }
                pendingFocused = false;
                var d = Dgv;
                if (d == null || value < 0 || value >= d.Rows.Count) { lastFocus = value; return; }
                var cell = d.Rows[value].Cells.Cast<DataGridViewCell>().FirstOrDefault(x => x.Visible);
                if (cell != null) try { d.CurrentCell = cell; } catch (InvalidOperationException) { }
                FocusMoved();
            }
        }
        void FocusMoved()
        {
            int now = FocusedRowHandle;
            if (now == lastFocus) return;
            if (Pending != null && now != GridControl.NewItemRowHandle && !pendingFocused) UpdateCurrentRow();
            else if (Pending == null && rowDirty && lastFocus >= 0 && lastFocus < DataRowCount) { rowDirty = false; Source.EndEdit(); RowUpdated?.Invoke(this, new RowObjectEventArgs(lastFocus, GetRow(lastFocus))); }
            lastFocus = now;
        }

        public int[] GetSelectedRows()
        {
            if (CheckMode) return Enumerable.Range(0, DataRowCount).Where(h => checkedRows.Contains(GetRow(h))).ToArray();
            var d = Dgv;
            if (d != null && OptionsSelection.MultiSelect) return d.SelectedRows.Cast<DataGridViewRow>().Select(r => r.Index).Where(i => i < DataRowCount).OrderBy(i => i).ToArray();
            int f = FocusedRowHandle;
            return f >= 0 && f < DataRowCount || f == GridControl.NewItemRowHandle ? new[] { f } : new int[0];
        }
        public int SelectedRowsCount => GetSelectedRows().Length;
        public void SelectRow(int rowHandle)
        {
            var row = GetRow(rowHandle); if (row == null) return;
            if (CheckMode) { checkedRows.Add(row); Dgv?.Invalidate(); }
            else if (Dgv != null && rowHandle >= 0 && rowHandle < Dgv.Rows.Count) Dgv.Rows[rowHandle].Selected = true;
            SelectionChanged?.Invoke(this, new SelectionChangedEventArgs());
        }
        public void SelectAll() { for (int i = 0; i < DataRowCount; i++) checkedRows.Add(GetRow(i)); Dgv?.SelectAll(); Dgv?.Invalidate(); SelectionChanged?.Invoke(this, new SelectionChangedEventArgs()); }
        public void ClearSelection() { checkedRows.Clear(); Dgv?.ClearSelection(); Dgv?.Invalidate(); SelectionChanged?.Invoke(this, new SelectionChangedEventArgs()); }
        void ToggleCheck(int rowHandle) { var r = GetRow(rowHandle); if (!checkedRows.Remove(r)) checkedRows.Add(r); Dgv.InvalidateRow(rowHandle); SelectionChanged?.Invoke(this, new SelectionChangedEventArgs()); }

        public bool IsGroupRow(int rowHandle) => false;
        public bool IsNewItemRow(int rowHandle) => rowHandle == GridControl.NewItemRowHandle;

        public void SetRowCellValue(int rowHandle, string fieldName, object value) => SetRowCellValue(rowHandle, Columns[fieldName] ?? new GridColumn { FieldName = fieldName }, value);
        public void SetRowCellValue(int rowHandle, GridColumn column, object value)
        {
            var row = GetRow(rowHandle); if (row == null || column == null) return;
            SetCell(row, column.FieldName, value);
            if (rowHandle >= 0) rowDirty = true;
            if (rowHandle >= 0 && Dgv != null && rowHandle < Dgv.Rows.Count) Dgv.InvalidateRow(rowHandle);
            CellValueChanged?.Invoke(this, new CellValueChangedEventArgs(rowHandle, column, value));
        }

        public int LocateByValue(string fieldName, object value)
        {
            for (int h = 0; h < DataRowCount; h++) if (XtraEditors.Tip.Same(GetRowCellValue(h, fieldName), value)) return h;
            return GridControl.InvalidRowHandle;
        }

        public void AddNewRow()
        {
            if (Pending != null) UpdateCurrentRow();
            if (Source.DataSource == null) return;
            Pending = Source.AddNew();
            pendingFocused = true;
            InitNewRow?.Invoke(this, new InitNewRowEventArgs(GridControl.NewItemRowHandle));
        }
        public bool UpdateCurrentRow()
        {
            if (Pending != null)
            {
                var v = new ValidateRowEventArgs(GridControl.NewItemRowHandle, Pending); ValidateRow?.Invoke(this, v);
                if (!v.Valid) { XtraMessageBox.Show(v.ErrorText, "Error"); return false; }
                var row = Pending; Pending = null; pendingFocused = false;
                (row as IEditableObject)?.EndEdit();
                Source.EndEdit();
                try { if (Dgv != null) Source.ResetBindings(false); } catch (InvalidOperationException) { } // Mono's grid shows a committed new row twice
                int h = Enumerable.Range(0, DataRowCount).FirstOrDefault(i => ReferenceEquals(GetRow(i), row) || GetRow(i) is DataRowView a && row is DataRowView b && a.Row == b.Row);
                if (Dgv != null) FocusedRowHandle = h;
                RowUpdated?.Invoke(this, new RowObjectEventArgs(h, row));
                return true;
            }
            if (rowDirty) { rowDirty = false; Source.EndEdit(); RowUpdated?.Invoke(this, new RowObjectEventArgs(FocusedRowHandle, GetRow(FocusedRowHandle))); }
            return true;
        }
        public void CancelUpdateCurrentRow() { if (Pending != null) { (Pending as IEditableObject)?.CancelEdit(); Source.CancelEdit(); Pending = null; pendingFocused = false; } else Source.CancelEdit(); rowDirty = false; }
        public void CloseEditForm() { var f = editForm; editForm = null; f?.Close(); }
        public void DeleteRow(int rowHandle)
        {
            if (rowHandle == GridControl.NewItemRowHandle) { CancelUpdateCurrentRow(); return; }
            var row = GetRow(rowHandle); if (row == null) return;
            var data = row is DataRowView v ? v.Row : row;
            checkedRows.Remove(row);
            Source.RemoveAt(rowHandle);
            RowDeleted?.Invoke(this, new RowDeletedEventArgs(rowHandle, data));
        }
        public void DeleteSelectedRows() { foreach (var h in GetSelectedRows().OrderByDescending(h => h)) DeleteRow(h); }
        public void PostEditor() { if (Dgv?.IsCurrentCellInEditMode == true) Dgv.EndEdit(); }
        public void RefreshData() { Source.ResetBindings(false); }

        internal void NavigatorAction(XtraEditors.NavigatorButtonType t)
        {
            switch (t)
            {
                case XtraEditors.NavigatorButtonType.First: FocusedRowHandle = 0; break;
                case XtraEditors.NavigatorButtonType.Prev: FocusedRowHandle = Math.Max(0, FocusedRowHandle - 1); break;
                case XtraEditors.NavigatorButtonType.Next: FocusedRowHandle = Math.Min(DataRowCount - 1, FocusedRowHandle + 1); break;
                case XtraEditors.NavigatorButtonType.Last: FocusedRowHandle = DataRowCount - 1; break;
                case XtraEditors.NavigatorButtonType.Append: NewItemRowClicked(); break;
                case XtraEditors.NavigatorButtonType.Remove: if (FocusedRowHandle >= 0) DeleteRow(FocusedRowHandle); break;
                case XtraEditors.NavigatorButtonType.Edit: ShowEditForm(); break;
                case XtraEditors.NavigatorButtonType.EndEdit: UpdateCurrentRow(); break;
                case XtraEditors.NavigatorButtonType.CancelEdit: CancelUpdateCurrentRow(); break;
            }
        }

        internal void NewItemRowClicked()
        {
            pendingFocused = true; Dgv?.ClearSelection(); FocusMoved();
            if (EditFormMode) ShowEditForm();
            else if (Editable) { AddNewRow(); UpdateCurrentRow(); FocusedRowHandle = DataRowCount - 1; }
        }

        /// The popup edit form: one editor per visible column, Update and Cancel.
        internal void ShowEditForm()
        {
            int h = FocusedRowHandle;
            var a = new EditFormShowingEventArgs { RowHandle = h };
            EditFormShowing?.Invoke(this, a);
            if (!a.Allow || !Editable) return;
            bool isNew = h == GridControl.NewItemRowHandle;
            if (isNew && Pending == null) AddNewRow();
            object row = GetRow(isNew ? GridControl.NewItemRowHandle : h);
            if (row == null) return;
            var form = new Form { Text = isNew ? "New" : "Edit", FormBorderStyle = FormBorderStyle.FixedDialog, MaximizeBox = false, MinimizeBox = false, ShowInTaskbar = false, Width = Math.Max(300, OptionsEditForm.PopupEditFormWidth), StartPosition = FormStartPosition.CenterParent };
            var panel = new Panel { Dock = DockStyle.Fill, AutoScroll = true };
            var table = new TableLayoutPanel { Dock = DockStyle.Top, AutoSize = true, ColumnCount = 2, Padding = new Padding(6) };
            table.ColumnStyles.Add(new ColumnStyle(SizeType.AutoSize)); table.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 100));
            var prepared = new EditFormPreparedEventArgs { Panel = panel };
            foreach (var c in Columns.Where(c => c.Visible && c.OptionsEditForm.Visible).OrderBy(c => c.Order))
            {
                object v = GetRowCellValue(isNew ? GridControl.NewItemRowHandle : h, c);
                Control ed;
                if (c.ColumnEdit is RepositoryItemCheckEdit ce) ed = new CheckBox { Checked = XtraEditors.Tip.Same(v, ce.ValueChecked) || v is bool b && b };
                else if (c.ColumnEdit is RepositoryItemComboBox cb) { var x = new ComboBox { Dock = DockStyle.Fill }; x.Items.AddRange(cb.Items.ToArray()); x.Text = Convert.ToString(v); ed = x; }
                else { var t = new TextBox { Dock = DockStyle.Fill, Text = v == null || v is DBNull ? "" : v is DateTime dt && c.ColumnEdit is RepositoryItemTimeEdit tm ? dt.ToString(tm.Mask.EditMask.Length > 0 ? tm.Mask.EditMask : "HH:mm") : Convert.ToString(v) }; if (c.ColumnEdit is RepositoryItemTextEdit te) { if (te.MaxLength > 0) t.MaxLength = te.MaxLength; t.CharacterCasing = te.CharacterCasing; var shown = t.Text; t.Validating += (s, e) => { if (te.Refuses(t.Text)) t.Text = shown; }; } ed = t; }
                ed.Enabled = !c.OptionsColumn.ReadOnly;
                table.Controls.Add(new Label { Text = c.OptionsEditForm.Caption ?? c.Caption, AutoSize = true, Anchor = AnchorStyles.Left });
                table.Controls.Add(ed);
                prepared.BindableControls[c] = ed;
            }
            panel.Controls.Add(table);
            var buttons = new FlowLayoutPanel { Dock = DockStyle.Bottom, FlowDirection = FlowDirection.RightToLeft, Height = 36 };
            var cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel };
            var ok = new Button { Text = "Update" };
            buttons.Controls.Add(cancel); buttons.Controls.Add(ok);
            panel.Controls.Add(buttons);
            form.Controls.Add(panel);
            form.CancelButton = cancel; form.AcceptButton = ok;
            form.Height = Math.Min(600, 90 + 30 * prepared.BindableControls.Count + 40);
            ok.Click += (s, e) =>
            {
                int handle = isNew ? GridControl.NewItemRowHandle : h;
                foreach (var kv in prepared.BindableControls)
                {
                    object nv = kv.Value is CheckBox x ? (kv.Key.ColumnEdit is RepositoryItemCheckEdit ce ? (x.Checked ? ce.ValueChecked : ce.ValueUnchecked) : x.Checked) : kv.Value.Text;
                    if (kv.Key.ColumnEdit is RepositoryItemTimeEdit && GetRowCellValue(handle, kv.Key) is DateTime old && TimeSpan.TryParse(kv.Value.Text, out var tod)) nv = old.Date + tod; // a time editor keeps the date part
                    try { if (kv.Value.Enabled) SetRowCellValue(handle, kv.Key, nv is string str && str.Length == 0 ? null : nv); }
                    catch (Exception ex) when (ex is ArgumentException || ex is FormatException || ex is InvalidCastException) { XtraMessageBox.Show((kv.Key.Caption ?? kv.Key.FieldName) + ": " + ex.Message, "Error"); return; }
                }
                if (isNew) { if (!UpdateCurrentRow()) return; }
                else
                {
                    var v = new ValidateRowEventArgs(h, row); ValidateRow?.Invoke(this, v);
                    if (!v.Valid) { XtraMessageBox.Show(v.ErrorText, "Error"); return; }
                    rowDirty = false; Source.EndEdit(); RowUpdated?.Invoke(this, new RowObjectEventArgs(h, row));
                }
                form.DialogResult = DialogResult.OK;
            };
            ShowingPopupEditForm?.Invoke(this, new ShowingPopupEditFormEventArgs { EditForm = form });
            EditFormPrepared?.Invoke(this, prepared);
            editForm = form;
            if (form.ShowDialog(GridControl?.FindForm()) != DialogResult.OK && isNew) CancelUpdateCurrentRow();
            editForm = null;
            form.Dispose();
        }

        internal (List<GridColumn> cols, List<object[]> rows) Shown()
        {
            var cols = Columns.Where(c => c.Visible).OrderBy(c => c.Order).ToList();
            var rows = new List<object[]>();
            for (int h = 0; h < DataRowCount; h++)
                rows.Add(cols.Select(c => { var v = GetRowCellValue(h, c); var t = DisplayText(h, c, v); return v == null || v is DBNull || t != DefaultText(c, v) ? t : v; }).ToArray());
            return (cols, rows);
        }
        internal void Export(string path, string format, XtraPrinting.XlsxExportOptionsEx options)
        {
            var (cols, rows) = Shown();
            XtraPrinting.Exporter.Write(path, format, cols.Select(c => c.Caption).ToArray(), rows, options, null);
        }
        public void ExportToXlsx(string filePath) => Export(filePath, "xlsx", null);
        public void ExportToXls(string filePath) => Export(filePath, "xls", null);
        public void ExportToPdf(string filePath) => Export(filePath, "pdf", null);
        public void ExportToCsv(string filePath) => Export(filePath, "csv", null);
        public void ExportToText(string filePath) => Export(filePath, "txt", null);
    }
}
