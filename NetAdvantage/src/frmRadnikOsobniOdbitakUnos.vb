' A modal entry form that assigns a personal deduction element to a row of the calling work-with
' form. On load it fills a local lookup dataset of deduction elements and binds the code, name and
' factor controls to the row view in _drv. As a code is typed, the matching name and factor are
' copied into that row. Saving (F3 or the "spremi" tool) validates the input, ends the edit and
' asks the caller to persist. Every close, including one after a successful save, runs Zatvori
' through the Closing handler, which cancels the edit and rejects the caller's pending changes.
#Region " Imports... "
Imports System.Data.SqlClient
Imports Microsoft.ApplicationBlocks.Data
Imports VGHelper
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
#End Region

Public Class frmRadnikOsobniOdbitakUnos

#Region " Deklaracije... "
    ''' <summary>
    ''' Both key-down messages are checked so shortcuts work with and without Alt; any other message
    ''' gets the default False from ProcessCmdKey.
    ''' </summary>
    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_SYSKEYDOWN As Integer = &H104

    Public _vrsta As String
    ''' <summary>
    ''' _dv and _vrsta are filled in by the caller; _drv must be set before Load, because the
    ''' bindings are created against it there.
    ''' </summary>
    Public _dv As DataView
    Public _drv As DataRowView
    ''' <summary>
    ''' Spremi hands persisting to this form, and Zatvori rejects changes in its dvOsobniOdbitak
    ''' table.
    ''' </summary>
    Public _CallerForm As NetAdvantage.cfrmRADNIKWorkWith
