' Hosts a STRANAKNJIZENJADataGrid child control and exposes its paging, fill-method and data-view
' settings as designer properties that pass straight through to that grid. Every forwarded member
' goes through the DataGrid property, so a grid assigned there replaces the hosted child and
' receives all later settings and calls. Loading data is left to the grid, either on demand
' through Fill or in the load handler when FillAtStartup is set.
Imports VallevanDataGrid
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid

Public Class STRANAKNJIZENJAUserDataGrid

    ''' <summary>
    ''' Defaults to True, matching its DefaultValue attribute, and is read only by the load handler.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    Public Sub New()
        '/// This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    <Browsable(False)> _
    Overridable Public Property [DataGrid]() As STRANAKNJIZENJADataGrid
        Get
            Return STRANAKNJIZENJADataGrid1
        End Get
        Set(ByVal Value As STRANAKNJIZENJADataGrid)
            ' The old grid leaves the control collection before the swap, so only the newly
            ' assigned grid stays hosted and visible.
            Controls.Remove(STRANAKNJIZENJADataGrid1)
            STRANAKNJIZENJADataGrid1 = Value
            Controls.Add(Value)
        End Set
    End Property
    <Category("Vallevan Work With ")> _
    <Description("True= Fill at Startup. False= Not Fill")> _
    <DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    <Browsable(False)> _
    <Category("Vallevan Work With ")> _
    Overridable ReadOnly Property [DataView]() As System.Data.DataView
        Get
            ' Going through DataGrid rather than the field means a replaced grid is the one
            ' queried.
            Return DataGrid.DataView
        End Get
    End Property
    <DefaultValue(True)> _
    <Category("Vallevan Work With ")> _
    Overridable Property [FillByPage]() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = value
        End Set
    End Property
    <DefaultValue(60)> _
    <Category("Vallevan Work With ")> _
    Overridable Property [PageSize]() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = value
        End Set
    End Property
    <Category("Vallevan Work With ")> _
    <DefaultValue("Fill")> _
    <TypeConverter(GetType(FillMethodsConverter))> _
    Overridable Property [FillMethod]() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = value
        End Set
    End Property

    Private Sub STRANAKNJIZENJAUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Skipping in design mode keeps the designer from loading data; with FillAtStartup False
        ' the grid stays empty until Fill is called.
        If (Not Me.DesignMode AndAlso FillAtStartup) Then
            DataGrid.Fill()
        End If

    End Sub


    ' The Fill method of the DataGrid1 is used, because of the DataSource 
    ' property of the DataGrid1 is specified as Non select (Do not delete this comment line!!!)
    Public Sub Fill()
        DataGrid.Fill()
    End Sub
End Class
