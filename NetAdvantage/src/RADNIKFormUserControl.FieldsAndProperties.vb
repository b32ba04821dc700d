' Holds the fields, constructor, property wrappers and Dispose override for one part of a partial
' user control built from Infragistics editors, labels, tabs and grids. The constructor runs
' InitializeComponent first, then creates an RADNIKController in Insert mode and an ErrorProvider
' bound to the control. The properties read and write the fields m_Controller, m_Mode, m_KeysRow
' and m_ForeignKeys without checks, so whatever a caller assigns, including Nothing, is kept.
Imports ValleVan.Win.Helper
Imports ValleVan.Win.DataHelper
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars

Imports VallevanXMLStruct
Imports ValleVan.Win.GridSettings

Partial Public Class RADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Declaring the controls WithEvents lets Handles clauses in the class follow whichever
    ''' instance is assigned to each field, so replacing a field rewires its handlers.
    ''' </summary>
    Protected WithEvents textIDSTRUCNASPREMA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVSTRUCNASPREMA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents labelNAZIVSTRUCNASPREMA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1IDSTRUKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDSTRUKA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVSTRUKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents labelNAZIVSTRUKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1IDBRACNOSTANJE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDBRACNOSTANJE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVBRACNOSTANJE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents labelNAZIVBRACNOSTANJE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1IDORGDIO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDORGDIO As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1ORGANIZACIJSKIDIO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents labelORGANIZACIJSKIDIO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents tabtabGrids As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Protected WithEvents tabPageRADNIK1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Protected WithEvents grdLevelRADNIK1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Protected WithEvents tabPageRADNIK2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Protected WithEvents grdLevelRADNIK2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Protected WithEvents tabPageRADNIK3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Protected WithEvents grdLevelRADNIK3 As Infragistics.Win.UltraWinGrid.UltraGrid
    Protected WithEvents tabPageRADNIK4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Protected WithEvents grdLevelRADNIK4 As Infragistics.Win.UltraWinGrid.UltraGrid

    ''' <summary>
    ''' VB runs these field initializers before the body of Sub New, so the empty list and the False
    ''' flag already exist when InitializeComponent runs.
    ''' </summary>
    Private m_DataGrids As ArrayList = New ArrayList
    Private m_AutoNumber As Boolean = False
    ''' <summary>
    ''' The shared ResourcesManager.Instance is read once, when the control is constructed, and kept
    ''' for the life of the control.
    ''' </summary>
    Private m_Resources As Vallevan.Resources.ResourcesManager = Vallevan.Resources.ResourcesManager.Instance

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_Controller = New RADNIKController
        ' The controller starts in Insert mode, but the form's own Mode stays at the VallevanMode
        ' default until something assigns it, so the two can differ.
        m_Controller.Mode = VallevanMode.Insert

        ' Setting ContainerControl to the control lets the ErrorProvider find the form's binding
        ' context for data-bound errors.
        erpGreska = New ErrorProvider
        erpGreska.ContainerControl = Me

    End Sub

    ''' <summary>
    ''' Browsable(False) hides this property from the designer's property grid. Assigning a
    ''' controller discards the one built in New, so the new controller keeps its own Mode and not
    ''' Insert.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Public Property RADNIKController() As RADNIKController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As RADNIKController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Private, so only this class can change the mode. Nothing here keeps it in step with the
    ''' controller's Mode.
    ''' </summary>
    Private Property Mode() As VallevanMode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As VallevanMode)
            m_Mode = Value
        End Set
    End Property

    ''' <summary>
    ''' The row reference is stored as given, with no null check, so later edits to the row by the
    ''' caller show through here.
    ''' </summary>
    Public Property KeysRow() As DataRow
        Get
            Return m_KeysRow
        End Get
        Set(ByVal Value As DataRow)
            m_KeysRow = Value
        End Set
    End Property

    Private Property ForeignKeys() As DataRow
        Get
            Return m_ForeignKeys
        End Get
        Set(ByVal Value As DataRow)
            m_ForeignKeys = Value
        End Set
    End Property

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True. On the finalizer path, only
        ' the base class cleanup runs.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases, so the UserControl always frees its own window
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

    Protected WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDBANKE2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Unlike the numeric editors above, this is a text editor, so its value is read as text.
    ''' </summary>
    Protected WithEvents textTEKUCI2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
