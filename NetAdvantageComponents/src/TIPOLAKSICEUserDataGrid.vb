Imports System.ComponentModel

''' <summary>
''' Hosts one TIPOLAKSICEDataGrid, docked, and forwards its fill settings; the grid itself never fills at
''' startup, the host's Load does when FillAtStartup is set.
''' </summary>
Partial Public Class TIPOLAKSICEUserDataGrid
    Inherits System.Windows.Forms.UserControl

    ' Keep equal to DefaultValue(True) on FillAtStartup.
    Private m_FillAtStartup As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Getter and setter touch only the TIPOLAKSICEDataGrid1 field. The setter does not add the new
    ''' grid to Controls or remove the old one, and every forwarding member below reads through this
    ''' property, so a Nothing value makes them throw.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As TIPOLAKSICEDataGrid
        Get
            Return TIPOLAKSICEDataGrid1
        End Get
        Set(ByVal Value As TIPOLAKSICEDataGrid)
            TIPOLAKSICEDataGrid1 = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the members below, this value stays on the host in m_FillAtStartup and is never
    ''' passed to the grid; only the Load handler reads it.
    ''' </summary>
    <Description("True= Fill at Startup. False= Not Fill"), DefaultValue(True), Category("Vallevan Work With ")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' FillByPage, PageSize and FillMethod keep no state here: each get and set goes straight to
    ''' the grid, so a value set on either object is seen through both.
    ''' </summary>
    <DefaultValue(False), Category("Vallevan Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <DefaultValue(60), Category("Vallevan Work With ")> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    <DefaultValue("Fill"), Category("Vallevan Work With "), TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    Private Sub TIPOLAKSICEUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The DesignMode test keeps the forms designer from loading data when it shows this
        ' control.
        If Not Me.DesignMode AndAlso FillAtStartup Then
            DataGrid.Fill()
        End If
    End Sub

    ''' <summary>
    ''' Loads regardless of FillAtStartup, for hosts that turned startup fill off.
    ''' </summary>
    Public Sub Fill()
        ' The grid's own FillByPage, PageSize and FillMethod decide how this load runs.
        DataGrid.Fill()
    End Sub

End Class
