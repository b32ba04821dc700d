' A user control that hosts a GKSTAVKADataGrid and exposes its fill settings as designer
' properties. Apart from FillAtStartup, every setting is read from and written to the inner grid
' rather than stored here. When the control loads outside design mode, it calls
' SetComboBoxColumnProperties with True and then fills the grid if FillAtStartup is set. Fill
' repeats that sequence on demand, passing False instead. CreateValueList builds or rebuilds a
' named Infragistics value list from the rows of a DataView.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Partial Public Class GKSTAVKAUserDataGrid

    ''' <summary>
    ''' This is the only setting held by this control itself. Its initial True agrees with the
    ''' DefaultValue attribute, so the designer serializes it only when it is set to False.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Internaly used Infragistics datagrid
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As TalvaVio.Components.GKSTAVKADataGrid
        Get
            ' The getter returns the current hosted instance, so every forwarding property below
            ' acts on whichever grid was assigned last.
            Return GKSTAVKADataGrid1
        End Get
        Set(ByVal Value As TalvaVio.Components.GKSTAVKADataGrid)
            ' The old grid is removed from Controls before the field is overwritten, because
            ' afterwards nothing would reference it for removal. The new grid is then added so
            ' that it becomes the hosted child.
            Controls.Remove(GKSTAVKADataGrid1)
            GKSTAVKADataGrid1 = Value
            Controls.Add(Value)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
    System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return (m_FillAtStartup)
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' This is a read-only pass-through, so it reflects the view of the currently hosted
            ' grid and changes when DataGrid is replaced.
            Return DataGrid.DataView
        End Get
    End Property


    ''' <summary>
    ''' No value is stored here; it lives on the inner grid. Settings made before the DataGrid
    ''' setter swaps in another grid do not carry over to the new one.
    ''' </summary>
    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue(False)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return (DataGrid.FillByPage)
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' DefaultValue(60) only tells the designer what not to serialize. The actual starting page
    ''' size is whatever the inner grid has.
    ''' </summary>
    <System.ComponentModel.DefaultValue(60), _
    System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property PageSize() As Integer
        Get
            Return (DataGrid.PageSize)
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The type converter supplies the designer's list of choices. The chosen value is stored as a
    ''' plain string on the inner grid.
    ''' </summary>
    <System.ComponentModel.DefaultValue("Fill"), _
    System.ComponentModel.TypeConverterAttribute(GetType(VallevanDataGrid.FillMethodsConverter)), _
    System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillMethod() As String
        Get
            Return (DataGrid.FillMethod)
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property


    ''' <summary>
    ''' Each FillBy property from here on forwards one value, unchanged, to the same-named property
    ''' of the inner grid. Its String or Integer type matches that property.
    ''' </summary>
    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByGODINAGODINA() As String
        Get
            Return (DataGrid.FillByGODINAGODINA)
        End Get
        Set(ByVal Value As String)
            DataGrid.FillByGODINAGODINA = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByGODINAIDDOKUMENTGODINA() As String
        Get
            Return (DataGrid.FillByGODINAIDDOKUMENTGODINA)
        End Get
        Set(ByVal Value As String)
            DataGrid.FillByGODINAIDDOKUMENTGODINA = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByGODINAIDDOKUMENTIDDOKUMENT() As Integer
        Get
            Return (DataGrid.FillByGODINAIDDOKUMENTIDDOKUMENT)
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByGODINAIDDOKUMENTIDDOKUMENT = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByGODINAIDDOKUMENTBROJDOKUMENTAGODINA() As String
        Get
            Return (DataGrid.FillByGODINAIDDOKUMENTBROJDOKUMENTAGODINA)
        End Get
        Set(ByVal Value As String)
            DataGrid.FillByGODINAIDDOKUMENTBROJDOKUMENTAGODINA = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByGODINAIDDOKUMENTBROJDOKUMENTAIDDOKUMENT() As Integer
        Get
            Return (DataGrid.FillByGODINAIDDOKUMENTBROJDOKUMENTAIDDOKUMENT)
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByGODINAIDDOKUMENTBROJDOKUMENTAIDDOKUMENT = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByGODINAIDDOKUMENTBROJDOKUMENTABROJDOKUMENTA() As Integer
        Get
            Return (DataGrid.FillByGODINAIDDOKUMENTBROJDOKUMENTABROJDOKUMENTA)
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByGODINAIDDOKUMENTBROJDOKUMENTABROJDOKUMENTA = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByBROJSTAVKEBROJSTAVKE() As Integer
        Get
            Return (DataGrid.FillByBROJSTAVKEBROJSTAVKE)
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByBROJSTAVKEBROJSTAVKE = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDDOKUMENTIDDOKUMENT() As Integer
        Get
            Return (DataGrid.FillByIDDOKUMENTIDDOKUMENT)
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDDOKUMENTIDDOKUMENT = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDDOKUMENTBROJDOKUMENTAIDDOKUMENT() As Integer
        Get
            Return (DataGrid.FillByIDDOKUMENTBROJDOKUMENTAIDDOKUMENT)
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDDOKUMENTBROJDOKUMENTAIDDOKUMENT = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDDOKUMENTBROJDOKUMENTABROJDOKUMENTA() As Integer
        Get
            Return (DataGrid.FillByIDDOKUMENTBROJDOKUMENTABROJDOKUMENTA)
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDDOKUMENTBROJDOKUMENTABROJDOKUMENTA = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDORGJEDIDORGJED() As Integer
        Get
            Return (DataGrid.FillByIDORGJEDIDORGJED)
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDORGJEDIDORGJED = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDKONTOIDKONTO() As String
        Get
            Return (DataGrid.FillByIDKONTOIDKONTO)
        End Get
        Set(ByVal Value As String)
            DataGrid.FillByIDKONTOIDKONTO = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDMJESTOTROSKAIDMJESTOTROSKA() As Integer
        Get
            Return (DataGrid.FillByIDMJESTOTROSKAIDMJESTOTROSKA)
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDMJESTOTROSKAIDMJESTOTROSKA = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDPARTNERIDPARTNER() As Integer
        Get
            Return (DataGrid.FillByIDPARTNERIDPARTNER)
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDPARTNERIDPARTNER = Value
        End Set
    End Property

    Private Sub GKSTAVKAUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' The DesignMode check keeps column setup and filling from running while the control is
        ' open in the designer.
        If Not DesignMode Then
            SetComboBoxColumnProperties(True)
            ' When FillAtStartup is False, nothing is filled on load, and the grid stays empty
            ' until Fill is called.
            If (FillAtStartup) Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the load handler, this passes False for setColumnsWidth and does not check DesignMode
    ''' or FillAtStartup before filling.
    ''' </summary>
    Public Sub Fill()
        SetComboBoxColumnProperties(False)
        DataGrid.Fill()
    End Sub

    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
    End Sub

    ''' <summary>
    ''' This makes sure valueListName on the grid's layout holds one item per row of enumList. It
    ''' takes each item's value from column Id and its text from column Name. Both names must be
    ''' columns of the rows, or the row indexer throws.
    ''' </summary>
    Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal enumList As DataView, ByVal Id As String, ByVal Name As String)
        Dim l As ValueList = Nothing
        ' This branch runs only when the list exists and its count differs. For example, an
        ' existing list of 5 items and a view of 7 rows leads to removal and an empty new list,
        ' which the loop fills with 7 items. With equal counts, the existing list is kept as it
        ' is, even if its values are out of date.
        If (dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> enumList.Count) Then
            ' broj stavki liste razlikuje se od broja redaka, stoga je potrebno obrisati i ponovo kreirati listu
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            l = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        ' After the rebuild above the list exists again, so this branch runs only when no list
        ' existed at the start. Either path leaves l pointing at an empty list.
        If (Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName)) Then
            l = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        ' A Nothing l means an existing list with a matching count was kept, so no items are
        ' added. An empty view with no existing list leaves an empty list behind.
        If (Not l Is Nothing) Then
            For Each row As DataRowView In enumList
                Dim _row As DataRow = row.Row
                Dim _componentitem As ValueListItem = New ValueListItem()
                ' DataValue keeps the raw column value. DisplayText is its ToString form, which is
                ' what the grid shows for that value.
                _componentitem.DataValue = _row(Id)
                _componentitem.DisplayText = _row(Name).ToString()
                l.ValueListItems.Add(_componentitem)
            Next
        End If
    End Sub
End Class
