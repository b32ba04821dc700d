' Holds the state and construction of a Windows Forms user control for editing one OBRACUN record.
' It uses Infragistics editors: text and numeric editors, date pickers and check editors, each
' paired with a label, plus a grid. The constructor builds the designer controls first, then
' attaches a new OBRACUNController in Insert mode and an error provider, so a new control starts
' out ready to insert a record. Callers can replace the controller and set KeysRow afterwards. The
' key rows, the mode and the grid list stay on the control as shared state.
Imports Vallevan.Resources
Imports Vallevan.Win
Imports Infragistics.Win.UltraWinGrid
Imports ZalbeNex
Imports ZalbeNex.BusinessFramework
Imports ValleVan.Win.Report

Partial Public Class OBRACUNFormUserControl
       Inherits System.Windows.Forms.UserControl

#Region "Fields"
       Private m_BaseMethods As GenericFormClass
       Private m_Controller As OBRACUNController
       Private m_FrameworkDescription As String
       ''' <summary>
       ''' Holds the key values of the record; it is exposed through the public KeysRow property,
       ''' while m_ForeignKeys is reachable only through a private property.
       ''' </summary>
       Private m_KeysRow As DataRow
       Private m_ForeignKeys As DataRow

       Private m_Mode As VallevanMode

       ''' <summary>
       ''' Created along with the control, so it starts as an empty list rather than Nothing.
       ''' </summary>
       Private m_DataGrids As New ArrayList

       Private m_FirstLevelName As String

       Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
       Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
       Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
       Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
       Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
       ''' <summary>
       ''' Declared Friend rather than Private, so other code in the same assembly can reach it; the
       ''' constructor assigns it.
       ''' </summary>
       Friend WithEvents erpGreska As System.Windows.Forms.ErrorProvider


       Protected layoutManagerformOBRACUN As Infragistics.Win.Misc.UltraGridBagLayoutManager
       Protected WithEvents label1IDOBRACUN As Infragistics.Win.Misc.UltraLabel
       Protected WithEvents textIDOBRACUN As Infragistics.Win.UltraWinEditors.UltraTextEditor
       Protected WithEvents label1MJESECOBRACUNA As Infragistics.Win.Misc.UltraLabel
       Protected WithEvents textMJESECOBRACUNA As Infragistics.Win.UltraWinEditors.UltraTextEditor
       Protected WithEvents label1GODINAOBRACUNA As Infragistics.Win.Misc.UltraLabel
       Protected WithEvents textGODINAOBRACUNA As Infragistics.Win.UltraWinEditors.UltraTextEditor
       Protected WithEvents label1MJESECISPLATE As Infragistics.Win.Misc.UltraLabel
       Protected WithEvents textMJESECISPLATE As Infragistics.Win.UltraWinEditors.UltraTextEditor
       Protected WithEvents label1GODINAISPLATE As Infragistics.Win.Misc.UltraLabel
       Protected WithEvents textGODINAISPLATE As Infragistics.Win.UltraWinEditors.UltraTextEditor
       Protected WithEvents label1DATUMISPLATE As Infragistics.Win.Misc.UltraLabel
       Protected WithEvents datePickerDATUMISPLATE As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
       Protected WithEvents label1tjednifondsatiobracun As Infragistics.Win.Misc.UltraLabel
       Protected WithEvents texttjednifondsatiobracun As Infragistics.Win.UltraWinEditors.UltraNumericEditor
       Protected WithEvents label1MJESECNIFONDSATIOBRACUN As Infragistics.Win.Misc.UltraLabel
       Protected WithEvents textMJESECNIFONDSATIOBRACUN As Infragistics.Win.UltraWinEditors.UltraNumericEditor
       Protected WithEvents label1OSNOVNIOO As Infragistics.Win.Misc.UltraLabel
       Protected WithEvents textOSNOVNIOO As Infragistics.Win.UltraWinEditors.UltraNumericEditor
       Protected WithEvents label1OBRACUNSKAOSNOVICA As Infragistics.Win.Misc.UltraLabel
       Protected WithEvents textOBRACUNSKAOSNOVICA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
       Protected WithEvents label1DATUMOBRACUNASTAZA As Infragistics.Win.Misc.UltraLabel
       Protected WithEvents datePickerDATUMOBRACUNASTAZA As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
       Protected WithEvents label1OBRPOSTOTNIH As Infragistics.Win.Misc.UltraLabel
       Protected WithEvents checkOBRPOSTOTNIH As Infragistics.Win.UltraWinEditors.UltraCheckEditor
       Protected WithEvents label1OBRFIKSNIH As Infragistics.Win.Misc.UltraLabel
       Protected WithEvents checkOBRFIKSNIH As Infragistics.Win.UltraWinEditors.UltraCheckEditor
       Protected WithEvents label1OBRKREDITNIH As Infragistics.Win.Misc.UltraLabel
       Protected WithEvents checkOBRKREDITNIH As Infragistics.Win.UltraWinEditors.UltraCheckEditor
       Protected WithEvents label1ZAKLJ As Infragistics.Win.Misc.UltraLabel
       Protected WithEvents checkZAKLJ As Infragistics.Win.UltraWinEditors.UltraCheckEditor
       Protected WithEvents label1SVRHAOBRACUNA As Infragistics.Win.Misc.UltraLabel
       Protected WithEvents textSVRHAOBRACUNA As Infragistics.Win.UltraWinEditors.UltraTextEditor
       Protected WithEvents grdLevelOBRACUN1 As Infragistics.Win.UltraWinGrid.UltraGrid

       Private m_AutoNumber As Boolean = False
       Private dsOBRACUNDataSet1 As ZalbeNex.OBRACUNDataSet

       'Required by the Windows Form Designer
       Private components As System.ComponentModel.IContainer = Nothing

       Private Form_Fill_Panel As System.Windows.Forms.Panel

       ''' <summary>
       ''' Filled from the shared ResourcesManager.Instance when the control is constructed, before
       ''' the constructor body runs.
       ''' </summary>
       Private m_Resources As System.Resources.ResourceManager = ResourcesManager.Instance

#End Region

#Region ".ctor & Dispose"
       Public Sub New()
           MyBase.New()

           'This call is required by the Windows Form Designer.
           InitializeComponent()

           ' Created after InitializeComponent, so each new control gets its own controller in
           ' Insert mode until the OBRACUNController property replaces it.
           m_Controller = New OBRACUNController
           m_Controller.Mode = VallevanMode.Insert

           erpGreska = New System.Windows.Forms.ErrorProvider
           ' ContainerControl ties the provider to this control; UserControl derives from
           ' ContainerControl, so Me is a valid value.
           erpGreska.ContainerControl = Me
       End Sub


       'UserControl overrides dispose to clean up the component list.
       Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
           ' Managed components are released only on an explicit Dispose call, not during
           ' finalization; components stays Nothing when the designer registered none, hence the
           ' check.
           If disposing Then
               If Not (components Is Nothing) Then
                   components.Dispose()
               End If
           End If
           ' The base call runs whether disposing is True or False, so the control's own resources
           ' are released on both paths.
           MyBase.Dispose(disposing)
       End Sub

#End Region

       ''' <summary>
       ''' Hidden from the designer's Properties window, so the controller is set in code rather
       ''' than at design time.
       ''' </summary>
       <System.ComponentModel.Browsable(False)> _
       Public Property OBRACUNController() As OBRACUNController
           Get
               Return m_Controller
           End Get
           Set(ByVal Value As OBRACUNController)
               ' Replaces the controller created in the constructor; the value is stored as given,
               ' with no check for Nothing.
               m_Controller = Value
           End Set
       End Property

       ''' <summary>
       ''' Private and kept separately from m_Controller.Mode; reading it returns only what was last
       ''' assigned through this property.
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
       ''' Public, unlike ForeignKeys, so callers can hand in the row of key values; the DataRow is
       ''' stored by reference and is not copied.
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

   End Class
