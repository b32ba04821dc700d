' Wraps an RSMADataGrid held in RSMADataGrid1 inside a user control and forwards the paging,
' fill-method and FillBy properties straight to it, so the designer edits the inner grid through
' this control. The control keeps only the FillAtStartup flag itself. Every other setting lives on
' whichever grid DataGrid currently returns. On load outside design mode the grid is filled once
' if FillAtStartup is true, and Fill lets callers reload it later.
Imports System.ComponentModel
Partial Public Class RSMAUserDataGrid
    Inherits System.Windows.Forms.UserControl

#Region "Private Properites"
    ''' <summary>
    ''' Defaults to True, so a new control fills on load unless the flag is cleared.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

#End Region

#Region "Contstructor"
    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region "Public Properites"

    ''' <summary>
    ''' Hidden from the property grid. Each forwarding property reads DataGrid at call time, so
    ''' assigning a new grid here sends all later reads and writes to that grid.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As RSMADataGrid
        Get
            Return Me.RSMADataGrid1
        End Get
        Set(ByVal Value As RSMADataGrid)
            Me.RSMADataGrid1 = Value
        End Set
    End Property


    <Description("True= Fill at Startup. False= Not Fill"), _
    Category("Vallevan Work With "), _
    DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillAtStartup = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only view taken from the inner grid and hidden from the designer.
    ''' </summary>
    <Browsable(False)> _
    <Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return Me.DataGrid.DataView
        End Get
   
    End Property

    ''' <summary>
    ''' DefaultValue only guides designer serialization. The starting value actually comes from the
    ''' inner grid.
    ''' </summary>
    <DefaultValue(False)> _
     <Category("Vallevan Work With ")> _
     Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property


    <Category("Vallevan Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The type converter supplies the designer's list of choices for the fill method name.
    ''' </summary>
    <Category("Vallevan Work With "), DefaultValue("Fill"), TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property
    <Category("Vallevan Work With ")> _
        Public Overridable Property FillByIDRSVRSTEOBVEZNIKAIDRSVRSTEOBVEZNIKA() As String
        Get
            Return DataGrid.FillByIDRSVRSTEOBVEZNIKAIDRSVRSTEOBVEZNIKA
        End Get
        Set(ByVal Value As String)
            DataGrid.FillByIDRSVRSTEOBVEZNIKAIDRSVRSTEOBVEZNIKA = Value
        End Set
    End Property
    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDRSVRSTEOBRACUNAIDRSVRSTEOBRACUNA() As String
        Get
            Return DataGrid.FillByIDRSVRSTEOBRACUNAIDRSVRSTEOBRACUNA
        End Get
        Set(ByVal Value As String)
            DataGrid.FillByIDRSVRSTEOBRACUNAIDRSVRSTEOBRACUNA = Value
        End Set
    End Property
#End Region

#Region "UserControl Events"
    Private Sub RSMAUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This design-mode check stops a fill from running while the form is being edited in the
        ' designer.
        If Not Me.DesignMode Then
            If FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Reloads on demand, whatever FillAtStartup is set to.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

End Class
