' Prints the marked payment orders (VIRMANI rows with OZNACEN set) in the HUB3 layout, in one of
' two ways. The first writes a fixed-column text file in a configured code page and sends it raw
' to a printer the user picks. The second binds the data to a Crystal report with margins from the
' app settings, plus a side dataset of IBANs keyed by IDVIRMAN. Both stop with a message when no
' row is marked. Grid edits are written back to the database after each row update.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Data
Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient
Imports System.Threading.Thread
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports VGHelper

Partial Public Class frmVirmaniNEWCONCEPTNEWCONCEPT

    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes one 24-line block per marked order to virmani.txt, positioning every field by padding
    ''' and fixed runs of spaces. After the file is closed, it asks for a printer and sends the file
    ''' to it unchanged.
    ''' </summary>
    Private Sub Hub3Matricni()
        Dim str As String
        ' A count of zero means nothing is marked, so no file is written and no print dialog is
        ' shown.
        If VirmaniDataSet1.VIRMANI.Compute("count(oznacen)", "OZNACEN=1") = 0 Then
            MsgBox("Nema označenih virmana!")
            Exit Sub
        End If

        Dim handle As New IntPtr
        Dim dr As DataRow
        Dim datum As String

        Dim appConfReader As New System.Configuration.AppSettingsReader
        Dim kodnastranica As String
        Dim st As String
        Dim eks As System.Text.Encoding

        kodnastranica = appConfReader.GetValue("kodnastranica", GetType(String))
        ' Only the exact value "852" selects code page 852; any other value falls back to 437.
        If kodnastranica = "852" Then
            eks = System.Text.Encoding.GetEncoding(852)
        Else
            eks = System.Text.Encoding.GetEncoding(437)
        End If

        Dim writer As StreamWriter
        ' False means the file is overwritten, not appended. The relative path resolves against
        ' the process's current directory.
        writer = New StreamWriter("virmani.txt", False, eks)


        Dim i As Integer
        i = 0
        Dim hitno As String
        Dim sifraplacanja As String
        Dim opisplacanja As String
        Dim pla1 As String
        Dim pla2 As String
        Dim pla3 As String
        Dim brojracunapla As String
        Dim modelzaduzenja As String
        Dim pozivzaduzenja As String
        Dim pri1 As String
        Dim pri2 As String
        Dim pri3 As String
        Dim brojracunapri As String
        Dim modelodobrenja As String
        Dim pozivodobrenja As String
        Dim iznos As String

        Dim valuta As String
        Dim iban1 As New IBAN
        Dim iznos20, iznos20bezsifara, sifranamjene, ibanprimatelja, ibanplatitelja As String
        ' Finally closes the file even if a row throws, but the exception still propagates, so the
        ' print dialog is skipped.
        Try
        For Each dr In VirmaniDataSet1.VIRMANI
            If dr("oznacen") = True Then

                ' The amount is formatted with the current culture's "n" pattern, prefixed with
                ' "=" and right-aligned to 15 characters. For example, 1234.5 under a culture with
                ' dot grouping gives "=1.234,50", which gets 6 leading spaces.
                iznos20 = Format(DBFunkcije.N20(dr("iznos")), "n")
                iznos20 = "=" & iznos20
                iznos20 = iznos20.PadLeft(15)

                pla1 = DBFunkcije.N2T(dr("pla1"), Space(21))
                pla2 = DBFunkcije.N2T(dr("pla2"), Space(21))
                pla3 = DBFunkcije.N2T(dr("pla3"), Space(21))

                brojracunapla = DBFunkcije.N2T(dr("brojracunapla"), Space(18))
                modelzaduzenja = DBFunkcije.N2T(dr("MODELZADUZENJA"), Space(4))
                pozivzaduzenja = DBFunkcije.N2T(dr("POZIVZADUZENJA"), Space(21))

                pri1 = DBFunkcije.N2T(dr("PRI1"), Space(21))
                pri2 = DBFunkcije.N2T(dr("PRI2"), Space(21))
                pri3 = DBFunkcije.N2T(dr("PRI3"), Space(21))


                brojracunapri = DBFunkcije.N2T(dr("BROJRACUNAPRI"), Space(18))
                modelodobrenja = DBFunkcije.N2T(dr("MODELODOBRENJA"), Space(4))
                pozivodobrenja = DBFunkcije.N2T(dr("POZIVODOBRENJA"), Space(21))

                opisplacanja = DBFunkcije.N2T(dr("OPISPLACANJAVIRMAN"), Space(36))
                sifraplacanja = DBFunkcije.N2T(dr("SIFRAOPISAPLACANJAVIRMAN"), Space(2))

                ' These fields are read again here, and these later assignments are the ones used.
                ' Name lines are padded to 21 here and cut to 21 further down, so each is exactly
                ' 21 characters and the columns after it stay aligned: "ABC" gains 18 spaces.
                pla1 = DBFunkcije.N2T(dr("pla1"), Space(21))
                pla2 = DBFunkcije.N2T(dr("pla2"), Space(21))
                pla3 = DBFunkcije.N2T(dr("pla3"), Space(21))
                pla1 = pla1.PadRight(21)
                pla2 = pla2.PadRight(21)
                pla3 = pla3.PadRight(21)
                brojracunapla = DBFunkcije.N2T(dr("brojracunapla"), Space(18))
                modelzaduzenja = DBFunkcije.N2T(dr("MODELZADUZENJA"), Space(4))
                pozivzaduzenja = DBFunkcije.N2T(dr("POZIVZADUZENJA"), Space(21))

                pri1 = DBFunkcije.N2T(dr("PRI1"), Space(21))
                pri2 = DBFunkcije.N2T(dr("PRI2"), Space(21))
                pri3 = DBFunkcije.N2T(dr("PRI3"), Space(21))

                pri1 = pri1.PadRight(21)
                pri2 = pri2.PadRight(21)
                pri3 = pri3.PadRight(21)

                brojracunapri = DBFunkcije.N2T(dr("BROJRACUNAPRI"), Space(18))
                modelodobrenja = DBFunkcije.N2T(dr("MODELODOBRENJA"), Space(4))
                pozivodobrenja = DBFunkcije.N2T(dr("POZIVODOBRENJA"), Space(21))

                ' This is the last assignment before printing, so a null description prints as a
                ' single space.
                opisplacanja = DBFunkcije.N2T(dr("OPISPLACANJAVIRMAN"), Space(1))
                sifraplacanja = DBFunkcije.N2T(dr("SIFRAOPISAPLACANJAVIRMAN"), Space(2))
                ' When HUB3_HITNO is true, an X is printed in the urgent box.
                If dr("HUB3_HITNO") = True Then
                    hitno = "X"
                Else
                    hitno = " "
                End If
                sifranamjene = DBFunkcije.N2T(dr("HUB3_SIFRANAMJENE"), Space(4))


                ' The currency is always the literal "HRK".
                valuta = DBFunkcije.N2T("HRK", Space(3))

                ' The value date is printed only when CheckBox1 is ticked and the row has a date.
                ' Otherwise the date line stays blank.
                If CheckBox1.Checked = True AndAlso Not IsDBNull(dr("DATUMVALUTE")) Then
                    datum = dr("DATUMVALUTE")
                Else
                    datum = ""
                End If

                pri1 = Microsoft.VisualBasic.Left(pri1, 21)
                pri2 = Microsoft.VisualBasic.Left(pri2, 21)
                pri3 = Microsoft.VisualBasic.Left(pri3, 21)

                pla1 = Microsoft.VisualBasic.Left(pla1, 21)
                pla2 = Microsoft.VisualBasic.Left(pla2, 21)
                pla3 = Microsoft.VisualBasic.Left(pla3, 21)

                ' A non-blank model gets the "HR" prefix and is then cut to 4 characters, so "01"
                ' becomes "HR01". An all-space model is left unprefixed.
                If modelzaduzenja.Trim.Length > 0 Then modelzaduzenja = "HR" & modelzaduzenja
                If modelodobrenja.Trim.Length > 0 Then modelodobrenja = "HR" & modelodobrenja

                modelzaduzenja = Microsoft.VisualBasic.Left(modelzaduzenja, 4)
                modelodobrenja = Microsoft.VisualBasic.Left(modelodobrenja, 4)

                ' The name lines and the description are converted with Ko852to437 only when the
                ' setting is exactly "437".
                If kodnastranica = "437" Then
                    pla1 = DBFunkcije.Ko852to437(pla1)
                    pla2 = DBFunkcije.Ko852to437(pla2)
                    pla3 = DBFunkcije.Ko852to437(pla3)

                    pri1 = DBFunkcije.Ko852to437(pri1)
                    pri2 = DBFunkcije.Ko852to437(pri2)
                    pri3 = DBFunkcije.Ko852to437(pri3)

                    opisplacanja = DBFunkcije.Ko852to437(opisplacanja)
                End If

                ' The ESC character plus "M" is sent as a printer control sequence at the start of
                ' every order.
                writer.Write(ChrW(&H1B) & "M")

                ' Column positions: the urgent mark is at column 26, the currency at columns
                ' 34–36, and the amount fills columns 52–66.
                writer.Write(Space(25) & hitno & Space(7) & valuta & Space(15) & iznos20)
                writer.WriteLine()

                ' The payer IBAN is built from the account number and starts at column 34, after
                ' the 21-character name and 12 spaces.
                writer.WriteLine(pla1 & Space(12) & iban1.GenerirajIBANIzBrojaRacuna(brojracunapla, False, True))
                writer.WriteLine(pla2)
                writer.WriteLine(pla3 & Space(1) & modelzaduzenja & Space(5) & pozivzaduzenja)

                writer.WriteLine(Space(12) & iban1.GenerirajIBANIzBrojaRacuna(brojracunapri, False, True))
                writer.WriteLine()
                writer.WriteLine(pri1 & Space(1) & modelodobrenja & Space(5) & pozivodobrenja)
                writer.WriteLine(pri2 & Space(15) & opisplacanja)
                writer.WriteLine(pri3 & Space(1) & sifranamjene)
                writer.WriteLine()
                writer.WriteLine(Space(22) & datum)
                ' These 13 blank lines bring each block to 24 lines so the next order lands on the
                ' next form. Changing the count shifts every following order.
                writer.WriteLine()
                writer.WriteLine()
                writer.WriteLine()
                writer.WriteLine()
                writer.WriteLine()
                writer.WriteLine()
                writer.WriteLine()
                writer.WriteLine()
                writer.WriteLine()
                writer.WriteLine()
                writer.WriteLine()
                writer.WriteLine()
                writer.WriteLine()
            End If
        Next
        Finally
            writer.Close()
        End Try
        ' If the dialog is cancelled, virmani.txt stays on disk and nothing is printed.
        Dim dlg As New PrintDialog
        dlg.PrinterSettings = New PrinterSettings
        If dlg.ShowDialog(Me) = DialogResult.OK Then
            DOSPrinter.SendFileToPrinter(dlg.PrinterSettings.PrinterName, "virmani.txt")
        End If

    End Sub

    ''' <summary>
    ''' Configures rptHUB3AVirman with margins and value-date visibility, builds the IBAN table,
    ''' binds both data sources and shows the report modally in the preview form.
    ''' </summary>
    Private Sub Hub3ALaserski()
        If VirmaniDataSet1.VIRMANI.Compute("count(oznacen)", "OZNACEN=1") = 0 Then
            MsgBox("Nema označenih virmana!")
            Exit Sub
        End If


        Dim frmVirm As New rptHUB3AVirman

        Dim appConfReaderBrackets As New System.Configuration.AppSettingsReader

        Dim strtop As String
        Dim defaulttop As Decimal
        Dim strleft As String
        Dim defaultleft As Decimal

        Dim frm As New frmPregledIzvjestaja


        Dim margini As New PageMargins
        Dim appConfReader As New System.Configuration.AppSettingsReader

        strtop = appConfReader.GetValue("TOP", GetType(String))
        strleft = appConfReader.GetValue("LEFT", GetType(String))

        ' Dots are replaced with commas so that CDec parses the setting under a culture that uses
        ' a comma as the decimal separator.
        strtop = strtop.Replace(".", ",")
        strleft = strleft.Replace(".", ",")

        ' The settings are in centimetres and are multiplied by 1440/2.54 to get twips. For
        ' example, TOP=1.5 gives about 850 twips.
        defaulttop = CDec(strtop) * 566.9291338582677
        defaultleft = CDec(strleft) * 566.9291338582677

        margini.topMargin = defaulttop
        margini.leftMargin = defaultleft

        frmVirm.PrintOptions.ApplyPageMargins(margini)

        ' When the box is unticked, the value-date object is suppressed, matching the blank date
        ' line in the text output.
        If CheckBox1.Checked = False Then
            frmVirm.ReportDefinition.Sections.Item("Section3").ReportObjects.Item("DATUMVALUTE1").ObjectFormat.EnableSuppress = True
        End If

        Dim iban1 = New IBAN

        Dim rds As New dsIBAN

        Dim iban As String
        Dim brojracunapri, brojracunapla As String

        ' Every row gets an IBAN row, marked or not, keyed by IDVIRMAN so the report can match it.
        ' A null account becomes an empty string before IBAN generation, and Int32.Parse throws on
        ' a non-integer IDVIRMAN.
        For Each dr As DataRow In VirmaniDataSet1.tableVIRMANI.Rows
            brojracunapri = String.Empty
            brojracunapla = String.Empty

            If Not IsDBNull(dr("BROJRACUNAPRI")) Then
                brojracunapri = dr("BROJRACUNAPRI").ToString
            End If


            If Not IsDBNull(dr("BROJRACUNAPLA")) Then
                brojracunapla = dr("BROJRACUNAPLA").ToString
            End If

            rds.IBAN.AddIBANRow(Int32.Parse(dr("IDVIRMAN").ToString), iban1.GenerirajIBANIzBrojaRacuna(brojracunapri, False, True), iban1.GenerirajIBANIzBrojaRacuna(brojracunapla, False, True))

        Next


        ' Table index 0 receives the whole VIRMANI dataset and index 1 the IBAN set, so the
        ' binding depends on the report's table order.
        frmVirm.Database.Tables(0).SetDataSource(VirmaniDataSet1)
        frmVirm.Database.Tables(1).SetDataSource(rds)

        frm.koji_izvjestaj(frmVirm)
        frm.ShowDialog()

    End Sub

    Private Sub SqlDataAdapter1_RowUpdated(ByVal sender As Object, ByVal e As System.Data.SqlClient.SqlRowUpdatedEventArgs) Handles SqlDataAdapter1.RowUpdated

    End Sub
    ''' <summary>
    ''' After each grid row edit, all pending changes in VirmaniDataSet1 are pushed through
    ''' davirmani. A failure only shows its message and is not rethrown.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        Try
            davirmani.Update(VirmaniDataSet1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub



End Class
