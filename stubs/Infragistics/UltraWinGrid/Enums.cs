// Stand-in for the UI library grid's enums and small layout types (which no registry here serves):
// only the values and members the project's code uses, kept as plain values.
using System;
using System.Collections;
using System.Drawing;
using Infragistics.Win;

namespace Infragistics.Win
{
    [Flags] public enum SpecialKeys { None = 0, Shift = 1, Ctrl = 2, Alt = 4, ShiftCtrl = 3, ShiftAlt = 5, CtrlAlt = 6, All = 7 }
}

namespace Infragistics.Win.UltraWinGrid
{
    public enum Activation { AllowEdit, ActivateOnly, NoEdit, Disabled }
    public enum AllowAddNew { Default, No, Yes, TemplateOnBottom, TemplateOnTop, FixedAddRowOnTop }
    public enum AllowColMoving { Default, NotAllowed, WithinBand, WithinGroup }
    public enum AllowColSizing { Default, None, Free, Synchronized }
    public enum AllowColSwapping { Default, NotAllowed, WithinBand, WithinGroup }
    public enum AllowRowSummaries { Default, False, True, SingleSummary, BasedOnDataType }
    public enum AutoFitStyle { None, ResizeAllColumns, ExtendLastColumn }
    public enum ButtonDisplayStyle { OnMouseEnter, Always, OnCellActivate, OnRowActivate }
    public enum CellClickAction { Default, Edit, RowSelect, CellSelect, EditAndSelectText }
    public enum CellDisplayStyle { Default, FullEditorDisplay, FormattedText, PlainText }
    public enum ChildRow { First, Last }
    public enum ColumnStyle { Default, Edit, EditButton, CheckBox, DropDown, DropDownList }
    public enum FilterUIType { Default, HeaderIcons, FilterRow }
    public enum HeaderClickAction { Default, Select, SortSingle, SortMulti, ExternalSortSingle, ExternalSortMulti }
    public enum PerformAutoSizeType { None, VisibleRows, AllRowsInBand }
    [Flags] public enum PropertyCategories { None = 0, Bands = 1, AppearanceCollection = 2, General = 4, All = 0xFFFF }
    public enum RowLayoutSizing { Default, None, Horizontal, Vertical, Both }
    public enum RowSelectorHeaderStyle { Default, None, ExtendFirstColumn, SeparateElement, ColumnChooserButton }
    public enum RowUpdateCancelAction { CancelUpdate, RetainDataAndActivation }
    public enum ScrollBounds { ScrollToLastItem, ScrollToFill }
    public enum ScrollStyle { Deferred, Immediate }
    public enum SelectType { Default, None, Single, Extended, SingleAutoDrag, ExtendedAutoDrag }
    public enum SortIndicator { Default, None, Ascending, Descending, Disabled }
    [Flags] public enum SummaryDisplayAreas { Default = 0, None = 1, Top = 2, TopFixed = 4, Bottom = 8, BottomFixed = 16, InGroupByRows = 32 }
    public enum SummaryPosition { Left, Center, Right, UseSummaryPositionColumn }
    public enum SummaryType { Sum, Average, Minimum, Maximum, Count, Formula, Custom }
    public enum SupportDataErrorInfo { Default, None, RowsOnly, CellsOnly, RowsAndCells }
    public enum TabNavigation { NextCell, NextControl, NextControlOnLastCell }
    public enum UltraComboStyle { Default, DropDown, DropDownList }
    public enum UpdateMode { OnRowChangeOrLostFocus, OnCellChange, OnCellChangeOrLostFocus, OnUpdate, OnRowChange }
    public enum ViewStyle { SingleBand, MultiBand }
    public enum ViewStyleBand { Vertical, Horizontal, OutlookGroupBy }
    [Flags] public enum UltraGridState { None = 0, InEdit = 1, Cell = 2, Row = 4 }

    // EnterEditMode, ExitEditMode and FirstRowInGrid carry the numbers the code casts to them
    // (35, 24 and 31 stand beside the named calls in the WorkWith screens).
    public enum UltraGridAction
    {
        ActivateCell = 1, ActivateCellFilter, BelowCell, FirstCellInRow, FirstColInGrid, FirstRowInBand, LastColumn,
        LastRowInGrid, NextCell, NextCellByTab, Paste, QueryEnterDataMode, ToggleCellSel, ToggleDropdown, ToggleEditMode,
        EnterEditModeWithChar, ExitEditMode = 24, FirstRowInGrid = 31, EnterEditMode = 35
    }