#End Region

    Private Sub frmRadnikOsobniOdbitakUnos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The lookup is filled before the bindings are added, so the TextChanged lookup fired by
        ' binding an existing code can already find its name and factor.
        NapuniOsobniOdbitak()

        ucboSifra.DataBindings.Add("Text", _drv, "OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK")
        lblNaziv.DataBindings.Add("Text", _drv, "NAZIVOSOBNIODBITAK")
        lblFaktor.DataBindings.Add("Text", _drv, "FAKTOROSOBNOGODBITKA")

        ucboSifra.Select()

    End Sub

    Private Sub NapuniOsobniOdbitak()
        'Elementi osobnog odbitka            
        Dim daOsobniOdbitak As ZalbeNex.OSOBNIODBITAKDataAdapter
        daOsobniOdbitak = New ZalbeNex.OSOBNIODBITAKDataAdapter()
        ' Clearing first keeps a refill after the picker dialog from duplicating rows.
        OsobniodbitakDataSet1.Clear()
        daOsobniOdbitak.Fill(OsobniodbitakDataSet1)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If (msg.Msg = WM_KEYDOWN) Or (msg.Msg = WM_SYSKEYDOWN) Then
            Select Case (keyData)
                Case Keys.F3
                    ' A failed save or close falls through to base processing, so the key is not
                    ' swallowed and the form stays open.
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
        ' Tool keys other than the two handled ones close without a save, but the Closing handler
        ' still runs Zatvori.
        Me.Close()
    End Sub

    Private Function Spremi() As Boolean
        ' Focus is moved off the combo and back, so its edited text is pushed to the bound row
        ' before the checks read it.
        btnFocus.Focus()
        ucboSifra.Focus()
        If Not ProvjeraPrijeSpremanja() Then
            Return False
        Else
            Try
                _drv.EndEdit()
                ' Pending UI messages are processed after EndEdit, before the caller persists the
                ' committed row.
                System.Windows.Forms.Application.DoEvents()
                ' A False result from the caller is reported as the code already being assigned to
                ' this worker.
                If Not _CallerForm.SpremiDonjeGridove(False) Then
                    ' Each error path clears the active state of the first tool before showing its
                    ' message.
                    Me.ultraToolbarsManager1.Toolbars(0).Tools(0).IsActiveTool = False
                    Dim _error As String
                    _error = vbCrLf & "- upisana šifra elementa je već zadužena za trenutnog radnika"
                    MessageBox.Show("Prije spremanja podataka, ispravite unos:" & _error, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ucboSifra.Select()
                    Return False
                End If
                Return True
            Catch exc As Exception
                Me.ultraToolbarsManager1.Toolbars(0).Tools(0).IsActiveTool = False
                ' An exception whose message contains "unique" is reported as a duplicate code.
                ' Any other exception shows its own message.
                If exc.Message.IndexOf("unique") > 0 Then
                    Dim _error As String
                    _error = vbCrLf & "- upisana šifra osobnog odbitka je već zadužena za trenutnog radnika"
                    MessageBox.Show("Prije spremanja podataka, ispravite unos:" & _error, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ucboSifra.Select()
                Else
                    MessageBox.Show("Došlo je do greške prilikom pokušaja spremanje podataka!" & vbCrLf + "Opis greške: " + exc.Message, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                Return False
            End Try
        End If
    End Function

    Private Function ProvjeraPrijeSpremanja() As Boolean
        Dim _error As String
        ' The only rule is a non-empty code, so "  " trims to "" and is rejected. Errors collect
        ' in one string with a leading line break each.
        If ucboSifra.Text.Trim = "" Then
            _error = _error & vbCrLf & "- polje 'šifra osobnog odbitka' je obvezno za unos"
        End If
        If _error <> "" Then
            'prikaži korisniku upozorenje da ispravi greške
            Me.ultraToolbarsManager1.Toolbars(0).Tools(0).IsActiveTool = False
            MessageBox.Show("Prije spremanja podataka, ispravite unos:" & _error, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return True
    End Function

    Private Function Zatvori() As Boolean
        Try 'mada je ovo sigurnosni kod, ipak napravi try-catch jer posebno nakon spremanja je već rowview na paretnu tabelu u stanju da nema više parent pa se baca greška 
            _drv.CancelEdit()
            ' This rejects every pending change in the caller's table, not only the row being
            ' edited. Zatvori always returns True, so closing is never blocked.
            _CallerForm.dvOsobniOdbitak.Table.RejectChanges()
        Catch exc As Exception
            'ovaj catch samo da ne javlja grešku, jer ne moze ništa napraviti pošto je već spremljeno
        End Try
        Return True
    End Function

    Private Sub ucboSifra_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucboSifra.TextChanged
        Dim drr() As DataRow
        If ucboSifra.Text.Trim <> "" Then
            ' The integer check keeps non-numeric text out of the Select filter. For example, "12"
            ' becomes "IDOSOBNIODBITAK = 12", while "ab" leaves drr as Nothing.
            If VGHelper.DBFunkcije.IsInteger(ucboSifra.Text.Trim) Then
                drr = OsobniodbitakDataSet1.tableOSOBNIODBITAK.Select("IDOSOBNIODBITAK = " & ucboSifra.Text.Trim())
            End If
        End If
        Dim bFound As Boolean
        If drr IsNot Nothing AndAlso drr.Length > 0 Then
            ' On a match the name and factor go into the current row. With no match, or for empty
            ' or non-numeric text, they reset to "" and 0.
            Me.BindingContext(_drv).Current("NAZIVOSOBNIODBITAK") = drr(0)("NAZIVOSOBNIODBITAK")
            Me.BindingContext(_drv).Current("FAKTOROSOBNOGODBITKA") = drr(0)("FAKTOROSOBNOGODBITKA")
            bFound = True
        End If
        If Not bFound Then
            Me.BindingContext(_drv).Current("NAZIVOSOBNIODBITAK") = ""
            Me.BindingContext(_drv).Current("FAKTOROSOBNOGODBITKA") = 0
        End If
        ' Mono's bindings to the row view miss changes made on the row itself: show them (the
        ' code being typed keeps its text).
        For Each b As Binding In Me.BindingContext(_drv).Bindings
            If b.Control IsNot sender Then b.ReadValue()
        Next
    End Sub

    Private Sub SelectOSOBNIODBITAK()
        ' The picker opens in row-select mode with add tasks allowed. The lookup is refilled
        ' afterwards, so elements added in the dialog can be found.
        Dim _frmOSOBNIODBITAKWorkWith As New NetAdvantage.OSOBNIODBITAKWorkWith
        _frmOSOBNIODBITAKWorkWith.WorkWithController = New NetAdvantage.WorkWithController
        _frmOSOBNIODBITAKWorkWith.WorkWithController.SelectRow = True
        _frmOSOBNIODBITAKWorkWith.WorkWithController.AddTasks = True
        _frmOSOBNIODBITAKWorkWith.ShowDialog()
        NapuniOsobniOdbitak()
        If Not _frmOSOBNIODBITAKWorkWith.WorkWithController.KeysRow Is Nothing Then
            ' Setting Value updates the combo text, which runs the TextChanged lookup for the
            ' picked code.
            ucboSifra.Value = _frmOSOBNIODBITAKWorkWith.WorkWithController.KeysRow("IDOSOBNIODBITAK")
        End If
        _frmOSOBNIODBITAKWorkWith.Dispose()
    End Sub

    Private Sub ucboSifra_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ucboSifra.EditorButtonClick
        SelectOSOBNIODBITAK()
    End Sub

    Private Sub ucboSifra_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucboSifra.GotFocus
        If ucboSifra.Text.Trim = "" Then
            'ukoliko je combo prazan otvori drop-down za odabir iz liste
            ucboSifra.ToggleDropdown()
        End If
    End Sub

    Private Sub SelektirajPolje_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Late-bound call; the sender must expose SelectAll.
        sender.SelectAll()
    End Sub

    Private Sub PretvoriEnterUTab_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frmRadnikOsobniOdbitakUnos_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Runs on every close, including after a successful save; Zatvori's try-catch absorbs the
        ' resulting errors.
        Zatvori()
    End Sub

    Private Sub btnFocus_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFocus.GotFocus
        ' Any focus btnFocus receives is handed straight back to the combo, also during Spremi's
        ' focus round-trip.
        ucboSifra.Focus()
    End Sub

    Private Sub ucboSifra_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ucboSifra.KeyPress
        ' Enter moves to the next control, makes the first toolbar the main menu bar and sends
        ' F10, so the keyboard lands in the toolbar. DoEvents lets each step finish before the
        ' next one.
        If e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
            System.Windows.Forms.Application.DoEvents()
            ultraToolbarsManager1.Toolbars(0).IsMainMenuBar = True
            System.Windows.Forms.Application.DoEvents()
            SendKeys.Send("{F10}")
        End If
    End Sub

End Class
