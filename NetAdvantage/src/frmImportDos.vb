' Imports dBase tables from a folder the user picks into the payroll database, and can also wipe
' that database. Button7 builds the Jet connection string in OleDbConnection1, which Load clears,
' and every import handler checks that string before it reads anything. Each import fills a plain
' DataSet from a designer adapter and maps every source row onto a typed ZalbeNex row. It then
' saves through the matching typed adapter. The handlers for OBUSTAVA and OLAKSICE save those rows
' first and then add one RADNIK2 or RADNIK4 link row per source row, carrying the source's sifra_o
' and SIFRA_D codes. Button9 deletes from the SQL database through
' ZalbeNex.Configuration.ConnectionString.
Imports System.Data.OleDb
Imports ValleVanLibrary.DBBroker
Imports ValleVanLibrary.win.DBComboBox
Imports ZalbeNex.Configuration
Imports ValleVanLibrary 'dodano sa ADOm
Imports VGHelper.DBFunkcije


Public Class frmImportDos

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The connection string starts empty on every load, so each import handler that tests it
    ''' returns without work until Button7 has chosen a folder.
    ''' </summary>
    Private Sub frmImportDos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OleDbConnection1.ConnectionString = ""
    End Sub

    ''' <summary>
    ''' Clears m_bPrikazanoDosImport on the MDI parent when the form closes; the CType cast requires
    ''' the parent to be a frmMain, and any other parent makes it throw.
    ''' </summary>
    Private Sub frmImportDos_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        CType(Me.MdiParent, frmMain).m_bPrikazanoDosImport = False
    End Sub


    ''' <summary>
    ''' Reads the rows OleDbDataAdapter1 returns from the chosen folder and turns each one into a
    ''' new RADNIK row. Name, codes, dates, address, municipality and bank are converted, and fixed
    ''' defaults are added. All rows are saved with one Update at the end. Rows that fail name
    ''' splitting or Rows.Add are reported and skipped, so the final count can be lower than the
    ''' source count.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim statusForm As New frmStatus

        Me.Cursor = Cursors.WaitCursor
        statusForm.Cursor = Cursors.WaitCursor
        ' The status form is shown before the connection check, so each early exit below must
        ' close it and reset the cursor itself.
        statusForm.Show("Obrada podataka u tijeku...")


        If OleDbConnection1.ConnectionString.Trim = "" Then
            statusForm.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' BANKE and OPCINA are read in full once before the loop, so the per-row lookups below run
        ' on in-memory DataTable.Select and make no database round trips.
        Dim daBanke As New ZalbeNex.BANKEDataAdapter
        Dim dsBanke As New ZalbeNex.BANKEDataSet
        daBanke.Fill(dsBanke)

        Dim dsOpcina As New ZalbeNex.OPCINADataSet
        Dim daOpcina As New ZalbeNex.OPCINADataAdapter
        daOpcina.Fill(dsOpcina)

        Dim da As New System.Data.OleDb.OleDbDataAdapter
        da.SelectCommand = New System.Data.OleDb.OleDbCommand("SELECT * FROM DJELAT")
        da.SelectCommand.Connection = OleDbConnection1
        Dim drow As System.Data.DataRow
        Dim ds1 As New DataSet
        Try
            ' A failed read of the source, for example when the folder has no matching table,
            ' shows the error and leaves before anything is written.
            OleDbDataAdapter1.Fill(ds1)
        Catch ex As Exception
            MsgBox(ex.Message)
            statusForm.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        ' This count is taken straight from the source, before any conversion, so it can be
        ' compared with the imported count shown at the end.
        MsgBox("Broj djelatnika u DJELAT.DBF " & ds1.Tables(0).Rows.Count)

        Dim dsRADNIK As New ZalbeNex.RADNIKDataSet
        ' With constraints enforced, Rows.Add throws for a row that breaks a table constraint,
        ' such as a duplicate key. The Try around Rows.Add reports it, and the loop goes on.
        dsRADNIK.EnforceConstraints = True

        For Each drow In ds1.Tables(0).Rows




            Dim dHir As DataRow, dKR As DataRow, NazivRadnika As String, dat_rod As Date, maska As String, Opcina_RADA() As DataRow, Opcina_Stanovanja() As DataRow, banka() As DataRow
            dHir = dsRADNIK.RADNIK.NewRow

            ' A null naziv becomes "NEDEFINIRANO NEDEFINIRANO", which still holds a space and so
            ' splits. Commas turn into spaces, so "AAA,BBB" splits like "AAA BBB".
            NazivRadnika$ = N2T(drow("naziv"), "NEDEFINIRANO NEDEFINIRANO")
            NazivRadnika = NazivRadnika$.Replace(",", " ")
            Dim ime$, prezime$
            Try
                ' The last space separates the two parts: ime is the text after it and prezime
                ' everything before it, so "AAA BBB CCC" gives prezime "AAA BBB" and ime "CCC". A
                ' name with no space makes LastIndexOf return -1 and Substring throw. That employee
                ' is then reported and skipped.
                ime$ = NazivRadnika.Substring(NazivRadnika.LastIndexOf(" "))
                prezime$ = NazivRadnika.Substring(0, NazivRadnika.LastIndexOf(" "))
            Catch ex As Exception
                MsgBox("Greška u prezimenu ili imenu na radniku: " & N2T(drow("naziv"), ""))
                Continue For
            End Try
            ' Code page conversion runs after the split, so the split always works on the raw
            ' source text.
            ime$ = VGHelper.DBFunkcije.Ko437to852(ime)
            prezime$ = VGHelper.DBFunkcije.Ko437to852(prezime)
            ' ime keeps the leading space that Substring copies from the split point. Trim removes
            ' it here.
            dHir("prezime") = prezime$.Trim
            dHir("ime") = ime$.Trim
            ' idradnik is CInt of what IzvuciSamoBrojke returns for sifra with True. Buttons 2, 3
            ' and 4 make the RADNIK2 IDRADNIK from SIFRA_D the same way. CInt throws if the result
            ' is not numeric.
            dHir("idradnik") = CInt(VGHelper.DBFunkcije.IzvuciSamoBrojke(drow("sifra"), True))
            dHir("jmbg") = N2T(drow("jmbg"), "0000000000000")
            ' JMBG is read again into maska. A null value becomes thirteen zeros, and only that
            ' exact string skips the date derivation.
            maska$ = N2T(drow("JMBG"), "0000000000000")
            If maska$ = "0000000000000" Then  'ako netko nema JMBG
                dat_rod = Today
            Else
                ' The first two characters give the day, the next two the month, and "1" plus
                ' characters five to seven give the year. For example "1503985000000" gives
                ' "15.03.1985". Because the century digit is always 1, every derived year falls
                ' between 1000 and 1999.
                Dim datum As String = Strings.Left(maska$, 2) & "." & Mid(maska$, 3, 2) & ".1" & Mid(maska$, 5, 3)
                Try
                    ' The string converts by the current culture's date format. If conversion
                    ' fails, the birth date becomes today, as without a JMBG.
                    dat_rod = datum
                Catch ex As Exception
                    MsgBox("Kod radnika sa šifrom:  " & N2T(drow("sifra"), "") & " neispravan JMBG i datum rođenja")
                    dat_rod = Today
                End Try
            End If
            ' A null C_OIB is stored as eleven zeros. If the assignment throws, the message goes
            ' only to the console, and OIB keeps the new row's default.
            Try
                dHir("OIB") = N2T(drow("C_OIB"), "00000000000")
            Catch ex As Exception
                Console.WriteLine("Kod radnika sa šifrom:  " & CInt(drow("sifra")) & " neispravan OIB")
            End Try
            dHir("datumrodjenja") = dat_rod

            ' Only the exact value "@" gives "Ž". Every other value, including a blank, gives "M".
            ' A DBNull spol fails the comparison and throws out of the handler.
            If drow("spol") = "@" Then
                dHir("spol") = "Ž"
            Else
                dHir("spol") = "M"
            End If
            ' The same fond_sati value fills both weekly hours columns. The string defaults "40"
            ' and "00" are converted to each column's type on assignment.
            dHir("tjednifondsati") = N2T(drow("fond_sati"), "40")
            dHir("tjednifondsatistaz") = N2T(drow("fond_sati"), "40")
            dHir("godinestaza") = N2T(drow("godina_1"), "00")
            dHir("mjesecistaza") = N2T(drow("mjesec_1"), "00")
            dHir("danistaza") = N2T(drow("dani_1"), "00")
            dHir("ulica") = VGHelper.DBFunkcije.Ko437to852(N2T(drow("ulica1_d"), "nedefinirano"))
            dHir("kucnibroj") = N2T(drow("kbr_d"), "00")
            dHir("mjesto") = VGHelper.DBFunkcije.Ko437to852(N2T(drow("mjesto_d"), "nedefinirano"))
            ' The municipality code is kept only when OPCINA has a row with that idopcine.
            ' Otherwise 0 is stored. A null code is looked up as "0000".
            Opcina_RADA = dsOpcina.OPCINA.Select("idopcine='" & N2T(drow("opcinarada"), "0000") & "'")
            If Opcina_RADA.Length > 0 Then
                dHir("OPCINARADAIDOPCINE") = drow("opcinarada")
            Else
                dHir("OPCINARADAIDOPCINE") = 0
            End If
            Opcina_Stanovanja = dsOpcina.OPCINA.Select("idopcine='" & N2T(drow("opcinaSTANOVANJA"), "0000") & "'")
            If Opcina_Stanovanja.Length > 0 Then
                dHir("OPCINAstanovanjaIDOPCINE") = drow("opcinastanovanja")
            Else
                dHir("OPCINAstanovanjaIDOPCINE") = 0
            End If
            ' The bank is matched on the first seven characters of broj_zr. For example
            ' "1234567-1234567890" looks up vbdibanke "1234567". The first match supplies idbanke,
            ' and no match gives 0.
            banka = dsBanke.BANKE.Select("vbdibanke='" & Strings.Left(N2T(drow("broj_zr"), "0000000"), 7) & "'")
            If banka.Length > 0 Then
                dHir("idbanke") = banka(0)("idbanke")
            Else
                dHir("idbanke") = 0
            End If
            dHir("idbeneficirani") = 0
            ' The source date is copied when present. Otherwise DBNull is set explicitly instead
            ' of being left to the column default.
            If Not IsDBNull(drow("dat_staz")) Then
                dHir("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI") = drow("dat_staz")
            Else
                dHir("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI") = DBNull.Value
            End If

            ' A mio of 2 selects skup 2. Any other value selects 1.
            If drow("mio") = 2 Then
                dHir("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") = 2
            Else
                dHir("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") = 1
            End If
            ' PadRight followed by Substring always yields exactly 10 characters. "12345" becomes
            ' "12345" plus five spaces, and a longer value is cut after its tenth character.
            dHir("tekuci") = CStr(N2T(drow("poz_br_o"), "0000000000")).PadRight(10).Substring(0, 10)
            ' The payment code, exemption percent, description, coefficient and flags below are
            ' the same for every imported row, apart from the overrides that follow.
            dHir("sifraopisaplacanjaneto") = "16"
            dHir("postotakoslobodjenjaodporeza") = 0
            dHir("opisplacanjaneto") = "Isplata plaće za: "
            dHir("koeficijent") = N20(drow("Koef"))
            dHir("aktivan") = 1
            dHir("ZBIRNINETO") = 1
            dHir("UZIMAUOBZIROSNOVICEDOPRINOSA") = 1
            ' A lowercase or uppercase "d" in PK2 gives ipidentifikator "2". Anything else, a null
            ' included, gives "1".
            If N2T(drow("PK2"), " ") = "d" Or N2T(drow("PK2"), " ") = "D" Then
                dHir("ipidentifikator") = "2"
            Else
                dHir("ipidentifikator") = "1"
            End If

            ' aktivan was set to 1 above. It changes only when RAD_RADI is present: "N" gives 0
            ' and any other value keeps 1.
            If Not IsDBNull(drow("RAD_RADI")) Then
                If drow("rad_radi") = "N" Then
                    dHir("aktivan") = 0
                Else
                    dHir("aktivan") = 1
                End If
            End If

            ' DATUMPRESTANKARADNOGODNOSA is assigned only when dat_prest has a value. Otherwise
            ' the new row keeps its default.
            If Not IsDBNull(drow("dat_prest")) Then
                dHir("DATUMPRESTANKARADNOGODNOSA") = drow("dat_prest")
            End If
            Try
                ' A failed Add is reported, and the row is dropped from the batch, which lowers
                ' the final count.
                dsRADNIK.RADNIK.Rows.Add(dHir)
            Catch ex As Exception
                MsgBox(ex.Message)

            End Try

        Next

        ' Commits any pending edit the form's BindingContext holds for the RADNIK table before the
        ' batch is saved.
        Me.BindingContext.Item(dsRADNIK.Tables(0)).EndCurrentEdit()
        Dim daH As New ZalbeNex.RADNIKDataAdapter
        Try
            ' All added rows go in one Update. DataAdapter.Update stops at the first row the
            ' database rejects, so rows before it stay written and later ones stay unsaved.
            daH.Update(dsRADNIK)
        Catch Exx As Exception
            MsgBox(Exx.Message)
        End Try
        If statusForm Is Nothing = False Then
            ' Close the form.
            statusForm.Cursor = Cursors.Default
            statusForm.Close()
            Me.Cursor = Cursors.Default
        End If


        ' The count is the rows that reached dsRADNIK. Rows rejected by Update are still included.
        MsgBox("Broj importiranih slogova: " & dsRADNIK.RADNIK.Rows.Count)


    End Sub

    ''' <summary>
    ''' Imports the source rows from daKrediti as OBUSTAVA rows with VRSTAOBUSTAVE 2 and saves them
    ''' in one batch. It then makes a second pass over the same source rows to add one RADNIK2 row
    ''' each, saving after every row. The RADNIK2 row links IDRADNIK from SIFRA_D to idobustava from
    ''' sifra_o.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim statusForm As New frmStatus

        Me.Cursor = Cursors.WaitCursor
        statusForm.Cursor = Cursors.WaitCursor
        statusForm.Show("Obrada podataka u tijeku...")

        If OleDbConnection1.ConnectionString.Trim = "" Then
            statusForm.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim drow As System.Data.DataRow
        Dim ds1 As New DataSet

        Dim dsOBUSTAVAData As New ZalbeNex.OBUSTAVADataSet
        Dim dHir As DataRow
        Dim dKR As DataRow
        Try
            daKrediti.Fill(ds1)
        Catch ex As Exception
            MsgBox(ex.Message)
            statusForm.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        Dim dsRADNIK As New ZalbeNex.RADNIKDataSet
        For Each drow In ds1.Tables(0).Rows
            dHir = dsOBUSTAVAData.OBUSTAVA.NewRow

            ' The OBUSTAVA key and the RADNIK2 link below both come from sifra_o through
            ' IzvuciSamoBrojke with True, so each link points at the row created here.
            dHir("idobustava") = CInt(VGHelper.DBFunkcije.IzvuciSamoBrojke(drow("sifra_o"), True))
            ' Each of the two recipient parts is cut to 20 characters before conversion and joined
            ' by a space, so the name is at most 41 characters.
            dHir("nazivobustava") = Ko437to852(Strings.Left(N2T(drow("ter_ra_1"), "-"), 20)) & " " & Ko437to852(Strings.Left(N2T(drow("ter_ra_2"), "-"), 20))
            dHir("moobustava") = N2T(drow("poz_br_1"), "")
            dHir("poobustava") = N2T(drow("poz_br_2"), "")
            dHir("mzobustava") = N2T(drow("poz_br_11"), "")
            dHir("pzobustava") = N2T(drow("poz_br_22"), "")
            ' broj_zr is split into its first 7 and last 10 characters. For example
            ' "1234567-1234567890" gives vbdi "1234567" and zrn "1234567890". A null gives the
            ' all-zero default in both parts.
            dHir("vbdiobustava") = Strings.Left(N2T(drow("broj_zr"), "0000000-0000000000"), 7)
            dHir("zrnobustava") = Strings.Right(N2T(drow("broj_zr"), "0000000-0000000000"), 10)
            dHir("primateljobustava1") = Ko437to852(Strings.Left(N2T(drow("ter_ra_1"), "-"), 20))
            dHir("primateljobustava2") = Ko437to852(Strings.Left(N2T(drow("ter_ra_2"), "-"), 20))
            dHir("primateljobustava3") = ""
            dHir("sifraopisaplacanjaobustava") = N2T(drow("sifra_1"), "00")
            ' The description is converted first and then cut to 20 characters.
            dHir("opisplacanjaobustava") = Strings.Left(Ko437to852(N2T(drow("svrha2"), "-")), 20)

            dHir("VRSTAOBUSTAVE") = 2

            Try
                ' Any failure in Add drops the row without a message. A second source row with the
                ' same sifra_o is dropped this way if idobustava is a key of the table.
                dsOBUSTAVAData.OBUSTAVA.Rows.Add(dHir)
            Catch ex As Exception
            End Try
        Next

        Dim daO As New ZalbeNex.OBUSTAVADataAdapter
        Try
            ' The OBUSTAVA rows must be saved before the RADNIK2 rows that refer to them are
            ' written below.
            daO.Update(dsOBUSTAVAData)
        Catch ex As Exception
            MsgBox("0: " & ex.Message)
        End Try

        Dim ds11 As New ZalbeNex.RADNIKDataSet
        Dim da4 As New ZalbeNex.RADNIKDataAdapter
        ' ds11 is filled from the database first, so that da4.Update afterwards writes only the
        ' rows added in this loop.
        da4.Fill(ds11)
        ds11.EnforceConstraints = True
        Dim dKRED As DataRow
        ' The loop goes over the same ds1 rows as the first loop, so each source row gives one
        ' OBUSTAVA row and one link row.
        For Each drow In ds1.Tables(0).Rows
            dKRED = ds11.RADNIK2.NewRow
            dKRED("ZADOBUSTAVAIDOBUSTAVA") = CInt(VGHelper.DBFunkcije.IzvuciSamoBrojke(drow("sifra_o"), True))
            dKRED("IDRADNIK") = CInt(VGHelper.DBFunkcije.IzvuciSamoBrojke(drow("SIFRA_D"), True))
            dKRED("ZADiznosobustave") = 0
            dKRED("ZADbrojrataobustave") = 0
            ' Only the instalment, the total and the amount paid come from the source. Every other
            ' amount starts at zero, and idvaluta is 0 here, while Buttons 3 and 4 set it to
            ' DBNull.
            dKRED("ZADiznosuvaluti") = drow("iznos_rate")
            dKRED("ZADpostotakobustave") = 0
            dKRED("ZADUKUPNIZNOSKREDITA") = drow("IZNOS_KRED")
            dKRED("ZADVECOTPLACENOBROJRATA") = 0
            dKRED("ZADVECOTPLACENOUKUPNIIZNOS") = drow("UPLACENO")
            dKRED("ZADisplacenokasa") = 0
            dKRED("ZADSALDOKASA") = 0
            dKRED("idvaluta") = 0
            dKRED("VRSTAOBUSTAVE") = 2
            ' DATUMUGOVORA is always the import day, because the source supplies no date for it.
            dKRED("DATUMUGOVORA") = Today
            dKRED("moobustavaunique") = N2T(drow("poz_br_1"), "")
            dKRED("poobustavaunique") = N2T(drow("poz_br_2"), "")
            dKRED("mzobustavaunique") = N2T(drow("poz_br_11"), "")
            dKRED("pzobustavaunique") = N2T(drow("poz_br_22"), "")
            dKRED("sifraopisaplacanjaunique") = N2T(drow("sifra_1"), "00")
            dKRED("opisplacanjaunique") = Strings.Left(Ko437to852(N2T(drow("svrha2"), "-")), 20)
            Try
                ' The outer Try reports an Add failure with its stack trace, and that row never
                ' reaches the database. Each successful Update accepts its row, so the
                ' RejectChanges below removes only the row that just failed.
                ds11.RADNIK2.Rows.Add(dKRED)
                Try
                    ' Each row is written as soon as it is added; a failing Update is reported
                    ' and its row discarded.
                    da4.Update(ds11)
                Catch ex As Exception
                    MsgBox("b: " & ex.Message)
                    ds11.RADNIK2.RejectChanges()
                End Try
            Catch ex As Exception
                MsgBox("a: " & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        Next

        If statusForm Is Nothing = False Then
            ' Close the form.
            statusForm.Cursor = Cursors.Default
            statusForm.Close()
            Me.Cursor = Cursors.Default
        End If

        ' The count reports source rows, including any OBUSTAVA or RADNIK2 rows that were dropped
        ' or rejected above.
        MsgBox("Broj importiranih slogova: " & ds1.Tables(0).Rows.Count)

    End Sub

    ''' <summary>
    ''' Does the same two-pass import as Button2, from daFiksne, with VRSTAOBUSTAVE 1. The link row
    ''' takes a fixed amount from iznos_o instead of credit totals, and UPLACENO goes into
    ''' ZADSALDOKASA.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim statusForm As New frmStatus

        Me.Cursor = Cursors.WaitCursor
        statusForm.Cursor = Cursors.WaitCursor
        statusForm.Show("Obrada podataka u tijeku...")

        If OleDbConnection1.ConnectionString.Trim = "" Then
            statusForm.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        Dim drow As System.Data.DataRow
        Dim ds1 As New DataSet

        Dim dsOBUSTAVAData As New ZalbeNex.OBUSTAVADataSet
        Dim dHir As DataRow
        Dim dKR As DataRow
        Try
            daFiksne.Fill(ds1)
        Catch ex As Exception
            MsgBox(ex.Message)
            statusForm.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        Dim dsRADNIK As New ZalbeNex.RADNIKDataSet
        ' With constraints enforced on the OBUSTAVA set, a duplicate or invalid row fails in
        ' Rows.Add, where the empty Catch drops it without a message.
        dsOBUSTAVAData.EnforceConstraints = True
        For Each drow In ds1.Tables(0).Rows
            dHir = dsOBUSTAVAData.OBUSTAVA.NewRow

            dHir("idobustava") = CInt(VGHelper.DBFunkcije.IzvuciSamoBrojke(drow("sifra_o"), True))
            dHir("nazivobustava") = Ko437to852(Strings.Left(N2T(drow("ter_ra_1"), "-"), 20)) & " " & Ko437to852(Strings.Left(N2T(drow("ter_ra_2"), "-"), 20))

            dHir("moobustava") = N2T(drow("poz_br_1"), "")
            dHir("poobustava") = N2T(drow("poz_br_2"), "")
            dHir("mzobustava") = N2T(drow("poz_br_11"), "")
            dHir("pzobustava") = N2T(drow("poz_br_22"), "")

            dHir("vbdiobustava") = Strings.Left(N2T(drow("broj_zr"), "0000000-0000000000"), 7)
            dHir("zrnobustava") = Strings.Right(N2T(drow("broj_zr"), "0000000-0000000000"), 10)
            dHir("primateljobustava1") = Ko437to852(Strings.Left(N2T(drow("ter_ra_1"), "-"), 20))
            dHir("primateljobustava2") = Ko437to852(Strings.Left(N2T(drow("ter_ra_2"), "-"), 20))
            dHir("primateljobustava3") = ""
            dHir("sifraopisaplacanjaOBUSTAVA") = N2T(drow("sifra_1"), "00")
            dHir("opisplacanjaobustava") = Strings.Left(Ko437to852(N2T(drow("svrha2"), "-")), 20)
            dHir("VRSTAOBUSTAVE") = 1

            Try
                dsOBUSTAVAData.OBUSTAVA.Rows.Add(dHir)
            Catch ex As Exception
            End Try
        Next

        Dim daO As New ZalbeNex.OBUSTAVADataAdapter
        Try
            daO.Update(dsOBUSTAVAData)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Dim ds11 As New ZalbeNex.RADNIKDataSet
        Dim da4 As New ZalbeNex.RADNIKDataAdapter
        da4.Fill(ds11)

        ds11.EnforceConstraints = True

        Dim dKRED As DataRow
        For Each drow In ds1.Tables(0).Rows
            dKRED = ds11.RADNIK2.NewRow
            ' The key derivation matches the OBUSTAVA loop above, so each link refers to the
            ' idobustava created from the same sifra_o.
            dKRED("zadobustavaIDOBUSTAVA") = CInt(VGHelper.DBFunkcije.IzvuciSamoBrojke(drow("sifra_o"), True))
            dKRED("IDRADNIK") = CInt(VGHelper.DBFunkcije.IzvuciSamoBrojke(drow("SIFRA_D"), True))
            ' The fixed deduction amount is copied as is. A DBNull iznos_o is stored as DBNull.
            dKRED("ZADiznosobustave") = drow("iznos_o")
            dKRED("ZADbrojrataobustave") = 0
            dKRED("ZADiznosuvaluti") = 0
            dKRED("ZADpostotakobustave") = 0
            dKRED("ZADUKUPNIZNOSKREDITA") = 0
            dKRED("ZADVECOTPLACENOBROJRATA") = 0
            dKRED("ZADVECOTPLACENOUKUPNIIZNOS") = 0
            ' idvaluta is left empty here, unlike Button2, which stores 0.
            dKRED("idvaluta") = DBNull.Value
            dKRED("VRSTAOBUSTAVE") = 1
            dKRED("ZADisplacenokasa") = 0
            ' UPLACENO goes into the balance column here, while Button2 puts it into
            ' ZADVECOTPLACENOUKUPNIIZNOS.
            dKRED("ZADSALDOKASA") = drow("UPLACENO")
            dKRED("DATUMUGOVORA") = Today
            dKRED("moobustavaunique") = N2T(drow("poz_br_1"), "")
            dKRED("poobustavaunique") = N2T(drow("poz_br_2"), "")
            dKRED("mzobustavaunique") = N2T(drow("poz_br_11"), "")
            dKRED("pzobustavaunique") = N2T(drow("poz_br_22"), "")
            dKRED("sifraopisaplacanjaunique") = N2T(drow("sifra_1"), "00")
            dKRED("opisplacanjaunique") = Strings.Left(Ko437to852(N2T(drow("svrha2"), "-")), 20)
            dKRED("DATUMUGOVORA") = Today
            Try
                ds11.RADNIK2.Rows.Add(dKRED)
                Try
                    da4.Update(ds11)
                Catch ex As Exception
                    MsgBox("b: " & ex.Message)
                    ' Discards the pending RADNIK2 changes, so that the next iteration's Update
                    ' does not send the failed row again.
                    ds11.RADNIK2.RejectChanges()
                End Try
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Next


        ' The count appears while the status form is still open, and it reports source rows, not
        ' rows saved.
        MsgBox("Broj importiranih slogova: " & ds1.Tables(0).Rows.Count)

        If statusForm Is Nothing = False Then
            ' Close the form.
            statusForm.Cursor = Cursors.Default
            statusForm.Close()
            Me.Cursor = Cursors.Default
        End If
    End Sub


    ''' <summary>
    ''' Does the same two-pass import as Buttons 2 and 4, from daPostotne, with VRSTAOBUSTAVE 0. The
    ''' link row carries only a percentage.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim statusForm As New frmStatus

        Me.Cursor = Cursors.WaitCursor
        statusForm.Cursor = Cursors.WaitCursor
        statusForm.Show("Obrada podataka u tijeku...")
        If OleDbConnection1.ConnectionString.Trim = "" Then
            statusForm.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim drow As System.Data.DataRow
        Dim ds1 As New DataSet

        Dim dsOBUSTAVAData As New ZalbeNex.OBUSTAVADataSet
        Dim dHir As DataRow
        Dim dKR As DataRow
        Try
            daPostotne.Fill(ds1)
        Catch ex As Exception
            MsgBox(ex.Message)
            statusForm.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        Dim dsRADNIK As New ZalbeNex.RADNIKDataSet
        For Each drow In ds1.Tables(0).Rows
            dHir = dsOBUSTAVAData.OBUSTAVA.NewRow

            ' sifra_o goes through IzvuciSamoBrojke with False here and in the link loop, unlike
            ' Buttons 2 and 4. Both uses must keep the same argument so the keys still match.
            dHir("idobustava") = CInt(VGHelper.DBFunkcije.IzvuciSamoBrojke(drow("sifra_o"), False))
            dHir("nazivobustava") = Ko437to852(Strings.Left(N2T(drow("ter_ra_1"), "-"), 20)) & " " & Ko437to852(Strings.Left(N2T(drow("ter_ra_2"), "-"), 20))

            dHir("moobustava") = N2T(drow("poz_br_1"), "")
            dHir("poobustava") = N2T(drow("poz_br_2"), "")
            dHir("mzobustava") = N2T(drow("poz_br_11"), "")
            dHir("pzobustava") = N2T(drow("poz_br_22"), "")

            dHir("sifraopisaplacanjaobustava") = N2T(drow("sifra_1"), "00")
            dHir("opisplacanjaobustava") = Strings.Left(Ko437to852(N2T(drow("svrha2"), "-")), 20)

            dHir("vbdiobustava") = Strings.Left(N2T(drow("broj_zr"), "0000000-0000000000"), 7)
            dHir("zrnobustava") = Strings.Right(N2T(drow("broj_zr"), "0000000-0000000000"), 10)
            dHir("primateljobustava1") = Ko437to852(Strings.Left(N2T(drow("ter_ra_1"), "-"), 20))
            dHir("primateljobustava2") = Ko437to852(Strings.Left(N2T(drow("ter_ra_2"), "-"), 20))
            dHir("primateljobustava3") = ""
            dHir("VRSTAOBUSTAVE") = 0
            Try
                dsOBUSTAVAData.OBUSTAVA.Rows.Add(dHir)
            Catch ex As Exception
            End Try
        Next

        Dim daO As New ZalbeNex.OBUSTAVADataAdapter
        Try
            daO.Update(dsOBUSTAVAData)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Dim ds11 As New ZalbeNex.RADNIKDataSet
        Dim da4 As New ZalbeNex.RADNIKDataAdapter
        da4.Fill(ds11)

        ds11.EnforceConstraints = True

        Dim dKRED As DataRow
        For Each drow In ds1.Tables(0).Rows
            dKRED = ds11.RADNIK2.NewRow
            dKRED("zadobustavaIDOBUSTAVA") = CInt(VGHelper.DBFunkcije.IzvuciSamoBrojke(drow("sifra_o"), False))
            ' SIFRA_D still uses True, like the other handlers, so IDRADNIK is derived the same
            ' way as Button1's idradnik.
            dKRED("IDRADNIK") = CInt(VGHelper.DBFunkcije.IzvuciSamoBrojke(drow("SIFRA_D"), True))
            dKRED("ZADiznosobustave") = 0
            dKRED("ZADbrojrataobustave") = 0
            dKRED("ZADiznosuvaluti") = 0
            ' postotak_o is copied unchanged into the percentage column, and every money amount
            ' stays zero.
            dKRED("zadpostotakobustave") = drow("postotak_o")
            dKRED("ZADUKUPNIZNOSKREDITA") = 0
            dKRED("ZADVECOTPLACENOBROJRATA") = 0
            dKRED("ZADVECOTPLACENOUKUPNIIZNOS") = 0
            dKRED("idvaluta") = DBNull.Value
            dKRED("VRSTAOBUSTAVE") = 0
            dKRED("ZADisplacenokasa") = 0
            dKRED("ZADSALDOKASA") = 0
            dKRED("moobustavaunique") = N2T(drow("poz_br_1"), "")
            dKRED("poobustavaunique") = N2T(drow("poz_br_2"), "")
            dKRED("mzobustavaunique") = N2T(drow("poz_br_11"), "")
            dKRED("pzobustavaunique") = N2T(drow("poz_br_22"), "")
            dKRED("sifraopisaplacanjaunique") = N2T(drow("sifra_1"), "00")
            dKRED("opisplacanjaunique") = Strings.Left(Ko437to852(N2T(drow("svrha2"), "-")), 20)
            dKRED("DATUMUGOVORA") = Today
            Try
                ds11.RADNIK2.Rows.Add(dKRED)
                Try
                    da4.Update(ds11)
                Catch ex As Exception
                    MsgBox("b: " & ex.Message)
                    ds11.RADNIK2.RejectChanges()
                End Try
            Catch ex As Exception
                MsgBox("a: " & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        Next

        If statusForm Is Nothing = False Then
            ' Close the form.
            statusForm.Cursor = Cursors.Default
            statusForm.Close()
            Me.Cursor = Cursors.Default
        End If

        MsgBox("Broj importiranih slogova: " & ds1.Tables(0).Rows.Count)

    End Sub

    ''' <summary>
    ''' Reads the rows daSifarnikOO returns into OSOBNIODBITAK and saves them in one Update. Each
    ''' row supplies an id, a name and a factor. It writes no link rows; Button6 adds the per-RADNIK
    ''' assignments.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim statusForm As New frmStatus

        Me.Cursor = Cursors.WaitCursor
        statusForm.Cursor = Cursors.WaitCursor
        statusForm.Show("Obrada podataka u tijeku...")
        If OleDbConnection1.ConnectionString.Trim = "" Then
            statusForm.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        Dim daOdbitak As New ZalbeNex.OSOBNIODBITAKDataAdapter
        Dim dsOdbitak As New ZalbeNex.OSOBNIODBITAKDataSet
        Dim ds1 As New DataSet

        Try
            daSifarnikOO.Fill(ds1)
        Catch ex As Exception
            MsgBox(ex.Message)
            statusForm.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        Dim dHir As DataRow
        Dim dsk As DataRow

        For Each dsk In ds1.Tables(0).Rows
            dHir = dsOdbitak.OSOBNIODBITAK.NewRow

            ' CInt runs outside any Try, so a non-numeric or null sifra_o ends the handler with an
            ' exception before anything is saved.
            dHir("idosobniodbitak") = CInt(dsk("sifra_o"))
            dHir("nazivosobniodbitak") = Ko437to852(N2T(dsk("primalac_o"), "nedefinirano"))
            ' postotak_o is copied unchanged as the factor, with no scaling.
            dHir("faktorosobnogodbitka") = dsk("postotak_o")
            Try
                ' A failed Add drops the row silently, so duplicates in the source disappear
                ' without notice.
                dsOdbitak.OSOBNIODBITAK.Rows.Add(dHir)
            Catch ex As Exception
            End Try
        Next

        Try
            ' Save errors are shown; the count below still reports source rows.
            daOdbitak.Update(dsOdbitak)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        If statusForm Is Nothing = False Then
            ' Close the form.
            statusForm.Cursor = Cursors.Default
            statusForm.Close()
            Me.Cursor = Cursors.Default
        End If

        MsgBox("Broj importiranih slogova: " & ds1.Tables(0).Rows.Count)


    End Sub


    ''' <summary>
    ''' Links RADNIK rows to OSOBNIODBITAK rows, writing one RADNIK3 row per daOO source row.
    ''' IDRADNIK comes from sifra_d and the allowance id from sifra_o. It should run after Buttons 1
    ''' and 5, which create the rows these ids point at.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim statusForm As New frmStatus

        Me.Cursor = Cursors.WaitCursor
        statusForm.Cursor = Cursors.WaitCursor
        statusForm.Show("Obrada podataka u tijeku...")

        If OleDbConnection1.ConnectionString.Trim = "" Then
            statusForm.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        Dim da As New ZalbeNex.RADNIKDataAdapter
        Dim ds As New ZalbeNex.RADNIKDataSet
        ' The RADNIK set is filled before the source read, so the Update calls below write only
        ' the new RADNIK3 rows.
        da.Fill(ds)
        Dim dsKR As New DataSet

        Try
            daOO.Fill(dsKR)
        Catch ex As Exception
            MsgBox(ex.Message)
            statusForm.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        ds.EnforceConstraints = True

        Dim drD As DataRow
        Dim drKR As DataRow
        Dim dRow As DataRow
        For Each drKR In dsKR.Tables(0).Rows
            drD = ds.RADNIK3.NewRow

            ' idradnik uses the same IzvuciSamoBrojke call with True as Button1, while the
            ' allowance id is a plain CInt of sifra_o, matching Button5.
            drD("idradnik") = CInt(VGHelper.DBFunkcije.IzvuciSamoBrojke(drKR("sifra_d"), True))
            drD("OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK") = CInt(drKR("sifra_o"))
            Try
                ' Add and Update share one Try. A failure in either one rejects the pending
                ' RADNIK3 change without any message, so skipped rows show up only in the
                ' database, not in the count.
                ds.RADNIK3.Rows.Add(drD)
                da.Update(ds)
            Catch ex As Exception
                ds.RADNIK3.RejectChanges()
            End Try
        Next




        If statusForm Is Nothing = False Then
            ' Close the form.
            statusForm.Cursor = Cursors.Default
            statusForm.Close()
            Me.Cursor = Cursors.Default
        End If

        ' The count is the daOO row total, whether or not each link was saved.
        MsgBox("Broj importiranih slogova: " & dsKR.Tables(0).Rows.Count)


    End Sub


    ''' <summary>
    ''' Lets the user pick any file, and then points OleDbConnection1 at that file's folder. The
    ''' import buttons depend on this step.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim openFileDialog1 As New OpenFileDialog
        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = "txt files (*.dbf)|*.dbf|All files (*.*)|*.*"
        ' FilterIndex is 1-based, so 2 preselects "All files" instead of the .dbf filter.
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim filename As String = openFileDialog1.FileName
            filename = filename.ToUpper

            ' The folder of the chosen file becomes the Data Source, because the Jet dBase
            ' provider treats a folder as the database and each .dbf in it as a table. Example:
            ' "C:\Place\djelat.dbf" becomes "C:\PLACE".
            Dim sFileName$ = System.IO.Path.GetDirectoryName(filename)
            Dim sConnect As String
            sConnect = sConnect & "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sFileName & ";Extended Properties=dBase IV;"

            ' Every import handler tests this string for emptiness before it reads anything.
            OleDbConnection1.ConnectionString = sConnect

            ' Shows the built connection string, so the user can see which folder the imports will
            ' read.
            MsgBox(sConnect)
        End If

    End Sub

    ''' <summary>
    ''' Empties the OBRACUN, radnik, obustava, olaksicE, RSMA, VIRMANI and OSOBNIODBITAK tables,
    ''' after a Yes/No confirmation.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' The dialog offers only Yes and No, so every answer other than No goes on to delete.
        If System.Windows.Forms.MessageBox.Show("Sigurno želite BRISANJE SVIH PODATAKA iz aktivne baze?", "Brisanje", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Dim statusForm As New frmStatus

        Me.Cursor = Cursors.WaitCursor
        statusForm.Cursor = Cursors.WaitCursor
        statusForm.Show("Brisanje podataka u tijeku...")

        ' This works on ZalbeNex.Configuration.ConnectionString, the payroll database
        ' itself, and needs no DOS folder to be chosen.
        Dim command As New SqlClient.SqlCommand
        Dim connection1 As New SqlClient.SqlConnection
        connection1.ConnectionString = ZalbeNex.Configuration.ConnectionString
        command.Connection = connection1
        command.CommandType = CommandType.Text
        ' One open connection and one command object serve every DELETE below. Only CommandText
        ' changes between calls.
        connection1.Open()

        ' Each DELETE runs alone, with no transaction. If one throws, the tables already emptied
        ' stay empty, and the later ones keep their rows.
        command.CommandText = "DELETE FROM OBRACUN5"
        command.ExecuteNonQuery()

        command.CommandText = "DELETE FROM OBRACUN4"
        command.ExecuteNonQuery()


        command.CommandText = "DELETE FROM OBRACUN6"
        command.ExecuteNonQuery()

        command.CommandText = "DELETE FROM OBRACUN3"
        command.ExecuteNonQuery()

        command.CommandText = "DELETE FROM OBRACUN2"
        command.ExecuteNonQuery()

        command.CommandText = "DELETE FROM OBRACUN1"
        command.ExecuteNonQuery()

        command.CommandText = "DELETE FROM OBRACUN"
        command.ExecuteNonQuery()

        ' The radnik tables are emptied from radnik4 down to radnik, after every OBRACUN table.
        command.CommandText = "DELETE FROM radnik4"
        command.ExecuteNonQuery()

        command.CommandText = "DELETE FROM radnik3"
        command.ExecuteNonQuery()

        command.CommandText = "DELETE FROM radnik2"
        command.ExecuteNonQuery()

        command.CommandText = "DELETE FROM radnik1"
        command.ExecuteNonQuery()

        command.CommandText = "DELETE FROM radnik"
        command.ExecuteNonQuery()

        command.CommandText = "DELETE FROM obustava"
        command.ExecuteNonQuery()

        command.CommandText = "DELETE FROM olaksicE"
        command.ExecuteNonQuery()

        command.CommandText = "DELETE FROM RSMA1"
        command.ExecuteNonQuery()

        command.CommandText = "DELETE FROM RSMA"
        command.ExecuteNonQuery()

        command.CommandText = "DELETE FROM VIRMANI"
        command.ExecuteNonQuery()

        command.CommandText = "DELETE FROM OSOBNIODBITAK"
        command.ExecuteNonQuery()


        ' The connection closes only when every DELETE has succeeded. An exception from any
        ' statement leaves the handler before this line.
        connection1.Close()


        ' Close the form.
        statusForm.Cursor = Cursors.Default
        statusForm.Close()
        Me.Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' Imports the rows daMirovinsko returns into OLAKSICE with idtipolaksice 3 and saves them in
    ''' one batch. It then adds one RADNIK4 row per source row, linking SIFRA_D to sifra_o. Unlike
    ''' the handlers above, it shows no status form.
    ''' </summary>
    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If OleDbConnection1.ConnectionString.Trim = "" Then
            Exit Sub
        End If


        Dim daR As New ZalbeNex.RADNIKDataAdapter
        Dim dsR As New ZalbeNex.RADNIKDataSet
        Dim da2 As New ZalbeNex.OLAKSICEDataAdapter
        Dim ds2 As New ZalbeNex.OLAKSICEDataSet

        Dim ds1 As New DataSet
        Dim dHir As DataRow
        Dim dsk As DataRow

        Try
            daMirovinsko.Fill(ds1)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        Dim dsRADNIK As New ZalbeNex.RADNIKDataSet


        For Each dsk In ds1.Tables(0).Rows
            dHir = ds2.OLAKSICE.NewOLAKSICERow
            ' CInt runs outside any Try, so a non-numeric sifra_o ends the handler with an
            ' exception before anything is saved.
            dHir("idolaksice") = CInt(dsk("sifra_o"))
            ' The name joins svrha and svrha2, each defaulting to "nedefinirano", with a space
            ' between them.
            dHir("nazivolaksice") = Ko437to852(N2T(dsk("svrha"), "nedefinirano") & " " & Ko437to852(N2T(dsk("svrha2"), "nedefinirano")))
            dHir("moolaksica") = N2T(dsk("poz_br_1"), "")
            ' All three OLAKSICE imports use group 1. The type is 3 here, 2 in Button10 and 1 in
            ' Button11.
            dHir("idgrupeolaksica") = 1
            dHir("idtipolaksice") = 3
            dHir("poolaksica") = N2T(dsk("poz_br_2"), "")
            ' broj_zr is split as in the OBUSTAVA imports: 7 leading characters for vbdi and 10
            ' trailing ones for the account.
            dHir("vbdiolaksica") = Strings.Left(N2T(dsk("broj_zr"), "0000000-0000000000"), 7)
            dHir("rzrnolaksica") = Strings.Right(N2T(dsk("broj_zr"), "0000000-0000000000"), 10)
            dHir("primateljolaksica1") = Ko437to852(Strings.Left(N2T(dsk("ter_ra_1"), "-"), 20))
            dHir("primateljolaksica2") = Ko437to852(Strings.Left(N2T(dsk("ter_ra_2"), "-"), 20))
            dHir("primateljolaksica3") = ""
            dHir("sifraopisaplacanjaolaksica") = N2T(dsk("sifra_1"), "00")
            dHir("opisplacanjaolaksica") = Strings.Left(Ko437to852(N2T(dsk("svrha2"), "-")), 20)
            dHir("iznosolaksice") = dsk("iznos_o")
            Try
                ds2.OLAKSICE.Rows.Add(dHir)
            Catch ex As Exception
            End Try
        Next

        Try
            ' The OLAKSICE rows are written before the RADNIK4 links that refer to them are
            ' created.
            da2.Update(ds2)
        Catch ex As Exception
            MsgBox("0: " & ex.Message)
        End Try


        ' dsR is filled before links are added, so each daR.Update writes only the new RADNIK4
        ' rows.
        daR.Fill(dsR)
        dsR.EnforceConstraints = True
        Dim drD As DataRow
        Dim dKRED As DataRow


        For Each drD In ds1.Tables(0).Rows
            dHir = dsR.RADNIK4.NewRow
            dHir("zadolaksiceidolaksice") = CInt(drD("sifra_o"))
            ' IDRADNIK here is a plain CInt of SIFRA_D and does not go through IzvuciSamoBrojke as
            ' in Buttons 2, 3 and 4. Both ids throw on non-numeric values, outside any Try.
            dHir("IDRADNIK") = CInt(drD("SIFRA_D"))
            Try
                dsR.RADNIK4.Rows.Add(dHir)
                Try
                    daR.Update(dsR)
                Catch ex As Exception
                    MsgBox("b: " & ex.Message)
                    ' Each successful Update accepts its row, so this RejectChanges removes only
                    ' the row that just failed.
                    dsR.RADNIK4.RejectChanges()
                End Try
            Catch ex As Exception
                MsgBox("a: " & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        Next

        ' The count reports source rows, saved or not.
        MsgBox("Broj importiranih slogova: " & ds1.Tables(0).Rows.Count)

    End Sub

    ''' <summary>
    ''' Does the same two-pass import as Button8, from daZdravstveno, with idtipolaksice 2. It shows
    ''' the source row count before converting, and it has no status form.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If OleDbConnection1.ConnectionString.Trim = "" Then
            Exit Sub
        End If
        Dim da1 As New ZalbeNex.RADNIKDataAdapter
        Dim ds1 As New ZalbeNex.RADNIKDataSet

        Dim da2 As New ZalbeNex.OLAKSICEDataAdapter
        Dim ds2 As New ZalbeNex.OLAKSICEDataSet

        Dim dsRAD As New DataSet
        Dim drow As DataRow
        Dim dsk As DataRow
        Dim dHir, dKRED, drD As DataRow


        Try
            daZdravstveno.Fill(dsRAD)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        Dim dsRADNIK As New ZalbeNex.RADNIKDataSet

        ' Shows the raw source row count before any conversion.
        MsgBox(dsRAD.Tables(0).Rows.Count)

        For Each dsk In dsRAD.Tables(0).Rows
            dHir = ds2.OLAKSICE.NewOLAKSICERow
            dHir("idolaksice") = CInt(dsk("sifra_o"))
            dHir("nazivolaksice") = Ko437to852(N2T(dsk("svrha"), "nedefinirano") & " " & Ko437to852(N2T(dsk("svrha2"), "nedefinirano")))
            dHir("moolaksica") = N2T(dsk("poz_br_1"), "")
            dHir("idgrupeolaksica") = 1
            dHir("idtipolaksice") = 2
            dHir("poolaksica") = N2T(dsk("poz_br_2"), "")
            dHir("vbdiolaksica") = Strings.Left(N2T(dsk("broj_zr"), "0000000-0000000000"), 7)
            dHir("rzrnolaksica") = Strings.Right(N2T(dsk("broj_zr"), "0000000-0000000000"), 10)
            dHir("primateljolaksica1") = Ko437to852(Strings.Left(N2T(dsk("ter_ra_1"), "-"), 20))
            dHir("primateljolaksica2") = Ko437to852(Strings.Left(N2T(dsk("ter_ra_2"), "-"), 20))
            dHir("primateljolaksica3") = ""
            dHir("sifraopisaplacanjaolaksica") = N2T(dsk("sifra_1"), "00")
            dHir("opisplacanjaolaksica") = Strings.Left(Ko437to852(N2T(dsk("svrha2"), "-")), 20)
            dHir("iznosolaksice") = dsk("iznos_o")
            Try
                ds2.OLAKSICE.Rows.Add(dHir)
            Catch ex As Exception
            End Try
        Next

        Try
            da2.Update(ds2)
        Catch ex As Exception
            MsgBox("0: " & ex.Message)
        End Try


        da1.Fill(ds1)
        ds1.EnforceConstraints = True


        ' One RADNIK4 row is made per source row. IDRADNIK and the OLAKSICE id are plain CInt
        ' values of SIFRA_D and sifra_o, and each row is saved as soon as it is added.
        For Each drD In dsRAD.Tables(0).Rows
            dHir = ds1.RADNIK4.NewRow
            dHir("zadolaksiceidolaksice") = CInt(drD("sifra_o"))
            dHir("IDRADNIK") = CInt(drD("SIFRA_D"))
            Try
                ds1.RADNIK4.Rows.Add(dHir)
                Try
                    da1.Update(ds1)
                Catch ex As Exception
                    MsgBox("b: " & ex.Message)
                End Try
            Catch ex As Exception
                MsgBox("a: " & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        Next

        MsgBox("Broj importiranih slogova: " & dsRAD.Tables(0).Rows.Count)
    End Sub

    ''' <summary>
    ''' Does the same two-pass import as Buttons 8 and 10, from daZivotno, with idtipolaksice 1. It
    ''' shows the source row count first and has no status form.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If OleDbConnection1.ConnectionString.Trim = "" Then
            Exit Sub
        End If
        Dim da1 As New ZalbeNex.RADNIKDataAdapter
        Dim ds1 As New ZalbeNex.RADNIKDataSet

        Dim da2 As New ZalbeNex.OLAKSICEDataAdapter
        Dim ds2 As New ZalbeNex.OLAKSICEDataSet

        Dim dsRAD As New DataSet
        Dim drow As DataRow
        Dim dsk As DataRow
        Dim dHir, dKRED, drD As DataRow

        Try
            daZivotno.Fill(dsRAD)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        Dim dsRADNIK As New ZalbeNex.RADNIKDataSet

        MsgBox(dsRAD.Tables(0).Rows.Count)

        For Each dsk In dsRAD.Tables(0).Rows
            dHir = ds2.OLAKSICE.NewOLAKSICERow
            dHir("idolaksice") = CInt(dsk("sifra_o"))
            dHir("nazivolaksice") = Ko437to852(N2T(dsk("svrha"), "nedefinirano") & " " & Ko437to852(N2T(dsk("svrha2"), "nedefinirano")))
            dHir("moolaksica") = N2T(dsk("poz_br_1"), "")
            dHir("idgrupeolaksica") = 1
            dHir("idtipolaksice") = 1
            dHir("poolaksica") = N2T(dsk("poz_br_2"), "")
            dHir("vbdiolaksica") = Strings.Left(N2T(dsk("broj_zr"), "0000000-0000000000"), 7)
            dHir("rzrnolaksica") = Strings.Right(N2T(dsk("broj_zr"), "0000000-0000000000"), 10)
            dHir("primateljolaksica1") = Ko437to852(Strings.Left(N2T(dsk("ter_ra_1"), "-"), 20))
            dHir("primateljolaksica2") = Ko437to852(Strings.Left(N2T(dsk("ter_ra_2"), "-"), 20))
            dHir("primateljolaksica3") = ""
            dHir("sifraopisaplacanjaolaksica") = N2T(dsk("sifra_1"), "00")
            dHir("opisplacanjaolaksica") = Strings.Left(Ko437to852(N2T(dsk("svrha2"), "-")), 20)
            dHir("iznosolaksice") = dsk("iznos_o")
            Try
                ds2.OLAKSICE.Rows.Add(dHir)
            Catch ex As Exception
            End Try
        Next

        Try
            da2.Update(ds2)
        Catch ex As Exception
            MsgBox("0: " & ex.Message)
        End Try


        ' ds1 is filled before the link loop, so each da1.Update writes only the newly added
        ' RADNIK4 rows.
        da1.Fill(ds1)
        ds1.EnforceConstraints = True


        ' The loop makes one RADNIK4 row per daZivotno source row, keyed by CInt of SIFRA_D and
        ' sifra_o, and saves it at once.
        For Each drD In dsRAD.Tables(0).Rows
            dHir = ds1.RADNIK4.NewRow
            dHir("zadolaksiceidolaksice") = CInt(drD("sifra_o"))
            dHir("IDRADNIK") = CInt(drD("SIFRA_D"))
            Try
                ds1.RADNIK4.Rows.Add(dHir)
                Try
                    da1.Update(ds1)
                Catch ex As Exception
                    MsgBox("b: " & ex.Message)
                End Try
            Catch ex As Exception
                MsgBox("a: " & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        Next

        ' The count is the daZivotno row total, not the number of rows saved.
        MsgBox("Broj importiranih slogova: " & dsRAD.Tables(0).Rows.Count)
    End Sub

End Class
