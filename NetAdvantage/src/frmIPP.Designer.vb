Partial Class frmIPP
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmIPP))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.mjesecobracuna = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.godinaobracuna = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnIspis = New Infragistics.Win.Misc.UltraButton()
        Me.btnZatvori = New Infragistics.Win.Misc.UltraButton()
        Me.cn = New System.Data.SqlClient.SqlConnection()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dsKrizniPorez = New KrizniPorezDS()
        Me.daKrizniPorezStavke = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.numPlacaBroj = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numMirovinaBroj = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numDDBroj = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numPlacaOsnov = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numMirovinaOsnov = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numPlacaPorez = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numDDPorez = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numMirovinaPorez = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numDDOsnov = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numDivOsnov = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numDivPorez = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numDivBroj = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.numUKOsnov = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numUKPorez = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numUKBroj = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.chkSviRadnici = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        CType(Me.dsKrizniPorez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPlacaBroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMirovinaBroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDDBroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPlacaOsnov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMirovinaOsnov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPlacaPorez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDDPorez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMirovinaPorez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDDOsnov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDivOsnov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDivPorez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDivBroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUKOsnov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUKPorez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUKBroj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mjesecobracuna
        '
        Me.mjesecobracuna.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.mjesecobracuna.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.NumericString
        Me.mjesecobracuna.InputMask = "nn"
        Me.mjesecobracuna.Location = New System.Drawing.Point(116, 4)
        Me.mjesecobracuna.MaxValue = "12"
        Me.mjesecobracuna.MinValue = "01"
        Me.mjesecobracuna.Name = "mjesecobracuna"
        Me.mjesecobracuna.Size = New System.Drawing.Size(26, 20)
        Me.mjesecobracuna.TabIndex = 6
        Me.mjesecobracuna.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'godinaobracuna
        '
        Me.godinaobracuna.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.godinaobracuna.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.NumericString
        Me.godinaobracuna.InputMask = "nnnn"
        Me.godinaobracuna.Location = New System.Drawing.Point(104, 28)
        Me.godinaobracuna.MaxValue = "2100"
        Me.godinaobracuna.MinValue = "2004"
        Me.godinaobracuna.Name = "godinaobracuna"
        Me.godinaobracuna.Size = New System.Drawing.Size(38, 20)
        Me.godinaobracuna.TabIndex = 8
        Me.godinaobracuna.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Godina obračuna:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnIspis
        '
        Me.btnIspis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnIspis.Appearance = Appearance1
        Me.btnIspis.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnIspis.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnIspis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnIspis.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnIspis.Location = New System.Drawing.Point(4, 208)
        Me.btnIspis.Name = "btnIspis"
        Me.btnIspis.ShowFocusRect = False
        Me.btnIspis.ShowOutline = False
        Me.btnIspis.Size = New System.Drawing.Size(100, 24)
        Me.btnIspis.TabIndex = 3
        Me.btnIspis.Text = "F4 - &Ispis"
        '
        'btnZatvori
        '
        Me.btnZatvori.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnZatvori.Appearance = Appearance2
        Me.btnZatvori.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnZatvori.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnZatvori.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnZatvori.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnZatvori.Location = New System.Drawing.Point(288, 208)
        Me.btnZatvori.Name = "btnZatvori"
        Me.btnZatvori.ShowFocusRect = False
        Me.btnZatvori.ShowOutline = False
        Me.btnZatvori.Size = New System.Drawing.Size(100, 24)
        Me.btnZatvori.TabIndex = 4
        Me.btnZatvori.Text = "Esc - &Zatvori"
        '
        'cn
        '
        Me.cn.ConnectionString = "packet size=4096;integrated security=SSPI;data source=devserver.example;persist security inf" & _
        "o=False;initial catalog=VGOD_POCETNA"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 20)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Mjesec isplate:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dsKrizniPorez
        '
        Me.dsKrizniPorez.DataSetName = "KrizniPorezDS"
        Me.dsKrizniPorez.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'daKrizniPorezStavke
        '
        Me.daKrizniPorezStavke.SelectCommand = Me.SqlSelectCommand1
        Me.daKrizniPorezStavke.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "KrizniPorezStavke", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("KrizniPorezStavkaID", "KrizniPorezStavkaID"), New System.Data.Common.DataColumnMapping("KrizniPorezID", "KrizniPorezID"), New System.Data.Common.DataColumnMapping("RadnikID", "RadnikID"), New System.Data.Common.DataColumnMapping("ObracunID", "ObracunID"), New System.Data.Common.DataColumnMapping("KrizniPorezStavkaNeto", "KrizniPorezStavkaNeto"), New System.Data.Common.DataColumnMapping("KrizniPorezStavkaIznos", "KrizniPorezStavkaIznos"), New System.Data.Common.DataColumnMapping("DatumIsplate", "DatumIsplate")})})
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = " SELECT  MAX(KrizniPorezStavkaID) As KrizniPorezStavkaID, MAX(KrizniPorezID) As K" & _
        "rizniPorezID, " & _
        " MAX(RadnikID) As RadnikID, " & _
        " MAX(ObracunID) As ObracunID, " & _
        " SUM(KrizniPorezStavkaNeto) As KrizniPorezStavkaNeto, " & _
        " SUM(KrizniPorezStavkaIznos) As KrizniPorezStavkaIznos, " & _
        " MAX(DatumIsplate) As DatumIsplate " & _
        " FROM KrizniPorezStavke "
        Me.SqlSelectCommand1.Connection = Me.cn
        '
        'numPlacaBroj
        '
        Me.numPlacaBroj.Location = New System.Drawing.Point(132, 80)
        Me.numPlacaBroj.MaskInput = "nnnn"
        Me.numPlacaBroj.MaxValue = 9999
        Me.numPlacaBroj.MinValue = 0
        Me.numPlacaBroj.Name = "numPlacaBroj"
        Me.numPlacaBroj.Size = New System.Drawing.Size(48, 21)
        Me.numPlacaBroj.TabIndex = 10
        '
        'numMirovinaBroj
        '
        Me.numMirovinaBroj.Location = New System.Drawing.Point(132, 104)
        Me.numMirovinaBroj.MaskInput = "nnnn"
        Me.numMirovinaBroj.MaxValue = 9999
        Me.numMirovinaBroj.MinValue = 0
        Me.numMirovinaBroj.Name = "numMirovinaBroj"
        Me.numMirovinaBroj.Size = New System.Drawing.Size(48, 21)
        Me.numMirovinaBroj.TabIndex = 11
        '
        'numDDBroj
        '
        Me.numDDBroj.Location = New System.Drawing.Point(132, 128)
        Me.numDDBroj.MaskInput = "nnnn"
        Me.numDDBroj.MaxValue = 9999
        Me.numDDBroj.MinValue = 0
        Me.numDDBroj.Name = "numDDBroj"
        Me.numDDBroj.Size = New System.Drawing.Size(48, 21)
        Me.numDDBroj.TabIndex = 12
        '
        'numPlacaOsnov
        '
        Me.numPlacaOsnov.Location = New System.Drawing.Point(184, 80)
        Me.numPlacaOsnov.MinValue = 0
        Me.numPlacaOsnov.Name = "numPlacaOsnov"
        Me.numPlacaOsnov.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.numPlacaOsnov.Size = New System.Drawing.Size(100, 21)
        Me.numPlacaOsnov.TabIndex = 13
        '
        'numMirovinaOsnov
        '
        Me.numMirovinaOsnov.Location = New System.Drawing.Point(184, 104)
        Me.numMirovinaOsnov.MinValue = 0
        Me.numMirovinaOsnov.Name = "numMirovinaOsnov"
        Me.numMirovinaOsnov.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.numMirovinaOsnov.Size = New System.Drawing.Size(100, 21)
        Me.numMirovinaOsnov.TabIndex = 14
        '
        'numPlacaPorez
        '
        Me.numPlacaPorez.Location = New System.Drawing.Point(288, 80)
        Me.numPlacaPorez.MinValue = 0
        Me.numPlacaPorez.Name = "numPlacaPorez"
        Me.numPlacaPorez.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.numPlacaPorez.Size = New System.Drawing.Size(100, 21)
        Me.numPlacaPorez.TabIndex = 15
        '
        'numDDPorez
        '
        Me.numDDPorez.Location = New System.Drawing.Point(288, 128)
        Me.numDDPorez.MinValue = 0
        Me.numDDPorez.Name = "numDDPorez"
        Me.numDDPorez.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.numDDPorez.Size = New System.Drawing.Size(100, 21)
        Me.numDDPorez.TabIndex = 16
        '
        'numMirovinaPorez
        '
        Me.numMirovinaPorez.Location = New System.Drawing.Point(288, 104)
        Me.numMirovinaPorez.MinValue = 0
        Me.numMirovinaPorez.Name = "numMirovinaPorez"
        Me.numMirovinaPorez.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.numMirovinaPorez.Size = New System.Drawing.Size(100, 21)
        Me.numMirovinaPorez.TabIndex = 17
        '
        'numDDOsnov
        '
        Me.numDDOsnov.Location = New System.Drawing.Point(184, 128)
        Me.numDDOsnov.MinValue = 0
        Me.numDDOsnov.Name = "numDDOsnov"
        Me.numDDOsnov.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.numDDOsnov.Size = New System.Drawing.Size(100, 21)
        Me.numDDOsnov.TabIndex = 18
        '
        'numDivOsnov
        '
        Me.numDivOsnov.Location = New System.Drawing.Point(184, 152)
        Me.numDivOsnov.MinValue = 0
        Me.numDivOsnov.Name = "numDivOsnov"
        Me.numDivOsnov.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.numDivOsnov.Size = New System.Drawing.Size(100, 21)
        Me.numDivOsnov.TabIndex = 21
        '
        'numDivPorez
        '
        Me.numDivPorez.Location = New System.Drawing.Point(288, 152)
        Me.numDivPorez.MinValue = 0
        Me.numDivPorez.Name = "numDivPorez"
        Me.numDivPorez.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.numDivPorez.Size = New System.Drawing.Size(100, 21)
        Me.numDivPorez.TabIndex = 20
        '
        'numDivBroj
        '
        Me.numDivBroj.Location = New System.Drawing.Point(132, 152)
        Me.numDivBroj.MaskInput = "nnnn"
        Me.numDivBroj.MaxValue = 9999
        Me.numDivBroj.MinValue = 0
        Me.numDivBroj.Name = "numDivBroj"
        Me.numDivBroj.Size = New System.Drawing.Size(48, 21)
        Me.numDivBroj.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 20)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Plaća"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 20)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Mirovina"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 20)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Drugi dohodak"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(132, 20)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Dividende i udjeli u dobiti"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(140, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 20)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Broj"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(184, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 20)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Poreznna osnovica"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(288, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 20)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Iznos pos. poreza"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(4, 176)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(132, 20)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "UKUPNO"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numUKOsnov
        '
        Me.numUKOsnov.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.numUKOsnov.Location = New System.Drawing.Point(184, 176)
        Me.numUKOsnov.MinValue = 0
        Me.numUKOsnov.Name = "numUKOsnov"
        Me.numUKOsnov.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.numUKOsnov.ReadOnly = True
        Me.numUKOsnov.Size = New System.Drawing.Size(100, 21)
        Me.numUKOsnov.TabIndex = 31
        '
        'numUKPorez
        '
        Me.numUKPorez.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.numUKPorez.Location = New System.Drawing.Point(288, 176)
        Me.numUKPorez.MinValue = 0
        Me.numUKPorez.Name = "numUKPorez"
        Me.numUKPorez.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.numUKPorez.ReadOnly = True
        Me.numUKPorez.Size = New System.Drawing.Size(100, 21)
        Me.numUKPorez.TabIndex = 30
        '
        'numUKBroj
        '
        Me.numUKBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.numUKBroj.Location = New System.Drawing.Point(132, 176)
        Me.numUKBroj.MaskInput = "nnnnn"
        Me.numUKBroj.MaxValue = 99999
        Me.numUKBroj.MinValue = 0
        Me.numUKBroj.Name = "numUKBroj"
        Me.numUKBroj.ReadOnly = True
        Me.numUKBroj.Size = New System.Drawing.Size(48, 21)
        Me.numUKBroj.TabIndex = 29
        '
        'chkSviRadnici
        '
        Me.chkSviRadnici.Location = New System.Drawing.Point(148, 4)
        Me.chkSviRadnici.Name = "chkSviRadnici"
        Me.chkSviRadnici.Size = New System.Drawing.Size(76, 20)
        Me.chkSviRadnici.TabIndex = 33
        Me.chkSviRadnici.Text = "Svi radnici"
        '
        'frmIPP
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(394, 236)
        Me.Controls.Add(Me.chkSviRadnici)
        Me.Controls.Add(Me.numUKBroj)
        Me.Controls.Add(Me.numDivBroj)
        Me.Controls.Add(Me.numDDBroj)
        Me.Controls.Add(Me.numMirovinaBroj)
        Me.Controls.Add(Me.numPlacaBroj)
        Me.Controls.Add(Me.btnZatvori)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.numUKOsnov)
        Me.Controls.Add(Me.numUKPorez)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.numDivOsnov)
        Me.Controls.Add(Me.numDivPorez)
        Me.Controls.Add(Me.numDDOsnov)
        Me.Controls.Add(Me.numMirovinaPorez)
        Me.Controls.Add(Me.numDDPorez)
        Me.Controls.Add(Me.numPlacaPorez)
        Me.Controls.Add(Me.numMirovinaOsnov)
        Me.Controls.Add(Me.numPlacaOsnov)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnIspis)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.godinaobracuna)
        Me.Controls.Add(Me.mjesecobracuna)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIPP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IPP Obrazac"
        CType(Me.dsKrizniPorez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPlacaBroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMirovinaBroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDDBroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPlacaOsnov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMirovinaOsnov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPlacaPorez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDDPorez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMirovinaPorez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDDOsnov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDivOsnov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDivPorez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDivBroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUKOsnov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUKPorez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUKBroj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnIspis As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnZatvori As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cn As System.Data.SqlClient.SqlConnection
    Friend WithEvents mjesecobracuna As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents godinaobracuna As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dsKrizniPorez As KrizniPorezDS
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents daKrizniPorezStavke As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents numPlacaBroj As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numMirovinaBroj As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numDDBroj As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numPlacaOsnov As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numMirovinaOsnov As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numPlacaPorez As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numDDPorez As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numMirovinaPorez As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numDDOsnov As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numDivOsnov As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numDivPorez As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numDivBroj As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents numUKOsnov As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numUKPorez As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numUKBroj As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents chkSviRadnici As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
