' Hosts a RACUNDataGrid in a user control and forwards its paging, fill-method and filter
' properties to that inner grid, so those settings are stored on the grid, not here. On load
' outside the designer, it prepares combo-box columns and fills the grid if FillAtStartup is set.
' Fill does the same on demand but keeps column widths. CreateValueList turns DataView rows into a
' named Infragistics value list, rebuilding it only when the item count changes.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports ValleVan.Resources
Imports Infragistics.Win.UltraWinGrid
Imports TalvaVio.Framework.Collections
Imports TalvaVio.Framework.Interfaces

Public Class RACUNUserDataGrid
    ''' <summary>
    ''' Starts True to match the DefaultValue(True) on FillAtStartup, so the designer does not
    ''' serialize the default.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Returns the DataGrid which enable strongly type binding scenarios,
    ''' (i.e., bind RACUNUserDataGrid1.DataGrid to a RACUNCollection).
    ''' </summary>
    <Browsable(False)> _
    Overridable Property DataGrid() As RACUNDataGrid
        Get
            Return RACUNDataGrid1
        End Get
        Set(ByVal value As RACUNDataGrid)
            ' The old grid is removed from Controls before the new one is added, so only the
            ' current grid is hosted, and every forwarding property below then reads and writes
            ' the new grid.
            Controls.Remove(RACUNDataGrid1)
            RACUNDataGrid1 = value
            Controls.Add(value)
        End Set
    End Property

    ''' <summary>
    ''' Indicates wheter Fill the DataGrid on show 
    ''' </summary>
    <Category("Vallevan Work With "), _
     DefaultValue(True), _
     Description("True= Fill at Startup. False= Not Fill")> _
    Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <Category("Vallevan Work With "), _
    Browsable(False)> _
    Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property

    <Category("Vallevan Work With "), _
     DefaultValue(False)> _
    Overridable Property FillByPage() As Boolean
        Get
            ' Nothing is stored here; the value lives on the inner grid, so replacing DataGrid
            ' also replaces these settings.
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    <Category("Vallevan Work With "), _
     DefaultValue(60)> _
    Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

    <Category("Vallevan Work With "), _
    TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter)), _
    DefaultValue("Fill")> _
    Overridable Property FillMethod() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Overridable Property FillByIDIRASPRANCAIDIRASPRANCA() As Integer
        Get
            Return Me.DataGrid.FillByIDIRASPRANCAIDIRASPRANCA
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.FillByIDIRASPRANCAIDIRASPRANCA = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Overridable Property FillByPARTNERRACUNIDPARTNERPARTNERRACUNIDPARTNER() As Integer
        Get
            Return Me.DataGrid.FillByPARTNERRACUNIDPARTNERPARTNERRACUNIDPARTNER
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.FillByPARTNERRACUNIDPARTNERPARTNERRACUNIDPARTNER = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Overridable Property FillByIDRACUNIDRACUN() As Integer
        Get
            Return Me.DataGrid.FillByIDRACUNIDRACUN
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.FillByIDRACUNIDRACUN = Value
        End Set
    End Property

    Private Sub RACUNUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipped in the designer so that no data is loaded while the form is being edited.
        If Not (Me.DesignMode) Then
            SetComboBoxColumnProperties(True)
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

    Public Sub Fill()
        ' Passes False so an on-demand refill keeps column widths, unlike the first load, which
        ' passes True.
        SetComboBoxColumnProperties(False)
        Me.DataGrid.Fill()
    End Sub

    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
    End Sub

    Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal enumList As System.Data.DataView, ByVal Id As String, ByVal Name As String)
        Dim valueList As Infragistics.Win.ValueList = Nothing
        ' An existing list is rebuilt only when its item count differs from the view's row count.
        ' For example, 3 items against 5 rows gives a new empty list filled with 5 items. But 5
        ' items against 5 rows leaves valueList Nothing, so the old items stay even if their
        ' values changed.
        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            If dataGrid1.DisplayLayout.ValueLists.Item(valueListName).ValueListItems.Count <> enumList.Count Then
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
                valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If
        End If
        If Not (dataGrid1.DisplayLayout.ValueLists.Exists(valueListName)) Then
            valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)

        End If
        Dim rowView As System.Data.DataRowView
        Dim row As System.Data.DataRow
        ' valueList is set only when a list was just created, so rows are never appended to a list
        ' that was kept.
        If valueList IsNot Nothing Then
            For Each rowView In enumList
                row = rowView.Row
                Dim valueListItem As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
                ' Id and Name are column names in the view: the Id column gives the stored value,
                ' and the Name column, as text, gives what the cell shows.
                valueListItem.DataValue = row.Item(Id)
                valueListItem.DisplayText = row.Item(Name).ToString
                valueList.ValueListItems.Add(valueListItem)
            Next
        End If
    End Sub

End Class
