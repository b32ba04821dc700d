Imports System.Data.SqlClient

''' <summary>
''' Picks a payroll run of one kind ("PL" salary, "DD" other income) from the OBRACUN table. After
''' ShowDialog, OdabraniObracun holds the chosen run's IDOBRACUN (Nothing when cancelled), Zakljucano
''' tells whether that run is closed, and OdabraniMjesecIsplate / OdabraniGodinaIsplate give its pay month and year.
''' </summary>
Public Class frmPregledObracuna
    Inherits System.Windows.Forms.Form

    Friend WithEvents grdObracuni As System.Windows.Forms.DataGridView
    Friend WithEvents btnOdaberi As System.Windows.Forms.Button
    Friend WithEvents btnOdustani As System.Windows.Forms.Button
    Friend WithEvents btnObracuni As System.Windows.Forms.Button

    Private m_sVrstaObracuna As String
    ''' <summary>
    ''' One table serves the whole dialog: Load fills it, the grid stays bound to it, and the
    ''' runs-list button clears and refills it.
    ''' </summary>
    Private m_dtObracuni As New DataTable("OBRACUN")

    ''' <summary>
    ''' The result fields are written only by Odaberi, so after a cancel all four keep their initial
    ''' values.
    ''' </summary>
    Private m_sOdabraniObracun As String = Nothing
    Private m_bZakljucano As Boolean
    Private m_sMjesecIsplate As String
    Private m_sGodinaIsplate As String

    Public ReadOnly Property OdabraniObracun() As String
        Get
            Return m_sOdabraniObracun
        End Get
    End Property

    Public ReadOnly Property Zakljucano() As Boolean
        Get
            Return m_bZakljucano
        End Get
    End Property

    Public ReadOnly Property OdabraniMjesecIsplate() As String
        Get
            Return m_sMjesecIsplate
        End Get
    End Property

    Public ReadOnly Property OdabraniGodinaIsplate() As String
        Get
            Return m_sGodinaIsplate
        End Get
    End Property

    Public Sub New(ByVal vrstaObracuna As String)
        MyBase.New()
        m_sVrstaObracuna = vrstaObracuna
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.grdObracuni = New System.Windows.Forms.DataGridView
        Me.btnOdaberi = New System.Windows.Forms.Button
        Me.btnOdustani = New System.Windows.Forms.Button
        Me.btnObracuni = New System.Windows.Forms.Button
        Me.grdObracuni.Location = New System.Drawing.Point(8, 8)
        Me.grdObracuni.Size = New System.Drawing.Size(576, 320)
        Me.grdObracuni.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.grdObracuni.ReadOnly = True
        Me.grdObracuni.AllowUserToAddRows = False
        Me.grdObracuni.AllowUserToDeleteRows = False
        Me.grdObracuni.MultiSelect = False
        Me.grdObracuni.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.grdObracuni.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdObracuni.Name = "grdObracuni"
        Me.btnOdaberi.Text = "&Odaberi"
        Me.btnOdaberi.Location = New System.Drawing.Point(408, 336)
        Me.btnOdaberi.Size = New System.Drawing.Size(84, 24)
        Me.btnOdaberi.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Me.btnOdustani.Text = "Esc - O&dustani"
        Me.btnOdustani.Location = New System.Drawing.Point(500, 336)
        Me.btnOdustani.Size = New System.Drawing.Size(84, 24)
        Me.btnOdustani.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Me.btnOdustani.DialogResult = DialogResult.Cancel
        Me.btnObracuni.Text = "O&bračuni"
        Me.btnObracuni.Location = New System.Drawing.Point(8, 336)
        Me.btnObracuni.Size = New System.Drawing.Size(84, 24)
        Me.btnObracuni.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.AcceptButton = Me.btnOdaberi
        Me.CancelButton = Me.btnOdustani
        Me.ClientSize = New System.Drawing.Size(592, 368)
        Me.Controls.Add(Me.grdObracuni)
        Me.Controls.Add(Me.btnOdaberi)
        Me.Controls.Add(Me.btnOdustani)
        Me.Controls.Add(Me.btnObracuni)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ShowInTaskbar = False
        Me.MinimizeBox = False
        Me.Text = "Pregled obračuna"
    End Sub

    ''' <summary>The runs of the kind, newest first.</summary>
    Private Sub frmPregledObracuna_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using cnn As New SqlConnection(ZalbeNex.Configuration.ConnectionString)
            Dim da As New SqlDataAdapter("SELECT IDOBRACUN, MJESECOBRACUNA, GODINAOBRACUNA, MJESECISPLATE, GODINAISPLATE, DATUMISPLATE, SVRHAOBRACUNA, ZAKLJ FROM OBRACUN WHERE VRSTAOBRACUNA = @VRSTAOBRACUNA ORDER BY IDOBRACUN DESC", cnn)
            da.SelectCommand.Parameters.Add("@VRSTAOBRACUNA", SqlDbType.NVarChar, 2).Value = m_sVrstaObracuna
            ' Fill adds rows to whatever the table already holds, so a second load needs the table
            ' cleared first.
            da.Fill(m_dtObracuni)
        End Using
        grdObracuni.DataSource = m_dtObracuni
    End Sub

    Private Sub Odaberi()
        ' With an empty list there is no current row, so the method returns, the results stay
        ' unset and the dialog stays open.
        If grdObracuni.CurrentRow Is Nothing Then Exit Sub
        Dim red As DataRowView = CType(grdObracuni.CurrentRow.DataBoundItem, DataRowView)
        m_sOdabraniObracun = CStr(red("IDOBRACUN"))
        ' A NULL ZAKLJ counts as not closed, and AndAlso keeps CBool from ever seeing DBNull.
        m_bZakljucano = Not IsDBNull(red("ZAKLJ")) AndAlso CBool(red("ZAKLJ"))
        m_sMjesecIsplate = CStr(red("MJESECISPLATE"))
        m_sGodinaIsplate = CStr(red("GODINAISPLATE"))
        ' Setting DialogResult on the modal form closes it and makes ShowDialog return OK.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnOdaberi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOdaberi.Click
        Odaberi()
    End Sub

    ''' <summary>The runs list (where a run is locked or its purpose changed); the list here is refilled after it.</summary>
    Private Sub btnObracuni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObracuni.Click
        Dim frm As New OBRACUNWorkWith
        frm.ShowDialog()
        frm.Dispose()
        ' The table is cleared first because the reload only appends; without this every run would
        ' show twice.
        m_dtObracuni.Clear()
        frmPregledObracuna_Load(sender, e)
    End Sub

    Private Sub grdObracuni_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grdObracuni.CellDoubleClick
        ' RowIndex -1 is the column header, so double-clicking a header selects nothing.
        If e.RowIndex >= 0 Then Odaberi()
    End Sub

End Class
