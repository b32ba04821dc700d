' Declares the fields and designer-generated controls of a Windows Forms form, as one part of a
' partial class. Module-level fields hold data adapters and datasets from the ZalbeNex namespace,
' a configuration reference, and a SQL connection and command. The constructor calls the base
' constructor and then InitializeComponent, so the WithEvents controls exist once construction
' ends. Dispose releases the designer's component container before the base form cleans up.
Option Explicit On

Imports ValleVan.Win
Imports System.Management
Imports System.Math
Imports System.Data.SqlClient
Imports ValleVan.Win.Kontrole
Imports ValleVan.Win.Utils
Imports ValleVan.Win.Logger
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors

Partial Public Class frmVirmani
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VB runs these field initialisers after MyBase.New and before the rest of the constructor, so
    ''' each form instance has its own adapter and dataset before InitializeComponent runs.
    ''' </summary>
    Dim daobracun As New ZalbeNex.OBRACUNDataAdapter
    Dim dsobracun As New ZalbeNex.OBRACUNDataSet
    Dim davirmani As New ZalbeNex.VIRMANIDataAdapter
    ''' <summary>
    ''' This field has no New, unlike the fields around it, so it stays Nothing until some code
    ''' assigns it, and using it before then raises NullReferenceException.
    ''' </summary>
    Dim conf As ZalbeNex.Configuration
    ''' <summary>
    ''' Created without a connection string, so it must be given one before Open is called; it is
    ''' separate from the designer's SqlConnection1 and SqlConnection2.
    ''' </summary>
    Dim cnn As New SqlConnection
    Dim com As New SqlCommand
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so comparisons and concatenation on it need
    ''' no null check.
    ''' </summary>
    Dim odabrani As String = ""

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, where disposing is True, and the
        ' Nothing check covers a form with no designer components.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Called whatever the value of disposing, so the base form always runs its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DATUMPREDAJE As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents DATUMIZVRSENJA As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents VirmaniDataSet1 As ZalbeNex.VIRMANIDataSet
    Friend WithEvents SqlDataAdapter1 As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents poreziprirez As System.Windows.Forms.CheckBox
    Friend WithEvents pozivizaduzenja As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlConnection2 As System.Data.SqlClient.SqlConnection
    Friend WithEvents UltraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' A standalone SqlCommand, not one of the four commands declared for SqlDataAdapter1.
    ''' </summary>
    Friend WithEvents S_OD_REKAP_ISPLATA As System.Data.SqlClient.SqlCommand
    Friend WithEvents DsTotaliUstanove1 As dsTotaliUstanove
    Friend WithEvents izvordokumenta As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rbtnIsplatiteljKorisnik As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnIsplatiteljRiznica As System.Windows.Forms.RadioButton
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents sifraobracuna As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents autoPozivPanel As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents autoPozivModulCombo As System.Windows.Forms.ComboBox
    Friend WithEvents autoPozivMjesecText As System.Windows.Forms.TextBox
    Friend WithEvents autoPozivOibText As System.Windows.Forms.TextBox
    Friend WithEvents applyPozivLink As System.Windows.Forms.LinkLabel

#End Region

End Class
