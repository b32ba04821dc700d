Imports VGHelper

''' <summary>
''' Adds one gross or net element to every employee marked in the calling payroll run. _vrsta is the
''' element kind (2 gross, 1 net) and _CallerForm or _CallerFormDD the run it goes into; the rows go
''' into the caller's dvBruto or dvNeto, the way frmObracunElementUnos adds one for one employee.
''' DialogResult OK tells the caller that rows were added.
''' </summary>
Public Class frmObracunElementUnosZaSve
    Inherits System.Windows.Forms.Form

    Public _vrsta As Object
    Public _CallerForm As frmObracun
    Public _CallerFormDD As frmObracunDD

    Friend WithEvents lblSifEle As System.Windows.Forms.Label
    Friend WithEvents lblNazEle As System.Windows.Forms.Label
    Friend WithEvents cboElement As System.Windows.Forms.ComboBox
    Friend WithEvents lblNaziv As System.Windows.Forms.Label
    Friend WithEvents lblSati As System.Windows.Forms.Label
    Friend WithEvents lblSatnica As System.Windows.Forms.Label
    Friend WithEvents lblPostotak As System.Windows.Forms.Label
    Friend WithEvents lblIznos As System.Windows.Forms.Label
    Friend WithEvents nudSati As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudSatnica As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPostotak As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudIznos As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnSpremi As System.Windows.Forms.Button
    Friend WithEvents btnOdustani As System.Windows.Forms.Button

    Private m_dtElementi As DataTable

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblSifEle = New System.Windows.Forms.Label
        Me.lblNazEle = New System.Windows.Forms.Label
        Me.cboElement = New System.Windows.Forms.ComboBox
        Me.lblNaziv = New System.Windows.Forms.Label
        Me.lblSati = New System.Windows.Forms.Label
        Me.lblSatnica = New System.Windows.Forms.Label
        Me.lblPostotak = New System.Windows.Forms.Label
        Me.lblIznos = New System.Windows.Forms.Label
        Me.nudSati = New System.Windows.Forms.NumericUpDown
        Me.nudSatnica = New System.Windows.Forms.NumericUpDown
        Me.nudPostotak = New System.Windows.Forms.NumericUpDown
        Me.nudIznos = New System.Windows.Forms.NumericUpDown
        Me.btnSpremi = New System.Windows.Forms.Button
        Me.btnOdustani = New System.Windows.Forms.Button
        Me.lblSifEle.SetBounds(12, 12, 150, 20)
        Me.cboElement.SetBounds(170, 10, 250, 21)
        Me.cboElement.DropDownStyle = ComboBoxStyle.DropDownList
        Me.lblNazEle.SetBounds(12, 40, 150, 20)
        Me.lblNaziv.SetBounds(170, 40, 250, 20)
        Me.lblSati.Text = "Broj sati:"
        Me.lblSati.SetBounds(12, 68, 150, 20)
        Me.nudSati.SetBounds(170, 66, 120, 20)
        Me.lblSatnica.Text = "Satnica:"
        Me.lblSatnica.SetBounds(12, 94, 150, 20)
        Me.nudSatnica.SetBounds(170, 92, 120, 20)
        Me.lblPostotak.Text = "Postotak:"
        Me.lblPostotak.SetBounds(12, 120, 150, 20)
        Me.nudPostotak.SetBounds(170, 118, 120, 20)
        Me.lblIznos.Text = "Iznos:"
        Me.lblIznos.SetBounds(12, 146, 150, 20)
        Me.nudIznos.SetBounds(170, 144, 120, 20)
        For Each n As NumericUpDown In New NumericUpDown() {nudSati, nudSatnica, nudPostotak, nudIznos}
            n.DecimalPlaces = 2
            n.Maximum = 999999999
            n.TextAlign = HorizontalAlignment.Right
        Next
        Me.btnSpremi.Text = "&Spremi"
        Me.btnSpremi.SetBounds(250, 180, 84, 24)
        Me.btnOdustani.Text = "Esc - O&dustani"
        Me.btnOdustani.SetBounds(340, 180, 84, 24)
        Me.btnOdustani.DialogResult = DialogResult.Cancel
        Me.CancelButton = Me.btnOdustani
        Me.ClientSize = New System.Drawing.Size(436, 216)
        Me.Controls.AddRange(New Control() {lblSifEle, cboElement, lblNazEle, lblNaziv, lblSati, nudSati, lblSatnica, nudSatnica, lblPostotak, nudPostotak, lblIznos, nudIznos, btnSpremi, btnOdustani})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MinimizeBox = False
        Me.MaximizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
    End Sub

    ''' <summary>Fills the list with the elements of the kind; the element's percentage becomes the default.</summary>
    Private Sub frmObracunElementUnosZaSve_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reads only the elements whose kind equals _vrsta, so _vrsta must be set before the form
        ' is shown.
        Dim dsElementi As New ZalbeNex.ELEMENTDataSet
        Dim daElement As New ZalbeNex.ELEMENTDataAdapter
        daElement.FillByIDVRSTAELEMENTA(dsElementi, _vrsta)
        m_dtElementi = dsElementi.ELEMENT
        ' The computed column builds the list text from the code and the name: element 12 with
        ' name X shows as "12 - X". The DataTable recomputes it on its own.
        m_dtElementi.Columns.Add("PRIKAZ", GetType(String), "CONVERT(IDELEMENT, 'System.String') + ' - ' + NAZIVELEMENT")
        cboElement.DisplayMember = "PRIKAZ"
        cboElement.ValueMember = "IDELEMENT"
        ' DataSource is set after DisplayMember and ValueMember so the binding uses them. Binding
        ' a non-empty table selects its first row, which runs cboElement_SelectedIndexChanged and
        ' fills in the name and percentage.
        cboElement.DataSource = m_dtElementi
    End Sub

    Private Function OdabraniElement() As DataRowView
        ' Returns Nothing when nothing is selected, for example when the kind has no elements.
        ' Both callers check for this.
        Return TryCast(cboElement.SelectedItem, DataRowView)
    End Function

    Private Sub cboElement_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboElement.SelectedIndexChanged
        Dim el As DataRowView = OdabraniElement()
        If el Is Nothing Then Exit Sub
        lblNaziv.Text = DBFunkcije.N2T(el("NAZIVELEMENT"), "")
        ' Setting the percentage raises ValueChanged, so Izracunaj recalculates the amount for the
        ' new element.
        nudPostotak.Value = DBFunkcije.N20(el("POSTOTAK"))
    End Sub

    ''' <summary>Hours times rate times percentage over 100 gives the amount, as in the single entry.</summary>
    Private Sub Izracunaj(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudSati.ValueChanged, nudSatnica.ValueChanged, nudPostotak.ValueChanged
        ' The amount is recalculated only while hours are above zero. With zero hours the user can
        ' type a fixed amount, and it is kept. For example, 160 hours × 10.00 × 50 / 100 gives
        ' 800.00 before DBFunkcije.RoundUP.
        If nudSati.Value > 0 Then nudIznos.Value = DBFunkcije.RoundUP(nudSati.Value * nudSatnica.Value * nudPostotak.Value / 100)
    End Sub

    Private Sub btnSpremi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpremi.Click
        Dim el As DataRowView = OdabraniElement()
        If el Is Nothing Then
            MessageBox.Show("Prije spremanja podataka, odaberite element.", "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim radnici As Infragistics.Win.UltraWinGrid.UltraGrid
        Dim dv As DataView
        Dim sIDObracun As String
        ' The year-1 date stays as the element period when the run comes from frmObracunDD,
        ' because only frmObracun supplies a year and month.
        Dim razdobljeOd As Date = DateSerial(1, 1, 1)
        Dim razdobljeDo As Date = DateSerial(1, 1, 1)
        ' _CallerForm takes precedence, and _CallerFormDD is used only when it is Nothing. The
        ' caller must set one of them.
        If _CallerForm IsNot Nothing Then
            radnici = _CallerForm.UltraGrid2
            ' Kind Bruto writes to dvBruto, and any other kind writes to dvNeto.
            dv = IIf(CInt(_vrsta) = TipElementaObracuna.Bruto, _CallerForm.dvBruto, _CallerForm.dvNeto)
            sIDObracun = _CallerForm.sifraobracuna.Text
            Dim godina As Integer = CInt(_CallerForm.godinaobracuna.Value)
            Dim mjesec As Integer = CInt(_CallerForm.mjesecobracuna.Value)
            razdobljeOd = DateSerial(godina, mjesec, 1)
            ' The period covers the run's whole month. For example, month 2 of a leap year gives
            ' day 1 to day 29.
            razdobljeDo = DateSerial(godina, mjesec, Date.DaysInMonth(godina, mjesec))
        Else
            radnici = _CallerFormDD.UltraGrid2
            dv = IIf(CInt(_vrsta) = TipElementaObracuna.Bruto, _CallerFormDD.dvBruto, _CallerFormDD.dvNeto)
            sIDObracun = _CallerFormDD.sifraobracuna.Text
        End If

        Dim iDodano As Integer = 0
        Dim sPreskoceni As String = ""
        For Each radnik As Infragistics.Win.UltraWinGrid.UltraGridRow In radnici.Rows
            ' Only employees whose "oznacen" cell is true get a row.
            If Not DBFunkcije.N2B(radnik.Cells("oznacen").Value) Then Continue For
            ' AddNew opens a pending row in the caller's view. EndEdit later commits it, or
            ' CancelEdit discards it.
            Dim drv As DataRowView = dv.AddNew()
            Try
                drv("IDOBRACUN") = sIDObracun
                drv("IDRADNIK") = radnik.Cells("IDRADNIK").Value
                drv("IDVRSTAELEMENTA") = CInt(_vrsta)
                drv("IDELEMENT") = el("IDELEMENT")
                drv("NAZIVELEMENT") = el("NAZIVELEMENT")
                drv("IDOSNOVAOSIGURANJA") = el("IDOSNOVAOSIGURANJA")
                drv("RAZDOBLJESESMIJEPREKLAPATI") = el("RAZDOBLJESESMIJEPREKLAPATI")
                drv("ELEMENTRAZDOBLJEOD") = razdobljeOd
                drv("ELEMENTRAZDOBLJEDO") = razdobljeDo
                drv("OBRSATI") = nudSati.Value
                drv("OBRSATNICA") = nudSatnica.Value
                drv("OBRPOSTOTAK") = nudPostotak.Value
                drv("OBRIZNOS") = nudIznos.Value
                ' EndEdit is where the row enters the table, so table constraint errors are raised
                ' here and handled by the Catch block.
                drv.EndEdit()
                iDodano += 1
            Catch ex As Exception
                ' An employee who already has the element keeps the row he has.
                drv.CancelEdit()
                ' Each failure adds the employee's surname, first name and error text on its own
                ' line, so that a single message can list every skipped employee.
                sPreskoceni &= vbCrLf & "- " & DBFunkcije.N2T(radnik.Cells("PREZIME").Value, "") & " " & DBFunkcije.N2T(radnik.Cells("IME").Value, "") & ": " & ex.Message
            End Try
        Next

        If sPreskoceni <> "" Then
            MessageBox.Show("Element nije dodan radnicima:" & sPreskoceni, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        ' Returns OK only if at least one row was added. When no employee is marked, or every row
        ' fails, the dialog closes with Cancel.
        Me.DialogResult = IIf(iDodano > 0, DialogResult.OK, DialogResult.Cancel)
    End Sub

End Class
