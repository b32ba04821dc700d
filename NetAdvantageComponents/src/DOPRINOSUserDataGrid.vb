' Wraps a DOPRINOSDataGrid in a user control and exposes its paging, fill-method and filter
' settings as designer properties that pass straight through to the inner grid. The startup flag
' is the only state held here, and every other property goes through DataGrid, so assigning a
' different grid redirects them all. Both the load handler and Fill call the inner grid's Fill, so
' settings should be in place before either runs.
Option Strict Off
Option Explicit On

Imports A2ComponentsLibrary
Imports VallevanDataGrid
Imports Utilities
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Public Class DOPRINOSUserDataGrid

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Hidden from the property window, and setting it swaps the grid that every delegating member
    ''' below reads and writes.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As DOPRINOSDataGrid
        Get
            Return DOPRINOSDataGrid1
        End Get
        Set(ByVal Value As DOPRINOSDataGrid)
            DOPRINOSDataGrid1 = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept on this control rather than on the inner grid, and True by default, so the grid fills
    ''' at load unless this is turned off.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    <System.ComponentModel.Category("Vallevan Work With ") _
    , System.ComponentModel.Description("True= Fill at Startup. False= Not Fill") _
    , System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ") _
    , System.ComponentModel.Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' DefaultValue only guides designer serialization, and the real value comes from the inner
    ''' grid.
    ''' </summary>
    <System.ComponentModel.Category("Vallevan Work With ") _
    , System.ComponentModel.DefaultValue(False)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ") _
    , System.ComponentModel.DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ") _
    , System.ComponentModel.DefaultValue("Fill") _
    , System.ComponentModel.TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDVRSTADOPRINOSIDVRSTADOPRINOS() As Integer
        Get
            Return DataGrid.FillByIDVRSTADOPRINOSIDVRSTADOPRINOS
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDVRSTADOPRINOSIDVRSTADOPRINOS = Value
        End Set
    End Property

    ''' <summary>
    ''' Design mode is skipped so the designer surface never runs a fill, and with FillAtStartup
    ''' False the grid stays empty until Fill is called.
    ''' </summary>
    Private Sub DOPRINOSUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode AndAlso FillAtStartup Then DataGrid.Fill()
    End Sub

    ''' <summary>
    ''' Runs whatever FillAtStartup says, so callers can refill after changing settings.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

End Class
