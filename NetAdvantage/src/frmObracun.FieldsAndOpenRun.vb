' Keeps the state and handlers of a form that opens, shows and saves one calculation run held in
' ObracunDataSet1. Ctrl with the arrow keys moves between four detail grids and their tabs.
' SnimiObracunNaBazu writes the run through daObracun before dialogs open and whenever the form
' loses activation. PregledObracuna saves, lets the user pick a run, reloads the lookups and that
' run's rows, then fills the header controls. Flags such as m_bDisablePosCHange,
' suspend_checkbox2/3 and chkkriznichanging tell event handlers to ignore changes made by this
' loading code. A per-run flag shown in chkKrizniPorez is read from and written to the
' KrizniPorezStatus table.
Imports VGHelper.InfraCustom
Imports ZalbeNex

Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win

Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form

#Region " Detalji izmjena "
    Private dsObracun As New OBRACUNDataSet
    ''' <summary>
    ''' Both saves ObracunDataSet1 in SnimiObracunNaBazu and reloads it by run code in
    ''' PregledObracuna.
    ''' </summary>
    Private daObracun As New OBRACUNDataAdapter
    Private daradnik As New RADNIKDataAdapter

    Private DVdOPIZ As New DataView
    Private DVdOPNA As New DataView
    Private DVPOREZ As New DataView

#End Region

    ''' <summary>
    ''' Set when a run is opened, from whether its OBRACUN6 rows exist; obracunavaobustave does the
    ''' same from OBRACUN5.
    ''' </summary>
    Private obracunavaolaksice As Boolean = False
    Private obracunavaobustave As Boolean = False

    ''' <summary>
    ''' True only when the opened run equals zadnji_obracun for it and is not locked; it is set
    ''' again on each open.
    ''' </summary>
    Private moguceispravke As Boolean = False
    Private ispravljamobracun As Boolean = False
    Private dsGrupeOlaksica As New GRUPEOLAKSICADataSet
    Private daGrupeOlaksica As New GRUPEOLAKSICADataAdapter

