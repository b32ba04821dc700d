' Loads, regenerates, marks and prints the payment order rows (payer, payee, accounts, amount,
' purpose) of a selected calculation, all held in the VIRMANI table of VirmaniDataSet1. Choosing a
' calculation stores its code in odabrani and sifraobracuna and fills the table from
' SqlDataAdapter1. If nothing is stored, StvoriPonovnoVirmane deletes the database rows for that
' code and Virmani_obracun rebuilds them from a stored procedure, saving them through davirmani.
' Every later mark toggle or cell edit is committed and saved at once, and the explorer bar items
' dispatch to the print, export and list actions.
Option Explicit On
Imports Infragistics.Win.UltraWinGrid
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmVirmani
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Takes the calculation code from the first row, because every row of a generated set carries
    ''' the same code, then clears the table and deletes the stored rows; an empty table stops
    ''' early.
    ''' </summary>
    Private Sub UltraButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sifraVirmana As String
        If VirmaniDataSet1.VIRMANI.Rows.Count = 0 Then
            MsgBox("Nema otvorenih virmana!")
            Exit Sub
        End If

        sifraVirmana = CStr(VirmaniDataSet1.VIRMANI.Rows(0).Item("sifraobracunavirman"))
        ' Rows.Clear removes rows without marking them Deleted, so a later davirmani.Update would
        ' not delete them; the database delete in brisi_virmane does that.
        VirmaniDataSet1.VIRMANI.Rows.Clear()

        brisi_virmane(sifraVirmana)
    End Sub

    ''' <summary>
    ''' Deletes every stored row with the given calculation code through a parameterised command,
    ''' sending an empty string when the code is Nothing. A failure in Open propagates to the
    ''' caller, and the Finally closes the connection even when the command fails.
    ''' </summary>
    Private Function brisi_virmane(ByVal sifrobr As String)

        Dim myCommand As New SqlClient.SqlCommand
        Dim myConnection As New SqlClient.SqlConnection

        myConnection.ConnectionString = ZalbeNex.Configuration.ConnectionString

        myCommand.CommandText = "delete from virmani where sifraobracunavirman = @sifrobr"
        myCommand.Parameters.AddWithValue("@sifrobr", If(sifrobr, String.Empty))
        myCommand.CommandType = CommandType.Text
        myCommand.Connection = myConnection
        myConnection.Open()
        Try
            myCommand.ExecuteScalar()
        Finally
            myConnection.Close()
        End Try

    End Function

    ''' <summary>
    ''' Calls S_OD_VIRMANI_ZA_OBRACUN with four parameters taken from the form and appends each
    ''' returned row to VirmaniDataSet1 as a new, marked row, then saves. Callers clear the table
    ''' first, otherwise the new rows are added beside the old ones.
    ''' </summary>
    Private Sub Virmani_obracun(ByVal obrac As String)

        Dim ds As New ZalbeNex.VIRMANIDataSet
        Dim MyParams() As SqlClient.SqlParameter

        ReDim MyParams(3)

        MyParams(0) = New SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.VarChar, 11)
        MyParams(0).Value = obrac

        If pozivizaduzenja.Checked Then
            MyParams(1) = New SqlClient.SqlParameter("@zaduzenje", SqlDbType.Char, 1)
            MyParams(1).Value = "1"
        Else
            MyParams(1) = New SqlClient.SqlParameter("@zaduzenje", SqlDbType.Char, 1)
            MyParams(1).Value = "0"
        End If

        If rbtnIsplatiteljRiznica.Checked Then
            MyParams(3) = New SqlClient.SqlParameter("@drugikorisnik", SqlDbType.Char, 1)
            MyParams(3).Value = "1"
        Else
            MyParams(3) = New SqlClient.SqlParameter("@drugikorisnik", SqlDbType.Char, 1)
            MyParams(3).Value = "0"
        End If

        ' The flag is inverted relative to the check box: checked sends "0", unchecked sends "1".
        If poreziprirez.Checked Then
            MyParams(2) = New SqlClient.SqlParameter("@poreziprirezodvojeno", SqlDbType.Char, 1)
            MyParams(2).Value = "0"
        Else
            MyParams(2) = New SqlClient.SqlParameter("@poreziprirezodvojeno", SqlDbType.Char, 1)
            MyParams(2).Value = "1"
        End If

        Dim novired As DataRow
        Dim ee As DataRow

        Dim ods As New ZalbeNex.VIRMANIDataSet

        Try
            ' A failed fill is only reported; the loop then copies whatever ds holds, possibly
            ' nothing.
            Microsoft.ApplicationBlocks.Data.SqlHelper.FillDataset(cnn, CommandType.StoredProcedure, "S_OD_VIRMANI_ZA_OBRACUN", ds, New String() {"virmani"}, MyParams)
        Catch err As Exception
            MsgBox(err.Message)
        End Try

        ' Amounts and parties come from the procedure, but the value date, submission date and
        ' document source come from the form controls, so the same calculation regenerated with
        ' other control values yields different rows.
        For Each ee In ds.VIRMANI
            novired = VirmaniDataSet1.VIRMANI.NewRow()
            novired("oznacen") = True
            novired("sifraobracunavirman") = obrac
            novired("pla1") = ee("pla1")
            novired("pla2") = ee("pla2")
            novired("pla3") = ee("pla3")
            novired("brojracunapla") = ee("brojracunapla")
            novired("modelzaduzenja") = ee("modelzaduzenja")
            novired("pozivzaduzenja") = ee("pozivzaduzenja")
            novired("pri1") = ee("pri1")
            novired("pri2") = ee("pri2")
            novired("pri3") = ee("pri3")
            novired("brojracunapri") = ee("brojracunapri")
            novired("modelodobrenja") = ee("modelodobrenja")
            novired("pozivodobrenja") = ee("pozivodobrenja")
            novired("sifraopisaplacanjavirman") = ee("sifraopisaplacanjavirman")
            novired("OPISPLACANJAVIRMAN") = ee("OPISPLACANJAVIRMAN")
            novired("OZNACEN") = True
            novired("DATUMVALUTE") = DATUMIZVRSENJA.Value
            novired("DATUMPODNOSENJA") = DATUMPREDAJE.Value
            novired("izvordokumenta") = izvordokumenta.Value
            novired("iznos") = ee("iznos")
            novired("namjena") = ee("namjena")
            VirmaniDataSet1.VIRMANI.Rows.Add(novired)
        Next

        Try
            ' Commits any pending bound edit so it is in the table before Update writes it.
            Me.BindingContext(VirmaniDataSet1.VIRMANI).EndCurrentEdit()
        Catch err As Exception
            MsgBox(err.Message)
        End Try

        Try
            ' The appended rows are in the Added state, so Update issues inserts; on error they
            ' stay Added and are retried by the next Update.
            davirmani.Update(VirmaniDataSet1)
        Catch err As Exception
            MsgBox(err.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Resets the main form's flag for this window on close, but only when the form is not shown
    ''' modally, since the cast reads MdiParent.
    ''' </summary>
    Private Sub frmVirmani_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Not Modal Then
            CType(Me.MdiParent, NetAdvantage.frmMain).m_bPrikazanoVirmani = False
        End If
    End Sub

    ''' <summary>
    ''' Regenerates the rows for the current calculation and refreshes the shared header; the
    ''' Finally restores the cursor even when generation throws.
    ''' </summary>
    Public Sub Osvjezi()
        Try
            Cursor = Cursors.WaitCursor
            StvoriPonovnoVirmane()
            PrikaziZajednickePodatkeVirmana()
        Catch ex As Exception
            MessageBox.Show("Greška pri stvaranju virmana!" & vbNewLine & vbNewLine & "Opis greške: " & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Payer, dates and document source are read from row 0 only, as they are the same for the
    ''' whole set; with no rows, groups 2 to 5 of the explorer bar are hidden so their actions
    ''' cannot run on an empty table.
    ''' </summary>
    Private Sub PrikaziZajednickePodatkeVirmana()
        If VirmaniDataSet1.VIRMANI.Rows.Count > 0 Then
            UltraGrid1.Text = "Platitelj: " & VirmaniDataSet1.VIRMANI.Rows(0)("pla1") & ", " _
            & VirmaniDataSet1.VIRMANI.Rows(0)("pla2") & ", " _
            & VirmaniDataSet1.VIRMANI.Rows(0)("pla3") _
            & ",   Žiro račun platitelja: " & VirmaniDataSet1.VIRMANI.Rows(0)("brojracunapla")
            DATUMPREDAJE.Value = VirmaniDataSet1.VIRMANI.Rows(0)("datumpodnosenja")
            DATUMIZVRSENJA.Value = VirmaniDataSet1.VIRMANI.Rows(0)("datumvalute")

            izvordokumenta.Value = VirmaniDataSet1.VIRMANI.Rows(0)("izvordokumenta")
            UltraExplorerBar1.Groups(2).Visible = True
            UltraExplorerBar1.Groups(3).Visible = True
            UltraExplorerBar1.Groups(4).Visible = True
            UltraExplorerBar1.Groups(5).Visible = True
        Else
            UltraExplorerBar1.Groups(2).Visible = False
            UltraExplorerBar1.Groups(3).Visible = False
            UltraExplorerBar1.Groups(4).Visible = False
            UltraExplorerBar1.Groups(5).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Order matters: deleting the stored rows first keeps regenerated rows from duplicating them,
    ''' and clearing the table without Deleted states means the following Update only inserts.
    ''' </summary>
    Private Sub StvoriPonovnoVirmane()
        brisi_virmane(odabrani)
        VirmaniDataSet1.VIRMANI.Clear()
        Try
            Me.BindingContext(VirmaniDataSet1.VIRMANI).EndCurrentEdit()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Virmani_obracun(odabrani)
    End Sub

    Private Sub Hub11Laserski()
        ' Compute returns the count of rows whose OZNACEN equals 1, so an empty table and a table
        ' with no marked rows both stop here.
        If VirmaniDataSet1.VIRMANI.Compute("count(oznacen)", "OZNACEN=1") = 0 Then
            MsgBox("Nema označenih virmana!")
            Exit Sub
        End If

        Dim RPT As New rptnovivirmanilaser
        Dim PM As New CrystalDecisions.Shared.PageMargins
        Dim TopMargin As Decimal
        Dim LeftMargin As Decimal
        Dim frm As New frmPregledIzvjestaja

        PM = New CrystalDecisions.Shared.PageMargins()
        Dim appRead As New System.Configuration.AppSettingsReader

        Dim appreader As New System.Configuration.AppSettingsReader

        ' Worked example: a TOP setting of "1.5" becomes "1,5", CDec parses it as 1.5 under a
        ' culture with a comma decimal separator, 1.5 × 566.9291338582677 is 850.39, and
        ' Convert.ToInt32 gives 850.
        Dim ai As String = CStr(appRead.GetValue("TOP", GetType(String)))
        Dim na As String = CStr(appRead.GetValue("LEFT", GetType(String)))

        ai = ai.Replace(".", ",")
        na = na.Replace(".", ",")

        TopMargin = CDec(ai) * 566.9291338582677
        LeftMargin = CDec(na) * 566.9291338582677

        PM.topMargin = Convert.ToInt32(TopMargin)
        PM.leftMargin = Convert.ToInt32(LeftMargin)
        RPT.PrintOptions.ApplyPageMargins(PM)

        ' Report objects 8 and 9 of Section5 are hidden by index, so reordering objects in the
        ' report changes which ones this hides.
        If CheckBox1.Checked = False Then
            RPT.ReportDefinition.Sections("Section5").ReportObjects(8).ObjectFormat.EnableSuppress = True
            RPT.ReportDefinition.Sections("Section5").ReportObjects(9).ObjectFormat.EnableSuppress = True
        End If

        ' The whole dataset is passed, marked and unmarked rows alike.
        RPT.SetDataSource(VirmaniDataSet1)

        frm.koji_izvjestaj(RPT)

        frm.ShowDialog()
    End Sub

    Private Sub Disketa()
        Dim d As New frmDisketaOdaberiBanku
        d.gm_sIDObracun = sifraobracuna.Text
        ' Hands the export dialog the calculation code and the payer account chosen by the
        ' treasury radio button.
        d.gm_sZiro = modFunkcije.ZiroRacunKorisnika(rbtnIsplatiteljRiznica.Checked)
        d.ShowDialog()
    End Sub

    ''' <summary>
    ''' Dispatches on the item key, so each key must match the explorer bar item key exactly; a key
    ''' with no case does nothing.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Key
            Case "oznacisve"
                Oznaci_Sve()
            Case "skinioznake"
                Skini_Oznake()
            Case "hub1matricni"
                HUB1Matricni()
            Case "hub11matricni"
                HUB11Matricni()
            Case "hub11laserski"
                Hub11Laserski()
            Case "ispisizbrojni"
                Zbrojni_Nalog()
            Case "zbrojninalog"
                DisketaFina()
            Case "disketa"
                Disketa()
            Case "OTVORIOBRACUN"
                Osvjezi()
            Case "lista"
                listaIpslatazasvebanke()
            Case "HZZOLISTA"
            Case "HZZODISKETA"
                ' The dialog is shown modally and this form closes afterwards whatever the dialog
                ' returns.
                Dim frm As New frmDisketaHZZO
                frm.ShowDialog()
                Me.Close()
        End Select
    End Sub


    ''' <summary>
    ''' Toggles the mark of the current row through the currency manager, then commits and saves at
    ''' once, so marks survive regeneration only until StvoriPonovnoVirmane deletes the rows.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        If CType(BindingContext(VirmaniDataSet1, "VIRMANI"), CurrencyManager).Count > 0 Then
            With CType(CType(BindingContext(VirmaniDataSet1, "VIRMANI"), CurrencyManager).Current, DataRowView)
                If .Item("oznacen") = True Then
                    .Item("oznacen") = False
                Else
                    .Item("oznacen") = True
                End If
            End With
            Me.BindingContext(VirmaniDataSet1, "VIRMANI").EndCurrentEdit()
            Try
                davirmani.Update(VirmaniDataSet1)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Every cell edit is written to the database immediately instead of on a separate save.
    ''' </summary>
    Private Sub UltraGrid1_AfterCellUpdate(ByVal sender As Object, ByVal e As CellEventArgs) Handles UltraGrid1.AfterCellUpdate
        Me.BindingContext(VirmaniDataSet1, "VIRMANI").EndCurrentEdit()

        Try
            davirmani.Update(VirmaniDataSet1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills ISPLATE for the selected calculation and shows a recap report restricted to rows whose
    ''' ZBIRNINETO is True. A failed fill is only reported, and the report is still shown with
    ''' whatever ISPLATE holds.
    ''' </summary>
    Public Sub listaIpslatazasvebanke()
        Dim com As SqlClient.SqlCommand
        Dim cn As New SqlClient.SqlConnection
        cn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        S_OD_REKAP_ISPLATA.Connection = cn
        S_OD_REKAP_ISPLATA.Parameters.Item(0).Value = sifraobracuna.Value
        Dim da As New SqlClient.SqlDataAdapter
        da.SelectCommand = S_OD_REKAP_ISPLATA
        da.SelectCommand.Connection = cn
        da.SelectCommand.Parameters.Item("@IDOBRACUN").Value = sifraobracuna.Value
        DsTotaliUstanove1.ISPLATE.Clear()
        Try
            da.Fill(DsTotaliUstanove1.ISPLATE)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Dim rb As New rptRekapIsplata
        rb.RecordSelectionFormula = "{ISPLATE.ZBIRNINETO} = True"
        rb.SetDataSource(DsTotaliUstanove1)

        Dim ifrm As New frmPregledIzvjestaja
        ' ExecuteScalar returns the first column of the first Korisnik row; the Finally closes the
        ' connection even if the query fails.
        com = New SqlClient.SqlCommand("SELECT RKP FROM Korisnik", cn)
        If cn.State <> ConnectionState.Open Then cn.Open()
        Dim strRKP As String
        Try
            strRKP = CStr(com.ExecuteScalar)
        Finally
            cn.Close()
        End Try
        rb.SetParameterValue("RKP", strRKP)
        ' odabrani and sifraobracuna are set together when a calculation is chosen, so the report
        ' title matches the filled data.
        rb.SetParameterValue("OBRACUN", odabrani)

        ' The header uses the payer of the first order row, or empty strings when no orders are
        ' loaded.
        If VirmaniDataSet1.VIRMANI.Rows.Count > 0 Then
            rb.SetParameterValue("NAZIV_FIRME", VirmaniDataSet1.VIRMANI.Rows(0)("pla1"))
            rb.SetParameterValue("ADRESA_FIRME", VirmaniDataSet1.VIRMANI.Rows(0)("pla2"))
            rb.SetParameterValue("ADRESA_FIRME2", VirmaniDataSet1.VIRMANI.Rows(0)("pla3"))
            rb.SetParameterValue("BROJRACUNA", VirmaniDataSet1.VIRMANI.Rows(0)("brojracunapla"))
        Else
            rb.SetParameterValue("NAZIV_FIRME", String.Empty)
            rb.SetParameterValue("ADRESA_FIRME", String.Empty)
            rb.SetParameterValue("ADRESA_FIRME2", String.Empty)
            rb.SetParameterValue("BROJRACUNA", String.Empty)
        End If

        ifrm.koji_izvjestaj(rb)
        ifrm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Choosing the user as payer unchecks pozivizaduzenja, sets the document source to "701" and
    ''' shows autoPozivPanel only while this button is checked.
    ''' </summary>
    Private Sub rbtnIsplatiteljKorisnik_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnIsplatiteljKorisnik.CheckedChanged
        pozivizaduzenja.Checked = False
        izvordokumenta.Value = "701"
        autoPozivPanel.Visible = rbtnIsplatiteljKorisnik.Checked
    End Sub

    ''' <summary>
    ''' Choosing the treasury checks pozivizaduzenja and sets the document source to "530"; both
    ''' feed the next regeneration.
    ''' </summary>
    Private Sub rbtnIsplatiteljRiznica_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnIsplatiteljRiznica.CheckedChanged
        pozivizaduzenja.Checked = True
        izvordokumenta.Value = "530"
    End Sub

    ''' <summary>
    ''' On OK the chosen calculation becomes odabrani, which Osvjezi, StvoriPonovnoVirmane and the
    ''' recap report all read, and the list group is made visible.
    ''' </summary>
    Private Sub sifraobracuna_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles sifraobracuna.EditorButtonClick
        Dim frm As New frmPregledObracuna("PL")
        If (frm.ShowDialog() = DialogResult.OK) Then
            odabrani = frm.OdabraniObracun
            sifraobracuna.Value = odabrani
            UltraExplorerBar1.Groups.Item("lista").Visible = True
            PrikaziVirmaneOdabranogObracuna()
        End If
    End Sub

    ''' <summary>
    ''' Clears the whole dataset before filling, so rows from the previous calculation never mix in;
    ''' if nothing is stored for this code, the orders are generated before the shared header is
    ''' shown and the grid is focused.
    ''' </summary>
    Private Sub PrikaziVirmaneOdabranogObracuna()
        VirmaniDataSet1.Clear()
        SqlDataAdapter1.SelectCommand.Parameters.Item(0).Value = sifraobracuna.Value
        SqlDataAdapter1.SelectCommand.Connection = cnn
        SqlDataAdapter1.Fill(VirmaniDataSet1)

        If VirmaniDataSet1.VIRMANI.Rows.Count = 0 Then
            StvoriPonovnoVirmane()
        End If

        PrikaziZajednickePodatkeVirmana()
        UltraGrid1.Select()
    End Sub
End Class
