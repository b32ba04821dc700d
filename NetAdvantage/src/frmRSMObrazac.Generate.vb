' Builds an RSM form for one payroll run and holds it in RsmaDataSet1, as a header row in RSMA and
' one line per insured row in RSMA1. On load the form fills the user, worker and lookup data and
' binds its controls to RSMA. generiraj_novirsm then reads the run from the database, fills both
' tables and sets the page count. Podaci_obracun supplies the period fields to generiraj_novirsm
' and also to zadnji_rs, which proposes the form identifier. Button2_Click prints whatever the two
' tables hold, so generation has to come first.
Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient
Imports ZalbeNex
Partial Public Class frmRSMObrazac
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Escape closes the form from whichever control has focus, and all other key-down messages go
    ''' to the base handler.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Key messages 256 and 260 are WM_KEYDOWN and WM_SYSKEYDOWN. Escape closes the form.
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.Escape
                    Close() : Return True
            End Select
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function
    ''' <summary>
    ''' DSKORISNIK has to be filled here because generiraj_novirsm later reads its first row. The
    ''' RSMA bindings are set up once, before any rows exist, and they follow the row that is added
    ''' later.
    ''' </summary>
    Private Sub frmRSMObrazac_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DAKORISNIK.Fill(DSKORISNIK)
        DARADNIK.Fill(DSRADNIK)
        postavi_binding()
        ' Deletions of RSMA1 lines are routed to RSMA1RowDeleted.
        AddHandler RsmaDataSet1.RSMA1.RowDeleted, AddressOf RSMA1RowDeleted
        darsvrsteobracuna.Fill(RsvrsteobracunaDataSet1)
        darsvrsteobveznika.Fill(RsvrsteobveznikaDataSet1)
        ' Each code combo binds to an ID column of RSMA, and the label beside it shows the
        ' matching name column of the same row.
        ucboVrstaObracuna.DataBindings.Add("Text", RsmaDataSet1.RSMA, "IDRSVRSTEOBRACUNA")
        lblNazivvrsteobracuna.DataBindings.Add("Text", _RsmaDataSet1.RSMA, "NAZIVRSVRSTEOBRACUNA")
        ucbVrstaObveznika.DataBindings.Add("Text", RsmaDataSet1.RSMA, "IDRSVRSTEOBVEZNIKA")
        lblnazivvrsteobveznika.DataBindings.Add("Text", _RsmaDataSet1.RSMA, "NAZIVRSVRSTEOBVEZNIKA")
        ' Only the second explorer bar is shown, filling the form, with its second and third
        ' groups hidden.
        UltraExplorerBar1.Visible = False
        UltraExplorerBar2.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBar2.Groups(1).Visible = False
        UltraExplorerBar2.Groups(2).Visible = False
    End Sub
    ''' <summary>
    ''' Builds the header and its lines for the run in sifraobracuna. When postojeciidentifikator is
    ''' Nothing a new identifier is worked out; otherwise that value is reused on the header and on
    ''' every line. Later code always reads RSMA.Rows(0) as the header.
    ''' </summary>
    Public Sub generiraj_novirsm(ByVal postojeciidentifikator As String)
        Dim ds As New DataSet
        Dim god_iz As String
        Dim mj_obra As String
        Dim mj_iz As String
        Dim identifikator As String
        Dim god_obra As String
        Dim da_volonterski_rad As Boolean

        ' The volunteer flag counts as False when the column is null, and it decides at the end
        ' whether the payment period is zeroed.
        Dim ccmd As New SqlCommand("SELECT ISNULL(VolonterskiRad, 'False') FROM Obracun WHERE IdObracun = @IdObracun", cnn)
        ccmd.Parameters.AddWithValue("@IdObracun", If(CStr(sifraobracuna.Value), ""))
        If cnn.State <> ConnectionState.Open Then cnn.Open()
        da_volonterski_rad = CBool(ccmd.ExecuteScalar())
        cnn.Close()

        Dim SqlParams(0) As SqlParameter
        SqlParams(0) = New SqlParameter("@IDOBRACUN", SqlDbType.VarChar, 11)
        SqlParams(0).Value = sifraobracuna.Value

        Try
            ' If the procedure fails, its message is shown and neither table is touched.
            SqlHelper.FillDataset(cnn, CommandType.StoredProcedure, "s_od_rs_obrazac_za_obracun", ds, New String() {"osiguranici"}, SqlParams)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' Fills the four period strings by reference; if the run is not found, they stay Nothing.
        Podaci_obracun(sifraobracuna.Value, mj_obra, god_obra, mj_iz, god_iz)

        ' dodavanje u rsma tablicu
        Dim dr_rsma As DataRow = RsmaDataSet1.RSMA.NewRow
        dr_rsma("sifraobracunarsm") = sifraobracuna.Value
        ' Both branches pick the taxpayer number the same way and differ only in how a new
        ' identifier is chosen. When MBKORISNIK is non-empty, the user is shown the zadnji_rs
        ' suggestion and may type up to four characters. If the dialog leaves UneseniPojam as
        ' Nothing, the suggestion is computed again and used.
        If DSKORISNIK.KORISNIK.Rows(0).Item("MBKORISNIK") <> "" Then
            ' The checkbox chooses between MBKORISNIK and OIBKORISNIK, and the chosen value is
            ' copied into mbgobveznika.
            If CheckBoxUseMBoverOIB.Checked Then
                dr_rsma("mbobveznika") = DSKORISNIK.KORISNIK.Rows(0).Item("MBKORISNIK")
                dr_rsma("mbgobveznika") = dr_rsma("mbobveznika")
            Else
                dr_rsma("mbobveznika") = DSKORISNIK.KORISNIK.Rows(0).Item("OIBKORISNIK")
                dr_rsma("mbgobveznika") = dr_rsma("mbobveznika")
            End If
            If postojeciidentifikator Is Nothing Then
                'poseban obracun sa prefiksom
                Dim frm As New frmUnosPojma
                frm.TextBox1.MaxLength = 4
                frm.TextBox1.Text = zadnji_rs(sifraobracuna.Value, True)
                frm.Text = "Unesite identifikator RSM obrasca ili ENTER za predloženi"
                frm.ShowDialog()
                If frm.UneseniPojam Is Nothing Then identifikator = zadnji_rs(sifraobracuna.Value, True) Else identifikator = frm.UneseniPojam
                dr_rsma("identifikatorobrasca") = identifikator
            Else
                dr_rsma("identifikatorobrasca") = postojeciidentifikator
            End If
        Else
            If CheckBoxUseMBoverOIB.Checked Then
                dr_rsma("mbobveznika") = DSKORISNIK.KORISNIK.Rows(0).Item("MBKORISNIK")
                dr_rsma("mbgobveznika") = dr_rsma("mbobveznika")
            Else
                dr_rsma("mbobveznika") = DSKORISNIK.KORISNIK.Rows(0).Item("OIBKORISNIK")
                dr_rsma("mbgobveznika") = dr_rsma("mbobveznika")
            End If
            ' Without MBKORISNIK, the suggested identifier is used directly with no prompt.
            If postojeciidentifikator Is Nothing Then
                identifikator = zadnji_rs(sifraobracuna.Value, False)
                dr_rsma("identifikatorobrasca") = identifikator
            Else
                dr_rsma("identifikatorobrasca") = postojeciidentifikator
            End If
        End If
        ' Both type codes start as "01", and the bound combos let the user change them.
        dr_rsma("IDRSVRSTEOBVEZNIKA") = "01"
        dr_rsma("IDRSVRSTEOBRACUNA") = "01"
        dr_rsma("nazivobveznika") = DSKORISNIK.KORISNIK.Rows(0).Item("KORISNIK1NAZIV")
        ' The address is street and place, each trimmed and joined by a comma, for example "Ilica
        ' 1,Zagreb".
        dr_rsma("adresa") = Trim(DSKORISNIK.KORISNIK.Rows(0).Item("KORISNIK1ADRESA")) & "," & Trim(DSKORISNIK.KORISNIK.Rows(0).Item("KORISNIK1MJESTO"))
        dr_rsma("mjesecobracunarsm") = mj_obra
        dr_rsma("godinaobracunarsm") = god_obra
        ' Left empty here and filled after the loop, once the insured count is known.
        dr_rsma("brojosiguranika") = ""
        dr_rsma("mjesecisplatersm") = mj_iz
        dr_rsma("godinaisplatersm") = god_iz
        RsmaDataSet1.RSMA.Rows.Add(dr_rsma)

        ' trenlr counts insured persons, lr holds the previous row's idradnik, and rb numbers
        ' every line. Only consecutive rows with the same idradnik share a serial, so the
        ' procedure's row order matters: ids 5, 5, 8 give serials 00001, 00001, 00002 and ids 1,
        ' 2, 3.
        Dim trenlr As Integer = 0
        Dim lr As Integer = -1
        Dim rb As Integer = 1
        For Each dr As DataRow In ds.Tables(0).Rows
            If lr <> dr.Item("idradnik") Then
                trenlr = trenlr + 1
                'novi unos
            End If
            Dim dr_rsma1 As DataRow = Me.RsmaDataSet1.RSMA1.NewRow()
            ' All three sections of the pattern pad to five digits and show no minus sign, so 7
            ' becomes "00007".
            dr_rsma1("rednibroj") = trenlr.ToString("00000;00000;00000")
            dr_rsma1("id") = rb
            If postojeciidentifikator Is Nothing Then
                dr_rsma1("identifikatorobrasca") = identifikator
            Else
                dr_rsma1("identifikatorobrasca") = postojeciidentifikator
            End If

            ' Names are padded or cut to exactly 30 characters.
            dr_rsma1("PREZIMEIIME") = DUZINA(dr.Item("prezimeiime"), 30)
            dr_rsma1("oibosiguranika") = dr.Item("oibosiguranika")
            dr_rsma1("mbgosiguranika") = dr.Item("mbgosiguranika")
            dr_rsma1("sifragradarada") = dr.Item("sifragradarada")

            ' "oo" is padded to two digits and "b" is not padded, so 3 gives "03" and "3".
            dr_rsma1("oo") = String.Format("{0:00}", dr.Item("oo"))

            dr_rsma1("b") = String.Format("{0:0}", dr.Item("b"))

            ' The from and to values go through Integer so that the two-digit pattern applies; 1
            ' becomes "01".
            Dim o As Integer = dr.Item("od")

            dr_rsma1("od") = o.ToString("00;00;00")

            Dim oo As Integer = dr.Item("doo")

            dr_rsma1("doo") = oo.ToString("00;00;00")
            dr_rsma1("iznosobracunaneplacersmb") = dr.Item("iznosobracunaneplacersmb")
            dr_rsma1("IZNOSOSNOVICEZADOPRINOSERSMB") = dr.Item("IZNOSOSNOVICEZADOPRINOSERSMB")
            dr_rsma1("mio1rsmb") = dr.Item("mio1rsmb")
            dr_rsma1("mio2rsmb") = dr.Item("mio2rsmb")

            dr_rsma1("IZNOSISPLACENEPLACERSMB") = dr.Item("IZNOSISPLACENEPLACERSMB")
            Me.RsmaDataSet1.RSMA1.Rows.Add(dr_rsma1)
            lr = dr.Item("idradnik")
            rb = rb + 1
        Next

        ' For volunteer work, the payment month and year taken from the run are overwritten with
        ' zeros.
        If da_volonterski_rad Then
            RsmaDataSet1.RSMA.Rows(0).Item("mjesecisplatersm") = "00"
            RsmaDataSet1.RSMA.Rows(0).Item("godinaisplatersm") = "0000"
        End If

        ' The insured count is the number of serials issued, not the number of lines.
        RsmaDataSet1.RSMA.Rows(0).Item("brojosiguranika") = trenlr.ToString("00000;00000;00000")
        ' Uses the same page formula as the printout, with 12 lines per page.
        brojstranica.Value = RsmaDataSet1.RSMA1.Rows.Count \ 12 + IIf(RsmaDataSet1.RSMA1.Rows.Count Mod 12 > 0, 1, 0)

        ' Widens the grid columns to fit the new data.
        VGHelper.InfraCustom.PrilagodiSirinuKolonaPodacima(UltraGrid1)
    End Sub
    ''' <summary>
    ''' Uses its own connection, so the state of cnn is left alone. Each value is converted to an
    ''' integer and padded, months to two digits and years to four, so month 3 gives "03".
    ''' </summary>
    Private Function Podaci_obracun(ByVal sifrobr As String, ByRef mjesecobracuna As String, ByRef godinaobracuna As String, ByRef mjesecisplate As String, ByRef godinaisplate As String)
        Dim cmd As SqlCommand = New SqlCommand
        Dim st As New SqlConnection
        st.ConnectionString = ZalbeNex.Configuration.ConnectionString
        cmd.CommandText = "select mjesecobracuna,godinaobracuna,mjesecisplate,godinaisplate from obracun where idobracun = @idobracun"
        cmd.Parameters.AddWithValue("@idobracun", If(sifrobr, ""))
        cmd.CommandType = CommandType.Text
        cmd.Connection = st
        st.Open()

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader()
        If dr.Read Then
            mjesecobracuna = Convert.ToInt32(VGHelper.DBFunkcije.N20(dr.GetValue(0))).ToString("00;00;00")
            godinaobracuna = Convert.ToInt32(VGHelper.DBFunkcije.N20(dr.GetValue(1))).ToString("0000;0000;0000")
            mjesecisplate = Convert.ToInt32(VGHelper.DBFunkcije.N20(dr.GetValue(2))).ToString("00;00;00")
            godinaisplate = Convert.ToInt32(VGHelper.DBFunkcije.N20(dr.GetValue(3))).ToString("0000;0000;0000")
        End If
        st.Close()
    End Function
    ''' <summary>
    ''' Binds each header control's Value to a column of RSMA, so the controls show the table's
    ''' current row. Adding a second binding to the same property raises an error, so this runs
    ''' once, from Load.
    ''' </summary>
    Public Sub postavi_binding()
        identifikatorobrasca.DataBindings.Add("Value", Me.RsmaDataSet1.RSMA, "identifikatorobrasca")
        oibobveznika.DataBindings.Add("Value", Me.RsmaDataSet1.RSMA, "mbobveznika")
        nazivobveznika.DataBindings.Add("Value", Me.RsmaDataSet1.RSMA, "nazivobveznika")
        adresa.DataBindings.Add("Value", Me.RsmaDataSet1.RSMA, "adresa")
        mjesecobracuna.DataBindings.Add("Value", Me.RsmaDataSet1.RSMA, "mjesecobracunarsm")
        godinaobracuna.DataBindings.Add("Value", Me.RsmaDataSet1.RSMA, "godinaobracunarsm")
        brojosiguranika.DataBindings.Add("Value", Me.RsmaDataSet1.RSMA, "brojosiguranika")
        mjesecisplate.DataBindings.Add("Value", Me.RsmaDataSet1.RSMA, "mjesecisplatersm")
        godinaisplate.DataBindings.Add("Value", Me.RsmaDataSet1.RSMA, "godinaisplatersm")
        iznosobracunaneplace.DataBindings.Add("Value", Me.RsmaDataSet1.RSMA, "iznosobracunaneplace")
        iznososnovicezadoprinose.DataBindings.Add("Value", Me.RsmaDataSet1.RSMA, "iznososnovicezadoprinose")
        mio1.DataBindings.Add("Value", Me.RsmaDataSet1.RSMA, "mio1")
        mio2.DataBindings.Add("Value", Me.RsmaDataSet1.RSMA, "mio2")
        iznosisplaceneplace.DataBindings.Add("Value", Me.RsmaDataSet1.RSMA, "iznosisplaceneplace")
    End Sub

    ''' <summary>
    ''' Proposes the next identifier. The prefix is the last digit of the run's payment year, which
    ''' Podaci_obracun returns into the variable named mio1.
    ''' </summary>
    Private Function zadnji_rs(ByVal obr As String, ByVal mb As Boolean) As String
        Dim mio1 As String
        Dim mjesec_is As String
        Dim god_ob As String
        Dim mj_ob As String
        Podaci_obracun(obr, mj_ob, god_ob, mjesec_is, mio1)
        Dim ccmd As New SqlCommand
        Dim cnnn As New SqlConnection
        cnnn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        ' MAX compares identifiers as strings, and -1 is returned when none match. Only
        ' identifiers longer than three characters, made only of digits, with the given first
        ' character are considered.
        ccmd.CommandText = "SELECT IsNull(MAX(IdentifikatorObrasca), -1) FROM RSMA WHERE IdentifikatorObrasca LIKE @prefiks AND Len(IdentifikatorObrasca) > 3 AND IdentifikatorObrasca NOT LIKE '%[^0-9]%'"
        ccmd.Parameters.AddWithValue("@prefiks", mio1 Mod 10 & "%")
        ccmd.CommandType = CommandType.Text
        ccmd.Connection = cnnn
        cnnn.Open()
        ' The maximum comes back as a string and is converted to Integer on assignment.
        Dim cnt As Integer = ccmd.ExecuteScalar
        cnnn.Close()

        ' With no match, the result is the digit followed by "001". Otherwise it is the maximum
        ' plus one, padded to four digits: a payment year ending in 4 and a highest value of
        ' "4017" give "4018".
        If cnt = -1 Then Return mio1 Mod 10 & CInt(1).ToString("X3")
        Return (cnt + 1).ToString("0000")
    End Function

    ''' <summary>
    ''' Prints the tables as they are now, and refuses when there is no header row.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim IzvjestajRSM As New stranicaAnova
        If RsmaDataSet1.RSMA.Rows.Count = 0 Then
            MsgBox("Potrebno je učitati podatke!")
            Exit Sub
        End If

        IzvjestajRSM.SetDataSource(RsmaDataSet1)

        ' Hides the employer numbers on the printout when they are all zeros.
        If RsmaDataSet1.RSMA.Rows(0).Item("MBGOBVEZNIKA") = "0000000000000" Then
            IzvjestajRSM.ReportDefinition.Sections("Section5").ReportObjects("MBGOBVEZNIKA1").ObjectFormat.EnableSuppress = True
        End If

        If RsmaDataSet1.RSMA.Rows(0).Item("MBOBVEZNIKA") = "00000000" Then
            IzvjestajRSM.ReportDefinition.Sections("Section5").ReportObjects("MBOBVEZNIKA1").ObjectFormat.EnableSuppress = True
        End If

        Dim broj_stranica As Integer
        ' The printed page count is the row count over 12, rounded up. For example, 13 rows give 2.
        broj_stranica = RsmaDataSet1.RSMA1.Rows.Count \ 12 + IIf(RsmaDataSet1.RSMA1.Rows.Count Mod 12 > 0, 1, 0)

        ' The page count is sent as three digits, so 2 becomes "002".
        IzvjestajRSM.SetParameterValue("brojstranicab", broj_stranica.ToString("000;000;000"))

        ' All four hash parameters are sent blank.
        IzvjestajRSM.SetParameterValue("hash1", "")
        IzvjestajRSM.SetParameterValue("hash2", "")
        IzvjestajRSM.SetParameterValue("hash3", "")
        IzvjestajRSM.SetParameterValue("hash4", "")
        Dim frm As New frmPregledIzvjestaja
        frm.koji_izvjestaj(IzvjestajRSM)
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Returns str as exactly potrebna characters: a shorter string gets trailing spaces and a
    ''' longer one is cut from the right, so "Ana" at width 5 becomes "Ana  ".
    ''' </summary>
    Function DUZINA(ByVal str As String, ByVal potrebna As Integer) As String
        If Len(str) < potrebna Then DUZINA = str & Space(potrebna - Len(str))
        If Len(str) = potrebna Then DUZINA = str
        If Len(str) > potrebna Then DUZINA = Microsoft.VisualBasic.Left(str, potrebna)
    End Function
End Class
