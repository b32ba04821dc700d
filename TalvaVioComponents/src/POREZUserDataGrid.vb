' Hosts one inner grid inside a user control and forwards its data view, paging and fill settings
' to the designer. FillAtStartup is the only value stored in this control, and every other
' property passes straight through to the grid currently assigned.
Imports System.ComponentModel
Imports VallevanDataGrid
Public Class POREZUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The old grid must leave Controls before the field is overwritten. Otherwise it stays on the
    ''' control and its reference is lost.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As TalvaVio.Components.POREZDataGrid
        Get
            Return POREZDataGrid1
        End Get
        Set(ByVal Value As TalvaVio.Components.POREZDataGrid)
            Controls.Remove(POREZDataGrid1)
            POREZDataGrid1 = Value
            Controls.Add(Value)
        End Set
    End Property

    ''' <summary>
    ''' Kept here so it is independent of which grid is assigned. It defaults to True, as the
    ''' DefaultValue attribute declares.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    <System.ComponentModel.DefaultValue(True)> _
    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property [FillAtStartup]() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillAtStartup = Value
        End Set
    End Property


    <System.ComponentModel.Browsable(False), System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property


    ''' <summary>
    ''' These forwarded settings are stored in the grid, so assigning a new DataGrid shows the new
    ''' grid's values. DefaultValue only affects what the designer serializes.
    ''' </summary>
    <System.ComponentModel.DefaultValue(False), System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue("Fill"), _
             System.ComponentModel.TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

#Region " User Code "

    ''' <summary>
    ''' Skips the fill in design mode and when FillAtStartup is False, so the designer never
    ''' triggers a data load.
    ''' </summary>
    Private Sub POREZUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets callers refill explicitly, with no startup or design-mode checks.
    ''' </summary>
    Public Overloads Sub Fill()
        Me.DataGrid.Fill()
    End Sub

#End Region

End Class
