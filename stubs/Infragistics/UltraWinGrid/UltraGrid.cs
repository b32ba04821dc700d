// Stand-in for the UI library's grid control, which no registry here serves: a WinForms
// DataGridView with the grid's object model on top (layout tree, rows and cells over the
// DataGridView's rows, active row/cell, selection, scroll region, actions, events with their
// named delegate types). Only the members the project's code uses.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinGrid
{
    public delegate void DoubleClickRowEventHandler(object sender, DoubleClickRowEventArgs e);
    public delegate void RowScrollRegionEventHandler(object sender, RowScrollRegionEventArgs e);
    public delegate void InitializeRowEventHandler(object sender, InitializeRowEventArgs e);
    public delegate void InitializeLayoutEventHandler(object sender, InitializeLayoutEventArgs e);
    public delegate void BeforeRowsDeletedEventHandler(object sender, BeforeRowsDeletedEventArgs e);
    public delegate void CellEventHandler(object sender, CellEventArgs e);
    public delegate void RowEventHandler(object sender, RowEventArgs e);
    public delegate void AfterSelectChangeEventHandler(object sender, AfterSelectChangeEventArgs e);

    public class DoubleClickRowEventArgs : EventArgs
    {
        public DoubleClickRowEventArgs(UltraGridRow row) { Row = row; }
        public UltraGridRow Row { get; private set; }
    }

    public class InitializeRowEventArgs : EventArgs
    {
        public InitializeRowEventArgs(UltraGridRow row, bool reInitialize) { Row = row; ReInitialize = reInitialize; }
        public UltraGridRow Row { get; private set; }
        public bool ReInitialize { get; private set; }
    }

    public class RowEventArgs : EventArgs
    {
        public RowEventArgs(UltraGridRow row) { Row = row; }
        public UltraGridRow Row { get; private set; }
    }

    public class CellEventArgs : EventArgs
    {
        public CellEventArgs(UltraGridCell cell) { Cell = cell; }
        public UltraGridCell Cell { get; private set; }
    }

    public class RowScrollRegionEventArgs : EventArgs
    {
        public RowScrollRegionEventArgs(RowScrollRegion region) { RowScrollRegion = region; }
        public RowScrollRegion RowScrollRegion { get; private set; }
    }

    public class InitializeLayoutEventArgs : EventArgs
    {
        public InitializeLayoutEventArgs(UltraGridLayout layout) { Layout = layout; }
        public UltraGridLayout Layout { get; private set; }
    }

    public class AfterSelectChangeEventArgs : EventArgs
    {
        public AfterSelectChangeEventArgs(Type type) { Type = type; }
        public Type Type { get; private set; }
    }

    public class BeforeRowsDeletedEventArgs : CancelEventArgs
    {
        public BeforeRowsDeletedEventArgs(UltraGridRow[] rows, bool displayPromptMsg) { Rows = rows; DisplayPromptMsg = displayPromptMsg; }
        public UltraGridRow[] Rows { get; private set; }
        public bool DisplayPromptMsg { get; set; }
    }

    public class RowSelectedEventArgs : EventArgs
    {
        public RowSelectedEventArgs(UltraGridRow row) { Row = row; }
        public UltraGridRow Row { get; private set; }
    }

    public class UltraGrid : DataGridView
    {
        private readonly UltraGridLayout layout;
        private readonly RowsCollection rows;
        private readonly RowScrollRegion scrollRegion;
        private readonly Selected selected;
        private readonly GridKeyActionMappings keyActionMappings = new GridKeyActionMappings();
        private readonly LayoutsCollection layouts = new LayoutsCollection();
        private readonly ConditionalWeakTable<DataGridViewRow, UltraGridRow> wrappers = new ConditionalWeakTable<DataGridViewRow, UltraGridRow>();
        private bool layoutInitialized;
        private int lastFirstRow = -1;
        private int dirtyRow = -1;
        private bool updatingCell;
        private int updateDepth;
        private Timer scrollWatch;

        public UltraGrid()
        {
            layout = new UltraGridLayout(this);
            rows = new RowsCollection(this);
            scrollRegion = new RowScrollRegion(this);
            selected = new Selected(this);
            AllowUserToAddRows = false;
            SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            VerticalScrollBar.ValueChanged += delegate { CheckScrolled(); };
        }

        public event DoubleClickRowEventHandler DoubleClickRow;
        public event RowScrollRegionEventHandler AfterRowRegionScroll;
        public event InitializeRowEventHandler InitializeRow;
        public event InitializeLayoutEventHandler InitializeLayout;
        public event BeforeRowsDeletedEventHandler BeforeRowsDeleted;
        public event CellEventHandler AfterCellUpdate;
        public event CellEventHandler ClickCellButton;
        public event EventHandler AfterCellActivate;
        public event CancelEventHandler BeforeCellDeactivate;
        public event RowEventHandler AfterRowUpdate;
        public event AfterSelectChangeEventHandler AfterSelectChange;

        public UltraGridLayout DisplayLayout { get { return layout; } }
        public new RowsCollection Rows { get { return rows; } }
        public RowScrollRegion ActiveRowScrollRegion { get { return scrollRegion; } }
        public Selected Selected { get { return selected; } }
        public GridKeyActionMappings KeyActionMappings { get { return keyActionMappings; } }
        public LayoutsCollection Layouts { get { return layouts; } }
        public DefaultableBoolean UseOsThemes { get; set; }
        public DefaultableBoolean UseFlatMode { get; set; }
        public UpdateMode UpdateMode { get; set; }
        public RowUpdateCancelAction RowUpdateCancelAction { get; set; }

        internal UltraGridRow Wrap(DataGridViewRow row)
        {
            return row == null ? null : wrappers.GetValue(row, r => new UltraGridRow(this, r));
        }

        internal DataGridViewRowCollection GridRows { get { return base.Rows; } }

        public UltraGridRow ActiveRow
        {
            get { return CurrentCell == null ? null : Wrap(base.Rows[CurrentCell.RowIndex]); }
            set
            {
                if (value == null || value.GridRow == null || value.GridRow.DataGridView != this) { CurrentCell = null; return; }
                int col = CurrentCell != null && Columns[CurrentCell.ColumnIndex].Visible ? CurrentCell.ColumnIndex : FirstVisibleColumn();
                if (col >= 0) MoveTo(value.GridRow.Index, col);
            }
        }

        public UltraGridCell ActiveCell
        {
            get { return CurrentCell == null ? null : ActiveRow.Cells[Columns[CurrentCell.ColumnIndex]]; }
            set
            {
                if (value == null) { CurrentCell = null; return; }
                if (value.Row == rows.FilterRow) { ShowFilterRow(value.Column.Key); return; }
                DataGridViewCell c = value.GridCell;
                if (c != null && c.Visible) CurrentCell = c;
            }
        }

        public UltraGridRow GetRow(ChildRow child)
        {
            if (rows.Count == 0) return null;
            return Wrap(base.Rows[child == ChildRow.First ? 0 : rows.Count - 1]);
        }

        public void BeginUpdate() { updateDepth++; }

        // The WinForms grid on Mono repaints at each change of its list, also of a list filled on a worker thread
        // (between BeginUpdate and EndUpdate), and so changes its paint buffer while the form's thread paints from it.
        protected override void OnInvalidated(InvalidateEventArgs e)
        {
            if (InvokeRequired) BeginInvoke(new Action<InvalidateEventArgs>(base.OnInvalidated), e);
            else base.OnInvalidated(e);
        }

        public void EndUpdate()
        {
            if (updateDepth > 0 && --updateDepth == 0) Invalidate();
        }

        public void UpdateData()
        {
            EndEdit();
            if (base.DataSource != null && BindingContext != null)
                ((CurrencyManager)BindingContext[base.DataSource, base.DataMember]).EndCurrentEdit();
        }

        // A DataMember through a relation ("OBRACUN1.OBRACUN1_OBRACUN3") is followed by the grid itself: it shows
        // the child rows of the parent list's current row, and none while the parent list is empty (there the
        // WinForms binding on Mono reads the parent's current row and fails with "list position").
        private object dataSource;
        private string dataMember = "";
        private CurrencyManager parentList;
        private object shownParent;
        private bool followsRelation;

        public new object DataSource { get { return dataSource; } set { dataSource = value; Bind(); } }
        public new string DataMember { get { return dataMember; } set { dataMember = value ?? ""; Bind(); } }

        // The grid raises AfterCellActivate for cells the user or the code activates, not for the
        // current cell that the WinForms grid sets while its data source is being set.
        private int binding;

        private void Bind()
        {
            binding++;
            try { BindList(); } finally { binding--; }
        }

        private void BindList()
        {
            if (parentList != null) { parentList.PositionChanged -= ParentMoved; parentList.ItemChanged -= ParentMoved; parentList = null; }
            int dot = dataMember.LastIndexOf('.');
            if (dot < 0 || dataSource == null)
            {
                if (followsRelation) base.DataSource = null;
                followsRelation = false;
                // A DataSet without a DataMember shows its first table (the WinForms grid would show nothing).
                var set = dataSource as System.Data.DataSet;
                string member = dataMember == "" && set != null && set.Tables.Count > 0 ? set.Tables[0].TableName : dataMember;
                base.DataMember = member;
                base.DataSource = dataSource;
                // The WinForms grid on Mono drops its DataMember when a new source is set after its window exists.
                base.DataMember = member;
                return;
            }
            if (BindingContext == null) return;
            parentList = (CurrencyManager)BindingContext[dataSource, dataMember.Substring(0, dot)];
            parentList.PositionChanged += ParentMoved;
            parentList.ItemChanged += ParentMoved;
            followsRelation = true;
            shownParent = null;
            ShowChildren();
        }

        private void ParentMoved(object sender, EventArgs e) { ShowChildren(); }

        private void ShowChildren()
        {
            object row = parentList.Position >= 0 && parentList.Position < parentList.Count ? parentList.Current : null;
            if (row != null && row == shownParent) return;
            shownParent = row;
            string relation = dataMember.Substring(dataMember.LastIndexOf('.') + 1);
            PropertyDescriptor children = parentList.GetItemProperties().Find(relation, true);
            System.Data.DataRelation r = dataSource is System.Data.DataSet ? ((System.Data.DataSet)dataSource).Relations[relation] : null;
            base.DataMember = "";
            base.DataSource = row != null && children != null ? children.GetValue(row)
                            : r != null ? new System.Data.DataView(r.ChildTable, "1 = 0", null, System.Data.DataViewRowState.CurrentRows) : null;
        }

        protected override void OnBindingContextChanged(EventArgs e)
        {
            base.OnBindingContextChanged(e);
            if (dataMember.IndexOf('.') >= 0) Bind();
        }

        // The visible columns in display order (the WinForms grid on Mono answers GetFirstColumn with null).
        internal List<DataGridViewColumn> VisibleColumns()
        {
            var cols = new List<DataGridViewColumn>();
            foreach (DataGridViewColumn c in Columns) if (c.Visible) cols.Add(c);
            cols.Sort((a, b) => a.DisplayIndex.CompareTo(b.DisplayIndex));
            return cols;
        }

        private int FirstVisibleColumn()
        {
            List<DataGridViewColumn> cols = VisibleColumns();
            return cols.Count == 0 ? -1 : cols[0].Index;
        }

        private bool MoveTo(int rowIndex, int columnIndex)
        {
            if (rowIndex < 0 || rowIndex >= base.Rows.Count || columnIndex < 0) return false;
            CurrentCell = base.Rows[rowIndex].Cells[columnIndex];
            // Keeps the active row in view, as the grid does (the WinForms grid on Mono does not).
            int first = FirstDisplayedScrollingRowIndex;
            if (IsHandleCreated && first >= 0 && (rowIndex < first || rowIndex >= first + DisplayedRowCount(false)))
                FirstDisplayedScrollingRowIndex = rowIndex;
            return true;
        }

        public bool PerformAction(UltraGridAction action, bool shift, bool ctrl)
        {
            int row = CurrentCell == null ? -1 : CurrentCell.RowIndex;
            int col = CurrentCell == null ? FirstVisibleColumn() : CurrentCell.ColumnIndex;
            List<DataGridViewColumn> cols = VisibleColumns();
            int next = col < 0 ? -1 : cols.IndexOf(Columns[col]) + 1;
            switch (action)
            {
                case UltraGridAction.FirstRowInGrid:
                case UltraGridAction.FirstRowInBand:
                    return MoveTo(0, col);
                case UltraGridAction.LastRowInGrid:
                    return MoveTo(base.Rows.Count - 1, col);
                case UltraGridAction.BelowCell:
                    return MoveTo(row + 1, col);
                case UltraGridAction.FirstCellInRow:
                case UltraGridAction.FirstColInGrid:
                    return MoveTo(row, FirstVisibleColumn());
                case UltraGridAction.LastColumn:
                    return cols.Count > 0 && MoveTo(row, cols[cols.Count - 1].Index);
                case UltraGridAction.NextCell:
                case UltraGridAction.NextCellByTab:
                    if (CurrentCell == null) return false;
                    return next > 0 && next < cols.Count ? MoveTo(row, cols[next].Index) : MoveTo(row + 1, FirstVisibleColumn());
                case UltraGridAction.EnterEditMode:
                case UltraGridAction.EnterEditModeWithChar:
                    return CurrentCell != null && BeginEdit(true);
                case UltraGridAction.ExitEditMode:
                    return EndEdit();
                case UltraGridAction.ToggleEditMode:
                    return IsCurrentCellInEditMode ? EndEdit() : CurrentCell != null && BeginEdit(true);
                case UltraGridAction.ActivateCell:
                    return CurrentCell != null;
                default:
                    return false;
            }
        }

        // Keys the code mapped to actions beyond the Tab mappings the grid starts with. Delete deletes the selected rows
        // where the Override allows it as it stands now (the code may set it after binding), each through BeforeRowsDeleted
        // and its prompt: the WinForms grid on Mono removes them from its list unasked. An unmapped Enter commits an open
        // edit and stays on its row (the WinForms grid on Mono moves down, also after the code's own Enter handlers).
        protected override bool ProcessDataGridViewKey(KeyEventArgs e)
        {
            selecting++;
            try
            {
                if (e.KeyCode == Keys.Delete)
                    foreach (UltraGridRow r in Selected.Rows)
                        if (!r.GridRow.IsNewRow && (layout.Override.AllowDelete == DefaultableBoolean.False || !ConfirmDelete(r))) return false;
                foreach (GridKeyActionMapping m in keyActionMappings.Added)
                    if (m.KeyCode == e.KeyCode && !e.Shift && !e.Control && !e.Alt)
                        return PerformAction(m.ActionCode, false, false);
                if (e.KeyCode == Keys.Enter) { EndEdit(); return true; }
                return base.ProcessDataGridViewKey(e);
            }
            finally { EndSelecting(); }
        }

        public void PrintPreview()
        {
            using (var doc = new PrintDocument())
            using (var dlg = new PrintPreviewDialog())
            {
                int next = 0;
                doc.BeginPrint += delegate { next = 0; };
                doc.PrintPage += (s, e) => next = PrintPage(e, next);
                dlg.Document = doc;
                dlg.ShowDialog(FindForm());
            }
        }

        // Prints the visible columns' captions and formatted cells from row 'first' on; returns the next row.
        private int PrintPage(PrintPageEventArgs e, int first)
        {
            List<DataGridViewColumn> cols = VisibleColumns();
            float total = 0;
            foreach (var c in cols) total += c.Width;
            float scale = total > e.MarginBounds.Width ? e.MarginBounds.Width / total : 1f;
            float lineHeight = Font.GetHeight(e.Graphics) + 4;
            float y = e.MarginBounds.Top;
            if (!string.IsNullOrEmpty(Text)) { e.Graphics.DrawString(Text, Font, Brushes.Black, e.MarginBounds.Left, y); y += lineHeight; }
            using (var bold = new Font(Font, FontStyle.Bold))
                PrintLine(e.Graphics, cols, scale, y, bold, c => c.HeaderText);
            y += lineHeight;
            int i = first;
            for (; i < base.Rows.Count && y + lineHeight <= e.MarginBounds.Bottom; i++, y += lineHeight)
            {
                DataGridViewRow r = base.Rows[i];
                PrintLine(e.Graphics, cols, scale, y, Font, c => Convert.ToString(r.Cells[c.Index].FormattedValue));
            }
            e.HasMorePages = i < base.Rows.Count;
            return i;
        }

        private void PrintLine(Graphics g, List<DataGridViewColumn> cols, float scale, float y, Font font, Func<DataGridViewColumn, string> text)
        {
            float x = g.VisibleClipBounds.Left + 50;
            foreach (var c in cols)
            {
                g.DrawString(text(c), font, Brushes.Black, new RectangleF(x, y, c.Width * scale, font.GetHeight(g) + 2));
                x += c.Width * scale;
            }
        }

        // Maps band 0's columns onto the WinForms columns and gives every bound column a band column.
        internal void ApplyLayout()
        {
            UltraGridBand band = layout.Bands[0];
            foreach (DataGridViewColumn c in Columns)
            {
                string key = string.IsNullOrEmpty(c.DataPropertyName) ? c.Name : c.DataPropertyName;
                UltraGridColumn uc = band.Columns.Find(key) ?? band.Columns.Add(key);
                uc.Apply();
                if (uc.Style == ColumnStyle.EditButton && !(c is DataGridViewButtonColumn))
                {
                    var b = new DataGridViewButtonColumn { Name = c.Name, DataPropertyName = c.DataPropertyName, HeaderText = c.HeaderText, Width = c.Width, Visible = c.Visible };
                    int index = c.Index;
                    Columns.RemoveAt(index);
                    Columns.Insert(index, b);
                    ApplyLayout();
                    return;
                }
            }
            // The designer's own columns that the bound list lacks show as unbound columns, until the list has them.
            foreach (UltraGridColumn uc in band.Columns)
            {
                if (!uc.Unbound) continue;
                DataGridViewColumn own = null, bound = null;
                foreach (DataGridViewColumn c in Columns)
                    if (string.IsNullOrEmpty(c.DataPropertyName) && string.Equals(c.Name, uc.Key, StringComparison.OrdinalIgnoreCase)) own = c;
                    else if (string.Equals(c.DataPropertyName, uc.Key, StringComparison.OrdinalIgnoreCase)) bound = c;
                if (own != null && bound != null) Columns.Remove(own);
                else if (own == null && bound == null && base.DataSource != null && Columns.Count > 0)
                {
                    Columns.Add(uc.Style == ColumnStyle.CheckBox || uc.DataType == typeof(bool) ? (DataGridViewColumn)new DataGridViewCheckBoxColumn { Name = uc.Key } : new DataGridViewTextBoxColumn { Name = uc.Key });
                    uc.Apply();
                }
            }
            var ordered = new List<UltraGridColumn>();
            foreach (UltraGridColumn uc in band.Columns) if (uc.GridColumn != null) ordered.Add(uc);
            var positions = new List<UltraGridColumn>(ordered);
            positions.Sort((a, b) =>
            {
                int pa = a.Header.VisiblePosition < 0 ? int.MaxValue : a.Header.VisiblePosition;
                int pb = b.Header.VisiblePosition < 0 ? int.MaxValue : b.Header.VisiblePosition;
                return pa != pb ? pa.CompareTo(pb) : ordered.IndexOf(a).CompareTo(ordered.IndexOf(b));
            });
            for (int i = 0; i < positions.Count; i++) positions[i].GridColumn.DisplayIndex = i;
            UltraGridOverride o = layout.Override;
            if (o.AllowUpdate == DefaultableBoolean.False) ReadOnly = true;
            if (o.AllowDelete == DefaultableBoolean.False) AllowUserToDeleteRows = false;
            if (o.RowSelectors == DefaultableBoolean.False) RowHeadersVisible = false;
            // An add row (the WinForms grid's new row, at the bottom) where the layout allows adding and cells can be edited.
            AllowUserToAddRows = o.AllowAddNew != AllowAddNew.Default && o.AllowAddNew != AllowAddNew.No && !ReadOnly;
            ShowFilterRow(null);
        }

        // The filter row, where the layout asks for one: a box under each column's header; the rows shown are those
        // whose text starts with what is typed (the grid's default operator), through the bound list's filter.
        // Tab goes to the next column's box, Enter or Down on to the first row shown.
        private readonly List<TextBox> filterBoxes = new List<TextBox>();

        private void ShowFilterRow(string focusKey)
        {
            if (layout.Override.FilterUIType != FilterUIType.FilterRow || layout.Override.AllowRowFiltering != DefaultableBoolean.True) return;
            if (filterBoxes.Count == 0)
            {
                ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing;
                ColumnHeadersHeight += 32;
            }
            filterBoxes.RemoveAll(b => { bool gone = ((DataGridViewColumn)b.Tag).DataGridView != this; if (gone) b.Dispose(); return gone; });
            TextBox focus = null;
            foreach (DataGridViewColumn c in VisibleColumns())
            {
                TextBox box = filterBoxes.Find(b => b.Tag == c);
                if (box == null)
                {
                    filterBoxes.Add(box = new TextBox { Tag = c, BorderStyle = BorderStyle.FixedSingle });
                    box.TextChanged += delegate { Filter(); };
                    box.KeyDown += FilterKeyDown;
                    box.PreviewKeyDown += (s, e) => e.IsInputKey |= e.KeyCode == Keys.Enter || e.KeyCode == Keys.Tab;
                    Controls.Add(box);
                }
                Rectangle r = GetCellDisplayRectangle(c.Index, -1, false);
                box.SetBounds(r.X, r.Bottom - 20, r.Width, 20);
                box.Visible = r.Width > 0;
                if (focus == null || string.Equals(c.DataPropertyName, focusKey, StringComparison.OrdinalIgnoreCase)) focus = box;
            }
            if (focusKey != null && focus != null) focus.Focus();
        }

        private void Filter()
        {
            var list = base.DataSource == null || BindingContext == null ? null : ((CurrencyManager)BindingContext[base.DataSource, base.DataMember]).List as IBindingListView;
            if (list == null || !list.SupportsFiltering) return;
            var parts = new List<string>();
            foreach (TextBox b in filterBoxes)
            {
                string key = ((DataGridViewColumn)b.Tag).DataPropertyName;
                if (b.Text == "" || string.IsNullOrEmpty(key)) continue;
                string text = System.Text.RegularExpressions.Regex.Replace(b.Text, @"[\[\]*%]", "[$0]").Replace("'", "''");
                parts.Add("CONVERT([" + key + "], 'System.String') LIKE '" + text + "*'");
            }
            // The WinForms grid on Mono scrolls back to its first column when its list is filtered; a resize scrolls it
            // again to its scroll bar's value.
            int scrolled = HorizontalScrollBar.Value;
            KeepingActiveRow(() => list.Filter = string.Join(" AND ", parts), hiddenActive);
            HorizontalScrollBar.Value = scrolled;
            OnResize(EventArgs.Empty);
        }

        private void FilterKeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Tab)
            {
                List<DataGridViewColumn> cols = VisibleColumns();
                int i = cols.IndexOf((DataGridViewColumn)((Control)sender).Tag) + (e.Shift ? -1 : 1);
                TextBox next = i >= 0 && i < cols.Count ? filterBoxes.Find(b => b.Tag == cols[i]) : null;
                if (next != null) next.Focus();
                e.SuppressKeyPress = true;
            }
            if (e.KeyCode != Keys.Enter && e.KeyCode != Keys.Down) return;
            e.SuppressKeyPress = true;
            Focus();
            if (PerformAction(UltraGridAction.FirstRowInGrid, false, false)) ActiveRow.Selected = true;
        }

        protected override void OnDataSourceChanged(EventArgs e) { layoutInitialized = false; base.OnDataSourceChanged(e); }
        protected override void OnDataMemberChanged(EventArgs e) { layoutInitialized = false; base.OnDataMemberChanged(e); }

        protected override void OnDataBindingComplete(DataGridViewBindingCompleteEventArgs e)
        {
            if (!layoutInitialized)
            {
                layoutInitialized = true;
                ApplyLayout();
                if (InitializeLayout != null) InitializeLayout(this, new InitializeLayoutEventArgs(layout));
                ApplyLayout();
            }
            else if (e.ListChangedType == System.ComponentModel.ListChangedType.Reset)
                ApplyLayout();
            if (shownList != null) shownList.ListChanged -= ListChangedAfterGrid;
            shownList = base.DataSource == null || BindingContext == null ? null : (CurrencyManager)BindingContext[base.DataSource, base.DataMember];
            if (shownList != null) shownList.ListChanged += ListChangedAfterGrid;
            foreach (DataGridViewRow r in base.Rows) RestoreUnbound(r);
            base.OnDataBindingComplete(e);
            CheckScrolled();
        }

        protected override void OnColumnWidthChanged(DataGridViewColumnEventArgs e)
        {
            base.OnColumnWidthChanged(e);
            ShowFilterRow(null);
            UltraGridColumn c = layout.Bands[0].Columns.Find(string.IsNullOrEmpty(e.Column.DataPropertyName) ? e.Column.Name : e.Column.DataPropertyName);
            if (c != null) c.ReadBack(true);
        }

        protected override void OnRowsAdded(DataGridViewRowsAddedEventArgs e)
        {
            base.OnRowsAdded(e);
            if (InitializeRow != null)
                for (int i = e.RowIndex; i < e.RowIndex + e.RowCount && i < base.Rows.Count; i++)
                    InitializeRow(this, new InitializeRowEventArgs(Wrap(base.Rows[i]), false));
        }

        // A sort by a header click, or a filter typed, keeps the active row, as the grid does: the WinForms grid on Mono
        // keeps the active row's index, so another row became active while the selection stayed with the row moved elsewhere.
        // A row the filter hides stays the active one until the user moves: it is active again once the filter shows it.
        protected override void OnColumnHeaderMouseClick(DataGridViewCellMouseEventArgs e)
        {
            KeepingActiveRow(() => base.OnColumnHeaderMouseClick(e));
        }

        private object hiddenActive;
        private bool keeping;

        private void KeepingActiveRow(Action change, object hidden = null)
        {
            object item = hidden ?? (CurrentCell == null ? null : Item(base.Rows[CurrentCell.RowIndex]));
            int col = CurrentCell == null ? FirstVisibleColumn() : CurrentCell.ColumnIndex;
            keeping = true;
            try { change(); } finally { keeping = false; }
            hiddenActive = item;
            foreach (DataGridViewRow r in base.Rows)
                if (item != null && Item(r) == item) { MoveTo(r.Index, col); hiddenActive = null; break; }
        }

        protected override void OnCellDoubleClick(DataGridViewCellEventArgs e)
        {
            base.OnCellDoubleClick(e);
            if (e.RowIndex >= 0 && DoubleClickRow != null) DoubleClickRow(this, new DoubleClickRowEventArgs(Wrap(base.Rows[e.RowIndex])));
            DialogKeys.Back(this);
        }

        protected override void OnKeyDown(KeyEventArgs e) { base.OnKeyDown(e); DialogKeys.Back(this); }

        // Where the Override (the band's, else the layout's, as it stands now) says RowSelect, a click only selects the row:
        // no cell goes into edit mode, nor is a check box ticked (the WinForms grid on Mono ticks it on a click all the same).
        private bool RowSelect
        {
            get { CellClickAction a = layout.Bands[0].Override.CellClickAction; return (a == CellClickAction.Default ? layout.Override.CellClickAction : a) == CellClickAction.RowSelect; }
        }

        protected override void OnCellBeginEdit(DataGridViewCellCancelEventArgs e)
        {
            if (RowSelect) e.Cancel = true;
            base.OnCellBeginEdit(e);
        }

        // The WinForms grid on Mono keeps a cell it edits when its list drops that cell's row, and leaves it later.
        protected override void OnCellLeave(DataGridViewCellEventArgs e)
        {
            if (e.RowIndex < base.Rows.Count) base.OnCellLeave(e);
        }

        // A click on the current cell opens its editor, which then takes the second click of a double-click.
        private int lastMouseDown;

        protected override void OnEditingControlShowing(DataGridViewEditingControlShowingEventArgs e)
        {
            base.OnEditingControlShowing(e);
            e.Control.MouseDown -= EditorMouseDown;
            e.Control.MouseDown += EditorMouseDown;
        }

        private void EditorMouseDown(object sender, MouseEventArgs e)
        {
            if (CurrentCell != null && Environment.TickCount - lastMouseDown <= SystemInformation.DoubleClickTime)
                BeginInvoke(new Action<DataGridViewCellEventArgs>(OnCellDoubleClick), new DataGridViewCellEventArgs(CurrentCell.ColumnIndex, CurrentCell.RowIndex));
        }

        protected override void OnCellContentClick(DataGridViewCellEventArgs e)
        {
            if (e.ColumnIndex >= 0 && Columns[e.ColumnIndex] is DataGridViewCheckBoxColumn && RowSelect) return;
            base.OnCellContentClick(e);
            if (e.RowIndex >= 0 && Columns[e.ColumnIndex] is DataGridViewButtonColumn && ClickCellButton != null)
                ClickCellButton(this, new CellEventArgs(Wrap(base.Rows[e.RowIndex]).Cells[Columns[e.ColumnIndex]]));
        }

        // The values of the designer's own (unbound) columns, kept per data row: the WinForms grid on Mono makes
        // its rows anew when its list is reset (e.g. by AcceptChanges while saving), which would lose them.
        private readonly ConditionalWeakTable<object, Dictionary<string, object>> unboundValues = new ConditionalWeakTable<object, Dictionary<string, object>>();
        private bool restoring;

        internal Dictionary<string, object> UnboundValues(DataGridViewRow row)
        {
            object item = Item(row);
            return item == null ? null : unboundValues.GetValue(item, k => new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase));
        }

        private static object Item(DataGridViewRow row)
        {
            var view = row.DataBoundItem as System.Data.DataRowView;
            return view != null ? view.Row : row.DataBoundItem;
        }

        // The WinForms grid on Mono makes its rows anew on a reset of its list without raising DataBindingComplete:
        // the kept values go back into the new rows after it (this handler is added after the grid's own). It also
        // selects its list's current row then; the grid keeps the rows the user or the code selected. An item added by
        // the code and committed is reported added twice, and the WinForms grid shows a blank row more: the rows are made anew.
        private CurrencyManager shownList;
        private readonly List<object> selectedItems = new List<object>();

        private void ListChangedAfterGrid(object sender, ListChangedEventArgs e)
        {
            if (e.ListChangedType == ListChangedType.ItemAdded && base.Rows.Count > shownList.Count + (NewRowIndex >= 0 ? 1 : 0)) shownList.Refresh();
            if (e.ListChangedType != ListChangedType.Reset) return;
            bool kept = false;
            foreach (DataGridViewRow r in base.Rows) { RestoreUnbound(r); kept |= selectedItems.Contains(Item(r)); }
            if (kept) foreach (DataGridViewRow r in base.Rows) r.Selected = selectedItems.Contains(Item(r));
        }

        // Puts a row's kept values back into its cells; as the grid keeps them across a refresh, no cell changes.
        private void RestoreUnbound(DataGridViewRow r)
        {
            Dictionary<string, object> kept = UnboundValues(r);
            if (kept == null) return;
            restoring = true;
            try
            {
                foreach (KeyValuePair<string, object> v in kept)
                    if (Columns.Contains(v.Key) && !Equals(r.Cells[v.Key].Value, v.Value)) r.Cells[v.Key].Value = v.Value;
            }
            finally { restoring = false; }
        }

        protected override void OnCellValueChanged(DataGridViewCellEventArgs e)
        {
            if (restoring) return;
            if (e.RowIndex >= 0 && e.ColumnIndex >= 0 && string.IsNullOrEmpty(Columns[e.ColumnIndex].DataPropertyName))
            {
                Dictionary<string, object> kept = UnboundValues(base.Rows[e.RowIndex]);
                if (kept != null) kept[Columns[e.ColumnIndex].Name] = base.Rows[e.RowIndex].Cells[e.ColumnIndex].Value;
            }
            base.OnCellValueChanged(e);
            if (e.RowIndex < 0) return;
            dirtyRow = e.RowIndex;
            // A cell's new value raises one AfterCellUpdate: when its handler makes the list reset
            // (a save that accepts the changes), the DataGridView commits the still open edit again.
            if (AfterCellUpdate == null || updatingCell) return;
            updatingCell = true;
            try { AfterCellUpdate(this, new CellEventArgs(Wrap(base.Rows[e.RowIndex]).Cells[Columns[e.ColumnIndex]])); }
            finally { updatingCell = false; }
        }

        // Moving to another cell (Enter, Tab, a click) is done with the cell left before the new cell is taken: its open
        // edit is committed, BeforeCellDeactivate raised and, leaving the row, the add row ended. The WinForms grid on Mono
        // takes the new cell first and keeps it after its rows changed (a save that resets the list, a blank add row
        // dropped; it raises RowLeave also within a row). Its own moves meanwhile only move; a click that moved opens no
        // editor.
        private bool leaving;

        protected override bool SetCurrentCellAddressCore(int columnIndex, int rowIndex, bool setAnchorCellAddress, bool validateCurrentCell, bool throughMouseClick)
        {
            if (!leaving && CurrentCell != null && rowIndex >= 0 && (columnIndex != CurrentCellAddress.X || rowIndex != CurrentCellAddress.Y))
            {
                leaving = true;
                try
                {
                    if (IsCurrentCellInEditMode && !EndEdit()) return false;
                    var c = new CancelEventArgs();
                    if (BeforeCellDeactivate != null) BeforeCellDeactivate(this, c);
                    if (c.Cancel) return false;
                    int row = CurrentCellAddress.Y;
                    if (rowIndex != row && EndAddRow(row, true) && rowIndex > row) rowIndex--;
                    // Ending it may have put the WinForms grid on the add row's cell already, which then adds no item there.
                    if (rowIndex == NewRowIndex && CurrentCell == base.Rows.SharedRow(rowIndex).Cells[columnIndex]) OnUserAddedRow(new DataGridViewRowEventArgs(base.Rows[rowIndex]));
                    throughMouseClick = false;
                }
                finally { leaving = false; }
            }
            return base.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick);
        }

        protected override void OnRowValidated(DataGridViewCellEventArgs e)
        {
            base.OnRowValidated(e);
            if (e.RowIndex == dirtyRow && e.RowIndex < base.Rows.Count)
            {
                dirtyRow = -1;
                if (AfterRowUpdate != null) AfterRowUpdate(this, new RowEventArgs(Wrap(base.Rows[e.RowIndex])));
            }
        }

        // The add row: entering it adds one item to the bound list (the WinForms grid on Mono adds two). Leaving the
        // row keeps the item when it was given values and drops it otherwise; leaving the grid keeps a changed one.
        protected override void OnUserAddedRow(DataGridViewRowEventArgs e)
        {
            if (!ending && BindingContext != null && base.DataSource != null) ((CurrencyManager)BindingContext[base.DataSource, base.DataMember]).AddNew();
        }

        protected override void OnLeave(EventArgs e)
        {
            if (CurrentCell != null && NewRowIndex >= 0 && EndEdit()) EndAddRow(CurrentCell.RowIndex, false);
            if (CurrentCell != null && CurrentCell.RowIndex == NewRowIndex) MoveTo(rows.Count - 1, CurrentCell.ColumnIndex);
            base.OnLeave(e);
        }

        // A list item is kept by adding its values to the table anew: committing the new item itself makes the
        // list report it added a second time, and the WinForms grid on Mono then shows it twice.
        private bool ending;

        private bool EndAddRow(int index, bool dropUnchanged)
        {
            var item = NewRowIndex >= 0 && index >= 0 && index < base.Rows.Count ? base.Rows[index].DataBoundItem as System.Data.DataRowView : null;
            if (item == null || !item.IsNew) return false;
            bool changed = false;
            foreach (System.Data.DataColumn c in item.Row.Table.Columns) changed |= !Equals(item.Row[c], c.DefaultValue);
            if (!changed && !dropUnchanged) return false;
            ending = true;
            try
            {
                if (changed) item.Row.Table.Rows.Add(item.Row.ItemArray);
                item.CancelEdit();
            }
            finally { ending = false; }
            return !changed;
        }

        protected override void OnCurrentCellChanged(EventArgs e)
        {
            base.OnCurrentCellChanged(e);
            if (!keeping) hiddenActive = null;
            if (CurrentCell != null && binding == 0 && AfterCellActivate != null) AfterCellActivate(this, EventArgs.Empty);
        }

        // AfterSelectChange tells of rows the user (mouse, keys) or the code (row.Selected) selected;
        // the grid following its list's position, or selecting again after its list was reset (e.g.
        // by AcceptChanges while saving), only moves the active row (the WinForms grid selects that row, which
        // the user or the code then selects anew). It is raised once the click, key or selection is done with,
        // so a save it sets off doesn't reset the list under the WinForms grid.
        private int selecting;
        private bool selectionChanged;

        private void EndSelecting()
        {
            if (--selecting > 0 || !selectionChanged) return;
            selectionChanged = false;
            selectedItems.Clear();
            foreach (DataGridViewRow r in SelectedRows) if (Item(r) != null) selectedItems.Add(Item(r));
            if (AfterSelectChange != null) AfterSelectChange(this, new AfterSelectChangeEventArgs(typeof(UltraGridRow)));
        }

        internal void Select(DataGridViewRow row, bool value)
        {
            selecting++;
            try { if (value) Choose(row.Index); row.Selected = value; } finally { EndSelecting(); }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            // A click takes the focus, as the grid does; on Mono the window keeps none after a modal dialog closed.
            Focus();
            lastMouseDown = Environment.TickCount;
            selecting++;
            HitTestInfo hit = HitTest(e.X, e.Y);
            try
            {
                Choose(hit.RowIndex);
                base.OnMouseDown(e);
                // A click on a row's selector makes that row the active one, as the grid does, and keeps the rows the click selected
                // (the WinForms grid on Mono only selects them, and selects its list's current row alone when that moves).
                if (hit.Type == DataGridViewHitTestType.RowHeader && FirstVisibleColumn() >= 0)
                {
                    var chosen = new ArrayList(SelectedRows);
                    SetCurrentCellAddressCore(FirstVisibleColumn(), hit.RowIndex, false, true, false);
                    foreach (DataGridViewRow r in base.Rows) r.Selected = chosen.Contains(r);
                }
            }
            finally { EndSelecting(); }
        }

        private void Choose(int index)
        {
            if (index >= 0 && base.Rows[index].Selected && !selectedItems.Contains(Item(base.Rows[index]))) selectionChanged = true;
        }

        protected override void OnSelectionChanged(EventArgs e)
        {
            base.OnSelectionChanged(e);
            if (selecting > 0) selectionChanged = true;
        }

        protected override void OnUserDeletingRow(DataGridViewRowCancelEventArgs e)
        {
            base.OnUserDeletingRow(e);
            if (e.Cancel) return;
            e.Cancel = !ConfirmDelete(Wrap(e.Row));
        }

        // BeforeRowsDeleted, then the grid's own prompt unless the handler turned it off.
        internal bool ConfirmDelete(UltraGridRow row)
        {
            var args = new BeforeRowsDeletedEventArgs(new[] { row }, true);
            if (BeforeRowsDeleted != null) BeforeRowsDeleted(this, args);
            if (!args.Cancel && args.DisplayPromptMsg)
                args.Cancel = MessageBox.Show(this, "Delete the selected row?", "Delete Rows", MessageBoxButtons.YesNo, MessageBoxIcon.Question) != DialogResult.Yes;
            return !args.Cancel;
        }

        // The scroll region fires AfterRowRegionScroll whenever the first displayed row changes
        // after the grid holds rows (scroll bar, wheel, keys, or code).
        protected override void OnScroll(ScrollEventArgs e)
        {
            base.OnScroll(e);
            ShowFilterRow(null);
            CheckScrolled();
        }

        // Mono's grid scrolls again to its horizontal scroll bar's value on every resize, also when it grows wide
        // enough for all its columns and hides the bar, so the first columns stayed out of sight with no bar
        // (a recap grid scrolled to its current cell while its form was minimized).
        protected override void OnResize(EventArgs e)
        {
            int width = (RowHeadersVisible ? RowHeadersWidth : 0) + (VerticalScrollBar.Visible ? VerticalScrollBar.Width : 0);
            foreach (DataGridViewColumn c in Columns) if (c.Visible) width += c.Width;
            if (width <= ClientSize.Width) HorizontalScrollBar.Value = 0;
            base.OnResize(e);
            ShowFilterRow(null);
        }

        // The WinForms grid on Mono moves its rows (FirstDisplayedScrollingRowIndex) without raising
        // Scroll or repainting, so a timer looks for the move while the grid has its window.
        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            if (scrollWatch == null)
            {
                scrollWatch = new Timer { Interval = 100 };
                scrollWatch.Tick += delegate { CheckScrolled(); };
            }
            scrollWatch.Start();
        }

        protected override void OnHandleDestroyed(EventArgs e)
        {
            if (scrollWatch != null) scrollWatch.Stop();
            base.OnHandleDestroyed(e);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && scrollWatch != null) scrollWatch.Dispose();
            base.Dispose(disposing);
        }

        private void CheckScrolled()
        {
            int first = base.Rows.Count == 0 ? -1 : FirstDisplayedScrollingRowIndex;
            int last = lastFirstRow;
            lastFirstRow = first;
            if (first >= 0 && first != Math.Max(last, 0) && AfterRowRegionScroll != null)
                AfterRowRegionScroll(this, new RowScrollRegionEventArgs(scrollRegion));
        }
    }

    public class RowsCollection : IEnumerable
    {
        private readonly UltraGrid grid;
        private UltraGridRow filterRow;
        internal RowsCollection(UltraGrid grid) { this.grid = grid; }

        // The add row is not one of the grid's rows.
        public int Count { get { return grid.GridRows.Count - (grid.NewRowIndex < 0 ? 0 : 1); } }
        public UltraGridRow this[int index] { get { return grid.Wrap(grid.GridRows[index]); } }
        public int IndexOf(UltraGridRow row) { return row == null || row.GridRow == null ? -1 : row.GridRow.Index; }

        public UltraGridRow GetRowWithListIndex(int listIndex)
        {
            return listIndex >= 0 && listIndex < Count ? this[listIndex] : null;
        }

        // The grid's filter row: a row of its own, outside the bound rows.
        public UltraGridRow FilterRow { get { return filterRow ?? (filterRow = new UltraGridRow(grid, null)); } }

        public IEnumerator GetEnumerator()
        {
            for (int i = 0; i < Count; i++) yield return this[i];
        }
    }

    public class UltraGridRow
    {
        private readonly UltraGrid grid;
        private readonly CellsCollection cells;

        internal UltraGridRow(UltraGrid grid, DataGridViewRow row)
        {
            this.grid = grid;
            GridRow = row;
            cells = new CellsCollection(this);
        }

        // A row of a combo's list: no grid row behind it, only the list object.
        internal UltraGridRow(object listObject) : this(null, null) { this.listObject = listObject; }

        private readonly object listObject;
        internal UltraGrid Grid { get { return grid; } }
        internal DataGridViewRow GridRow { get; private set; }
        public CellsCollection Cells { get { return cells; } }
        public UltraGridRow ParentRow { get { return null; } }
        public int Index { get { return GridRow == null ? -1 : GridRow.Index; } }
        public int ListIndex { get { return GridRow == null || GridRow.DataBoundItem == null ? -1 : GridRow.Index; } }
        public object ListObject { get { return GridRow == null ? listObject : GridRow.DataBoundItem; } }
        public bool Selected { get { return GridRow != null && GridRow.Selected; } set { if (GridRow != null) grid.Select(GridRow, value); } }
        public bool Activated { get { return grid != null && grid.ActiveRow == this; } set { if (value) Activate(); } }
        public DefaultableBoolean FixedHeight { get; set; }
        public int Height { get { return GridRow == null ? 0 : GridRow.Height; } set { if (GridRow != null) GridRow.Height = value; } }

        public bool Activate() { grid.ActiveRow = this; return grid.ActiveRow == this; }

        public void Delete()
        {
            if (GridRow == null || GridRow.Index < 0 || !grid.ConfirmDelete(this)) return;
            // A bound row goes from the list it shows (the grid alone would only drop the line).
            var list = GridRow.DataBoundItem != null ? ListBindingHelper.GetList(grid.DataSource, grid.DataMember) as IList : null;
            if (list != null) list.Remove(GridRow.DataBoundItem);
            else grid.GridRows.RemoveAt(GridRow.Index);
        }

        public bool Update()
        {
            grid.UpdateData();
            return true;
        }
    }

    public class UltraGridGroupByRow : UltraGridRow
    {
        internal UltraGridGroupByRow(UltraGrid grid) : base(grid, null) { }
    }

    public class CellsCollection
    {
        private readonly UltraGridRow row;
        private readonly Dictionary<string, UltraGridCell> cells = new Dictionary<string, UltraGridCell>(StringComparer.OrdinalIgnoreCase);
        internal CellsCollection(UltraGridRow row) { this.row = row; }

        public UltraGridCell this[string key]
        {
            get
            {
                UltraGridCell c;
                if (!cells.TryGetValue(key, out c))
                    cells[key] = c = new UltraGridCell(row, row.Grid == null ? new UltraGridColumn(key) : row.Grid.DisplayLayout.Bands[0].Columns[key]);
                return c;
            }
        }

        public UltraGridCell this[int index] { get { return this[row.Grid.DisplayLayout.Bands[0].Columns[index]]; } }

        public UltraGridCell this[UltraGridColumn column] { get { return this[column.Key]; } }

        internal UltraGridCell this[DataGridViewColumn column]
        {
            get { return this[string.IsNullOrEmpty(column.DataPropertyName) ? column.Name : column.DataPropertyName]; }
        }
    }

    public class UltraGridCell
    {
        private object value;
        internal UltraGridCell(UltraGridRow row, UltraGridColumn column) { Row = row; Column = column; }

        public UltraGridRow Row { get; private set; }
        public UltraGridColumn Column { get; private set; }

        internal DataGridViewCell GridCell
        {
            get
            {
                DataGridViewColumn c = Column.GridColumn;
                return c == null || Row.GridRow == null ? null : Row.GridRow.Cells[c.Index];
            }
        }

        // The values kept for the data row of a cell of an unbound column, or null.
        private Dictionary<string, object> Unbound(DataGridViewCell c)
        {
            return string.IsNullOrEmpty(c.OwningColumn.DataPropertyName) && Row.Grid != null ? Row.Grid.UnboundValues(Row.GridRow) : null;
        }

        // The bound list's value when the row shows one, else the value kept by the cell itself.
        public object Value
        {
            get
            {
                DataGridViewCell c = GridCell;
                object kept;
                if (c != null && Unbound(c) != null && Unbound(c).TryGetValue(c.OwningColumn.Name, out kept)) return kept;
                if (c != null) return c.Value;
                var drv = Row.ListObject as System.Data.DataRowView;
                if (drv != null && drv.Row.Table.Columns.Contains(Column.Key)) return drv[Column.Key];
                return value;
            }
            set
            {
                DataGridViewCell c = GridCell;
                var drv = Row.ListObject as System.Data.DataRowView;
                if (c != null && Unbound(c) != null) Unbound(c)[c.OwningColumn.Name] = value;
                if (c != null) c.Value = value;
                else if (drv != null && drv.Row.Table.Columns.Contains(Column.Key)) drv[Column.Key] = value ?? DBNull.Value;
                else this.value = value;
            }
        }

        public string Text
        {
            get
            {
                DataGridViewCell c = GridCell;
                return c != null ? Convert.ToString(c.FormattedValue) : Convert.ToString(Value);
            }
        }
    }

    public class RowScrollRegion
    {
        private readonly UltraGrid grid;
        internal RowScrollRegion(UltraGrid grid) { this.grid = grid; }

        public UltraGridRow FirstRow
        {
            get
            {
                int i = grid.GridRows.Count == 0 ? -1 : grid.FirstDisplayedScrollingRowIndex;
                return i < 0 ? null : grid.Rows[i];
            }
        }

        public VisibleRowsCollection VisibleRows { get { return new VisibleRowsCollection(grid.DisplayedRowCount(true)); } }
    }

    public class VisibleRowsCollection
    {
        internal VisibleRowsCollection(int count) { Count = count; }
        public int Count { get; private set; }
    }

    public class Selected
    {
        private readonly UltraGrid grid;
        internal Selected(UltraGrid grid) { this.grid = grid; }
        public SelectedRowsCollection Rows { get { return new SelectedRowsCollection(grid); } }
    }

    public class SelectedRowsCollection : IEnumerable
    {
        private readonly List<UltraGridRow> rows = new List<UltraGridRow>();
        internal SelectedRowsCollection(UltraGrid grid)
        {
            foreach (DataGridViewRow r in grid.SelectedRows) rows.Add(grid.Wrap(r));
            rows.Sort((a, b) => a.Index.CompareTo(b.Index));
        }
        public int Count { get { return rows.Count; } }
        public UltraGridRow this[int index] { get { return rows[index]; } }
        public IEnumerator GetEnumerator() { return rows.GetEnumerator(); }
    }

    public class GridKeyActionMapping
    {
        public GridKeyActionMapping(Keys keyCode, UltraGridAction actionCode, UltraGridState stateDisallowed, UltraGridState stateRequired,
            SpecialKeys specialKeysDisallowed, SpecialKeys specialKeysRequired)
        {
            KeyCode = keyCode; ActionCode = actionCode; StateDisallowed = stateDisallowed; StateRequired = stateRequired;
            SpecialKeysDisallowed = specialKeysDisallowed; SpecialKeysRequired = specialKeysRequired;
        }
        public Keys KeyCode { get; private set; }
        public UltraGridAction ActionCode { get; private set; }
        public UltraGridState StateDisallowed { get; private set; }
        public UltraGridState StateRequired { get; private set; }
        public SpecialKeys SpecialKeysDisallowed { get; private set; }
        public SpecialKeys SpecialKeysRequired { get; private set; }
    }

    // Starts with the grid's own Tab mapping (next cell), which the WinForms grid already does;
    // mappings the code adds are carried out by the grid.
    public class GridKeyActionMappings : IEnumerable
    {
        private readonly List<GridKeyActionMapping> list = new List<GridKeyActionMapping>
        {
            new GridKeyActionMapping(Keys.Tab, UltraGridAction.NextCellByTab, UltraGridState.None, UltraGridState.Cell, SpecialKeys.All, SpecialKeys.None)
        };
        internal readonly List<GridKeyActionMapping> Added = new List<GridKeyActionMapping>();

        public void Add(GridKeyActionMapping mapping) { list.Add(mapping); Added.Add(mapping); }
        public GridKeyActionMappingEnumerator GetEnumerator() { return new GridKeyActionMappingEnumerator(list.ToArray()); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }

        public class GridKeyActionMappingEnumerator : IEnumerator
        {
            private readonly GridKeyActionMapping[] items;
            private int pos = -1;
            internal GridKeyActionMappingEnumerator(GridKeyActionMapping[] items) { this.items = items; }
            public GridKeyActionMapping Current { get { return items[pos]; } }
            object IEnumerator.Current { get { return Current; } }
            public bool MoveNext() { return ++pos < items.Length; }
            public void Reset() { pos = -1; }
        }
    }

    // The grid's hit test: the element under a point carries the cell there as its context.
    public class UltraGridUIElement : UIElement
    {
        private readonly UltraGrid grid;
        internal UltraGridUIElement(UltraGrid grid, object context) : base(context) { this.grid = grid; }

        public UIElement ElementFromPoint(Point point)
        {
            DataGridView.HitTestInfo hit = grid.HitTest(point.X, point.Y);
            if (hit.RowIndex < 0 || hit.ColumnIndex < 0) return null;
            return new UltraGridUIElement(grid, grid.Rows[hit.RowIndex].Cells[grid.Columns[hit.ColumnIndex]]);
        }
    }
}
