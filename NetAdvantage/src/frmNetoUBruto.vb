' Works out the gross amount needed to pay a requested net amount to one worker, counting what the
' worker was already paid in the same payment month. The constructor stores the call context. Load
' reads the worker's name and surtax rate and, when a month was given, the gross and net already
' paid. The button runs NoviIzracun, which grosses up the combined net through three tax brackets
' and subtracts the prior gross. Three helper queries read monthly totals and relief usage from
' the database, each opening and closing its own connection.
Option Strict Off
Option Explicit On 

Public Class frmNetoUBruto
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Call context set by the first constructor. The second constructor leaves the month, year and
    ''' allowance unset, which sends Load down its branch with no prior payments.
    ''' </summary>
    Dim m_godinaisplate As String
    Dim m_mjesecisplate As String
    ''' <summary>
    ''' Holds the integer worker id as a string, because Option Strict Off converts it on
    ''' assignment.
    ''' </summary>
    Dim m_idradnik As String
    Dim m_osnovnioo As Decimal

    Dim redoo As DataRow
    Dim sumarnifaktoroo As Decimal = 0
    Dim maxmoguciOO As Decimal = 0
    Dim UkupnoUMjes As Decimal = 0
    Dim decPreostaloOO As Decimal = 0
    Dim dsradnik As New ZalbeNex.RADNIKDataSet
    Dim da As New ZalbeNex.RADNIKDataAdapter
    Dim ds As New DataSet

    ''' <summary>
    ''' Fields must be set before InitializeComponent so that Load, which runs later, sees them.
    ''' </summary>
    Sub New(ByVal godinaisplate As String, ByVal mjesecisplate As String, ByVal idradnik As Integer, ByVal osnovnioo As Decimal)
        MyBase.New()
        m_godinaisplate = godinaisplate
        m_mjesecisplate = mjesecisplate
        m_idradnik = idradnik
        m_osnovnioo = osnovnioo
        Me.InitializeComponent()
    End Sub
    Sub New(ByVal idradnik As Integer)
        MyBase.New()
        m_idradnik = idradnik
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Escape closes the form on a key-down or system-key-down message and reports the key as
    ''' handled. Other keys go to the base handling.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim RetVal As Boolean
        If (msg.Msg = Win32.WM_KEYDOWN) Or (msg.Msg = Win32.WM_SYSKEYDOWN) Then


            Select Case keyData
                Case Keys.Escape
                    Me.Close()
                    Return True

                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
            'ne capturaj
        Else
            ' Messages other than key-down return False, the default value of RetVal, without
            ' calling the base method.
            Return RetVal
        End If

    End Function
    ''' <summary>
    ''' Turns Enter into Tab, so pressing Enter in an editor moves focus to the next control in tab
    ''' order.
    ''' </summary>
    Private Sub PretvoriEnterUTab_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Microsoft.VisualBasic.ControlChars.Cr Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frmNetoUBruto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Handlers are attached at run time rather than with Handles, so one routine serves all
        ' six numeric editors.
        AddHandler izracunatibruto.KeyPress, AddressOf PretvoriEnterUTab_KeyPress
        AddHandler trazenineto.KeyPress, AddressOf PretvoriEnterUTab_KeyPress
        AddHandler prethodnibruto.KeyPress, AddressOf PretvoriEnterUTab_KeyPress
        AddHandler prethodnineto.KeyPress, AddressOf PretvoriEnterUTab_KeyPress
        AddHandler prirez.KeyPress, AddressOf PretvoriEnterUTab_KeyPress
        AddHandler ooUIzracunu.KeyPress, AddressOf PretvoriEnterUTab_KeyPress
        izracunatibruto.Value = 0

        trazenineto.Value = 0
        prethodnibruto.Focus()
        ' The month and worker id must both be set to load prior payments. Otherwise only the
        ' worker's data is read.
        If Not m_mjesecisplate Is Nothing And Not m_idradnik Is Nothing Then
            da.FillByIDRADNIK(dsradnik, m_idradnik)

            ' Rows(0) requires the worker id to match a row. An unknown id throws here.
            Label7.Text = "Radnik: " & dsradnik.RADNIK.Rows(0).Item("prezime") & ", " & dsradnik.RADNIK.Rows(0).Item("ime")
            Label8.Text = "Mjesec isplate: " & m_mjesecisplate

            ' Parameters are set by position, so their order must match the adapter's select
            ' command: month, worker, year.
            SqlDataAdapter1.SelectCommand.Parameters(0).Value = m_mjesecisplate
            SqlDataAdapter1.SelectCommand.Parameters(1).Value = m_idradnik
            SqlDataAdapter1.SelectCommand.Parameters(2).Value = m_godinaisplate
            Dim myconnection As SqlClient.SqlConnection
            Dim cfg As New ZalbeNex.Configuration
            myconnection = New SqlClient.SqlConnection
            myconnection.ConnectionString = ZalbeNex.Configuration.ConnectionString
            SqlDataAdapter1.SelectCommand.Connection = myconnection
            ' The connection is left closed, because Fill opens and closes it itself.
            SqlDataAdapter1.Fill(ds)

            prethodnibruto.Value = ds.Tables(0).Rows(0).Item(3)

            ' Prior net is taken from the first result row as column 9 minus column 12 plus column
            ' 6. A month with no rows throws on Rows(0).
            prethodnineto.Value = ds.Tables(0).Rows(0).Item(9) - ds.Tables(0).Rows(0).Item(12) + ds.Tables(0).Rows(0).Item(6)

            prirez.Value = dsradnik.RADNIK.Rows(0).Item("OPCINASTANOVANJAPRIREZ")
            ' The allowance from the constructor becomes the starting value that NoviIzracun reads
            ' as odbitak.
            ooUIzracunu.Value = m_osnovnioo
        Else

            da.FillByIDRADNIK(dsradnik, m_idradnik)
            Label7.Text = "Radnik: " & dsradnik.RADNIK.Rows(0).Item("prezime") & ", " & dsradnik.RADNIK.Rows(0).Item("ime")
            prethodnibruto.Value = 0
            prethodnineto.Value = 0
            prirez.Value = dsradnik.RADNIK.Rows(0).Item("OPCINASTANOVANJAPRIREZ")

        End If
    End Sub

    ''' <summary>
    ''' Returns the sum of iskoristenooo for one worker and payment month. It returns 0 when no row
    ''' matches or when the query throws, after showing the error.
    ''' </summary>
    Private Function UkupnoOOuMjesecu(ByVal sifraradnika As Integer, ByVal mjisplate As String) As Decimal
        Dim sqlConn As SqlClient.SqlConnection
        Dim sqlComm As SqlClient.SqlCommand = New SqlClient.SqlCommand
        Dim sqlread As SqlClient.SqlDataReader
        sqlConn = New SqlClient.SqlConnection()
        sqlConn.ConnectionString = ZalbeNex.Configuration.ConnectionString

        ' The HAVING clause filters the grouped rows, so at most one group (one worker in one
        ' month) comes back.
        sqlComm.CommandText = "SELECT sum(dbo.obracun1.iskoristenooo) as iskoristeno,dbo.obracun1.idradnik,dbo.obracun.mjesecisplate " _
              & "FROM dbo.OBRACUN1 INNER JOIN dbo.OBRACUN ON dbo.OBRACUN1.IDOBRACUN = dbo.OBRACUN.IDOBRACUN " _
              & "GROUP BY dbo.OBRACUN1.IDRADNIK, dbo.OBRACUN.MJESECISPLATE HAVING (dbo.OBRACUN.MJESECISPLATE = @mjesecisplate" _
              & ") AND (dbo.OBRACUN1.IDRADNIK = @idradnik)"
        sqlComm.Parameters.AddWithValue("@mjesecisplate", If(mjisplate, ""))
        sqlComm.Parameters.AddWithValue("@idradnik", sifraradnika)

        sqlComm.CommandType = CommandType.Text
        sqlComm.Connection = sqlConn
        sqlConn.Open()
        Try
            Try
                sqlread = sqlComm.ExecuteReader
            Catch ex As Exception
                MsgBox(ex.Message)
                Return 0
            End Try

            If sqlread.Read Then
                UkupnoOOuMjesecu = sqlread.GetValue(0)
            Else
                UkupnoOOuMjesecu = 0
            End If
        Finally
            ' The Finally closes the connection on both the normal path and the early Return 0.
            sqlConn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns True when the same relief is already recorded for this worker in another calculation
    ''' with the same calculation month and year as IDOBRACUN. The given calculation itself is
    ''' excluded by the &lt;&gt; condition.
    ''' </summary>
    Private Function ObracunataOlaksicaUMjesecu(ByVal IDOBRACUN As String, ByVal IDRADNIK As Integer, ByVal IDOLAKSICE As Integer) As Boolean
        Dim sqlConn As SqlClient.SqlConnection
        Dim sqlComm As SqlClient.SqlCommand = New SqlClient.SqlCommand
        Dim sqlread As SqlClient.SqlDataReader
        Dim iskoristeno As Integer
        sqlConn = New SqlClient.SqlConnection()
        sqlConn.ConnectionString = ZalbeNex.Configuration.ConnectionString

        sqlComm.CommandText = "SELECT Count(*) AS obracunato " _
  & "FROM OBRACUN INNER JOIN OBRACUN6 ON OBRACUN.IDOBRACUN = OBRACUN6.IDOBRACUN INNER JOIN OBRACUN OBRACUN_1 ON OBRACUN.MJESECOBRACUNA = OBRACUN_1.MJESECOBRACUNA AND " _
  & "OBRACUN.GODINAOBRACUNA = OBRACUN_1.GODINAOBRACUNA WHERE (OBRACUN_1.IDOBRACUN = @idobracun) AND (OBRACUN.IDOBRACUN <> @idobracun) AND (OBRACUN6.IDOLAKSICE = @idolaksice) AND (OBRACUN6.IDRADNIK = @idradnik)"
        sqlComm.Parameters.AddWithValue("@idobracun", If(IDOBRACUN, ""))
        sqlComm.Parameters.AddWithValue("@idolaksice", IDOLAKSICE)
        sqlComm.Parameters.AddWithValue("@idradnik", IDRADNIK)

        sqlComm.CommandType = CommandType.Text
        sqlComm.Connection = sqlConn
        sqlConn.Open()
        sqlread = sqlComm.ExecuteReader
        If sqlread.Read Then
            iskoristeno = Convert.ToInt32(VGHelper.DBFunkcije.N20(sqlread.GetInt32(0)))
        Else
            iskoristeno = 0
        End If
        sqlread.Close()
        sqlConn.Close()
        If iskoristeno > 0 Then Return True Else Return False

    End Function

    ''' <summary>
    ''' Selects the whole value when an editor gets focus, so typing replaces it instead of adding
    ''' to it.
    ''' </summary>
    Private Sub proba(ByVal sender As Object, ByVal e As System.EventArgs) Handles prethodnibruto.Enter, trazenineto.Enter, prethodnineto.Enter, prirez.Enter, izracunatibruto.Enter, ooUIzracunu.Enter, prethodnibruto.Enter, ooUIzracunu.Enter
        DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).SelectAll()
    End Sub


    Private Sub btnPrikaziPoreznuKarticu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrikaziPoreznuKarticu.Click
        NoviIzracun()
    End Sub
    Private Sub NoviIzracun()

        Dim porezi, iznoszasmanjenja, osnovicazaobracun, odbitak, faktorprirez, odbitak1, odbitak2, odbitak3 As Double
        Dim stopaprireza As Double = prirez.Value
        Dim gornjagranica1, gornjagranica2 As Double
        ' Turns the surtax percentage into a multiplier. For example, a rate of 18 gives 1.18,
        ' which scales every tax amount below.
        faktorprirez = stopaprireza / 100 + 1
        iznoszasmanjenja = 41850

        odbitak = ooUIzracunu.Value
        ' Grosses up the month's total net, previous plus requested, so the brackets apply to the
        ' whole month. The prior gross is subtracted at the end.
        osnovicazaobracun = trazenineto.Value + prethodnineto.Value

        ' Each factor grosses up net within one bracket. With a rate of 12 and a factor of 1.0,
        ' 100/88 gives 1.13636 after rounding to five places through Format.
        odbitak1 = Format(100 / (100 - 12 * faktorprirez), "0.00000")
        odbitak2 = Format(100 / (100 - 25 * faktorprirez), "0.00000")
        odbitak3 = Format(100 / (100 - 40 * faktorprirez), "0.00000")

        '''granice osnovice
        gornjagranica1 = 1100 * 2 - (132 * 2 * faktorprirez) + odbitak
        ' Net value at the top of the second bracket: 1914 is 264 plus 6600 at 25 percent, since
        ' 8800 minus 2200 is 6600.
        gornjagranica2 = 1100 * 8 - (957 * 2 * faktorprirez) + odbitak

        ' Net up to the allowance is untaxed, so it is only multiplied by 1.25, the same as the
        ' division by 0.8 in the later branches.
        If (osnovicazaobracun <= odbitak) Then
            porezi = osnovicazaobracun * 1.25
        ElseIf osnovicazaobracun <= gornjagranica1 Then
            ' Worked example with an allowance of 2600, a factor of 1.0 and a net of 3000. Bound 1
            ' is 4536, so this branch runs: 400 × 1.13636 + 2600 = 3054.54, and dividing by 0.8
            ' gives 3818.18.
            porezi = ((osnovicazaobracun - odbitak) * odbitak1 + odbitak)
            porezi = porezi / 0.8
        ElseIf osnovicazaobracun <= gornjagranica2 Then
            porezi = 1100 * 2 + odbitak + (osnovicazaobracun - gornjagranica1) * odbitak2
            porezi = porezi / 0.8
        ElseIf osnovicazaobracun <= 37228.8 - 1914 * faktorprirez - (28428.8 - odbitak) * 0.4 * faktorprirez Then
            porezi = 1100 * 8 + odbitak + (osnovicazaobracun - gornjagranica2) * odbitak3
            porezi = porezi / 0.8
        Else
            ' The final branch adds a fixed 9307.2 instead of dividing by 0.8.
            porezi = 1100 * 8 + odbitak + (osnovicazaobracun - gornjagranica2) * odbitak3 + 9307.2
        End If

        ' Subtracts the gross already paid, so the field shows only the extra gross for this
        ' payment. Focus then returns for the next entry.
        izracunatibruto.Value = porezi - prethodnibruto.Value
        prethodnibruto.Focus()
    End Sub
    ''' <summary>
    ''' Sums the reliefs already calculated for the worker in one relief group, across other
    ''' calculations with the same calculation month and year as sifraobr. Returns 0 when no row
    ''' matches.
    ''' </summary>
    Private Function UkupnoOlaksicaUMjesecu(ByVal sifraradnik As Integer, ByVal sifraobr As String, ByVal sifragrupeolaksice As Integer) As Decimal
        Dim sqlConn As SqlClient.SqlConnection
        Dim sqlComm As SqlClient.SqlCommand = New SqlClient.SqlCommand
        Dim sqlread As SqlClient.SqlDataReader
        sqlConn = New SqlClient.SqlConnection()
        sqlConn.ConnectionString = ZalbeNex.Configuration.ConnectionString

        sqlComm.CommandText = "SELECT SUM(OBRACUN6.OBRACUNATAOLAKSICA) AS UKUPNOOBRACUNATOIZNOSOLAKSICE FROM OBRACUN INNER JOIN OBRACUN6 ON OBRACUN.IDOBRACUN = OBRACUN6.IDOBRACUN INNER JOIN OLAKSICE ON OBRACUN6.IDOLAKSICE = OLAKSICE.IDOLAKSICE INNER JOIN GRUPEOLAKSICA ON OLAKSICE.IDGRUPEOLAKSICA = GRUPEOLAKSICA.IDGRUPEOLAKSICA INNER JOIN OBRACUN OBRACUN_1 ON OBRACUN.MJESECOBRACUNA = OBRACUN_1.MJESECOBRACUNA AND OBRACUN.GODINAOBRACUNA = OBRACUN_1.GODINAOBRACUNA WHERE (OBRACUN.IDOBRACUN <> @sifraobr) AND (OBRACUN_1.IDOBRACUN = @sifraobr) AND (OBRACUN6.IDRADNIK = @sifraradnik) GROUP BY GRUPEOLAKSICA.IDGRUPEOLAKSICA HAVING GRUPEOLAKSICA.IDGRUPEOLAKSICA = @sifragrupeolaksice"
        sqlComm.Parameters.AddWithValue("@sifraobr", If(sifraobr, ""))
        sqlComm.Parameters.AddWithValue("@sifragrupeolaksice", sifragrupeolaksice)
        sqlComm.Parameters.AddWithValue("@sifraradnik", sifraradnik)

        sqlComm.CommandType = CommandType.Text
        sqlComm.Connection = sqlConn
        sqlConn.Open()
        sqlread = sqlComm.ExecuteReader
        If sqlread.Read Then
            UkupnoOlaksicaUMjesecu = VGHelper.DBFunkcije.N20(sqlread.GetDecimal(0))
        Else
            UkupnoOlaksicaUMjesecu = 0
        End If
        sqlread.Close()
        sqlConn.Close()
    End Function

End Class
