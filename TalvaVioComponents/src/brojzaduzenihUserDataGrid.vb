''' <summary>
''' Hosts a brojzaduzenihDataGrid inside a user control and passes its DataView, FillByPage and
''' PageSize settings through to that grid. DataGrid is the single point of access, so replacing it
''' redirects every pass-through property and Fill call to the new grid. The load routine fills the
''' grid only at run time and only when FillAtStartup is True.
''' </summary>
Public Class brojzaduzenihUserDataGrid

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private m_FillAtStartup As Boolean = True

#Region "Designer Support for ValleVan Components"
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As brojzaduzenihDataGrid
        Get
            Return brojzaduzenihDataGrid1
        End Get
        Set(ByVal Value As brojzaduzenihDataGrid)
            ' The old grid is removed from Controls before the field is reassigned, so only the
            ' newly assigned grid remains hosted in the control.
            Controls.Remove(brojzaduzenihDataGrid1)
            brojzaduzenihDataGrid1 = Value
            Controls.Add(Value)
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    <System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    <System.ComponentModel.Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property


    <System.ComponentModel.Category("Vallevan Work With ")> _
    <System.ComponentModel.DefaultValue(False)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            ' Nothing is stored here; the value is read from whichever grid DataGrid currently
            ' holds.
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    <System.ComponentModel.DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property
#End Region
    Private Sub brojzaduzenihUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping this in design mode keeps the designer from running Fill while the control is
        ' being edited.
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub
End Class
