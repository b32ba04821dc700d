Partial Public Class VIRMANIUserDataGrid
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

    Private VIRMANIDataGrid1 As VIRMANIDataGrid

    Private Sub InitializeComponent()
        Me.VIRMANIDataGrid1 = New VIRMANIDataGrid
        CType(Me.VIRMANIDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Virmani", -1)
        Dim IDVIRMAN As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVIRMAN")
        Dim OZNACEN As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OZNACEN")
        Dim PLA1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PLA1")
        Dim BROJRACUNAPLA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJRACUNAPLA")
        Dim MODELZADUZENJA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MODELZADUZENJA")
        Dim POZIVZADUZENJA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POZIVZADUZENJA")
        Dim PRI1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRI1")
        Dim BROJRACUNAPRI As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJRACUNAPRI")
        Dim MODELODOBRENJA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MODELODOBRENJA")
        Dim POZIVODOBRENJA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POZIVODOBRENJA")
        Dim SIFRAOPISAPLACANJAVIRMAN As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAVIRMAN")
        Dim OPISPLACANJAVIRMAN As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAVIRMAN")
        Dim IZNOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOS")
        Dim DATUMVALUTE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMVALUTE")
        Dim DATUMPODNOSENJA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMPODNOSENJA")
        Dim SIFRAOBRACUNAVIRMAN As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOBRACUNAVIRMAN")
        Me.SuspendLayout()
        IDVIRMAN.Header.Caption = "Šifra virmana"
        IDVIRMAN.Width = 90
        IDVIRMAN.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDVIRMAN_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDVIRMAN_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDVIRMAN.CellAppearance = IDVIRMAN_CellAppearance
        OZNACEN.Header.Caption = "Označen"
        OZNACEN.Width = 70
        OZNACEN.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        PLA1.Header.Caption = "Platitelj"
        PLA1.Width = 160
        PLA1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        BROJRACUNAPLA.Header.Caption = "Račun platitelja"
        BROJRACUNAPLA.Width = 150
        BROJRACUNAPLA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        MODELZADUZENJA.Header.Caption = "Model zaduženja"
        MODELZADUZENJA.Width = 90
        MODELZADUZENJA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        POZIVZADUZENJA.Header.Caption = "Poziv na broj zaduženja"
        POZIVZADUZENJA.Width = 150
        POZIVZADUZENJA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        PRI1.Header.Caption = "Primatelj"
        PRI1.Width = 160
        PRI1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        BROJRACUNAPRI.Header.Caption = "Račun primatelja"
        BROJRACUNAPRI.Width = 150
        BROJRACUNAPRI.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        MODELODOBRENJA.Header.Caption = "Model odobrenja"
        MODELODOBRENJA.Width = 90
        MODELODOBRENJA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        POZIVODOBRENJA.Header.Caption = "Poziv na broj odobrenja"
        POZIVODOBRENJA.Width = 150
        POZIVODOBRENJA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        SIFRAOPISAPLACANJAVIRMAN.Header.Caption = "Šifra opisa plaćanja"
        SIFRAOPISAPLACANJAVIRMAN.Width = 90
        SIFRAOPISAPLACANJAVIRMAN.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        OPISPLACANJAVIRMAN.Header.Caption = "Opis plaćanja"
        OPISPLACANJAVIRMAN.Width = 200
        OPISPLACANJAVIRMAN.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        IZNOS.Header.Caption = "Iznos"
        IZNOS.Width = 110
        IZNOS.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IZNOS_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IZNOS_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IZNOS.CellAppearance = IZNOS_CellAppearance
        IZNOS.Format = "#,##0.00"
        DATUMVALUTE.Header.Caption = "Datum valute"
        DATUMVALUTE.Width = 100
        DATUMVALUTE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        DATUMVALUTE.Format = "dd.MM.yyyy"
        DATUMPODNOSENJA.Header.Caption = "Datum podnošenja"
        DATUMPODNOSENJA.Width = 100
        DATUMPODNOSENJA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        DATUMPODNOSENJA.Format = "dd.MM.yyyy"
        SIFRAOBRACUNAVIRMAN.Header.Caption = "Šifra obračuna"
        SIFRAOBRACUNAVIRMAN.Width = 90
        SIFRAOBRACUNAVIRMAN.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDVIRMAN)
        Band0.Columns.Add(OZNACEN)
        Band0.Columns.Add(PLA1)
        Band0.Columns.Add(BROJRACUNAPLA)
        Band0.Columns.Add(MODELZADUZENJA)
        Band0.Columns.Add(POZIVZADUZENJA)
        Band0.Columns.Add(PRI1)
        Band0.Columns.Add(BROJRACUNAPRI)
        Band0.Columns.Add(MODELODOBRENJA)
        Band0.Columns.Add(POZIVODOBRENJA)
        Band0.Columns.Add(SIFRAOPISAPLACANJAVIRMAN)
        Band0.Columns.Add(OPISPLACANJAVIRMAN)
        Band0.Columns.Add(IZNOS)
        Band0.Columns.Add(DATUMVALUTE)
        Band0.Columns.Add(DATUMPODNOSENJA)
        Band0.Columns.Add(SIFRAOBRACUNAVIRMAN)
        Me.VIRMANIDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.VIRMANIDataGrid1.Name = "VIRMANIDataGrid1"
        Me.VIRMANIDataGrid1.Tag = "VIRMANI"
        Me.VIRMANIDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.VIRMANIDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.VIRMANIDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.VIRMANIDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.VIRMANIDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.VIRMANIDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VIRMANIDataGrid1.FillAtStartup = False
        Me.VIRMANIDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.VIRMANIDataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.VIRMANIDataGrid1})
        Me.Name = "VIRMANIUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.VIRMANIUserDataGrid_Load
        CType(Me.VIRMANIDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
