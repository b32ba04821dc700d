' Builds and previews a deduction card report for a range of employees. The constructor stores the
' range bounds, and Load points the shared connection cnn at the configured database, loads the
' employee list and preselects both combos. F4 or the "Ispisi" toolbar tool calls Ispis, which
' fills a dataset through a parameterized command and shows the report in a modal preview. Escape
' or "Zatvori" closes the form.
Imports System.Data.SqlClient
Public Class frmKarticeObustava
    Inherits System.Windows.Forms.Form

#Region "   Windows Form Designer generated code  "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' A zero upper bound means a single employee: New(5) gives the range 5 to 5, while New(5, 9)
    ''' gives 5 to 9.
    ''' </summary>
    Public Sub New(ByVal odradnika As Int32, Optional ByVal doradnika As Int32 = 0)
        MyBase.New()

        m_odradnika = odradnika
        If doradnika = 0 Then
            m_doradnika = odradnika
        Else
            m_doradnika = doradnika
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region
    Private m_odradnika As Int32
    Private m_doradnika As Int32
    Private cnn As New SqlConnection
    ''' <summary>
    ''' True while Ispis runs, so F4 presses or toolbar clicks processed during DoEvents or the
    ''' preview dialog are ignored instead of starting a second report.
    ''' </summary>
    Private m_bAkcijaUTijeku As Boolean


    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Returning True for F4 and Escape consumes the key, so the focused control never sees it.
        If (msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN) Then
            Select Case keyData
                Case Keys.F4
                    Ispis()
                    Return True
                Case Keys.Escape
                    Me.Close()
                    Return True
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function
    Private Sub ultraToolbarsManager2_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager2.ToolClick
        Select Case e.Tool.Key
            Case "Ispisi"
                Ispis()
            Case "Zatvori"
                Me.Close()
        End Select
    End Sub
    Private Sub NapuniRadnik()
        Dim sSql As String
        sSql = "SELECT IDRADNIK, PREZIME, IME, JMBG FROM RADNIK ORDER BY IDRADNIK"
        ' The adapter opens and closes cnn on its own, because the connection is still closed
        ' here.
        Dim da As New System.Data.SqlClient.SqlDataAdapter(sSql, cnn)
        da.Fill(DsRadnikOsnovniPodaci1, "RADNIK")

    End Sub

    Private Sub frmKarticeObustava_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler ucboOdRadnika.KeyPress, AddressOf PretvoriEnterUTab
        AddHandler ucboDoRadnika.KeyPress, AddressOf PretvoriEnterUTab
        ' Must be set before NapuniRadnik, which queries through cnn.
        cnn.ConnectionString = g_sCnnString
        NapuniRadnik()
        ' Set only after the employee list is loaded into the dataset.
        ucboOdRadnika.Value = m_odradnika
        ucboDoRadnika.Value = m_doradnika

    End Sub
    Private Sub PretvoriEnterUTab(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = ControlChars.Cr Then SendKeys.Send("{TAB}")
    End Sub
    Private Sub Kontrola_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectAll()
    End Sub
    Public Sub Ispis()
        If m_bAkcijaUTijeku Then Exit Sub
        Dim frm As frmStatus
        Me.Cursor = Cursors.WaitCursor

        frm = New frmStatus
        Try
            m_bAkcijaUTijeku = True
            frm.lblStatus.Text = "Priprema izvještaja u tijeku..."
            frm.Show()
            ' Lets the status form paint before the blocking query and report build start.
            Application.DoEvents()
            S_OD_KARTICA_OBUSTAVA.Connection = cnn
            S_OD_KARTICA_OBUSTAVA.Parameters("@odradnika").Value = ucboOdRadnika.Value
            S_OD_KARTICA_OBUSTAVA.Parameters("@doradnika").Value = ucboDoRadnika.Value
            Dim da As New SqlDataAdapter
            da.SelectCommand = S_OD_KARTICA_OBUSTAVA
            ' Cleared so that printing again does not add rows to those from the previous run.
            DsKarticeObustava1.Clear()
            da.Fill(DsKarticeObustava1, "karticeobustava")

            Dim rpt As New rptKarticeObustava
            rpt.SetDataSource(DsKarticeObustava1)
            otvori_subreporte(rpt)

            Dim frmIzvjestaj As New frmPregledIzvjestaja
            frmIzvjestaj.koji_izvjestaj(rpt)
            frmIzvjestaj.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("Neočekivana greška: " & ex.Message, "Greška", MessageBoxButtons.OK)
        Finally
            If Not (frm Is Nothing) Then frm.Close()
            UltraToolbarsManager2.Toolbars(0).Tools(0).IsActiveTool = False
            m_bAkcijaUTijeku = False
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Enter moves focus on, makes the toolbar the main menu bar and sends F10, which activates the
    ''' main menu. Each DoEvents lets the previous sent key be handled first. Load also attaches
    ''' PretvoriEnterUTab to this combo, so Enter triggers both handlers.
    ''' </summary>
    Private Sub ucboDoRadnika_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ucboDoRadnika.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")
            Application.DoEvents()

            UltraToolbarsManager2.Toolbars(0).IsMainMenuBar = True
            Application.DoEvents()
            SendKeys.Send("{F10}")
        End If
    End Sub

End Class
