' A user control that hosts one IRADataGrid and exposes its fill settings as designer-visible
' properties, most of them forwarding reads and writes straight to the hosted grid. At run time
' the load handler fills the grid once when FillAtStartup is True, and Fill refills it on demand.
' A shared helper copies id and name columns from a DataView into a named Infragistics value list
' on an UltraGrid layout. Because every forwarded property goes through DataGrid, values set
' before the grid is replaced stay on the old grid instead of moving to the new one.
Option Strict Off
Option Explicit On 

Imports NorveLioBusinessFramework.DataSources
Imports VallevanDataGrid

Public Class IRAUserDataGrid

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As TalvaVio.Components.IRADataGrid
        Get
            Return IRADataGrid1
        End Get
        Set(ByVal Value As TalvaVio.Components.IRADataGrid)
            ' The old grid leaves the Controls collection before the field changes, so the control
            ' never hosts two grids and the new one becomes the visible child.
            Controls.Remove(IRADataGrid1)
            IRADataGrid1 = Value
            Controls.Add(Value)
        End Set
    End Property

    ''' <summary>
    ''' Starts True to match the DefaultValue(True) attribute, so the designer writes this value out
    ''' only when it is set to False.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    <System.ComponentModel.Category("Vallevan Work With "), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
    System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With "), _
    System.ComponentModel.Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            ' Read-only and hidden from the property grid; it returns the hosted grid's view, so
            ' it follows whatever grid DataGrid currently holds.
            Return DataGrid.DataView
        End Get
    End Property

    <System.ComponentModel.Category("Vallevan Work With "), _
    System.ComponentModel.DefaultValueAttribute(False)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With "), _
    System.ComponentModel.DefaultValueAttribute(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' FillMethodsConverter handles conversion of the string value when it is edited in the
    ''' property grid; the default shown there is "Fill".
    ''' </summary>
    <System.ComponentModel.Category("Vallevan Work With "), _
    System.ComponentModel.DefaultValueAttribute("Fill"), _
System.ComponentModel.TypeConverter(GetType(FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' This and the FillBy properties below keep no state of their own; each value is stored on the
    ''' hosted grid and read back from it unchanged.
    ''' </summary>
    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIRAGODINAIRAGODINA() As String
        Get
            Return DataGrid.FillByIRAGODINAIRAGODINA
        End Get
        Set(ByVal Value As String)
            DataGrid.FillByIRAGODINAIRAGODINA = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDDOKUMENTIDDOKUMENT() As Integer
        Get
            Return DataGrid.FillByIDDOKUMENTIDDOKUMENT
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDDOKUMENTIDDOKUMENT = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDTIPIRAIDTIPIRA() As Integer
        Get
            Return DataGrid.FillByIDTIPIRAIDTIPIRA
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDTIPIRAIDTIPIRA = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDPARTNERIDPARTNER() As Integer
        Get
            Return DataGrid.FillByIDPARTNERIDPARTNER
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDPARTNERIDPARTNER = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDIRAIDIRA() As Integer
        Get
            Return DataGrid.FillByIDIRAIDIRA
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDIRAIDIRA = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDIRAIRAGODINAIDIRA() As Integer
        Get
            Return DataGrid.FillByIDIRAIRAGODINAIDIRA
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDIRAIRAGODINAIDIRA = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDIRAIRAGODINAIRAGODINA() As String
        Get
            Return DataGrid.FillByIDIRAIRAGODINAIRAGODINA
        End Get
        Set(ByVal Value As String)
            DataGrid.FillByIDIRAIRAGODINAIRAGODINA = Value
        End Set
    End Property

    Private Sub IRAUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipped in the designer so that placing the control on a form does not run a fill.
        ' Startup passes True and Fill passes False for setColumnsWidth.
        If Not Me.DesignMode Then
            SetComboBoxColumnProperties(True)
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If

    End Sub

    Public Sub Fill()
        SetComboBoxColumnProperties(False)
        DataGrid.Fill()
    End Sub

    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)

    End Sub

    Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal valueListName As String, ByVal enumList As System.Data.DataView, ByVal Id As String, ByVal Name As String)
        Dim dsValueList As Infragistics.Win.ValueList = Nothing
        ' A list that already exists is rebuilt only when its item count differs from the view's
        ' row count; for example, 3 items against 5 rows removes it and adds a new empty list.
        ' When the counts match, dsValueList stays Nothing and the existing items are kept as they
        ' are.
        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            If dataGrid1.DisplayLayout.ValueLists.Item(valueListName).ValueListItems.Count <> enumList.Count Then
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
                dsValueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If
        End If
        ' After a rebuild the name exists again, so this adds a list only when none was there to
        ' begin with.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            dsValueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        If Not dsValueList Is Nothing Then
            Dim rowView As System.Data.DataRowView
            ' Each row becomes one item, with the Id column as the stored value and the Name
            ' column, turned into text, as what is displayed.
            For Each rowView In enumList
                Dim row As System.Data.DataRow = rowView.Row
                Dim valueListItem As New Infragistics.Win.ValueListItem
                valueListItem.DataValue = row.Item(Id)
                valueListItem.DisplayText = row.Item(Name).ToString
                dsValueList.ValueListItems.Add(valueListItem)
            Next
        End If
    End Sub
End Class
