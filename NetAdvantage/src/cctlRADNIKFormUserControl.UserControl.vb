' Edits one employee (RADNIK) record: required-field checks, keyboard and focus helpers, data
' binding, confirmation of insert, update and delete, and lookup of the work municipality.
' ProvjeraObveznihPolja runs every field check and reports all failures together. Confirm then
' routes to the delete path or, if the validator has no errors, pushes pending control values into
' RADNIKController.RADNIKDataSet. Most handlers pass that shared data set to m_BaseMethods. Much
' of the code reads or writes RADNIK.Rows(0), so it assumes the table already holds the edited
' row.
Imports GarraBexComponents
Imports ValleVan.Resources.HelperResource
Imports ValleVan.Resources.FrameworkLibraryMessage
Imports ValleVan.Win.Helper
Imports ZalbeNex
Imports kcommon
Imports ZalbeNexReport
Imports System.ComponentModel

Partial Public Class cctlRADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

#Region " Provjera obveznih polja "
    ''' <summary>
    ''' Checks every required field, not just the first that fails, so each bad control gets an
    ''' erpGreska icon in one pass. Each control that passes has its old error cleared. Failures are
    ''' joined into ErrTot, one per line, each starting with a space. Returns False after showing
    ''' that list in a single message box, and True when nothing failed.
    ''' </summary>
    Public Function ProvjeraObveznihPolja() As Boolean
        ' kolicina is the OIB digit index and tezinskifaktor holds the current digit. checksum
        ' carries the running check value. validanip is the result of the OIB check.
        Dim kolicina, tezinskifaktor, checksum As Int16, validanip As Boolean, ErrMsg As String, ErrTot As String
        Dim oibtext As String
        ErrTot = ""
        ErrMsg = ""
        ' Each block uses Trim, so a field holding only spaces counts as empty.
        If Me.textIDRADNIK.Text.Trim = "" Then
            ErrMsg = "Šifra radnika - obvezno za unos"
            Me.erpGreska.SetError(Me.textIDRADNIK, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textIDRADNIK, "")
        End If
        If Me.textPREZIME.Text.Trim = "" Then
            ErrMsg = "Prezime - obvezno za unos"
            Me.erpGreska.SetError(Me.textPREZIME, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textPREZIME, "")
        End If
        If Me.textIME.Text.Trim = "" Then
            ErrMsg = "Ime - obvezno za unos"
            Me.erpGreska.SetError(Me.textIME, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textIME, "")
        End If
        If Me.textJMBG.Text.Trim = "" Then
            ErrMsg = "JMBG - obvezno za unos"
            Me.erpGreska.SetError(Me.textJMBG, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textJMBG, "")
        End If
        ' OIB is checked with the ISO 7064 MOD 11,10 scheme over its first ten digits. The
        ' eleventh digit must equal (11 - checksum) Mod 10.
        oibtext = Me.textOIB.Text.Trim
        ' The scheme starts with 10 as the running value.
        checksum = 10
        ' Any trimmed length other than 11 fails at once, with no digit checks.
        If oibtext.Length = 11 Then
            For kolicina = 0 To 9
                ' Val turns the character into its digit value, and the Int16 variable receives
                ' it.
                tezinskifaktor = Val(oibtext.Chars(kolicina))
                ' Example: start 10, digit 6 gives (6+10) Mod 10 = 6, then 6*2 Mod 11 = 1. Next
                ' digit 9 gives (9+1) Mod 10 = 0.
                checksum = ((tezinskifaktor + checksum) Mod 10)
                ' A zero sum becomes 10 before doubling. Continuing the example, 0 becomes 10,
                ' then 10*2 Mod 11 = 9.
                If checksum = 0 Then checksum = 10
                checksum = ((checksum * 2) Mod 11)
            Next
            tezinskifaktor = Val(oibtext.Chars(10))
            ' With a final checksum of 9, the eleventh digit must be (11-9) Mod 10 = 2. With a
            ' checksum of 1 it must be 0, because 10 Mod 10 = 0.
            If tezinskifaktor = ((11 - checksum) Mod 10) Then
                validanip = True
            Else
                validanip = False
            End If
        Else
            validanip = False
        End If
        ' OIB is only reported when something was typed. An empty OIB passes, while text made only
        ' of spaces has a length above zero but fails the 11-character test.
        If Me.textOIB.Text.Length > 0 And Not validanip Then
            If Me.textOIB.Text.Length > 0 Then
                ErrMsg = "OIB - pogrešan unos"
            Else
                ErrMsg = "OIB - obavezan za unos"
            End If
            Me.erpGreska.SetError(Me.textOIB, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textOIB, "")
        End If
        ' The date pickers are tested through their Text, so only a blank displayed value counts
        ' as missing.
        If Me.datePickerDATUMRODJENJA.Text.Trim = "" Then
            ErrMsg = "Datum rođenja - obvezno za unos"
            Me.erpGreska.SetError(Me.datePickerDATUMRODJENJA, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.datePickerDATUMRODJENJA, "")
        End If
        If Me.textSPOL.Text.Trim = "" Then
            ErrMsg = "Spol - obvezno za unos"
            Me.erpGreska.SetError(Me.textSPOL, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textSPOL, "")
        End If
        If Me.textulica.Text.Trim = "" Then
            ErrMsg = "Ulica - obvezno za unos"
            Me.erpGreska.SetError(Me.textulica, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textulica, "")
        End If
        If Me.textkucnibroj.Text.Trim = "" Then
            ErrMsg = "Kućni broj - obvezno za unos"
            Me.erpGreska.SetError(Me.textkucnibroj, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textkucnibroj, "")
        End If
        If Me.textmjesto.Text.Trim = "" Then
            ErrMsg = "Mjesto - obvezno za unos"
            Me.erpGreska.SetError(Me.textmjesto, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textmjesto, "")
        End If
        If Me.textOPCINARADAIDOPCINE.Text.Trim = "" Then
            ErrMsg = "Šifra općine rada - obvezno za unos"
            Me.erpGreska.SetError(Me.textOPCINARADAIDOPCINE, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textOPCINARADAIDOPCINE, "")
        End If
        If Me.textOPCINASTANOVANJAIDOPCINE.Text.Trim = "" Then
            ErrMsg = "Šifra općine stanovanja - obvezno za unos"
            Me.erpGreska.SetError(Me.textOPCINASTANOVANJAIDOPCINE, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textOPCINASTANOVANJAIDOPCINE, "")
        End If
        If Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Text.Trim = "" Then
            ErrMsg = "Šifra skupine poreza i doprinosa - obvezno za unos"
            Me.erpGreska.SetError(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, "")
        End If
        If Me.textIDBANKE.Text.Trim = "" Then
            ErrMsg = "Šifra banke - obvezno za unos"
            Me.erpGreska.SetError(Me.textIDBANKE, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textIDBANKE, "")
        End If
        If Me.textTEKUCI.Text.Trim = "" Then
            ErrMsg = "Tekući račun - obvezno za unos"
            Me.erpGreska.SetError(Me.textTEKUCI, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textTEKUCI, "")
        End If
        If Me.textSIFRAOPISAPLACANJANETO.Text.Trim = "" Then
            ErrMsg = "Šifra opisa plaćanja (iznos za isplatu) - obvezno za unos"
            Me.erpGreska.SetError(Me.textSIFRAOPISAPLACANJANETO, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textSIFRAOPISAPLACANJANETO, "")
        End If
        If Me.textOPISPLACANJANETO.Text.Trim = "" Then
            ErrMsg = "Opis plaćanja (iznos za isplatu) - obvezno za unos"
            Me.erpGreska.SetError(Me.textOPISPLACANJANETO, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textOPISPLACANJANETO, "")
        End If
        If Me.textTJEDNIFONDSATI.Text.Trim = "" Then
            ErrMsg = "Tjedni fond sati (za obračun) - obvezno za unos"
            Me.erpGreska.SetError(Me.textTJEDNIFONDSATI, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textTJEDNIFONDSATI, "")
        End If
        If Me.textKOEFICIJENT.Text.Trim = "" Then
            ErrMsg = "Koeficijent - obvezno za unos"
            Me.erpGreska.SetError(Me.textKOEFICIJENT, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textKOEFICIJENT, "")
        End If
        If Me.textPOSTOTAKOSLOBODJENJAODPOREZA.Text.Trim = "" Then
            ErrMsg = "Postotak oslobođenja od poreza (HRVI, ...) - obvezno za unos"
            Me.erpGreska.SetError(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, "")
        End If
        If Me.textIPIDENTIFIKATOR.Text.Trim = "" Then
            ErrMsg = "Identifikator IP obrasca - obvezno za unos"
            Me.erpGreska.SetError(Me.textIPIDENTIFIKATOR, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textIPIDENTIFIKATOR, "")
        End If
        If Me.textTJEDNIFONDSATISTAZ.Text.Trim = "" Then
            ErrMsg = "Tjedni fond sati (za izračun staža) - obvezno za unos"
            Me.erpGreska.SetError(Me.textTJEDNIFONDSATISTAZ, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textTJEDNIFONDSATISTAZ, "")
        End If
        If Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Text.Trim = "" Then
            ErrMsg = "Datum zadnjeg zaposlenja ili promjene fonda sati - obvezno za unos"
            Me.erpGreska.SetError(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        End If
        If Me.textGODINESTAZA.Text.Trim = "" Then
            ErrMsg = "Godine staža (do datuma) - obvezno za unos"
            Me.erpGreska.SetError(Me.textGODINESTAZA, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textGODINESTAZA, "")
        End If
        If Me.textMJESECISTAZA.Text.Trim = "" Then
            ErrMsg = "Mjeseci staža (do datuma) - obvezno za unos"
            Me.erpGreska.SetError(Me.textMJESECISTAZA, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textMJESECISTAZA, "")
        End If
        If Me.textDANISTAZA.Text.Trim = "" Then
            ErrMsg = "Dani staža (do datuma) - obvezno za unos"
            Me.erpGreska.SetError(Me.textDANISTAZA, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textDANISTAZA, "")
        End If
        If Me.textIDBENEFICIRANI.Text.Trim = "" Then
            ErrMsg = "Šifra beneficiranog radnog staža - obvezno za unos"
            Me.erpGreska.SetError(Me.textIDBENEFICIRANI, ErrMsg)
            If ErrTot <> "" Then ErrTot &= vbCrLf
            ErrTot &= " " & ErrMsg
        Else
            Me.erpGreska.SetError(Me.textIDBENEFICIRANI, "")
        End If
        ' Any collected message blocks saving. The caller must not continue when this returns
        ' False.
        If ErrTot <> "" Then
            MessageBox.Show("Prije spremanje ispravite podatke prema sljedeim uputama:" + vbCrLf + ErrTot, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function
#End Region

#Region " Pretvaraj enter u tab "
    ''' <summary>
    ''' When the Enter key goes down, sends a Tab keystroke so focus moves to the next control in
    ''' tab order. Other keys pass through unchanged.
    ''' </summary>
    Private Sub PretvoriEnterUTab(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
#End Region

#Region " Textbox while writing "
    ''' <summary>
    ''' Sends Tab no matter which event fired it, so the sending control gives up focus right away.
    ''' </summary>
    Private Sub ProslijediTabDalje(ByVal sender As Object, ByVal e As System.EventArgs)
        SendKeys.Send("{TAB}")
    End Sub
#End Region

#Region " Change Binding "
    ''' <summary>
    ''' Moves the binding of the designer data set's RADNIK table onto the controller's data set. It
    ''' also points errorProvider1 at that data set, so row and column errors stored there appear
    ''' next to the bound controls.
    ''' </summary>
    Public Sub ChangeBinding()
        Dim bm As BindingManagerBase
        ' The binding manager is looked up by the designer instance dsRADNIKDataSet1 and the table
        ' name. It must match the data source the controls were bound to.
        bm = Me.BindingContext.Item(Me.dsRADNIKDataSet1, "RADNIK")
        FormHelperClass.ChangeBinding(bm, RADNIKController.RADNIKDataSet)
        Me.errorProvider1.DataSource = RADNIKController.RADNIKDataSet
    End Sub
#End Region

#Region " Copy Rows From Keys "
    ''' <summary>
    ''' Loads the employee whose IDRADNIK is in the controller's KeysRow into a fresh data set. It
    ''' then has FormHelperClass copy those RADNIK rows into the controller's data set, which the
    ''' controls are bound to.
    ''' </summary>
    Private Sub CopyRowsFromKeys()
        Dim RADNIKDataSet As New RADNIKDataSet()
        DataAdapterFactory.GetRADNIKDataAdapter.Fill(RADNIKDataSet, CInt(RADNIKController.KeysRow("IDRADNIK")))
        FormHelperClass.CopyRows(RADNIKDataSet, RADNIKController.RADNIKDataSet, "RADNIK")
    End Sub
#End Region

#Region " Set Combo Box Column Properties "
    Private Sub SetComboBoxColumnProperties()

    End Sub
#End Region

#Region " Create Value List "
    ''' <summary>
    ''' Builds a grid value list that maps the Id column to the text of the Name column for each row
    ''' of the view. Nothing happens if a list with that name already exists, so calling it again
    ''' neither duplicates items nor refreshes them.
    ''' </summary>
    Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal valueListName As String, ByVal enumList As System.Data.DataView, ByVal Id As String, ByVal Name As String)
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            Dim objValueList As Infragistics.Win.ValueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            For Each rowview As DataRowView In enumList
                Dim row As DataRow = rowview.Row
                Dim vli As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
                ' DataValue keeps the raw column value, so it must match the type of the grid cell
                ' it translates.
                vli.DataValue = row(Id)
                vli.DisplayText = row(Name).ToString
                objValueList.ValueListItems.Add(vli)
            Next
        End If
    End Sub
#End Region
#Region "Update data"

    ''' <summary>
    ''' For an update, the only work here is committing pending edits into the data set.
    ''' </summary>
    Private Sub UpdateMethod()
        FirstLevelEndEdit()
    End Sub

    ''' <summary>
    ''' Calls Delete on each row of the controller's RADNIK table.
    ''' </summary>
    Private Sub DeleteMethod()
        For Each row As DataRow In RADNIKController.RADNIKDataSet.RADNIK.Rows
            row.Delete()
        Next

    End Sub

    ''' <summary>
    ''' Inserting needs the same commit of pending edits as updating.
    ''' </summary>
    Private Sub InsertMethod()
        FirstLevelEndEdit()
    End Sub

    ''' <summary>
    ''' First ends the current edit of the binding manager for each column that
    ''' AttributeEnabledEnumeratorCollection yields. Then it ends the edit on the table itself, so
    ''' values still held in controls reach the data rows.
    ''' </summary>
    Private Sub FirstLevelEndEdit()
        For Each column As String In New AttributeEnabledEnumeratorCollection(RADNIKController.RADNIKDataSet.RADNIK.Columns)
            Me.BindingContext.Item(RADNIKController.RADNIKDataSet, "RADNIK" & "." & column).EndCurrentEdit()
        Next
        Me.BindingContext.Item(RADNIKController.RADNIKDataSet, "RADNIK").EndCurrentEdit()
    End Sub


    ''' <summary>
    ''' Returns False only when an insert or update meets errors in errorProviderValidator1. Delete
    ''' skips that check, and a mode that is neither insert, update nor delete returns True without
    ''' changing anything.
    ''' </summary>
    Public Function Confirm() As Boolean
        ' Moving focus onto the panel makes the control being edited lose focus. Its Validating
        ' and Validated handlers therefore run before the error check below.
        Me.Form_Fill_Panel.Focus()
        If m_BaseMethods.IsDelete Then
            DeleteMethod()
        Else
            If errorProviderValidator1.HasErrors Then
                Return False
            End If
            If m_BaseMethods.IsUpdate Then
                UpdateMethod()
            ElseIf m_BaseMethods.IsInsert Then
                InsertMethod()
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' After an insert, switches the control to Update mode and makes the first RADNIK row the key
    ''' row. It then reapplies the form style and default values, so the next Confirm takes the
    ''' update path.
    ''' </summary>
    Public Sub ResumeBindingPostUpdate()
        ' Nothing changes unless the table holds a row and the mode is still Insert.
        If RADNIKController.RADNIKDataSet.RADNIK.Rows.Count > 0 AndAlso m_BaseMethods.IsInsert Then
            m_Mode = VallevanMode.Update
            m_BaseMethods.Mode = m_Mode
            m_KeysRow = RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
            m_BaseMethods.FormLoadStyle()
            m_BaseMethods.SetDefaultValues(RADNIKController.RADNIKDataSet)
        End If
    End Sub
#End Region

    Private Sub ShowMessage(ByVal msg As String)

        ' The caption is m_FrameworkDescription and the icon is informational.
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Runs the shared key check after the ID field validates, but only while inserting. In update
    ''' mode the key is not re-checked.
    ''' </summary>
    Private Sub KeyValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDRADNIK.Validated
        If m_BaseMethods.IsInsert() Then m_BaseMethods.KeyValidatedBase(RADNIKController.RADNIKDataSet)
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetNullItem.Click
        m_BaseMethods.SetNullItemClickBase(RADNIKController.RADNIKDataSet, sender)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, RADNIKController.RADNIKDataSet)
    End Sub

    ''' <summary>
    ''' One handler for the mouse entering any listed control. m_BaseMethods picks the tooltip text
    ''' from the sender and the data set.
    ''' </summary>
    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDRADNIK.MouseEnter, checkAKTIVAN.MouseEnter, textPREZIME.MouseEnter, textIME.MouseEnter, textJMBG.MouseEnter, _
            datePickerDATUMRODJENJA.MouseEnter, textSPOL.MouseEnter, textulica.MouseEnter, textkucnibroj.MouseEnter, textmjesto.MouseEnter, _
            textOPCINARADAIDOPCINE.MouseEnter, textOPCINASTANOVANJAIDOPCINE.MouseEnter, textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.MouseEnter, _
            textIDBANKE.MouseEnter, textTEKUCI.MouseEnter, checkZBIRNINETO.MouseEnter, textSIFRAOPISAPLACANJANETO.MouseEnter, textOPISPLACANJANETO.MouseEnter, _
            textTJEDNIFONDSATI.MouseEnter, textKOEFICIJENT.MouseEnter, textPOSTOTAKOSLOBODJENJAODPOREZA.MouseEnter, textIPIDENTIFIKATOR.MouseEnter, _
            checkUZIMAUOBZIROSNOVICEDOPRINOSA.MouseEnter, textTJEDNIFONDSATISTAZ.MouseEnter, datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.MouseEnter, _
            textGODINESTAZA.MouseEnter, textMJESECISTAZA.MouseEnter, textDANISTAZA.MouseEnter, textIDBENEFICIRANI.MouseEnter, _
            datePickerDATUMPRESTANKARADNOGODNOSA.MouseEnter, textBROJMIROVINSKOG.MouseEnter, textBROJZDRAVSTVENOG.MouseEnter, textMBO.MouseEnter, _
            textIDTITULA.MouseEnter, textIDORGDIO.MouseEnter, textIDRADNOMJESTO.MouseEnter, textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.MouseEnter, _
            textIDSTRUKA.MouseEnter, textIDBRACNOSTANJE.MouseEnter
        m_BaseMethods.MouseEnterTextBase(toolTip1, RADNIKController.RADNIKDataSet, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDRADNIK.Enter, textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Enter, _
            textIDBANKE.Enter, textTJEDNIFONDSATI.Enter, textKOEFICIJENT.Enter, textPOSTOTAKOSLOBODJENJAODPOREZA.Enter, textTJEDNIFONDSATISTAZ.Enter, _
            textGODINESTAZA.Enter, textMJESECISTAZA.Enter, textDANISTAZA.Enter, textIDTITULA.Enter, textIDORGDIO.Enter, textIDRADNOMJESTO.Enter, _
            textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Enter, textIDSTRUKA.Enter, textIDBRACNOSTANJE.Enter
        ' CType throws if the sender is not an UltraNumericEditor, so every control in this
        ' Handles list must be one.
        Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        ' Selecting the whole value lets typing replace the number instead of being inserted into
        ' it.
        numericEditor.SelectAll()
    End Sub

    Private Sub DataGridEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.DataGridEnterBase(RADNIKController.RADNIKDataSet)
    End Sub

    Private Sub CellChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.CellChangedBase(RADNIKController.RADNIKDataSet, sender)
    End Sub


#Region "OPCINARADA"
    ''' <summary>
    ''' After the prompt, the fields are filled from the controller's KeysRow, which must contain
    ''' IDOPCINE and NAZIVOPCINE columns.
    ''' </summary>
    Private Sub CallPromptOPCINAOPCINARADAIDOPCINE(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textOPCINARADAIDOPCINE.EditorButtonClick
        Dim result As DataRow = Nothing
        ' The empty filter passes no restriction to the selection.
        Dim strWhereClause As String = ""
        RADNIKController.SelectOPCINAOPCINARADAIDOPCINE(strWhereClause, result)
        Dim keyRow As DataRow = RADNIKController.KeysRow
        UpdateValuesOPCINAOPCINARADAIDOPCINE(keyRow)
    End Sub
    ''' <summary>
    ''' Opens the municipality form in Update mode on the municipality that row 0 currently names.
    ''' When the dialog closes, copies back the first municipality row the form holds.
    ''' </summary>
    Private Sub CallViewOPCINAOPCINARADAIDOPCINE(sender As Object, e As EventArgs)
        Dim frmOPCINA As New OPCINAForm
        frmOPCINA.OPCINAController = New OPCINAController
        frmOPCINA.OPCINAController.Mode = VallevanMode.Update
        Dim keyRowParent As DataRow = Nothing
        Dim keyRow As DataRow = RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
        Dim dsOPCINA As OPCINADataSet = New OPCINADataSet()
        Try
            ' Skips the lookup for DBNull. A code that is not found raises DataNotFoundException,
            ' which is ignored, leaving dsOPCINA empty.
            If keyRow("OPCINARADAIDOPCINE") IsNot DBNull.Value Then
                DataAdapterFactory.GetOPCINADataAdapter.Fill(dsOPCINA, CStr(keyRow("OPCINARADAIDOPCINE")))
            End If
        Catch ex As ValleVan.DataNotFoundException
        End Try
        If dsOPCINA.OPCINA.Rows.Count > 0 Then
            keyRowParent = dsOPCINA.OPCINA.Rows(0)
        End If
        ' With no match, KeysRow is Nothing when the dialog opens.
        frmOPCINA.OPCINAController.KeysRow = keyRowParent
        frmOPCINA.ShowDialog()
        If frmOPCINA.OPCINAController.OPCINADataSet.OPCINA.Rows.Count > 0 Then
            UpdateValuesOPCINAOPCINARADAIDOPCINE(frmOPCINA.OPCINAController.OPCINADataSet.OPCINA.Rows(0))
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        frmOPCINA.Dispose()
    End Sub

    ''' <summary>
    ''' Looks up the typed municipality code when the field is validated. A match fills in both ID
    ''' and name, while a blank or unknown code clears both fields. Validation is never cancelled,
    ''' so focus always leaves the field.
    ''' </summary>
    Private Sub CheckForeignKeyValueExistanceOPCINAOPCINARADAIDOPCINE(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles textOPCINARADAIDOPCINE.Validating
        Dim result As DataRow = Nothing
        Dim dsOPCINA As ZalbeNex.OPCINADataSet = New ZalbeNex.OPCINADataSet
        Try
            ' A blank code gets no lookup, so result stays Nothing and the fields are cleared.
            If Me.textOPCINARADAIDOPCINE.Text.Trim <> "" Then DataAdapterFactory.GetOPCINADataAdapter.Fill(dsOPCINA, Me.textOPCINARADAIDOPCINE.Text.Trim)
        Catch ex As ValleVan.DataNotFoundException
        End Try
        If dsOPCINA.OPCINA.Rows.Count > 0 Then result = dsOPCINA.OPCINA.Rows(0)
        UpdateValuesOPCINAOPCINARADAIDOPCINE(result)
    End Sub

    ''' <summary>
    ''' Writes the municipality ID and name both into RADNIK row 0 and through
    ''' m_BaseMethods.SetValue. It ends with EndEdit so the row commits its change. Nothing clears
    ''' both values.
    ''' </summary>
    Private Sub UpdateValuesOPCINAOPCINARADAIDOPCINE(ByVal result As DataRow)
        If result IsNot Nothing Then
            ' Row 0 must exist, because every branch writes to it.
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINARADAIDOPCINE") = result("IDOPCINE")
            m_BaseMethods.SetValue("OPCINARADAIDOPCINE", result("IDOPCINE").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINARADANAZIVOPCINE") = result("NAZIVOPCINE")
            m_BaseMethods.SetValue("OPCINARADANAZIVOPCINE", result("NAZIVOPCINE").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        Else
            ' Any exception while clearing is discarded, so EndEdit below still runs and the row
            ' leaves edit mode.
            Try
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINARADAIDOPCINE") = ""
                m_BaseMethods.SetValue("OPCINARADAIDOPCINE", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINARADANAZIVOPCINE") = ""
                m_BaseMethods.SetValue("OPCINARADANAZIVOPCINE", "")
            Catch ex As Exception
                'throw away
            End Try
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If
    End Sub
#End Region

End Class
