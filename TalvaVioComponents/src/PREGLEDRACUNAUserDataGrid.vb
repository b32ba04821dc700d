''' <summary>
''' Wraps a PREGLEDRACUNADataGrid in a user control and exposes its view, paging settings and three
''' data-provider parameters as designer-visible properties. None of these forwarding properties
''' keep their own copy; each reads or writes the inner grid. Filling goes through the inner grid's
''' Fill, either from the load routine when FillAtStartup is set or from the public Fill. A shared
''' helper builds a named Infragistics value list on an UltraGrid layout from the rows of a
''' DataView.
''' </summary>
Public Class PREGLEDRACUNAUserDataGrid

#Region " My code "

    'Default constructor
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region " DataGrid methods and properties"
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As PREGLEDRACUNADataGrid
        Get
            Return PREGLEDRACUNADataGrid1
        End Get
        Set(ByVal Value As PREGLEDRACUNADataGrid)
            ' The old grid is taken out of Controls before the field is overwritten, because after
            ' the assignment the old instance can no longer be reached to remove it.
            Controls.Remove(PREGLEDRACUNADataGrid1)
            PREGLEDRACUNADataGrid1 = Value
            Controls.Add(Value)
        End Set
    End Property

    ''' <summary>
    ''' This flag is the only setting held by this control itself; the load routine reads it.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    <System.ComponentModel.Category("Vallevan Work With ")> _
    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    <System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' This goes through the DataGrid property, so after the grid is replaced it returns
            ' the new grid's view.
            Return Me.DataGrid.DataView
        End Get
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    <System.ComponentModel.DefaultValue(False)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            ' The DefaultValue attributes here and on PageSize only guide designer serialization;
            ' the real starting value comes from the inner grid.
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    <System.ComponentModel.DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property
    <System.ComponentModel.Category("ValleVan Data Provider Parameters")> _
    Public Overridable Property ParameterODBROJA() As Integer
        Get
            Return DataGrid.ParameterODBROJA
        End Get
        Set(ByVal Value As Integer)
            DataGrid.ParameterODBROJA = Value
        End Set
    End Property

    <System.ComponentModel.Category("ValleVan Data Provider Parameters")> _
     Public Overridable Property ParameterDOBROJA() As Integer
        Get
            Return DataGrid.ParameterDOBROJA
        End Get
        Set(ByVal Value As Integer)
            DataGrid.ParameterDOBROJA = Value
        End Set
    End Property

    <System.ComponentModel.Category("ValleVan Data Provider Parameters")> _
     Public Overridable Property Parameterzakojugodinu() As String
        Get
            Return DataGrid.Parameterzakojugodinu
        End Get
        Set(ByVal Value As String)
            DataGrid.Parameterzakojugodinu = Value
        End Set
    End Property
#End Region

#Region "Form load"
    Private Sub PREGLEDRACUNAUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' At design time no column setup or data fill is done.
        If Not Me.DesignMode Then
            SetComboBoxColumnProperties(True)

            ' If FillAtStartup is False, data appears only once Fill is called.
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub
#End Region

#Region "Fill"
    Public Sub Fill()
        ' False is passed here and True on load, so column widths would only be set on the first
        ' setup.
        SetComboBoxColumnProperties(False)
        Me.DataGrid.Fill()
    End Sub

#End Region

#Region "Set combos Properties"
    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
    End Sub
#End Region

#End Region

    ' Setting the value list used by the associated comboEditor
    '--------------------------------------------------------
    Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal valueListName As String, ByVal enumList As System.Data.DataView, ByVal Id As String, ByVal Name As String)
        Dim vli As Infragistics.Win.ValueListItem

        Dim dr As System.Data.DataRowView
        Dim r As System.Data.DataRow
        Dim l As Infragistics.Win.ValueList = Nothing

        ' An existing list is rebuilt only when its item count differs from the row count. For
        ' example, 3 items and 5 rows gives a new list of 5. With 5 items and 5 rows, l stays
        ' Nothing and the list is left as it is.
        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then

            If dataGrid1.DisplayLayout.ValueLists.Item(valueListName).ValueListItems.Count <> enumList.Count Then
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
                l = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If
        End If

        ' Creates the list when it was missing or was just replaced; the replacement then already
        ' exists, so l is kept.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            l = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)

        End If

        ' Populate the ValueListItems with the requested column 
        ' from the List data view
        '--------------------------------------------------------            
        If Not l Is Nothing Then
            ' Each row adds one item in view order. Id gives the stored value and Name gives the
            ' shown text.
            For Each dr In enumList

                r = dr.Row
                vli = New Infragistics.Win.ValueListItem
                vli.DataValue = r.Item(Id)
                vli.DisplayText = r.Item(Name).ToString()
                l.ValueListItems.Add(vli)
            Next
        End If
    End Sub

End Class
