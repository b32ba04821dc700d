Partial Public Class ELEMENTUserDataGrid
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

    Private ELEMENTDataGrid1 As ELEMENTDataGrid

    Private Sub InitializeComponent()
        Me.ELEMENTDataGrid1 = New ELEMENTDataGrid
        CType(Me.ELEMENTDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("ELEMENT", -1)
        Dim IDELEMENT As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDELEMENT")
        Dim NAZIVELEMENT As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVELEMENT")
        Dim IDVRSTAELEMENTA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTAELEMENTA")
        Dim IDOSNOVAOSIGURANJA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOSNOVAOSIGURANJA")
        Dim POSTOTAK As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAK")
        Dim ZBRAJASATEUFONDSATI As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZBRAJASATEUFONDSATI")
        Dim SIFRAOPISAPLACANJAELEMENT As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAELEMENT")
        Dim OPISPLACANJAELEMENT As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAELEMENT")
        Dim MOELEMENT As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOELEMENT")
        Dim POELEMENT As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POELEMENT")
        Dim MZELEMENT As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZELEMENT")
        Dim PZELEMENT As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZELEMENT")
        Dim POSTAVLJAMZPZSVIMVIRMANIMA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTAVLJAMZPZSVIMVIRMANIMA")
        Me.SuspendLayout()
        IDELEMENT.Header.Caption = "Šifra elementa"
        IDELEMENT.Width = 90
        IDELEMENT.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDELEMENT_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDELEMENT_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDELEMENT.CellAppearance = IDELEMENT_CellAppearance
        NAZIVELEMENT.Header.Caption = "Naziv elementa"
        NAZIVELEMENT.Width = 200
        NAZIVELEMENT.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        IDVRSTAELEMENTA.Header.Caption = "Vrsta elementa"
        IDVRSTAELEMENTA.Width = 90
        IDVRSTAELEMENTA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDVRSTAELEMENTA_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDVRSTAELEMENTA_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDVRSTAELEMENTA.CellAppearance = IDVRSTAELEMENTA_CellAppearance
        IDOSNOVAOSIGURANJA.Header.Caption = "Osnova osiguranja"
        IDOSNOVAOSIGURANJA.Width = 90
        IDOSNOVAOSIGURANJA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        POSTOTAK.Header.Caption = "Postotak"
        POSTOTAK.Width = 100
        POSTOTAK.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim POSTOTAK_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        POSTOTAK_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        POSTOTAK.CellAppearance = POSTOTAK_CellAppearance
        POSTOTAK.Format = "#,##0.00"
        ZBRAJASATEUFONDSATI.Header.Caption = "Zbraja sate u fond sati"
        ZBRAJASATEUFONDSATI.Width = 70
        ZBRAJASATEUFONDSATI.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        SIFRAOPISAPLACANJAELEMENT.Header.Caption = "Šifra opisa plaćanja"
        SIFRAOPISAPLACANJAELEMENT.Width = 90
        SIFRAOPISAPLACANJAELEMENT.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        OPISPLACANJAELEMENT.Header.Caption = "Opis plaćanja"
        OPISPLACANJAELEMENT.Width = 200
        OPISPLACANJAELEMENT.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        MOELEMENT.Header.Caption = "Model odobrenja"
        MOELEMENT.Width = 90
        MOELEMENT.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        POELEMENT.Header.Caption = "Poziv na broj odobrenja"
        POELEMENT.Width = 200
        POELEMENT.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        MZELEMENT.Header.Caption = "Model zaduženja"
        MZELEMENT.Width = 90
        MZELEMENT.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        PZELEMENT.Header.Caption = "Poziv na broj zaduženja"
        PZELEMENT.Width = 200
        PZELEMENT.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        POSTAVLJAMZPZSVIMVIRMANIMA.Header.Caption = "Model i poziv zaduženja na sve virmane"
        POSTAVLJAMZPZSVIMVIRMANIMA.Width = 70
        POSTAVLJAMZPZSVIMVIRMANIMA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDELEMENT)
        Band0.Columns.Add(NAZIVELEMENT)
        Band0.Columns.Add(IDVRSTAELEMENTA)
        Band0.Columns.Add(IDOSNOVAOSIGURANJA)
        Band0.Columns.Add(POSTOTAK)
        Band0.Columns.Add(ZBRAJASATEUFONDSATI)
        Band0.Columns.Add(SIFRAOPISAPLACANJAELEMENT)
        Band0.Columns.Add(OPISPLACANJAELEMENT)
        Band0.Columns.Add(MOELEMENT)
        Band0.Columns.Add(POELEMENT)
        Band0.Columns.Add(MZELEMENT)
        Band0.Columns.Add(PZELEMENT)
        Band0.Columns.Add(POSTAVLJAMZPZSVIMVIRMANIMA)
        Me.ELEMENTDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.ELEMENTDataGrid1.Name = "ELEMENTDataGrid1"
        Me.ELEMENTDataGrid1.Tag = "ELEMENT"
        Me.ELEMENTDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.ELEMENTDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ELEMENTDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ELEMENTDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ELEMENTDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ELEMENTDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ELEMENTDataGrid1.FillAtStartup = False
        Me.ELEMENTDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ELEMENTDataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ELEMENTDataGrid1})
        Me.Name = "ELEMENTUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.ELEMENTUserDataGrid_Load
        CType(Me.ELEMENTDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
