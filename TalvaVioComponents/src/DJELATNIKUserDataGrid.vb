' A user control that hosts a DJELATNIKDataGrid and forwards paging and fill settings to it.
' FillByPage, PageSize, FillMethod and DataView all read or write through the DataGrid property,
' so replacing the grid changes what they reach. Filling happens at load only outside design mode
' and when FillAtStartup is True, or whenever Fill is called.
Imports VallevanDataGrid
Imports TalvaVio.BusinessFramework
Imports System.ComponentModel

Partial Public Class DJELATNIKUserDataGrid
    Inherits System.Windows.Forms.UserControl

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

    <Browsable(False)> _
    Public Overridable Property DataGrid() As DJELATNIKDataGrid
        Get
            Return Me.DJELATNIKDataGrid1
        End Get
        Set(ByVal Value As DJELATNIKDataGrid)
            ' The old grid is removed from Controls before the new one is added, so the control
            ' never hosts both at once.
            Me.Controls.Remove(Me.DJELATNIKDataGrid1)
            Me.DJELATNIKDataGrid1 = Value
            Me.Controls.Add(Value)
        End Set
    End Property
    ''' <summary>
    ''' Starts as True to match its DefaultValue attribute, so the designer writes it out only when
    ''' set to False.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    <CategoryAttribute("Vallevan Work With "), Description("True= Fill at Startup. False= Not Fill"), DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <CategoryAttribute("Vallevan Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' This and the next two settings are stored on the hosted grid, so values set earlier are not
    ''' copied to a grid assigned later through DataGrid.
    ''' </summary>
    <DefaultValue(False), CategoryAttribute("Vallevan Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    <DefaultValue(60), CategoryAttribute("Vallevan Work With ")> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

    <CategoryAttribute("Vallevan Work With "), DefaultValue("Fill"), TypeConverter(GetType(ValleVanDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property

    Private Sub DJELATNIKUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The DesignMode check keeps a fill from running while the control is open in the
        ' designer.
        If Not Me.DesignMode Then
            If Me.FillAtStartup = True Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills whatever the FillAtStartup setting is, for callers who turned off startup filling.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

End Class
