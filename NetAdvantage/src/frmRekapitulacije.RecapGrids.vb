Partial Public Class frmRekapitulacije

    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("POREZ", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNATO")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRA")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POREZ")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STOPA")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OSNOVICA")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPCINESTANOVANJA")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOPCINE")
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DOPRINOS", -1)
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOS")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRA")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VRSTA")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DOPIRNOS")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OSNOVICA")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("POSTOTNE", -1)
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNATO")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOBUSTAVA")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBUSTAVA")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA1")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA2")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAK")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OLAKSICE", -1)
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOLAKSICE")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNATAOLAKSICA")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSPOREZNOPRIZNATEOLAKSICE")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOLAKSICE")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOLAKSICA1")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOLAKSICA2")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVGRUPEOLAKSICA")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSOLAKSICE")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPOLAKSICE")
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTIPOLAKSICE")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POZIVNABROJZADISKETU")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("ISPLATE", -1)
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TEKUCI")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIBANKE")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNBANKE")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBANKE")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE1")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE2")
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UKUPNOZAISPLATU", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZBIRNINETO")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("BRUTO", -1)
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SATI")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOS")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVELEMENT")
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTAELEMENT")
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTAELEMENTA")
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("NETO", -1)
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SATI")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOS")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVELEMENT")
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTAELEMENT")
        Dim UltraGridColumn65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTAELEMENTA")
        Dim UltraGridColumn66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'S_OD_REKAP_ISPLATA
        '
        Me.S_OD_REKAP_ISPLATA.CommandType = System.Data.CommandType.StoredProcedure
        Me.S_OD_REKAP_ISPLATA.Parameters.AddRange(New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.VarChar, 11)})
        '
        'UltraGrid6
        '
        Me.UltraGrid6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid6.DataMember = "POREZ"
        Me.UltraGrid6.DataSource = Me.DsTotaliUstanove1
        Appearance18.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance18.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance18.TextHAlignAsString = "Left"
        Me.UltraGrid6.DisplayLayout.Appearance = Appearance18
        UltraGridColumn1.Header.Caption = "Obračunato"
        UltraGridColumn1.Header.VisiblePosition = 4
        UltraGridColumn1.MaskInput = "{LOC}n,nnn,nnn.nn"
        UltraGridColumn1.Width = 139
        UltraGridColumn2.Header.VisiblePosition = 6
        UltraGridColumn2.Hidden = True
        UltraGridColumn3.Header.Caption = "Porez"
        UltraGridColumn3.Header.VisiblePosition = 5
        UltraGridColumn3.Hidden = True
        UltraGridColumn3.MaskInput = "{LOC}n,nnn,nnn.nn"
        UltraGridColumn4.Header.Caption = "Stopa"
        UltraGridColumn4.Header.VisiblePosition = 2
        UltraGridColumn4.MaskInput = "{LOC}n,nnn,nnn.nn"
        UltraGridColumn5.Header.Caption = "Osnovica"
        UltraGridColumn5.Header.VisiblePosition = 3
        UltraGridColumn5.MaskInput = "{LOC}n,nnn,nnn.nn"
        UltraGridColumn5.Width = 126
        UltraGridColumn6.Header.Caption = "Šif.općine"
        UltraGridColumn6.Header.VisiblePosition = 0
        UltraGridColumn6.Width = 71
        UltraGridColumn7.Header.Caption = "Naziv općine"
        UltraGridColumn7.Header.VisiblePosition = 1
        UltraGridColumn7.Width = 171
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7})
        Appearance58.FontData.BoldAsString = "True"
        Appearance58.FontData.Name = "Verdana"
        Appearance58.FontData.SizeInPoints = 8.0!
        Appearance58.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Header.Appearance = Appearance58
        Appearance19.BackColor = System.Drawing.Color.MidnightBlue
        Appearance19.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.HeaderAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.Lavender
        UltraGridBand1.Override.RowAlternateAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand1.Override.RowAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.CadetBlue
        Appearance22.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.SelectedRowAppearance = Appearance22
        Me.UltraGrid6.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid6.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance23.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance23.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance23.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid6.DisplayLayout.CaptionAppearance = Appearance23
        Me.UltraGrid6.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid6.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid6.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid6.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid6.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid6.Name = "UltraGrid6"
        Me.UltraGrid6.Size = New System.Drawing.Size(690, 461)
        Me.UltraGrid6.TabIndex = 1
        Me.UltraGrid6.Text = "Porezi"
        Me.UltraGrid6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DsTotaliUstanove1
        '
        Me.DsTotaliUstanove1.DataSetName = "dsTotaliUstanove"
        Me.DsTotaliUstanove1.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'UltraGrid4
        '
        Me.UltraGrid4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid4.DataMember = "DOPRINOS"
        Me.UltraGrid4.DataSource = Me.DsTotaliUstanove1
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance3.TextHAlignAsString = "Left"
        Me.UltraGrid4.DisplayLayout.Appearance = Appearance3
        UltraGridColumn8.Header.Caption = "Iznos"
        UltraGridColumn8.Header.VisiblePosition = 3
        UltraGridColumn8.MaskInput = "{LOC}n,nnn,nnn.nn"
        UltraGridColumn9.Header.VisiblePosition = 4
        UltraGridColumn9.Hidden = True
        UltraGridColumn10.Header.Caption = "Vrsta"
        UltraGridColumn10.Header.VisiblePosition = 0
        UltraGridColumn10.Width = 138
        UltraGridColumn11.Header.Caption = "Doprinos"
        UltraGridColumn11.Header.VisiblePosition = 1
        UltraGridColumn11.Width = 167
        UltraGridColumn12.Header.Caption = "Osnovica"
        UltraGridColumn12.Header.VisiblePosition = 2
        UltraGridColumn12.Hidden = True
        UltraGridColumn12.MaskInput = "{LOC}n,nnn,nnn.nn"
        UltraGridColumn12.Width = 129
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12})
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Verdana"
        Appearance4.FontData.SizeInPoints = 8.0!
        Appearance4.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Header.Appearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.MidnightBlue
        Appearance5.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Override.HeaderAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.Lavender
        UltraGridBand2.Override.RowAlternateAppearance = Appearance6
        Appearance7.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand2.Override.RowAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.CadetBlue
        Appearance8.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Override.SelectedRowAppearance = Appearance8
        Me.UltraGrid4.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.UltraGrid4.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance9.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance9.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance9.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid4.DisplayLayout.CaptionAppearance = Appearance9
        Me.UltraGrid4.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid4.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid4.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid4.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid4.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid4.Name = "UltraGrid4"
        Me.UltraGrid4.Size = New System.Drawing.Size(690, 461)
        Me.UltraGrid4.TabIndex = 0
        Me.UltraGrid4.Text = "Doprinosi"
        Me.UltraGrid4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid9
        '
        Me.UltraGrid9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid9.DataMember = "POSTOTNE"
        Me.UltraGrid9.DataSource = Me.DsTotaliUstanove1
        Appearance24.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance24.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance24.TextHAlignAsString = "Left"
        Me.UltraGrid9.DisplayLayout.Appearance = Appearance24
        UltraGridColumn13.Header.Caption = "Obračunato"
        UltraGridColumn13.Header.VisiblePosition = 2
        UltraGridColumn13.MaskInput = "{LOC} n,nnn,nnn.nn"
        UltraGridColumn14.Header.Caption = "Obustava"
        UltraGridColumn14.Header.VisiblePosition = 0
        UltraGridColumn15.Header.VisiblePosition = 5
        UltraGridColumn15.Hidden = True
        UltraGridColumn16.Header.VisiblePosition = 6
        UltraGridColumn16.Hidden = True
        UltraGridColumn17.Header.VisiblePosition = 7
        UltraGridColumn17.Hidden = True
        UltraGridColumn18.Header.Caption = "Postotak"
        UltraGridColumn18.Header.VisiblePosition = 1
        UltraGridColumn18.MaskInput = "{LOC} n,nnn,nnn.nn"
        UltraGridColumn19.Header.Caption = "Prezime"
        UltraGridColumn19.Header.VisiblePosition = 3
        UltraGridColumn20.Header.Caption = "Ime"
        UltraGridColumn20.Header.VisiblePosition = 4
        UltraGridColumn21.Header.VisiblePosition = 8
        UltraGridColumn21.Hidden = True
        UltraGridColumn22.Header.VisiblePosition = 9
        UltraGridColumn22.Hidden = True
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22})
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.FontData.Name = "Verdana"
        Appearance25.FontData.SizeInPoints = 8.0!
        Appearance25.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand3.Header.Appearance = Appearance25
        Appearance26.BackColor = System.Drawing.Color.MidnightBlue
        Appearance26.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand3.Override.HeaderAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.Color.Lavender
        UltraGridBand3.Override.RowAlternateAppearance = Appearance27
        Appearance28.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand3.Override.RowAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.Color.CadetBlue
        Appearance29.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand3.Override.SelectedRowAppearance = Appearance29
        Me.UltraGrid9.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.UltraGrid9.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance30.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance30.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance30.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid9.DisplayLayout.CaptionAppearance = Appearance30
        Me.UltraGrid9.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid9.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid9.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid9.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid9.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid9.Name = "UltraGrid9"
        Me.UltraGrid9.Size = New System.Drawing.Size(690, 461)
        Me.UltraGrid9.TabIndex = 2
        Me.UltraGrid9.Text = "Postotne obustave"
        Me.UltraGrid9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid7
        '
        Me.UltraGrid7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid7.DataMember = "OLAKSICE"
        Me.UltraGrid7.DataSource = Me.DsTotaliUstanove1
        Appearance31.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance31.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance31.TextHAlignAsString = "Left"
        Me.UltraGrid7.DisplayLayout.Appearance = Appearance31
        Appearance32.TextHAlignAsString = "Right"
        UltraGridColumn23.CellAppearance = Appearance32
        UltraGridColumn23.Format = "#0"
        UltraGridColumn23.Header.Caption = "Šifra"
        UltraGridColumn23.Header.VisiblePosition = 0
        UltraGridColumn23.Width = 80
        Appearance33.TextHAlignAsString = "Right"
        UltraGridColumn24.CellAppearance = Appearance33
        UltraGridColumn24.Format = "#,##0.00"
        UltraGridColumn24.Header.Caption = "Obustavljeni iznos"
        UltraGridColumn24.Header.VisiblePosition = 6
        Appearance34.TextHAlignAsString = "Right"
        UltraGridColumn25.CellAppearance = Appearance34
        UltraGridColumn25.Format = "#,##0.00"
        UltraGridColumn25.Header.Caption = "Porezno priznati iznos"
        UltraGridColumn25.Header.VisiblePosition = 7
        UltraGridColumn25.Width = 120
        UltraGridColumn26.Header.Caption = "Naziv olakšice"
        UltraGridColumn26.Header.VisiblePosition = 2
        UltraGridColumn26.Width = 250
        UltraGridColumn27.Header.VisiblePosition = 8
        UltraGridColumn27.Hidden = True
        UltraGridColumn28.Header.VisiblePosition = 9
        UltraGridColumn28.Hidden = True
        UltraGridColumn29.Header.VisiblePosition = 10
        UltraGridColumn29.Hidden = True
        UltraGridColumn30.Header.Caption = "Prezime"
        UltraGridColumn30.Header.VisiblePosition = 3
        UltraGridColumn30.Width = 150
        UltraGridColumn31.Header.Caption = "Ime"
        UltraGridColumn31.Header.VisiblePosition = 4
        UltraGridColumn31.Width = 150
        UltraGridColumn32.Header.VisiblePosition = 5
        UltraGridColumn32.Width = 110
        UltraGridColumn33.Header.VisiblePosition = 11
        UltraGridColumn33.Hidden = True
        UltraGridColumn34.Format = "#,##0.00"
        UltraGridColumn34.Header.VisiblePosition = 12
        UltraGridColumn34.Hidden = True
        UltraGridColumn35.Header.VisiblePosition = 13
        UltraGridColumn35.Hidden = True
        UltraGridColumn36.Header.Caption = "Tip olakšice"
        UltraGridColumn36.Header.VisiblePosition = 1
        UltraGridColumn36.Width = 120
        UltraGridColumn37.Header.VisiblePosition = 14
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37})
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.FontData.Name = "Verdana"
        Appearance35.FontData.SizeInPoints = 8.0!
        Appearance35.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand4.Header.Appearance = Appearance35
        Appearance36.BackColor = System.Drawing.Color.MidnightBlue
        Appearance36.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand4.Override.HeaderAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.Color.Lavender
        UltraGridBand4.Override.RowAlternateAppearance = Appearance37
        Appearance38.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand4.Override.RowAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.Color.CadetBlue
        Appearance39.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand4.Override.SelectedRowAppearance = Appearance39
        Me.UltraGrid7.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.UltraGrid7.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance40.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance40.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance40.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid7.DisplayLayout.CaptionAppearance = Appearance40
        Me.UltraGrid7.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid7.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid7.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid7.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid7.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid7.Name = "UltraGrid7"
        Me.UltraGrid7.Size = New System.Drawing.Size(690, 461)
        Me.UltraGrid7.TabIndex = 0
        Me.UltraGrid7.Text = "Olakšice"
        Me.UltraGrid7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid5
        '
        Me.UltraGrid5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid5.DataMember = "ISPLATE"
        Me.UltraGrid5.DataSource = Me.DsTotaliUstanove1
        Appearance41.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance41.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance41.TextHAlignAsString = "Left"
        Me.UltraGrid5.DisplayLayout.Appearance = Appearance41
        UltraGridColumn38.Header.VisiblePosition = 3
        UltraGridColumn38.Hidden = True
        UltraGridColumn39.Header.Caption = "Prezime"
        UltraGridColumn39.Header.VisiblePosition = 0
        UltraGridColumn39.Width = 133
        UltraGridColumn40.Header.Caption = "Ime"
        UltraGridColumn40.Header.VisiblePosition = 1
        UltraGridColumn41.Header.VisiblePosition = 7
        UltraGridColumn41.Hidden = True
        UltraGridColumn42.Header.Caption = "Tekući"
        UltraGridColumn42.Header.VisiblePosition = 2
        UltraGridColumn43.Header.Caption = "VBDI banke"
        UltraGridColumn43.Header.VisiblePosition = 4
        UltraGridColumn44.Header.Caption = "ŽRN banke"
        UltraGridColumn44.Header.VisiblePosition = 5
        UltraGridColumn45.Header.VisiblePosition = 8
        UltraGridColumn45.Hidden = True
        UltraGridColumn46.Header.VisiblePosition = 9
        UltraGridColumn46.Hidden = True
        UltraGridColumn47.Header.VisiblePosition = 10
        UltraGridColumn47.Hidden = True
        UltraGridColumn48.Header.Caption = "Ukupno za isplatu"
        UltraGridColumn48.Header.VisiblePosition = 6
        UltraGridColumn48.MaskInput = "{LOC} n,nnn,nnn.nn"
        UltraGridColumn49.Header.VisiblePosition = 11
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49})
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.FontData.Name = "Verdana"
        Appearance42.FontData.SizeInPoints = 8.0!
        Appearance42.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand5.Header.Appearance = Appearance42
        Appearance43.BackColor = System.Drawing.Color.MidnightBlue
        Appearance43.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand5.Override.HeaderAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.Color.Lavender
        UltraGridBand5.Override.RowAlternateAppearance = Appearance44
        Appearance45.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand5.Override.RowAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.Color.CadetBlue
        Appearance46.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand5.Override.SelectedRowAppearance = Appearance46
        Me.UltraGrid5.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.UltraGrid5.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance47.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance47.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance47.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid5.DisplayLayout.CaptionAppearance = Appearance47
        Me.UltraGrid5.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid5.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid5.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid5.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid5.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid5.Name = "UltraGrid5"
        Me.UltraGrid5.Size = New System.Drawing.Size(690, 461)
        Me.UltraGrid5.TabIndex = 1
        Me.UltraGrid5.Text = "Isplata"
        Me.UltraGrid5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid1.DataMember = "BRUTO"
        Me.UltraGrid1.DataSource = Me.DsTotaliUstanove1
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance1.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
        Appearance2.TextHAlignAsString = "Right"
        UltraGridColumn50.CellAppearance = Appearance2
        UltraGridColumn50.Header.Caption = "Sati"
        UltraGridColumn50.Header.VisiblePosition = 3
        UltraGridColumn50.MaskInput = "{LOC}n,nnn,nnn.nn"
        UltraGridColumn50.Width = 120
        Appearance14.TextHAlignAsString = "Right"
        UltraGridColumn51.CellAppearance = Appearance14
        UltraGridColumn51.Header.Caption = "Iznos"
        UltraGridColumn51.Header.VisiblePosition = 4
        UltraGridColumn51.MaskInput = "{LOC}n,nnn,nnn.nn"
        UltraGridColumn51.Width = 120
        UltraGridColumn52.Header.Caption = "Element"
        UltraGridColumn52.Header.VisiblePosition = 0
        UltraGridColumn52.Width = 250
        UltraGridColumn53.Header.Caption = "Prezime"
        UltraGridColumn53.Header.VisiblePosition = 1
        UltraGridColumn53.Width = 150
        UltraGridColumn54.Header.Caption = "Ime"
        UltraGridColumn54.Header.VisiblePosition = 2
        UltraGridColumn54.Width = 150
        UltraGridColumn55.Header.VisiblePosition = 5
        UltraGridColumn55.Hidden = True
        UltraGridColumn56.Header.VisiblePosition = 6
        UltraGridColumn56.Hidden = True
        UltraGridColumn57.Header.VisiblePosition = 7
        UltraGridColumn57.Hidden = True
        UltraGridColumn58.Header.VisiblePosition = 8
        UltraGridColumn58.Hidden = True
        UltraGridBand6.Columns.AddRange(New Object() {UltraGridColumn50, UltraGridColumn51, UltraGridColumn52, UltraGridColumn53, UltraGridColumn54, UltraGridColumn55, UltraGridColumn56, UltraGridColumn57, UltraGridColumn58})
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.Name = "Verdana"
        Appearance15.FontData.SizeInPoints = 8.0!
        Appearance15.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand6.Header.Appearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.MidnightBlue
        Appearance16.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand6.Override.HeaderAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.Lavender
        UltraGridBand6.Override.RowAlternateAppearance = Appearance17
        Appearance10.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand6.Override.RowAppearance = Appearance10
        Appearance11.BackColor = System.Drawing.Color.CadetBlue
        Appearance11.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand6.Override.SelectedRowAppearance = Appearance11
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance12.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance12.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance12.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid1.DisplayLayout.CaptionAppearance = Appearance12
        Me.UltraGrid1.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance13.BackColor = System.Drawing.Color.MidnightBlue
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance13.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(801, 506)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "Bruto elementi"
        Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid11
        '
        Me.UltraGrid11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid11.DataMember = "NETO"
        Me.UltraGrid11.DataSource = Me.DsTotaliUstanove1
        Appearance48.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance48.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance48.TextHAlignAsString = "Left"
        Me.UltraGrid11.DisplayLayout.Appearance = Appearance48
        Appearance49.TextHAlignAsString = "Right"
        UltraGridColumn59.CellAppearance = Appearance49
        UltraGridColumn59.Header.Caption = "Sati"
        UltraGridColumn59.Header.VisiblePosition = 3
        UltraGridColumn59.MaskInput = "{LOC} n,nnn,nnn.nn"
        UltraGridColumn59.Width = 120
        Appearance50.TextHAlignAsString = "Right"
        UltraGridColumn60.CellAppearance = Appearance50
        UltraGridColumn60.Header.Caption = "Iznos"
        UltraGridColumn60.Header.VisiblePosition = 4
        UltraGridColumn60.MaskInput = "{LOC} n,nnn,nnn.nn"
        UltraGridColumn60.Width = 120
        UltraGridColumn61.Header.Caption = "Element"
        UltraGridColumn61.Header.VisiblePosition = 0
        UltraGridColumn61.Width = 200
        UltraGridColumn62.Header.Caption = "Prezime"
        UltraGridColumn62.Header.VisiblePosition = 1
        UltraGridColumn62.Width = 150
        UltraGridColumn63.Header.Caption = "Ime"
        UltraGridColumn63.Header.VisiblePosition = 2
        UltraGridColumn63.Width = 150
        UltraGridColumn64.Header.VisiblePosition = 5
        UltraGridColumn64.Hidden = True
        UltraGridColumn65.Header.VisiblePosition = 6
        UltraGridColumn65.Hidden = True
        UltraGridColumn66.Header.VisiblePosition = 7
        UltraGridColumn66.Hidden = True
        UltraGridBand7.Columns.AddRange(New Object() {UltraGridColumn59, UltraGridColumn60, UltraGridColumn61, UltraGridColumn62, UltraGridColumn63, UltraGridColumn64, UltraGridColumn65, UltraGridColumn66})
        Appearance51.FontData.BoldAsString = "True"
        Appearance51.FontData.Name = "Verdana"
        Appearance51.FontData.SizeInPoints = 8.0!
        Appearance51.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand7.Header.Appearance = Appearance51
        Appearance52.BackColor = System.Drawing.Color.MidnightBlue
        Appearance52.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand7.Override.HeaderAppearance = Appearance52
        Appearance53.BackColor = System.Drawing.Color.Lavender
        UltraGridBand7.Override.RowAlternateAppearance = Appearance53
        Appearance54.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand7.Override.RowAppearance = Appearance54
        Appearance55.BackColor = System.Drawing.Color.CadetBlue
        Appearance55.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand7.Override.SelectedRowAppearance = Appearance55
        Me.UltraGrid11.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.UltraGrid11.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance56.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance56.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance56.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid11.DisplayLayout.CaptionAppearance = Appearance56
        Me.UltraGrid11.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid11.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid11.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid11.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid11.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid11.Name = "UltraGrid11"
        Me.UltraGrid11.Size = New System.Drawing.Size(690, 461)
        Me.UltraGrid11.TabIndex = 2
        Me.UltraGrid11.Text = "Neto elementi"
        Me.UltraGrid11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid10
        '
        Me.UltraGrid10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid10.DataMember = "KREDITNE"
        Me.UltraGrid10.DataSource = Me.DsTotaliUstanove1
        Appearance57.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance57.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance57.TextHAlignAsString = "Left"
        Me.UltraGrid10.DisplayLayout.Appearance = Appearance57

    End Sub

End Class
