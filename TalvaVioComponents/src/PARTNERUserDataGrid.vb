' A user control that hosts a PARTNERDataGrid and shows its fill settings as its own designer
' properties, forwarding each to the hosted grid. The grid can be filled either when the load
' handler runs, if FillAtStartup is set, or later through Fill. Every forwarded property reads the
' current DataGrid, so replacing the grid also changes their values.
Imports System.ComponentModel

Partial Public Class PARTNERUserDataGrid

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub PARTNERUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' if in Form Designer, the control is not yet
        ' intiailized!
        If DesignMode = True Then
            Return
        End If

        ' FillAtStartup defaults to True, so the grid fills on load unless a caller turns it off
        ' first.
        If FillAtStartup Then
            DataGrid.Fill()
        End If
    End Sub

#Region "DataGrid"

    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As TalvaVio.Components.PARTNERDataGrid
        Get
            Return Me.PARTNERDataGrid1
        End Get
        Set(ByVal Value As TalvaVio.Components.PARTNERDataGrid)
            ' The old grid is taken out of Controls before the field changes, so only the grid
            ' returned by the getter stays hosted.
            Me.Controls.Remove(Me.PARTNERDataGrid1)
            Me.PARTNERDataGrid1 = Value
            Me.Controls.Add(Value)
        End Set
    End Property

#End Region

#Region "Fill Properties"
    Private m_FillAtStartup As Boolean = True
    <Category("Vallevan Work With "), DefaultValue(True), Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get

        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property


    <Category("Vallevan Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' This and the fill properties below keep no state of their own; they read and write
            ' the hosted grid.
            Return DataGrid.DataView
        End Get
    End Property

    <Category("Vallevan Work With "), DefaultValue(False)> _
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

    <TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter)), Category("Vallevan Work With "), DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDTIPPARTNERAIDTIPPARTNERA() As Integer
        Get
            Return DataGrid.FillByIDTIPPARTNERAIDTIPPARTNERA
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDTIPPARTNERAIDTIPPARTNERA = Value
        End Set
    End Property

#End Region


    ''' <summary>
    ''' Lets a caller fill the grid on demand, for example after setting FillAtStartup to False and
    ''' changing the fill settings.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub
End Class
