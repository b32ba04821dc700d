' Builds the payment-order form's behaviour over the VIRMANI table in VirmaniDataSet1, written
' back through davirmani. On load the form connects, stamps today's dates and shows an OIB read
' from Korisnik. Changing either date picker writes that date into every row and saves at once.
' IzradiDatotekuZbrojnogNaloga turns the marked rows into a batch file: a 300 header, a 301 payer
' record with the total, one 309 record per marked row, a 399 trailer, and finally a save.
Imports ZalbeNex.Tools.BrojiloVremena
Imports ZalbeNex
Imports PeldaRo.Tools.DatotekaZbrojnogNaloga

Partial Public Class frmVirmaniNEWCONCEPTNEWCONCEPT
    Inherits System.Windows.Forms.Form


    Private Sub frmVirmaniNEWCONCEPT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cnn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        Me.rbtnIsplatiteljKorisnik.Checked = True
        ' Runs the handler directly so its effects apply even if the button was already checked
        ' and setting Checked raised no event.
        Me.rbtnIsplatiteljKorisnik_CheckedChanged(Nothing, Nothing)
        ' Setting these values raises the ValueChanged handlers below, so the date goes into every
        ' VIRMANI row already loaded and davirmani.Update runs.
        DATUMPREDAJE.Value = Today
        DATUMIZVRSENJA.Value = Today

        UltraExplorerBar2.Visible = False
        UltraExplorerBar1.Groups(1).Visible = False

        ' With no ORDER BY, TOP 1 returns whichever row the server yields first. If the table is
        ' empty, ExecuteScalar returns Nothing and CStr gives an empty string. A NULL OibKorisnik
        ' comes back as DBNull, which CStr cannot convert.
        Dim autoPozivCmd As New SqlClient.SqlCommand("SELECT TOP 1 OibKorisnik FROM Korisnik", cnn)
        ' Opens only when needed, but the connection is closed below even if it was already open.
        If cnn.State <> ConnectionState.Open Then cnn.Open()
        autoPozivOibText.Text = CStr(autoPozivCmd.ExecuteScalar)
        cnn.Close()
    End Sub


    ''' <summary>
    ''' Escape closes the form on key-down or system key-down. Every other key goes to the base
    ''' handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.Escape
                    Me.Close()
                    Return True
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function


    ''' <summary>
    ''' Stamps the chosen submission date into every row, marked or not, then saves the whole
    ''' dataset. An update error is only shown in a message box.
    ''' </summary>
    Private Sub DATUMPREDAJE_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DATUMPREDAJE.ValueChanged
        Dim drow As DataRow
        For Each drow In VirmaniDataSet1.VIRMANI
            drow("DATUMPODNOSENJA") = If(DATUMPREDAJE.Value, DBNull.Value)
        Next
        ' Commits any edit still pending on the bound current row, so the adapter sees it as
        ' changed.
        Me.BindingContext(VirmaniDataSet1.VIRMANI).EndCurrentEdit()
        Try
            Me.davirmani.Update(VirmaniDataSet1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the submission date, writing the execution date into DATUMVALUTE of every
    ''' row.
    ''' </summary>
    Private Sub DATUMIZVRSENJA_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DATUMIZVRSENJA.ValueChanged
        Dim drow As DataRow
        For Each drow In VirmaniDataSet1.VIRMANI
            drow("DATUMVALUTE") = If(DATUMIZVRSENJA.Value, DBNull.Value)
        Next
        Me.BindingContext(VirmaniDataSet1.VIRMANI).EndCurrentEdit()
        Try
            Me.davirmani.Update(VirmaniDataSet1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Marks every row and saves, so the marks persist in the database.
    ''' </summary>
    Private Sub Oznaci_Sve()
        Dim drNALOG As DataRow
        For Each drNALOG In VirmaniDataSet1.VIRMANI
            drNALOG("oznacen") = True
        Next
        Me.BindingContext(VirmaniDataSet1.VIRMANI).EndCurrentEdit()
        Try
            Me.davirmani.Update(VirmaniDataSet1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Clears every mark and ends the current edit. Unlike Oznaci_Sve, it makes no Update call.
    ''' </summary>
    Private Sub Skini_Oznake()
        Dim drNALOG As DataRow
        For Each drNALOG In VirmaniDataSet1.VIRMANI
            drNALOG("oznacen") = False
        Next
        Me.BindingContext(VirmaniDataSet1.VIRMANI).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' The type argument is handed to the file object before it is initialised.
    ''' </summary>
    Private Sub IzradiDatotekuZbrojnogNaloga(Optional ByVal type As String = "default")
        ' Counts non-null oznacen values among rows where OZNACEN=1. With none marked, no file is
        ' started.
        If VirmaniDataSet1.VIRMANI.Compute("count(oznacen)", "OZNACEN=1") = 0 Then
            MsgBox("Nema označenih virmana!")
            Exit Sub
        End If

        Dim OVO_JE_DATOTEKA As New DatotekaZbrojnogNaloga
        OVO_JE_DATOTEKA.Type = type
        OVO_JE_DATOTEKA.InicijalizirajDatoteku()

        Dim DatumIzvrsenjaNaloga As Date
        Dim DrVirmani As DataRow
        Dim IBANtool = New IBAN

        Dim IBANKreditnogRacuna As String
        Dim BrojIzDana As String
        Dim IzvorDokumentaNaloga As String
        Dim BrojUDanu As String
        Dim IznosUDanu As String
        Dim OIBPosiljatelja As String
        Dim VALUTAtransakcija As String
        Dim IznosGrupno As String
        Dim SWITCH = "1"

        'DATUM PREDAJE
        'IZNOS
        'BROJ TRANSAKCIJA

        IzvorDokumentaNaloga = VirmaniDataSet1.VIRMANI.Rows(0).Item("izvordokumenta")
        ' The header's sender OIB, daily count and daily amount are passed empty.
        OIBPosiljatelja = ""
        IznosUDanu = ""
        BrojUDanu = ""
        BrojIzDana = ""

        ' The header uses the submission date, and the document source is read from the first row,
        ' marked or not.
        OVO_JE_DATOTEKA.GenerirajSLOG_300(DATUMPREDAJE.Value, SWITCH, IzvorDokumentaNaloga, String.Empty, "1", OIBPosiljatelja, BrojUDanu, BrojIzDana, IznosUDanu)

        'ISPLATITELJ INTRO
        IBANKreditnogRacuna = IBANtool.GenerirajIBANIzBrojaRacuna(VirmaniDataSet1.VIRMANI.Rows(0).Item("BROJRACUNAPLA").ToString, True, False)
        ' Currency is fixed for the payer record.
        VALUTAtransakcija = "HRK"
        'BROJ TRANSAKCIJA
        IznosGrupno = VirmaniDataSet1.VIRMANI.Compute("count(idvirman)", "OZNACEN=1")

        'PRIMATELJ TRANSAKCIJA
        Dim oznaka_promjene As Object
        Dim SifraNamjene As Object
        Dim IBANKontoKorisnika As String
        Dim IznosTransakcije As String
        Dim ModelOdobrenja As Object
        Dim ModelZaduzenja As Object
        Dim svrha_placanja As Object
        Dim PozivnaOdobrenja As Object
        Dim PozivnaZaduzenje As Object
        Dim PrimateljNaziv_1 As Object
        Dim PrimateljNaziv_2 As Object
        Dim PrimateljNaziv_3 As Object
        Dim SifraNamjenepodrucja As String

        'IZNOS STAVLJANJE U STRUKTURU
        Dim iznos As Decimal = Math.Round(Convert.ToDecimal(VirmaniDataSet1.VIRMANI.Compute("SUM(IZNOS)", "OZNACEN=1")), 2)
        ' Written with two decimals and both separators removed, so the result is in hundredths
        ' whatever the culture, e.g. 1234.56 gives "123456" and 150 gives "15000".
        Dim stringIznos = iznos.ToString("0.00").Replace(",", String.Empty).Replace(".", String.Empty)

        ' The payer record carries the execution date, the marked-row count and the total in
        ' hundredths.
        DatumIzvrsenjaNaloga = DATUMIZVRSENJA.Value

        OVO_JE_DATOTEKA.GenerirajSLOG_301(IBANKreditnogRacuna, _
                                          VALUTAtransakcija, _
                                          String.Empty, _
                                          String.Empty, _
                                          IznosGrupno, _
                                          stringIznos, _
                                          DatumIzvrsenjaNaloga, _
                                          String.Empty)

        For Each DrVirmani In VirmaniDataSet1.VIRMANI
            ' Only marked rows produce a 309 record, so their count matches IznosGrupno and their
            ' amounts add up to the 301 total.
            If DrVirmani.Item("OZNACEN") = True Then
                ' The payee IBAN is built from the row's account number in the same way as the
                ' payer IBAN.
                IBANKontoKorisnika = IBANtool.GenerirajIBANIzBrojaRacuna(DrVirmani.Item("BROJRACUNAPRI").ToString, True, False)
                'Primatelj
                PrimateljNaziv_1 = String.Empty
                PrimateljNaziv_2 = String.Empty
                PrimateljNaziv_3 = String.Empty
                ModelZaduzenja = String.Empty
                PozivnaZaduzenje = String.Empty
                ModelOdobrenja = String.Empty
                PozivnaOdobrenja = String.Empty
                SifraNamjene = String.Empty
                oznaka_promjene = String.Empty
                svrha_placanja = String.Empty
                IznosTransakcije = String.Empty
                SifraNamjenepodrucja = String.Empty
                ' Defaults to "0" and becomes "1" only when HUB3_HITNO is "1".
                oznaka_promjene = "0"

                If Not (DrVirmani.Item("PRI1") Is System.DBNull.Value) Then
                    PrimateljNaziv_1 = DrVirmani.Item("PRI1").ToString
                End If

                If Not (DrVirmani.Item("PRI2") Is System.DBNull.Value) Then
                    PrimateljNaziv_2 = DrVirmani.Item("PRI2").ToString
                End If

                If Not (DrVirmani.Item("PRI3") Is System.DBNull.Value) Then
                    PrimateljNaziv_3 = DrVirmani.Item("PRI3").ToString
                End If

                If Not (DrVirmani.Item("MODELZADUZENJA") Is System.DBNull.Value) Then
                    If Not (DrVirmani.Item("MODELZADUZENJA").ToString = String.Empty) Then
                        ' A model is prefixed only when it is present and non-empty. For example,
                        ' "01" becomes "HR01", while an empty or null model stays empty.
                        ModelZaduzenja = "HR" & DrVirmani.Item("MODELZADUZENJA").ToString
                    End If
                End If

                If Not (DrVirmani.Item("POZIVZADUZENJA") Is System.DBNull.Value) Then
                    PozivnaZaduzenje = DrVirmani.Item("POZIVZADUZENJA").ToString
                End If

                If Not (DrVirmani.Item("MODELODOBRENJA") Is System.DBNull.Value) Then
                    If Not (DrVirmani.Item("MODELODOBRENJA").ToString = String.Empty) Then
                        ModelOdobrenja = "HR" & DrVirmani.Item("MODELODOBRENJA").ToString
                    End If
                End If

                If Not (DrVirmani.Item("POZIVODOBRENJA") Is System.DBNull.Value) Then
                    PozivnaOdobrenja = DrVirmani.Item("POZIVODOBRENJA").ToString
                End If

                If Not (DrVirmani.Item("HUB3_SIFRANAMJENE") Is System.DBNull.Value) Then
                    SifraNamjene = DrVirmani.Item("HUB3_SIFRANAMJENE").ToString
                End If

                If Not (DrVirmani.Item("HUB3_HITNO") Is System.DBNull.Value) AndAlso DrVirmani.Item("HUB3_HITNO") = "1" Then
                    oznaka_promjene = "1"
                End If

                If Not (DrVirmani.Item("OPISPLACANJAVIRMAN") Is System.DBNull.Value) Then
                    svrha_placanja = DrVirmani.Item("OPISPLACANJAVIRMAN").ToString
                End If

                If Not (DrVirmani.Item("IZNOS") Is System.DBNull.Value) Then
                    ' Reuses iznos for the row amount, formatted in hundredths like the total. For
                    ' example, 99.9 gives "9990", and a null IZNOS leaves the field empty.
                    iznos = Math.Round(Convert.ToDecimal(DrVirmani.Item("IZNOS")), 2)
                    IznosTransakcije = iznos.ToString("0.00").Replace(",", String.Empty).Replace(".", String.Empty)
                End If

                If DrVirmani.Item("SifraVrsteOsobnogPrimanja") IsNot System.DBNull.Value Then
                    SifraNamjenepodrucja = DrVirmani.Item("SifraVrsteOsobnogPrimanja").ToString
                End If

                ' The Object-typed values are converted with CStr because the record takes
                ' strings. The unused positions are filled with empty strings.
                OVO_JE_DATOTEKA.GenerirajSLOG_309(IBANKontoKorisnika, _
                                              CStr(PrimateljNaziv_1), _
                                              CStr(PrimateljNaziv_2), _
                                              CStr(PrimateljNaziv_3), _
                                              String.Empty, _
                                              CStr(ModelZaduzenja), _
                                              CStr(PozivnaZaduzenje), _
                                              CStr(SifraNamjene), _
                                              CStr(svrha_placanja), _
                                              IznosTransakcije, _
                                              CStr(ModelOdobrenja), _
                                              CStr(PozivnaOdobrenja), _
                                              String.Empty, _
                                              String.Empty, _
                                              String.Empty, _
                                              String.Empty, _
                                              String.Empty, _
                                              String.Empty, _
                                              String.Empty, _
                                              String.Empty, _
                                              CStr(oznaka_promjene), _
                                              String.Empty, _
                                              SifraNamjenepodrucja)
            End If
        Next
        ' Closes the batch after all 309 records.
        OVO_JE_DATOTEKA.GenerirajSLOG_399(String.Empty)

        ' The file is saved using the submission date, the same date as in the 300 header.
        OVO_JE_DATOTEKA.SpremiDatoteku(DATUMPREDAJE.Value)

    End Sub

End Class
