Partial Public Class frmKratkaSumarnaRekap
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents daTotaliUstanove As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DsTotaliUstanove1 As dsTotaliUstanove
    Friend WithEvents UltraGrid3 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DsRekapitulacija1 As dsRekapitulacija

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("TOTALSATI", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SATI")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOS")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVELEMENT")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTAELEMENT")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("idvrstaelementa")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("idelement")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("idobracun")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("dsRekapitulacija", -1)
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("opis")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("iznos")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.DsTotaliUstanove1 = New dsTotaliUstanove
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection
        Me.daTotaliUstanove = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlCommand1 = New System.Data.SqlClient.SqlCommand
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGrid3 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.DsRekapitulacija1 = New dsRekapitulacija
        CType(Me.DsTotaliUstanove1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRekapitulacija1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DsTotaliUstanove1
        '
        Me.DsTotaliUstanove1.DataSetName = "dsTotaliUstanove"
        Me.DsTotaliUstanove1.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "workstation id=devhost.example;packet size=4096;user id=sa;integrated security=SSPI;data s" & _
        "ource=devhost.example;persist security info=False;initial catalog=VGOD"
        '
        'daTotaliUstanove
        '
        Me.daTotaliUstanove.SelectCommand = Me.SqlSelectCommand1
        Me.daTotaliUstanove.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "V_OD_OBRACUN_RADNIK_TOTALI", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IDOBRACUN", "IDOBRACUN"), New System.Data.Common.DataColumnMapping("UKUPNOBRUTO", "UKUPNOBRUTO"), New System.Data.Common.DataColumnMapping("UKUPNOOSNOVICAZADOPRINOS", "UKUPNOOSNOVICAZADOPRINOS"), New System.Data.Common.DataColumnMapping("UKUPNODOPRINOSI", "UKUPNODOPRINOSI"), New System.Data.Common.DataColumnMapping("UKUPNOOO", "UKUPNOOO"), New System.Data.Common.DataColumnMapping("UKUPNOOLAKSICE", "UKUPNOOLAKSICE"), New System.Data.Common.DataColumnMapping("UKUPNOPOREZNOPRIZNATEOLAKSICE", "UKUPNOPOREZNOPRIZNATEOLAKSICE"), New System.Data.Common.DataColumnMapping("POREZNAOSNOVICA", "POREZNAOSNOVICA"), New System.Data.Common.DataColumnMapping("UKUPNOPOREZ", "UKUPNOPOREZ"), New System.Data.Common.DataColumnMapping("UKUPNOPRIREZ", "UKUPNOPRIREZ"), New System.Data.Common.DataColumnMapping("UKUPNOPOREZIPRIREZ", "UKUPNOPOREZIPRIREZ"), New System.Data.Common.DataColumnMapping("NETOPLACA", "NETOPLACA"), New System.Data.Common.DataColumnMapping("UKUPNONETONAKNADE", "UKUPNONETONAKNADE"), New System.Data.Common.DataColumnMapping("NETOPRIMANJA", "NETOPRIMANJA"), New System.Data.Common.DataColumnMapping("UKUPNOOBUSTAVE", "UKUPNOOBUSTAVE"), New System.Data.Common.DataColumnMapping("UKUPNOZAISPLATU", "UKUPNOZAISPLATU")})})
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT IDOBRACUN, SUM(UKUPNOBRUTO) AS UKUPNOBRUTO, SUM(UKUPNOOSNOVICAZADOPRINOS)" & _
        " AS UKUPNOOSNOVICAZADOPRINOS, SUM(UKUPNODOPRINOSI) AS UKUPNODOPRINOSI, SUM(UKUP" & _
        "NOOO) AS UKUPNOOO, SUM(UKUPNOOLAKSICE) AS UKUPNOOLAKSICE, SUM(UKUPNOPOREZNOPRIZ" & _
        "NATEOLAKSICE) AS UKUPNOPOREZNOPRIZNATEOLAKSICE, SUM(POREZNAOSNOVICA) AS POREZNAO" & _
        "SNOVICA, SUM(UKUPNOPOREZ) AS UKUPNOPOREZ, SUM(UKUPNOPRIREZ) AS UKUPNOPRIREZ, SUM" & _
        "(UKUPNOPOREZIPRIREZ) AS UKUPNOPOREZIPRIREZ, SUM(NETOPLACA) AS NETOPLACA, SUM(UKU" & _
        "PNONETONAKNADE) AS UKUPNONETONAKNADE, SUM(NETOPRIMANJA) AS NETOPRIMANJA, SUM(UKU" & _
        "PNOOBUSTAVE) AS UKUPNOOBUSTAVE, SUM(UKUPNOZAISPLATU) AS UKUPNOZAISPLATU, SUM(UKUP" & _
        "NODOPRINOSINA) AS UKUPNODOPRINOSINA FROM V_OD_OBRACUN_RADNIK_TOTALI GROUP BY IDO" & _
        "BRACUN HAVING (IDOBRACUN = @idobracun)"
        Me.SqlSelectCommand1.Connection = Me.SqlConnection1
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@idobracun", System.Data.SqlDbType.NVarChar, 11, "IDOBRACUN"))
        '
        'SqlCommand1
        '
        Me.SqlCommand1.CommandText = "dbo.[S_OD_REKAP_ELEMENATA_OBRACUN]"
        Me.SqlCommand1.CommandType = System.Data.CommandType.StoredProcedure
        Me.SqlCommand1.Connection = Me.SqlConnection1
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.VarChar, 11))
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DataMember = "TOTALSATI"
        Me.UltraGrid1.DataSource = Me.DsTotaliUstanove1
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance1.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.Header.Caption = "Sati"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.MaskInput = "{currency:9.2}"
        UltraGridColumn2.Header.Caption = "Iznos"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.MaskInput = "{currency:9.2}"
        UltraGridColumn3.Header.Caption = "Element"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn4.Header.Caption = "Vrsta elementa"
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Hidden = True
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Hidden = True
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7})
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.Name = "Verdana"
        Appearance10.FontData.SizeInPoints = 8.0!
        Appearance10.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Header.Appearance = Appearance10
        Appearance11.BackColor = System.Drawing.Color.MidnightBlue
        Appearance11.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Override.HeaderAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.Color.Lavender
        UltraGridBand2.Override.RowAlternateAppearance = Appearance12
        Appearance13.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand2.Override.RowAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.CadetBlue
        Appearance14.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Override.SelectedRowAppearance = Appearance14
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance15.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance15.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance15.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid1.DisplayLayout.CaptionAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance16
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance17
        Me.UltraGrid1.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(296, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(416, 448)
        Me.UltraGrid1.TabIndex = 198
        Me.UltraGrid1.Text = "Rekapitulacija sati"
        Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid3
        '
        Me.UltraGrid3.DataMember = "dsRekapitulacija"
        Me.UltraGrid3.DataSource = Me.DsRekapitulacija1
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance2.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance2.TextHAlignAsString = "Left"
        Me.UltraGrid3.DisplayLayout.Appearance = Appearance2
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn8.Header.Caption = "Opis"
        UltraGridColumn8.Header.VisiblePosition = 0
        UltraGridColumn8.Width = 196
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn9.Header.Caption = "Iznos"
        UltraGridColumn9.Header.VisiblePosition = 1
        UltraGridColumn9.MaskInput = "{currency:9.2}"
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn8, UltraGridColumn9})
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.Name = "Verdana"
        Appearance3.FontData.SizeInPoints = 8.0!
        Appearance3.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Header.Appearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.MidnightBlue
        Appearance4.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.HeaderAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.Lavender
        UltraGridBand1.Override.RowAlternateAppearance = Appearance5
        Appearance6.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand1.Override.RowAppearance = Appearance6
        UltraGridBand1.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.Color.CadetBlue
        Appearance7.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.SelectedRowAppearance = Appearance7
        Me.UltraGrid3.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid3.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance8.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance8.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance8.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid3.DisplayLayout.CaptionAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid3.DisplayLayout.GroupByBox.Appearance = Appearance9
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid3.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance18
        Me.UltraGrid3.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid3.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid3.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid3.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid3.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid3.Name = "UltraGrid3"
        Me.UltraGrid3.Size = New System.Drawing.Size(296, 448)
        Me.UltraGrid3.TabIndex = 200
        Me.UltraGrid3.TabStop = False
        Me.UltraGrid3.Text = "Rekapitulacija"
        Me.UltraGrid3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DsRekapitulacija1
        '
        Me.DsRekapitulacija1.DataSetName = "dsRekapitulacija"
        Me.DsRekapitulacija1.EnforceConstraints = False
        Me.DsRekapitulacija1.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'frmKratkaSumarnaRekap
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(712, 446)
        Me.ControlBox = False
        Me.Controls.Add(Me.UltraGrid3)
        Me.Controls.Add(Me.UltraGrid1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmKratkaSumarnaRekap"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rekapitulacija obračuna"
        CType(Me.DsTotaliUstanove1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRekapitulacija1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