    /// <summary>
    /// Origins, spans and preferred size are only stored here, so no cell moves or resizes by them,
    /// while the library's row layout places each cell from these values when the band uses row
    /// layout.
    /// </summary>
    public class RowLayoutColumnInfo
    {
        public int OriginX { get; set; }
        public int OriginY { get; set; }
        public int SpanX { get; set; }
        public int SpanY { get; set; }
        public Size PreferredCellSize { get; set; }
    }

    /// <summary>
    /// The box, its prompt and its appearances are only stored and nothing is drawn, unlike the
    /// library, which shows a group-by area above the rows unless Hidden is set.
    /// </summary>
    public class GroupByBox
    {
        private Appearance appearance;
        public Appearance Appearance { get { return appearance ?? (appearance = new Appearance()); } set { appearance = value; } }
        private Appearance bandLabelAppearance;
        public Appearance BandLabelAppearance { get { return bandLabelAppearance ?? (bandLabelAppearance = new Appearance()); } set { bandLabelAppearance = value; } }
        private Appearance promptAppearance;
        public Appearance PromptAppearance { get { return promptAppearance ?? (promptAppearance = new Appearance()); } set { promptAppearance = value; } }
        public UIElementBorderStyle BorderStyle { get; set; }
        public bool Hidden { get; set; }
        public string Prompt { get; set; }
    }

    public class AddNewBox
    {
        public string Prompt { get; set; }
    }

    /// <summary>
    /// Unlike the library, where ClearAllFilters removes the filter conditions of every column and
    /// shows all rows again, the method here has an empty body.
    /// </summary>
    public class ColumnFiltersCollection
    {
        // The filter row's boxes hold the only filters, and no layout keeps them, so there is nothing to clear.
        public void ClearAllFilters() { }
    }

    public class SummarySettings
    {
        /// <summary>
        /// Only the key, summary type, source column key and position are kept; the calculator, the
        /// indexes, the band and the position-column arguments are dropped, while the library uses
        /// the calculator for a Custom summary and the position column for
        /// UseSummaryPositionColumn.
        /// </summary>
        public SummarySettings(string key, SummaryType summaryType, object customSummaryCalculator, string sourceColumnKey,
            int sourceColumnIndex, bool sourceColumnIsInBand, string bandKey, int bandIndex, SummaryPosition summaryPosition,
            string summaryPositionColumnKey, int summaryPositionColumnIndex, bool summaryPositionColumnIsInBand)
        {
            Key = key; SummaryType = summaryType; SourceColumnKey = sourceColumnKey; SummaryPosition = summaryPosition;
        }
        public string Key { get; private set; }
        public SummaryType SummaryType { get; private set; }
        public string SourceColumnKey { get; private set; }
        public SummaryPosition SummaryPosition { get; private set; }
        private Appearance appearance;
        public Appearance Appearance { get { return appearance ?? (appearance = new Appearance()); } set { appearance = value; } }
        public string DisplayFormat { get; set; }
        private Appearance groupBySummaryValueAppearance;
        public Appearance GroupBySummaryValueAppearance { get { return groupBySummaryValueAppearance ?? (groupBySummaryValueAppearance = new Appearance()); } set { groupBySummaryValueAppearance = value; } }
        public SummaryDisplayAreas SummaryDisplayArea { get; set; }
    }

    public class SummarySettingsCollection : CollectionBase
    {
        public void AddRange(SummarySettings[] summaries) { foreach (var s in summaries) List.Add(s); }
    }

