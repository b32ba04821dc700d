' Writes the marked transfer orders (VIRMANI rows with OZNACEN=1) to a fixed-width text file named
' after the handover date, then offers to copy it to a folder the user picks, preset to drive A:.
' The file has a header line ending in "0", a totals line ending in "9", then one line per marked
' row ending in "1". Header and totals take payer data from row 0 of the table, whether or not
' that row is marked. Zbrojni_Nalog shows a report over the same dataset, and both routines stop
' when nothing is marked.
Imports System.IO
Imports System.Text
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.ApplicationBlocks.Data
Imports VGHelper

Partial Public Class frmVirmani
    Inherits System.Windows.Forms.Form

    Private Sub DisketaFina()
        Dim br As Integer
        Dim fajl As [String]
        Dim st As [String]
        Dim dirDlg As FolderBrowserDialog
        Dim pat As [String]
        Dim red As DataRow
        Dim dr As Object

        ' Stops before any file is created, so an empty selection leaves no stale file behind.
        If VirmaniDataSet1.VIRMANI.Compute("count(oznacen)", "OZNACEN=1") = 0 Then
            MsgBox("Nema označenih virmana!")
            Exit Sub
        End If
        Dim PertTab As IntPtr
        PertTab = IntPtr.Zero

        Dim win1250 As Encoding = Encoding.GetEncoding(1250)
        ' The name is MM, then six digits for day, month and two-digit year, then .zap. It is a
        ' relative path, so the file lands in the current working directory.
        fajl = "MM" + Format(DATUMPREDAJE.Value, "ddMMyy") + ".zap"

        ' The file is written in Windows-1250, and False overwrites an existing file of the same
        ' name. Because dr is declared as Object, every call on it is late-bound.
        dr = New System.IO.StreamWriter(fajl, False, win1250)
        Try

        dr.Write(Space(18))                 ' strictno 0-18

        ' PadRight only pads, so a joined payer name longer than 60 characters widens the line and
        ' shifts every later field.
        st = N2T(VirmaniDataSet1.VIRMANI.Rows(0)("PLA1"), "") & N2T(VirmaniDataSet1.VIRMANI.Rows(0)("PLA2"), "") & N2T(VirmaniDataSet1.VIRMANI.Rows(0)("PLA3"), "")
        st = st.PadRight(60)
        dr.Write(st)
        st = Format(DATUMPREDAJE.Value, "ddMMyy")
        dr.Write(st)
        dr.Write("000")                 ' broj izmjene <starog posiljatelja>
        dr.Write(Space(7))
        dr.Write(Space(1))
        dr.Write(Space(2))                   ' K2 - vrsta nalogodavatelja 
        dr.Write(N2T(VirmaniDataSet1.VIRMANI.Rows(0)("izvordokumenta"), "   "))

        'Broj zbrojnog naloga posiljatelja 7 znamenki danom 
        st = Strings.Left(N2T(VirmaniDataSet1.VIRMANI.Rows(0)("BROJRACUNAPLA"), "0000000"), 7)
        ' Holds the first seven characters of the payer account, or seven zeros when it is null.
        dr.Write(st.PadRight(7))

        '8-256 K2 - model i poziv na broj nalogodavatelja
        st = Mid(N2T(VirmaniDataSet1.VIRMANI.Rows(0)("BROJRACUNAPLA"), "000000000"), 9)
        ' Mid starts at the ninth character, so the eighth is never written. For a 17-character
        ' account, characters 1-7 go in the previous field and 9-17 here. An account shorter than
        ' nine characters yields an empty string, padded to 18 spaces.
        dr.Write(st.PadRight(18))

        dr.Write(Space(116))                 ' zagrada do referentnog broja
        st = Format(DATUMPREDAJE.Value, "ddMMyyyy")
        dr.Write(st)
        dr.WriteLine("0")                   ' tip transakcije 0-  placanje
        dr.Write(Space(18))
        st = N2T(VirmaniDataSet1.VIRMANI.Rows(0)("PLA1"), "") & N2T(VirmaniDataSet1.VIRMANI.Rows(0)("PLA2"), "") & N2T(VirmaniDataSet1.VIRMANI.Rows(0)("PLA3"), "")
        st = st.PadRight(60)
        dr.Write(st)

        st = DBFunkcije.DoubleToString(VirmaniDataSet1.VIRMANI.Compute("SUM(IZNOS)", "OZNACEN=1"))
        dr.Write(st)

        br = VirmaniDataSet1.VIRMANI.Compute("count(idvirman)", "OZNACEN=1")
        ' The three format sections give five digits for positive, negative and zero counts, so 42
        ' becomes "00042".
        st = br.ToString("00000;00000;00000")
        dr.Write(st)

        st = Strings.Left(N2T(VirmaniDataSet1.VIRMANI.Rows(0)("BROJRACUNAPLA"), "0000000"), 7)
        dr.Write(st.PadRight(7))
        st = Mid(N2T(VirmaniDataSet1.VIRMANI.Rows(0)("BROJRACUNAPLA"), "000000000"), 9)
        dr.Write(st.PadRight(18))
        ' The totals line carries the execution date, while the header carries the handover date.
        st = Format(DATUMIZVRSENJA.Value, "ddMMyyyy")
        dr.Write(st)
        dr.Write(Space(118))
        dr.WriteLine("9")                    '  9-


        ' Rows are written in table order, and unmarked rows are skipped.
        For Each red In VirmaniDataSet1.VIRMANI
            If red("OZNACEN") = True Then

                dr.Write(Space(18))
                st = N2T(red("PRI1"), "") & N2T(red("PRI2"), "") & N2T(red("PRI3"), "")
                st = st.PadRight(60)
                dr.Write(st)
                st = N2T(red("MODELZADUZENJA"), Space(2))
                ' Each field is cut to its width or padded to it, so it stays fixed, and a null
                ' takes the all-space default.
                If Len(st) > 2 Then st = Strings.Left(st, 2) Else st = st.PadRight(2)
                dr.Write(st)
                st = N2T(red("POZIVZADUZENJA"), Space(22))
                If Len(st) > 22 Then st = Strings.Left(st, 22) Else st = st.PadRight(22)
                dr.Write(st)
                st = N2T(red("OPISPLACANJAVIRMAN"), Space(36))
                If Len(st) > 36 Then st = Strings.Left(st, 36) Else st = st.PadRight(36)
                dr.Write(st)
                st = N2T(red("SIFRAOPISAPLACANJAVIRMAN"), Space(2))
                If Len(st) > 2 Then st = Strings.Left(st, 2) Else st = st.PadRight(2)
                dr.Write(st)
                dr.Write(Space(4))

                st = DoubleToStringKRACI(red("IZNOS"))
                dr.Write(st)


                st = N2T(red("MODELODOBRENJA"), Space(2))
                If Len(st) > 2 Then st = Strings.Left(st, 2) Else st = st.PadRight(2)
                dr.Write(st)
                st = N2T(red("POZIVODOBRENJA"), Space(22))
                If Len(st) > 22 Then st = Strings.Left(st, 22) Else st = st.PadRight(22)
                dr.Write(st)

                st = N2T(red("BROJRACUNAPRI"), Space(7))
                If Len(st) > 7 Then st = Strings.Left(st, 7) Else st = st.PadRight(7)
                dr.Write(st)
                ' Splits the payee account the same way as the payer account, skipping its eighth
                ' character.
                st = Mid(N2T(red("BROJRACUNAPRI"), Space(9)), 9)
                dr.Write(st.PadRight(18))
                dr.Write(Space(2))                  '? 17 - vrsta djela
                dr.Write(Space(41))
                dr.WriteLine("1")                    '  finalni zapis '

            End If
        Next
        Finally
        ' The writer is closed even when a write throws, so the partial file is flushed. The
        ' exception still leaves the method before the copy step.
        dr.Close()
        End Try

        pat = ""
        dirDlg = New FolderBrowserDialog
        ' When A:\ is not visible, the user is asked whether a diskette is inserted, and only a
        ' Yes presets A:.
        If Not Directory.Exists("A:\") Then
            If MessageBox.Show("Jeste li ubacili disketu u disketni pogon?", "Zbrojni nalog", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                dirDlg.SelectedPath = "A:"
            End If
        Else
            dirDlg.SelectedPath = "A:"
        End If
        If dirDlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            pat = dirDlg.SelectedPath + "\" + fajl
            Try
                ' Overwrites any file of that name at the target, and the local copy stays in
                ' place.
                File.Copy(fajl, pat, True)
                MsgBox("Disketa uspješno  kreirana u " + pat)
            Catch ex As Exception
                MsgBox("Disketa nije kreirana! " + ex.Message)
            End Try
        End If

    End Sub
    Private Sub Zbrojni_Nalog()

        Dim izvj As ispisListeVirmana
        If VirmaniDataSet1.VIRMANI.Rows.Count = 0 Then Exit Sub
        If VirmaniDataSet1.VIRMANI.Compute("count(oznacen)", "OZNACEN=1") = 0 Then
            MsgBox("Nema označenih virmana!")
            Exit Sub
        End If

        izvj = New ispisListeVirmana
        Dim SDatum As New System.Data.DataSet

        izvj.SetDataSource(VirmaniDataSet1)
        izvj.SetParameterValue("datumpred", DATUMPREDAJE.Value)
        izvj.SetParameterValue("datumizv", DATUMIZVRSENJA.Value)
        ' The marked-row count is passed to the report as brojnaloga.
        Dim val As Integer = VirmaniDataSet1.VIRMANI.Compute("COUNT(OZNACEN)", "OZNACEN=1")
        izvj.SetParameterValue("brojnaloga", val)
        Dim forma As New frmPregledIzvjestaja
        forma.koji_izvjestaj(izvj)
        ' Show opens the viewer without blocking, so this method returns at once.
        forma.Show()

    End Sub

End Class
