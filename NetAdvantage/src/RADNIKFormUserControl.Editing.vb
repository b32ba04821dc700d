' Edits a RADNIK record on a user control. ProvjeraObveznihPolja checks the required fields, marks
' each empty one with an error icon and shows all problems in one message. Confirm chooses delete,
' update or insert from the mode held by m_BaseMethods; update and insert end pending binding
' edits. ChangeBinding points the error provider and the four detail grids at
' RADNIKController.RADNIKDataSet, which every other method also reads and changes. After a save,
' ResumeBindingPostUpdate moves an inserted record into update mode. The OPCINARADAIDOPCINE code
' has three ways in (prompt, detail view and validation), and each one ends by passing a row to
' UpdateValuesOPCINAOPCINARADAIDOPCINE.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports Microsoft.ApplicationBlocks.Data
Imports Vallevan
Imports Infragistics.Win
Imports ZalbeNex

Partial Public Class RADNIKFormUserControl
  Inherits System.Windows.Forms.UserControl

#Region " Validator Logic "

  ''' <summary>
  ''' Runs every check before it decides anything, so all empty controls get their error icon at
  ''' once, not only the first one found. A control counts as empty when its Text, after trimming,
  ''' has no characters, so text made only of spaces fails the check. Returns False once the summary
  ''' message has been shown, which lets the caller stop the save.
  ''' </summary>
  Public Function ProvjeraObveznihPolja() As Boolean
    ' errorCollection builds up the bulleted summary, and errorCurrent holds the message of the
    ' check now running. For example, if only the surname and the first name are empty, the
    ' summary becomes "· Prezime - obvezno za unos", a NewLine, then "· Ime - obvezno za unos".
    Dim errorCollection As String = ""
    Dim errorCurrent As String = ""

    If Me.textIDRADNIK.Text.Trim() = "" Then
      errorCurrent = "Šifra radnika - obvezno za unos"
      erpGreska.SetError(Me.textIDRADNIK, errorCurrent)
      ' A NewLine goes in only before the second and later entries, so the summary never begins
      ' with a blank line.
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      ' Clearing the error when the field is filled removes an icon left from an earlier failed
      ' check. Without this, a corrected field would still show as wrong.
      erpGreska.SetError(Me.textIDRADNIK, "")
    End If
    If Me.textPREZIME.Text.Trim() = "" Then
      errorCurrent = "Prezime - obvezno za unos"
      erpGreska.SetError(Me.textPREZIME, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textPREZIME, "")
    End If
    If Me.textIME.Text.Trim() = "" Then
      errorCurrent = "Ime - obvezno za unos"
      erpGreska.SetError(Me.textIME, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textIME, "")
    End If
    If Me.textJMBG.Text.Trim() = "" Then
      errorCurrent = "JMBG - obvezno za unos"
      erpGreska.SetError(Me.textJMBG, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textJMBG, "")
    End If
    ' A date picker is checked through its displayed Text, not a date value, so it fails only when
    ' it displays no text.
    If Me.datePickerDATUMRODJENJA.Text.Trim() = "" Then
      errorCurrent = "Datum rođenja - obvezno za unos"
      erpGreska.SetError(Me.datePickerDATUMRODJENJA, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.datePickerDATUMRODJENJA, "")
    End If
    If Me.textSPOL.Text.Trim() = "" Then
      errorCurrent = "Spol - obvezno za unos"
      erpGreska.SetError(Me.textSPOL, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textSPOL, "")
    End If
    If Me.textulica.Text.Trim() = "" Then
      errorCurrent = "Ulica - obvezno za unos"
      erpGreska.SetError(Me.textulica, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textulica, "")
    End If
    If Me.textmjesto.Text.Trim() = "" Then
      errorCurrent = "Mjesto - obvezno za unos"
      erpGreska.SetError(Me.textmjesto, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textmjesto, "")
    End If
    If Me.textkucnibroj.Text.Trim() = "" Then
      errorCurrent = "Kućni broj - obvezno za unos"
      erpGreska.SetError(Me.textkucnibroj, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textkucnibroj, "")
    End If
    If Me.textOPCINARADAIDOPCINE.Text.Trim() = "" Then
      errorCurrent = "Šifra općine rada - obvezno za unos"
      erpGreska.SetError(Me.textOPCINARADAIDOPCINE, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textOPCINARADAIDOPCINE, "")
    End If
    If Me.textOPCINASTANOVANJAIDOPCINE.Text.Trim() = "" Then
      errorCurrent = "Šifra općine stanovanja - obvezno za unos"
      erpGreska.SetError(Me.textOPCINASTANOVANJAIDOPCINE, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textOPCINASTANOVANJAIDOPCINE, "")
    End If
    If Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Text.Trim() = "" Then
      errorCurrent = "Šifra skupine poreza i doprinosa - obvezno za unos"
      erpGreska.SetError(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, "")
    End If
    If Me.textIDBANKE.Text.Trim() = "" Then
      errorCurrent = "Šifra banke - obvezno za unos"
      erpGreska.SetError(Me.textIDBANKE, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textIDBANKE, "")
    End If
    If Me.textTEKUCI.Text.Trim() = "" Then
      errorCurrent = "Tekući račun - obvezno za unos"
      erpGreska.SetError(Me.textTEKUCI, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textTEKUCI, "")
    End If
    If Me.textSIFRAOPISAPLACANJANETO.Text.Trim() = "" Then
      errorCurrent = "Šifra opisa plaćanja (iznos za isplatu) - obvezno za unos"
      erpGreska.SetError(Me.textSIFRAOPISAPLACANJANETO, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textSIFRAOPISAPLACANJANETO, "")
    End If
    If Me.textOPISPLACANJANETO.Text.Trim() = "" Then
      errorCurrent = "Opis plaćanja (iznos za isplatu) - obvezno za unos"
      erpGreska.SetError(Me.textOPISPLACANJANETO, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textOPISPLACANJANETO, "")
    End If
    If Me.textTJEDNIFONDSATI.Text.Trim() = "" Then
      errorCurrent = "Tjedni fond sati (za obračun) - obvezno za unos"
      erpGreska.SetError(Me.textTJEDNIFONDSATI, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textTJEDNIFONDSATI, "")
    End If
    If Me.textKOEFICIJENT.Text.Trim() = "" Then
      errorCurrent = "Koeficijent - obvezno za unos"
      erpGreska.SetError(Me.textKOEFICIJENT, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textKOEFICIJENT, "")
    End If
    If Me.textPOSTOTAKOSLOBODJENJAODPOREZA.Text.Trim() = "" Then
      errorCurrent = "Postotak oslobođenja od poreza (HRVI, ...) - obvezno za unos"
      erpGreska.SetError(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, "")
    End If
    If Me.textIPIDENTIFIKATOR.Text.Trim() = "" Then
      errorCurrent = "Identifikator IP obrasca - obvezno za unos"
      erpGreska.SetError(Me.textIPIDENTIFIKATOR, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textIPIDENTIFIKATOR, "")
    End If
    If Me.textTJEDNIFONDSATISTAZ.Text.Trim() = "" Then
      errorCurrent = "Tjedni fond sati (za izračun staža) - obvezno za unos"
      erpGreska.SetError(Me.textTJEDNIFONDSATISTAZ, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textTJEDNIFONDSATISTAZ, "")
    End If
    If Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Text.Trim() = "" Then
      errorCurrent = "Datum zadnjeg zaposlenja ili promjene fonda sati - obvezno za unos"
      erpGreska.SetError(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
    End If
    If Me.textGODINESTAZA.Text.Trim() = "" Then
      errorCurrent = "Godine staža (do datuma) - obvezno za unos"
      erpGreska.SetError(Me.textGODINESTAZA, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textGODINESTAZA, "")
    End If
    If Me.textMJESECISTAZA.Text.Trim() = "" Then
      errorCurrent = "Mjeseci staža (do datuma) - obvezno za unos"
      erpGreska.SetError(Me.textMJESECISTAZA, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textMJESECISTAZA, "")
    End If
    If Me.textDANISTAZA.Text.Trim() = "" Then
      errorCurrent = "Dani staža (do datuma) - obvezno za unos"
      erpGreska.SetError(Me.textDANISTAZA, errorCurrent)
      If errorCollection <> "" Then errorCollection += System.Environment.NewLine
      errorCollection += "· " + errorCurrent
    Else
      erpGreska.SetError(Me.textDANISTAZA, "")
    End If
    ' One message box lists every entry. The caption and the leading text are fixed, and the
    ' bulleted lines follow after a line break.
    If errorCollection <> "" Then
      MessageBox.Show("Prije spremanje ispravite podatke prema sljedeim uputama:" & vbCrLf + errorCollection, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Return False
    End If
    Return True
  End Function

#End Region

#Region " Enter Changes Tab "

  ''' <summary>
  ''' Used as a KeyDown-style handler. Enter is replaced by a Tab keystroke, so focus moves to the
  ''' next control in tab order. Every other key passes through unchanged.
  ''' </summary>
  Private Sub PretvoriEnterUTab(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    If e.KeyCode = Keys.Enter Then
      System.Windows.Forms.SendKeys.Send("{TAB}")
    End If
  End Sub

  ''' <summary>
  ''' Sends Tab without any condition, so whatever raises this event moves focus straight on to the
  ''' next control.
  ''' </summary>
  Private Sub ProslijediTabDalje(ByVal sender As System.Object, ByVal e As System.EventArgs)
    System.Windows.Forms.SendKeys.Send("{TAB}")
  End Sub

#End Region

  ''' <summary>
  ''' The RADNIK binding manager of dsRADNIKDataSet1 and the controller's dataset go to
  ''' FormHelperClass.ChangeBinding. The error provider and all four grids are then set to that same
  ''' controller dataset, so the controls edit the rows that Confirm, DeleteMethod and
  ''' ResumeBindingPostUpdate work on.
  ''' </summary>
  Public Sub ChangeBinding()
    Dim bindingCM As BindingManagerBase
    bindingCM = Me.BindingContext(Me.dsRADNIKDataSet1, "RADNIK")
    FormHelperClass.ChangeBinding(bindingCM, RADNIKController.RADNIKDataSet)
    errorProvider1.DataSource = RADNIKController.RADNIKDataSet
    grdLevelRADNIK1.DataSource = Me.RADNIKController.RADNIKDataSet
    grdLevelRADNIK2.DataSource = Me.RADNIKController.RADNIKDataSet
    grdLevelRADNIK3.DataSource = Me.RADNIKController.RADNIKDataSet
    grdLevelRADNIK4.DataSource = Me.RADNIKController.RADNIKDataSet
  End Sub

#Region " Copy Key Rows "

  ''' <summary>
  ''' Loads a fresh RADNIKDataSet by the controller key, then copies its RADNIK rows into the
  ''' controller's dataset. KeysRow must hold an IDRADNIK value that converts to Integer; if it is
  ''' DBNull, CType throws before anything is loaded.
  ''' </summary>
  Private Sub CopyRowsFromKeys()
    Dim copyDataSet As New RADNIKDataSet
    DataAdapterFactory.GetRADNIKDataAdapter.Fill(copyDataSet, CType(Me.RADNIKController.KeysRow("IDRADNIK"), Integer))
    FormHelperClass.CopyRows(copyDataSet, Me.RADNIKController.RADNIKDataSet, "RADNIK")
  End Sub

#End Region

#Region "SetComboBoxColumnProperties"

  ''' <summary>
  ''' Turns one lookup column in each grid band into an edit-button column. The button shows only
  ''' when a cell of that column is active. Each Tag is a prefix followed by the column's own key,
  ''' for example "VALUTE" &amp; "IDVALUTA". The bands and columns are found by name, so if a name
  ''' is missing from a grid's layout, the lookup fails.
  ''' </summary>
  Private Sub SetComboBoxColumnProperties()

    Dim uColELEMENTZADUZENJEIDELEMENT As UltraWinGrid.UltraGridColumn = grdLevelRADNIK1.DisplayLayout.Bands("RADNIK1").Columns("ELEMENTZADUZENJEIDELEMENT")
    uColELEMENTZADUZENJEIDELEMENT.Tag = "ELEMENTELEMENTZADUZENJEIDELEMENT"
    uColELEMENTZADUZENJEIDELEMENT.Style = Global.Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
    uColELEMENTZADUZENJEIDELEMENT.ButtonDisplayStyle = Global.Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    '-------------------------------------------------------

    Dim uColZADOBUSTAVAIDOBUSTAVA As UltraWinGrid.UltraGridColumn = grdLevelRADNIK2.DisplayLayout.Bands("RADNIK2").Columns("ZADOBUSTAVAIDOBUSTAVA")
    uColZADOBUSTAVAIDOBUSTAVA.Tag = "OBUSTAVAZADOBUSTAVAIDOBUSTAVA"
    uColZADOBUSTAVAIDOBUSTAVA.Style = Global.Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
    uColZADOBUSTAVAIDOBUSTAVA.ButtonDisplayStyle = Global.Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    '-------------------------------------------------------

    Dim uColIDVALUTA As UltraWinGrid.UltraGridColumn = grdLevelRADNIK2.DisplayLayout.Bands("RADNIK2").Columns("IDVALUTA")
    uColIDVALUTA.Tag = "VALUTEIDVALUTA"
    uColIDVALUTA.Style = Global.Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
    uColIDVALUTA.ButtonDisplayStyle = Global.Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    '-------------------------------------------------------

    Dim uColOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK As UltraWinGrid.UltraGridColumn = grdLevelRADNIK3.DisplayLayout.Bands("RADNIK3").Columns("OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK")
    uColOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.Tag = "OSOBNIODBITAKOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK"
    uColOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.Style = Global.Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
    uColOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.ButtonDisplayStyle = Global.Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    '-------------------------------------------------------

    Dim uColZADOLAKSICEIDOLAKSICE As UltraWinGrid.UltraGridColumn = grdLevelRADNIK4.DisplayLayout.Bands("RADNIK4").Columns("ZADOLAKSICEIDOLAKSICE")
    uColZADOLAKSICEIDOLAKSICE.Tag = "OLAKSICEZADOLAKSICEIDOLAKSICE"
    uColZADOLAKSICEIDOLAKSICE.Style = Global.Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
    uColZADOLAKSICEIDOLAKSICE.ButtonDisplayStyle = Global.Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    '-------------------------------------------------------

  End Sub

#End Region

#Region "Create grid value lists"

  ''' <summary>
  ''' Builds a named value list once per grid layout. If a list with that name already exists, the
  ''' call does nothing, so calling it again never duplicates items. Each row in the DataView
  ''' becomes one item, in the view's order and filtered as the view is. The Id column gives the
  ''' stored value and the Name column gives the shown text. For example, a row with Id 3 and Name
  ''' "X" makes cells holding 3 display "X". An empty view still adds an empty list.
  ''' </summary>
  Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraWinGrid.UltraGrid, ByVal valueListName As String, ByVal enumList As DataView, ByVal Id As String, ByVal Name As String)
    If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
      Dim valueList As Infragistics.Win.ValueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
      For Each rowView As DataRowView In enumList
        Dim row As DataRow = rowView.Row
        Dim aValueListItem As New Infragistics.Win.ValueListItem
        aValueListItem.DataValue = row.Item(Id)
        aValueListItem.DisplayText = row.Item(Name).ToString
        valueList.ValueListItems.Add(aValueListItem)
      Next
    End If
  End Sub

#End Region

#Region " Lowest Level Methods "

#Region " Update Method"
  ''' <summary>
  ''' Update and insert do the same thing here: both only push pending control edits into the RADNIK
  ''' row through FirstLevelEndEdit.
  ''' </summary>
  Private Sub UpdateMethod()
    ' Ends editing datasource's rows
    ' For the master table only one last edit need to be called
    ' For detail tables, control can be only on last level
    FirstLevelEndEdit()

  End Sub
#End Region

#Region " Delete Method "
  ''' <summary>
  ''' Calls DataRow.Delete on each RADNIK row in the controller dataset. A row loaded from the
  ''' database stays in the table with Deleted state until the dataset is saved.
  ''' </summary>
  Private Sub DeleteMethod()
    For Each dataRow As DataRow In Me.RADNIKController.RADNIKDataSet.RADNIK.Rows

      dataRow.Delete()

    Next

  End Sub
#End Region

#Region " Insert Method "
  ''' <summary>
  ''' Same as UpdateMethod: only the master level needs its edits ended, so a new row gets its typed
  ''' values before saving.
  ''' </summary>
  Private Sub InsertMethod()
    ' Ends editing datasource's rows
    ' For the master table only one last edit need to be called
    ' For detail tables, control can be only on last level
    FirstLevelEndEdit()
  End Sub
#End Region

#End Region

#Region " Last Level Edit Methods "

  ''' <summary>
  ''' Each string from AttributeEnabledEnumeratorCollection is used as a member name under RADNIK.
  ''' Ending the edit on each "RADNIK.&lt;name&gt;" binding manager pushes values still held in
  ''' bound controls into the DataRow. The final call on "RADNIK" itself then ends the row edit, so
  ''' the whole row is committed after the single fields.
  ''' </summary>
  Private Sub FirstLevelEndEdit()
    For Each bind As String In New AttributeEnabledEnumeratorCollection(Me.RADNIKController.RADNIKDataSet.RADNIK.Columns)
      Me.BindingContext(Me.RADNIKController.RADNIKDataSet, "RADNIK" & "." & bind).EndCurrentEdit()
    Next
    Me.BindingContext(Me.RADNIKController.RADNIKDataSet, "RADNIK").EndCurrentEdit()

  End Sub


#End Region

#Region "Confirm"
  ''' <summary>
  ''' Moving focus to Form_Fill_Panel makes the control being edited lose focus, so its Validating
  ''' and Validated handlers run before the mode is checked. Delete is tested first, so a delete
  ''' goes ahead even while errorProviderValidator1 reports errors. Those errors block only update
  ''' and insert. If no mode matches, the method returns True and does nothing.
  ''' </summary>
  Public Function Confirm() As Boolean
    Form_Fill_Panel.Focus()
    If m_BaseMethods.IsDelete Then
      DeleteMethod()
    ElseIf Me.errorProviderValidator1.HasErrors Then
      Return False
    ElseIf m_BaseMethods.IsUpdate Then
      UpdateMethod()
    ElseIf m_BaseMethods.IsInsert Then
      InsertMethod()
    End If
    Return True
  End Function
#End Region

#Region "Resume Binding Post Update"
  ''' <summary>
  ''' Runs only when the RADNIK table has at least one row and the control is in insert mode. The
  ''' mode becomes Update both locally and in m_BaseMethods, and the first row becomes the keys row.
  ''' The load style and default values are then applied again, so later Confirm calls take the
  ''' update branch for the record just inserted.
  ''' </summary>
  Public Sub ResumeBindingPostUpdate()
    If Me.RADNIKController.RADNIKDataSet.RADNIK.Rows.Count > 0 Then
      If m_BaseMethods.IsInsert Then
        m_Mode = VallevanMode.Update
        m_BaseMethods.Mode = m_Mode
        m_KeysRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
        m_BaseMethods.FormLoadStyle()
        m_BaseMethods.SetDefaultValues(Me.RADNIKController.RADNIKDataSet)
      End If
    End If
  End Sub
#End Region

#Region "ShowMessage"
  ''' <summary>
  ''' Information box whose caption is m_FrameworkDescription.
  ''' </summary>
  Private Sub ShowMessage(ByVal msg As String)
    MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub
#End Region

#Region " Control Events "

  ''' <summary>
  ''' The key is passed to KeyValidatedBase only while inserting. In update or delete mode, leaving
  ''' textIDRADNIK does nothing here.
  ''' </summary>
  Private Sub KeyValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDRADNIK.Validated
    If m_BaseMethods.IsInsert Then
      m_BaseMethods.KeyValidatedBase(Me.RADNIKController.RADNIKDataSet)
    End If

  End Sub

  ''' <summary>
  ''' sender is the clicked menu item; the base method gets it along with the dataset.
  ''' </summary>
  Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetNullItem.Click
    m_BaseMethods.SetNullItemClickBase(Me.RADNIKController.RADNIKDataSet, sender)
  End Sub

  ''' <summary>
  ''' The menu and the dataset go to the base method just before the context menu shows.
  ''' </summary>
  Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup

    m_BaseMethods.ContextMenu1PopupBase(contextMenu1, Me.RADNIKController.RADNIKDataSet)
  End Sub

  ''' <summary>
  ''' One handler covers MouseEnter for all listed controls. sender tells MouseEnterTextBase which
  ''' control toolTip1 should describe.
  ''' </summary>
  Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDRADNIK.MouseEnter, checkAKTIVAN.MouseEnter, textPREZIME.MouseEnter, textIME.MouseEnter, textJMBG.MouseEnter, datePickerDATUMRODJENJA.MouseEnter, textSPOL.MouseEnter, textulica.MouseEnter, textmjesto.MouseEnter, textkucnibroj.MouseEnter, textOPCINARADAIDOPCINE.MouseEnter, textOPCINASTANOVANJAIDOPCINE.MouseEnter, textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.MouseEnter, textIDBANKE.MouseEnter, textTEKUCI.MouseEnter, checkZBIRNINETO.MouseEnter, textSIFRAOPISAPLACANJANETO.MouseEnter, textOPISPLACANJANETO.MouseEnter, textTJEDNIFONDSATI.MouseEnter, textKOEFICIJENT.MouseEnter, textPOSTOTAKOSLOBODJENJAODPOREZA.MouseEnter, textIPIDENTIFIKATOR.MouseEnter, checkUZIMAUOBZIROSNOVICEDOPRINOSA.MouseEnter, textTJEDNIFONDSATISTAZ.MouseEnter, datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.MouseEnter, textGODINESTAZA.MouseEnter, textMJESECISTAZA.MouseEnter, textDANISTAZA.MouseEnter, textIDBENEFICIRANI.MouseEnter, datePickerDATUMPRESTANKARADNOGODNOSA.MouseEnter, textBROJMIROVINSKOG.MouseEnter, textBROJZDRAVSTVENOG.MouseEnter, textMBO.MouseEnter, textIDTITULA.MouseEnter, textIDRADNOMJESTO.MouseEnter, textIDSTRUCNASPREMA.MouseEnter, textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.MouseEnter, textIDSTRUKA.MouseEnter, textIDBRACNOSTANJE.MouseEnter, textIDORGDIO.MouseEnter

    m_BaseMethods.MouseEnterTextBase(toolTip1, Me.RADNIKController.RADNIKDataSet, sender)
  End Sub

  ''' <summary>
  ''' sender is assigned to an UltraNumericEditor without a check, which Option Strict Off allows.
  ''' Every control in the Handles list must therefore be that type, or the conversion fails at run
  ''' time. SelectAll means typing replaces the whole current value.
  ''' </summary>
  Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDRADNIK.Enter, textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Enter, textIDBANKE.Enter, textTJEDNIFONDSATI.Enter, textKOEFICIJENT.Enter, textPOSTOTAKOSLOBODJENJAODPOREZA.Enter, textTJEDNIFONDSATISTAZ.Enter, textGODINESTAZA.Enter, textMJESECISTAZA.Enter, textDANISTAZA.Enter, textIDTITULA.Enter, textIDRADNOMJESTO.Enter, textIDSTRUCNASPREMA.Enter, textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Enter, textIDSTRUKA.Enter, textIDBRACNOSTANJE.Enter, textIDORGDIO.Enter
    Dim en As Infragistics.Win.UltraWinEditors.UltraNumericEditor = sender
    en.SelectAll()
  End Sub

  ''' <summary>
  ''' Any of the four grids gaining focus leads to the same base call with the shared dataset.
  ''' </summary>
  Private Sub DataGridEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdLevelRADNIK1.Enter, grdLevelRADNIK2.Enter, grdLevelRADNIK3.Enter, grdLevelRADNIK4.Enter
    m_BaseMethods.DataGridEnterBase(Me.RADNIKController.RADNIKDataSet)
  End Sub

  ''' <summary>
  ''' Fires on cell activation in any grid. sender identifies the grid for CellChangedBase.
  ''' </summary>
  Private Sub CellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdLevelRADNIK1.AfterCellActivate, grdLevelRADNIK2.AfterCellActivate, grdLevelRADNIK3.AfterCellActivate, grdLevelRADNIK4.AfterCellActivate

    m_BaseMethods.CellChangedBase(Me.RADNIKController.RADNIKDataSet, sender)
  End Sub
#End Region

#Region " Prompts and Views "

#Region " Prompts "
  ''' <summary>
  ''' Opens the lookup with an empty filter and no key row. The chosen row is then read from the
  ''' controller's KeysRow, not from the local variables passed in, and goes to
  ''' UpdateValuesOPCINAOPCINARADAIDOPCINE.
  ''' </summary>
  Private Sub CallPromptOPCINAOPCINARADAIDOPCINE(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textOPCINARADAIDOPCINE.EditorButtonClick

    Dim keysRow As DataRow = Nothing
    Dim filter As String = ""


    Me.RADNIKController.SelectOPCINAOPCINARADAIDOPCINE(filter, keysRow)

    'data returned by the prompt form
    Dim promptRow As DataRow = Me.RADNIKController.KeysRow

    UpdateValuesOPCINAOPCINARADAIDOPCINE(promptRow)
  End Sub

#End Region

#Region " Views "
  ''' <summary>
  ''' Opens OPCINAForm in Update mode on the record named by OPCINARADAIDOPCINE of the first RADNIK
  ''' row, so at least one RADNIK row must exist. When the value is DBNull, or the lookup raises
  ''' DataNotFoundException, the detail dataset stays empty and the form gets Nothing as its keys
  ''' row. After the dialog closes, the first row of the form's own dataset, if it has one, is
  ''' written back. The form is then disposed.
  ''' </summary>
  Private Sub CallViewOPCINAOPCINARADAIDOPCINE(ByVal sender As Object, ByVal e As EventArgs)
    Dim ofrmDetail As New OPCINAForm
    ofrmDetail.OPCINAController = New OPCINAController
    ofrmDetail.OPCINAController.Mode = VallevanMode.Update
    Dim detailKeysRow As DataRow = Nothing
    Dim tableMasterRow As DataRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
    Dim detailDataSet As New OPCINADataSet

    Try
      ' Filling only for a non-null value keeps CStr away from DBNull.
      If Not tableMasterRow("OPCINARADAIDOPCINE") Is DBNull.Value Then
        DataAdapterFactory.GetOPCINADataAdapter.Fill(detailDataSet, CStr(tableMasterRow("OPCINARADAIDOPCINE")))
      End If
    Catch ex As DataNotFoundException
    End Try

    If detailDataSet.OPCINA.Rows.Count > 0 Then detailKeysRow = detailDataSet.OPCINA.Rows(0)
    ofrmDetail.OPCINAController.KeysRow = detailKeysRow
    ofrmDetail.ShowDialog()

    ' Reads the detail form's dataset after ShowDialog returns, so the row includes whatever was
    ' changed in the dialog.
    If ofrmDetail.OPCINAController.OPCINADataSet.OPCINA.Rows.Count > 0 Then UpdateValuesOPCINAOPCINARADAIDOPCINE(CType(ofrmDetail.OPCINAController.OPCINADataSet.OPCINA.Rows(0), DataRow))
    ofrmDetail.Dispose()

  End Sub
#End Region


#End Region

#Region "Check for Foreign Key Value Existence"

  ''' <summary>
  ''' Looks up the trimmed text as an OPCINA key while the field is being validated. Empty text or
  ''' an unknown key leaves promptRow as Nothing, and UpdateValuesOPCINAOPCINARADAIDOPCINE is called
  ''' with Nothing. e.Cancel is never set here, so this handler never keeps focus in the field.
  ''' </summary>
  Private Sub CheckForeignKeyValueExistanceOPCINAOPCINARADAIDOPCINE(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textOPCINARADAIDOPCINE.Validating
    If m_BaseMethods.IsDelete Then Exit Sub ' in a delete the row is gone, or marked deleted if the delete was refused

    Dim Data As OPCINADataSet
    Dim promptRow As DataRow = Nothing

    Data = New OPCINADataSet

    Try
      If Not Me.textOPCINARADAIDOPCINE.Text.Trim() = "" Then
        DataAdapterFactory.GetOPCINADataAdapter.Fill(Data, Me.textOPCINARADAIDOPCINE.Text.Trim())
      End If
    Catch exc As DataNotFoundException
    End Try

    ' Only the first matching row is used.
    If Data.OPCINA.Rows.Count > 0 Then promptRow = Data.OPCINA.Rows(0)

    UpdateValuesOPCINAOPCINARADAIDOPCINE(promptRow)

  End Sub
#End Region


End Class
