' Wraps a single inner grid inside a user control and re-exposes its data view, paging and fill
' settings as designer properties. Apart from FillAtStartup, every property reads and writes the
' current inner grid, so those settings live in the grid and not here.
Imports System.ComponentModel
Imports VallevanDataGrid
Public Class PLANNABAVEUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The setter removes the old grid from Controls before overwriting the field, because once the
    ''' field is reassigned the old grid can no longer be reached to remove it.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As TalvaVio.Components.PLANNABAVEDataGrid
        Get
            Return PLANNABAVEDataGrid1
        End Get
        Set(ByVal Value As TalvaVio.Components.PLANNABAVEDataGrid)
            Controls.Remove(PLANNABAVEDataGrid1)
            PLANNABAVEDataGrid1 = Value
            Controls.Add(Value)
        End Set
    End Property

    ''' <summary>
    ''' Held in this control rather than in the grid, so it survives a DataGrid swap. It starts True
    ''' to match its DefaultValue.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    <System.ComponentModel.Category("Vallevan Work With ")> _
    <System.ComponentModel.DefaultValue(True)> _
    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property [FillAtStartup]() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillAtStartup = Value
        End Set
    End Property


    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property


    ''' <summary>
    ''' Replacing DataGrid loses FillByPage, PageSize and FillMethod, because their values come from
    ''' whichever grid is current. DefaultValue only steers designer serialization and assigns
    ''' nothing.
    ''' </summary>
    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue(False)> _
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
    ''' Fills only at run time and only while FillAtStartup is True, so opening the form in the
    ''' designer loads no data.
    ''' </summary>
    Private Sub PLANNABAVEUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads on demand, ignoring both FillAtStartup and DesignMode.
    ''' </summary>
    Public Overloads Sub Fill()
        Me.DataGrid.Fill()
    End Sub

#End Region

End Class
