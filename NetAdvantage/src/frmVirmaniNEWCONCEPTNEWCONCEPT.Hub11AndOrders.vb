' Builds, saves, deletes and prints payment orders for one calculation run. Virmani_obracun loads
' the run's orders through a stored procedure and copies them into the grid's VIRMANI table with
' the form's dates. It then appends one crisis-tax order built from a settings row and a sum of
' tax items, and saves the table through davirmani. HUB11Matricni writes each marked row as a
' fixed-column text block into virmani.txt and sends that file to a printer the user picks. The
' delete button clears the grid and deletes the run by the code on its first row, and Osvjezi
' rebuilds the orders and then fills missing HUB3 purpose codes and urgency flags.
Imports ZalbeNex.ConfigurationUtil
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DKHelper
Imports DKBusinessFramework
Imports ZalbeNex

Partial Public Class frmVirmaniNEWCONCEPTNEWCONCEPT
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Prints the marked orders on a matrix printer by writing plain text with fixed column
    ''' offsets, not through a report. Nothing is written or printed unless at least one row has
    ''' OZNACEN = 1.
    ''' </summary>
    Private Sub HUB11Matricni()
        If VirmaniDataSet1.VIRMANI.Compute("count(oznacen)", "OZNACEN=1") = 0 Then
            MsgBox("Nema označenih virmana!") : Exit Sub
        End If
        Dim red As DataRow
        Dim uplatitelj, iznos, svrha, primatelj, vbdi_primatelj, racun As String
        Dim racun_platitelj, model_zaduzenja, poziv_zaduzenja, primatelj3, napomena As String

        Dim salje_poziv, prima_poziv, salje_model, prima_model As String
        Dim hh As IntPtr = New IntPtr(0)

        Dim ar = New System.Configuration.AppSettingsReader
        ' The config value picks the output encoding here and, further down, whether text fields
        ' are converted. GetValue throws if the key is absent.
        Dim kodnastranica As String = ar.GetValue("kodnastranica", GetType(String))
        Dim enc As System.Text.Encoding
        ' Only the exact text "852" selects code page 852. Any other value, including one that is
        ' neither 852 nor 437, writes with code page 437.
        If kodnastranica = "852" Then
            enc = System.Text.Encoding.GetEncoding(852)
        Else
            enc = System.Text.Encoding.GetEncoding(437)
        End If
        ' The path is relative to the process's current directory, and False overwrites any file
        ' left by an earlier print.
        Dim sw As StreamWriter = New StreamWriter("virmani.txt", False, enc)
        Dim brojac As Integer = 0
        Try

        For Each red In VirmaniDataSet1.VIRMANI
            Dim valuta As String
            Dim dospijece As String
            If red("oznacen") = True Then
                ' Example: an amount of 1234.5 formats with two decimals and the culture's group
                ' separator, gets a "* " prefix, and is left-padded to 14 characters. PadLeft
                ' never truncates, so a longer amount widens the line.
                iznos = Format(red("iznos"), "n")
                iznos = "* " + iznos
                iznos = iznos.PadLeft(14)

                uplatitelj = VGHelper.DBFunkcije.N2T(red("pla1"), Space(21))
                salje_poziv = VGHelper.DBFunkcije.N2T(red("pla2"), Space(21))
                salje_model = VGHelper.DBFunkcije.N2T(red("pla3"), Space(21))
                racun_platitelj = VGHelper.DBFunkcije.N2T(red("brojracunapla"), Space(18))
                model_zaduzenja = VGHelper.DBFunkcije.N2T(red("MODELZADUZENJA"), Space(2))
                poziv_zaduzenja = VGHelper.DBFunkcije.N2T(red("POZIVZADUZENJA"), Space(21))

                primatelj = VGHelper.DBFunkcije.N2T(red("PRI1"), Space(21))
                vbdi_primatelj = VGHelper.DBFunkcije.N2T(red("PRI2"), Space(21))
                primatelj3 = VGHelper.DBFunkcije.N2T(red("PRI3"), Space(21))
                racun = VGHelper.DBFunkcije.N2T(red("BROJRACUNAPRI"), Space(18))
                prima_model = VGHelper.DBFunkcije.N2T(red("MODELODOBRENJA"), Space(2))
                prima_poziv = VGHelper.DBFunkcije.N2T(red("POZIVODOBRENJA"), Space(21))
                svrha = VGHelper.DBFunkcije.N2T(red("OPISPLACANJAVIRMAN"), Space(36))
                Dim SIFRAOPISAPLACANJAVIRMAN As String = VGHelper.DBFunkcije.N2T(red("SIFRAOPISAPLACANJAVIRMAN"), Space(2))

                ' The second set of reads overrides the first. The four name lines are padded to
                ' 21 characters so that the columns following them on the same printed line line
                ' up. The fields that are not padded are only truncated below.
                uplatitelj = VGHelper.DBFunkcije.N2T(red("pla1"), Space(21)).PadRight(21)
                salje_poziv = VGHelper.DBFunkcije.N2T(red("pla2"), Space(21))
                salje_model = VGHelper.DBFunkcije.N2T(red("pla3"), Space(21)).PadRight(21)
                racun_platitelj = VGHelper.DBFunkcije.N2T(red("brojracunapla"), Space(18))
                model_zaduzenja = VGHelper.DBFunkcije.N2T(red("MODELZADUZENJA"), Space(2))
                poziv_zaduzenja = VGHelper.DBFunkcije.N2T(red("POZIVZADUZENJA"), Space(21))

                primatelj = VGHelper.DBFunkcije.N2T(red("PRI1"), Space(21)).PadRight(21)
                vbdi_primatelj = VGHelper.DBFunkcije.N2T(red("PRI2"), Space(21))
                primatelj3 = VGHelper.DBFunkcije.N2T(red("PRI3"), Space(21)).PadRight(21)
                racun = VGHelper.DBFunkcije.N2T(red("BROJRACUNAPRI"), Space(18))
                prima_model = VGHelper.DBFunkcije.N2T(red("MODELODOBRENJA"), Space(2))
                prima_poziv = VGHelper.DBFunkcije.N2T(red("POZIVODOBRENJA"), Space(21))
                ' The purpose text here gets a one-space default instead of the 36 used above. Its
                ' width is not fixed, and it is the last text on its line except for the trailing
                ' note.
                svrha = VGHelper.DBFunkcije.N2T(red("OPISPLACANJAVIRMAN"), Space(1))
                SIFRAOPISAPLACANJAVIRMAN = VGHelper.DBFunkcije.N2T(red("SIFRAOPISAPLACANJAVIRMAN"), Space(2))

                ' The checkbox decides whether the value and submission dates are printed. When it
                ' is off, both date lines are printed empty.
                If Me.CheckBox1.Checked Then

                    valuta = If(IsDBNull(red("DATUMVALUTE")), "", red("DATUMVALUTE"))
                    dospijece = If(IsDBNull(red("DATUMPODNOSENJA")), "", red("DATUMPODNOSENJA"))
                Else
                    valuta = ""
                    dospijece = ""
                End If

                ' Left caps each field at its column width, so a long name can't push the fields
                ' after it to the right. Account numbers and reference numbers are not capped.
                primatelj = Microsoft.VisualBasic.Left(primatelj, 21)
                vbdi_primatelj = Microsoft.VisualBasic.Left(vbdi_primatelj, 21)
                primatelj3 = Microsoft.VisualBasic.Left(primatelj3, 21)
                uplatitelj = Microsoft.VisualBasic.Left(uplatitelj, 21)
                salje_poziv = Microsoft.VisualBasic.Left(salje_poziv, 21)
                salje_model = Microsoft.VisualBasic.Left(salje_model, 21)
                model_zaduzenja = Microsoft.VisualBasic.Left(model_zaduzenja, 2)
                prima_model = Microsoft.VisualBasic.Left(prima_model, 2)

                ' The converter runs only when the setting is exactly "437", and only on the text
                ' fields. Model codes, accounts and amounts are written unchanged.
                If kodnastranica = "437" Then
                    uplatitelj = VGHelper.DBFunkcije.Ko852to437(uplatitelj)
                    salje_poziv = VGHelper.DBFunkcije.Ko852to437(salje_poziv)
                    salje_model = VGHelper.DBFunkcije.Ko852to437(salje_model)
                    primatelj = VGHelper.DBFunkcije.Ko852to437(primatelj)
                    vbdi_primatelj = VGHelper.DBFunkcije.Ko852to437(vbdi_primatelj)
                    primatelj3 = VGHelper.DBFunkcije.Ko852to437(primatelj3)
                    svrha = VGHelper.DBFunkcije.Ko852to437(svrha)
                End If

                ' An escape sequence is sent to the printer at the start of every order. The 24
                ' lines that follow make up a fixed-height block, so each order starts at the same
                ' offset as the previous one.
                sw.WriteLine(Chr(27) + "M")
                sw.WriteLine()
                sw.WriteLine()
                ' The amount is printed twice, at column 52 and again at column 81 (52 +
                ' 14-character amount + 15 spaces).
                sw.WriteLine(Space(52) + iznos + Space(15) + iznos)
                sw.WriteLine()
                ' The account is printed twice: first as stored, padded to its 18-character
                ' default, and then trimmed.
                sw.WriteLine(Space(2) + uplatitelj + Space(2) + model_zaduzenja + Space(6) + racun_platitelj + Space(20) + Trim(racun_platitelj))
                sw.WriteLine(Space(2) + salje_poziv)
                sw.WriteLine(Space(2) + salje_model + Space(2) + poziv_zaduzenja + Space(25) + model_zaduzenja + Space(3) + Trim(poziv_zaduzenja))
                sw.WriteLine()
                sw.WriteLine(Space(2) + primatelj + Space(2) + prima_model + Space(6) + racun + Space(20) + Trim(racun))
                sw.WriteLine(Space(2) + vbdi_primatelj)
                sw.WriteLine(Space(2) + primatelj3 + Space(2) + prima_poziv + Space(25) + prima_model + Space(2) + Trim(prima_poziv))
                sw.WriteLine()

                sw.WriteLine(Space(12) + SIFRAOPISAPLACANJAVIRMAN + Space(5) + svrha + Space(1) + Trim(napomena))

                sw.WriteLine()
                sw.WriteLine(Space(5) + valuta)
                sw.WriteLine()
                sw.WriteLine(Space(5) + dospijece)
                sw.WriteLine()
                sw.WriteLine()
                sw.WriteLine()
                sw.WriteLine()
                sw.WriteLine()
                sw.WriteLine()


            End If
        Next
        Finally
            ' Finally makes sure the file is closed before it is sent to the printer. If a row
            ' throws, the exception propagates after the close and the print dialog is never
            ' shown.
            sw.Close()
        End Try

        Dim pp As New PrintDialog()
        pp.PrinterSettings = New System.Drawing.Printing.PrinterSettings()

        If pp.ShowDialog(Me) = DialogResult.OK Then
            ' The finished file is sent to the chosen printer. If the dialog is cancelled,
            ' virmani.txt stays on disk unprinted.
            VGHelper.DOSPrinter.SendFileToPrinter(pp.PrinterSettings.PrinterName, "virmani.txt")
        End If
    End Sub

    ''' <summary>
    ''' Deletes the whole run currently in the grid. The run code is taken from the first row,
    ''' because Virmani_obracun gives every row it adds the same code.
    ''' </summary>
    Private Sub UltraButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If VirmaniDataSet1.VIRMANI.Rows.Count = 0 Then
            MsgBox("Nema otvorenih virmana!")
            Exit Sub
        End If
        Dim sifra As String = VirmaniDataSet1.VIRMANI.Rows(0)("sifraobracunavirman")
        ' Rows.Clear removes the rows without marking them Deleted, so davirmani would not delete
        ' them. The database delete is done directly by brisi_virmane.
        Me.VirmaniDataSet1.VIRMANI.Rows.Clear()

        brisi_virmane(sifra)
    End Sub

    ''' <summary>
    ''' Deletes every stored order that carries the given run code with a parameterized command. A
    ''' Nothing code is sent as an empty string, which deletes only rows whose code is empty.
    ''' </summary>
    Private Function brisi_virmane(ByVal sifrobr As String)
        Dim cmd As New SqlClient.SqlCommand
        Dim cnn As New SqlClient.SqlConnection
        cnn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        cmd.CommandText = "delete from virmani where sifraobracunavirman = @sifrobr"
        cmd.Parameters.AddWithValue("@sifrobr", If(sifrobr, String.Empty))
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnn
        cnn.Open()
        cmd.ExecuteScalar()
        cnn.Close()
    End Function
    ''' <summary>
    ''' Loads a run's orders, adds the crisis-tax order, and saves everything to the database
    ''' through davirmani.
    ''' </summary>
    Private Sub Virmani_obracun(ByVal obrac As String)
        Dim dsTempVirmani As New VirmaniDataSet
        ' Five parameters (indices 0 to 4). The form's checkboxes turn into "1"/"0" flags for the
        ' stored procedure.
        Dim TempParam(4) As SqlClient.SqlParameter

        TempParam(0) = New SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.VarChar, 11)
        TempParam(0).Value = obrac
        If pozivizaduzenja.Checked = True Then
            TempParam(1) = New SqlClient.SqlParameter("@zaduzenje", SqlDbType.Char, 1)
            TempParam(1).Value = "1"
        Else
            TempParam(1) = New SqlClient.SqlParameter("@zaduzenje", SqlDbType.Char, 1)
            TempParam(1).Value = "0"
        End If

        If rbtnIsplatiteljRiznica.Checked = True Then
            TempParam(3) = New SqlClient.SqlParameter("@drugikorisnik", SqlDbType.Char, 1)
            TempParam(3).Value = "1"
        Else
            TempParam(3) = New SqlClient.SqlParameter("@drugikorisnik", SqlDbType.Char, 1)
            TempParam(3).Value = "0"
        End If
        ' This flag is inverted: a checked poreziprirez sends "0" and an unchecked one sends "1".
        If poreziprirez.Checked = True Then
            TempParam(2) = New SqlClient.SqlParameter("@poreziprirezodvojeno", SqlDbType.Char, 1)
            TempParam(2).Value = "0"
        Else

            TempParam(2) = New SqlClient.SqlParameter("@poreziprirezodvojeno", SqlDbType.Char, 1)
            TempParam(2).Value = "1"
        End If

        If CheckBoxUseMBoverOIB.Checked Then
            TempParam(4) = New SqlClient.SqlParameter("@ForsirajMB", SqlDbType.Char, 1)
            TempParam(4).Value = "1"
        Else
            TempParam(4) = New SqlClient.SqlParameter("@ForsirajMB", SqlDbType.Char, 1)
            TempParam(4).Value = "0"
        End If


        Dim vir As New VirmaniDataSet
        Dim poziv02 As String
        Try
            ' If the fill fails, the message is shown and the method goes on with whatever
            ' dsTempVirmani holds, so the loop below may add nothing.
            Microsoft.ApplicationBlocks.Data.SqlHelper.FillDataset(cnn, CommandType.StoredProcedure, "S_OD_VIRMANI_ZA_OBRACUN", dsTempVirmani, _
            New String() {"virmani"}, TempParam)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Dim red As DataRow
        Dim novi As DataRow
        For Each red In dsTempVirmani.VIRMANI
            novi = VirmaniDataSet1.VIRMANI.NewRow
            novi("oznacen") = True
            novi("sifraobracunavirman") = obrac
            novi("pla1") = red("pla1")
            novi("pla2") = red("pla2")
            novi("pla3") = red("pla3")
            novi("brojracunapla") = red("brojracunapla")
            novi("modelzaduzenja") = red("modelzaduzenja")
            novi("pozivzaduzenja") = red("pozivzaduzenja")
            novi("pri1") = red("pri1")
            novi("pri2") = red("pri2")
            novi("pri3") = red("pri3")
            novi("brojracunapri") = red("brojracunapri")
            novi("modelodobrenja") = red("modelodobrenja")
            novi("pozivodobrenja") = red("pozivodobrenja")
            novi("sifraopisaplacanjavirman") = red("sifraopisaplacanjavirman")
            novi("OPISPLACANJAVIRMAN") = red("OPISPLACANJAVIRMAN")

            novi("OZNACEN") = True
            ' If() coalesces, so a picker whose Value is Nothing stores DBNull instead of a date.
            novi("DATUMVALUTE") = If(DATUMIZVRSENJA.Value, DBNull.Value)
            novi("DATUMPODNOSENJA") = If(DATUMPREDAJE.Value, DBNull.Value)
            novi("izvordokumenta") = izvordokumenta.Value
            novi("iznos") = red("iznos")
            novi("namjena") = red("namjena")


            novi("HUB3_SIFRANAMJENE") = red("HUB3_SIFRANAMJENE")
            novi("HUB3_HITNO") = red("HUB3_HITNO")

            If red("namjena") = "Doprinosi" Then poziv02 = red("pozivodobrenja").SubString(5)
            VirmaniDataSet1.VIRMANI.Rows.Add(novi)

        Next

        '**************** dodavanje redka za križ porez *********************
        ' The crisis-tax order copies its payer from the first order, so a run without orders gets none.
        If VirmaniDataSet1.VIRMANI.Rows.Count = 0 Then Exit Sub

        Dim rowKP As KrizniPorezDS.KrizniPorezRow

        If SqlConn.State = ConnectionState.Open Then
            SqlConn.Close()
        End If
        SqlConn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        dsKrizniPorez.KrizniPorez.Clear()

        daKrizniPorez.Fill(dsKrizniPorez.KrizniPorez)
        ' Only the first settings row is used, so the KrizniPorez table must contain at least one
        ' row.
        rowKP = dsKrizniPorez.KrizniPorez.Rows(0)

        Dim cmd As New SqlClient.SqlCommand("SELECT ISNULL(SUM(KrizniPorezStavkaIznos),0) AS Iznos FROM KrizniPorezStavke WHERE ObracunID = @obrac", SqlConn)
        cmd.Parameters.AddWithValue("@obrac", If(obrac, String.Empty))

        SqlConn.Open()
        Dim iznosKP As Decimal = cmd.ExecuteScalar

        novi = VirmaniDataSet1.VIRMANI.NewRow

        ' The crisis-tax row is always added. It is marked only when the tax sum is positive, so a
        ' zero sum is saved but skipped by HUB11Matricni. DataRow column lookup is
        ' case-insensitive, so both writes set the same column.
        If iznosKP > 0 Then
            novi("oznacen") = True
            novi("OZNACEN") = True
        Else
            novi("oznacen") = False
            novi("OZNACEN") = False
        End If
        novi("sifraobracunavirman") = obrac
        ' Payer data is copied from the first grid row; the check above makes sure it exists.
        novi("pla1") = VirmaniDataSet1.VIRMANI.Rows(0)("pla1")
        novi("pla2") = VirmaniDataSet1.VIRMANI.Rows(0)("pla2")
        novi("pla3") = VirmaniDataSet1.VIRMANI.Rows(0)("pla3")
        novi("brojracunapla") = VirmaniDataSet1.VIRMANI.Rows(0)("brojracunapla")
        If Not (rowKP.IsKrizniPorezModelZaduzenjaNull) Then novi("modelzaduzenja") = rowKP.KrizniPorezModelZaduzenja
        If Not (rowKP.IsKrizniPorezPozivZaduzenjaNull) Then novi("pozivzaduzenja") = rowKP.KrizniPorezPozivZaduzenja
        novi("pri1") = rowKP.KrizniPorezPrimatelj1
        novi("pri2") = rowKP.KrizniPorezPrimatelj2
        novi("pri3") = ""
        ' The receiver account joins the bank code and the account with a hyphen; for example, 123
        ' and 456 give "123-456".
        novi("brojracunapri") = rowKP.KrizniPorezPrimateljVBDI & "-" & rowKP.KrizniPorezPrimateljRacun
        ' The model and the payment-description code are stored as at least two digits (see
        ' FixLeadingZero).
        novi("modelodobrenja") = FixLeadingZero(rowKP.KrizniPorezModelOdobrenja)
        novi("pozivodobrenja") = rowKP.KrizniPorezPozivOdobrenja & poziv02
        novi("sifraopisaplacanjavirman") = FixLeadingZero(rowKP.KrizniPorezSifraOpisaPlacanja)
        novi("OPISPLACANJAVIRMAN") = rowKP.KrizniPorezOpisPlacanja
        novi("DATUMVALUTE") = If(DATUMIZVRSENJA.Value, DBNull.Value)
        novi("DATUMPODNOSENJA") = If(DATUMPREDAJE.Value, DBNull.Value)
        novi("izvordokumenta") = izvordokumenta.Value
        novi("iznos") = iznosKP
        novi("namjena") = "Posebni (kriz) porez"

        ' The empty purpose code is filled later by PostaviSifruNamjene. This row's purpose text
        ' has no "neto", so it gets "NITX".
        novi("HUB3_SIFRANAMJENE") = ""
        novi("HUB3_HITNO") = False

        VirmaniDataSet1.VIRMANI.Rows.Add(novi)

        Try
            ' Commits any pending grid edit so that Update below sees the current values.
            Me.BindingContext(VirmaniDataSet1.VIRMANI).EndCurrentEdit()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            ' Update inserts all rows added above. Errors are only shown, so the grid can keep
            ' rows the database doesn't have.
            davirmani.Update(VirmaniDataSet1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Pads one-character numbers with a leading zero: 5 gives "05", 0 gives "00", and 67 stays
    ''' "67". A negative single digit such as -3 already has two characters and is returned
    ''' unchanged.
    ''' </summary>
    Private Function FixLeadingZero(ByVal broj As Integer) As String
        If broj.ToString.Length = 1 Then
            Return "0" + broj.ToString
        Else
            Return broj.ToString
        End If
    End Function
    Private Sub frmVirmaniNEWCONCEPT_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Only a non-modal instance resets the parent's flag, so the main form knows the orders
        ' window is no longer shown.
        If Not Me.Modal Then
            CType(Me.MdiParent(), frmMain).m_bPrikazanoVirmani = False
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the orders under a wait cursor. Any exception from the three steps is reported in
    ''' one error box, and the cursor is reset in Finally.
    ''' </summary>
    Public Sub Osvjezi()
        Try
            Me.Cursor = Cursors.WaitCursor

            StvoriPonovnoVirmane()
            PrikaziZajednickePodatkeVirmana()
            ' This step runs last, so its defaults apply to the rows left by the two previous
            ' calls.
            PostaviSifruNamjene()
        Catch ex As Exception
            MessageBox.Show("Greška pri stvaranju virmana!" & vbCrLf & vbCrLf & "Opis greške: " & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Public Sub PostaviSifruNamjene()
        Dim row As DataRow

        For Each row In VirmaniDataSet1.tableVIRMANI.Rows


            ' DBNull.ToString is empty, so a null purpose code is treated like a blank one. An
            ' existing code is never overwritten.
            If row.Item("HUB3_SIFRANAMJENE").ToString = String.Empty Then

                ' The test is case-insensitive: any purpose text containing "neto" gets "SALA",
                ' and every other text gets "NITX".
                If row.Item("NAMJENA").ToString.ToLower.Contains("neto") Then
                    row.Item("HUB3_SIFRANAMJENE") = "SALA"
                Else
                    row.Item("HUB3_SIFRANAMJENE") = "NITX"
                End If
            End If

            ' A null urgency flag becomes False, so every row has an explicit value.
            If row.Item("HUB3_HITNO") Is DBNull.Value Then
                row.Item("HUB3_HITNO") = False
            End If
        Next
    End Sub

End Class
