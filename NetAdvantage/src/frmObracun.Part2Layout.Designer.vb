Imports ValleVan.Resources

Imports System.Data.SqlClient
Imports ValleVan.Win.Helper
Imports VB = Microsoft.VisualBasic

Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmObracun))
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OBRACUN5", -1)
        Dim UltraGridColumn92 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBRACUN")
        Dim UltraGridColumn93 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim UltraGridColumn95 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBUSTAVA", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn96 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMUGOVORA")
        Dim UltraGridColumn97 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNATAOBUSTAVA")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn98 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOBUSTAVA")
        Dim UltraGridColumn99 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIOBUSTAVA")
        Dim UltraGridColumn100 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNOBUSTAVA")
        Dim UltraGridColumn88 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA1")
        Dim UltraGridColumn89 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA2")
        Dim UltraGridColumn90 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA3")
        Dim UltraGridColumn101 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVALUTA")
        Dim UltraGridColumn102 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVALUTA")
        Dim UltraGridColumn103 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TECAJ")
        Dim UltraGridColumn104 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VRSTAOBUSTAVE")
        Dim UltraGridColumn105 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAKOBUSTAVE")
        Dim UltraGridColumn106 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSOBUSTAVE")
        Dim UltraGridColumn107 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJRATAOBUSTAVE")
        Dim UltraGridColumn108 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSUVALUTI")
        Dim UltraGridColumn109 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VECOTPLACENOBROJRATA")
        Dim UltraGridColumn110 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VECOTPLACENOUKUPNIIZNOS")
        Dim UltraGridColumn111 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UKUPNIZNOSKREDITA")
        Dim UltraGridColumn112 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DOSADAOBUSTAVLJENO")
        Dim UltraGridColumn113 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BRRATADOSADA")
        Dim UltraGridColumn114 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOOBUSTAVAUNIQUEOBR")
        Dim UltraGridColumn115 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POOBUSTAVAUNIQUEOBR")
        Dim UltraGridColumn116 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZOBUSTAVAUNIQUEOBR")
        Dim UltraGridColumn117 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZOBUSTAVAUNIQUEOBR")
        Dim UltraGridColumn118 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAUNIQUEOBR")
        Dim UltraGridColumn119 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAUNIQUEOBR")
        Dim UltraGridColumn120 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ISPLACENOKASA")
        Dim UltraGridColumn121 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SALDOKASA")
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings13 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("ukupnoiznos", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "OBRACUNATAOBUSTAVA", 4, True, "OBRACUN5", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "OBRACUNATAOBUSTAVA", 4, True)
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OBRACUN6", -1)
        Dim UltraGridColumn122 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBRACUN")
        Dim UltraGridColumn123 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim UltraGridColumn124 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOLAKSICE", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn125 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOLAKSICE")
        Dim UltraGridColumn126 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGRUPEOLAKSICA")
        Dim UltraGridColumn127 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVGRUPEOLAKSICA")
        Dim UltraGridColumn128 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MAXIMALNIIZNOSGRUPE")
        Dim UltraGridColumn129 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSOLAKSICE")
        Dim UltraGridColumn130 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOOLAKSICA")
        Dim UltraGridColumn131 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POOLAKSICA")
        Dim UltraGridColumn132 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZOLAKSICA")
        Dim UltraGridColumn133 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIOLAKSICA")
        Dim UltraGridColumn134 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RZRNOLAKSICA")
        Dim UltraGridColumn85 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOLAKSICA1")
        Dim UltraGridColumn86 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOLAKSICA2")
        Dim UltraGridColumn87 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOLAKSICA3")
        Dim UltraGridColumn135 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAOLAKSICA")
        Dim UltraGridColumn136 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAOLAKSICA")
        Dim UltraGridColumn137 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNATAOLAKSICA")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn91 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZOLAKSICA")
        Dim UltraGridColumn138 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPOLAKSICE")
        Dim UltraGridColumn139 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTIPOLAKSICE")
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings14 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("ukupnoiznos", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "OBRACUNATAOLAKSICA", 18, True, "OBRACUN6", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "OBRACUNATAOLAKSICA", 18, True)
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        'ugrdNeto
        '
        Me.ugrdNeto.TabIndex = 0
        Me.ugrdNeto.TabStop = False
        Me.ugrdNeto.Text = "Neto elementi"
        Me.ugrdNeto.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        Me.ugrdNeto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dvNeto
        '
        Me.dvNeto.Table = Me.ObracunDataSet1.OBRACUN2
        '
        'unePostotak
        '
        Appearance75.TextHAlignAsString = "Right"
        Me.unePostotak.Appearance = Appearance75
        Me.unePostotak.Location = New System.Drawing.Point(688, 80)
        Me.unePostotak.MaskInput = "{LOC}nnn"
        Me.unePostotak.Name = "unePostotak"
        Me.unePostotak.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unePostotak.Size = New System.Drawing.Size(100, 21)
        Me.unePostotak.TabIndex = 174
        Me.unePostotak.Visible = False
        '
        'uneIznosi
        '
        Appearance76.TextHAlignAsString = "Right"
        Me.uneIznosi.Appearance = Appearance76
        Me.uneIznosi.Location = New System.Drawing.Point(696, 128)
        Me.uneIznosi.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.uneIznosi.Name = "uneIznosi"
        Me.uneIznosi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.uneIznosi.Size = New System.Drawing.Size(100, 21)
        Me.uneIznosi.TabIndex = 172
        Me.uneIznosi.Visible = False
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.ubtnObustaveResetiraj)
        Me.UltraTabPageControl8.Controls.Add(Me.ugrdObustave)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(834, 180)
        '
        'ubtnObustaveResetiraj
        '
        Me.ubtnObustaveResetiraj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance77.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance77.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance77.FontData.UnderlineAsString = "True"
        Appearance77.ForeColor = System.Drawing.Color.Black
        Appearance77.Image = resources.GetObject("Appearance55.Image")
        Appearance77.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.ubtnObustaveResetiraj.Appearance = Appearance77
        Me.ubtnObustaveResetiraj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ubtnObustaveResetiraj.ImageSize = New System.Drawing.Size(17, 15)
        Me.ubtnObustaveResetiraj.Location = New System.Drawing.Point(810, 1)
        Me.ubtnObustaveResetiraj.Name = "ubtnObustaveResetiraj"
        Me.ubtnObustaveResetiraj.ShowFocusRect = False
        Me.ubtnObustaveResetiraj.Size = New System.Drawing.Size(24, 18)
        Me.ubtnObustaveResetiraj.TabIndex = 213
        Me.ubtnObustaveResetiraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ugrdObustave
        '
        Me.ugrdObustave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))), System.Windows.Forms.AnchorStyles)
        Me.ugrdObustave.DataSource = Me.dvObustave
        Appearance78.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance78.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance78.TextHAlignAsString = "Left"
        Me.ugrdObustave.DisplayLayout.Appearance = Appearance78
        UltraGridColumn92.Header.VisiblePosition = 0
        UltraGridColumn92.Hidden = True
        UltraGridColumn93.Header.VisiblePosition = 1
        UltraGridColumn93.Hidden = True
        Appearance79.TextHAlignAsString = "Right"
        UltraGridColumn95.CellAppearance = Appearance79
        UltraGridColumn95.Header.Caption = "Šifra ob."
        UltraGridColumn95.Header.VisiblePosition = 2
        UltraGridColumn95.Width = 50
        UltraGridColumn96.Header.VisiblePosition = 3
        UltraGridColumn96.Hidden = True
        Appearance1.TextHAlignAsString = "Right"
        UltraGridColumn97.CellAppearance = Appearance1
        UltraGridColumn97.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
        UltraGridColumn97.Format = "#,##0.00"
        UltraGridColumn97.Header.Caption = "Obračunato"
        UltraGridColumn97.Header.VisiblePosition = 5
        UltraGridColumn97.Width = 80
        UltraGridColumn98.Header.VisiblePosition = 4
        UltraGridColumn98.Width = 200
        UltraGridColumn99.Header.VisiblePosition = 6
        UltraGridColumn99.Hidden = True
        UltraGridColumn100.Header.VisiblePosition = 7
        UltraGridColumn100.Hidden = True
        UltraGridColumn88.Header.VisiblePosition = 8
        UltraGridColumn88.Hidden = True
        UltraGridColumn88.Width = 200
        UltraGridColumn89.Header.VisiblePosition = 9
        UltraGridColumn89.Hidden = True
        UltraGridColumn89.Width = 200
        UltraGridColumn90.Header.VisiblePosition = 10
        UltraGridColumn90.Hidden = True
        UltraGridColumn90.Width = 200
        UltraGridColumn101.Header.VisiblePosition = 11
        UltraGridColumn101.Hidden = True
        UltraGridColumn102.Header.VisiblePosition = 12
        UltraGridColumn102.Hidden = True
        UltraGridColumn103.Header.VisiblePosition = 13
        UltraGridColumn103.Hidden = True
        UltraGridColumn104.Header.VisiblePosition = 15
        UltraGridColumn104.Hidden = True
        UltraGridColumn105.Format = "#,##0.00"
        UltraGridColumn105.Header.VisiblePosition = 16
        UltraGridColumn105.Width = 60
        UltraGridColumn106.Format = "#,##0.00"
        UltraGridColumn106.Header.VisiblePosition = 17
        UltraGridColumn106.Width = 53
        UltraGridColumn107.Header.VisiblePosition = 14
        UltraGridColumn107.Hidden = True
        UltraGridColumn108.Format = "#,##0.00"
        UltraGridColumn108.Header.VisiblePosition = 18
        UltraGridColumn108.Width = 62
        UltraGridColumn109.Header.Caption = "DOS - Broj rata otplaćeno"
        UltraGridColumn109.Header.VisiblePosition = 19
        UltraGridColumn110.Format = "#,##0.00"
        UltraGridColumn110.Header.Caption = "DOS - Iznos otplaćeno"
        UltraGridColumn110.Header.VisiblePosition = 21
        UltraGridColumn111.Format = "#,##0.00"
        UltraGridColumn111.Header.Caption = "Ukupni iznos kredita"
        UltraGridColumn111.Header.VisiblePosition = 23
        UltraGridColumn112.Header.VisiblePosition = 25
        UltraGridColumn112.Hidden = True
        UltraGridColumn113.Header.Caption = "DOS - Saldo kase uzajamne"
        UltraGridColumn113.Header.VisiblePosition = 27
        UltraGridColumn113.Hidden = True
        UltraGridColumn114.Header.VisiblePosition = 20
        UltraGridColumn114.Hidden = True
        UltraGridColumn115.Header.VisiblePosition = 22
        UltraGridColumn115.Hidden = True
        UltraGridColumn116.Header.VisiblePosition = 24
        UltraGridColumn116.Hidden = True
        UltraGridColumn117.Header.VisiblePosition = 26
        UltraGridColumn117.Hidden = True
        UltraGridColumn118.Header.VisiblePosition = 28
        UltraGridColumn118.Hidden = True
        UltraGridColumn119.Header.VisiblePosition = 29
        UltraGridColumn119.Hidden = True
        UltraGridColumn120.Format = "#,##0.00"
        UltraGridColumn120.Header.Caption = "Isplaćeno (kasa uzajamne)"
        UltraGridColumn120.Header.VisiblePosition = 30
        UltraGridColumn121.Format = "#,##0.00"
        UltraGridColumn121.Header.VisiblePosition = 31
        UltraGridBand9.Columns.AddRange(New Object() {UltraGridColumn92, UltraGridColumn93, UltraGridColumn95, UltraGridColumn96, UltraGridColumn97, UltraGridColumn98, UltraGridColumn99, UltraGridColumn100, UltraGridColumn88, UltraGridColumn89, UltraGridColumn90, UltraGridColumn101, UltraGridColumn102, UltraGridColumn103, UltraGridColumn104, UltraGridColumn105, UltraGridColumn106, UltraGridColumn107, UltraGridColumn108, UltraGridColumn109, UltraGridColumn110, UltraGridColumn111, UltraGridColumn112, UltraGridColumn113, UltraGridColumn114, UltraGridColumn115, UltraGridColumn116, UltraGridColumn117, UltraGridColumn118, UltraGridColumn119, UltraGridColumn120, UltraGridColumn121})
        Appearance80.FontData.BoldAsString = "True"
        Appearance80.FontData.Name = "Verdana"
        Appearance80.FontData.SizeInPoints = 8.0!
        Appearance80.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand9.Header.Appearance = Appearance80
        Appearance81.BackColor = System.Drawing.Color.MidnightBlue
        Appearance81.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand9.Override.HeaderAppearance = Appearance81
        Appearance82.BackColor = System.Drawing.Color.Lavender
        UltraGridBand9.Override.RowAlternateAppearance = Appearance82
        Appearance83.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand9.Override.RowAppearance = Appearance83
        Appearance84.BackColor = System.Drawing.Color.CadetBlue
        Appearance84.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand9.Override.SelectedRowAppearance = Appearance84
        Appearance85.TextHAlignAsString = "Right"
        SummarySettings13.Appearance = Appearance85
        SummarySettings13.DisplayFormat = "{0:#,##0.00}"
        SummarySettings13.GroupBySummaryValueAppearance = Appearance86
        SummarySettings13.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        UltraGridBand9.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings13})
        UltraGridBand9.SummaryFooterCaption = "Ukupno"
        Me.ugrdObustave.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.ugrdObustave.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance87.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance87.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance87.ThemedElementAlpha = Infragistics.Win.Alpha.[Transparent]
        Me.ugrdObustave.DisplayLayout.CaptionAppearance = Appearance87
        Appearance88.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance88.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance88.BorderColor = System.Drawing.SystemColors.Window
        Me.ugrdObustave.DisplayLayout.GroupByBox.Appearance = Appearance88
        Appearance89.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugrdObustave.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance89
        Me.ugrdObustave.DisplayLayout.MaxBandDepth = 1
        Me.ugrdObustave.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugrdObustave.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrdObustave.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrdObustave.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugrdObustave.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.ugrdObustave.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugrdObustave.Location = New System.Drawing.Point(0, 0)
        Me.ugrdObustave.Name = "ugrdObustave"
        Me.ugrdObustave.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
        Me.ugrdObustave.Size = New System.Drawing.Size(834, 178)
        Me.ugrdObustave.TabIndex = 2
        Me.ugrdObustave.TabStop = False
        Me.ugrdObustave.Text = "Obustave"
        Me.ugrdObustave.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        Me.ugrdObustave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dvObustave
        '
        Me.dvObustave.Table = Me.ObracunDataSet1.OBRACUN5
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.ubtnOlaksiceResetiraj)
        Me.UltraTabPageControl9.Controls.Add(Me.ugrdOlaksice)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(834, 180)
        '
        'ubtnOlaksiceResetiraj
        '
        Me.ubtnOlaksiceResetiraj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance90.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance90.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance90.FontData.UnderlineAsString = "True"
        Appearance90.ForeColor = System.Drawing.Color.Black
        Appearance90.Image = resources.GetObject("Appearance69.Image")
        Appearance90.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.ubtnOlaksiceResetiraj.Appearance = Appearance90
        Me.ubtnOlaksiceResetiraj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ubtnOlaksiceResetiraj.ImageSize = New System.Drawing.Size(17, 15)
        Me.ubtnOlaksiceResetiraj.Location = New System.Drawing.Point(810, 1)
        Me.ubtnOlaksiceResetiraj.Name = "ubtnOlaksiceResetiraj"
        Me.ubtnOlaksiceResetiraj.ShowFocusRect = False
        Me.ubtnOlaksiceResetiraj.Size = New System.Drawing.Size(24, 18)
        Me.ubtnOlaksiceResetiraj.TabIndex = 213
        Me.ubtnOlaksiceResetiraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ugrdOlaksice
        '
        Me.ugrdOlaksice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))), System.Windows.Forms.AnchorStyles)
        Me.ugrdOlaksice.DataSource = Me.dvOlaksice
        Appearance91.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance91.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance91.TextHAlignAsString = "Left"
        Me.ugrdOlaksice.DisplayLayout.Appearance = Appearance91
        UltraGridColumn122.Header.VisiblePosition = 0
        UltraGridColumn122.Hidden = True
        UltraGridColumn123.Header.VisiblePosition = 1
        UltraGridColumn123.Hidden = True
        Appearance92.TextHAlignAsString = "Right"
        UltraGridColumn124.CellAppearance = Appearance92
        UltraGridColumn124.Header.Caption = "Šifra ol."
        UltraGridColumn124.Header.VisiblePosition = 2
        UltraGridColumn124.Width = 50
        UltraGridColumn125.Header.VisiblePosition = 3
        UltraGridColumn125.Width = 200
        UltraGridColumn126.Header.VisiblePosition = 4
        UltraGridColumn126.Hidden = True
        UltraGridColumn127.Header.VisiblePosition = 5
        UltraGridColumn127.Hidden = True
        UltraGridColumn128.Header.VisiblePosition = 6
        UltraGridColumn128.Hidden = True
        UltraGridColumn129.Header.VisiblePosition = 7
        UltraGridColumn129.Hidden = True
        UltraGridColumn129.Width = 80
        UltraGridColumn130.Header.VisiblePosition = 8
        UltraGridColumn130.Hidden = True
        UltraGridColumn131.Header.VisiblePosition = 9
        UltraGridColumn131.Hidden = True
        UltraGridColumn132.Header.VisiblePosition = 10
        UltraGridColumn132.Hidden = True
        UltraGridColumn133.Header.VisiblePosition = 12
        UltraGridColumn133.Hidden = True
        UltraGridColumn134.Header.VisiblePosition = 13
        UltraGridColumn134.Hidden = True
        UltraGridColumn85.Header.Caption = "Primatelj (1)"
        UltraGridColumn85.Header.VisiblePosition = 16
        UltraGridColumn85.Width = 200
        UltraGridColumn86.Header.Caption = "Primatelj (2)"
        UltraGridColumn86.Header.VisiblePosition = 17
        UltraGridColumn86.Width = 200
        UltraGridColumn87.Header.Caption = "Primatelj (3)"
        UltraGridColumn87.Header.VisiblePosition = 18
        UltraGridColumn87.Width = 200
        UltraGridColumn135.Header.Caption = "Šifra opisa plaćanja"
        UltraGridColumn135.Header.VisiblePosition = 19
        UltraGridColumn135.Width = 88
        UltraGridColumn136.Header.VisiblePosition = 20
        UltraGridColumn136.Width = 200
        Appearance10.TextHAlignAsString = "Right"
        UltraGridColumn137.CellAppearance = Appearance10
        UltraGridColumn137.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
        UltraGridColumn137.Format = "#,##0.00"
        UltraGridColumn137.Header.Caption = "Iznos"
        UltraGridColumn137.Header.VisiblePosition = 15
        UltraGridColumn137.Width = 80
        UltraGridColumn91.Header.VisiblePosition = 11
        UltraGridColumn91.Hidden = True
        UltraGridColumn138.Header.VisiblePosition = 21
        UltraGridColumn138.Hidden = True
        UltraGridColumn139.Header.Caption = "Tip olakšice"
        UltraGridColumn139.Header.VisiblePosition = 14
        UltraGridColumn139.Width = 100
        UltraGridBand10.Columns.AddRange(New Object() {UltraGridColumn122, UltraGridColumn123, UltraGridColumn124, UltraGridColumn125, UltraGridColumn126, UltraGridColumn127, UltraGridColumn128, UltraGridColumn129, UltraGridColumn130, UltraGridColumn131, UltraGridColumn132, UltraGridColumn133, UltraGridColumn134, UltraGridColumn85, UltraGridColumn86, UltraGridColumn87, UltraGridColumn135, UltraGridColumn136, UltraGridColumn137, UltraGridColumn91, UltraGridColumn138, UltraGridColumn139})
        Appearance93.FontData.BoldAsString = "True"
        Appearance93.FontData.Name = "Verdana"
        Appearance93.FontData.SizeInPoints = 8.0!
        Appearance93.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand10.Header.Appearance = Appearance93
        Appearance94.BackColor = System.Drawing.Color.MidnightBlue
        Appearance94.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand10.Override.HeaderAppearance = Appearance94
        Appearance95.BackColor = System.Drawing.Color.Lavender
        UltraGridBand10.Override.RowAlternateAppearance = Appearance95
        Appearance96.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand10.Override.RowAppearance = Appearance96
        Appearance97.BackColor = System.Drawing.Color.CadetBlue
        Appearance97.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand10.Override.SelectedRowAppearance = Appearance97
        Appearance98.TextHAlignAsString = "Right"
        SummarySettings14.Appearance = Appearance98
        SummarySettings14.DisplayFormat = "{0:#,##0.00}"
        SummarySettings14.GroupBySummaryValueAppearance = Appearance99
        SummarySettings14.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        UltraGridBand10.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings14})
        UltraGridBand10.SummaryFooterCaption = "Ukupno"
        Me.ugrdOlaksice.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
        Me.ugrdOlaksice.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance100.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance100.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance100.ThemedElementAlpha = Infragistics.Win.Alpha.[Transparent]
        Me.ugrdOlaksice.DisplayLayout.CaptionAppearance = Appearance100
        Appearance101.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance101.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance101.BorderColor = System.Drawing.SystemColors.Window
        Me.ugrdOlaksice.DisplayLayout.GroupByBox.Appearance = Appearance101
        Appearance102.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugrdOlaksice.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance102
        Me.ugrdOlaksice.DisplayLayout.MaxBandDepth = 1
        Me.ugrdOlaksice.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugrdOlaksice.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.ugrdOlaksice.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugrdOlaksice.Location = New System.Drawing.Point(0, 0)
        Me.ugrdOlaksice.Name = "ugrdOlaksice"
        Me.ugrdOlaksice.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
        Me.ugrdOlaksice.Size = New System.Drawing.Size(834, 180)
        Me.ugrdOlaksice.TabIndex = 1
        Me.ugrdOlaksice.TabStop = False
        Me.ugrdOlaksice.Text = "Osiguranja-Olakšice"
        Me.ugrdOlaksice.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        Me.ugrdOlaksice.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dvOlaksice
        '
        Me.dvOlaksice.Table = Me.ObracunDataSet1.OBRACUN6
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.GroupBox9)
        Me.UltraTabPageControl3.Controls.Add(Me.GroupBox8)
        Me.UltraTabPageControl3.Controls.Add(Me.GroupBox7)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(834, 180)
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.chkVolonterskiRadRadnik)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox9.Location = New System.Drawing.Point(192, 72)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(642, 56)
        Me.GroupBox9.TabIndex = 6
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Volonterski rad"
        Me.GroupBox9.Visible = False
        '
        'chkVolonterskiRadRadnik
        '
        Me.chkVolonterskiRadRadnik.Enabled = False
        Me.chkVolonterskiRadRadnik.Location = New System.Drawing.Point(8, 24)
        Me.chkVolonterskiRadRadnik.Name = "chkVolonterskiRadRadnik"
        Me.chkVolonterskiRadRadnik.Size = New System.Drawing.Size(168, 24)
        Me.chkVolonterskiRadRadnik.TabIndex = 0
        Me.chkVolonterskiRadRadnik.Text = "Volonterski rad"
        Me.chkVolonterskiRadRadnik.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.zasticeniIznosText)
        Me.GroupBox8.Controls.Add(Me.Label36)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox8.Location = New System.Drawing.Point(192, 0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(642, 72)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Isplata na zasticeni račun"
        '
        'zasticeniIznosText
        '
        Me.zasticeniIznosText.Location = New System.Drawing.Point(16, 40)
        Me.zasticeniIznosText.Name = "zasticeniIznosText"
        Me.zasticeniIznosText.Size = New System.Drawing.Size(160, 20)
        Me.zasticeniIznosText.TabIndex = 1
        Me.zasticeniIznosText.Text = "0,00"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(16, 24)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(168, 16)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Iznos isplate na zaštićeni račun"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ZavrsetakPeriodaDateTimePicker)
        Me.GroupBox7.Controls.Add(Me.PocetakPeriodaDateTimePicker)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox7.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(192, 180)
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Radni period"
        '
        'ZavrsetakPeriodaDateTimePicker
        '
        Me.ZavrsetakPeriodaDateTimePicker.Location = New System.Drawing.Point(56, 88)
        Me.ZavrsetakPeriodaDateTimePicker.Name = "ZavrsetakPeriodaDateTimePicker"
        Me.ZavrsetakPeriodaDateTimePicker.Size = New System.Drawing.Size(112, 20)
        Me.ZavrsetakPeriodaDateTimePicker.TabIndex = 3
        '
        'PocetakPeriodaDateTimePicker
        '
        Me.PocetakPeriodaDateTimePicker.Location = New System.Drawing.Point(56, 40)
        Me.PocetakPeriodaDateTimePicker.Name = "PocetakPeriodaDateTimePicker"
        Me.PocetakPeriodaDateTimePicker.Size = New System.Drawing.Size(112, 20)
        Me.PocetakPeriodaDateTimePicker.TabIndex = 2
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(16, 72)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(152, 16)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Kraj radnog perioda"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(16, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(160, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Početak radnog perioda"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.GroupBox6)
        Me.UltraTabPageControl4.Controls.Add(Me.GroupBox5)
        Me.UltraTabPageControl4.Controls.Add(Me.GroupBox4)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(834, 180)
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.opcinaLabel)
        Me.GroupBox6.Controls.Add(Me.unesiIspravkeButton)
        Me.GroupBox6.Controls.Add(Me.ispravakNetoText)
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.Controls.Add(Me.ispravakPrirezText)
        Me.GroupBox6.Controls.Add(Me.ispravakPorezText)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.opcinaTotalPrirezText)
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.GroupBox6.Controls.Add(Me.opcinaTotalText)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Controls.Add(Me.allowAddChk)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Location = New System.Drawing.Point(0, 120)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(834, 60)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Izmjene na temelju sredstava općine"
        '
        'opcinaLabel
        '
        Me.opcinaLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.opcinaLabel.Location = New System.Drawing.Point(56, 16)
        Me.opcinaLabel.Name = "opcinaLabel"
        Me.opcinaLabel.Size = New System.Drawing.Size(112, 16)
        Me.opcinaLabel.TabIndex = 19
        Me.opcinaLabel.Text = "0"
        '
        'unesiIspravkeButton
        '
        Me.unesiIspravkeButton.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.unesiIspravkeButton.Location = New System.Drawing.Point(8, 32)
        Me.unesiIspravkeButton.Name = "unesiIspravkeButton"
        Me.unesiIspravkeButton.Size = New System.Drawing.Size(168, 24)
        Me.unesiIspravkeButton.TabIndex = 18
        Me.unesiIspravkeButton.Text = "Unesi ispravke u obračun"
        '
        'ispravakNetoText
        '
        Me.ispravakNetoText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.ispravakNetoText.Location = New System.Drawing.Point(728, 32)
        Me.ispravakNetoText.Name = "ispravakNetoText"
        Me.ispravakNetoText.ReadOnly = True
        Me.ispravakNetoText.TabIndex = 17
        Me.ispravakNetoText.Text = ""
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(456, 32)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(88, 16)
        Me.Label32.TabIndex = 16
        Me.Label32.Text = "Ispravak"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ispravakPrirezText
        '
        Me.ispravakPrirezText.Location = New System.Drawing.Point(632, 32)
        Me.ispravakPrirezText.Name = "ispravakPrirezText"
        Me.ispravakPrirezText.Size = New System.Drawing.Size(72, 20)
        Me.ispravakPrirezText.TabIndex = 15
        Me.ispravakPrirezText.Text = ""
        '
        'ispravakPorezText
        '
        Me.ispravakPorezText.Location = New System.Drawing.Point(552, 32)
        Me.ispravakPorezText.Name = "ispravakPorezText"
        Me.ispravakPorezText.Size = New System.Drawing.Size(72, 20)
        Me.ispravakPorezText.TabIndex = 14
        Me.ispravakPorezText.Text = ""
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(312, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(112, 16)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Ukupni prirez općine"
        '
        'opcinaTotalPrirezText
        '
        Me.opcinaTotalPrirezText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.opcinaTotalPrirezText.Location = New System.Drawing.Point(312, 32)
        Me.opcinaTotalPrirezText.Name = "opcinaTotalPrirezText"
        Me.opcinaTotalPrirezText.ReadOnly = True
        Me.opcinaTotalPrirezText.Size = New System.Drawing.Size(112, 20)
        Me.opcinaTotalPrirezText.TabIndex = 2
        Me.opcinaTotalPrirezText.Text = ""
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(192, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(112, 16)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Ukupni porez općine"
        '
        'opcinaTotalText
        '
        Me.opcinaTotalText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.opcinaTotalText.Location = New System.Drawing.Point(192, 32)
        Me.opcinaTotalText.Name = "opcinaTotalText"
        Me.opcinaTotalText.ReadOnly = True
        Me.opcinaTotalText.Size = New System.Drawing.Size(112, 20)
        Me.opcinaTotalText.TabIndex = 0
        Me.opcinaTotalText.Text = ""
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(8, 16)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(40, 16)
        Me.Label33.TabIndex = 15
        Me.Label33.Text = "Općina:"
        '
        'allowAddChk
        '
        Me.allowAddChk.Location = New System.Drawing.Point(552, 16)
        Me.allowAddChk.Name = "allowAddChk"
        Me.allowAddChk.Size = New System.Drawing.Size(144, 16)
        Me.allowAddChk.TabIndex = 23
        Me.allowAddChk.Text = "Dozvoli doplatu poreza"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.obracunPorezaWarningPanel)
        Me.GroupBox5.Controls.Add(Me.cancelButtonBtn)
        Me.GroupBox5.Controls.Add(Me.mjeseciLabel)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.yearObracunOsnovicaText)
        Me.GroupBox5.Controls.Add(Me.yearObracunOlaksiceText)
        Me.GroupBox5.Controls.Add(Me.yearObracunNetoText)
        Me.GroupBox5.Controls.Add(Me.yearObracunPrirezText)
        Me.GroupBox5.Controls.Add(Me.yearObracunPorezText)
        Me.GroupBox5.Controls.Add(Me.yearObracunOdbitakText)
        Me.GroupBox5.Controls.Add(Me.unesiUObracunButton)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.yearDiffNetoText)
        Me.GroupBox5.Controls.Add(Me.yearDiffPrirezText)
        Me.GroupBox5.Controls.Add(Me.yearDiffPorezText)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(0, 56)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(834, 64)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Godišnje obračunato"
        '
        'obracunPorezaWarningPanel
        '
        Me.obracunPorezaWarningPanel.BackColor = System.Drawing.SystemColors.Control
        Me.obracunPorezaWarningPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.obracunPorezaWarningPanel.Controls.Add(Me.forceButton)
        Me.obracunPorezaWarningPanel.Controls.Add(Me.Label34)
        Me.obracunPorezaWarningPanel.Location = New System.Drawing.Point(216, 16)
        Me.obracunPorezaWarningPanel.Name = "obracunPorezaWarningPanel"
        Me.obracunPorezaWarningPanel.Size = New System.Drawing.Size(488, 40)
        Me.obracunPorezaWarningPanel.TabIndex = 14
        '
        'forceButton
        '
        Me.forceButton.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.forceButton.Location = New System.Drawing.Point(368, 8)
        Me.forceButton.Name = "forceButton"
        Me.forceButton.Size = New System.Drawing.Size(112, 24)
        Me.forceButton.TabIndex = 1
        Me.forceButton.Text = "Forsiraj obračun"
        Me.forceButton.Visible = False
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label34.Location = New System.Drawing.Point(0, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(488, 38)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Zaposlenik nije radio svih 12 mjeseci u godini, te mu nije omogućena izrada godiš" & _
        "njeg obračuna poreza. "
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cancelButtonBtn
        '
        Me.cancelButtonBtn.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.cancelButtonBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cancelButtonBtn.Location = New System.Drawing.Point(184, 40)
        Me.cancelButtonBtn.Name = "cancelButtonBtn"
        Me.cancelButtonBtn.Size = New System.Drawing.Size(136, 16)
        Me.cancelButtonBtn.TabIndex = 22
        Me.cancelButtonBtn.Text = "Poništi izmjene"
        '
        'mjeseciLabel
        '
        Me.mjeseciLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mjeseciLabel.Location = New System.Drawing.Point(88, 16)
        Me.mjeseciLabel.Name = "mjeseciLabel"
        Me.mjeseciLabel.Size = New System.Drawing.Size(80, 16)
        Me.mjeseciLabel.TabIndex = 21
        Me.mjeseciLabel.Text = "0"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(8, 16)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(80, 16)
        Me.Label35.TabIndex = 20
        Me.Label35.Text = "Radio mjeseci:"
        '
        'yearObracunOsnovicaText
        '
        Me.yearObracunOsnovicaText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.yearObracunOsnovicaText.Location = New System.Drawing.Point(448, 16)
        Me.yearObracunOsnovicaText.Name = "yearObracunOsnovicaText"
        Me.yearObracunOsnovicaText.ReadOnly = True
        Me.yearObracunOsnovicaText.TabIndex = 13
        Me.yearObracunOsnovicaText.Text = ""
        '
        'yearObracunOlaksiceText
        '
        Me.yearObracunOlaksiceText.Location = New System.Drawing.Point(320, 16)
        Me.yearObracunOlaksiceText.Name = "yearObracunOlaksiceText"
        Me.yearObracunOlaksiceText.TabIndex = 11
        Me.yearObracunOlaksiceText.Text = ""
        '
        'yearObracunNetoText
        '
        Me.yearObracunNetoText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.yearObracunNetoText.Location = New System.Drawing.Point(728, 16)
        Me.yearObracunNetoText.Name = "yearObracunNetoText"
        Me.yearObracunNetoText.ReadOnly = True
        Me.yearObracunNetoText.TabIndex = 9
        Me.yearObracunNetoText.Text = ""
        '
        'yearObracunPrirezText
        '
        Me.yearObracunPrirezText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.yearObracunPrirezText.Location = New System.Drawing.Point(632, 16)
        Me.yearObracunPrirezText.Name = "yearObracunPrirezText"
        Me.yearObracunPrirezText.ReadOnly = True
        Me.yearObracunPrirezText.Size = New System.Drawing.Size(72, 20)
        Me.yearObracunPrirezText.TabIndex = 7
        Me.yearObracunPrirezText.Text = ""
        '
        'yearObracunPorezText
        '
        Me.yearObracunPorezText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.yearObracunPorezText.Location = New System.Drawing.Point(552, 16)
        Me.yearObracunPorezText.Name = "yearObracunPorezText"
        Me.yearObracunPorezText.ReadOnly = True
        Me.yearObracunPorezText.Size = New System.Drawing.Size(72, 20)
    End Sub

End Class
