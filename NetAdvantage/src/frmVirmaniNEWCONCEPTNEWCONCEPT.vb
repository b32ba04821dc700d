' Partial class that declares this form's construction, disposal and the fields it works with:
' Infragistics grid, date, combo, numeric and text editors, check boxes and radio buttons, plus
' ZalbeNex data adapters and data sets, a SQL connection and SQL commands. The constructor calls
' InitializeComponent, which builds and wires the controls held in the WithEvents fields, while
' Dispose releases the designer's component container.
Partial Public Class frmVirmaniNEWCONCEPTNEWCONCEPT
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        ' The base Form must be constructed first; VB then runs the field initializers below that
        ' use New, so they exist before InitializeComponent.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call (disposing True), not when
        ' called from a finalizer, where other managed objects may already be gone.
        If disposing Then
            ' The container may never have been created, so it is checked for Nothing before
            ' disposal.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the base Form always frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Private, unlike the Friend controls, so only this class can reach the grid, though
    ''' WithEvents still lets its methods handle the grid's events.
    ''' </summary>
    Private WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DATUMPREDAJE As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents DATUMIZVRSENJA As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    ''' <summary>
    ''' Fields declared with New get a fresh object per form instance, built during construction.
    ''' </summary>
    Dim daobracun As New ZalbeNex.OBRACUNDataAdapter
    Private WithEvents VirmaniDataSet1 As ZalbeNex.VIRMANIDataSet
    Dim dsobracun As New ZalbeNex.OBRACUNDataSet

    Dim davirmani As New ZalbeNex.VIRMANIDataAdapter
    Friend WithEvents SqlDataAdapter1 As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Declared without New, so it stays Nothing until something assigns it.
    ''' </summary>
    Dim conf As ZalbeNex.Configuration
    ''' <summary>
    ''' Created with no connection string and no command text.
    ''' </summary>
    Dim cnn As New SqlClient.SqlConnection
    Dim com As New SqlClient.SqlCommand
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
    Friend WithEvents UltraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents S_OD_REKAP_ISPLATA As System.Data.SqlClient.SqlCommand
    Friend WithEvents DsTotaliUstanove1 As dsTotaliUstanove
    Dim odabrani As String = ""
    Friend WithEvents izvordokumenta As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rbtnIsplatiteljKorisnik As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnIsplatiteljRiznica As System.Windows.Forms.RadioButton
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents sifraobracuna As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraExplorerBarContainerControl2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor4 As Infragistics.Win.UltraWinEditors.UltraTextEditor

#End Region

End Class
