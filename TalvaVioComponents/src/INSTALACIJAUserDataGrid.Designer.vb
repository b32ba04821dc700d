Partial Class INSTALACIJAUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer = Nothing
    Private INSTALACIJADataGrid1 As TalvaVio.Components.INSTALACIJADataGrid

    'Lorsqu'un windows forms est effaçé, remplace la méthode Dispose 
    'pour effacer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private Sub InitializeComponent()
        'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
        'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
        'Ne la modifiez pas à l'aide de l'éditeur de code.
        Me.INSTALACIJADataGrid1 = New TalvaVio.Components.INSTALACIJADataGrid
        CType(Me.INSTALACIJADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("INSTALACIJA", -1)
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TKODOBIVAPAUSALIDDJELATNIK")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TKODOBIVAPAUSALIME")
        UltraGridColumn2 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PARTNERZADUZENJEIDPARTNER")
        UltraGridColumn5 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PARTNERZADUZENJENAZIVPARTNER")
        UltraGridColumn3 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PROIZVODZADUZENJEIDPROIZVOD")
        UltraGridColumn6 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PROIZVODZADUZENJENAZIVPROIZVOD")
        UltraGridColumn7 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KOLICINAZADUZENJA")

        Me.SuspendLayout()
        '
        'INSTALACIJADataGrid1
        '
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        UltraGridColumn1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance9.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = "Šif.djelatnika"
        UltraGridColumn1.Width = 95
        Appearance9.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn1.PromptChar = " "c
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance9


        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        UltraGridColumn4.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn4.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn4.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance10.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Caption = "Prezime i ime"
        UltraGridColumn4.Width = 421
        UltraGridColumn4.Format = ""
        UltraGridColumn4.CellAppearance = Appearance10


        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        UltraGridColumn2.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn2.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn2.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance3.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = "Šifra partnera"
        UltraGridColumn2.Width = 95
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn2.MaskInput = "{LOC}-nnnnnnnnn"
        UltraGridColumn2.PromptChar = " "c
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance3

        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        UltraGridColumn5.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn5.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn5.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance13.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.Header.Caption = "Naziv partnera"
        UltraGridColumn5.Width = 421
        UltraGridColumn5.Format = ""
        UltraGridColumn5.CellAppearance = Appearance13

        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        UltraGridColumn3.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn3.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn3.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance11.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = "Šifra proizvoda"
        UltraGridColumn3.Width = 101
        Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn3.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn3.PromptChar = " "c
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance11


        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        UltraGridColumn6.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn6.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn6.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance12.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Caption = "Naziv proizvoda"
        UltraGridColumn6.Width = 421
        UltraGridColumn6.Format = ""
        UltraGridColumn6.CellAppearance = Appearance12


        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        UltraGridColumn7.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn7.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn7.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.Header.Caption = "Kolicina zaduzenja"
        UltraGridColumn7.Width = 120
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn7.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn7.PromptChar = " "c
        UltraGridColumn7.Format = ""
        UltraGridColumn7.CellAppearance = Appearance6


        UltraGridBand1.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        UltraGridBand1.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridBand1.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray


        UltraGridBand1.Header.Appearance.FontData.SizeInPoints = 9.0!
        UltraGridBand1.Header.Appearance.FontData.Name = "Tahoma"
        UltraGridBand1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridBand1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        UltraGridBand1.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridBand1.Columns.Add(UltraGridColumn4)
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridBand1.Columns.Add(UltraGridColumn5)
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridBand1.Columns.Add(UltraGridColumn6)
        UltraGridBand1.Columns.Add(UltraGridColumn7)
        Me.INSTALACIJADataGrid1.Visible = True
        Me.INSTALACIJADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.INSTALACIJADataGrid1.Name = "INSTALACIJADataGrid1"
        Me.INSTALACIJADataGrid1.Tag = "INSTALACIJA"
        Me.INSTALACIJADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.INSTALACIJADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.INSTALACIJADataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.INSTALACIJADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.INSTALACIJADataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.INSTALACIJADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.INSTALACIJADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.INSTALACIJADataGrid1.FillAtStartup = False
        Me.INSTALACIJADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.INSTALACIJADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.INSTALACIJADataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.INSTALACIJADataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.INSTALACIJADataGrid1})
        Me.Name = "INSTALACIJAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.INSTALACIJAUserDataGrid_Load
        CType(Me.INSTALACIJADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
