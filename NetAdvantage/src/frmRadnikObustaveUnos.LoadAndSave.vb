' Loads, edits and saves one deduction row, the row view _drv, for the form. On load it fills the
' code and currency lookup datasets and binds every editor to a column of _drv. It also reads
' POZIVNABROJZADISKETU from RADNIK2 on its own connection. When the code editor's text changes,
' its Validating handler copies the matching OBUSTAVA catalogue row into _drv, or blanks the
' descriptive fields, and then re-reads the other bindings. Saving validates, ends the row edit,
' hands persistence to _CallerForm.SpremiDonjeGridove and then writes the reference number back
' with a separate UPDATE. The Closing handler calls Zatvori on every close, so pending edits are
' discarded even after a save.
Imports System.ComponentModel
Imports System.Configuration
Imports System.Data.SqlClient
Imports VGHelper
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmRadnikObustaveUnos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fill adds to valutedataset1 without clearing it first, unlike NapuniObustave. It must run
    ''' after Load has created the dataset, because ucboValute is bound to that same instance.
    ''' </summary>
    Public Sub NapuniValute()
        Dim VALUTEDataAdapter As New ZalbeNex.VALUTEDataAdapter()
        VALUTEDataAdapter.Fill(valutedataset1)
    End Sub

    Private Sub frmRadnikObustaveUnos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The datasets are created before they are assigned as DataSource, so the combos hold
        ' these instances and later fills appear in their lists.
        valutedataset1 = New ZalbeNex.VALUTEDataSet()
        obustavadataset1 = New ZalbeNex.OBUSTAVADataSet()

        ucboSifra.DataSource = obustavadataset1
        ucboValute.DataSource = valutedataset1

        InfraCustom.PostaviSelectAllSvimEditKontrolama(Me)

        ' While True, ucboSifra_Validating exits at once, so focus changes while bindings are
        ' wired and the combo is selected cannot overwrite _drv with catalogue values.
        _bDisableRedundancyUpdate = True

        ' The controls given the system control colour are exactly those that ucboSifra_Validating
        ' fills from the catalogue row.
        Me.lblNaziv.BackColor = System.Drawing.SystemColors.Control

        Me.textVBDIOBUSTAVA.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.textZRNOBUSTAVA.Appearance.BackColor = System.Drawing.SystemColors.Control

        Me.textPRIMATELJOBUSTAVA1.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.textPRIMATELJOBUSTAVA2.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.textPRIMATELJOBUSTAVA3.Appearance.BackColor = System.Drawing.SystemColors.Control

        ' The lookup lists are filled before the bindings below push _drv's current values into
        ' the combos.
        NapuniObustave()
        NapuniValute()

        ' Each Add reads the current value from _drv straight away. Text bindings carry string
        ' columns, and Value bindings carry numeric, date and combo columns.
        ucboSifra.DataBindings.Add("Text", _drv, "ZADOBUSTAVAIDOBUSTAVA")
        lblNaziv.DataBindings.Add("Text", _drv, "ZADOBUSTAVANAZIVOBUSTAVA")
        textVBDIOBUSTAVA.DataBindings.Add("Text", _drv, "ZADOBUSTAVAVBDIOBUSTAVA")
        textZRNOBUSTAVA.DataBindings.Add("Text", _drv, "ZADOBUSTAVAZRNOBUSTAVA")
        textPRIMATELJOBUSTAVA1.DataBindings.Add("Text", _drv, "ZADOBUSTAVAPRIMATELJOBUSTAVA1")
        textPRIMATELJOBUSTAVA2.DataBindings.Add("Text", _drv, "ZADOBUSTAVAPRIMATELJOBUSTAVA2")
        textPRIMATELJOBUSTAVA3.DataBindings.Add("Text", _drv, "ZADOBUSTAVAPRIMATELJOBUSTAVA3")
        ucboValute.DataBindings.Add("Value", _drv, "idvaluta")

        textPOSTOTAKOBUSTAVE.DataBindings.Add("Value", _drv, "ZADPOSTOTAKOBUSTAVE")
        textIZNOSOBUSTAVE.DataBindings.Add("Value", _drv, "ZADIZNOSOBUSTAVE")
        textIZNOSUVALUTI.DataBindings.Add("Value", _drv, "ZADIZNOSUVALUTI")
        textBROJRATAOBUSTAVE.DataBindings.Add("Value", _drv, "ZADBROJRATAOBUSTAVE")
        txtZADUKUPNIZNOSKREDITA.DataBindings.Add("Value", _drv, "ZADukupniznoskredita")
        txtZADVECOTPLACENOBROJRATA.DataBindings.Add("Value", _drv, "ZADvecotplacenobrojrata")
        kasaedit.DataBindings.Add("Value", _drv, "ZADISPLACENOKASA")
        txtZADVECOTPLACENOUKUPNIIZNOS.DataBindings.Add("Value", _drv, "ZADvecotplacenoukupniiznos")

        TextBox1.DataBindings.Add("Text", _drv, "VRSTAOBUSTAVE")
        MOOBUSTAVA.DataBindings.Add("Text", _drv, "MOOBUSTAVAUNIQUE")
        POOBUSTAVA.DataBindings.Add("Text", _drv, "POOBUSTAVAUNIQUE")
        PZOBUSTAVA.DataBindings.Add("Text", _drv, "PZOBUSTAVAUNIQUE")
        MZOBUSTAVA.DataBindings.Add("Text", _drv, "MZOBUSTAVAUNIQUE")
        saldodos.DataBindings.Add("Value", _drv, "ZADSALDOKASA")

        OPISPLACANJAOBUSTAVA.DataBindings.Add("Text", _drv, "OPISPLACANJAUNIQUE")
        SIFRAOPISAPLACANJAOBUSTAVA.DataBindings.Add("Text", _drv, "SIFRAOPISAPLACANJAUNIQUE")

        datumugovora.DataBindings.Add("Value", _drv, "DATUMUGOVORA")

        InfraCustom.PostaviEnterUTabSvimEditKontrolama(Me)
        InfraCustom.PostaviSelectAllSvimEditKontrolama(Me)

        ' Pressing Enter in the code combo sends a Tab, which moves focus onward and so raises the
        ' combo's Validating.
        AddHandler ucboSifra.KeyPress, AddressOf PretvoriEnterUTab_KeyPress
        ' Selecting the combo raises its Enter handler, which records _sSifra and opens the
        ' dropdown when the code is empty.
        Me.ucboSifra.Select()

        ' From here on, a changed code in the combo rewrites _drv through Validating.
        _bDisableRedundancyUpdate = False

        PrepoznavanjeVrsteObustave()
        Dim AppSettings As New AppSettingsReader()
        ' The connection string is read from the application setting named ConnectionString, the
        ' same key Spremi uses for its update.
        Dim sConnectionString As String = AppSettings.GetValue("ConnectionString", GetType(String))
        Dim cn As New SqlConnection(sConnectionString)
        Dim query1 As String
        ' The reference number is only read when a code is already set. ISNULL makes a null column
        ' come back as '' rather than DBNull, so the Text assignment gets a string.
        If Not Me.ucboSifra.Value Is Nothing Then
            query1 = "SELECT ISNULL(POZIVNABROJZADISKETU, '') FROM RADNIK2 WHERE ZADOBUSTAVAIDOBUSTAVA = @IDOBUSTAVA AND IDRADNIK = @IDRADNIK"
            Dim cmd1 As New SqlCommand(query1, cn)
            cmd1.Parameters.AddWithValue("@IDOBUSTAVA", Me.ucboSifra.Value)
            cmd1.Parameters.AddWithValue("@IDRADNIK", _CallerForm.AktivniRadnik)
            If cn.State <> ConnectionState.Open Then cn.Open()
            Me.pozivNaBrojZaDisketu.Text = cmd1.ExecuteScalar()
            cn.Close()
        End If
    End Sub

    Private Sub NapuniObustave()
        Dim OBUSTAVADataAdapter As New ZalbeNex.OBUSTAVADataAdapter

        obustavadataset1.Clear()
        OBUSTAVADataAdapter.Fill(obustavadataset1)
    End Sub

