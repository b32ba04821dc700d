' Wraps an OLAKSICEDataGrid in a user control. Apart from FillAtStartup, every property reads or
' writes the inner grid directly, so the control keeps no copies of the grid's settings. On Load,
' outside the designer and only when FillAtStartup is True, it asks the grid to fill itself.
' Otherwise the host calls Fill later, after setting FillMethod, the FillBy values and the paging
' options.
Partial Public Class OLAKSICEUserDataGrid
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Backs FillAtStartup. The start value of True matches the DefaultValue attribute, so the grid
    ''' fills at Load unless this is set False before Load runs.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The other properties and Fill all go through this property, so assigning a different grid
    ''' makes them all act on the new grid.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As OLAKSICEDataGrid
        Get
            Return OLAKSICEDataGrid1
        End Get
        Set(ByVal Value As OLAKSICEDataGrid)
            OLAKSICEDataGrid1 = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    <System.ComponentModel.DefaultValue(True)> _
    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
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
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' Read live from the grid on each access; nothing is cached here.
            Return DataGrid.DataView
        End Get
    End Property

    <System.ComponentModel.DefaultValue(False)> _
    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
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

    ''' <summary>
    ''' The VallevanDataGrid converter supplies the designer's choices, and the string is passed to
    ''' the grid unchanged.
    ''' </summary>
    <System.ComponentModel.TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
    <System.ComponentModel.Category("Vallevan Work With ")> _
    <System.ComponentModel.DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDGRUPEOLAKSICAIDGRUPEOLAKSICA() As Integer
        Get
            Return DataGrid.FillByIDGRUPEOLAKSICAIDGRUPEOLAKSICA
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDGRUPEOLAKSICAIDGRUPEOLAKSICA = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDTIPOLAKSICEIDTIPOLAKSICE() As Integer
        Get
            Return DataGrid.FillByIDTIPOLAKSICEIDTIPOLAKSICE
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDTIPOLAKSICEIDTIPOLAKSICE = Value
        End Set
    End Property

    ''' <summary>
    ''' Load handler; it runs once when the control is first shown.
    ''' </summary>
    Private Sub OLAKSICEUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Skips filling while the control is hosted in the designer.
        If Not DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Calls the same grid Fill as Load, so with FillAtStartup True a call here fills a second
    ''' time.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

End Class
