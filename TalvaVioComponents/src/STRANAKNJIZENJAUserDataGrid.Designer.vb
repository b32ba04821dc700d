Partial Class STRANAKNJIZENJAUserDataGrid
    Inherits System.Windows.Forms.UserControl

    '/// Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing
    Private STRANAKNJIZENJADataGrid1 As STRANAKNJIZENJADataGrid

    ' Clean up any resources being used.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    ' Do not modify the contents of this method with the code editor.
    Private Sub InitializeComponent()
        Me.STRANAKNJIZENJADataGrid1 = New STRANAKNJIZENJADataGrid
        CType(Me.STRANAKNJIZENJADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim STRANAKNJIZENJA_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("STRANAKNJIZENJA", -1)
        Dim IDSTRANA_STRANAKNJIZENJA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSTRANA")
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim NAZIVSTRANE_STRANAKNJIZENJA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVSTRANE")
        Dim Appearance2 As Infragistics.Win.Appearance
        Me.SuspendLayout()
        ' 
        ' IDSTRANA_STRANAKNJIZENJA
        ' 
        Appearance1 = New Infragistics.Win.Appearance
        IDSTRANA_STRANAKNJIZENJA.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDSTRANA_STRANAKNJIZENJA.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDSTRANA_STRANAKNJIZENJA.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance1.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDSTRANA_STRANAKNJIZENJA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        IDSTRANA_STRANAKNJIZENJA.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDSTRANA_STRANAKNJIZENJA.Header.Caption = "Šifra strane"
        IDSTRANA_STRANAKNJIZENJA.Width = 83
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        IDSTRANA_STRANAKNJIZENJA.MaskInput = "{LOC}-nnnnn"
        IDSTRANA_STRANAKNJIZENJA.PromptChar = " "c
        IDSTRANA_STRANAKNJIZENJA.Format = ""
        IDSTRANA_STRANAKNJIZENJA.CellAppearance = Appearance1
        ' 
        ' NAZIVSTRANE_STRANAKNJIZENJA
        ' 
        Appearance2 = New Infragistics.Win.Appearance
        NAZIVSTRANE_STRANAKNJIZENJA.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        NAZIVSTRANE_STRANAKNJIZENJA.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        NAZIVSTRANE_STRANAKNJIZENJA.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance2.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        NAZIVSTRANE_STRANAKNJIZENJA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        NAZIVSTRANE_STRANAKNJIZENJA.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        NAZIVSTRANE_STRANAKNJIZENJA.Header.Caption = "Naziv strane knjizenja"
        NAZIVSTRANE_STRANAKNJIZENJA.Width = 421
        NAZIVSTRANE_STRANAKNJIZENJA.Format = ""
        NAZIVSTRANE_STRANAKNJIZENJA.CellAppearance = Appearance2
        STRANAKNJIZENJA_Band.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        STRANAKNJIZENJA_Band.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        STRANAKNJIZENJA_Band.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        STRANAKNJIZENJA_Band.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        STRANAKNJIZENJA_Band.Header.Appearance.FontData.SizeInPoints = 9
        STRANAKNJIZENJA_Band.Header.Appearance.FontData.Name = "Tahoma"
        STRANAKNJIZENJA_Band.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        STRANAKNJIZENJA_Band.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        STRANAKNJIZENJA_Band.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        STRANAKNJIZENJA_Band.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        STRANAKNJIZENJA_Band.Columns.Add(IDSTRANA_STRANAKNJIZENJA)
        STRANAKNJIZENJA_Band.Columns.Add(NAZIVSTRANE_STRANAKNJIZENJA)
        ' 
        ' STRANAKNJIZENJADataGrid1
        ' 
        Me.STRANAKNJIZENJADataGrid1.Visible = True
        Me.STRANAKNJIZENJADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.STRANAKNJIZENJADataGrid1.Name = "STRANAKNJIZENJADataGrid1"
        Me.STRANAKNJIZENJADataGrid1.Tag = "STRANAKNJIZENJA"
        Me.STRANAKNJIZENJADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.STRANAKNJIZENJADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.STRANAKNJIZENJADataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.STRANAKNJIZENJADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.STRANAKNJIZENJADataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.STRANAKNJIZENJADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.STRANAKNJIZENJADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.STRANAKNJIZENJADataGrid1.FillAtStartup = False
        Me.STRANAKNJIZENJADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.STRANAKNJIZENJADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.STRANAKNJIZENJADataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.STRANAKNJIZENJADataGrid1.DisplayLayout.BandsSerializer.Add(STRANAKNJIZENJA_Band)
        ' 
        ' STRANAKNJIZENJAUserDataGrid
        ' 
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.STRANAKNJIZENJADataGrid1})
        Me.Name = "STRANAKNJIZENJAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Load, New System.EventHandler(AddressOf Me.STRANAKNJIZENJAUserDataGrid_Load)
        CType(Me.STRANAKNJIZENJADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
