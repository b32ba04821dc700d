#Region "Imports"

Imports VallevanDataGrid

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports NetAdvantage
Imports NetAdvantage.Business
Imports NetAdvantage.Business.Entities

Imports System.ComponentModel

#End Region

Partial Public Class BRACNOSTANJEUserDataGrid
    Inherits System.Windows.Forms.UserControl

#Region "Windows Form Designer generated code"

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Private BRACNOSTANJEDataGrid1 As BRACNOSTANJEDataGrid

    Private Sub InitializeComponent()
        Me.BRACNOSTANJEDataGrid1 = New BRACNOSTANJEDataGrid
        CType(Me.BRACNOSTANJEDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim BRACNOSTANJE_DisplayLayout_Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("BRACNOSTANJE", -1)
        Dim IDBRACNOSTANJE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBRACNOSTANJE")
        Dim IDBRACNOSTANJE_CellAppearance As Infragistics.Win.Appearance
        Dim NAZIVBRACNOSTANJE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBRACNOSTANJE")
        Dim NAZIVBRACNOSTANJE_CellAppearance As Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'IDBRACNOSTANJE
        '
        IDBRACNOSTANJE_CellAppearance = New Infragistics.Win.Appearance
        IDBRACNOSTANJE.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDBRACNOSTANJE.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDBRACNOSTANJE.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        IDBRACNOSTANJE_CellAppearance.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDBRACNOSTANJE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        IDBRACNOSTANJE.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDBRACNOSTANJE.Header.Caption = "Šifra bračnog stanja"
        IDBRACNOSTANJE.Width = 132
        IDBRACNOSTANJE_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDBRACNOSTANJE.MaskInput = "{LOC}-nnnnn"
        IDBRACNOSTANJE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDBRACNOSTANJE.Format = ""
        IDBRACNOSTANJE.CellAppearance = IDBRACNOSTANJE_CellAppearance
        '
        'NAZIVBRACNOSTANJE
        '
        NAZIVBRACNOSTANJE_CellAppearance = New Infragistics.Win.Appearance
        NAZIVBRACNOSTANJE.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        NAZIVBRACNOSTANJE.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        NAZIVBRACNOSTANJE.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        NAZIVBRACNOSTANJE_CellAppearance.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        NAZIVBRACNOSTANJE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        NAZIVBRACNOSTANJE.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        NAZIVBRACNOSTANJE.Header.Caption = "Naziv bračnog stanja"
        NAZIVBRACNOSTANJE.Width = 421
        NAZIVBRACNOSTANJE.Format = ""
        NAZIVBRACNOSTANJE.CellAppearance = NAZIVBRACNOSTANJE_CellAppearance
        BRACNOSTANJE_DisplayLayout_Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        BRACNOSTANJE_DisplayLayout_Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        BRACNOSTANJE_DisplayLayout_Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        BRACNOSTANJE_DisplayLayout_Band0.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        BRACNOSTANJE_DisplayLayout_Band0.Header.Appearance.FontData.SizeInPoints = 9.0!
        BRACNOSTANJE_DisplayLayout_Band0.Header.Appearance.FontData.Name = "Tahoma"
        BRACNOSTANJE_DisplayLayout_Band0.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        BRACNOSTANJE_DisplayLayout_Band0.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        BRACNOSTANJE_DisplayLayout_Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        BRACNOSTANJE_DisplayLayout_Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        BRACNOSTANJE_DisplayLayout_Band0.Columns.Add(IDBRACNOSTANJE)
        BRACNOSTANJE_DisplayLayout_Band0.Columns.Add(NAZIVBRACNOSTANJE)
        Me.BRACNOSTANJEDataGrid1.Visible = True
        Me.BRACNOSTANJEDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.BRACNOSTANJEDataGrid1.Name = "BRACNOSTANJEDataGrid1"
        Me.BRACNOSTANJEDataGrid1.Tag = "BRACNOSTANJE"
        Me.BRACNOSTANJEDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.BRACNOSTANJEDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BRACNOSTANJEDataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.BRACNOSTANJEDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BRACNOSTANJEDataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.BRACNOSTANJEDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.BRACNOSTANJEDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BRACNOSTANJEDataGrid1.FillAtStartup = False
        Me.BRACNOSTANJEDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.BRACNOSTANJEDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.BRACNOSTANJEDataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.BRACNOSTANJEDataGrid1.DisplayLayout.BandsSerializer.Add(BRACNOSTANJE_DisplayLayout_Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.BRACNOSTANJEDataGrid1})
        Me.Name = "BRACNOSTANJEUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.BRACNOSTANJEUserDataGrid_Load
        CType(Me.BRACNOSTANJEDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