#Region " Mjesec, Godina, Sifra obracuna "
    ''' <summary>
    ''' Raised only while PregledObracuna sets CheckBox2 and CheckBox3, so their handlers can tell a
    ''' load from a user click.
    ''' </summary>
    Private suspend_checkbox2 As Boolean = False
    Private suspend_checkbox3 As Boolean = False

    Private dskorisnik As New KORISNIKDataSet
    Private dakorisnik As New KORISNIKDataAdapter
    Private MoguciIzlaz As Boolean = True

    Private m_da As New OBRACUNDataAdapter
    Private dsSkupPorIdop As New SKUPPOREZAIDOPRINOSADataSet
    Private KeyDownCtrl As Boolean = False
    Private KeyDownAlt As Boolean = False
    Private KeyDownA As Boolean = False
    ''' <summary>
    ''' Copied from the picker dialog's Zakljucano each time a run is opened.
    ''' </summary>
    Private otvoreniObracunZakljucan As Boolean = False
    ''' <summary>
    ''' Re-entry guard: while True, chkKrizniPorez_CheckedChanged returns at once, so code can set
    ''' the box without a database write.
    ''' </summary>
    Private chkkriznichanging As Boolean = False
#End Region


#Region " Godišnji obračun poreza "

    Private GodisnjiObracunPorezaValue As Boolean = False
    Private DoplataPorezaPrireza As Boolean = False
    Private SifraOpcina As New ArrayList
    Private TotalOpcina As New ArrayList

    Private lastRadnikId As Integer = 0
    Private povratPorezaDS As New DataSet

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Sve što treba jednom učitati "
    ''' <summary>
    ''' Runs GodisnjiObracunPoreza_FormirajSucelje on every key press, then handles only keys whose
    ''' modifier is exactly Control. Ctrl+Up and Ctrl+Down move the active row of the grid on the
    ''' selected tab. Ctrl+Left and Ctrl+Right step between tabs 0 to 3. Example: with the active
    ''' row at index 3 of 5, Ctrl+Down goes to index 4; pressed again, 4 &lt; 4 fails and the row
    ''' stays.
    ''' </summary>
    Private Sub UltraGrid2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid2.KeyDown
        Dim ugrdAktivniGrid As Infragistics.Win.UltraWinGrid.UltraGrid
        GodisnjiObracunPoreza_FormirajSucelje()
        If e.Modifiers = Keys.Control Then
            Dim nAktivniIndexReda As Integer
            Select Case e.KeyCode
                Case Keys.Up
                    ' Tab index maps to grid: 0 bruto, 1 neto, 2 obustave, 3 olaksice.
                    Select Case utabRadnikZaduzenja.SelectedTab.Index
                        Case 0
                            ugrdAktivniGrid = ugrdBruto
                        Case 1
                            ugrdAktivniGrid = ugrdNeto
                        Case 2
                            ugrdAktivniGrid = ugrdObustave
                        Case 3
                            ugrdAktivniGrid = ugrdOlaksice
                    End Select
                    ' Any other tab index leaves the variable Nothing, so the handler returns
                    ' without marking the key handled.
                    If ugrdAktivniGrid Is Nothing Then Exit Sub
                    If ugrdAktivniGrid.ActiveRow Is Nothing Then
                        ' No active row counts as index 0, so Ctrl+Up then does nothing and
                        ' Ctrl+Down activates row 1.
                        nAktivniIndexReda = 0
                    Else
                        nAktivniIndexReda = ugrdAktivniGrid.ActiveRow.Index
                    End If

                    If ugrdAktivniGrid.Rows.Count > 0 And nAktivniIndexReda > 0 Then
                        ugrdAktivniGrid.ActiveRow = ugrdAktivniGrid.Rows(nAktivniIndexReda - 1)
                        ' Clearing every selection first leaves the newly active row as the only
                        ' selected one.
                        UltraGridDeselektirajSve(ugrdAktivniGrid)
                        ugrdAktivniGrid.Rows(nAktivniIndexReda - 1).Selected = True
                    End If

                    e.Handled = True
                Case Keys.Down
                    Select Case utabRadnikZaduzenja.SelectedTab.Index
                        Case 0
                            ugrdAktivniGrid = ugrdBruto
                        Case 1
                            ugrdAktivniGrid = ugrdNeto
                        Case 2
                            ugrdAktivniGrid = ugrdObustave
                        Case 3
                            ugrdAktivniGrid = ugrdOlaksice
                    End Select
                    If ugrdAktivniGrid Is Nothing Then Exit Sub

                    If ugrdAktivniGrid.ActiveRow Is Nothing Then
                        nAktivniIndexReda = 0
                    Else
                        nAktivniIndexReda = ugrdAktivniGrid.ActiveRow.Index
                    End If

                    If ugrdAktivniGrid.Rows.Count > 0 And nAktivniIndexReda < ugrdAktivniGrid.Rows.Count - 1 Then
                        ugrdAktivniGrid.ActiveRow = ugrdAktivniGrid.Rows(nAktivniIndexReda + 1)
                        UltraGridDeselektirajSve(ugrdAktivniGrid)
                        ugrdAktivniGrid.Rows(nAktivniIndexReda + 1).Selected = True
                    End If

                    e.Handled = True
                Case Keys.Left
                    Select Case utabRadnikZaduzenja.SelectedTab.Index
                        ' Tab 0 has no left neighbour and tab 3 has no right one; the key is still
                        ' marked handled when the tab does not change.
                        Case 1, 2, 3
                            utabRadnikZaduzenja.SelectedTab = utabRadnikZaduzenja.Tabs(utabRadnikZaduzenja.SelectedTab.Index - 1)
                    End Select
                    e.Handled = True
                Case Keys.Right
                    Select Case utabRadnikZaduzenja.SelectedTab.Index
                        Case 0, 1, 2
                            utabRadnikZaduzenja.SelectedTab = utabRadnikZaduzenja.Tabs(utabRadnikZaduzenja.SelectedTab.Index + 1)
                    End Select
                    e.Handled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Walks only the grid's top-level Rows collection.
    ''' </summary>
    Private Sub UltraGridDeselektirajSve(ByRef ugrdX As Infragistics.Win.UltraWinGrid.UltraGrid)
        For nRowCnt As Integer = 0 To ugrdX.Rows.Count - 1
            ugrdX.Rows(nRowCnt).Selected = False
        Next nRowCnt
    End Sub

    ''' <summary>
    ''' Counts the OBRACUN5 rows for this worker and deduction in every run except the given one,
    ''' and reports True once that count reaches the number of installments. Example: 12
    ''' installments and 12 other runs holding the row gives True; 11 gives False. Each call opens
    ''' and closes its own connection.
    ''' </summary>
    Private Function OtplacenKredit(ByVal sSifraObracuna As String, ByVal sIDRadnik As String, _
                ByVal sIDObustave As String, ByVal nBrojRata As Integer) As Boolean
        ' Zero installments is treated as never paid off, and no query runs.
        If nBrojRata = 0 Then Return False
        Dim sqlObracunato As New SqlClient.SqlCommand
        Dim newsqlConnection As New SqlClient.SqlConnection
        newsqlConnection.ConnectionString = ZalbeNex.Configuration.ConnectionString
        ' Leaving out the current run keeps a recalculation from counting its own installment.
        sqlObracunato.CommandText = "SELECT Count(*) AS obracunato " & _
                                    "FROM OBRACUN INNER JOIN " & _
                                    "OBRACUN5 ON OBRACUN.IDOBRACUN = OBRACUN5.IDOBRACUN " & _
                                    "WHERE (OBRACUN.IDOBRACUN <> @IDOBRACUN) AND " & _
                                    "(OBRACUN5.IDRADNIK = @IDRADNIK) AND " & _
                                    "(OBRACUN5.IDOBUSTAVA = @IDOBUSTAVA)"
        ' Nothing arguments are sent as empty strings, not as database NULL.
        sqlObracunato.Parameters.AddWithValue("@IDOBRACUN", If(sSifraObracuna, String.Empty))
        sqlObracunato.Parameters.AddWithValue("@IDRADNIK", If(sIDRadnik, String.Empty))
        sqlObracunato.Parameters.AddWithValue("@IDOBUSTAVA", If(sIDObustave, String.Empty))
        sqlObracunato.CommandType = CommandType.Text
        sqlObracunato.Connection = newsqlConnection
        Dim dataRdr As SqlClient.SqlDataReader
        Dim nProvjera As Integer
        newsqlConnection.Open()
        dataRdr = sqlObracunato.ExecuteReader
        ' Count(*) returns a single row; the Else branch covers a reader that yields none.
        If dataRdr.Read() Then
            nProvjera = Convert.ToInt32(VGHelper.DBFunkcije.N20(dataRdr.GetInt32(0)))
        Else
            nProvjera = 0
        End If
        dataRdr.Close()
        newsqlConnection.Close()

        If nProvjera >= nBrojRata Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Each reset button fits one grid's column widths to its data; the five handlers below differ
    ''' only in which grid they pass.
    ''' </summary>
    Private Sub ubtnRadniciZaObracunResetiraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnRadniciZaObracunResetiraj.Click
        PrilagodiSirinuKolonaPodacima(UltraGrid1)
    End Sub

    Private Sub ubtnRadniciUObracunuResetiraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnRadniciUObracunuResetiraj.Click
        PrilagodiSirinuKolonaPodacima(UltraGrid2)
    End Sub

    Private Sub ubtnBrutoElementiResetiraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnBrutoElementiResetiraj.Click
        PrilagodiSirinuKolonaPodacima(ugrdBruto)
    End Sub

    Private Sub ubtnNetoElementiResetiraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnNetoElementiResetiraj.Click
        PrilagodiSirinuKolonaPodacima(ugrdNeto)
    End Sub

    Private Sub ubtnObustaveResetiraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnObustaveResetiraj.Click
        PrilagodiSirinuKolonaPodacima(ugrdObustave)
    End Sub

    Private Sub ubtnOlaksiceResetiraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnOlaksiceResetiraj.Click
        PrilagodiSirinuKolonaPodacima(ugrdOlaksice)
    End Sub

    Private Sub DetaljiIzmjena_DoubleClickRow(ByVal sender As System.Object, _
                    ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' Forwards a grid row double-click to DetaljiIzmjena.
        DetaljiIzmjena()
    End Sub

    ''' <summary>
    ''' Binds the three option buttons' Checked to columns of the OBRACUN table. DataBindings.Add
    ''' throws if the property is already bound, so this must run once per control.
    ''' </summary>
    Public Sub PostaviBindingZaVrsteObustava()
        '******************************************
        'binding za radio gumbe u okviru Vrste obustava
        optPostotne.DataBindings.Add("Checked", ObracunDataSet1.OBRACUN, "obrpostotnih")
        optFiksne.DataBindings.Add("Checked", ObracunDataSet1.OBRACUN, "obrfiksnih")
        optKreditne.DataBindings.Add("Checked", ObracunDataSet1.OBRACUN, "obrkreditnih")

    End Sub

    ''' <summary>
    ''' The run is saved when the form loses activation; a dialog opened over it need not take it.
    ''' </summary>
    Private Sub frmObracun_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        SnimiObracunNaBazu()
    End Sub


    ''' <summary>
    ''' Writes the run and its child tables back through daObracun.
    ''' </summary>
    Private Sub SnimiObracunNaBazu()
        ' The description text is copied only when exactly one header row is loaded.
        If ObracunDataSet1.OBRACUN.Rows.Count = 1 Then
            ObracunDataSet1.OBRACUN.Rows(0)("svrhaobracuna") = infrTxtOpis.Value
        End If
        ' Ending the edit on OBRACUN1 pushes the current row's pending changes into the dataset
        ' before Update reads it.
        Me.BindingContext(ObracunDataSet1.OBRACUN1).EndCurrentEdit()
        ' Mono raises PositionChanged on the reset that AcceptChanges fires inside Update; the
        ' recalculation it would start writes while the save's transaction is open.
        Dim bDisablePosChange As Boolean = m_bDisablePosCHange
        m_bDisablePosCHange = True
        Try
            daObracun.Update(ObracunDataSet1)
        Catch ex As Exception

        End Try
        ' The earlier value is restored, not False, so a caller that had already raised the flag
        ' keeps it. Since this comes after the Try block, the flag returns whether Update succeeds
        ' or throws.
        m_bDisablePosCHange = bDisablePosChange
    End Sub

    ' PREGLED OBRACUNA
    '****************************
    Public Sub PregledObracuna()
        ' The run on screen is saved first: a recalculation has already removed its taxes from the
        ' catalog, and picking a run reloads it from there.
        SnimiObracunNaBazu()

        ' ShowDialog blocks until the picker closes; its OdabraniObracun and Zakljucano are read
        ' below.
        Dim tfrmPregledObracuna As New frmPregledObracuna("PL")
        tfrmPregledObracuna.ShowDialog()

        If tfrmPregledObracuna.DialogResult = DialogResult.Cancel Then
            '' Ovaj IF služi da kada se izadje pa zatvori forma ili se odustane
            '' da se ništa ne napravi
            Exit Sub
        End If

        If Not tfrmPregledObracuna.OdabraniObracun Is Nothing Then
            '' Isto IF se koristi da ako ne odaberemo nijedan obracun, ništa se ne prikaže
            UltraTabControl1.Tabs(1).Enabled = True
            ' With Tag "dodaj" the start button adds the marked workers to this run instead of
            ' starting a new one.
            ubtnZapocniObracun.Text = "F9 - Dodaj označene radnike u trenutni obračun"
            ubtnZapocniObracun.Tag = "dodaj"
            '***************************************************
            'zakljucan obracun 
            otvoreniObracunZakljucan = tfrmPregledObracuna.Zakljucano
            'provjeri da li je u pitanju zadnji obracun
            If tfrmPregledObracuna.OdabraniObracun = zadnji_obracun(tfrmPregledObracuna.OdabraniObracun) And tfrmPregledObracuna.Zakljucano <> True Then
                'ako je zadnji i nije zakljucan
                moguceispravke = True
                ' The crisis flag and the two option check boxes can be changed only when
                ' moguceispravke is True.
                chkKrizniPorez.Enabled = True
                Me.CheckBox2.Enabled = True
                Me.CheckBox3.Enabled = True
            Else
                moguceispravke = False
                chkKrizniPorez.Enabled = False
                Me.CheckBox2.Enabled = False
                Me.CheckBox3.Enabled = False
            End If
            ''******************************************************************

            UltraTabControl1.SelectedTab = UltraTabControl1.Tabs(1)
            ' Position-change handling stays off while lookups and the run are reloaded, so no
            ' recalculation runs on half-filled tables.
            m_bDisablePosCHange = True
            m_cm = Me.BindingContext(ObracunDataSet1, "OBRACUN1")

            ' Lookups are filled before the run's rows, so grids bound to them resolve on the fill
            ' below.
            NapuniBrutoElemente()
            NapuniNetoElemente()
            NapuniOlaksice()
            NapuniObustave()

            ' Clear empties every table of the dataset, so rows of the run shown before cannot mix
            ' with the chosen one.
            ObracunDataSet1.Clear()
            daObracun.FillByIDOBRACUN(Me.ObracunDataSet1, tfrmPregledObracuna.OdabraniObracun)

            ' The suspend flags mark these Checked changes as coming from the load, not from
            ' the user. A run with none taken has them off, whatever the run shown before had.
            suspend_checkbox2 = True
            obracunavaolaksice = Me.ObracunDataSet1.OBRACUN6.Rows.Count > 0
            CheckBox2.Checked = obracunavaolaksice
            suspend_checkbox2 = False

            suspend_checkbox3 = True
            obracunavaobustave = Me.ObracunDataSet1.OBRACUN5.Rows.Count > 0
            CheckBox3.Checked = obracunavaobustave
            suspend_checkbox3 = False

            'Napuni obrazac 
            mjesecobracuna.Value = ObracunDataSet1.OBRACUN.Rows(0)("mjesecobracuna")
            ' The header controls read row 0, so this relies on the fill having returned the
            ' chosen run's row.
            godinaobracuna.Value = ObracunDataSet1.OBRACUN.Rows(0)("godinaobracuna")
            mjesecisplate.Value = ObracunDataSet1.OBRACUN.Rows(0)("mjesecisplate")
            godinaisplate.Value = ObracunDataSet1.OBRACUN.Rows(0)("godinaisplate")
            mjesecnifondsati.Value = ObracunDataSet1.OBRACUN.Rows(0)("mjesecnifondsatiobracun")
            tjednifondsati.Value = ObracunDataSet1.OBRACUN.Rows(0)("tjednifondsatiobracun")
            osnovnioo.Value = ObracunDataSet1.OBRACUN.Rows(0)("osnovnioo")
            OBRACUNSKAOSNOVICA.Value = ObracunDataSet1.OBRACUN.Rows(0)("obracunskaosnovica")

            sifraobracuna.Value = ObracunDataSet1.OBRACUN.Rows(0)("idobracun")
            DATUMOBRACUNASTAZA.Value = ObracunDataSet1.OBRACUN.Rows(0)("DATUMOBRACUNASTAZA")
            infrTxtOpis.Value = ObracunDataSet1.OBRACUN.Rows(0)("SVRHAOBRACUNA")


            chkVolonterskiRad.Checked = getVolonterskiRad()

            MogucaIzmjenaZaglavljaObracuna(False)
            ' The flag is lowered, then the handler is called directly so that it runs once for
            ' the row now current.
            m_bDisablePosCHange = False
            m_cm_PositionChanged(Nothing, Nothing)
            GodisnjiObracunPoreza_FormirajSucelje()
            ' Selecting the first worker and focusing the grid lets the Ctrl-arrow keys work at
            ' once.
            If UltraGrid2.Rows.Count > 0 Then
                UltraGrid2.Rows(0).Selected = True
            End If

            UltraGrid2.Select()

        End If

    End Sub
    Private Sub ubtnRekapitulacija_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnRekapitulacija.Click
        ' Saving first means the stored run matches the screen when the summary form is built from
        ' the run code.
        SnimiObracunNaBazu()
        Dim RekapitulacijaForm As New frmKratkaSumarnaRekap(sifraobracuna.Value)
        RekapitulacijaForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Needs a code longer than 6 characters: the year is read from characters 0 to 3 and the month
    ''' from 5 and 6, skipping character 4. Outside the window set by the year and month bounds
    ''' below, the box is cleared and disabled. Inside it, the handler is called with a Nothing
    ''' sender, which only reads the stored value.
    ''' </summary>
    Private Sub sifraobracuna_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sifraobracuna.ValueChanged
        If Me.sifraobracuna.Text.Length > 6 Then
            Dim nGodina As Integer
            Dim nMjesec As Integer
            nGodina = CInt(Me.sifraobracuna.Text.Substring(0, 4))
            nMjesec = CInt(Me.sifraobracuna.Text.Substring(5, 2))
            If nGodina < 2009 Or _
               (nGodina = 2009 And nMjesec <= 7) Or _
               nGodina > 2010 Or _
               (nGodina = 2010 And nMjesec >= 11) Then
                ' If the box was checked, clearing it raises CheckedChanged with the box as
                ' sender, which stores 0 for this run.
                chkKrizniPorez.Checked = False
                chkKrizniPorez.Enabled = False
            Else
                chkKrizniPorez_CheckedChanged(Nothing, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the stored flag for the current run code. A non-Nothing sender means a real change, so
    ''' the box's state is written: an INSERT when no row exists, otherwise an UPDATE. A Nothing
    ''' sender only reads. Example: no row with the box checked inserts 1 and the box stays checked;
    ''' no row with a Nothing sender reads Nothing, and the box is cleared.
    ''' </summary>
    Private Sub chkKrizniPorez_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKrizniPorez.CheckedChanged
        If chkkriznichanging Then Exit Sub
        If Me.sifraobracuna.Text.Length > 6 Then
            Dim cmd As SqlClient.SqlCommand
            Dim cn As SqlClient.SqlConnection
            Dim sql As String
            Dim chkkriznivalue As Object
            Dim BTVal As Integer
            sql = "SELECT KrizniPorezAktivan " & _
                              "FROM KrizniPorezStatus " & _
                              "WHERE ObracunID = @ObracunID"

            cn = New SqlClient.SqlConnection
            cn.ConnectionString = ZalbeNex.Configuration.ConnectionString
            cmd = New SqlClient.SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@ObracunID", Me.sifraobracuna.Text)

            If cn.State <> ConnectionState.Open Then
                cn.Open()
            End If
            chkkriznivalue = cmd.ExecuteScalar
            ' BTVal is the box's state after the change, stored as 1 or 0.
            If chkKrizniPorez.Checked Then
                BTVal = 1
            Else
                BTVal = 0
            End If
            If Not sender Is Nothing Then

                ' A missing row comes back as Nothing and a NULL column as DBNull.Value; both lead
                ' to an INSERT.
                If chkkriznivalue Is Nothing Or chkkriznivalue Is DBNull.Value Then
                    sql = "INSERT INTO KrizniPorezStatus (ObracunID, KrizniPorezAktivan) " & _
                          "VALUES (@ObracunID, " & BTVal & ")"
                    chkkriznivalue = True
                Else
                    sql = "UPDATE KrizniPorezStatus " & _
                          "SET KrizniPorezAktivan = " & BTVal & " " & _
                          "WHERE ObracunID = @ObracunID"
                End If

                cmd.CommandText = sql

                If cn.State <> ConnectionState.Open Then
                    cn.Open()
                End If
                cmd.ExecuteNonQuery()
                ' After a write, the box is mirrored from the value just stored.
                chkkriznivalue = BTVal
            End If
            cn.Close()

            ' The check box is set from chkkriznivalue (after a save, the value just written) with
            ' the guard on, so this assignment does not start another save.
            chkkriznichanging = True
            If chkkriznivalue Then
                chkKrizniPorez.Checked = True
            Else
                chkKrizniPorez.Checked = False
            End If
            chkkriznichanging = False

        End If

    End Sub
#End Region

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on the explicit path, when disposing is True; the base form
        ' then releases its own resources.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


End Class
