' Loads header and detail rows for a form from two stored procedures into the typed dataset
' DsIDObrazac1, and prints that dataset through one of two report classes. Generiraj picks the
' procedure arguments from the mode radio buttons (month and year, or a chosen sifraobracuna
' value), appends a volunteer-work flag, clears both tables and refills them through two adapters
' that share the connection set up in Load. Load, the mode and field events, F9, the generate
' button and the selection dialog all lead into Generiraj. Ispis, reached by F4/F5 or the print
' button, first commits pending edits and then binds the dataset to a report.
Imports ZalbeNex

Partial Public Class frmObrazacID
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles keys before the focused control sees them: F4 or F5 prints, F9 regenerates only
    ''' while the first tab of utabPodloga is selected, and Escape closes the form. Returning True
    ''' marks the key as handled. F9 on another tab, and any other key-down, falls through to the
    ''' base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.F4, Keys.F5
                    Ispis()
                    Return True
                Case Keys.F9
                    If utabPodloga.SelectedTab.Index = 0 Then
                        Generiraj()
                        Return True
                    End If
                Case Keys.Escape
                    Me.Close()
                    Return True
            End Select

            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    ''' <summary>
    ''' Both adapters get the same connection object. DataAdapter.Fill opens a closed connection and
    ''' closes it again, so nothing here opens it explicitly.
    ''' </summary>
    Private Sub frmObrazacID_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim cnOD As New System.Data.SqlClient.SqlConnection
        cnOD.ConnectionString = Configuration.ConnectionString
        daZaglavlje.SelectCommand.Connection = cnOD
        daDetalji.SelectCommand.Connection = cnOD

        ' Hooks up the focus and Enter-key handlers before the first load, so the input fields
        ' already behave that way when the form appears.
        Me.PripremiPoljaZaUnos()

        ' Month and year are set before the first Generiraj so that the initial fill uses the
        ' current period. The formats pad with zeros, so month 3 becomes "03" and year 987 becomes
        ' "0987".
        mjesecisplate.Value = String.Format("{0:00}", DateTime.Today.Month)
        godinaisplate.Value = String.Format("{0:0000}", DateTime.Today.Year)

        Me.Generiraj()

    End Sub

    ''' <summary>
    ''' Rebuilds the header and detail data for the current selection. It sets each adapter's
    ''' command text and parameters, clears both tables, fills them, and then zeroes part of the
    ''' header when volunteer work is checked. Any exception is shown in a message box, and the wait
    ''' cursor is reset in Finally whatever happens.
    ''' </summary>
    Private Sub Generiraj()

        Me.Cursor = Cursors.WaitCursor

        Try

            ' The selection mode is active but no value is chosen. The labels get blank
            ' placeholders, and the fill further down is skipped for this same condition.
            If rbtnObracun.Checked And sifraobracuna.Text.Trim = "" Then
                lblMjesec.Text = "____________"
                lblGodina.Text = "_____"
            Else
                ' In month mode the first procedure argument is an empty string and month and year
                ' come from parameters. In the other mode only @sifra is passed and month and year
                ' are empty. Each procedure always receives three positional arguments here,
                ' before the flag is appended.
                If rbtnMjesec.Checked Then
                    daZaglavlje.SelectCommand.CommandText = "EXEC S_OD_ID_OBRAZAC_ZAGLAVLJE '', @mjesec, @godina"
                    daDetalji.SelectCommand.CommandText = "EXEC S_OD_ID_OBRAZAC_DETALJI '', @mjesec, @godina"
                Else
                    daZaglavlje.SelectCommand.CommandText = "EXEC S_OD_ID_OBRAZAC_ZAGLAVLJE @sifra, '', ''"
                    daDetalji.SelectCommand.CommandText = "EXEC S_OD_ID_OBRAZAC_DETALJI @sifra, '', ''"
                End If
                PostaviParametre(daZaglavlje.SelectCommand)
                PostaviParametre(daDetalji.SelectCommand)
                ' The label text is derived from the numeric month value, so mjesecisplate must
                ' hold something CInt can convert. Otherwise the exception goes to the Catch and
                ' is shown in a message box.
                lblMjesec.Text = VGHelper.DBFunkcije.MjesecNazivDativ(CInt(mjesecisplate.Value)).ToUpper
                lblGodina.Text = godinaisplate.Value & "."
            End If

            ' Appends a fourth positional argument as a flag. For example, month mode with the box
            ' checked runs "EXEC S_OD_ID_OBRAZAC_ZAGLAVLJE '', @mjesec, @godina, 1".
            If chkVolonterskiRad.Checked = True Then
                daZaglavlje.SelectCommand.CommandText &= ", 1"
                daDetalji.SelectCommand.CommandText &= ", 1"
            Else
                daZaglavlje.SelectCommand.CommandText &= ", 0"
                daDetalji.SelectCommand.CommandText &= ", 0"
            End If

            ' Both tables are emptied on every run, so an empty selection leaves the form showing
            ' no data rather than the previous result.
            DsIDObrazac1.ZAGLAVLJE.Clear()
            DsIDObrazac1.DETALJI.Clear()
            If rbtnObracun.Checked And sifraobracuna.Text.Trim = "" Then
                'ne radi ništa
            Else
                daZaglavlje.Fill(DsIDObrazac1, "ZAGLAVLJE")
                daDetalji.Fill(DsIDObrazac1, "DETALJI")

                ' After the fill, columns 5 through 22 of the first header row (18 columns) are
                ' overwritten with 0 when volunteer work is checked. This happens only if the
                ' header procedure returned at least one row.
                If (DsIDObrazac1.ZAGLAVLJE.Rows.Count > 0 And chkVolonterskiRad.Checked = True) Then
                    For i As Integer = 5 To 22
                        DsIDObrazac1.ZAGLAVLJE.Rows(0)(i) = 0
                    Next
                End If
            End If
            ' Lets pending window messages run so the bound controls repaint with the new rows
            ' before focus moves to the first input field.
            Application.DoEvents()

            utxtNazivFirme.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Adds all three parameters to the given command, whichever of them its text refers to. Clear
    ''' runs first because Generiraj reuses the same commands on every call, and otherwise
    ''' same-named parameters would pile up. Appending "" turns a Nothing control value into an
    ''' empty string before CStr.
    ''' </summary>
    Private Sub PostaviParametre(ByVal cmd As System.Data.SqlClient.SqlCommand)
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@sifra", CStr(sifraobracuna.Value & ""))
        cmd.Parameters.AddWithValue("@mjesec", CStr(mjesecisplate.Value & ""))
        cmd.Parameters.AddWithValue("@godina", CStr(godinaisplate.Value & ""))
    End Sub

    ''' <summary>
    ''' Prints the current dataset. EndCurrentEdit pushes any value still being edited in a bound
    ''' control into its DETALJI or ZAGLAVLJE row, so the report shows what the user typed even
    ''' though it is not saved anywhere.
    ''' </summary>
    Private Sub Ispis()

        Me.BindingContext(DsIDObrazac1.DETALJI).EndCurrentEdit()
        Me.BindingContext(DsIDObrazac1.ZAGLAVLJE).EndCurrentEdit()

        Application.DoEvents()

        ' Declared without a type, so SetDataSource and SetParameterValue below are resolved late,
        ' at run time, on whichever report class was chosen.
        Dim rptIzvor
        ' The report class depends on the year. In month mode it is the year field, and in
        ' selection mode it is the first four characters of sifraobracuna. For example, a value
        ' starting "2011" gives Val 2011, which is above 2010, so rptObrazacID2011 is used. A
        ' value starting "2010" gives rptObrazacID.
        If rbtnMjesec.Checked And Val(godinaisplate.Text) > 2010 Then
            rptIzvor = New rptObrazacID2011
        ElseIf rbtnMjesec.Checked And Val(godinaisplate.Text) <= 2010 Then
            rptIzvor = New rptObrazacID
        ElseIf rbtnObracun.Checked And Val(Strings.Left(sifraobracuna.Text, 4)) > 2010 Then
            rptIzvor = New rptObrazacID2011
        ElseIf rbtnObracun.Checked And Val(Strings.Left(sifraobracuna.Text, 4)) <= 2010 Then
            rptIzvor = New rptObrazacID
        End If
        rptIzvor.SetDataSource(DsIDObrazac1)

        ' With no selection value, the report receives the placeholder label texts that Generiraj
        ' set. Otherwise it receives the month text and year computed from the fields again.
        If rbtnObracun.Checked And sifraobracuna.Text.Trim = "" Then
            rptIzvor.SetParameterValue("mjesec_ime", lblMjesec.Text)
            rptIzvor.SetParameterValue("godina", lblGodina.Text)
        Else
            rptIzvor.SetParameterValue("mjesec_ime", VGHelper.DBFunkcije.MjesecNazivDativ(CInt(mjesecisplate.Value)).ToUpper())
            rptIzvor.SetParameterValue("godina", godinaisplate.Value)
        End If

        ' The report is handed to a preview form shown modally, so this method returns only after
        ' the preview is closed.
        Dim frm As frmPregledIzvjestaja
        frm = New frmPregledIzvjestaja
        frm.koji_izvjestaj(rptIzvor)
        frm.ShowDialog()
    End Sub

