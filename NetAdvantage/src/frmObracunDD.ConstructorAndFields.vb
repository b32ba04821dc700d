' Declares the construction, disposal and field state of a Windows Forms form whose remaining
' members live in other parts of the same partial class. The constructor runs the base
' constructor, then the field initializers, then InitializeComponent. Dispose releases the
' component container before handing off to the base form. The WithEvents fields hold the form's
' controls, data views and SQL objects. The plain fields hold the datasets, adapters, views and
' flags that the other parts share.
Imports NetAdvantage
Imports GarraBexComponents.WizardParameters
Imports ValleVan.Win.Helper.WinFormHelper
Imports DeParameterModels = GarraBex.DeParameters.DeParameterModels
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports ZalbeNex.BusinessRules
Imports System.Data.SqlClient
Imports Microsoft.ApplicationBlocks.Data
Imports Infragistics.Win.Misc
Imports ValleVan.Win.Helper.Mvp
Imports ValleVan.Setup
Imports VGHelper.GlobalUnit


Partial Public Class frmObracunDD
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    ''' <summary>
    ''' VB runs the field initializers below (every "As New" dataset, adapter and DataView) after
    ''' MyBase.New() and before InitializeComponent. Those objects therefore already exist when
    ''' InitializeComponent runs, while the WithEvents controls are only as set as
    ''' InitializeComponent leaves them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed child objects are released only on an explicit Dispose call (disposing = True).
        ' On a finalizer-style call (False) they are left alone because they may already have been
        ' collected.
        If disposing Then
            ' The container can be Nothing when nothing was ever added to it, so the check avoids
            ' a NullReferenceException during disposal.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base form is always disposed, whatever the value of disposing, so its window handle
        ' and controls are released even when the container was Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents fields, any Handles clauses elsewhere in the class are hooked
    ''' up or unhooked automatically each time a field is assigned. Replacing a control instance
    ''' therefore moves its handlers with it.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ucboBrutoElementi As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucboNetoElementi As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dvSumiraniPorez As System.Data.DataView
    Friend WithEvents ElementDataSet1 As ZalbeNex.ELEMENTDataSet
    Friend WithEvents ElementDataSet2 As ZalbeNex.ELEMENTDataSet
    Friend WithEvents utabRadnikZaduzenja As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents DATUMOBRACUNASTAZA As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    ''' <summary>
    ''' There are two parallel sets of Select/Insert/Update/Delete commands, one beside
    ''' SqlDataAdapter1 and one beside SqlDataAdapter2. Which command belongs to which adapter is
    ''' not fixed here.
    ''' </summary>
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDataAdapter1 As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDataAdapter2 As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ObracunDataSet1 As ZalbeNex.OBRACUNDataSet
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ObracunDataSet2 As ZalbeNex.OBRACUNDataSet
    Friend WithEvents Prethodneisplate1 As PRETHODNEISPLATE
    Friend WithEvents UltraPopupControlContainer1 As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents frmObracun_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents uebRadniciUObracunu As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents sifraobracuna As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents imlOznake As System.Windows.Forms.ImageList
    Friend WithEvents imlIzbornik As System.Windows.Forms.ImageList
    Friend WithEvents ubtnRadniciUObracunuMakniOznake As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnRadniciUObracunuOznaciSve As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnRadniciZaObracunMakniOznake As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnRadniciZaObracunOznaciSve As Infragistics.Win.Misc.UltraButton
    Friend WithEvents rbtnParametriSamoAktivniRadnici As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnParametriSviRadnici As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ubtnZapocniObracun As Infragistics.Win.Misc.UltraButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents ubtnRadniciUObracunuResetiraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnBrutoElementiResetiraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnObustaveResetiraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnRadniciZaObracunResetiraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ubtnRekapitulacija As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents infrTxtOpis As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit

#End Region

    ''' <summary>
    ''' These instances are created once per form, share the form's lifetime and are not released in
    ''' Dispose above.
    ''' </summary>
    Dim dsObracun As New ZalbeNex.OBRACUNDataSet
    Dim daObracun As New ZalbeNex.OBRACUNDataAdapter
    Dim daradnik As New ZalbeNex.RADNIKDataAdapter
    Dim DVdOPIZ As New DataView
    Dim DVdOPNA As New DataView
    Dim DVPOREZ As New DataView
    Dim dvOdbici As New DataView
    Dim dvKOJISTUP As New DataView
    ''' <summary>
    ''' Starts as False on every new form, so the form begins outside that mode until another part
    ''' sets it.
    ''' </summary>
    Dim ispravljamobracun As Boolean = False
    Dim dsGrupeOlaksica As New ZalbeNex.GRUPEOLAKSICADataSet
    Dim daGrupeOlaksica As New ZalbeNex.GRUPEOLAKSICADataAdapter
    Dim dskorisnik As New ZalbeNex.KORISNIKDataSet
    Dim dakorisnik As New ZalbeNex.KORISNIKDataAdapter
    ''' <summary>
    ''' Not initialized explicitly, so it starts as False, the VB default for Boolean.
    ''' </summary>
    Dim m_ClosingForm As Boolean
    Dim dsSkupPorIdop As New ZalbeNex.SKUPPOREZAIDOPRINOSADataSet

    ''' <summary>
    ''' This is the only field here declared Public. Code outside the form can reach this adapter,
    ''' while the other adapters stay private to the class.
    ''' </summary>
    Public m_da As New ZalbeNex.OBRACUNDataAdapter
    ''' <summary>
    ''' Starts as False by the Boolean default until some other part of the class sets it.
    ''' </summary>
    Dim m_bEnableRefreshObracuna As Boolean

    ''' <summary>
    ''' Remains Nothing until another part of the class assigns it, so any use before that
    ''' assignment raises a NullReferenceException.
    ''' </summary>
    Private cm As CurrencyManager
    Private dsNACIN As New ZalbeNex.DRUGIDOHODAKDataSet
End Class
