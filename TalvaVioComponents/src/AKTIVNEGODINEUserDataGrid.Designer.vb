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
		Dim AKTIVNEGODINE_Band As New Infragistics.Win.UltraWinGrid.UltraGridBand("AKTIVNEGODINE", -1)
    Dim AKTIVNAGODINA_Col As New Infragistics.Win.UltraWinGrid.UltraGridColumn("AKTIVNAGODINA")
    Dim Appearance1 As New Infragistics.Win.Appearance
    Dim ZAKLJUCANA_Col As New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZAKLJUCANA")
    Dim Appearance2 As New Infragistics.Win.Appearance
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
    'AKTIVNEGODINE_Band
    '
		AKTIVNEGODINE_Band.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
		AKTIVNEGODINE_Band.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
    AKTIVNEGODINE_Band.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
		AKTIVNEGODINE_Band.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
    AKTIVNEGODINE_Band.Header.Appearance.FontData.SizeInPoints = 9.0!
    AKTIVNEGODINE_Band.Header.Appearance.FontData.Name = "Tahoma"
    AKTIVNEGODINE_Band.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
    AKTIVNEGODINE_Band.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		AKTIVNEGODINE_Band.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
		AKTIVNEGODINE_Band.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
    '
    'AKTIVNAGODINA_Col
    '
    Appearance1.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    AKTIVNAGODINA_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		AKTIVNAGODINA_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		AKTIVNAGODINA_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
		AKTIVNAGODINA_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		AKTIVNAGODINA_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		AKTIVNAGODINA_Col.Header.Caption = "AKTIVNAGODINA"
		AKTIVNAGODINA_Col.Width = 141
		AKTIVNAGODINA_Col.Format = ""
		AKTIVNAGODINA_Col.CellAppearance = Appearance1
		Appearance2.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		ZAKLJUCANA_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		ZAKLJUCANA_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		ZAKLJUCANA_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
		ZAKLJUCANA_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		ZAKLJUCANA_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		ZAKLJUCANA_Col.Header.Caption = "ZAKLJUCANA"
		ZAKLJUCANA_Col.Width = 110
		ZAKLJUCANA_Col.Format = ""
		ZAKLJUCANA_Col.CellAppearance = Appearance2
		'
		'AKTIVNEGODINE_Band
		'
		AKTIVNEGODINE_Band.Columns.Add(AKTIVNAGODINA_Col)
		AKTIVNEGODINE_Band.Columns.Add(ZAKLJUCANA_Col)
		'
		'AKTIVNEGODINEDataGrid1
		'
		Me.AKTIVNEGODINEDataGrid1.DisplayLayout.BandsSerializer.Add(AKTIVNEGODINE_Band)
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
