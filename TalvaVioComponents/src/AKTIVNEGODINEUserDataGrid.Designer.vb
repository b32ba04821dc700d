Option Strict On
Option Explicit On

Partial Public Class AKTIVNEGODINEUserDataGrid

  Private components As System.ComponentModel.IContainer = Nothing 

  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then 
      If Not components Is Nothing Then 
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  Private Sub InitializeComponent()
		Me.AKTIVNEGODINEDataGrid1 = New TalvaVio.Components.AKTIVNEGODINEDataGrid()
		CType(Me.AKTIVNEGODINEDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Dim abcAKTIVNEGODINE As New Infragistics.Win.UltraWinGrid.UltraGridBand("AKTIVNEGODINE", -1)
    Dim ab1 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("AKTIVNAGODINA")
    Dim ac21 As New Infragistics.Win.Appearance
    Dim ab2 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZAKLJUCANA")
    Dim ac2 As New Infragistics.Win.Appearance
    Me.SuspendLayout()
    '
    'AKTIVNEGODINEDataGrid1
    '
    Me.AKTIVNEGODINEDataGrid1.Visible = True
    Me.AKTIVNEGODINEDataGrid1.Location = New System.Drawing.Point(0, 0)
    Me.AKTIVNEGODINEDataGrid1.Name = "AKTIVNEGODINEDataGrid1"
    Me.AKTIVNEGODINEDataGrid1.Tag = "AKTIVNEGODINE"
    Me.AKTIVNEGODINEDataGrid1.Size = New System.Drawing.Size(512, 324)
		Me.AKTIVNEGODINEDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
		Me.AKTIVNEGODINEDataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Me.AKTIVNEGODINEDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
    Me.AKTIVNEGODINEDataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
    Me.AKTIVNEGODINEDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
    Me.AKTIVNEGODINEDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.AKTIVNEGODINEDataGrid1.FillAtStartup = False
		Me.AKTIVNEGODINEDataGrid1.Font = New System.Drawing.Font("Tahoma", 9!)
		Me.AKTIVNEGODINEDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
		Me.AKTIVNEGODINEDataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
    '
    'abcAKTIVNEGODINE
    '
		abcAKTIVNEGODINE.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
		abcAKTIVNEGODINE.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
    abcAKTIVNEGODINE.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
		abcAKTIVNEGODINE.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
    abcAKTIVNEGODINE.Header.Appearance.FontData.SizeInPoints = 9.0!
    abcAKTIVNEGODINE.Header.Appearance.FontData.Name = "Tahoma"
    abcAKTIVNEGODINE.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
    abcAKTIVNEGODINE.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		abcAKTIVNEGODINE.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
		abcAKTIVNEGODINE.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
    '
    'ab1
    '
    ac21.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    ab1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		ab1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		ab1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
		ab1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		ab1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		ab1.Header.Caption = "AKTIVNAGODINA"
		ab1.Width = 141
		ab1.Format = ""
		ab1.CellAppearance = ac21
		ac2.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		ab2.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		ab2.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		ab2.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
		ab2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		ab2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		ab2.Header.Caption = "ZAKLJUCANA"
		ab2.Width = 110
		ab2.Format = ""
		ab2.CellAppearance = ac2
		'
		'abcAKTIVNEGODINE
		'
		abcAKTIVNEGODINE.Columns.Add(ab1)
		abcAKTIVNEGODINE.Columns.Add(ab2)
		'
		'AKTIVNEGODINEDataGrid1
		'
		Me.AKTIVNEGODINEDataGrid1.DisplayLayout.BandsSerializer.Add(abcAKTIVNEGODINE)
		'
		'AKTIVNEGODINEUserDataGrid
		'
		Me.Controls.AddRange(New System.Windows.Forms.Control(){Me.AKTIVNEGODINEDataGrid1})
    Me.Name = "AKTIVNEGODINEUserDataGrid"
    Me.Size = New System.Drawing.Size(512, 324)
    AddHandler Load, AddressOf AKTIVNEGODINEUserDataGrid_Load    
    CType(Me.AKTIVNEGODINEDataGrid1,System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(false)

	End Sub

  Private AKTIVNEGODINEDataGrid1 As AKTIVNEGODINEDataGrid

End Class
