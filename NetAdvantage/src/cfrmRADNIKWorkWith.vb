' Declares the fields, constructors and accessors of a Windows Forms window built around the
' RADNIKUserDataGrid, several Infragistics grids fed from DataViews over a RADNIKDataSet, tab
' pages, explorer bars and dock areas. Each constructor runs InitializeComponent first and then
' configures the shared WorkWithController, so the controls exist before the controller flags are
' set. Callers reach the controller and the chosen row through properties. Dispose releases the
' designer component container before the base form cleans up.
Imports kKontrola.kKontrola
Imports ZalbeNex.BusinessLayer

Public Partial Class cfrmRADNIKWorkWith
    Inherits System.Windows.Forms.Form

    Private m_LastMouseDown As System.Windows.Forms.MouseButtons

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim m_FrameworkDescription As String


    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    Private m_RowSelected As DataRow
    Private m_KeysRow As DataRow
    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow   'row za filanje npr rokovnika u nekim slucajevima trebam siblinge
    ''' <summary>
    ''' Created along with the form, so both constructors can set flags on it straight away. The
    ''' WorkWithController property can replace it afterwards.
    ''' </summary>
    Private m_WorkWithController As New WorkWithController
    Private WithEvents userControlDataGridRADNIK As NetAdvantage.Components.RADNIKUserDataGrid
    Private ultraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Private _ItemWorkWithUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _ItemWorkWithUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _ItemWorkWithUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _ItemWorkWithUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _ItemWorkWithAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Private Form_Fill_Panel As System.Windows.Forms.Panel
    ''' <summary>
    ''' Taken from the shared Instance of the resources manager rather than created per form.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = _
                        Vallevan.Resources.ResourcesManager.Instance

    Friend WithEvents imageListExplorerbar As System.Windows.Forms.ImageList
    Friend WithEvents RadnikDataSet1 As ZalbeNex.RADNIKDataSet
    Friend WithEvents dvObustave As System.Data.DataView
    Friend WithEvents dvOsobniOdbitak As System.Data.DataView
    Friend WithEvents dvNeto As System.Data.DataView
    Friend WithEvents dvOlaksice As System.Data.DataView
    Friend WithEvents dvBruto As System.Data.DataView
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugrdNeto As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugrdBruto As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugrdObustave As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugrdOlaksice As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugrdOsobniOdbitak As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraExplorerBar2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Turns on task adding in the controller. The select flag is left as the controller sets
        ' it.
        m_WorkWithController.AddTasks = True
    End Sub

    ''' <summary>
    ''' Same as the parameterless constructor, plus the SelectRow flag taken from bSelectMode.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        m_WorkWithController.AddTasks = True

        ' The flag is stored on the controller, not on the form's own m_SelectRow field.
        m_WorkWithController.SelectRow = bSelectMode
    End Sub

    ''' <summary>
    ''' Assigning a new controller replaces the one the constructors configured, so AddTasks and
    ''' SelectRow have to be set again on the new instance.
    ''' </summary>
    Public Property WorkWithController() As WorkWithController
        Get
            Return m_WorkWithController
        End Get
        Set(ByVal Value As WorkWithController)
            m_WorkWithController = Value
        End Set
    End Property

#End Region

#Region " Methods "
    ''' <summary>
    ''' Overridable so derived forms can change how the chosen row is kept. Here it only reads and
    ''' writes m_RowSelected, which stays Nothing until something assigns it.
    ''' </summary>
    Public Overridable Property RowSelected() As DataRow
        Get
            Return m_RowSelected
        End Get
        Set(ByVal Value As DataRow)
            m_RowSelected = Value
        End Set
    End Property

#End Region

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no components, hence the check. Owned
        ' components are released only when disposing is True.
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        ' Runs whatever the value of disposing, so the base Form always releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
