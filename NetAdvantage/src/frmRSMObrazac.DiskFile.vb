' Builds the R-SM submission file and previews the form pages, working from the header table RSMA
' and the per-insured detail table RSMA1 in RsmaDataSet1, plus the user data in DSKORISNIK.
' DisketaRSM writes fixed-width records to regos.rm0 in the working directory and offers to copy
' the file to a chosen folder, defaulting to A:\. It then hashes the local file through m_Test and
' shows page A with the hash split into four parameters. The explorer-bar handler routes item keys
' to regenerating the form, previewing page A or B, or producing the file, and the Validating
' handlers call SNIMI_RSM after edits. CheckBoxUseMBoverOIB steers both the identifier fields
' written to the file and the ForsirajMB parameter of page B.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmRSMObrazac
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the records in a fixed order: header ending "0", page-A data ending "3", one record
    ''' per RSMA1 row ending "5", a count record ending "7" and a closing record ending "9". It then
    ''' copies the file, hashes it and shows page A. Every step reads RSMA.Rows(0) and
    ''' DSKORISNIK.KORISNIK.Rows(0).
    ''' </summary>
    Public Sub DisketaRSM()
        ' The guard is needed because later lines index Rows(0) without further checks.
        If RsmaDataSet1.RSMA.Rows.Count = 0 Then
            MsgBox("Potrebno je učitati podatke!")
            Exit Sub
        End If
        Dim dr_rsma1 As DataRow
        Dim sKontrolniString As String
        Dim reportRSObrazac As stranicaAnova
        Dim hash1, hash2, hash3, hash4

        Dim frmPregledIzvjestaja2 As frmPregledIzvjestaja
        Dim sPrviString As String
        Dim sHashString As String
        Dim sHash As String
        Dim sMbObveznika, sMBGObveznika, sOIBObveznika As String
        Dim sMBOObveznika As String
        Dim sOIBOsiguranika As String
        Dim sBrojZaglavlja As String
        Dim sOsiguranikOIB As String
        Dim sNazivObveznika As String
        Dim sAdresaObveznika As String
        Dim sKontaktOsoba As String
        Dim sKontaktTel As String
        Dim sEmailObveznika As String
        Dim Datum_stvaranja_datoteke As String
        Dim sOznakaVerzije As String
        Dim sRezerva As String
        Dim sNula As String
        Dim sMBOOsiguranika As String
        Dim sMBGOsiguranika As String

        ''''''''''''''''''''''''''''''''
        'provjeri otvaranje datoteke
        ''''''''''''''''''''''''''''''''
        Try
            ' File number 1 is shared by every Print call below and by both FileClose calls.
            ' Output mode replaces any earlier regos.rm0.
            FileOpen(1, "regos.rm0", OpenMode.Output, OpenAccess.Write)
        Catch e As Exception
            MsgBox(e.Message)
            FileClose(1)
            Exit Sub
        End Try
        ' Finally closes the file even when building a record throws. There is no Catch, so such
        ' an exception leaves the sub and the copy, hash and report steps never run.
        Try
        '0 stranica
        '''''''''''''''''''''''''''''''
        sOIBOsiguranika = Space(12)

        sMbObveznika = RsmaDataSet1.RSMA.Rows(0)("MBOBVEZNIKA")
        sMBGObveznika = RsmaDataSet1.RSMA.Rows(0)("MBGOBVEZNIKA")
        ' This variable takes the MBOBVEZNIKA value, the same value as sMbObveznika, so the
        ' 11-character test below applies to that column.
        sOIBObveznika = RsmaDataSet1.RSMA.Rows(0)("MBOBVEZNIKA")
        ' The payer identifier is always meant to fill 13 characters. With the checkbox clear and
        ' an 11-character value, two spaces are put in front of it. Otherwise a 13-character
        ' MBGOBVEZNIKA is used as is. Failing that, the value depends on the checkbox.
        If CheckBoxUseMBoverOIB.Checked = False And sOIBObveznika.Length = 11 Then
            sMBOObveznika = "  " & sOIBObveznika
        Else
            If sMBGObveznika.Length = 13 Then
                sMBOObveznika = sMBGObveznika
            End If
            If sMBGObveznika.Length <> 13 Then
                If CheckBoxUseMBoverOIB.Checked = True Then
                    sMBOObveznika = DUZINA(sMbObveznika, 13)
                Else
                    ' Example: an 8-character number gives "MBROJ" plus 8 characters, which is 13.
                    sMBOObveznika = "MBROJ" + sMbObveznika
                End If
            End If

        End If



        sNazivObveznika = RsmaDataSet1.RSMA.Rows(0)("NAZIVOBVEZNIKA")
        sNazivObveznika = sNazivObveznika.Trim()
        sNazivObveznika = DUZINA(sNazivObveznika, 50)
        sAdresaObveznika = RsmaDataSet1.RSMA.Rows(0)("ADRESA")
        sAdresaObveznika = sAdresaObveznika.Trim()
        sAdresaObveznika = DUZINA(sAdresaObveznika, 50)
        sKontaktOsoba = (DUZINA(DSKORISNIK.KORISNIK.Rows(0)("KONTAKTOSOBA"), 50))
        sKontaktTel = (DUZINA(DSKORISNIK.KORISNIK.Rows(0)("KONTAKTTELEFON"), 10))
        sEmailObveznika = (DUZINA(DSKORISNIK.KORISNIK.Rows(0)("EMAIL"), 30))
        ' Today's date as ddMMyyyy is always 8 characters.
        Datum_stvaranja_datoteke = Format(Today, "ddMMyyyy")
        sOznakaVerzije = "RM500"
        sRezerva = Space(21)
        sNula = "0"


        ' If each DUZINA result matches its number, the header adds up to
        ' 12+13+50+50+50+10+30+8+5+21+1 = 250 characters. Print adds no line ending, so every
        ' record appends vbCrLf itself.
        sPrviString = sOIBOsiguranika & sMBOObveznika & sNazivObveznika & sAdresaObveznika & sKontaktOsoba & sKontaktTel & sEmailObveznika & Datum_stvaranja_datoteke & sOznakaVerzije & sRezerva & sNula + vbCrLf
        Print(1, sPrviString)
        ' A  stranica dio
        '''''''''''''''''''''''''''''''''''''''''''''''''''''
        sHashString = Space(14)
        ' The page-A record starts with 14 spaces and then takes the user's OIB from DSKORISNIK
        ' rather than from RSMA.
        sHashString = sHashString & DUZINA((DSKORISNIK.KORISNIK).Rows(0)("OIBKORISNIK"), 11)
        sHashString = sHashString & DUZINA(RsmaDataSet1.RSMA.Rows(0)("IDENTIFIKATOROBRASCA"), 4)
        sHashString = sHashString & DUZINA((DSKORISNIK.KORISNIK).Rows(0)("KORISNIK1NAZIV"), 50)
        sHashString = sHashString & DUZINA((DSKORISNIK.KORISNIK).Rows(0)("KORISNIK1ADRESA"), 50)
        sHashString = sHashString & DUZINA(RsmaDataSet1.RSMA.Rows(0)("IDRSVRSTEOBVEZNIKA"), 2) ' od 91 do 92        
        sHashString = sHashString _
        & DUZINA(RsmaDataSet1.RSMA.Rows(0)("MJESECOBRACUNARSM"), 2) _
        & DUZINA(RsmaDataSet1.RSMA.Rows(0)("GODINAOBRACUNARSM"), 4)
        sHashString = sHashString & DUZINA(RsmaDataSet1.RSMA.Rows(0)("IDRSVRSTEOBRACUNA"), 2)
        sHashString = sHashString & DUZINA(RsmaDataSet1.RSMA.Rows(0)("BROJOSIGURANIKA"), 5)
        ' The five amounts go through DoubleToString. Their width in the record is therefore set
        ' by that helper, not by a number given here.
        sHashString = sHashString & VGHelper.DBFunkcije.DoubleToString(RsmaDataSet1.RSMA.Rows(0)("IZNOSOBRACUNANEPLACE"))
        sHashString = sHashString & VGHelper.DBFunkcije.DoubleToString(RsmaDataSet1.RSMA.Rows(0)("IZNOSOSNOVICEZADOPRINOSE"))
        sHashString = sHashString & VGHelper.DBFunkcije.DoubleToString(RsmaDataSet1.RSMA.Rows(0)("MIO1"))
        sHashString = sHashString & VGHelper.DBFunkcije.DoubleToString(RsmaDataSet1.RSMA.Rows(0)("MIO2"))
        sHashString = sHashString & VGHelper.DBFunkcije.DoubleToString(RsmaDataSet1.RSMA.Rows(0)("IZNOSISPLACENEPLACE"))
        sHashString = sHashString _
        & DUZINA(RsmaDataSet1.RSMA.Rows(0)("GODINAISPLATERSM"), 4) _
        & DUZINA(RsmaDataSet1.RSMA.Rows(0)("MJESECISPLATERSM"), 2)
        sHashString = sHashString & Space(7 + 17)
        sHashString = sHashString & "3" & vbCrLf
        ''''''''''''''''''''''''''''''''
        'writing data into the file
        ''''''''''''''''''''''''''''''''
        Print(1, sHashString)
        'SAD RED
        For Each dr_rsma1 In RsmaDataSet1.RSMA1.Rows
            'IDENTIFIKATOROBRASCA
            'IDENTIFIKATORSTRANICE
            'rednibroj

            If dr_rsma1("oibosiguranika") IsNot DBNull.Value Then
                ' A null OIB becomes 11 zeros. Because that is 11 characters long, it passes the
                ' length test below.
                sOsiguranikOIB = dr_rsma1("oibosiguranika")
            Else
                sOsiguranikOIB = "00000000000"
            End If

            If dr_rsma1("mbgosiguranika") IsNot DBNull.Value Then
                sMBGOsiguranika = dr_rsma1("mbgosiguranika")
            Else
                sMBGOsiguranika = "0000000000000"
            End If

            ' Example: with the checkbox clear and a null OIB, the result is two spaces plus 11
            ' zeros, and MBGOSIGURANIKA is never consulted. With the checkbox set, a 13-character
            ' MBG is used. If the MBG has any other length, it is passed through DUZINA with 13.
            If CheckBoxUseMBoverOIB.Checked = False And sOsiguranikOIB.Length = 11 Then
                sMBOOsiguranika = "  " & sOsiguranikOIB
            ElseIf sMBGOsiguranika.Length = 13 Then
                sMBOOsiguranika = sMBGOsiguranika
            Else
                sMBOOsiguranika = DUZINA(sMBGOsiguranika, 13)
            End If

            '''''B 
            sHashString = dr_rsma1("rednibroj")
            ' The record starts with rednibroj exactly as stored, with no width applied.
            sHashString = sHashString & sMBOOsiguranika
            sHashString = sHashString & DUZINA(dr_rsma1("prezimeiime"), 30)

            ' These code columns are appended raw with "+", so their widths come from the stored
            ' values.
            sHashString = sHashString + dr_rsma1("sifragradarada") ' od 36 do 38
            sHashString = sHashString + dr_rsma1("OO")
            sHashString = sHashString + dr_rsma1("b")
            sHashString = sHashString + dr_rsma1("OD")

            sHashString = sHashString + dr_rsma1("DOO")

            sHashString = sHashString & VGHelper.DBFunkcije.DoubleToString(dr_rsma1("iznosobracunaneplacersmb"))
            sHashString = sHashString + VGHelper.DBFunkcije.DoubleToString(dr_rsma1("IZNOSOSNOVICEZADOPRINOSERSMB"))
            sHashString = sHashString + VGHelper.DBFunkcije.DoubleToString(dr_rsma1("mio1rsmb"))
            sHashString = sHashString + VGHelper.DBFunkcije.DoubleToString(dr_rsma1("mio2rsmb"))
            sHashString = sHashString + VGHelper.DBFunkcije.DoubleToString(dr_rsma1("IZNOSISPLACENEPLACERSMB"))

            ' A filler of 7+84+24 = 115 spaces comes before the closing "5".
            sHashString = sHashString & Space(7 + 84 + 24)
            sHashString = sHashString & "5" & vbCrLf
            ''''''''''''''''''''''''''''''''
            'writing data into the file
            ''''''''''''''''''''''''''''''''
            Print(1, sHashString)
        Next
        'broj zaglavlja
        '''
        sBrojZaglavlja = Space(14)

        sBrojZaglavlja = sBrojZaglavlja & DUZINA(DSKORISNIK.KORISNIK.Rows(0)("OIBKORISNIK"), 11)
        sBrojZaglavlja = sBrojZaglavlja & DUZINA(RsmaDataSet1.RSMA.Rows(0)("IDENTIFIKATOROBRASCA"), 4)
        ' The count is taken from RSMA1.Rows, so it equals the number of "5" records just written.
        ' It is formatted through BrojVodeceNule with 5.
        sBrojZaglavlja = sBrojZaglavlja & VGHelper.DBFunkcije.BrojVodeceNule(RsmaDataSet1.RSMA1.Rows.Count, 5, 0, False)

        sBrojZaglavlja = sBrojZaglavlja + Format(Today, "ddMMyyyy")
        ' Adding 14+11+4+5+8 to 207 spaces and the "7" gives 250 characters, provided the helper
        ' results match their numbers.
        sBrojZaglavlja = sBrojZaglavlja + Space(105 + 85 + 17)

        sBrojZaglavlja = sBrojZaglavlja & "7" & vbCrLf
        ''''''''''''''''''''''''''''''''
        'writing data into the file
        ''''''''''''''''''''''''''''''''
        Print(1, sBrojZaglavlja)

        'hash zaglavlja
        '''
        '''

        sKontrolniString = sOIBOsiguranika
        ' The record reuses sOIBOsiguranika, which still holds the 12 spaces set at the start, and
        ' the payer identifier from the header. The total is 12+13+8+6+82+128+1 = 250 characters.
        sKontrolniString = sKontrolniString + sMBOObveznika
        sKontrolniString = sKontrolniString + Format(Today, "ddMMyyyy") '
        sKontrolniString = sKontrolniString & "000001"
        sKontrolniString = sKontrolniString + Space(82)

        sKontrolniString = sKontrolniString + Space(128)
        sKontrolniString = sKontrolniString & "9" & vbCrLf
        Print(1, sKontrolniString)
        Finally
        FileClose(1)
        End Try


        Dim replyOk As DialogResult
        Dim poContent As String
        poContent = ""
        Dim ourFBD As FolderBrowserDialog
        ourFBD = New FolderBrowserDialog

        ' The folder dialog opens in every case. A:\ is preselected when it exists, or when the
        ' user answers Yes after it was not found.
        If System.IO.Directory.Exists("A:\") = False Then
            If MessageBox.Show("Jeste li ubacili disketu u disketni pogon?", "RSM obrazac", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                ourFBD.SelectedPath = "A:\"

            End If
        Else
            ourFBD.SelectedPath = "A:\"
        End If
        replyOk = ourFBD.ShowDialog()
        If replyOk = Windows.Forms.DialogResult.OK Then
            ' The copy is always named REGOS.RM0 inside the chosen folder. Cancelling the dialog
            ' skips the copy, but hashing and the report still follow.
            poContent = ourFBD.SelectedPath + "\REGOS.RM0"
            Try
                ' Overwrite is on, so an existing REGOS.RM0 in the target folder is replaced.
                System.IO.File.Copy("regos.rm0", poContent, True)

                MsgBox("Disketa uspješno  kreirana! ")
            Catch Err As Exception

                MsgBox("Disketa nije kreirana! " + Err.Message)

            End Try

        End If

        ' The hash is taken from the local regos.rm0, not from the copy, so it is computed whether
        ' or not the copy succeeded.
        m_Test.Reset()
        m_Test.HashFile("regos.rm0")
        m_Test.Final()
        m_Test.ReportHash(sHash, 0)
        ' The following lines use sHash as the hash text once ReportHash returns. After spaces are
        ' removed, it is cut into four 10-character pieces.
        sHash = Replace(sHash, " ", "")
        ' Mid returns a shorter or empty string when the text runs out, and anything past
        ' character 40 is not used.
        hash1 = Mid(sHash, 1, 10)
        hash2 = Mid(sHash, 11, 10)
        hash3 = Mid(sHash, 21, 10)
        hash4 = Mid(sHash, 31, 10)


        'stampanje A stranice!

        reportRSObrazac = New stranicaAnova

        reportRSObrazac.SetDataSource(RsmaDataSet1)
        reportRSObrazac.SetParameterValue("hash1", hash1)
        reportRSObrazac.SetParameterValue("hash2", hash2)
        reportRSObrazac.SetParameterValue("hash3", hash3)
        reportRSObrazac.SetParameterValue("hash4", hash4)
        reportRSObrazac.SetParameterValue("brojstranicab", "")
        ' A payer MBG made of 13 zeros hides its field in Section5. Eight zeros in MBOBVEZNIKA
        ' hides the other field.
        If RsmaDataSet1.RSMA.Rows(0)("MBGOBVEZNIKA") = "0000000000000" Then
            reportRSObrazac.ReportDefinition.Sections("Section5").ReportObjects.Item("MBGOBVEZNIKA1").ObjectFormat.EnableSuppress = True
        End If
        If RsmaDataSet1.RSMA.Rows(0)("MBOBVEZNIKA") = "00000000" Then
            reportRSObrazac.ReportDefinition.Sections("Section5").ReportObjects.Item("MBOBVEZNIKA1").ObjectFormat.EnableSuppress = True
        End If

        frmPregledIzvjestaja2 = New frmPregledIzvjestaja
        frmPregledIzvjestaja2.koji_izvjestaj(reportRSObrazac)
        ' Shown without a modal wait, unlike the page previews in the explorer-bar handler.
        frmPregledIzvjestaja2.Show()

    End Sub

    Private Sub identifikatorobrasca_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles identifikatorobrasca.Validating
        ' SNIMI_RS obrazac SAMO AKO JE NAPRAVLJEN KLIK NA GUMB PRETRAGA NEWEMPLOYEE SNIMI
    End Sub

    Private Sub frmRSMObrazac_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Not Me.Modal Then
            ' Only a non-modal instance clears the main form's flag that marks this form as
            ' displayed.
            CType(Me.MdiParent, NetAdvantage.frmMain).m_bPrikazanoRSMObrazac = False 'pazi ovo
        End If
    End Sub

    ''' <summary>
    ''' Removes a stored form by identifier. The detail rows in RSMA1 go first, then the RSMA
    ''' header, over one connection.
    ''' </summary>
    Private Function brisi_RSM(ByVal IDENT As String)
        Dim UpisiBOB As New SqlClient.SqlCommand
        Dim cnRedni As New SqlClient.SqlConnection

        cnRedni.ConnectionString = ZalbeNex.Configuration.ConnectionString

        UpisiBOB.CommandText = "delete from RSMA1 where IDENTIFIKATOROBRASCA = @IDENT"
        ' A Nothing identifier is sent as an empty string.
        UpisiBOB.Parameters.AddWithValue("@IDENT", If(IDENT, ""))
        UpisiBOB.CommandType = CommandType.Text
        UpisiBOB.Connection = cnRedni
        cnRedni.Open()
        UpisiBOB.ExecuteScalar()
        ' Only CommandText changes, so the @IDENT parameter added earlier serves the second delete
        ' too.
        UpisiBOB.CommandText = "delete from RSMA where IDENTIFIKATOROBRASCA = @IDENT"
        UpisiBOB.CommandType = CommandType.Text
        UpisiBOB.ExecuteScalar()
        cnRedni.Close()
    End Function

    Private Sub mjesecobracuna_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mjesecobracuna.Validating
        SNIMI_RSM()
    End Sub

    Private Sub mjesecisplate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        SNIMI_RSM()
    End Sub

    Private Sub godinaisplate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        SNIMI_RSM()
    End Sub

    Private Sub godinaobracuna_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles godinaobracuna.Validating
        SNIMI_RSM()
    End Sub

    Private Sub ucbVrstaObveznika_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ucbVrstaObveznika.Validating
        SNIMI_RSM()
    End Sub

    Private Sub ucboVrstaObracuna_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ucboVrstaObracuna.Validating
        Dim dr_rsma1 As DataRow
        If Not ucboVrstaObracuna.SelectedRow Is Nothing Then
            ' Choosing calculation type "03" offers to set OD and DOO to "00" on every RSMA1 row
            ' before saving.
            If ucboVrstaObracuna.SelectedRow.Cells("IDRSVRSTEOBRACUNA").Value = "03" Then
                If MsgBox("Želite li svim osiguranicima na stranici B postaviti razdoblje od-do na 00 do 00", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    For Each dr_rsma1 In RsmaDataSet1.RSMA1.Rows
                        dr_rsma1("OD") = "00"
                        dr_rsma1("DOO") = "00"
                    Next

                End If

            End If
        End If

        ' SNIMI_RSM runs whether or not the type was "03" or the prompt was accepted.
        SNIMI_RSM()
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Select Case e.Item.Key
            Case "ponovnostvori"
                Dim uf As frmUnosPojma
                uf = New frmUnosPojma
                ' The text box takes at most 4 characters and starts with the current identifier.
                uf.TextBox1.MaxLength = 4
                uf.TextBox1.Text = identifikatorobrasca.Value
                uf.Text = "Povrdite ili unesite željeni identifikator R-SM obrasca..."
                uf.ShowDialog()

                ' An empty entry fails IsNumeric and is rejected, as is any non-numeric text.
                If uf.UneseniPojam.ToString.Length < 5 And IsNumeric(uf.UneseniPojam.ToString) Then

                    ' The stored form is deleted under the identifier currently on screen, before
                    ' the new one is used. Both local tables are then emptied and regenerated
                    ' under the entered value.
                    brisi_RSM(identifikatorobrasca.Value)
                    RsmaDataSet1.RSMA1.Clear()
                    RsmaDataSet1.RSMA.Clear()
                    generiraj_novirsm(uf.UneseniPojam)
                    SNIMI_RSM()


                Else
                    MessageBox.Show("Neispravan identifikator R-Sm obrasca!" + vbCrLf + "Ponovite postupak...", "Obrazac R-Sm ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)


                End If
                ' The first grid row is selected whether or not regeneration happened.
                If UltraGrid1.Rows.Count > 0 Then
                    UltraGrid1.Rows(0).Selected = True
                    UltraGrid1.Rows(0).Activated = True
                End If
                UltraGrid1.Select()

            Case "stranicaa"
                Dim aa As frmPregledIzvjestaja
                Dim reportRSObrazac As stranicaAnova
                Dim intBrojStranicaA As Integer
                reportRSObrazac = New stranicaAnova

                If RsmaDataSet1.RSMA.Rows.Count = 0 Then
                    MsgBox("Potrebno je učitati podatke!")
                    Exit Sub
                End If

                reportRSObrazac.SetDataSource(RsmaDataSet1)
                If RsmaDataSet1.RSMA.Rows(0)("MBGOBVEZNIKA") = "0000000000000" Then
                    reportRSObrazac.ReportDefinition.Sections("Section5").ReportObjects.Item("MBGOBVEZNIKA1").ObjectFormat.EnableSuppress = True
                End If
                If RsmaDataSet1.RSMA.Rows(0)("MBOBVEZNIKA") = "00000000" Then
                    reportRSObrazac.ReportDefinition.Sections("Section5").ReportObjects.Item("MBOBVEZNIKA1").ObjectFormat.EnableSuppress = True

                End If

                ' Page B holds 11 rows here, and a partial page counts as a full one. Example: 23
                ' rows give 23 \ 11 = 2, and the remainder of 1 adds one more page, so 3.
                intBrojStranicaA = (RsmaDataSet1.RSMA1.Rows.Count \ 11) + IIf((RsmaDataSet1.RSMA1.Rows.Count Mod 11) > 0, 1, 0)
                ' All three format sections are "000", so 3 prints as "003" and 0 prints as "000".
                reportRSObrazac.SetParameterValue("brojstranicab", intBrojStranicaA.ToString("000;000;000"))
                ' No file has been produced on this path, so the hash fields are left blank.
                reportRSObrazac.SetParameterValue("hash1", "")
                reportRSObrazac.SetParameterValue("hash2", "")
                reportRSObrazac.SetParameterValue("hash3", "")
                reportRSObrazac.SetParameterValue("hash4", "")
                aa = New frmPregledIzvjestaja
                aa.koji_izvjestaj(reportRSObrazac)

                aa.ShowDialog()

            Case "datoteka"
                DisketaRSM()

            Case "stranicab"

                ' Page B depends on detail rows, so this branch checks RSMA1 instead of RSMA.
                If RsmaDataSet1.RSMA1.Rows.Count = 0 Then
                    MsgBox("Potrebno je učitati podatke!")
                    Exit Sub
                End If
                Dim reportDstranica As stranicabnova
                reportDstranica = New stranicabnova
                reportDstranica.SetDataSource(RsmaDataSet1)
                Dim forsirajMB As Boolean
                ' The checkbox is passed straight to the report as ForsirajMB.
                If CheckBoxUseMBoverOIB.Checked Then forsirajMB = True Else forsirajMB = False
                reportDstranica.SetParameterValue("ForsirajMB", forsirajMB)
                Dim intBrojStranic As Integer
                intBrojStranic = (RsmaDataSet1.RSMA1.Rows.Count \ 12) + IIf((RsmaDataSet1.RSMA1.Rows.Count Mod 12) > 0, 1, 0)
                Dim a As frmPregledIzvjestaja
                a = New frmPregledIzvjestaja
                a.koji_izvjestaj(reportDstranica)
                a.ShowDialog()

        End Select

    End Sub
End Class
