' A user control that hosts an inner grid and re-exposes its fill settings as designer properties.
' Most properties forward straight to that grid, so they read and write its state rather than
' holding their own. FillAtStartup is the exception and is stored here. When the load handler runs
' outside design mode, it fills the grid if FillAtStartup is True, and Fill lets callers fill it
' later.
Imports System.ComponentModel

Partial Public Class OBUSTAVAUserDataGrid

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Hidden from the property grid. Replacing the grid through this setter points every
    ''' forwarding property below at the new instance.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As OBUSTAVADataGrid
        Get
            Return Me.OBUSTAVADataGrid1
        End Get
        Set(ByVal Value As OBUSTAVADataGrid)
            OBUSTAVADataGrid1 = Value
        End Set
    End Property

#Region "AutoProperty"
    ''' <summary>
    ''' This is the only setting kept by this control itself, and it defaults to filling on load.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    <Category("Vallevan Work With "), _
    Description("True= Fill at Startup. False= Not Fill"), _
    DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <Browsable(False), _
    Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            ' This reads the inner grid's view, so it reflects whatever that grid last loaded.
            Return Me.DataGrid.DataView
        End Get
    End Property

    <Category("Vallevan Work With "), _
    DefaultValue(False)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' DefaultValue(60) only guides designer serialization; the actual value lives in the inner
    ''' grid.
    ''' </summary>
    <Category("Vallevan Work With "), _
   DefaultValue(60)> _
   Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The type converter supplies the choices the designer offers for this string.
    ''' </summary>
    <Category("Vallevan Work With "), _
   DefaultValue("Fill"), _
   TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter)) _
   > _
   Public Overridable Property FillMethod() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property
    <Category("Vallevan Work With ")> _
     Public Overridable Property FillByVRSTAOBUSTAVEVRSTAOBUSTAVE() As Int16
        Get
            Return Me.DataGrid.FillByVRSTAOBUSTAVEVRSTAOBUSTAVE
        End Get
        Set(ByVal Value As Int16)
            Me.DataGrid.FillByVRSTAOBUSTAVEVRSTAOBUSTAVE = Value
        End Set
    End Property
#End Region

    Private Sub OBUSTAVAUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping the fill in design mode keeps the designer from loading data.
        If Not Me.DesignMode Then
            If FillAtStartup Then Me.DataGrid.Fill()
        End If
    End Sub

    ''' <summary>
    ''' Lets callers fill on demand, for example when FillAtStartup is False.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub
End Class
