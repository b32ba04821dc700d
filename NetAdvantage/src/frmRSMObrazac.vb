' Holds the per-instance state of a Windows Forms form: data adapters and typed datasets, an SQL
' connection and command pair, a COM object from CSHACOMLib, and the designer-declared grids,
' editors, combos and SQL components. Field initializers run before the constructor body, so every
' adapter, dataset and the COM object exist before InitializeComponent builds the controls.
' Dispose releases the designer container and then hands off to the base form.
Imports CSHACOMLib
Imports System
Imports System.Resources
Imports ValleVan.Resources.FormResources
Imports System.Data.SqlClient


Partial Public Class frmRSMObrazac
    Inherits System.Windows.Forms.Form

    Dim daObracun As New ZalbeNex.OBRACUNDataAdapter
    Dim dsObracun As New ZalbeNex.OBRACUNDataSet

    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so these upper-case fields can be referenced
    ''' in any casing elsewhere in the class.
    ''' </summary>
    Dim DSKORISNIK As New ZalbeNex.KORISNIKDataSet
    Dim DAKORISNIK As New ZalbeNex.KORISNIKDataAdapter
    Dim DSRADNIK As New ZalbeNex.RADNIKDataSet
    Dim DARADNIK As New ZalbeNex.RADNIKDataAdapter


    ''' <summary>
    ''' This and DArsm below are two separate RSMADataAdapter instances, so commands or settings
    ''' given to one do not affect the other.
    ''' </summary>
    Dim darsma As New ZalbeNex.RSMADataAdapter

    ''' <summary>
    ''' Declared as the csha interface but created through the cshaClass coclass, so the COM object
    ''' is instantiated when the form is constructed; if the class is not registered, construction
    ''' fails with a COM exception.
    ''' </summary>
    Dim m_Test As csha = New cshaClass

    ''' <summary>
    ''' Declared without New, so it stays Nothing until some code assigns a form to it.
    ''' </summary>
    Dim frm As frmPregledObracuna

    ''' <summary>
    ''' Also declared without New, so it is Nothing until assigned.
    ''' </summary>
    Dim conf As ZalbeNex.Configuration
    ''' <summary>
    ''' The connection gets no connection string here and is not opened; it must be configured
    ''' before use.
    ''' </summary>
    Dim cnn As New SqlConnection
    Dim com As New SqlCommand

    Dim darsvrsteobracuna As New ZalbeNex.RSVRSTEOBRACUNADataAdapter
    Dim dsrsvrsteobracuna As New ZalbeNex.RSVRSTEOBRACUNADataSet

    Dim darsvrsteobveznika As New ZalbeNex.RSVRSTEOBVEZNIKADataAdapter
    Dim dsrsvrsteobveznika As New ZalbeNex.RSVRSTEOBVEZNIKADataSet

    Dim DArsm As New ZalbeNex.RSMADataAdapter

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive events from these designer-created
    ''' components.
    ''' </summary>
    Friend WithEvents SqlDataAdapter1 As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents RsmaDataSet1 As ZalbeNex.RSMADataSet
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents SqlConnection2 As System.Data.SqlClient.SqlConnection
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand1 As System.Data.SqlClient.SqlCommand
    ''' <summary>
    ''' These four editors are Private, unlike the Friend controls, so only this class can reach
    ''' them.
    ''' </summary>
    Private WithEvents identifikatorobrasca As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Private WithEvents mjesecobracuna As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Private WithEvents godinaobracuna As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Private WithEvents brojosiguranika As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents nazivobveznika As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents adresa As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RsvrsteobveznikaDataSet1 As ZalbeNex.RSVRSTEOBVEZNIKADataSet
    Friend WithEvents RsvrsteobracunaDataSet1 As ZalbeNex.RSVRSTEOBRACUNADataSet
    Friend WithEvents ucboVrstaObracuna As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbVrstaObveznika As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' Protected, so forms derived from this one can reach these labels.
    ''' </summary>
    Protected WithEvents lblNazivvrsteobracuna As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents lblnazivvrsteobveznika As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents brojstranica As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents mjesecisplate As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents godinaisplate As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents iznosobracunaneplace As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents iznososnovicezadoprinose As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents mio1 As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents mio2 As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents iznosisplaceneplace As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents UltraExplorerBar2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraExplorerBarContainerControl2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents UltraExplorerBarContainerControl3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraExplorerBarContainerControl4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents sifraobracuna As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ubtnRSRadniciResetiraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CheckBoxUseMBoverOIB As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' InitializeComponent must run before any code touches the controls, because until then every
    ''' WithEvents control field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when the designer created no container components; AndAlso skips
        ' the call then, and managed components are released only on explicit disposal, not on
        ' finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not disposing is set, so the base form always releases its own resources
        ' and window handle.
        MyBase.Dispose(disposing)
    End Sub
End Class
