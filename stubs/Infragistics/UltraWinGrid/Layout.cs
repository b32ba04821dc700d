// Stand-in for the UI library grid's layout tree (layout, bands, columns, headers), which no
// registry here serves. Band 0's columns are mapped by key onto the WinForms grid's columns:
// caption, hidden, width, format, visible position and read-only activation are honoured; the
// rest are plain properties.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Windows.Forms;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinGrid
{
    public class UltraGridLayout
    {
        private readonly BandsCollection bands;
        private readonly BandsSerializer serializer;
        private readonly UltraGridOverride over = new UltraGridOverride();
        private readonly GroupByBox groupByBox = new GroupByBox();
        private readonly AddNewBox addNewBox = new AddNewBox();
        private readonly ValueListsCollection valueLists = new ValueListsCollection();
        private Appearance captionAppearance = new Appearance();
        private Appearance appearance = new Appearance();

        public UltraGridLayout(string key) : this((UltraGrid)null) { Key = key; }

        internal UltraGridLayout(UltraGrid grid)
        {
            Grid = grid;
            bands = new BandsCollection(this);
            serializer = new BandsSerializer(bands);
        }

        internal UltraGrid Grid { get; private set; }
        public string Key { get; set; }
        public BandsCollection Bands { get { return bands; } }
        public BandsSerializer BandsSerializer { get { return serializer; } }
        public UltraGridOverride Override { get { return over; } }
        public GroupByBox GroupByBox { get { return groupByBox; } }
        public AddNewBox AddNewBox { get { return addNewBox; } }
        public ValueListsCollection ValueLists { get { return valueLists; } }
        public Appearance Appearance { get { return appearance; } set { appearance = value; } }
        public Appearance CaptionAppearance { get { return captionAppearance; } set { captionAppearance = value; } }
        public DefaultableBoolean CaptionVisible { get; set; }
        public UIElementBorderStyle BorderStyle { get; set; }
        public ViewStyle ViewStyle { get; set; }
        public ViewStyleBand ViewStyleBand { get; set; }
        public int MaxBandDepth { get; set; }
        public int MaxColScrollRegions { get; set; }
        public int MaxRowScrollRegions { get; set; }
        public ScrollBounds ScrollBounds { get; set; }
        public ScrollStyle ScrollStyle { get; set; }
        public TabNavigation TabNavigation { get; set; }
        public AutoFitStyle AutoFitStyle { get; set; }
        public RowsCollection Rows { get { return Grid == null ? null : Grid.Rows; } }
        public UltraGridUIElement UIElement { get { return new UltraGridUIElement(Grid, null); } }

        // Saves band 0's column widths, visibility and order, one "key<TAB>width<TAB>hidden<TAB>position" line each, and the
        // sort a header click chose as a "key<TAB>direction" line.
        public void Save(Stream stream) { Save(stream, PropertyCategories.All); }

        /// <summary>
        /// The categories argument is ignored and only this tab-separated text is written, whereas
        /// the library saves the chosen categories of the whole layout; for example a shown column
        /// Price, 80 wide at position 2, gives the line Price, 80, False, 2 joined by tabs.
        /// </summary>
        public void Save(Stream stream, PropertyCategories categories)
        {
            var w = new StreamWriter(stream, new System.Text.UTF8Encoding(false), 1024, true);
            foreach (UltraGridColumn c in Bands[0].Columns)
            {
                c.ReadBack(false);
                w.WriteLine(c.Key + "\t" + c.Width + "\t" + c.Hidden + "\t" + c.Header.VisiblePosition);
                if (Grid != null && c.GridColumn != null && c.GridColumn == Grid.SortedColumn) w.WriteLine(c.Key + "\t" + Grid.SortOrder);
            }
            w.Flush();
            if (stream.CanSeek) stream.SetLength(stream.Position);
        }

        /// <summary>
        /// Unlike the library's Load, which restores a whole saved layout, this reads only what
        /// Save writes: "Price&lt;TAB&gt;Descending" picks the sort, a four-field line sets width,
        /// hidden and position, and any other line is skipped; a key that band 0 lacks gets a new
        /// column through the string indexer.
        /// </summary>
        public void Load(Stream stream)
        {
            var r = new StreamReader(stream, System.Text.Encoding.UTF8, false, 1024, true);
            string line;
            DataGridViewColumn sorted = null; bool descending = false;
            while ((line = r.ReadLine()) != null)
            {
                string[] f = line.Split('\t');
                int width, position; bool hidden;
                if (f.Length == 2 && Bands[0].Columns.Find(f[0]) != null) { sorted = Bands[0].Columns.Find(f[0]).GridColumn; descending = f[1] == "Descending"; }
                if (f.Length != 4 || !int.TryParse(f[1], out width) || !bool.TryParse(f[2], out hidden) || !int.TryParse(f[3], out position))
                    continue;
                UltraGridColumn c = Bands[0].Columns[f[0]];
                c.Width = width; c.Hidden = hidden; c.Header.VisiblePosition = position;
            }
            if (Grid != null) Grid.ApplyLayout();
            if (sorted != null) Grid.Sort(sorted, descending ? System.ComponentModel.ListSortDirection.Descending : System.ComponentModel.ListSortDirection.Ascending);
        }
    }

    public class BandsSerializer
    {
        private readonly BandsCollection bands;
        internal BandsSerializer(BandsCollection bands) { this.bands = bands; }
        public void Add(UltraGridBand band) { bands.AddBand(band); }
    }

    public class BandsCollection : IEnumerable
    {
        private readonly List<UltraGridBand> list = new List<UltraGridBand>();
        private readonly UltraGridLayout layout;
        internal BandsCollection(UltraGridLayout layout) { this.layout = layout; }

        internal void AddBand(UltraGridBand band)
        {
            band.Layout = layout;
            // A band set up by the designer takes the place of the one made on demand for the bound list.
            int i = list.FindIndex(b => b.Implicit);
            if (i >= 0) list[i] = band; else list.Add(band);
            if (layout.Grid != null) layout.Grid.ApplyLayout();
        }

        public int Count { get { return list.Count; } }

        public UltraGridBand this[int index]
        {
            // An index past the end adds bands marked as made on demand until that index exists,
            // where the library's collection throws.
            get
            {
                while (list.Count <= index) list.Add(new UltraGridBand(null, list.Count - 1) { Layout = layout, Implicit = true });
                return list[index];
            }
        }

        public UltraGridBand this[string key]
        {
            get
            {
                foreach (var b in list) if (string.Equals(b.Key, key, StringComparison.OrdinalIgnoreCase)) return b;
                throw new ArgumentException("No band with key " + key);
            }
        }

        public BandEnumerator GetEnumerator() { return new BandEnumerator(list.ToArray()); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public class BandEnumerator : IEnumerator
    {
        private readonly UltraGridBand[] items;
        private int pos = -1;
        internal BandEnumerator(UltraGridBand[] items) { this.items = items; }
        public UltraGridBand Current { get { return items[pos]; } }
        object IEnumerator.Current { get { return Current; } }
        public bool MoveNext() { return ++pos < items.Length; }
        public void Reset() { pos = -1; }
    }

    public class UltraGridBand
    {
        private readonly ColumnsCollection columns;
        private readonly UltraGridOverride over = new UltraGridOverride();
        private readonly BandHeader header = new BandHeader();
        private readonly ColumnFiltersCollection filters = new ColumnFiltersCollection();
        private readonly SummarySettingsCollection summaries = new SummarySettingsCollection();

        public UltraGridBand(string key, int parentIndex)
        {
            Key = key;
            columns = new ColumnsCollection(this);
        }

        internal UltraGridLayout Layout { get; set; }
        internal bool Implicit { get; set; }
        internal UltraGrid Grid { get { return Layout == null ? null : Layout.Grid; } }
        internal bool IsFirst { get { return Layout != null && Layout.Bands.Count > 0 && Layout.Bands[0] == this; } }
        public string Key { get; private set; }
        public ColumnsCollection Columns { get { return columns; } }
        public UltraGridOverride Override { get { return over; } }
        public BandHeader Header { get { return header; } }
        public ColumnFiltersCollection ColumnFilters { get { return filters; } }
        public SummarySettingsCollection Summaries { get { return summaries; } }
        public bool Hidden { get; set; }
        public string SummaryFooterCaption { get; set; }
        public bool UseRowLayout { get; set; }
    }

    public class ColumnsCollection : IEnumerable
    {
        private readonly List<UltraGridColumn> list = new List<UltraGridColumn>();
        private readonly UltraGridBand band;
        internal ColumnsCollection(UltraGridBand band) { this.band = band; }

        public int Count { get { return list.Count; } }

        public UltraGridColumn Add(UltraGridColumn column)
        {
            column.Band = band;
            list.Add(column);
            column.Apply();
            return column;
        }

        public UltraGridColumn Add(string key) { return Add(new UltraGridColumn(key)); }

        public void AddRange(object[] columns) { foreach (UltraGridColumn c in columns) Add(c); }

        public UltraGridColumn this[int index] { get { return list[index]; } }

        // A key the band does not hold yet (a column of the bound list) gets its column on first use.
        public UltraGridColumn this[string key]
        {
            // Keys match without regard to case; the library's indexer throws for a key the band
            // does not hold.
            get
            {
                foreach (var c in list) if (string.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase)) return c;
                return Add(key);
            }
        }

        internal UltraGridColumn Find(string key)
        {
            foreach (var c in list) if (string.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase)) return c;
            return null;
        }

        public ColumnEnumerator GetEnumerator() { return new ColumnEnumerator(list.ToArray()); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public class ColumnEnumerator : IEnumerator
    {
        private readonly UltraGridColumn[] items;
        private int pos = -1;
        internal ColumnEnumerator(UltraGridColumn[] items) { this.items = items; }
        public UltraGridColumn Current { get { return items[pos]; } }
        object IEnumerator.Current { get { return Current; } }
        public bool MoveNext() { return ++pos < items.Length; }
        public void Reset() { pos = -1; }
    }

    public class HeaderBase
    {
        private Appearance appearance = new Appearance();
        private string caption;
        private int visiblePosition = -1;
        internal UltraGridColumn Column { get; set; }
        public Appearance Appearance { get { return appearance; } set { appearance = value; } }
        public string Caption { get { return caption; } set { caption = value; if (Column != null) Column.Apply(); } }
        public int VisiblePosition { get { return visiblePosition; } set { visiblePosition = value; if (Column != null) Column.Move(); } }
        /// <summary>
        /// Only stored here; the library keeps a fixed header's column in place while the other
        /// columns scroll.
        /// </summary>
        public bool Fixed { get; set; }
    }

    public class ColumnHeader : HeaderBase { }

    public class BandHeader : HeaderBase { }

    public class UltraGridColumn
    {
        private readonly ColumnHeader header = new ColumnHeader();
        private readonly RowLayoutColumnInfo rowLayoutColumnInfo = new RowLayoutColumnInfo();
        private int width;
        private bool hidden;
        private string format;
        private Activation cellActivation;

        public UltraGridColumn(string key) { Key = key; header.Column = this; }
        // The designer makes a column of its own (not of the bound list) with its position.
        public UltraGridColumn(string key, int index) : this(key) { Unbound = true; }
        internal bool Unbound { get; private set; }
        /// <summary>
        /// The index, value list and sort index are dropped, so the column gets no dropdown list
        /// and no sort from them, unlike the library.
        /// </summary>
        public UltraGridColumn(string key, int index, object valueList, int sortIndex, SortIndicator sortIndicator, bool hidden) : this(key)
        {
            SortIndicator = sortIndicator; this.hidden = hidden;
        }

        internal UltraGridBand Band { get; set; }
        public string Key { get; private set; }
        public ColumnHeader Header { get { return header; } }
        public RowLayoutColumnInfo RowLayoutColumnInfo { get { return rowLayoutColumnInfo; } }
        public int Width { get { var c = GridColumn; return c != null ? c.Width : width; } set { width = value; Apply(); } }
        public bool Hidden { get { return hidden; } set { hidden = value; Apply(); } }
        public string Format { get { return format; } set { format = value; Apply(); } }
        public Activation CellActivation { get { return cellActivation; } set { cellActivation = value; Apply(); } }
        private Appearance cellAppearance;
        public Appearance CellAppearance { get { return cellAppearance ?? (cellAppearance = new Appearance()); } set { cellAppearance = value; } }
        public ButtonDisplayStyle ButtonDisplayStyle { get; set; }
        public CellDisplayStyle CellDisplayStyle { get; set; }
        public string MaskInput { get; set; }
        public char PromptChar { get; set; }
        public object Tag { get; set; }
        /// <summary>
        /// Only stored here; in the library, setting the indicator sorts the rows by this column.
        /// </summary>
        public SortIndicator SortIndicator { get; set; }
        public ColumnStyle Style { get; set; }
        public Type DataType { get; set; }
        public bool LockedWidth { get; set; }
        public bool AutoEdit { get; set; }
        public string Formula { get; set; }
        public DefaultableBoolean HiddenWhenGroupBy { get; set; }

        /// <summary>
        /// The size type is ignored: both values fit the displayed cells only, while the library's
        /// AllRowsInBand fits every row of the band.
        /// </summary>
        public void PerformAutoResize(PerformAutoSizeType type, bool includeHeader)
        {
            var c = GridColumn;
            if (c != null) c.DataGridView.AutoResizeColumn(c.Index, includeHeader ? DataGridViewAutoSizeColumnMode.DisplayedCells : DataGridViewAutoSizeColumnMode.DisplayedCellsExceptHeader);
        }

        // The WinForms column this one stands for (band 0 only), or null.
        internal DataGridViewColumn GridColumn
        {
            get
            {
                UltraGrid g = Band == null ? null : Band.Grid;
                if (g == null || !Band.IsFirst) return null;
                foreach (DataGridViewColumn c in g.Columns)
                    if (string.Equals(c.DataPropertyName, Key, StringComparison.OrdinalIgnoreCase) || string.Equals(c.Name, Key, StringComparison.OrdinalIgnoreCase))
                        return c;
                return null;
            }
        }

        internal void ReadBack(bool widthOnly)
        {
            var c = GridColumn;
            if (c == null) return;
            width = c.Width;
            if (!widthOnly) { hidden = !c.Visible; header.VisiblePosition = c.DisplayIndex; }
        }

        // A position set while the grid shows the column moves it there at once, the others shifting, as the grid does.
        // The WinForms grid on Mono sorts equal display indexes in no set order, so each column in turn goes last.
        internal void Move()
        {
            var c = GridColumn;
            if (c == null || header.VisiblePosition < 0 || c.DisplayIndex == header.VisiblePosition) return;
            var order = new List<DataGridViewColumn>();
            foreach (DataGridViewColumn o in c.DataGridView.Columns) if (o != c) order.Add(o);
            order.Sort((a, b) => a.DisplayIndex.CompareTo(b.DisplayIndex));
            order.Insert(Math.Min(header.VisiblePosition, order.Count), c);
            foreach (DataGridViewColumn o in order) o.DisplayIndex = order.Count;
        }

        internal void Apply()
        {
            var c = GridColumn;
            if (c == null) return;
            if (header.Caption != null) c.HeaderText = header.Caption;
            if (width > 0) c.Width = width;
            c.Visible = !hidden;
            if (format != null) c.DefaultCellStyle.Format = format;
            // A number shows the decimals its mask has ("{LOC}-nnnnnnnnnn.nn": two).
            else if (MaskInput != null && MaskInput.Contains(".")) c.DefaultCellStyle.Format = "F" + (MaskInput.Length - MaskInput.LastIndexOf('.') - 1);
            c.ReadOnly = cellActivation != Activation.AllowEdit;
        }
    }

    public class LayoutsCollection : CollectionBase
    {
        public UltraGridLayout Add(UltraGridLayout layout) { List.Add(layout); return layout; }
    }
}
