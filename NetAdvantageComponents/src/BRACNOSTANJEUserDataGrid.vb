' Wraps a BRACNOSTANJEDataGrid in a user control and exposes its paging and fill settings as
' designer properties that pass straight through to the inner grid. The only state kept here is
' whether to fill automatically; the load handler reads it, and Fill lets callers load data on
' demand.
#Region "Imports"

Imports VallevanDataGrid

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports NetAdvantage
Imports NetAdvantage.Business
Imports NetAdvantage.Business.Entities

Imports System.ComponentModel

#End Region

Partial Public Class BRACNOSTANJEUserDataGrid
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Starts True to match the DefaultValue(True) on FillAtStartup, so the designer treats an
    ''' unchanged control as using the default.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " BRACNOSTANJEDataGrid "

    ''' <summary>
    ''' Hidden from the property grid; assigning it swaps the inner grid that every delegating
    ''' property below reads and writes.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As BRACNOSTANJEDataGrid
        Get
            Return BRACNOSTANJEDataGrid1
        End Get
        Set(ByVal Value As BRACNOSTANJEDataGrid)
            BRACNOSTANJEDataGrid1 = Value
        End Set
    End Property

    <Description("True= Fill at Startup. False= Not Fill"), _
        DefaultValue(True), _
        Category("Vallevan Work With ")> Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    <Browsable(False), _
        Category("Vallevan Work With ")> Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property


    ''' <summary>
    ''' FillByPage, PageSize and FillMethod store nothing here; each get and set goes directly to
    ''' the current inner grid.
    ''' </summary>
    <DefaultValue(False), _
        Category("Vallevan Work With ")> Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <DefaultValue(60), _
        Category("Vallevan Work With ")> Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The type converter gives the designer its choice of fill methods, and the chosen name is
    ''' kept on the inner grid.
    ''' </summary>
    <DefaultValue("Fill"), _
        Category("Vallevan Work With "), _
        TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

#End Region

    Private Sub BRACNOSTANJEUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The DesignMode test stops a data fill from running while the control is being edited in
        ' the designer.
        If Not Me.DesignMode _
            AndAlso FillAtStartup Then
            DataGrid.Fill()
        End If
    End Sub

    ''' <summary>
    ''' Lets callers load the grid explicitly, such as when FillAtStartup is False.
    ''' </summary>
    Public Sub Fill()

        DataGrid.Fill()

    End Sub


End Class
