' Lets the user pick one payroll element and remove it from every worker ticked in the calling
' payroll form's grid. On load the element list is filled for the element kind in _vrsta, and
' typing a code shows the element's name beside the combo. F3 or the "brisi" tool runs Brisi: it
' checks that a code was entered, then deletes matching rows from the caller's OBRACUN2 table
' through its default view. Escape or the "zatvori" tool closes the form with a Cancel result.
Imports GarraBexComponents
Imports ValleVanLibrary
Imports ValleVan.Win.Helper
Imports ValleVan.Win.Validate
Imports VGHelper

Partial Public Class frmObracunElementGrupnoBrisi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Element kind used both to fill the element list (converted with CInt) and to choose the
    ''' "neto" or "bruto" wording in the validation message.
    ''' </summary>
    Public _vrsta As String
    ''' <summary>
    ''' Owner of the grid and data set that Brisi changes; it must be set before deleting.
    ''' </summary>
    Public _CallerForm As frmObracun
    Public _CallerFormdd As frmObracunDD

#Region "Form Events"

    Private Sub frmObracunElementGrupnoBrisi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        NapuniElemente()

        ucboSifra.Select()

    End Sub


    Private Sub NapuniElemente()

        ' The list is cleared and refilled so elements added from the selection dialog also
        ' appear.
        Dim tableAdapter As New ZalbeNex.ELEMENTDataAdapter()

        ElementDataSet1.Clear()
        tableAdapter.FillByIDVRSTAELEMENTA(Me.ElementDataSet1, CInt(_vrsta))

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Only key-down messages are checked, so Escape is caught before the focused control
        ' handles it.
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.Escape
                    ' Zatvori always returns True, so Escape always cancels and closes.
                    If Me.Zatvori Then
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                        Me.Close()
                        Return True
                    End If
            End Select
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

    End Function 'ProcessCmdKey 


    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode
            Case Keys.F3
                If e.Modifiers = Keys.None Then
                    If Me.Brisi Then
                        Me.Close()
                    End If
                End If
            Case Keys.Escape

        End Select

    End Sub


    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "brisi"
                If Not Brisi() Then
                    Return
                End If
            Case "zatvori"
                If Not Zatvori() Then
                    Return
                End If
        End Select

        Me.Close()

    End Sub

#End Region

#Region "Form Functions"

    Private Function Brisi() As Boolean

        Try
            ' The Tab moves focus off the current editor; any exception from SendKeys is ignored.
            SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try

        ' The combo is locked while deleting and unlocked only if validation fails.
        ucboSifra.Enabled = False

        If Not ProvjeraPrijeSpremanja() Then
            ucboSifra.Enabled = True
            Return False
        End If

        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        'delete radnike u gridu obračuna

        Dim i As Integer
        Dim imebrisano As String
        Dim ime As String
        ' The filter on the shared default view is changed for each ticked worker, so the original
        ' filter is saved and put back after the loop.
        Dim stariFilter As String = _CallerForm.ObracunDataSet1.OBRACUN2.DefaultView.RowFilter

        For i = 0 To (_CallerForm.UltraGrid2.Rows.Count - 1)
            If _CallerForm.UltraGrid2.Rows(i).Cells("oznacen").Value = True Then
                Dim view As DataView
                view = _CallerForm.ObracunDataSet1.OBRACUN2.DefaultView
                ' Example: worker 15 and element 102 give the filter "IDRADNIK = 15 AND IDELEMENT
                ' = 102"; only the first matching row is deleted.
                view.RowFilter = "IDRADNIK = " & _CallerForm.UltraGrid2.Rows(i).Cells("IDRADNIK").Value & " AND IDELEMENT = " & ucboSifra.Value
                If view.Count > 0 Then
                    ime = view.Item(0)("IDRADNIK").ToString
                    view.Item(0).Delete()
                End If
            End If
            Application.DoEvents()
            ' Builds a comma-separated list of worker ids, e.g. "15, 22"; it only decides which
            ' message is shown.
            If imebrisano <> "" Then imebrisano &= ", "
            imebrisano &= ime
        Next

        _CallerForm.ObracunDataSet1.OBRACUN2.DefaultView.RowFilter = stariFilter

        Application.DoEvents()

        Me.Cursor = Cursors.Default

        ' An empty list means no ticked worker had the element.
        If imebrisano = "" Then
            MessageBox.Show("Element nije pronađen ni na jednom označenom radniku!", "Briši element", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            MessageBox.Show("Element je uspješno izbrisan za radnike na kojima je pronađen!", "Briši element", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Function

    Private Function ProvjeraPrijeSpremanja() As Boolean

        If ucboSifra.Text.Trim = "" Then
            ' The first toolbar tool is made inactive before the warning appears.
            ultraToolbarsManager1.Toolbars(0).Tools(0).IsActiveTool = False
            Dim strMsg As String
            ' The text starts with a line break that Trim removes before display.
            strMsg += vbCrLf & "- polje 'šifra " & IIf(_vrsta = TipElementaObracuna.Neto, "neto", "bruto") & " elementa' je obvezno za unos"
            MessageBox.Show(strMsg.Trim, "Briši element", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function


    Private Function Zatvori() As Boolean

        Return True

    End Function


    Private Sub ucboSifra_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucboSifra.TextChanged

        Dim elementPronadjen As Boolean
        Dim foundRows As System.Data.DataRow()

        If ucboSifra.Text.Trim <> "" Then
            ' A lookup runs only when the text is an integer; otherwise foundRows stays Nothing
            ' and the name label is cleared.
            If DBFunkcije.IsInteger(ucboSifra.Text.Trim) Then
                foundRows = Me.ElementDataSet1.tableELEMENT.Select("IDELEMENT = " & DBFunkcije.N20(DBFunkcije.IzvuciSamoBrojke(ucboSifra.Text.Trim, True)))
            End If
        End If

        If Not foundRows Is Nothing AndAlso foundRows.Length > 0 Then
            lblNaziv.Text = foundRows(0).Item("NAZIVELEMENT")
            elementPronadjen = True
        End If

        If Not elementPronadjen Then
            lblNaziv.Text = ""
        End If

    End Sub

#End Region

#Region "Osiguraj aktivnost toolbara"

    Private Sub SelectELEMENT()

        ' Opens the element browser in row-selection mode. Adding new elements is allowed there,
        ' which is why the list is refilled after it closes.
        Dim _ELEMENTWorkWith As New NetAdvantage.ELEMENTWorkWith
        Dim _WorkWithController As New NetAdvantage.WorkWithController


        _ELEMENTWorkWith.WorkWithController = _WorkWithController
        _ELEMENTWorkWith.WorkWithController.SelectRow = True
        _ELEMENTWorkWith.WorkWithController.AddTasks = True

        _ELEMENTWorkWith.ShowDialog()

        NapuniElemente()

        ' KeysRow is Nothing when nothing was chosen, and the combo then keeps its value.
        If _ELEMENTWorkWith.WorkWithController.KeysRow IsNot Nothing Then
            ucboSifra.Value = _ELEMENTWorkWith.WorkWithController.KeysRow("IDELEMENT")
        End If

        _ELEMENTWorkWith.Dispose()

    End Sub


    Private Sub ucboSifra_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ucboSifra.EditorButtonClick
        SelectELEMENT()

    End Sub


    Private Sub ucboSifra_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucboSifra.GotFocus
        ' The dropdown opens each time the combo gets focus.
        ucboSifra.ToggleDropdown()
    End Sub


    Private Sub SelektirajPolje_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectAll()
    End Sub


    Private Sub PretvoriEnterUTab_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Enter is turned into Tab so it moves to the next field.
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")
        Else
            Return
        End If
    End Sub


    Private Sub ucboSifra_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ucboSifra.KeyPress
        ' Enter commits the code with a Tab, then makes the toolbar the main menu bar and sends
        ' F10 so the keyboard moves to the toolbar, where the delete tool can be chosen.
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")
            Application.DoEvents()
            ultraToolbarsManager1.Toolbars(0).IsMainMenuBar = True
            Application.DoEvents()
            SendKeys.Send("{F10}")
        Else
            Return
        End If
    End Sub

#End Region

End Class