#Region "Keydown navigacija"

    ''' <summary>
    ''' Only key-down and system-key-down messages are handled. F3 saves and Escape runs Zatvori;
    ''' True consumes the key and closes the form. If Spremi fails, the key falls through to the
    ''' base handler and the form stays open.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.F3
                    If Spremi() Then
                        Close()
                        Return True
                    End If
                Case Keys.Escape
                    If Zatvori() Then
                        Close()
                        Return True
                    End If
            End Select
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

#End Region

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick
        ' There is no Case Else, so a tool key other than these two also reaches Me.Close.
        Select Case e.Tool.Key
            Case "spremi"
                If Not Spremi() Then Return
            Case "zatvori"
                If Not Zatvori() Then Return
        End Select
        Me.Close()
    End Sub

    Private Function Spremi() As Boolean
        ' Moving focus across two editors makes whichever editor the user was in validate and
        ' commit its value to _drv before the checks read it.
        Me.textIZNOSUVALUTI.Focus()
        Me.ucboSifra.Focus()

        If Not ProvjeraPrijeSpremanja() Then Return (False)
        Try
            ' Deduction kind 2 cannot be saved without a currency. Changing the code clears
            ' IDVALUTA in Validating, so the currency must be chosen again afterwards.
            If _drv.Item("vrstaobustave") = 2 And _drv.Item("idvaluta") Is DBNull.Value Then
                MsgBox("Valuta kredita nije zadana!")
                Return (False)
            End If

            ' EndEdit commits the bound values into the underlying row before the caller form
            ' persists its grids.
            Me._drv.EndEdit()

            ' A False result from the caller's save is reported only as the duplicate-code
            ' message.
            If _CallerForm.SpremiDonjeGridove(False) Then
            Else
                Me.ultraToolbarsManager1.Toolbars(0).Tools(0).IsActiveTool = False
                Dim poruka As String = ""
                poruka = poruka & vbCrLf & "- upisana šifra obustave je već zadužena za trenutnog radnika"

                MessageBox.Show("Prije spremanja podataka, ispravite unos:" & poruka, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.ucboSifra.Select()
                Return (False)
            End If

            ' The reference number is written on its own connection after the caller's save has
            ' already succeeded. If this update throws, the Catch reports it and returns False,
            ' and the form stays open.
            Dim AppSettings As New AppSettingsReader()
            Dim sConnectionString As String = AppSettings.GetValue("ConnectionString", GetType(String))
            Dim cn As New SqlConnection(sConnectionString)
            Dim query1 As String
            query1 = "UPDATE RADNIK2 SET POZIVNABROJZADISKETU = @POZIVNABROJ WHERE ZADOBUSTAVAIDOBUSTAVA = @IDOBUSTAVA AND IDRADNIK = @IDRADNIK"
            Dim cmd1 As New SqlCommand(query1, cn)
            cmd1.Parameters.AddWithValue("@POZIVNABROJ", Me.pozivNaBrojZaDisketu.Text)
            cmd1.Parameters.AddWithValue("@IDOBUSTAVA", Me.ucboSifra.Value)
            cmd1.Parameters.AddWithValue("@IDRADNIK", _CallerForm.AktivniRadnik)
            If cn.State <> ConnectionState.Open Then cn.Open()
            cmd1.ExecuteNonQuery()
            cn.Close()

            Return (True)
        Catch ex As Exception
            Me.ultraToolbarsManager1.Toolbars(0).Tools(0).IsActiveTool = False
            ' A message that contains "unique" at any position after the first character is shown
            ' as the duplicate-code error. Any other exception shows its own message.
            If ex.Message.IndexOf("unique") > 0 Then
                Dim poruka As String = ""
                poruka = poruka & vbCrLf & "- upisana šifra obustave je već zadužena za trenutnog radnika"
                MessageBox.Show("Prije spremanja podataka, ispravite unos:" & poruka, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.ucboSifra.Select()
            Else
                MessageBox.Show("Došlo je do greške prilikom pokušaja spremanje podataka!" & vbCrLf & "Opis greške: " & ex.Message, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Try

        Return (False)
    End Function

    ''' <summary>
    ''' poruka collects one line per failed check, and the only check is a non-blank code. The
    ''' result depends on poruka alone; bGreska does not affect it.
    ''' </summary>
    Private Function ProvjeraPrijeSpremanja() As Boolean
        Dim poruka As String
        Dim bGreska As Boolean

        If Me.ucboSifra.Text.Trim = "" Then
            poruka = poruka & vbCrLf & "- polje 'šifra obustave' je obvezno za unos"
            bGreska = True
        End If

        If poruka <> "" Then
            Me.ultraToolbarsManager1.Toolbars(0).Tools(0).IsActiveTool = False
            MessageBox.Show("Prije spremanja podataka, ispravite unos:" & poruka, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Cancels the pending edit on _drv and rejects every unsaved change in the caller's dvObustave
    ''' table. Exceptions from either step are swallowed, so the result is always True and Escape or
    ''' the zatvori tool always closes.
    ''' </summary>
    Private Function Zatvori() As Boolean
        Try
            _drv.CancelEdit()
            _CallerForm.dvObustave.Table.RejectChanges()
        Catch ex As Exception
        End Try
        Return True
    End Function

    Private Sub SelectOBUSTAVA()

        ' The browser opens in row-select mode with adding allowed, and it is shown modally.
        Dim f As New NetAdvantage.OBUSTAVAWorkWith
        f.WorkWithController = New NetAdvantage.WorkWithController
        f.WorkWithController.SelectRow = True
        f.WorkWithController.AddTasks = True
        f.ShowDialog()

        ' The code list is reloaded after the dialog closes, so codes added there become available
        ' to the combo and to Validating.
        NapuniObustave()

        ' KeysRow stays Nothing when nothing was picked, and the combo then keeps its value.
        If Not f.WorkWithController.KeysRow Is Nothing Then
            ucboSifra.Value = f.WorkWithController.KeysRow("IDOBUSTAVA")
        End If
        f.Dispose()

    End Sub

    Private Sub ucboSifra_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ucboSifra.EditorButtonClick
        SelectOBUSTAVA()
    End Sub

    Private Sub ucboSifra_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucboSifra.Enter
        ' Validating compares the text with this snapshot and skips all work when the code was not
        ' changed while the combo had focus.
        _sSifra = ucboSifra.Text
        If _sSifra = "" Then ucboSifra.ToggleDropdown()
    End Sub

    Private Sub PretvoriEnterUTab_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Handled is not set, so the carriage return still reaches the combo after the Tab is
        ' queued.
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frmRadnikObustaveUnos_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' This runs on every close path, including right after a successful Spremi.
        Zatvori()
        ' Mono validates every field before a modal dialog closes (Windows does not): an empty code is no
        ' number for the row's code column, and the dialog would stay open.
        e.Cancel = False
    End Sub

    Private Sub ucboSifra_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles ucboSifra.Validating
        ' Both guards return before anything is touched: an unchanged code, and the loading phase.
        If _sSifra = ucboSifra.Text Then Exit Sub
        If _bDisableRedundancyUpdate Then Exit Sub

        Dim drFound As DataRow()
        ' Blank or non-integer text, for example "abc", leaves drFound as Nothing and falls
        ' through to the blanking branch.
        If Me.ucboSifra.Text.Trim <> "" AndAlso DBFunkcije.IsInteger(Me.ucboSifra.Text.Trim) Then
            drFound = obustavadataset1.tableOBUSTAVA.Select("IDOBUSTAVA = " & DBFunkcije.N20(DBFunkcije.IzvuciSamoBrojke(Me.ucboSifra.Text.Trim, True)))
        End If
        Dim bNasao As Boolean = False
        If Not drFound Is Nothing AndAlso drFound.Length > 0 Then

            'update zaduzenja
            _drv("ZADOBUSTAVAIDOBUSTAVA") = drFound(0).Item("IDOBUSTAVA")
            ' Only the first match is used. The catalogue fields are copied, the contract date is
            ' set to today, and currency and every amount and counter are reset, so a new code
            ' starts with fresh figures.
            _drv("ZADOBUSTAVANAZIVOBUSTAVA") = drFound(0).Item("NAZIVOBUSTAVA")
            _drv("DATUMUGOVORA") = Today
            _drv("MOOBUSTAVAUNIQUE") = drFound(0).Item("MOOBUSTAVA")
            _drv("POOBUSTAVAUNIQUE") = drFound(0).Item("POOBUSTAVA")
            _drv("MZOBUSTAVAUNIQUE") = drFound(0).Item("MZOBUSTAVA")

            _drv("PZOBUSTAVAUNIQUE") = drFound(0).Item("PZOBUSTAVA")

            _drv("ZADOBUSTAVAVBDIOBUSTAVA") = drFound(0).Item("VBDIOBUSTAVA")
            _drv("ZADOBUSTAVAZRNOBUSTAVA") = drFound(0).Item("ZRNOBUSTAVA")

            _drv("ZADOBUSTAVAPRIMATELJOBUSTAVA1") = drFound(0).Item("PRIMATELJOBUSTAVA1")
            _drv("ZADOBUSTAVAPRIMATELJOBUSTAVA2") = drFound(0).Item("PRIMATELJOBUSTAVA2")
            _drv("ZADOBUSTAVAPRIMATELJOBUSTAVA3") = drFound(0).Item("PRIMATELJOBUSTAVA3")

            _drv("SIFRAOPISAPLACANJAUNIQUE") = drFound(0).Item("SIFRAOPISAPLACANJAOBUSTAVA")
            _drv("OPISPLACANJAUNIQUE") = drFound(0).Item("OPISPLACANJAOBUSTAVA")

            _drv("VRSTAOBUSTAVE") = drFound(0).Item("VRSTAOBUSTAVE")

            _drv("IDVALUTA") = DBNull.Value
            _drv("NAZIVVALUTA") = DBNull.Value
            _drv("ZADPOSTOTAKOBUSTAVE") = 0
            _drv("ZADIZNOSOBUSTAVE") = 0
            _drv("ZADIZNOSUVALUTI") = 0
            _drv("ZADBROJRATAOBUSTAVE") = 0

            _drv("ZADukupniznoskredita") = 0
            _drv("ZADvecotplacenobrojrata") = 0
            _drv("ZADvecotplacenoukupniiznos") = 0

            _drv("ZADISPLACENOKASA") = 0
            _drv("ZADSALDOKASA") = 0

            bNasao = True
        End If
        If bNasao = False Then

            ' For an unmatched code, the descriptive fields are cleared through the binding
            ' manager's current row. The typed code, VRSTAOBUSTAVE, currency, credit totals,
            ' contract date and ZADSALDOKASA keep their values.
            Me.BindingContext(_drv).Current("ZADOBUSTAVANAZIVOBUSTAVA") = ""
            Me.BindingContext(_drv).Current("MOOBUSTAVAUNIQUE") = ""
            Me.BindingContext(_drv).Current("POOBUSTAVAUNIQUE") = ""
            Me.BindingContext(_drv).Current("MZOBUSTAVAUNIQUE") = ""
            Me.BindingContext(_drv).Current("PZOBUSTAVAUNIQUE") = ""
            Me.BindingContext(_drv).Current("ZADOBUSTAVAVBDIOBUSTAVA") = ""
            Me.BindingContext(_drv).Current("ZADOBUSTAVAZRNOBUSTAVA") = ""
            Me.BindingContext(_drv).Current("ZADOBUSTAVAPRIMATELJOBUSTAVA1") = ""
            Me.BindingContext(_drv).Current("ZADOBUSTAVAPRIMATELJOBUSTAVA2") = ""
            Me.BindingContext(_drv).Current("ZADOBUSTAVAPRIMATELJOBUSTAVA3") = ""
            Me.BindingContext(_drv).Current("SIFRAOPISAPLACANJAUNIQUE") = ""
            Me.BindingContext(_drv).Current("OPISPLACANJAUNIQUE") = ""
            Me.BindingContext(_drv).Current("ZADPOSTOTAKOBUSTAVE") = 0.0
            Me.BindingContext(_drv).Current("ZADIZNOSOBUSTAVE") = 0.0
            Me.BindingContext(_drv).Current("ZADIZNOSUVALUTI") = 0.0
            Me.BindingContext(_drv).Current("ZADBROJRATAOBUSTAVE") = 0.0

            Me.BindingContext(_drv).Current("ZADISPLACENOKASA") = 0.0
        End If
        'ostatak
        PrepoznavanjeVrsteObustave()
        ' Mono's bindings to the row view miss changes made on the row itself: show them (the
        ' code being validated keeps its typed text).
        For Each b As Binding In Me.BindingContext(_drv).Bindings
            If b.Control IsNot sender Then b.ReadValue()
        Next
    End Sub
End Class
