' Produces output for the payment orders marked with OZNACEN=1 in VirmaniDataSet1, either as a
' Crystal report or as a fixed-width text file sent raw to a chosen printer. It also pushes one
' document-source value into every order and saves the set. The report path fills a second data
' source with IBANs built from account numbers and reads a place name from the Korisnik table over
' the shared connection cnn. The text path takes its code page from the application setting
' "kodnastranica", lays out one block per order, closes the file and only then asks for a printer.
Imports ZalbeNex.VIRMANI
Imports System.Text
Imports ValleVan.Win.Helper.HelperFunkcije
Imports System.IO
Imports System.Drawing.Printing
Imports VGHelper
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Infragistics.Win.Printing
Imports Infragistics.Win.Misc


Partial Public Class frmVirmaniNEWCONCEPTNEWCONCEPT
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Any type other than "2013" uses the older report layout. An empty table exits without a
    ''' message, while a table with no marked rows shows one.
    ''' </summary>
    Private Sub Zbrojni_Nalog(Optional ByVal type As String = "default")



        If VirmaniDataSet1.VIRMANI.Rows.Count = 0 Then
            Exit Sub
        End If

        ' Counts only rows whose OZNACEN equals 1. Rows with a null flag are left out of the
        ' count.
        If VirmaniDataSet1.VIRMANI.Compute("count(oznacen)", "OZNACEN=1") = 0 Then
            MsgBox("Nema označenih virmana!")
            Exit Sub
        End If

        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportClass = New CrystalDecisions.CrystalReports.Engine.ReportClass
        If type.Equals("2013") Then
            rpt = New ispisListeVirmana2013
        Else
            rpt = New ispisListeVirmana
        End If

        Dim ds As New DataSet
        Dim objiban As New IBAN
        Dim dsiban As New dsIBAN

        ' Only rows with a payee account get an IBAN row, keyed by IDVIRMAN, holding the payee
        ' IBAN first and the payer IBAN second. The report's second table therefore has no entry
        ' for rows without a payee account.
        For Each ir As DataRow In VirmaniDataSet1.tableVIRMANI.Rows
            If Not IsDBNull(ir.Item("BROJRACUNAPRI")) Then

                dsiban.IBAN.AddIBANRow(Integer.Parse(ir.Item("IDVIRMAN").ToString), objiban.GenerirajIBANIzBrojaRacuna(ir.Item("BROJRACUNAPRI").ToString, False, True), objiban.GenerirajIBANIzBrojaRacuna(ir.Item("BROJRACUNAPLA").ToString, False, True))
            End If
        Next

        ' Table index 0 takes the whole order dataset and index 1 the IBAN set. The report's
        ' tables must stay in this order for the join to line up.
        rpt.Database.Tables(0).SetDataSource(VirmaniDataSet1)
        rpt.Database.Tables(1).SetDataSource(dsiban)

        ' ExecuteScalar returns the first column of the first Korisnik row. The connection is
        ' opened only if it is not already open and is closed afterwards either way.
        Dim cmd As New System.Data.SqlClient.SqlCommand("SELECT Korisnik1Mjesto FROM Korisnik", cnn)
        If cnn.State <> ConnectionState.Open Then cnn.Open()
        Dim mjesto As String = cmd.ExecuteScalar
        cnn.Close()
        rpt.SetParameterValue("Mjesto", mjesto)
        rpt.SetParameterValue("datumpred", Me.DATUMPREDAJE.Value)
        rpt.SetParameterValue("datumizv", Me.DATUMIZVRSENJA.Value)

        ' Uses the same filter as the earlier check, so the report's order count matches the
        ' number of marked rows.
        Dim brojnaloga As Integer = CInt(VirmaniDataSet1.VIRMANI.Compute("COUNT(OZNACEN)", "OZNACEN=1"))
        rpt.SetParameterValue("brojnaloga", brojnaloga)

        Dim frmDST As New frmPregledIzvjestaja
        ' The viewer is shown non-modally, so this method returns while the report is still open.
        frmDST.koji_izvjestaj(rpt)
        frmDST.Show()

    End Sub

    ''' <summary>
    ''' Writes one fixed-layout block per marked order into virmani.txt in the working directory,
    ''' replacing any earlier file. A setting of "852" selects code page 852, and every other value
    ''' falls back to 437.
    ''' </summary>
    Private Sub HUB1Matricni()

        If VirmaniDataSet1.VIRMANI.Compute("count(oznacen)", "OZNACEN=1") = 0 Then
            MsgBox("Nema označenih virmana!")
            Exit Sub
        End If

        'OVO JE novi 23.09.2016
        Dim reader As New System.Configuration.AppSettingsReader
        Dim sKodnaStranica As String = reader.GetValue("kodnastranica", GetType(String))

        Dim tE As Encoding
        If sKodnaStranica = "852" Then
            tE = Encoding.GetEncoding(852)
        Else
            tE = Encoding.GetEncoding(437) 'bilo prvobitno
        End If

        Dim sw As New System.IO.StreamWriter("virmani.txt", False, tE)
        Dim occurance As Integer
        occurance = 0
        Const SourseFile As String = "virmani.txt"
        ' Finally closes the writer even if a row throws. In that case the exception leaves the
        ' method and the printer dialog is never shown.
        Try


        For Each z As DataRow In VirmaniDataSet1.VIRMANI
            If Not z.Item("oznacen") = True Then
                Continue For
            End If

            ' The "n" format gives grouped digits with two decimals, using the current culture's
            ' separators. For example, 1234.5 becomes "1,234.50", then "* 1,234.50" at 10
            ' characters, and is left-padded to 14.
            Dim iznr As String = Format(DBFunkcije.N20(z.Item("iznos")), "n")
            iznr = ("* " & iznr).PadLeft(14)

            'Iznos i pozivi na broj
            Dim pla1, pla2, pla3, brojracunapla, modzad, pozzad, pri1, pri2, pri3, brojracunapri, mododo, pozodo, opisplacanjavirmana, sifraopisplacanjavirmana As String

            pla1 = VGHelper.DBFunkcije.N2T(z.Item("pla1"), Space(21))
            pla2 = VGHelper.DBFunkcije.N2T(z.Item("pla2"), Space(21))
            pla3 = VGHelper.DBFunkcije.N2T(z.Item("pla3"), Space(21))
            brojracunapla = VGHelper.DBFunkcije.N2T(z.Item("brojracunapla"), Space(18))
            modzad = VGHelper.DBFunkcije.N2T(z.Item("MODELZADUZENJA"), Space(2))
            pozzad = VGHelper.DBFunkcije.N2T(z.Item("POZIVZADUZENJA"), Space(21))

            pri1 = VGHelper.DBFunkcije.N2T(z.Item("PRI1"), Space(21))
            pri2 = VGHelper.DBFunkcije.N2T(z.Item("PRI2"), Space(21))
            pri3 = VGHelper.DBFunkcije.N2T(z.Item("PRI3"), Space(21))
            brojracunapri = VGHelper.DBFunkcije.N2T(z.Item("BROJRACUNAPRI"), Space(18))
            mododo = VGHelper.DBFunkcije.N2T(z.Item("MODELODOBRENJA"), Space(2))
            pozodo = VGHelper.DBFunkcije.N2T(z.Item("POZIVODOBRENJA"), Space(21))
            opisplacanjavirmana = VGHelper.DBFunkcije.N2T(z.Item("OPISPLACANJAVIRMAN"), Space(36))
            sifraopisplacanjavirmana = VGHelper.DBFunkcije.N2T(z.Item("SIFRAOPISAPLACANJAVIRMAN"), Space(2))

            'Stavljeno 23.09.2016
            'zbog kodne stranice

            pla1 = VGHelper.DBFunkcije.N2T(z.Item("pla1"), Space(21))
            pla2 = VGHelper.DBFunkcije.N2T(z.Item("pla2"), Space(21))
            pla3 = VGHelper.DBFunkcije.N2T(z.Item("pla3"), Space(21))
            ' Padding here, together with the Left(…, 21) cuts below, makes each name line exactly
            ' 21 characters wide. For example, "ABC" becomes "ABC" followed by 18 spaces, which
            ' keeps the next field in a fixed column.
            pla1 = pla1.PadRight(21)
            pla2 = pla2.PadRight(21)
            pla3 = pla3.PadRight(21)
            brojracunapla = VGHelper.DBFunkcije.N2T(z.Item("brojracunapla"), Space(18))
            modzad = VGHelper.DBFunkcije.N2T(z.Item("MODELZADUZENJA"), Space(2))
            pozzad = VGHelper.DBFunkcije.N2T(z.Item("POZIVZADUZENJA"), Space(21))

            pri1 = VGHelper.DBFunkcije.N2T(z.Item("PRI1"), Space(21))
            pri2 = VGHelper.DBFunkcije.N2T(z.Item("PRI2"), Space(21))
            pri3 = VGHelper.DBFunkcije.N2T(z.Item("PRI3"), Space(21))
            pri1 = pri1.PadRight(21)
            pri2 = pri2.PadRight(21)
            pri3 = pri3.PadRight(21)

            brojracunapri = VGHelper.DBFunkcije.N2T(z.Item("BROJRACUNAPRI"), Space(18))
            mododo = VGHelper.DBFunkcije.N2T(z.Item("MODELODOBRENJA"), Space(2))
            pozodo = VGHelper.DBFunkcije.N2T(z.Item("POZIVODOBRENJA"), Space(21))
            opisplacanjavirmana = VGHelper.DBFunkcije.N2T(z.Item("OPISPLACANJAVIRMAN"), Space(1))
            'OVDJE NIJE 36 nego opet, zbog ogranicenja kodnasstranica
            'Opis placanja na HUB-1 formu iznosi samo 1 polje! Interesantno da to nije i na prokritickoj 
            sifraopisplacanjavirmana = VGHelper.DBFunkcije.N2T(z.Item("SIFRAOPISAPLACANJAVIRMAN"), Space(2))

            Dim DatumValute_, pd As String
            ' When CheckBox1 is unchecked, both date lines are printed as indentation only.
            If CheckBox1.Checked Then
                DatumValute_ = If(IsDBNull(z.Item("DATUMVALUTE")), "", z.Item("DATUMVALUTE"))
                pd = If(IsDBNull(z.Item("DATUMPODNOSENJA")), "", z.Item("DATUMPODNOSENJA"))
            Else
                DatumValute_ = ""
                pd = ""
            End If


            pri1 = Strings.Left(pri1, 21)
            pri2 = Strings.Left(pri2, 21)
            pri3 = Strings.Left(pri3, 21)
            pla1 = Strings.Left(pla1, 21)
            pla2 = Strings.Left(pla2, 21)
            pla3 = Strings.Left(pla3, 21)

            modzad = Strings.Left(modzad, 2)
            mododo = Strings.Left(mododo, 2)

            ' Only the setting value exactly "437" converts the payer and payee names and the
            ' description. Account numbers, models and references are written unchanged.
            If sKodnaStranica = "437" Then
                pla1 = VGHelper.DBFunkcije.Ko852to437(pla1)
                pla2 = VGHelper.DBFunkcije.Ko852to437(pla2)
                pla3 = VGHelper.DBFunkcije.Ko852to437(pla3)


                pri1 = VGHelper.DBFunkcije.Ko852to437(pri1)
                pri2 = VGHelper.DBFunkcije.Ko852to437(pri2)
                pri3 = VGHelper.DBFunkcije.Ko852to437(pri3)

                opisplacanjavirmana = VGHelper.DBFunkcije.Ko852to437(opisplacanjavirmana)
            End If

            ' The ESC M sequence is sent before every order, so each block starts in the same
            ' printer mode.
            sw.WriteLine(Chr(27) & "M") 'Ovo vraca na normalno pisanje
            sw.WriteLine()
            sw.WriteLine()
            ' Fifty-two spaces plus the 14-character amount field put the amount's last character
            ' in column 66.
            sw.WriteLine(Space(52) & iznr)   'iznosi zaokruizeni na dvije decimale
            sw.WriteLine()
            ' Columns are 2 spaces, a 21-character name, 2 spaces, the 2-character model, 6
            ' spaces, then the account. Changing any width shifts every field that follows on the
            ' form.
            sw.WriteLine(Space(2) & pla1 & Space(2) & modzad & Space(6) & brojracunapla)
            sw.WriteLine(Space(2) & pla2)
            sw.WriteLine(Space(2) & pla3 & Space(2) & pozzad)
            sw.WriteLine()
            sw.WriteLine(Space(2) & pri1 & Space(2) & mododo & Space(6) & brojracunapri)
            sw.WriteLine(Space(2) & pri2)
            sw.WriteLine(Space(2) & pri3 & Space(2) & pozodo)
            sw.WriteLine()
            sw.WriteLine(Space(12) & sifraopisplacanjavirmana & Space(5) & opisplacanjavirmana)
            sw.WriteLine()
            sw.WriteLine(Space(5) & DatumValute_)  'Datum valute plaćanja  - 'prazno za sad
            sw.WriteLine()
            sw.WriteLine(Space(5) & pd) 'Datum  podnošenja naloga - prazno
            ' The six trailing blank lines feed the paper to the next form. Changing their count
            ' misaligns every later order.
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
        Next
        Finally
        sw.Close()
        End Try

        Dim printDialog1 As New PrintDialog
        printDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings()

        If (printDialog1.ShowDialog(Me) = DialogResult.OK) Then
            ' The file is sent to the printer by its relative name, so the working directory must
            ' not change between writing it and printing it.
            VGHelper.DOSPrinter.SendFileToPrinter(printDialog1.PrinterSettings.PrinterName, SourseFile)
        End If

    End Sub

    ''' <summary>
    ''' Copies the control's value into every row, whether marked or not. EndCurrentEdit commits a
    ''' pending bound edit so that Update sends it too. On failure only the message is shown and the
    ''' changes stay in the dataset.
    ''' </summary>
    Private Sub izvordokumenta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        For Each r As DataRow In VirmaniDataSet1.VIRMANI

            r("izvordokumenta") = izvordokumenta.Value

        Next

        Me.BindingContext(VirmaniDataSet1.VIRMANI).EndCurrentEdit()
        Try
            Me.davirmani.Update(Me.VirmaniDataSet1)
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try


    End Sub
End Class
