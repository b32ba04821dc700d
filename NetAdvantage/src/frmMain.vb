' Declares the application's main window as a Windows Forms form that hosts Infragistics docking,
' tabbed MDI, toolbar, tree and explorer bar components. Alongside those designer-managed
' controls, it holds public references to many child work-with and calculation forms, plus a large
' set of public Boolean fields, so other code can reach them through this form. Construction runs
' in a fixed order: the resource manager field is filled first, then the new form is added to an
' AppContainer, and only then does InitializeComponent build the controls. Disposal releases the
' components container before handing off to the base form.
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Resources
Imports VGHelper
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.Misc
Imports System.Data.SqlClient
Imports Microsoft.ApplicationBlocks.Data
Imports Vallevan.Resources

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The four unpinned tab areas and the auto-hide control below work with this dock manager, one
    ''' tab area for each edge of the form.
    ''' </summary>
    Private ultraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Private _Form1UnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _Form1UnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _Form1UnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _Form1UnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _Form1AutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    ''' <summary>
    ''' Shows the form's MDI children as tabs rather than as free-floating child windows.
    ''' </summary>
    Private ultraTabbedMdiManager1 As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
    ''' <summary>
    ''' Unlike the other managers, this one is declared WithEvents, so its toolbar events can be
    ''' bound to methods through Handles clauses.
    ''' </summary>
    Private WithEvents ultraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    ''' <summary>
    ''' There is one toolbar dock area for each form edge, and the toolbars of ultraToolbarsManager1
    ''' can dock into them.
    ''' </summary>
    Private _Form1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _Form1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _Form1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _Form1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private imageList1 As System.Windows.Forms.ImageList
    Private imageListExplorerbar As System.Windows.Forms.ImageList

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Field initializers run after MyBase.New() and before the rest of the constructor body, so
    ''' this singleton resource manager is already set when InitializeComponent runs.
    ''' </summary>
    Private m_Resources As ResourceManager = Vallevan.Resources.ResourcesManager.Instance()
    ''' <summary>
    ''' Each child form reference starts as Nothing until other code assigns it. m_frmRADNIK and
    ''' m_frmRADNIK2 share one type, so two separate instances of that form can be held at the same
    ''' time.
    ''' </summary>
    Public m_frmRADNIK As cfrmRADNIKWorkWith
    Public m_frmRADNIK2 As cfrmRADNIKWorkWith
    Public m_frmObracunDD As frmObracunDD
    Public m_frmDOPRINOS As DOPRINOSWorkWith
    Public m_frmVRSTADOPRINOS As VRSTADOPRINOSWorkWith
    Public m_frmPOREZ As POREZWorkWith
    Public m_frmSKUPPOREZAIDOPRINOSA As SKUPPOREZAIDOPRINOSAWorkWith
    Public m_frmOBUSTAVA As OBUSTAVAWorkWith
    Public m_frmOLAKSICE As OLAKSICEWorkWith
    Public m_frmGRUPEOLAKSICA As GRUPEOLAKSICAWorkWith
    Public m_frmELEMENT As ELEMENTWorkWith
    Public m_frmBANKE As BANKEWorkWith
    Public m_frmVALUTE As VALUTEWorkWith
    Public m_frmBENEFICIRANI As BENEFICIRANIWorkWith
    Public m_frmBRACNOSTANJE As BRACNOSTANJEWorkWith
    Public m_frmOSOBNIODBITAK As OSOBNIODBITAKWorkWith
    Public m_frmOPCINA As OPCINAWorkWith
    Public m_frmTITULA As TITULAWorkWith
    Public m_frmRADNOMJESTO As RADNOMJESTOWorkWith
    Public m_frmSTRUCNASPREMA As STRUCNASPREMAWorkWith
    Public m_frmSTRUKA As STRUKAWorkWith
    Public m_frmOSNOVAOSIGURANJA As OSNOVAOSIGURANJAWorkWith
    Public m_frmRSVRSTEOBRACUNA As RSVRSTEOBRACUNAWorkWith
    Public m_frmRSVRSTEOBVEZNIKA As RSVRSTEOBVEZNIKAWorkWith
    Public m_frmORGDIO As ORGDIOWorkWith
    Public m_frmTIPIZNOSA As TIPIZNOSAWorkWith
    Public m_frmObracun As frmObracun
    Public m_frmRSMObrazac As frmRSMObrazac
    Public m_frmVirmani As frmVirmani
    Public m_frmDOSImport As frmImportDos
    Public m_frmZbirnaListaIznosa As frmListaIznosaRadnika
    Public m_frmObrazacID As frmObrazacID
    Public m_frmObrazacIP As frmObrazacIP
    Public m_frmRekapitulacije As frmRekapitulacije
    Public m_frmProsjek As frmProsjek
    Public m_frmVirmaniNEWCONCEPT As frmVirmaniNEWCONCEPTNEWCONCEPT
    Public m_frmObracunNEWCONCEPT As frmObracunNEW

    ''' <summary>
    ''' Each flag starts as False. Most names mirror a form field above, but several, such as
    ''' m_bPrikazanoDISKETE and m_bPrikazanoKORISNIK, have no matching form reference in this class.
    ''' </summary>
    Public m_bfrmProsjek As Boolean
    Public m_bfrmObracunDD As Boolean
    Public m_bRekapitulacije As Boolean
    Public m_bPrikazanoDosImport As Boolean
    Public m_bPrikazanoRADNIK As Boolean
    Public m_bPrikazanoOBUSTAVA As Boolean
    Public m_bPrikazanoOPCINA As Boolean
    Public m_bPrikazanoDOPRINOS As Boolean
    Public m_bPrikazanoELEMENT As Boolean
    Public m_bPrikazanoOBRACUNELEMENT As Boolean
    Public m_bPrikazanoOBRACUNPOREZ As Boolean
    Public m_bPrikazanoOBRACUN As Boolean
    Public m_bPrikazanoPOREZ As Boolean
    Public m_bPrikazanoSKUPPOREZAIDOPRINOSA As Boolean
    Public m_bPrikazanoVALUTE As Boolean
    Public m_bPrikazanoVRSTADOPRINOS As Boolean
    Public m_bPrikazanoVRSTAELEMENT As Boolean
    Public m_bPrikazanoBANKE As Boolean
    Public m_bPrikazanoBENEFICIRANI As Boolean
    Public m_bPrikazanoGRUPEOLAKSICA As Boolean
    Public m_bPrikazanoOBRACUNDOPRINOS As Boolean
    Public m_bPrikazanoOBRACUNOSOBNIODBITAK As Boolean
    Public m_bPrikazanoOLAKSICE As Boolean
    Public m_bPrikazanoOSNOVAOSIGURANJA As Boolean
    Public m_bPrikazanoOSOBNIODBITAK As Boolean
    Public m_bPrikazanoBRACNOSTANJE As Boolean
    Public m_bPrikazanoTITULA As Boolean
    Public m_bPrikazanoRADNOMJESTO As Boolean
    Public m_bPrikazanoSTRUCNASPREMA As Boolean
    Public m_bPrikazanoSTRUKA As Boolean
    Public m_bPrikazanoRSVRSTEOBRACUNA As Boolean
    Public m_bPrikazanoRSVRSTEOBVEZNIKA As Boolean
    Public m_bPrikazanoDISKETE As Boolean
    Public m_bPrikazanoKORISNIK As Boolean
    Public m_bPrikazanoORGDIO As Boolean
    Public m_bPrikazanoTIPOLAKSICE As Boolean
    Public m_bPrikazanoTIPIZNOSA As Boolean
    Public m_bPrikazanoVRSTAOBUSTAVE As Boolean
    Public m_bPrikazanoObracunPlace As Boolean
    Public m_bPrikazanoRSMObrazac As Boolean
    Public m_bPrikazanoRSMA As Boolean
    Public m_bPrikazanoVirmani As Boolean
    Public m_bPrikazanoZbirnaListaIznosa As Boolean
    Public m_bPrikazanoObrazacID As Boolean
    Public m_bPrikazanoObrazacIP As Boolean
    Public m_bPrikazanoVirmaniNEWCONCEPT As Boolean
    Public m_bPrikazanoObracunNEWCONCEPT As Boolean
    Public daaa As String = "a"
    ''' <summary>
    ''' These Friend WithEvents controls are visible across the assembly, unlike the Private fields
    ''' above, and can raise events to Handles methods.
    ''' </summary>
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents UltraTree1 As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents UltraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraTree2 As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Public Sub New()
        MyBase.New()

        ' container1 is local and goes out of scope when the constructor returns. The form is
        ' added to it before InitializeComponent, so none of the designer controls exist yet at
        ' this point.
        Dim container1 As New AppContainer
        container1.Add(Me)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True for an explicit Dispose call and False from the finalizer. The
        ' components container is released only in the first case, because during finalization
        ' those objects may already have been collected.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed in both cases, and always after components, so its own cleanup
        ' runs even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
