' Declares the fields of a partial Windows Forms form class: a few private state fields and a
' larger set of WithEvents controls and data objects. The controls include Infragistics tab pages,
' masked and numeric editors, a grid, combos and buttons, plus standard text boxes, check boxes,
' date pickers, group boxes and a timer. The data objects are two typed data sets, a data view, a
' SqlConnection, two SqlDataAdapters and standalone SqlCommands. Option Strict Off applies to this
' file only and permits late binding and implicit narrowing conversions in its code.
Option Strict Off
Option Explicit On

Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Private and declared without WithEvents, so no Handles clause can attach to this data set's
    ''' events. It is a separate field from RadnikDataSet1, which has the same type, and it stays
    ''' Nothing until some code assigns it.
    ''' </summary>
    Private dsradnik As ZalbeNex.RADNIKDataSet

    ''' <summary>
    ''' At class level, Dim declares a Private field; like the other Boolean fields here it starts
    ''' as False.
    ''' </summary>
    Dim m_ClosingForm As Boolean

    ''' <summary>
    ''' Both flags start as False and keep that value until code in the class sets them.
    ''' </summary>
    Private m_bDisablePosCHange As Boolean
    Private m_bEnableRefreshObracuna As Boolean
    ''' <summary>
    ''' A CurrencyManager tracks the current position in one bound list and raises position-change
    ''' events; this field is Nothing until assigned.
    ''' </summary>
    Private cm As CurrencyManager

    ''' <summary>
    ''' An IContainer disposes the components added to it when it is disposed itself; this field is
    ''' Nothing until assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these objects through Handles clauses. Assigning a new
    ''' object to such a field moves those handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' The masked editors limit typed input to their configured input masks.
    ''' </summary>
    Friend WithEvents mjesecobracuna As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents godinaobracuna As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents mjesecisplate As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents godinaisplate As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents tjednifondsati As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents mjesecnifondsati As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike dsradnik, this field is WithEvents, so its events can be bound with Handles clauses.
    ''' </summary>
    Friend WithEvents RadnikDataSet1 As ZalbeNex.RADNIKDataSet

    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A DataView exposes a filtered and sorted view of a single DataTable without copying its
    ''' rows.
    ''' </summary>
    Friend WithEvents DataView1 As System.Data.DataView
    ''' <summary>
    ''' An UltraCombo shows a drop-down grid of rows rather than a flat list.
    ''' </summary>
    Friend WithEvents ucboBrutoElementi As Infragistics.Win.UltraWinGrid.UltraCombo
    ''' <summary>
    ''' The numeric editors hold typed numeric values rather than free text.
    ''' </summary>
    Friend WithEvents unePostotak As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents uneIznosi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ucboNetoElementi As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage

    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents ubtnRadniciUObracunuResetiraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnBrutoElementiResetiraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnOlaksiceResetiraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnObustaveResetiraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnNetoElementiResetiraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnRadniciZaObracunResetiraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkNapuniNetoElemente As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents optPostotne As System.Windows.Forms.CheckBox
    Friend WithEvents optFiksne As System.Windows.Forms.CheckBox
    Friend WithEvents optKreditne As System.Windows.Forms.CheckBox
    Friend WithEvents ubtnRekapitulacija As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can access controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents infrTxtOpis As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents chkKrizniPorez As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A SqlDataAdapter's Fill opens the connection if it is closed and then restores the
    ''' connection to its earlier state. Update sends each changed row through the adapter's insert,
    ''' update or delete command according to the row's state.
    ''' </summary>
    Friend WithEvents daKrizniPorezStavke As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlConn As System.Data.SqlClient.SqlConnection
    Friend WithEvents daKrizniPorez As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' These commands are declared apart from the adapters' own command sets; this declaration
    ''' alone does not show which connection they use.
    ''' </summary>
    Friend WithEvents SqlCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlCommand4 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlSelectCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand3 As System.Data.SqlClient.SqlCommand
    ''' <summary>
    ''' Typed data set field, separate from the two RADNIKDataSet fields.
    ''' </summary>
    Friend WithEvents dsKrizniPorez As KrizniPorezDS
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value is always a DateTime and is never Nothing.
    ''' </summary>
    Friend WithEvents PocetakPeriodaDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ZavrsetakPeriodaDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These text boxes hold strings. Because Option Strict is Off, using Text directly in
    ''' arithmetic converts it implicitly, and that conversion throws InvalidCastException when the
    ''' text is not numeric.
    ''' </summary>
    Friend WithEvents yearOsnovicaText As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents yearOlaksiceText As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents yearNetoText As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents yearPrirezText As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents yearPorezText As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents yearOdbitakText As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents yearBrutoText As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents yearDoprinosiText As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Text boxes of the same kind as the ones above, so their Text is converted implicitly in the
    ''' same way.
    ''' </summary>
    Friend WithEvents yearObracunOsnovicaText As System.Windows.Forms.TextBox
    Friend WithEvents yearObracunOlaksiceText As System.Windows.Forms.TextBox
    Friend WithEvents yearObracunNetoText As System.Windows.Forms.TextBox
    Friend WithEvents yearObracunPrirezText As System.Windows.Forms.TextBox
    Friend WithEvents yearObracunPorezText As System.Windows.Forms.TextBox
    Friend WithEvents yearObracunOdbitakText As System.Windows.Forms.TextBox
    Friend WithEvents yearDiffNetoText As System.Windows.Forms.TextBox
    Friend WithEvents yearDiffPrirezText As System.Windows.Forms.TextBox
    Friend WithEvents yearDiffPorezText As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents unesiUObracunButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Same string-only Text holders; the implicit-conversion rule for the text boxes above applies
    ''' to these too.
    ''' </summary>
    Friend WithEvents opcinaTotalText As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents opcinaTotalPrirezText As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ispravakPrirezText As System.Windows.Forms.TextBox
    Friend WithEvents ispravakPorezText As System.Windows.Forms.TextBox
    Friend WithEvents ispravakNetoText As System.Windows.Forms.TextBox
    Friend WithEvents unesiIspravkeButton As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents opcinaLabel As System.Windows.Forms.Label
    Friend WithEvents mjeseciLabel As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cancelButtonBtn As System.Windows.Forms.Button
    ''' <summary>
    ''' A Panel hides or shows all of its child controls together through its own Visible property.
    ''' </summary>
    Friend WithEvents obracunPorezaWarningPanel As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents forceButton As System.Windows.Forms.Button
    ''' <summary>
    ''' These check boxes expose their state as the Checked Boolean; CheckedChanged fires only when
    ''' that value changes.
    ''' </summary>
    Friend WithEvents allowAddChk As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents zasticeniIznosText As System.Windows.Forms.TextBox
    Friend WithEvents chkVolonterskiRad As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents chkVolonterskiRadRadnik As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Declared WithEvents like the other buttons, so its Click can be bound with a Handles clause.
    ''' </summary>
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
End Class