#Region "Rukovanje poljima za unos"

    ''' <summary>
    ''' Attaches the same three handlers to every editable field: select all on Enter, the empty
    ''' Leave handler, and Enter-as-Tab on KeyPress. udteDatumSastavljanja gets Enter and Leave but
    ''' not the KeyPress one, because its own handler below sends focus back to the first field.
    ''' </summary>
    Private Sub PripremiPoljaZaUnos()

        AddHandler utxtNazivFirme.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler utxtAdresa.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler utxtMaticniBroj.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler utxtIdentifikator.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_1.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_2.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_2_1.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_2_1_1.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_2_1_2.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_2_1_3.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_2_2.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_2_2.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_2_2_1.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_2_2_2.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_2_2_3.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_3.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_4.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_5.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_6.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_6_1.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_6_2.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_7.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakII_8.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakIII_1_1.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakIII_1_2.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakIII_2_1.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakIII_2_2.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakIII_3_1.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakIII_3_2.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakIII_3_3.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakIII_4_1.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakIII_4_2.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler unueRedakIII_5.Enter, AddressOf Me.PoljeZaUnos_Enter
        AddHandler udteDatumSastavljanja.Enter, AddressOf Me.PoljeZaUnos_Enter

        AddHandler utxtNazivFirme.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler utxtAdresa.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler utxtMaticniBroj.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler utxtIdentifikator.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_1.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_2.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_2_1.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_2_1_1.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_2_1_2.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_2_1_3.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_2_2.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_2_2.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_2_2_1.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_2_2_2.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_2_2_3.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_3.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_4.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_5.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_6.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_6_1.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_6_2.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_7.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakII_8.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakIII_1_1.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakIII_1_2.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakIII_2_1.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakIII_2_2.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakIII_3_1.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakIII_3_2.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakIII_3_3.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakIII_4_1.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakIII_4_2.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler unueRedakIII_5.Leave, AddressOf Me.PoljeZaUnos_Leave
        AddHandler udteDatumSastavljanja.Leave, AddressOf Me.PoljeZaUnos_Leave

        AddHandler utxtNazivFirme.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler utxtAdresa.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler utxtMaticniBroj.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler utxtIdentifikator.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_1.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_2.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_2_1.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_2_1_1.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_2_1_2.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_2_1_3.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_2_2.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_2_2.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_2_2_1.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_2_2_2.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_2_2_3.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_3.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_4.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_5.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_6.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_6_1.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_6_2.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_7.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakII_8.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakIII_1_1.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakIII_1_2.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakIII_2_1.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakIII_2_2.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakIII_3_1.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakIII_3_2.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakIII_3_3.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakIII_4_1.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakIII_4_2.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress
        AddHandler unueRedakIII_5.KeyPress, AddressOf Me.PretvoriEnterUTab_KeyPress

    End Sub

    ''' <summary>
    ''' sender is an Object, so SelectAll is called late-bound. Every control registered above must
    ''' expose a SelectAll member, or a run-time error occurs when it gains focus.
    ''' </summary>
    Private Sub PoljeZaUnos_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sender.SelectAll()
    End Sub

    Private Sub PoljeZaUnos_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Turns the Enter key into a Tab keystroke, so pressing Enter moves focus to the next control
    ''' in tab order.
    ''' </summary>
    Private Sub PretvoriEnterUTab_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Pressing Enter on the last field returns focus to utxtNazivFirme, so entry cycles through
    ''' the form.
    ''' </summary>
    Private Sub udteDatumSastavljanja_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles udteDatumSastavljanja.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            utxtNazivFirme.Focus()
        End If
    End Sub

    Private Sub btnGeneriraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneriraj.Click
        Generiraj()
    End Sub

    Private Sub btnIspis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIspis.Click
        Ispis()
    End Sub


    ''' <summary>
    ''' Clears a flag on the parent frmMain when this form closes. This relies on ParentForm being
    ''' an frmMain.
    ''' </summary>
    Private Sub frmObrazacID_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        CType(Me.ParentForm, NetAdvantage.frmMain).m_bPrikazanoObrazacID = False
    End Sub

#Region "Odabir obračuna"

    Private Sub btnIzborObracuna_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIzborObracuna.Click
        IzborObracuna()
    End Sub


    ''' <summary>
    ''' Opens the selection dialog for "PL" modally. When a value is returned, the mode switches to
    ''' selection and the chosen value, month and year are copied into the fields. The final
    ''' Generiraj runs after all three are set, so the fill uses the new selection.
    ''' </summary>
    Private Sub IzborObracuna()

        Dim frmOdabirObracuna As New frmPregledObracuna("PL")
        frmOdabirObracuna.ShowDialog()

        If frmOdabirObracuna.OdabraniObracun Is Nothing = False Then
            rbtnObracun.Checked = True
            sifraobracuna.Value = frmOdabirObracuna.OdabraniObracun
            mjesecisplate.Value = frmOdabirObracuna.OdabraniMjesecIsplate
            godinaisplate.Value = frmOdabirObracuna.OdabraniGodinaIsplate

            Me.Generiraj()
        End If

    End Sub

    ''' <summary>
    ''' Month and year can be edited only in month mode. A reload happens only once the form is
    ''' visible, so changes during construction do not trigger a fill before Load sets up the
    ''' connection.
    ''' </summary>
    Private Sub rbtnMjesec_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnMjesec.CheckedChanged
        mjesecisplate.ReadOnly = Not rbtnMjesec.Checked
        godinaisplate.ReadOnly = Not rbtnMjesec.Checked

        If Me.Visible = True Then
            Generiraj()
        End If

    End Sub


    ''' <summary>
    ''' Every validation of the month field, and of the year field below, reloads the data so the
    ''' result always matches the fields.
    ''' </summary>
    Private Sub mjesecisplate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mjesecisplate.Validating
        Generiraj()
    End Sub

    Private Sub godinaisplate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles godinaisplate.Validating
        Generiraj()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

#End Region

#Region "Dogaðaji nad elementima forme"

    Private Sub lblGodina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGodina.Click

    End Sub
#End Region

End Class
