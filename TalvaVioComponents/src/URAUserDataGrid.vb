' A user control that hosts a URADataGrid and exposes that grid's fill settings as designer
' properties, each of which forwards its get and set straight to the grid held in URADataGrid1.
' When the control loads outside the designer, it prepares the combo-box columns and fills the
' grid unless FillAtStartup is False. Fill lets callers repopulate the grid later. CreateValueList
' builds an Infragistics value list from the rows of a DataView and rebuilds it only when its item
' count no longer matches the view.
Imports Infragistics.Win
Imports System.ComponentModel

#Region " URAUserDataGrid component for MisaVo "

Partial Public Class URAUserDataGrid

    ''' <summary>
    ''' Starts as True to match the DefaultValue(True) on FillAtStartup, so the designer treats an
    ''' untouched control as filling at startup.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Component code "

#Region " Designer Properties "

#Region " URADataGrid properties  "

    ''' <summary>
    ''' The setter swaps the grid in Controls and the field that the other properties forward
    ''' to.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As URADataGrid
        Get
            Return Me.URADataGrid1
        End Get
        Set(ByVal Value As URADataGrid)
            ' The old grid is taken out of Controls while the field still refers to it; replacing
            ' the field first would leave the old grid on the control.
            Me.Controls.Remove(Me.URADataGrid1)
            Me.URADataGrid1 = Value
            Me.Controls.Add(Value)
        End Set

    End Property

    <DefaultValue(True), _
    Category("Vallevan Work With "), _
    Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <Category("Vallevan Work With "), _
    Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' Read through DataGrid on every call, so after the grid is replaced this returns the
            ' new grid's view.
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' This property and the ones after it keep no value of their own; their values live on the
    ''' wrapped grid and change when DataGrid is replaced.
    ''' </summary>
    <Category("Vallevan Work With "), _
    DefaultValue(False)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            FillByPage = DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <Category("Vallevan Work With "), _
    DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            PageSize = DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    <Category("Vallevan Work With "), _
   DefaultValue("Fill"), _
       TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
       Public Overridable Property FillMethod() As String
        Get
            FillMethod = DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property
    ''' <summary>
    ''' These FillBy properties carry no DefaultValue attribute, unlike the settings above.
    ''' </summary>
    <Category("Vallevan Work With ")> _
     Public Overridable Property FillByIDDOKUMENTIDDOKUMENT() As Integer
        Get
            FillByIDDOKUMENTIDDOKUMENT = DataGrid.FillByIDDOKUMENTIDDOKUMENT
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDDOKUMENTIDDOKUMENT = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
     Public Overridable Property FillByIDTIPURAIDTIPURA() As Integer
        Get
            FillByIDTIPURAIDTIPURA = DataGrid.FillByIDTIPURAIDTIPURA
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDTIPURAIDTIPURA = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
     Public Overridable Property FillByIDPARTNERIDPARTNER() As Integer
        Get
            FillByIDPARTNERIDPARTNER = DataGrid.FillByIDPARTNERIDPARTNER
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDPARTNERIDPARTNER = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
     Public Overridable Property FillByIDURAIDURA() As Integer
        Get
            FillByIDURAIDURA = DataGrid.FillByIDURAIDURA
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDURAIDURA = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
     Public Overridable Property FillByIDURAURAGODINAIDURA() As Integer
        Get
            FillByIDURAURAGODINAIDURA = DataGrid.FillByIDURAURAGODINAIDURA
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDURAURAGODINAIDURA = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
     Public Overridable Property FillByIDURAURAGODINAURAGODINA() As String
        Get
            FillByIDURAURAGODINAURAGODINA = DataGrid.FillByIDURAURAGODINAURAGODINA
        End Get
        Set(ByVal Value As String)
            DataGrid.FillByIDURAURAGODINAURAGODINA = Value
        End Set
    End Property

#End Region

#End Region

    Private Sub URAUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Keeps startup work, including the fill, from running while the control is hosted in the
        ' designer.
        If Not Me.DesignMode Then
            ' Load passes True so column widths are set, while Fill passes False.
            SetComboBoxColumnProperties(True)
            If FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does not check FillAtStartup or DesignMode, so it fills whenever it is called.
    ''' </summary>
    Public Sub Fill()
        SetComboBoxColumnProperties(False)
        Me.DataGrid.Fill()
    End Sub

    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
    End Sub

    Private Shared Sub CreateValueList( _
        ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, _
        ByVal valueListName As String, _
        ByVal enumList As System.Data.DataView, _
        ByVal Id As String, _
        ByVal Name As String)

        ' Stays Nothing when the list exists with as many items as the view has rows, so the loop
        ' below is skipped and the items are left as they are.
        Dim valList As ValueList = Nothing
        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            ' Only the counts are compared: an existing list of 3 items with a 5-row view is
            ' removed and recreated, but a 5-item list with a different 5-row view is kept.
            If dataGrid1.DisplayLayout.ValueLists.Item(valueListName).ValueListItems.Count <> enumList.Count Then
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
                valList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If
        Else ' If not exists
            ' With an empty view this still creates the list, and it stays empty.
            valList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        If Not valList Is Nothing Then
            Dim drv As DataRowView
            ' Items are added in the view's row order, so the view's sort and filter decide the
            ' order and contents of the list.
            For Each drv In enumList
                Dim dr As DataRow = drv.Row
                Dim vli As New ValueListItem()
                ' Id and Name are column names; the raw Id value is stored and Name is shown as
                ' text.
                vli.DataValue = dr.Item(Id)
                vli.DisplayText = dr.Item(Name).ToString
                valList.ValueListItems.Add(vli)
            Next
        End If
    End Sub

#End Region

End Class

#End Region
