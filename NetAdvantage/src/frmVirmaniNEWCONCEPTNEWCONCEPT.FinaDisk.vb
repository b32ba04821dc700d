' Writes the marked payment orders of the VIRMANI table to a fixed-width text file in the current
' working directory, then copies it to a folder the user picks, preselecting drive A:. The file
' has three parts: a header line ending in 0, a totals line ending in 9, then one line ending in 1
' for each marked order. Payer name and account come from the first table row whether or not it is
' marked. Totals and counts cover only rows with OZNACEN=1. The method carries an Obsolete
' attribute.
Imports VGHelper
Imports Kcommon.FunkcijeOpste

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Imports Kcommon
Imports System.IO
Imports System.Math
Imports System.Environment
Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinEditors

Partial Public Class frmVirmaniNEWCONCEPTNEWCONCEPT
    Inherits System.Windows.Forms.Form


    <Obsolete("Ova funkcija se više NE koristi od 01.01.2013!")> _
    Private Sub DisketaFina()


        ' When no row is marked the method returns before any file is created.
        If VirmaniDataSet1.VIRMANI.Compute("count(oznacen)", "OZNACEN=1") = 0 Then
            MsgBox("Nema označenih virmana!")
            Exit Sub
        End If

        Dim red As DataRow
        ' Code page 1250 is a single-byte encoding, so each character takes one byte and the field
        ' widths in characters match the widths in bytes.
        Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(1250)

        ' The path is relative, so the file lands in the working directory; day 7, month 3, year
        ' 24 gives MM070324.zap.
        Dim nazivfajla As String = "MM" & Format(DATUMPREDAJE.Value, "ddMMyy") & ".zap"


        ' Declared as Object, so the Write calls below are late bound; False overwrites any
        ' earlier file of the same name.
        Dim stWriter As Object = New StreamWriter(nazivfajla, False, enc)
        Try
        stWriter.Write(Space(18))

        ' The three payer name parts are joined and padded to 60, but PadRight never truncates, so
        ' a longer name widens the line.
        Dim s As String = DBFunkcije.N2T(VirmaniDataSet1.VIRMANI.Rows(0).Item("PLA1"), "") & DBFunkcije.N2T(VirmaniDataSet1.VIRMANI.Rows(0).Item("PLA2"), "") & DBFunkcije.N2T(VirmaniDataSet1.VIRMANI.Rows(0).Item("PLA3"), "")
        s = s.PadRight(60)
        stWriter.Write(s)

        s = Format(DATUMPREDAJE.Value, "ddMMyy")
        stWriter.Write(s)
        stWriter.Write("000")
        stWriter.Write(Space(7))
        stWriter.Write(Space(1))
        stWriter.Write(Space(2))
        stWriter.Write(DBFunkcije.N2T(VirmaniDataSet1.VIRMANI.Rows(0).Item("izvordokumenta"), "   "))

        ' The first 7 characters of the payer account are written, with "0000000" when it is null.
        s = Strings.Left(DBFunkcije.N2T(VirmaniDataSet1.VIRMANI.Rows(0).Item("BROJRACUNAPLA"), "0000000"), 7)

        stWriter.Write(s.PadRight(7))
        ' Mid starts at the 9th character, so the 8th is never written; the null default
        ' "000000000" yields "0", padded to 18.
        s = Mid(DBFunkcije.N2T(VirmaniDataSet1.VIRMANI.Rows(0).Item("BROJRACUNAPLA"), "000000000"), 9)
        stWriter.Write(s.PadRight(18))
        stWriter.Write(Space(116))

        s = Format(DATUMPREDAJE.Value, "ddMMyyyy")

        stWriter.Write(s)

        stWriter.WriteLine("0")
        stWriter.Write(Space(18))
        s = DBFunkcije.N2T(VirmaniDataSet1.VIRMANI.Rows(0).Item("PLA1"), "") & DBFunkcije.N2T(VirmaniDataSet1.VIRMANI.Rows(0).Item("PLA2"), "") & DBFunkcije.N2T(VirmaniDataSet1.VIRMANI.Rows(0).Item("PLA3"), "")
        s = s.PadRight(60)
        stWriter.Write(s)

        ' Only marked rows are summed; the field layout comes from DoubleToString.
        s = DBFunkcije.DoubleToString(VirmaniDataSet1.VIRMANI.Compute("SUM(IZNOS)", "OZNACEN=1"))
        stWriter.Write(s)

        Dim ukupno As Integer = VirmaniDataSet1.VIRMANI.Compute("count(idvirman)", "OZNACEN=1")
        ' All three format sections are the same, so a count is always five zero-padded digits,
        ' e.g. 12 gives "00012".
        s = ukupno.ToString("00000;00000;00000")
        stWriter.Write(s)
        s = Strings.Left(DBFunkcije.N2T(VirmaniDataSet1.VIRMANI.Rows(0).Item("BROJRACUNAPLA"), "0000000"), 7)

        stWriter.Write(s.PadRight(7))
        s = Mid(DBFunkcije.N2T(VirmaniDataSet1.VIRMANI.Rows(0).Item("BROJRACUNAPLA"), "000000000"), 9)
        stWriter.Write(s.PadRight(18))
        ' This line uses the execution date, while the header uses the submission date.
        s = Format(DATUMIZVRSENJA.Value, "ddMMyyyy")
        stWriter.Write(s)
        stWriter.Write(Space(118))
        stWriter.WriteLine("9")

        ''' drugi dio zapisa u virman

        For Each red In VirmaniDataSet1.VIRMANI
            ' Unmarked rows are skipped, so the line count matches the count written in the totals
            ' line.
            If red.Item("OZNACEN") = True Then

                stWriter.Write(Space(18))
                s = DBFunkcije.N2T(red.Item("PRI1"), "") & DBFunkcije.N2T(red.Item("PRI2"), "") & DBFunkcije.N2T(red.Item("PRI3"), "")

                s = s.PadRight(60)
                stWriter.Write(s)


                ' Each text field follows the same pattern: null becomes spaces, longer values are
                ' cut and shorter ones padded, so every field keeps a fixed width; "ABC" in the
                ' 2-wide field gives "AB".
                s = DBFunkcije.N2T(red.Item("MODELZADUZENJA"), Space(2))
                If Len(s) > 2 Then
                    s = Strings.Left(s, 2)
                Else
                    s = s.PadRight(2)
                End If


                stWriter.Write(s)
                s = DBFunkcije.N2T(red.Item("POZIVZADUZENJA"), Space(22))
                If Len(s) > 22 Then
                    s = Strings.Left(s, 22)
                Else
                    s = s.PadRight(22)
                End If
                stWriter.Write(s)

                s = DBFunkcije.N2T(red.Item("OPISPLACANJAVIRMAN"), Space(36))
                If Len(s) > 36 Then
                    s = Strings.Left(s, 36)
                Else
                    s = s.PadRight(36)
                End If
                stWriter.Write(s)

                s = DBFunkcije.N2T(red.Item("SIFRAOPISAPLACANJAVIRMAN"), Space(2))
                If Len(s) > 2 Then
                    s = Strings.Left(s, 2)
                Else
                    s = s.PadRight(2)
                End If
                stWriter.Write(s)

                stWriter.Write(Space(4))

                s = DBFunkcije.DoubleToStringKRACI(red.Item("IZNOS"))
                stWriter.Write(s)

                s = DBFunkcije.N2T(red.Item("MODELODOBRENJA"), Space(2))
                If Len(s) > 2 Then
                    s = Strings.Left(s, 2)
                Else
                    s = s.PadRight(2)
                End If
                stWriter.Write(s)

                s = DBFunkcije.N2T(red.Item("POZIVODOBRENJA"), Space(22))
                If Len(s) > 22 Then
                    s = Strings.Left(s, 22)
                Else
                    s = s.PadRight(22)
                End If
                stWriter.Write(s)

                s = DBFunkcije.N2T(red.Item("BROJRACUNAPRI"), Space(7))
                If Len(s) > 7 Then
                    s = Strings.Left(s, 7)
                Else
                    s = s.PadRight(7)
                End If
                stWriter.Write(s)

                ' The null default of 17 spaces gives 9 spaces from position 9, which are then
                ' padded to 18.
                s = Mid(DBFunkcije.N2T(red.Item("BROJRACUNAPRI"), Space(17)), 9)
                stWriter.Write(s.PadRight(18))

                stWriter.Write(Space(2))

                stWriter.Write(Space(41))

                stWriter.WriteLine("1")

            End If
        Next

        Finally
            ' The writer is closed even when a write throws, which releases the file before the
            ' copy; the exception still propagates and skips the copy.
            stWriter.Close()
        End Try

        Dim ime As String = ""
        Dim fbd As New FolderBrowserDialog()
        ' If A:\ is missing, the user is asked about a diskette; answering No leaves the dialog's
        ' default path.
        If Directory.Exists("A:\") = False Then
            If MessageBox.Show("Jeste li ubacili disketu u disketni pogon?", "Zbrojni nalog", MessageBoxButtons.YesNo, _
           MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                fbd.SelectedPath = "A:"
            End If
        Else 'ako jeste
            fbd.SelectedPath = "A:"
        End If

        If fbd.ShowDialog = Windows.Forms.DialogResult.OK Then
            ime = fbd.SelectedPath & "\" & nazivfajla

            Try
                ' An existing target file is overwritten; a failed copy is only reported, and the
                ' local file stays.
                File.Copy(nazivfajla, ime, True)
                MsgBox("Disketa uspješno  kreirana u " & ime)

            Catch ex As Exception
                MsgBox("Disketa nije kreirana! " & ex.Message)
            End Try

        End If


    End Sub


End Class
