' Form for entering or editing one pay element of an employee, bound to the single row _drv that
' the calling form supplies. On load it fills ElementDataSet1 with the elements of kind _vrsta and
' binds the code, name, hours, rate, percentage and amount controls to that row. Choosing a code
' copies the element's name and percentage into the row, and leaving hours, rate or percentage
' recomputes the amount. Saving ends the row edit and asks the calling form to store its grids.
' Cancelling or any close rolls back the row and the caller's net or gross table.
Imports Infragistics.Win.UltraWinToolbars
Imports VGHelper.DBFunkcije
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinEditors

Public Class frmRadnikElementUnos

    Public _vrsta As String 'sadrži 1 (netoelementi) ili 2 =bruto elementi
    ''' <summary>
    ''' Not read anywhere in this form.
    ''' </summary>
    Public _dv As DataView
    ''' <summary>
    ''' The row being edited; it must be set before Load, because every binding and all of Spremi
    ''' and Zatvori use it.
    ''' </summary>
    Public _drv As DataRowView
    ''' <summary>
    ''' Provides SpremiDonjeGridove for saving and dvNeto/dvBruto for rolling back.
    ''' </summary>
    Public _CallerForm As NetAdvantage.cfrmRADNIKWorkWith  'sadrži referencu na formu koja je ovo dijete
    ''' <summary>
    ''' Code value captured on entering the code box, so Validating can skip a lookup when the code
    ''' is unchanged and GotFocus knows the row had no code yet.
    ''' </summary>
    Private _sSifra As String = ""

    Private Sub frmRadnikElementUnos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        NapuniElemente()

        ucboSifra.DataBindings.Add("Text", _drv, "ELEMENTZADUZENJEIDELEMENT")
        lblNaziv.DataBindings.Add("Text", _drv, "ELEMENTZADUZENJENAZIVELEMENT")

        unueBrojSati.DataBindings.Add("Value", _drv, "ZADSATI")
        unueSatnica.DataBindings.Add("Value", _drv, "ZADSATNICA")
        unuePostotak.DataBindings.Add("Value", _drv, "ZADPOSTOTAK")
        unueIznos.DataBindings.Add("Value", _drv, "ZADIZNOS")

        'postavka tipki
        AddHandler ucboSifra.KeyPress, AddressOf PretvoriEnterUTab_KeyPress
        AddHandler unueBrojSati.KeyPress, AddressOf PretvoriEnterUTab_KeyPress
        AddHandler unueSatnica.KeyPress, AddressOf PretvoriEnterUTab_KeyPress
        AddHandler unuePostotak.KeyPress, AddressOf PretvoriEnterUTab_KeyPress
        '======================

        AddHandler unueBrojSati.GotFocus, AddressOf SelektirajPolje_GotFocus
        AddHandler unueSatnica.GotFocus, AddressOf SelektirajPolje_GotFocus
        AddHandler unuePostotak.GotFocus, AddressOf SelektirajPolje_GotFocus
        AddHandler unueIznos.GotFocus, AddressOf SelektirajPolje_GotFocus

        AddHandler unueBrojSati.Validating, AddressOf AzurirajIznose
        AddHandler unueSatnica.Validating, AddressOf AzurirajIznose
        AddHandler unuePostotak.Validating, AddressOf AzurirajIznose

        AddHandler unueBrojSati.Enter, AddressOf PrijeAzuriranjaIznosa
        AddHandler unueSatnica.Enter, AddressOf PrijeAzuriranjaIznosa
        AddHandler unuePostotak.Enter, AddressOf PrijeAzuriranjaIznosa

        ucboSifra.Select()

    End Sub

    ''' <summary>
    ''' Reloads only the elements of kind _vrsta; the code lookup in ucboSifra_Validating searches
    ''' this list.
    ''' </summary>
    Private Sub NapuniElemente()
        Dim ta As New ZalbeNex.ELEMENTDataAdapter
        ElementDataSet1.Clear()
        ta.FillByIDVRSTAELEMENTA(ElementDataSet1, _vrsta)

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Reacts only to key-down messages: F3 saves and closes, Escape rolls back and closes. A
        ' failed save falls through to the default key handling.
        If ((msg.Msg = Win32.WM_KEYDOWN) Or (msg.Msg = Win32.WM_SYSKEYDOWN)) Then

            Select Case keyData
                Case Keys.F3
                    If Spremi() Then
                        Me.Close()
                        Return True
                    End If
                Case Keys.Escape
                    If Zatvori() Then
                        Me.Close()
                        Return True
                    End If
            End Select

            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick

        ' A failed save or close leaves the form open. Any other tool key falls through to
        ' Me.Close, which also triggers Zatvori through the Closing handler.
        Select Case e.Tool.Key
            Case "spremi"
                If Not Spremi() Then
                    Exit Sub
                End If
            Case "zatvori"
                If Not Zatvori() Then
                    Exit Sub
                End If
        End Select

        Me.Close()
    End Sub

    Private Function Spremi() As Boolean

        ' Moving focus away from and back to controls raises the pending Validating handlers and
        ' pushes typed values into _drv. DoEvents lets those focus events run before the checks
        ' below read the row.
        unueIznos.Focus()
        System.Windows.Forms.Application.DoEvents()
        'sintetički pozovi edit
        btnFocus.Focus()
        System.Windows.Forms.Application.DoEvents()
        unueIznos.Focus()
        System.Windows.Forms.Application.DoEvents()
        '=======
        If Not ProvjeraPrijeSpremanja() Then
            Return False
        End If

        Try
            ' Commits the bound values to the row before the calling form saves its grids; a false
            ' result from the caller is reported as a duplicate element code.
            _drv.EndEdit()

            System.Windows.Forms.Application.DoEvents()
            If Not _CallerForm.SpremiDonjeGridove(False) Then
                Me.ultraToolbarsManager1.Toolbars(0).Tools(0).IsActiveTool = False
                Dim msg As String = ControlChars.NewLine + "- upisana šifra elementa je već zadužena za trenutnog radnika"
                MessageBox.Show("Prije spremanja podataka, ispravite unos:" + msg, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ucboSifra.Select()
                Return False
            End If

            Return True
        Catch ex As Exception
            ' Deactivates the first toolbar tool before showing the error. Only a message with
            ' "unique" after its first character is treated as a duplicate code; any other error
            ' shows its text.
            Me.ultraToolbarsManager1.Toolbars(0).Tools(0).IsActiveTool = False

            If ex.Message.IndexOf("unique") > 0 Then
                Dim msg As String = ControlChars.NewLine + "- upisana šifra elementa je već zadužena za trenutnog radnika"
                MessageBox.Show("Prije spremanja podataka, ispravite unos:" + msg, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ucboSifra.Select()
            Else
                'unknown error
                MessageBox.Show("Došlo je do greške prilikom pokušaja spremanje podataka!" + ControlChars.NewLine + "Opis greške: " + ex.Message, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            Return False
        End Try

    End Function

    'provjeri da li je sve OK prije spremanja
    Private Function ProvjeraPrijeSpremanja() As Boolean
        ' Starts as Nothing; VB string concatenation and comparison treat it as empty, so with no
        ' errors the check below passes.
        Dim msg As String

        'Provjera da je upisana šifra elementa
        If ucboSifra.Text.Trim = "" Then
            msg = msg + ControlChars.NewLine + "- polje 'šifra elementa' je obvezno za unos"
        End If

        If msg <> "" Then
            Me.ultraToolbarsManager1.Toolbars(0).Tools(0).IsActiveTool = False
            MessageBox.Show("Prije spremanja podataka, ispravite unos:" + msg, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Always returns True, so Escape and the close tool always close the form. _vrsta "1" rolls
    ''' back the caller's net table and any other value rolls back the gross table. Exceptions, such
    ''' as when there is nothing to cancel, are ignored.
    ''' </summary>
    Private Function Zatvori() As Boolean
        Try
            _drv.CancelEdit()
            If _vrsta = "1" Then
                _CallerForm.dvNeto.Table.RejectChanges()
            Else
                _CallerForm.dvBruto.Table.RejectChanges()
            End If

        Catch ex As Exception
            'ako ništa nije izmjenjeno, ne radi ništa
        End Try
        Return True
    End Function

    Private Sub ucboSifra_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ucboSifra.Validating
        ' Leaving the box with the same code it had on entry keeps the name and percentage already
        ' in the row.
        If _sSifra = ucboSifra.Value Then
            Exit Sub
        End If

        Dim drs() As DataRow
        ' Only non-empty integer text is looked up, so the value goes safely into the Select
        ' filter. Other text leaves drs as Nothing and clears the row as for an unknown code.
        If ucboSifra.Text.Trim <> "" AndAlso IsInteger(ucboSifra.Text.Trim) Then
            drs = ElementDataSet1.tableELEMENT.Select("IDELEMENT = " + ucboSifra.Text.Trim)
        End If

        Dim nasao As Boolean = False

        ' For example, code 12 matching an element with POSTOTAK 50 puts its name and 50 into
        ' ZADPOSTOTAK. The amount is not recomputed here.
        If drs IsNot Nothing AndAlso drs.Length > 0 Then
            Me.BindingContext(_drv).Current("ELEMENTZADUZENJENAZIVELEMENT") = drs(0)("NAZIVELEMENT")
            Me.BindingContext(_drv).Current("ZADPOSTOTAK") = drs(0)("POSTOTAK")
            nasao = True
        End If

        If Not nasao Then
            Me.BindingContext(_drv).Current("ELEMENTZADUZENJENAZIVELEMENT") = ""
            Me.BindingContext(_drv).Current("ZADPOSTOTAK") = 0
        End If
        ' Mono's bindings to the row view miss changes made on the row itself: show them (the
        ' code being validated keeps its typed text).
        For Each b As Binding In Me.BindingContext(_drv).Bindings
            If b.Control IsNot sender Then b.ReadValue()
        Next
    End Sub

    'pozovi unos elementa
    Private Sub SelectELEMENT()
        ' Opens the element list as a selection dialog that also allows adding elements. The local
        ' list is then reloaded, so a newly added element is found by the code lookup.
        Dim frm As New NetAdvantage.ELEMENTWorkWith
        frm.WorkWithController = New NetAdvantage.WorkWithController
        frm.WorkWithController.SelectRow = True
        frm.WorkWithController.AddTasks = True
        frm.ShowDialog()

        NapuniElemente()

        ' Closing the dialog without picking a row leaves the code unchanged.
        If Not frm.WorkWithController.KeysRow Is Nothing Then
            ucboSifra.Value = frm.WorkWithController.KeysRow.Item("IDELEMENT")
        End If
        frm.Dispose()
    End Sub

    Private Sub ucboSifra_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ucboSifra.EditorButtonClick
        SelectELEMENT()
    End Sub

    Private Sub ucboSifra_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucboSifra.Enter
        ' Enter fires before GotFocus, so the GotFocus handler below already sees this value.
        _sSifra = ucboSifra.Value
    End Sub

    Private Sub ucboSifra_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucboSifra.GotFocus
        ' An empty code on entry means a new row, so the element list drops down at once.
        If _sSifra = "" Then
            ucboSifra.ToggleDropdown()
        End If
    End Sub

    Private Sub SelektirajPolje_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectAll()
    End Sub

    Private Sub PretvoriEnterUTab_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = ControlChars.Cr Then
            ' Sending Tab moves focus to the next control, which also raises Validating on the one
            ' being left.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Runs on every close, including after a successful save.
    ''' </summary>
    Private Sub frmRadnikElementUnos_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Zatvori()
    End Sub

    Private Sub unueIznos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles unueIznos.KeyPress
        ' Enter in the amount field tabs out, then makes the toolbar the main menu bar and sends
        ' F10, so the toolbar can be used from the keyboard.
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")
            System.Windows.Forms.Application.DoEvents()
            ultraToolbarsManager1.Toolbars(0).IsMainMenuBar = True
            System.Windows.Forms.Application.DoEvents()
            SendKeys.Send("{F10}")
        End If
    End Sub

    ''' <summary>
    ''' Remembers the value on entry in Tag, so AzurirajIznose can tell whether it changed.
    ''' </summary>
    Private Sub PrijeAzuriranjaIznosa(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.Tag = sender.Value
    End Sub

    ''' <summary>
    ''' Runs for hours, rate and percentage only; a value typed into the amount itself is kept until
    ''' one of these three changes. With hours 0 or less the amount is left as it is. Example: 8
    ''' hours × rate 50 × 150 % / 100 = 600, then passed through RoundUP.
    ''' </summary>
    Private Sub AzurirajIznose(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        'only proceed if hours, hourly rate or percentage have changed
        If sender.tag <> sender.value Then
            'provjeri da li je broj sati veći od 0
            If N20(unueBrojSati.Value) > 0 Then
                'calculate amount
                unueIznos.Value = (N20(unueBrojSati.Value) * N20(unueSatnica.Value) * N20(unuePostotak.Value)) / 100
                unueIznos.Value = RoundUP(unueIznos.Value)
            End If
        End If
    End Sub

End Class
