' Lays out each marked payment order row of VIRMANI as fixed-column text for a dot-matrix form,
' writes all of them to virmani.txt in code page 852 or 437 as chosen by the "kodnastranica" app
' setting, and then passes that file to DOSPrinter.SendFileToPrinter with the name of the printer
' the user picks. HUB1Matricni prints each value once. HUB11Matricni repeats the amount, accounts
' and references in a second column further right. Both print dates only when CheckBox1 is ticked.
' izvordokumenta_ValueChanged copies one control value into every row and saves the dataset
' through davirmani.
Imports NetAdvantage
Imports VGHelper
Imports VGHelper.DBFunkcije
Imports System.Text
Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.Configuration
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frmVirmani
    Inherits System.Windows.Forms.Form


    Private Sub HUB1Matricni()
        ' Compute counts the rows with OZNACEN=1. When there are none, the method stops before
        ' opening the file, so any earlier virmani.txt stays untouched.
        If VirmaniDataSet1.VIRMANI.Compute("count(oznacen)", "OZNACEN=1") = 0 Then
            MsgBox("Nema označenih virmana!")
            Exit Sub
        End If
        Dim i As Integer
        Dim ConfigurationAppSettings As New System.Configuration.AppSettingsReader
        Dim IznosDana As String
        Dim datumv As String
        Dim datumn As String
        Dim pom As String
        Dim drvirmana As DataRow
        Dim kodnastr As System.Text.Encoding
        Dim strkodnastr As String
        Dim iz, s, s1, s2, m, m1, sz As String
        Dim s_sz, p1, p2, p3, m2, mo, s_mo, si, sif As String
        Dim res As IntPtr = New IntPtr(0)
        strkodnastr = ConfigurationAppSettings.GetValue("kodnastranica", GetType(System.String))
        ' Any setting other than "852" selects code page 437. The character conversion further
        ' down runs only when the setting is exactly "437", so any other value writes in 437 with
        ' no conversion.
        If strkodnastr = "852" Then
            kodnastr = Encoding.GetEncoding(852)
        Else
            kodnastr = Encoding.GetEncoding(437)
        End If
        ' This is a relative path, so it resolves against the current working directory. False
        ' truncates the file on every run, so it only ever holds the current batch.
        Dim objWriter As New System.IO.StreamWriter("virmani.txt", False, kodnastr)
        ' Finally closes the writer so the file is flushed before printing. If a row throws, the
        ' exception still propagates and the print dialog is never reached.
        Try
        i = 0
        For Each drvirmana In VirmaniDataSet1.VIRMANI
            If drvirmana("oznacen") = True Then
                ' The "n" format uses the current culture with two decimals. In en-US, 1234.5
                ' becomes "1,234.50", then "* 1,234.50" (10 chars), which PadLeft(14) right-aligns
                ' with 4 leading spaces. Longer amounts are not cut.
                iz = Format(N20(drvirmana("iznos")), "n")
                iz = "* " + iz
                iz = iz.PadLeft(14)
                ' A null field falls back to 21 spaces. PadRight only lengthens the text; the cut
                ' to 21 happens further down.
                s1 = N2T(drvirmana("pla1"), Space(21)).padright(21)
                s2 = N2T(drvirmana("pla2"), Space(21)).padright(21)
                s = N2T(drvirmana("pla3"), Space(21)).padright(21)
                m1 = N2T(drvirmana("brojracunapla"), Space(18))
                sz = N2T(drvirmana("MODELZADUZENJA"), Space(2))
                s_sz = N2T(drvirmana("POZIVZADUZENJA"), Space(21))
                p1 = N2T(drvirmana("PRI1"), Space(21))
                p2 = N2T(drvirmana("PRI2"), Space(21))
                p3 = N2T(drvirmana("PRI3"), Space(21))
                p1 = p1.PadRight(21)
                p2 = p2.PadRight(21)
                p3 = p3.PadRight(21)
                m2 = N2T(drvirmana("BROJRACUNAPRI"), Space(18))
                mo = N2T(drvirmana("MODELODOBRENJA"), Space(2))
                s_mo = N2T(drvirmana("POZIVODOBRENJA"), Space(21))
                si = N2T(drvirmana("OPISPLACANJAVIRMAN"), Space(36))
                sif = N2T(drvirmana("SIFRAOPISAPLACANJAVIRMAN"), Space(2))
                ' These reassignments replace the values read just above, and these are the ones
                ' that get printed. A missing description therefore prints as one space, and p2 is
                ' no longer padded to 21.
                m1 = N2T(drvirmana("brojracunapla"), Space(18))
                sz = N2T(drvirmana("MODELZADUZENJA"), Space(2))
                s_sz = N2T(drvirmana("POZIVZADUZENJA"), Space(21))
                p1 = N2T(drvirmana("PRI1"), Space(21)).PadRight(21)
                p2 = N2T(drvirmana("PRI2"), Space(21))
                p3 = N2T(drvirmana("PRI3"), Space(21)).PadRight(21)
                m2 = N2T(drvirmana("BROJRACUNAPRI"), Space(18))
                mo = N2T(drvirmana("MODELODOBRENJA"), Space(2))
                s_mo = N2T(drvirmana("POZIVODOBRENJA"), Space(21))
                si = N2T(drvirmana("OPISPLACANJAVIRMAN"), Space(1))
                sif = N2T(drvirmana("SIFRAOPISAPLACANJAVIRMAN"), Space(2))
                ' A DBNull date gives an empty string. Any other value is converted implicitly to
                ' text, so its format follows the column type and the culture.
                If (CheckBox1.Checked = True) Then
                    datumv = If(IsDBNull(drvirmana("DATUMVALUTE")), "", drvirmana("DATUMVALUTE"))
                    datumn = If(IsDBNull(drvirmana("DATUMPODNOSENJA")), "", drvirmana("DATUMPODNOSENJA"))
                Else
                    datumv = ""
                    datumn = ""
                End If
                ' Cutting to 21 and 2 characters keeps long names and models from pushing the
                ' columns that follow. Account numbers, references and the description are not
                ' cut.
                p1 = Strings.Left(p1, 21)
                p2 = Strings.Left(p2, 21)
                p3 = Strings.Left(p3, 21)
                s1 = Strings.Left(s1, 21)
                s2 = Strings.Left(s2, 21)
                s = Strings.Left(s, 21)
                sz = Strings.Left(sz, 2)
                mo = Strings.Left(mo, 2)
                ' Only names and the description go through Ko852to437. Account numbers, models
                ' and references are written unconverted.
                If strkodnastr = "437" Then
                    s1 = Ko852to437(s1)
                    s2 = Ko852to437(s2)
                    s = Ko852to437(s)
                    p1 = Ko852to437(p1)
                    p2 = Ko852to437(p2)
                    p3 = Ko852to437(p3)
                    si = Ko852to437(si)
                End If
                ' ESC followed by "M" is a printer control sequence sent at the start of each
                ' record, ahead of the layout lines.
                objWriter.WriteLine(Chr(27) + "M")
                objWriter.WriteLine()
                objWriter.WriteLine()
                ' 52 spaces put the 14-character amount field in columns 53 to 66.
                objWriter.WriteLine(Space(52) & iz)
                objWriter.WriteLine()
                ' The payer name fills columns 3–23, the model columns 26–27, and the account
                ' starts at column 34.
                objWriter.WriteLine(Space(2) + s1 + Space(2) + sz + Space(6) & m1)
                objWriter.WriteLine(Space(2) & s2)
                ' The debit reference sits 8 spaces after the 21-character name, starting at
                ' column 32.
                objWriter.WriteLine(Space(2) & s & Space(8) & s_sz)
                objWriter.WriteLine()
                objWriter.WriteLine(Space(2) & p1 & Space(2) & mo & Space(6) & m2)
                objWriter.WriteLine(Space(2) & p2)
                objWriter.WriteLine(Space(2) & p3 & Space(8) & s_mo)
                objWriter.WriteLine()
                objWriter.WriteLine(Space(12) & sif & Space(5) & si)
                objWriter.WriteLine()
                objWriter.WriteLine(Space(5) & datumv)
                objWriter.WriteLine()
                objWriter.WriteLine(Space(5) & datumn)
                ' Each record writes 24 lines in total, counting the control line. Forms only stay
                ' aligned when that matches the printer's form feed pitch.
                objWriter.WriteLine()
                objWriter.WriteLine()
                objWriter.WriteLine()
                objWriter.WriteLine()
                objWriter.WriteLine()
                objWriter.WriteLine()
            End If
        Next
        Finally
        objWriter.Close()
        End Try

        ' The dialog opens after the file is closed. Cancelling leaves virmani.txt on disk
        ' unprinted.
        Dim dlg As New PrintDialog()
        dlg.PrinterSettings = New PrinterSettings()
        If (dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            DOSPrinter.SendFileToPrinter(dlg.PrinterSettings.PrinterName, "virmani.txt") 'ispisati file
        End If
    End Sub



    ''' <summary>
    ''' Sets the source field on every row, marked or not. EndCurrentEdit commits any pending bound
    ''' edit first so Update sees it. Every change of the control triggers a save, and a failed save
    ''' is only reported in a message box.
    ''' </summary>
    Private Sub izvordokumenta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles izvordokumenta.ValueChanged
        Dim dgr As System.Data.DataRow
        For Each dgr In Me.VirmaniDataSet1.VIRMANI
            dgr.Item("izvordokumenta") = izvordokumenta.Value
        Next
        Me.BindingContext(Me.VirmaniDataSet1.VIRMANI).EndCurrentEdit()
        Dim greska As Exception
        Try
            Me.davirmani.Update(VirmaniDataSet1)
        Catch greska

            MsgBox(greska.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Follows the same steps as HUB1Matricni but writes a wider layout, where each amount, account
    ''' and reference also appears again further to the right.
    ''' </summary>
    Private Sub HUB11Matricni()
        If VirmaniDataSet1.VIRMANI.Compute("count(oznacen)", "OZNACEN=1") = 0 Then
            MsgBox("Nema označenih virmana!")
            Exit Sub
        End If
        Dim i As Integer
        Dim ConfigurationAppSettings As New System.Configuration.AppSettingsReader
        Dim IznosDana As String
        Dim datumv As String
        Dim datumn As String
        Dim pom As String
        Dim drvirmana As DataRow
        Dim kodnastr As System.Text.Encoding
        Dim strkodnastr As String
        Dim iz, s, s1, s2, t, m, m1, sz As String
        Dim s_sz, p1, p2, p3, m2, mo, s_mo, si, sif As String
        Dim res As IntPtr = New IntPtr(0)
        strkodnastr = ConfigurationAppSettings.GetValue("kodnastranica", GetType(System.String))
        If strkodnastr = "852" Then
            kodnastr = Encoding.GetEncoding(852)
        Else
            kodnastr = Encoding.GetEncoding(437)
        End If
        Dim objWriter As New System.IO.StreamWriter("virmani.txt", False, kodnastr)
        Try
        i = 0
        For Each drvirmana In VirmaniDataSet1.VIRMANI
            If drvirmana("oznacen") = True Then
                ' Unlike HUB1Matricni, the raw field goes straight to Format without passing
                ' through N20.
                iz = Format((drvirmana("iznos")), "n")
                iz = "* " + iz
                iz = iz.PadLeft(14)
                s1 = N2T(drvirmana("pla1"), Space(21))
                s2 = N2T(drvirmana("pla2"), Space(21))
                s = N2T(drvirmana("pla3"), Space(21))
                m1 = N2T(drvirmana("brojracunapla"), Space(18))
                sz = N2T(drvirmana("MODELZADUZENJA"), Space(2))
                s_sz = N2T(drvirmana("POZIVZADUZENJA"), Space(21))
                p1 = N2T(drvirmana("PRI1"), Space(21))
                p2 = N2T(drvirmana("PRI2"), Space(21))
                p3 = N2T(drvirmana("PRI3"), Space(21))
                m2 = N2T(drvirmana("BROJRACUNAPRI"), Space(18))
                mo = N2T(drvirmana("MODELODOBRENJA"), Space(2))
                s_mo = N2T(drvirmana("POZIVODOBRENJA"), Space(21))
                si = N2T(drvirmana("OPISPLACANJAVIRMAN"), Space(36))
                sif = N2T(drvirmana("SIFRAOPISAPLACANJAVIRMAN"), Space(2))
                ' These reassignments are what get printed. s and p3 are padded to 21, while s2
                ' and p2 keep their natural length.
                s1 = N2T(drvirmana("pla1"), Space(21)).PadRight(21)
                s2 = N2T(drvirmana("pla2"), Space(21))
                s = N2T(drvirmana("pla3"), Space(21)).PadRight(21)
                m1 = N2T(drvirmana("brojracunapla"), Space(18))
                sz = N2T(drvirmana("MODELZADUZENJA"), Space(2))
                s_sz = N2T(drvirmana("POZIVZADUZENJA"), Space(21))
                p1 = N2T(drvirmana("PRI1"), Space(21)).PadRight(21)
                p2 = N2T(drvirmana("PRI2"), Space(21))
                p3 = N2T(drvirmana("PRI3"), Space(21)).PadRight(21)
                m2 = N2T(drvirmana("BROJRACUNAPRI"), Space(18))
                mo = N2T(drvirmana("MODELODOBRENJA"), Space(2))
                s_mo = N2T(drvirmana("POZIVODOBRENJA"), Space(21))
                si = N2T(drvirmana("OPISPLACANJAVIRMAN"), Space(1))
                sif = N2T(drvirmana("SIFRAOPISAPLACANJAVIRMAN"), Space(2))
                If (CheckBox1.Checked = True) Then
                    datumv = If(IsDBNull(drvirmana("DATUMVALUTE")), "", drvirmana("DATUMVALUTE"))
                    datumn = If(IsDBNull(drvirmana("DATUMPODNOSENJA")), "", drvirmana("DATUMPODNOSENJA"))
                Else
                    datumv = ""
                    datumn = ""
                End If
                p1 = Strings.Left(p1, 21)
                p2 = Strings.Left(p2, 21)
                p3 = Strings.Left(p3, 21)
                s1 = Strings.Left(s1, 21)
                s2 = Strings.Left(s2, 21)
                s = Strings.Left(s, 21)

                sz = Strings.Left(sz, 2)
                mo = Strings.Left(mo, 2)
                If strkodnastr = "437" Then
                    s1 = Ko852to437(s1)
                    s2 = Ko852to437(s2)
                    s = Ko852to437(s)
                    p1 = Ko852to437(p1)
                    p2 = Ko852to437(p2)
                    p3 = Ko852to437(p3)
                    si = Ko852to437(si)
                End If
                objWriter.WriteLine(Chr(27) + "M")
                objWriter.WriteLine()
                objWriter.WriteLine()
                ' The second copy of the amount starts 15 spaces after the first, at column 82.
                objWriter.WriteLine(Space(52) & iz & Space(15) & iz)
                objWriter.WriteLine()
                ' The right-hand copy uses the trimmed account, placed 20 spaces after the padded
                ' one.
                objWriter.WriteLine(Space(2) & s1 & Space(2) & sz & Space(6) & m1 & Space(20) + Trim(m1))
                objWriter.WriteLine(Space(2) & s2)
                ' Here the reference follows only 2 spaces after the name, not the 8 used in
                ' HUB1Matricni. The right-hand copy prints the model and then the trimmed
                ' reference.
                objWriter.WriteLine(Space(2) & s & Space(2) & s_sz & Space(25) & sz & Space(3) + Trim(s_sz))
                objWriter.WriteLine()
                objWriter.WriteLine(Space(2) & p1 & Space(2) & mo & Space(6) & m2 & Space(20) & Trim(m2))
                objWriter.WriteLine(Space(2) & p2)
                ' This mirrors the payer line for the payee: the model mo comes first, then the
                ' trimmed credit reference, with 2 spaces between them instead of 3.
                objWriter.WriteLine(Space(2) & p3 & Space(2) & s_mo & Space(25) & mo & Space(2) & Trim(s_mo))
                objWriter.WriteLine()
                ' The payment code sits at column 13 and the description starts 5 spaces after the
                ' 2-character code.
                objWriter.WriteLine(Space(12) & sif & Space(5) & si & Space(1) & Trim(t))
                objWriter.WriteLine()
                objWriter.WriteLine(Space(5) & datumv)
                objWriter.WriteLine()
                objWriter.WriteLine(Space(5) & datumn)
                objWriter.WriteLine()
                objWriter.WriteLine()
                objWriter.WriteLine()
                objWriter.WriteLine()
                objWriter.WriteLine()
                objWriter.WriteLine()
            End If
        Next
        Finally
        objWriter.Close()
        End Try

        ' The file is closed at this point, so the printer receives the whole batch in one job.
        Dim dlg As New PrintDialog()
        dlg.PrinterSettings = New PrinterSettings()
        If (dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            DOSPrinter.SendFileToPrinter(dlg.PrinterSettings.PrinterName, "virmani.txt") 'ispisati file
        End If
    End Sub

End Class
