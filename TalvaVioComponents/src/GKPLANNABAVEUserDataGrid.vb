Option Explicit On
Imports VallevanDataGrid
Imports System.ComponentModel


Public Class GKPLANNABAVEUserDataGrid

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Starts as True, so the control fills on load unless FillAtStartup is switched off.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
#Region "DataGrid Methods"
    <Browsable(False)> _
    Public Overridable Property DataGrid() As GKPLANNABAVEDataGrid
        Get
            Return Me.GKPLANNABAVEDataGrid1
        End Get
        Set(ByVal Value As GKPLANNABAVEDataGrid)
            ' The current grid is taken out of Controls before the field is reassigned, so the old
            ' instance does not stay on the control beside its replacement.
            Me.Controls.Remove(Me.GKPLANNABAVEDataGrid1)
            Me.GKPLANNABAVEDataGrid1 = Value
            Me.Controls.Add(Value)
        End Set
    End Property
    <DefaultValue(True)> _
    <Description("True= Fill at Startup. False= Not Fill")> _
    <Category("Vallevan Work With ")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    <Category("Vallevan Work With ")> _
    <Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property
    <Category("Vallevan Work With ")> _
    <DefaultValue(False)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property
    ''' <summary>
    ''' Kept only on the hosted grid; the default of 60 here matters to the designer, and it takes
    ''' effect at fill time only if FillByPage is on.
    ''' </summary>
    <Category("Vallevan Work With ")> _
        <DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property
    ''' <summary>
    ''' FillMethodsConverter supplies the designer's choices, and the chosen name is handed to the
    ''' grid unchanged.
    ''' </summary>
    <Category("Vallevan Work With ")> _
    <DefaultValue("Fill")> _
    <TypeConverter(GetType(FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property
#Region "  FillBy Attributes Methods  "
    'Attributes methods
    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDPLANNABAVEIDPLANNABAVE() As Integer
        Get
            ' This is one of two independent filter values on the grid. This setter only forwards
            ' the value and does not call Fill itself, so call Fill after changing it.
            Return Me.DataGrid.FillByIDPLANNABAVEIDPLANNABAVE
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.FillByIDPLANNABAVEIDPLANNABAVE = Value
        End Set
    End Property
    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDGKSTAVKAIDGKSTAVKA() As Integer
        Get
            ' This is the second filter value and is forwarded the same way; setting both just
            ' stores both on the grid before the next fill.
            Return Me.DataGrid.FillByIDGKSTAVKAIDGKSTAVKA
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.FillByIDGKSTAVKAIDGKSTAVKA = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Gives callers a refill entry point without reaching into DataGrid; it uses whichever grid is
    ''' currently assigned.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub
#End Region
    Private Sub GKPLANNABAVEUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Checking DesignMode first keeps the grid's Fill from running while the control is open
        ' in the designer. At run time, the fill happens only when FillAtStartup is True.
        If Not Me.DesignMode AndAlso FillAtStartup Then
            Me.DataGrid.Fill()
        End If
    End Sub
End Class