    /// <summary>
    /// Each setting here only stores its value, so permissions such as AllowUpdate or AllowDelete
    /// and all the appearances do not act on the grid as the library's override does for its band
    /// or layout.
    /// </summary>
    public class UltraGridOverride
    {
        private Appearance activeCellAppearance;
        public Appearance ActiveCellAppearance { get { return activeCellAppearance ?? (activeCellAppearance = new Appearance()); } set { activeCellAppearance = value; } }
        private Appearance activeRowAppearance;
        public Appearance ActiveRowAppearance { get { return activeRowAppearance ?? (activeRowAppearance = new Appearance()); } set { activeRowAppearance = value; } }
        private Appearance addRowAppearance;
        public Appearance AddRowAppearance { get { return addRowAppearance ?? (addRowAppearance = new Appearance()); } set { addRowAppearance = value; } }
        private Appearance cardAreaAppearance;
        public Appearance CardAreaAppearance { get { return cardAreaAppearance ?? (cardAreaAppearance = new Appearance()); } set { cardAreaAppearance = value; } }
        private Appearance cellAppearance;
        public Appearance CellAppearance { get { return cellAppearance ?? (cellAppearance = new Appearance()); } set { cellAppearance = value; } }
        private Appearance dataErrorCellAppearance;
        public Appearance DataErrorCellAppearance { get { return dataErrorCellAppearance ?? (dataErrorCellAppearance = new Appearance()); } set { dataErrorCellAppearance = value; } }
        private Appearance dataErrorRowAppearance;
        public Appearance DataErrorRowAppearance { get { return dataErrorRowAppearance ?? (dataErrorRowAppearance = new Appearance()); } set { dataErrorRowAppearance = value; } }
        private Appearance dataErrorRowSelectorAppearance;
        public Appearance DataErrorRowSelectorAppearance { get { return dataErrorRowSelectorAppearance ?? (dataErrorRowSelectorAppearance = new Appearance()); } set { dataErrorRowSelectorAppearance = value; } }
        private Appearance groupByRowAppearance;
        public Appearance GroupByRowAppearance { get { return groupByRowAppearance ?? (groupByRowAppearance = new Appearance()); } set { groupByRowAppearance = value; } }
        private Appearance headerAppearance;
        public Appearance HeaderAppearance { get { return headerAppearance ?? (headerAppearance = new Appearance()); } set { headerAppearance = value; } }
        private Appearance rowAlternateAppearance;
        public Appearance RowAlternateAppearance { get { return rowAlternateAppearance ?? (rowAlternateAppearance = new Appearance()); } set { rowAlternateAppearance = value; } }
        private Appearance rowAppearance;
        public Appearance RowAppearance { get { return rowAppearance ?? (rowAppearance = new Appearance()); } set { rowAppearance = value; } }
        private Appearance selectedRowAppearance;
        public Appearance SelectedRowAppearance { get { return selectedRowAppearance ?? (selectedRowAppearance = new Appearance()); } set { selectedRowAppearance = value; } }
        private Appearance templateAddRowAppearance;
        public Appearance TemplateAddRowAppearance { get { return templateAddRowAppearance ?? (templateAddRowAppearance = new Appearance()); } set { templateAddRowAppearance = value; } }
        public AllowAddNew AllowAddNew { get; set; }
        public AllowColMoving AllowColMoving { get; set; }
        public AllowColSizing AllowColSizing { get; set; }
        public AllowColSwapping AllowColSwapping { get; set; }
        public DefaultableBoolean AllowDelete { get; set; }
        public DefaultableBoolean AllowGroupBy { get; set; }
        public DefaultableBoolean AllowRowFiltering { get; set; }
        public RowLayoutSizing AllowRowLayoutCellSizing { get; set; }
        public Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing AllowRowLayoutCellSpanSizing { get; set; }
        public Infragistics.Win.Layout.GridBagLayoutAllowMoving AllowRowLayoutColMoving { get; set; }
        public RowLayoutSizing AllowRowLayoutLabelSizing { get; set; }
        public Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing AllowRowLayoutLabelSpanSizing { get; set; }
        public AllowRowSummaries AllowRowSummaries { get; set; }
        public DefaultableBoolean AllowUpdate { get; set; }
        public UIElementBorderStyle BorderStyleCell { get; set; }
        public UIElementBorderStyle BorderStyleRow { get; set; }
        public CellClickAction CellClickAction { get; set; }
        public CellDisplayStyle CellDisplayStyle { get; set; }
        public int CellPadding { get; set; }
        public FilterUIType FilterUIType { get; set; }
        public DefaultableBoolean GroupByColumnsHidden { get; set; }
        public HeaderClickAction HeaderClickAction { get; set; }
        public HeaderStyle HeaderStyle { get; set; }
        public RowSelectorHeaderStyle RowSelectorHeaderStyle { get; set; }
        public DefaultableBoolean RowSelectors { get; set; }
        public HeaderStyle RowSelectorStyle { get; set; }
        public SelectType SelectTypeCell { get; set; }
        public SelectType SelectTypeCol { get; set; }
        public SelectType SelectTypeRow { get; set; }
        public SupportDataErrorInfo SupportDataErrorInfo { get; set; }
    }
}
