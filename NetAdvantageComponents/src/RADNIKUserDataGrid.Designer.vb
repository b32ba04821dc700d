Partial Public Class RADNIKUserDataGrid
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Private RADNIKDataGrid1 As RADNIKDataGrid

    Private Sub InitializeComponent()
        Me.RADNIKDataGrid1 = New RADNIKDataGrid
        CType(Me.RADNIKDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK", -1)
        Dim IDRADNIK As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim PREZIME As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim IME As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim OIB As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OIB")
        Dim JMBG As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim DATUMRODJENJA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMRODJENJA")
        Dim mjesto As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("mjesto")
        Dim ulica As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ulica")
        Dim kucnibroj As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kucnibroj")
        Dim OPCINASTANOVANJANAZIVOPCINE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJANAZIVOPCINE")
        Dim OPCINARADANAZIVOPCINE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINARADANAZIVOPCINE")
        Dim AKTIVAN As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AKTIVAN")
        Me.SuspendLayout()
        IDRADNIK.Header.Caption = "Šifra radnika"
        IDRADNIK.Width = 90
        IDRADNIK.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDRADNIK_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDRADNIK_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDRADNIK.CellAppearance = IDRADNIK_CellAppearance
        PREZIME.Header.Caption = "Prezime"
        PREZIME.Width = 200
        PREZIME.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        IME.Header.Caption = "Ime"
        IME.Width = 200
        IME.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        OIB.Header.Caption = "OIB"
        OIB.Width = 110
        OIB.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        JMBG.Header.Caption = "JMBG"
        JMBG.Width = 110
        JMBG.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        DATUMRODJENJA.Header.Caption = "Datum rođenja"
        DATUMRODJENJA.Width = 100
        DATUMRODJENJA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        DATUMRODJENJA.Format = "dd.MM.yyyy"
        mjesto.Header.Caption = "Mjesto"
        mjesto.Width = 200
        mjesto.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        ulica.Header.Caption = "Ulica"
        ulica.Width = 200
        ulica.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        kucnibroj.Header.Caption = "Kućni broj"
        kucnibroj.Width = 70
        kucnibroj.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        OPCINASTANOVANJANAZIVOPCINE.Header.Caption = "Općina stanovanja"
        OPCINASTANOVANJANAZIVOPCINE.Width = 200
        OPCINASTANOVANJANAZIVOPCINE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        OPCINARADANAZIVOPCINE.Header.Caption = "Općina rada"
        OPCINARADANAZIVOPCINE.Width = 200
        OPCINARADANAZIVOPCINE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AKTIVAN.Header.Caption = "Aktivan"
        AKTIVAN.Width = 70
        AKTIVAN.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDRADNIK)
        Band0.Columns.Add(PREZIME)
        Band0.Columns.Add(IME)
        Band0.Columns.Add(OIB)
        Band0.Columns.Add(JMBG)
        Band0.Columns.Add(DATUMRODJENJA)
        Band0.Columns.Add(mjesto)
        Band0.Columns.Add(ulica)
        Band0.Columns.Add(kucnibroj)
        Band0.Columns.Add(OPCINASTANOVANJANAZIVOPCINE)
        Band0.Columns.Add(OPCINARADANAZIVOPCINE)
        Band0.Columns.Add(AKTIVAN)
        Me.RADNIKDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.RADNIKDataGrid1.Name = "RADNIKDataGrid1"
        Me.RADNIKDataGrid1.Tag = "RADNIK"
        Me.RADNIKDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.RADNIKDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RADNIKDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RADNIKDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.RADNIKDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RADNIKDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RADNIKDataGrid1.FillAtStartup = False
        Me.RADNIKDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.RADNIKDataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.RADNIKDataGrid1})
        Me.Name = "RADNIKUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.RADNIKUserDataGrid_Load
        CType(Me.RADNIKDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
