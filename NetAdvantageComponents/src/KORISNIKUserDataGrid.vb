''' <summary>
''' Hosts a KORISNIKDataGrid and exposes its paging and fill settings as designer properties of the
''' control, so they can be set without reaching into the inner grid. Every property except
''' FillAtStartup stores nothing itself and reads or writes the grid returned by DataGrid.
''' FillAtStartup is kept locally and only gates the startup fill, which runs outside design mode.
''' Fill is the manual path for loading data, for example when FillAtStartup is False.
''' </summary>
Public Class KORISNIKUserDataGrid
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Hidden from the property window. Assigning a new grid only replaces the field reference, and
    ''' the pass-through properties below then act on that new grid.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Public Overridable Property DataGrid() As KORISNIKDataGrid
        Get
            Return KORISNIKDataGrid1
        End Get
        Set(ByVal Value As KORISNIKDataGrid)
            KORISNIKDataGrid1 = Value
        End Set
    End Property

    '************************************************************
    Private m_FillAtStartup As Boolean = True
    ''' <summary>
    ''' The DefaultValue matches the field's initializer, so the designer treats True as unchanged.
    ''' </summary>
    <System.ComponentModel.DefaultValue(True), _
        System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
        System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    '************************************************************

    <System.ComponentModel.Browsable(False), _
        System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    '************************************************************
    <System.ComponentModel.DefaultValue(False), _
        System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            ' FillByPage, PageSize and FillMethod forward to DataGrid, so they raise
            ' NullReferenceException if DataGrid is Nothing.
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property
    '************************************************************

    '************************************************************
    <System.ComponentModel.DefaultValue(60), _
        System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property
    '************************************************************

    '************************************************************
    <System.ComponentModel.DefaultValue("Fill"), _
        System.ComponentModel.TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter)), _
        System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillMethod() As String
        Get
            ' The TypeConverter on this property supplies the list of choices shown in the
            ' designer.
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property
    '************************************************************

#Region " Component Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

    Private Sub KORISNIKUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The DesignMode check keeps the grid from loading data while the control is open in the
        ' designer.
        If Not Me.DesignMode AndAlso FillAtStartup Then
            DataGrid.Fill()
        End If
    End Sub

    ''' <summary>
    ''' Always fills the grid, whatever FillAtStartup is set to.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

End Class
