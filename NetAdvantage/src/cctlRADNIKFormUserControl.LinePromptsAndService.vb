Imports ValleVan.Windows.Forms
Imports VGHelper.FindFormFactory
Imports VallevanWinControls.FindForms
Imports VallevanWinControls.cctlFindMultiUserControl
Imports ValleVan.Framework
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.ValueList
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinEditors
Imports ValleVan.Windows.DataBinding
Imports VGHelper

Partial Public Class cctlRADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Opens the vocation record for the current employee in a modal edit form, then copies its ID
    ''' and name back onto the employee row.
    ''' </summary>
    Private Sub CallViewSTRUKAIDSTRUKA(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New STRUKAForm

        'create a new controller and set it to the form which
        'this control is being used on
        frm.STRUKAController = New STRUKAController
        'change the mode of the controller (normally the mode is 'Add'
        'which tells to the controller that a new record is being added)
        frm.STRUKAController.Mode = Global.Vallevan.VallevanMode.Update

        'open the details form as a modal dialog in 'Update' mode
        Dim selectedRow As DataRow = Nothing
        ' Assumes the employee table already holds its row at index 0; every lookup on this screen
        ' reads and writes that single row.
        Dim masterRow As DataRow = RADNIKController.RADNIKDataSet.RADNIK.Rows(0)

        Dim tmp As New ZalbeNex.STRUKADataSet
        'try to get the record whose view is being requested
        'it should exist !!! no need to load it, it is in the database already
        Try
            ' With no vocation set, nothing is loaded and the form opens with a KeysRow of
            ' Nothing.
            If Not masterRow("IDSTRUKA") Is DBNull.Value Then
                ZalbeNex.DataAdapterFactory.GetSTRUKADataAdapter.Fill(tmp, masterRow("IDSTRUKA"))
            End If
        Catch exc As Global.ValleVan.DataNotFoundException
        End Try
        If tmp.STRUKA.Rows.Count > 0 Then
            selectedRow = tmp.STRUKA.Rows(0)
        End If

        frm.STRUKAController.KeysRow = selectedRow
        frm.ShowDialog()

        ' Runs however the dialog was closed, so any change made in the detail form is reflected
        ' on this screen.
        If frm.STRUKAController.STRUKADataSet.STRUKA.Rows.Count > 0 Then
            'forward the found record to the find form if found in the dataset
            UpdateValuesSTRUKAIDSTRUKA(frm.STRUKAController.STRUKADataSet.STRUKA.Rows(0))
        End If
    End Sub


    ''' <summary>
    ''' Runs when the vocation code field is being validated. e.Cancel is never set, so focus always
    ''' moves on; an empty or unknown code clears both the ID and the name instead.
    ''' </summary>
    Private Sub CheckForeignKeyValueExistanceSTRUKAIDSTRUKA(ByVal sender As System.Object, ByVal e As CancelEventArgs) Handles textIDSTRUKA.Validating

        Dim selectedRow As DataRow = Nothing

        Dim tmp As New ZalbeNex.STRUKADataSet

        Try
            ' Blank text skips the lookup, and the empty result then clears the fields.
            If textIDSTRUKA.Text.Trim <> "" Then
                ZalbeNex.DataAdapterFactory.GetSTRUKADataAdapter.Fill(tmp, CInt(textIDSTRUKA.Text.Trim))
            End If
        Catch exc As Global.ValleVan.DataNotFoundException
        Catch exc As InvalidCastException
        End Try
        If tmp.STRUKA.Rows.Count > 0 Then
            selectedRow = tmp.STRUKA.Rows(0)
        End If
        UpdateValuesSTRUKAIDSTRUKA(selectedRow)
    End Sub

    ''' <summary>
    ''' Keeps the data row and the bound controls in step. The column and its control are both
    ''' written, and EndEdit commits the row so bindings see the new values. Passing Nothing clears
    ''' the ID and the name.
    ''' </summary>
    Private Sub UpdateValuesSTRUKAIDSTRUKA(ByVal result As DataRow)
        If Not result Is Nothing Then
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDSTRUKA") = result("IDSTRUKA")
            m_BaseMethods.SetValue("IDSTRUKA", result("IDSTRUKA").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVSTRUKA") = result("NAZIVSTRUKA")
            m_BaseMethods.SetValue("NAZIVSTRUKA", result("NAZIVSTRUKA").ToString)
            ' Without EndEdit the row would stay in edit mode and bound controls could keep
            ' showing the old values.
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        Else
            ' Clearing is best effort: a failed assignment is only logged.
            Try
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDSTRUKA") = DBNull.Value
                m_BaseMethods.SetValue("IDSTRUKA", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVSTRUKA") = ""
                m_BaseMethods.SetValue("NAZIVSTRUKA", "")
            Catch ex As Exception
                Debug.WriteLine(ex.ToString)
            End Try
            ' Commits the row even when clearing failed, so the row never stays in edit mode.
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If
    End Sub


    Private Sub CallPromptBRACNOSTANJEIDBRACNOSTANJE(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDBRACNOSTANJE.EditorButtonClick
        Dim rowsCount As String = ""
        'Open prompt form and get the KeysRow (the values of the primary keys of the selected record).
        'If user canceled the selection the KeysRow will be Nothing.
        Dim selectedRow As DataRow = Nothing
        ' The pick result is read from KeysRow, not from selectedRow. A cancelled pick leaves it
        ' Nothing, and that clears the current marital status.
        RADNIKController.SelectBRACNOSTANJEIDBRACNOSTANJE(rowsCount, selectedRow)
        Dim tmp As DataRow = RADNIKController.KeysRow
        'Update the state.
        UpdateValuesBRACNOSTANJEIDBRACNOSTANJE(tmp)
    End Sub

    Private Sub CallViewBRACNOSTANJEIDBRACNOSTANJE(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New BRACNOSTANJEForm

        'create a new controller and set it to the form which
        'this control is being used on
        frm.BRACNOSTANJEController = New BRACNOSTANJEController
        'change the mode of the controller (normally the mode is 'Add'
        'which tells to the controller that a new record is being added)
        frm.BRACNOSTANJEController.Mode = Global.Vallevan.VallevanMode.Update

        'open the details form as a modal dialog in 'Update' mode
        Dim selectedRow As DataRow = Nothing
        Dim masterRow As DataRow = RADNIKController.RADNIKDataSet.RADNIK.Rows(0)

        Dim tmp As New ZalbeNex.BRACNOSTANJEDataSet
        'try to get the record whose view is being requested
        'it should exist !!! no need to load it, it is in the database already
        Try
            If Not masterRow("IDBRACNOSTANJE") Is DBNull.Value Then
                ZalbeNex.DataAdapterFactory.GetBRACNOSTANJEDataAdapter.Fill(tmp, masterRow("IDBRACNOSTANJE"))
            End If
        Catch exc As Global.ValleVan.DataNotFoundException
        End Try
        If tmp.BRACNOSTANJE.Rows.Count > 0 Then
            selectedRow = tmp.BRACNOSTANJE.Rows(0)
        End If

        frm.BRACNOSTANJEController.KeysRow = selectedRow
        frm.ShowDialog()

        If frm.BRACNOSTANJEController.BRACNOSTANJEDataSet.BRACNOSTANJE.Rows.Count > 0 Then
            'forward the found record to the find form if found in the dataset
            UpdateValuesBRACNOSTANJEIDBRACNOSTANJE(frm.BRACNOSTANJEController.BRACNOSTANJEDataSet.BRACNOSTANJE.Rows(0))
        End If
    End Sub


    Private Sub CheckForeignKeyValueExistanceBRACNOSTANJEIDBRACNOSTANJE(ByVal sender As System.Object, ByVal e As CancelEventArgs) Handles textIDBRACNOSTANJE.Validating
        Dim selectedRow As DataRow = Nothing

        'Try to get the record with the ID specified by the current value
        'of ID FK field
        Dim tmp As New ZalbeNex.BRACNOSTANJEDataSet

        Try
            If textIDBRACNOSTANJE.Text.Trim <> "" Then
                ZalbeNex.DataAdapterFactory.GetBRACNOSTANJEDataAdapter.Fill(tmp, CInt(textIDBRACNOSTANJE.Text.Trim))
            End If
        Catch exc As Global.ValleVan.DataNotFoundException
        Catch exc As InvalidCastException
        End Try
        If tmp.BRACNOSTANJE.Rows.Count > 0 Then
            selectedRow = tmp.BRACNOSTANJE.Rows(0)
        End If
        UpdateValuesBRACNOSTANJEIDBRACNOSTANJE(selectedRow)
    End Sub

    Private Sub UpdateValuesBRACNOSTANJEIDBRACNOSTANJE(ByVal result As DataRow)
        If Not result Is Nothing Then
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDBRACNOSTANJE") = result("IDBRACNOSTANJE")
            m_BaseMethods.SetValue("IDBRACNOSTANJE", result("IDBRACNOSTANJE").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVBRACNOSTANJE") = result("NAZIVBRACNOSTANJE")
            m_BaseMethods.SetValue("NAZIVBRACNOSTANJE", result("NAZIVBRACNOSTANJE").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        Else
            Try
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDBRACNOSTANJE") = DBNull.Value
                m_BaseMethods.SetValue("IDBRACNOSTANJE", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVBRACNOSTANJE") = ""
                m_BaseMethods.SetValue("NAZIVBRACNOSTANJE", "")
            Catch ex As Exception
                Debug.WriteLine(ex.ToString)
            End Try
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If
    End Sub


    ''' <summary>
    ''' Opens a pick list only for editable columns. The column's Tag decides which list, so these
    ''' strings must match the tags set on the grid columns exactly.
    ''' </summary>
    Private Sub dg_ClickCellButton(ByVal sender As Object, ByVal e As CellEventArgs)
        Dim cell As UltraGridCell = e.Cell
        Dim cellcolumn As UltraGridColumn = cell.Column

        If cellcolumn.CellActivation <> Activation.AllowEdit Then
            Exit Sub
        End If

        Dim columnTagValue As String = CType(cellcolumn.Tag, String)

        If columnTagValue = "ELEMENTELEMENTZADUZENJEIDELEMENT" Then
            CallPromptInLinesELEMENTELEMENTZADUZENJEIDELEMENT(sender, e)
        ElseIf columnTagValue = "OSOBNIODBITAKOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK" Then
            CallPromptInLinesOSOBNIODBITAKOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK(sender, e)
        ElseIf columnTagValue = "OLAKSICEZADOLAKSICEIDOLAKSICE" Then
            CallPromptInLinesOLAKSICEZADOLAKSICEIDOLAKSICE(sender, e)
        End If
    End Sub


    Private Sub CallPromptInLinesELEMENTELEMENTZADUZENJEIDELEMENT(ByVal sender As Object, ByVal e As CellEventArgs)
        ' Writes straight into the DataRow behind the grid row, not through the cells.
        Dim currentRow As DataRow = CType(e.Cell.Row.ListObject, DataRowView).Row
        'Naci SEARCH ID ELEMENT
        RADNIKController.SelectELEMENTELEMENTZADUZENJEIDELEMENT("", Nothing)
        Dim tmp As DataRow = RADNIKController.KeysRow
        ' A cancelled pick leaves the line unchanged.
        If Not tmp Is Nothing Then
            currentRow("ELEMENTZADUZENJEIDELEMENT") = tmp("IDELEMENT")
            currentRow("ELEMENTZADUZENJENAZIVELEMENT") = tmp("NAZIVELEMENT")

            'Update drugih polja koji nisu visible
            currentRow("ELEMENTZADUZENJEIDVRSTAELEMENTA") = tmp("IDVRSTAELEMENTA")
            currentRow("ELEMENTZADUZENJEIDOSNOVAOSIGURANJA") = tmp("IDOSNOVAOSIGURANJA")

            ' Copies the value just written to the row into the clicked cell itself, so the cell
            ' shows the same value as its row.
            e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row(e.Cell.Column.Key)
        End If
    End Sub


    Private Sub CallPromptInLinesOSOBNIODBITAKOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK(ByVal sender As Object, ByVal e As CellEventArgs)
        Dim currentRow As DataRow = CType(e.Cell.Row.ListObject, DataRowView).Row
        'Naci SEARCH ID OSOBNIODBITAK
        RADNIKController.SelectOSOBNIODBITAKOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK("", Nothing)
        Dim tmp As DataRow = RADNIKController.KeysRow
        If Not tmp Is Nothing Then
            currentRow("OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK") = tmp("IDOSOBNIODBITAK")
            currentRow("NAZIVOSOBNIODBITAK") = tmp("NAZIVOSOBNIODBITAK")

            'Update drugih polja koji nisu visible
            currentRow("FAKTOROSOBNOGODBITKA") = tmp("FAKTOROSOBNOGODBITKA")

            e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row(e.Cell.Column.Key)
        End If
    End Sub


    Private Sub CallPromptInLinesOLAKSICEZADOLAKSICEIDOLAKSICE(ByVal sender As Object, ByVal e As CellEventArgs)
        Dim currentRow As DataRow = CType(e.Cell.Row.ListObject, DataRowView).Row
        'Naci SEARCH ID OLAKSICE
        RADNIKController.SelectOLAKSICEZADOLAKSICEIDOLAKSICE("", Nothing)

        Dim tmp As DataRow = RADNIKController.KeysRow
        If Not tmp Is Nothing Then
            currentRow("ZADOLAKSICEIDOLAKSICE") = tmp("IDOLAKSICE")
            currentRow("ZADOLAKSICENAZIVOLAKSICE") = tmp("NAZIVOLAKSICE")

            'Update drugih polja koji nisu visible
            currentRow("ZADOLAKSICEIZNOSOLAKSICE") = tmp("IZNOSOLAKSICE")
            currentRow("ZADOLAKSICEIDGRUPEOLAKSICA") = tmp("IDGRUPEOLAKSICA")

            e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row(e.Cell.Column.Key)
        End If
    End Sub

#Region "TabOrder"


    Private Sub textIPIDENTIFIKATOR_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textIPIDENTIFIKATOR.KeyPress
        ' ControlChars.Cr is the Enter key. Pressing Enter in the last field of a tab moves to the next
        ' tab, and tab 2 leads back to tab 0.
        If e.KeyChar = ControlChars.Cr Then
            Me.UltraTabControl1.SelectedTab = Me.UltraTabControl1.Tabs(1)
        End If
    End Sub


    Private Sub datePickerDATUMPRESTANKARADNOGODNOSA_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles datePickerDATUMPRESTANKARADNOGODNOSA.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Me.UltraTabControl1.SelectedTab = Me.UltraTabControl1.Tabs(2)
        End If
    End Sub


    Private Sub textIDBRACNOSTANJE_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textIDBRACNOSTANJE.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Me.UltraTabControl1.SelectedTab = Me.UltraTabControl1.Tabs(0)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Fills the read-only total-service fields from the prior service entered, the date of the
    ''' last employment, the weekly hours and today's date. The constants 40 and 1D are passed
    ''' through to UkupanRadniStaz as they stand. Sender and e are unused, so the method can be
    ''' called with Nothing.
    ''' </summary>
    Private Sub IzracunajDanasnjiRadniStaz(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim GodineSTAZDANAS As Integer = 0
        Dim MjeseciSTAZDANAS As Integer = 0
        Dim DaniSTAZDANAS As Integer = 0
        ' Without a valid date the three totals stay 0 and the fields show 0.
        If IsDate(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Value) Then
            VGHelper.VGOD.UkupanRadniStaz(VGHelper.DBFunkcije.N20(Me.textGODINESTAZA.Value), VGHelper.DBFunkcije.N20(Me.textMJESECISTAZA.Value), VGHelper.DBFunkcije.N20(Me.textDANISTAZA.Value), Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Value, Today, VGHelper.DBFunkcije.N20(Me.textTJEDNIFONDSATISTAZ.Value), _
                        40, 1D, GodineSTAZDANAS, MjeseciSTAZDANAS, DaniSTAZDANAS)
        End If
        ' Always overwrites the three fields, so they never keep a result from an earlier
        ' calculation.
        Me.textRADNISTAZDANASGODINA.Value = GodineSTAZDANAS
        Me.textRADNISTAZDANASMJESECI.Value = MjeseciSTAZDANAS
        Me.textRADNISTAZDANASDANA.Value = DaniSTAZDANAS
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        ' The result depends on Today, so it is recalculated every time the service tab (index 1)
        ' is opened.
        If e.Tab.Index = 1 Then 'Cim klikne na tab Radni staz
            IzracunajDanasnjiRadniStaz(Nothing, Nothing)
        End If
    End Sub


    ''' <summary>
    ''' Same rule as the other code fields: a blank or unknown qualification code clears the
    ''' qualification instead of blocking focus.
    ''' </summary>
    Private Sub textIDSTRUCNASPREMA_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textIDSTRUCNASPREMA.Validating

        Dim selectedRow As DataRow = Nothing

        Dim tmp As New ZalbeNex.STRUCNASPREMADataSet

        Try
            If textIDSTRUCNASPREMA.Text.Trim <> "" Then
                ZalbeNex.DataAdapterFactory.GetSTRUCNASPREMADataAdapter.Fill(tmp, CInt(textIDSTRUCNASPREMA.Text.Trim))
            End If
        Catch exc As Global.ValleVan.DataNotFoundException
        Catch exc As InvalidCastException
        End Try
        If tmp.STRUCNASPREMA.Rows.Count > 0 Then
            selectedRow = tmp.STRUCNASPREMA.Rows(0)
        End If
        UpdateValuesSTRUCNASPREMAIDSTRUCNASPREMA(selectedRow)

    End Sub


    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub textRADNISTAZDANASGODINA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textRADNISTAZDANASGODINA.ValueChanged

    End Sub

    Private Sub textGODINESTAZA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textGODINESTAZA.ValueChanged

    End Sub

End Class
