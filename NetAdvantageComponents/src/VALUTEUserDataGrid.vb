' A user control that wraps a VALUTEDataGrid held in the designer field VALUTEDataGrid1 and
' exposes its paging and fill settings as designer properties. FillByPage, PageSize and FillMethod
' keep no state of their own and read and write straight through to the inner grid, so replacing
' DataGrid changes the object they act on. Only FillAtStartup is stored locally, and it decides
' whether the load handler fills the grid. Fill passes an explicit fill request to the inner grid.
Imports System.ComponentModel
Imports ValleVan.Web.CustomControls
Imports ValleVan.Generators
Imports ValleVan.Framework.BusinessFramework
Imports ValleVan.Resources.GUI
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid

Public Class VALUTEUserDataGrid
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Starts as True to match the DefaultValue attribute on FillAtStartup.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Hidden from the property grid. The setter replaces the designer field, and every
    ''' pass-through property below then targets the new grid.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As VALUTEDataGrid
        Get
            Return VALUTEDataGrid1
        End Get
        Set(ByVal value As VALUTEDataGrid)
            VALUTEDataGrid1 = value
        End Set
    End Property

    <Category("Vallevan Work With "), Description("True= Fill at Startup. False= Not Fill"), DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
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

    <Category("Vallevan Work With "), TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter)), DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    Private Sub VALUTEUserDataGrid_Load(ByVal sender As Object, _
                                     ByVal e As System.EventArgs)
        ' Skipped in design mode so that opening the control in the designer runs no fill.
        If Not Me.DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads data on demand, for example when FillAtStartup is False.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub 'Fill
End Class
