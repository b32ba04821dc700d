Partial Public Class POREZUserDataGrid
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

    Private POREZDataGrid1 As POREZDataGrid

    Private Sub InitializeComponent()
        Me.POREZDataGrid1 = New POREZDataGrid
        CType(Me.POREZDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("POREZ", -1)
        Dim IDPOREZ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPOREZ")
        Dim NAZIVPOREZ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVPOREZ")
        Dim STOPAPOREZA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STOPAPOREZA")
        Dim POREZMJESECNO As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POREZMJESECNO")
        Dim VRIJEDIOD As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VRIJEDIOD")
        Dim VRIJEDIDO As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VRIJEDIDO")
        Dim PRIMATELJPOREZ1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJPOREZ1")
        Dim PRIMATELJPOREZ2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJPOREZ2")
        Dim SIFRAOPISAPLACANJAPOREZ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAPOREZ")
        Dim OPISPLACANJAPOREZ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAPOREZ")
        Dim MOPOREZ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOPOREZ")
        Dim POPOREZ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POPOREZ")
        Dim MZPOREZ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZPOREZ")
        Dim PZPOREZ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZPOREZ")
        Me.SuspendLayout()
        IDPOREZ.Header.Caption = "Šifra poreza"
        IDPOREZ.Width = 90
        IDPOREZ.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDPOREZ_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDPOREZ_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDPOREZ.CellAppearance = IDPOREZ_CellAppearance
        NAZIVPOREZ.Header.Caption = "Naziv poreza"
        NAZIVPOREZ.Width = 200
        NAZIVPOREZ.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        STOPAPOREZA.Header.Caption = "Stopa poreza"
        STOPAPOREZA.Width = 100
        STOPAPOREZA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim STOPAPOREZA_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        STOPAPOREZA_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        STOPAPOREZA.CellAppearance = STOPAPOREZA_CellAppearance
        STOPAPOREZA.Format = "#,##0.00"
        POREZMJESECNO.Header.Caption = "Mjesečna osnovica"
        POREZMJESECNO.Width = 100
        POREZMJESECNO.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim POREZMJESECNO_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        POREZMJESECNO_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        POREZMJESECNO.CellAppearance = POREZMJESECNO_CellAppearance
        POREZMJESECNO.Format = "#,##0.00"
        VRIJEDIOD.Header.Caption = "Vrijedi od"
        VRIJEDIOD.Width = 100
        VRIJEDIOD.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        VRIJEDIOD.Format = "dd.MM.yyyy"
        VRIJEDIDO.Header.Caption = "Vrijedi do"
        VRIJEDIDO.Width = 100
        VRIJEDIDO.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        VRIJEDIDO.Format = "dd.MM.yyyy"
        PRIMATELJPOREZ1.Header.Caption = "Primatelj"
        PRIMATELJPOREZ1.Width = 200
        PRIMATELJPOREZ1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        PRIMATELJPOREZ2.Header.Caption = "Primatelj (2)"
        PRIMATELJPOREZ2.Width = 200
        PRIMATELJPOREZ2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        SIFRAOPISAPLACANJAPOREZ.Header.Caption = "Šifra opisa plaćanja"
        SIFRAOPISAPLACANJAPOREZ.Width = 90
        SIFRAOPISAPLACANJAPOREZ.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        OPISPLACANJAPOREZ.Header.Caption = "Opis plaćanja"
        OPISPLACANJAPOREZ.Width = 200
        OPISPLACANJAPOREZ.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        MOPOREZ.Header.Caption = "Model odobrenja"
        MOPOREZ.Width = 90
        MOPOREZ.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        POPOREZ.Header.Caption = "Poziv na broj odobrenja"
        POPOREZ.Width = 200
        POPOREZ.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        MZPOREZ.Header.Caption = "Model zaduženja"
        MZPOREZ.Width = 90
        MZPOREZ.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        PZPOREZ.Header.Caption = "Poziv na broj zaduženja"
        PZPOREZ.Width = 200
        PZPOREZ.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDPOREZ)
        Band0.Columns.Add(NAZIVPOREZ)
        Band0.Columns.Add(STOPAPOREZA)
        Band0.Columns.Add(POREZMJESECNO)
        Band0.Columns.Add(VRIJEDIOD)
        Band0.Columns.Add(VRIJEDIDO)
        Band0.Columns.Add(PRIMATELJPOREZ1)
        Band0.Columns.Add(PRIMATELJPOREZ2)
        Band0.Columns.Add(SIFRAOPISAPLACANJAPOREZ)
        Band0.Columns.Add(OPISPLACANJAPOREZ)
        Band0.Columns.Add(MOPOREZ)
        Band0.Columns.Add(POPOREZ)
        Band0.Columns.Add(MZPOREZ)
        Band0.Columns.Add(PZPOREZ)
        Me.POREZDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.POREZDataGrid1.Name = "POREZDataGrid1"
        Me.POREZDataGrid1.Tag = "POREZ"
        Me.POREZDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.POREZDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.POREZDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.POREZDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.POREZDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.POREZDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.POREZDataGrid1.FillAtStartup = False
        Me.POREZDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.POREZDataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.POREZDataGrid1})
        Me.Name = "POREZUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.POREZUserDataGrid_Load
        CType(Me.POREZDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
