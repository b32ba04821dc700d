Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.Misc
Imports ValleVan.Win.Helper
Imports GarraBexComponents
Imports ValleVan.NetSql
Imports System.Data.SqlClient
Imports ValleVan.Security
Imports ValleVan.Security.SecurityManager
Imports ValleVanLibrary
Imports ValleVan.Resources.ResourcesManager
Imports ValleVan.Import
Imports GarraBex
Imports Microsoft.ApplicationBlocks.Data
Imports ValleVanLibrary.NHibernateUtilities

Partial Public Class RADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    'Component initialization
	'Required by the Windows Form Designer
	<DebuggerStepThrough()> Private Sub InitializeComponentPart7()
        Dim GridBagConstraint1 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint2 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim GridBagConstraint3 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint4 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint5 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint6 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint7 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint8 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint9 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint10 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint11 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint12 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint13 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint14 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint15 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint16 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim GridBagConstraint17 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint18 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint

        '
        'textTEKUCI
        '
        GridBagConstraint1.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint1.Insets.Bottom = 1
        GridBagConstraint1.Insets.Right = 3
        GridBagConstraint1.Insets.Top = 1
        GridBagConstraint1.OriginX = 1
        GridBagConstraint1.OriginY = 25
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textTEKUCI, GridBagConstraint1)
        Me.textTEKUCI.Location = New System.Drawing.Point(271, 627)
        Me.textTEKUCI.MaxLength = 10
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textTEKUCI, New System.Drawing.Size(90, 20))
        Me.textTEKUCI.Name = "textTEKUCI"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textTEKUCI, New System.Drawing.Size(90, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textTEKUCI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textTEKUCI, "")
        Me.errorProviderValidator1.SetRequired(Me.textTEKUCI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textTEKUCI, "")
        Me.textTEKUCI.Size = New System.Drawing.Size(90, 21)
        Me.textTEKUCI.TabIndex = 25
        Me.textTEKUCI.Tag = "TEKUCI"
        '
        'label1ZBIRNINETO
        '
        Appearance112.ForeColor = System.Drawing.Color.Black
        Appearance112.TextVAlignAsString = "Middle"
        Me.label1ZBIRNINETO.Appearance = Appearance112
        Me.label1ZBIRNINETO.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1ZBIRNINETO, "")
        Me.label1ZBIRNINETO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        GridBagConstraint2.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint2.Insets.Bottom = 1
        GridBagConstraint2.Insets.Left = 3
        GridBagConstraint2.Insets.Right = 5
        GridBagConstraint2.Insets.Top = 1
        GridBagConstraint2.OriginX = 0
        GridBagConstraint2.OriginY = 26
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1ZBIRNINETO, GridBagConstraint2)
        Me.label1ZBIRNINETO.Location = New System.Drawing.Point(3, 652)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1ZBIRNINETO, New System.Drawing.Size(263, 23))
        Me.label1ZBIRNINETO.Name = "label1ZBIRNINETO"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1ZBIRNINETO, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1ZBIRNINETO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1ZBIRNINETO, "")
        Me.errorProviderValidator1.SetRequired(Me.label1ZBIRNINETO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1ZBIRNINETO, "")
        Me.label1ZBIRNINETO.Size = New System.Drawing.Size(263, 23)
        Me.label1ZBIRNINETO.TabIndex = 1
        Me.label1ZBIRNINETO.Tag = "labelZBIRNINETO"
        Me.label1ZBIRNINETO.Text = "Uključen u zbirni neto:"
        '
        'checkZBIRNINETO
        '
        Me.checkZBIRNINETO.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.errorProviderValidator1.SetDisplayName(Me.checkZBIRNINETO, "")
        Me.checkZBIRNINETO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.checkZBIRNINETO.ForeColor = System.Drawing.Color.MidnightBlue
        GridBagConstraint3.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint3.Insets.Bottom = 1
        GridBagConstraint3.Insets.Right = 3
        GridBagConstraint3.Insets.Top = 1
        GridBagConstraint3.OriginX = 1
        GridBagConstraint3.OriginY = 26
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.checkZBIRNINETO, GridBagConstraint3)
        Me.checkZBIRNINETO.DataBindings.Add(New System.Windows.Forms.Binding("CheckedValue", Me.dsRADNIKDataSet1, "RADNIK.ZBIRNINETO"))
        Me.checkZBIRNINETO.Location = New System.Drawing.Point(271, 652)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.checkZBIRNINETO, New System.Drawing.Size(28, 13))
        Me.checkZBIRNINETO.Name = "checkZBIRNINETO"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.checkZBIRNINETO, New System.Drawing.Size(28, 13))
        Me.errorProviderValidator1.SetRegularExpression(Me.checkZBIRNINETO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.checkZBIRNINETO, "")
        Me.errorProviderValidator1.SetRequired(Me.checkZBIRNINETO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.checkZBIRNINETO, "")
        Me.checkZBIRNINETO.Size = New System.Drawing.Size(28, 13)
        Me.checkZBIRNINETO.TabIndex = 26
        Me.checkZBIRNINETO.Tag = "ZBIRNINETO"
        '
        'label1SIFRAOPISAPLACANJANETO
        '
        Appearance113.ForeColor = System.Drawing.Color.Black
        Appearance113.TextVAlignAsString = "Middle"
        Me.label1SIFRAOPISAPLACANJANETO.Appearance = Appearance113
        Me.label1SIFRAOPISAPLACANJANETO.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1SIFRAOPISAPLACANJANETO, "")
        Me.label1SIFRAOPISAPLACANJANETO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        GridBagConstraint4.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint4.Insets.Bottom = 1
        GridBagConstraint4.Insets.Left = 3
        GridBagConstraint4.Insets.Right = 5
        GridBagConstraint4.Insets.Top = 1
        GridBagConstraint4.OriginX = 0
        GridBagConstraint4.OriginY = 27
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1SIFRAOPISAPLACANJANETO, GridBagConstraint4)
        Me.label1SIFRAOPISAPLACANJANETO.Location = New System.Drawing.Point(3, 677)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1SIFRAOPISAPLACANJANETO, New System.Drawing.Size(263, 23))
        Me.label1SIFRAOPISAPLACANJANETO.Name = "label1SIFRAOPISAPLACANJANETO"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1SIFRAOPISAPLACANJANETO, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1SIFRAOPISAPLACANJANETO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1SIFRAOPISAPLACANJANETO, "")
        Me.errorProviderValidator1.SetRequired(Me.label1SIFRAOPISAPLACANJANETO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1SIFRAOPISAPLACANJANETO, "")
        Me.label1SIFRAOPISAPLACANJANETO.Size = New System.Drawing.Size(263, 23)
        Me.label1SIFRAOPISAPLACANJANETO.TabIndex = 1
        Me.label1SIFRAOPISAPLACANJANETO.Tag = "labelSIFRAOPISAPLACANJANETO"
        Me.label1SIFRAOPISAPLACANJANETO.Text = "Šifra opisa plaćanja (iznos za isplatu):"
        '
        'textSIFRAOPISAPLACANJANETO
        '
        Appearance114.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance114.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textSIFRAOPISAPLACANJANETO.Appearance = Appearance114
        Me.textSIFRAOPISAPLACANJANETO.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textSIFRAOPISAPLACANJANETO.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.SIFRAOPISAPLACANJANETO"))
        Me.errorProviderValidator1.SetDisplayName(Me.textSIFRAOPISAPLACANJANETO, "")
        Me.textSIFRAOPISAPLACANJANETO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textSIFRAOPISAPLACANJANETO.ForeColor = System.Drawing.Color.MidnightBlue
        GridBagConstraint5.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint5.Insets.Bottom = 1
        GridBagConstraint5.Insets.Right = 3
        GridBagConstraint5.Insets.Top = 1
        GridBagConstraint5.OriginX = 1
        GridBagConstraint5.OriginY = 27
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textSIFRAOPISAPLACANJANETO, GridBagConstraint5)
        Me.textSIFRAOPISAPLACANJANETO.Location = New System.Drawing.Point(271, 677)
        Me.textSIFRAOPISAPLACANJANETO.MaxLength = 2
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textSIFRAOPISAPLACANJANETO, New System.Drawing.Size(42, 20))
        Me.textSIFRAOPISAPLACANJANETO.Name = "textSIFRAOPISAPLACANJANETO"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textSIFRAOPISAPLACANJANETO, New System.Drawing.Size(42, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textSIFRAOPISAPLACANJANETO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textSIFRAOPISAPLACANJANETO, "")
        Me.errorProviderValidator1.SetRequired(Me.textSIFRAOPISAPLACANJANETO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textSIFRAOPISAPLACANJANETO, "")
        Me.textSIFRAOPISAPLACANJANETO.Size = New System.Drawing.Size(42, 21)
        Me.textSIFRAOPISAPLACANJANETO.TabIndex = 27
        Me.textSIFRAOPISAPLACANJANETO.Tag = "SIFRAOPISAPLACANJANETO"
        '
        'label1OPISPLACANJANETO
        '
        Appearance115.ForeColor = System.Drawing.Color.Black
        Appearance115.TextVAlignAsString = "Middle"
        Me.label1OPISPLACANJANETO.Appearance = Appearance115
        Me.label1OPISPLACANJANETO.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1OPISPLACANJANETO, "")
        Me.label1OPISPLACANJANETO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        GridBagConstraint6.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint6.Insets.Bottom = 1
        GridBagConstraint6.Insets.Left = 3
        GridBagConstraint6.Insets.Right = 5
        GridBagConstraint6.Insets.Top = 1
        GridBagConstraint6.OriginX = 0
        GridBagConstraint6.OriginY = 28
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1OPISPLACANJANETO, GridBagConstraint6)
        Me.label1OPISPLACANJANETO.Location = New System.Drawing.Point(3, 702)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1OPISPLACANJANETO, New System.Drawing.Size(263, 23))
        Me.label1OPISPLACANJANETO.Name = "label1OPISPLACANJANETO"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1OPISPLACANJANETO, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1OPISPLACANJANETO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1OPISPLACANJANETO, "")
        Me.errorProviderValidator1.SetRequired(Me.label1OPISPLACANJANETO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1OPISPLACANJANETO, "")
        Me.label1OPISPLACANJANETO.Size = New System.Drawing.Size(263, 23)
        Me.label1OPISPLACANJANETO.TabIndex = 1
        Me.label1OPISPLACANJANETO.Tag = "labelOPISPLACANJANETO"
        Me.label1OPISPLACANJANETO.Text = "Opis plaćanja (iznos za isplatu):"
        '
        'textOPISPLACANJANETO
        '
        Appearance116.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance116.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textOPISPLACANJANETO.Appearance = Appearance116
        Me.textOPISPLACANJANETO.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textOPISPLACANJANETO.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.OPISPLACANJANETO"))
        Me.errorProviderValidator1.SetDisplayName(Me.textOPISPLACANJANETO, "")
        Me.textOPISPLACANJANETO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textOPISPLACANJANETO.ForeColor = System.Drawing.Color.MidnightBlue
        GridBagConstraint7.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint7.Insets.Bottom = 1
        GridBagConstraint7.Insets.Right = 3
        GridBagConstraint7.Insets.Top = 1
        GridBagConstraint7.OriginX = 1
        GridBagConstraint7.OriginY = 28
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textOPISPLACANJANETO, GridBagConstraint7)
        Me.textOPISPLACANJANETO.Location = New System.Drawing.Point(271, 702)
        Me.textOPISPLACANJANETO.MaxLength = 36
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textOPISPLACANJANETO, New System.Drawing.Size(359, 20))
        Me.textOPISPLACANJANETO.Name = "textOPISPLACANJANETO"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textOPISPLACANJANETO, New System.Drawing.Size(359, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textOPISPLACANJANETO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textOPISPLACANJANETO, "")
        Me.errorProviderValidator1.SetRequired(Me.textOPISPLACANJANETO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textOPISPLACANJANETO, "")
        Me.textOPISPLACANJANETO.Size = New System.Drawing.Size(359, 21)
        Me.textOPISPLACANJANETO.TabIndex = 28
        Me.textOPISPLACANJANETO.Tag = "OPISPLACANJANETO"
        '
        'label1TJEDNIFONDSATI
        '
        Appearance117.ForeColor = System.Drawing.Color.Black
        Appearance117.TextVAlignAsString = "Middle"
        Me.label1TJEDNIFONDSATI.Appearance = Appearance117
        Me.label1TJEDNIFONDSATI.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1TJEDNIFONDSATI, "")
        Me.label1TJEDNIFONDSATI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        GridBagConstraint8.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint8.Insets.Bottom = 1
        GridBagConstraint8.Insets.Left = 3
        GridBagConstraint8.Insets.Right = 5
        GridBagConstraint8.Insets.Top = 1
        GridBagConstraint8.OriginX = 0
        GridBagConstraint8.OriginY = 29
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1TJEDNIFONDSATI, GridBagConstraint8)
        Me.label1TJEDNIFONDSATI.Location = New System.Drawing.Point(3, 727)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1TJEDNIFONDSATI, New System.Drawing.Size(263, 23))
        Me.label1TJEDNIFONDSATI.Name = "label1TJEDNIFONDSATI"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1TJEDNIFONDSATI, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1TJEDNIFONDSATI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1TJEDNIFONDSATI, "")
        Me.errorProviderValidator1.SetRequired(Me.label1TJEDNIFONDSATI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1TJEDNIFONDSATI, "")
        Me.label1TJEDNIFONDSATI.Size = New System.Drawing.Size(263, 23)
        Me.label1TJEDNIFONDSATI.TabIndex = 1
        Me.label1TJEDNIFONDSATI.Tag = "labelTJEDNIFONDSATI"
        Me.label1TJEDNIFONDSATI.Text = "Tjedni fond sati (za obračun):"
        '
        'textTJEDNIFONDSATI
        '
        Appearance118.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance118.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textTJEDNIFONDSATI.Appearance = Appearance118
        Me.textTJEDNIFONDSATI.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textTJEDNIFONDSATI.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.TJEDNIFONDSATI"))
        Me.errorProviderValidator1.SetDisplayName(Me.textTJEDNIFONDSATI, "")
        Me.textTJEDNIFONDSATI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textTJEDNIFONDSATI.ForeColor = System.Drawing.Color.MidnightBlue
        GridBagConstraint9.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint9.Insets.Bottom = 1
        GridBagConstraint9.Insets.Right = 3
        GridBagConstraint9.Insets.Top = 1
        GridBagConstraint9.OriginX = 1
        GridBagConstraint9.OriginY = 29
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textTJEDNIFONDSATI, GridBagConstraint9)
        Me.textTJEDNIFONDSATI.Location = New System.Drawing.Point(271, 727)
        Me.textTJEDNIFONDSATI.MaskInput = "{LOC}-nnn.nn"
        Me.textTJEDNIFONDSATI.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textTJEDNIFONDSATI, New System.Drawing.Size(58, 20))
        Me.textTJEDNIFONDSATI.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textTJEDNIFONDSATI.Name = "textTJEDNIFONDSATI"
        Me.textTJEDNIFONDSATI.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textTJEDNIFONDSATI, New System.Drawing.Size(58, 20))
        Me.textTJEDNIFONDSATI.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textTJEDNIFONDSATI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textTJEDNIFONDSATI, "")
        Me.errorProviderValidator1.SetRequired(Me.textTJEDNIFONDSATI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textTJEDNIFONDSATI, "")
        Me.textTJEDNIFONDSATI.Size = New System.Drawing.Size(58, 21)
        Me.textTJEDNIFONDSATI.TabIndex = 29
        Me.textTJEDNIFONDSATI.Tag = "TJEDNIFONDSATI"
        '
        'label1KOEFICIJENT
        '
        Appearance119.ForeColor = System.Drawing.Color.Black
        Appearance119.TextVAlignAsString = "Middle"
        Me.label1KOEFICIJENT.Appearance = Appearance119
        Me.label1KOEFICIJENT.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1KOEFICIJENT, "")
        Me.label1KOEFICIJENT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        GridBagConstraint10.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint10.Insets.Bottom = 1
        GridBagConstraint10.Insets.Left = 3
        GridBagConstraint10.Insets.Right = 5
        GridBagConstraint10.Insets.Top = 1
        GridBagConstraint10.OriginX = 0
        GridBagConstraint10.OriginY = 30
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1KOEFICIJENT, GridBagConstraint10)
        Me.label1KOEFICIJENT.Location = New System.Drawing.Point(3, 752)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1KOEFICIJENT, New System.Drawing.Size(263, 23))
        Me.label1KOEFICIJENT.Name = "label1KOEFICIJENT"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1KOEFICIJENT, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1KOEFICIJENT, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1KOEFICIJENT, "")
        Me.errorProviderValidator1.SetRequired(Me.label1KOEFICIJENT, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1KOEFICIJENT, "")
        Me.label1KOEFICIJENT.Size = New System.Drawing.Size(263, 23)
        Me.label1KOEFICIJENT.TabIndex = 1
        Me.label1KOEFICIJENT.Tag = "labelKOEFICIJENT"
        Me.label1KOEFICIJENT.Text = "Koeficijent:"
        '
        'textKOEFICIJENT
        '
        Appearance120.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance120.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textKOEFICIJENT.Appearance = Appearance120
        Me.textKOEFICIJENT.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textKOEFICIJENT.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.KOEFICIJENT"))
        Me.errorProviderValidator1.SetDisplayName(Me.textKOEFICIJENT, "")
        Me.textKOEFICIJENT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textKOEFICIJENT.ForeColor = System.Drawing.Color.MidnightBlue
        GridBagConstraint11.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint11.Insets.Bottom = 1
        GridBagConstraint11.Insets.Right = 3
        GridBagConstraint11.Insets.Top = 1
        GridBagConstraint11.OriginX = 1
        GridBagConstraint11.OriginY = 30
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textKOEFICIJENT, GridBagConstraint11)
        Me.textKOEFICIJENT.Location = New System.Drawing.Point(271, 752)
        Me.textKOEFICIJENT.MaskInput = "{LOC}-nnnnnnn.nnnnnnnnnn"
        Me.textKOEFICIJENT.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textKOEFICIJENT, New System.Drawing.Size(97, 20))
        Me.textKOEFICIJENT.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textKOEFICIJENT.Name = "textKOEFICIJENT"
        Me.textKOEFICIJENT.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textKOEFICIJENT, New System.Drawing.Size(97, 20))
        Me.textKOEFICIJENT.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textKOEFICIJENT, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textKOEFICIJENT, "")
        Me.errorProviderValidator1.SetRequired(Me.textKOEFICIJENT, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textKOEFICIJENT, "")
        Me.textKOEFICIJENT.Size = New System.Drawing.Size(97, 21)
        Me.textKOEFICIJENT.TabIndex = 30
        Me.textKOEFICIJENT.Tag = "KOEFICIJENT"
        '
        'label1POSTOTAKOSLOBODJENJAODPOREZA
        '
        Appearance121.ForeColor = System.Drawing.Color.Black
        Appearance121.TextVAlignAsString = "Middle"
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.Appearance = Appearance121
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1POSTOTAKOSLOBODJENJAODPOREZA, "")
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        GridBagConstraint12.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint12.Insets.Bottom = 1
        GridBagConstraint12.Insets.Left = 3
        GridBagConstraint12.Insets.Right = 5
        GridBagConstraint12.Insets.Top = 1
        GridBagConstraint12.OriginX = 0
        GridBagConstraint12.OriginY = 31
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1POSTOTAKOSLOBODJENJAODPOREZA, GridBagConstraint12)
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.Location = New System.Drawing.Point(3, 777)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1POSTOTAKOSLOBODJENJAODPOREZA, New System.Drawing.Size(263, 23))
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.Name = "label1POSTOTAKOSLOBODJENJAODPOREZA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1POSTOTAKOSLOBODJENJAODPOREZA, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1POSTOTAKOSLOBODJENJAODPOREZA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1POSTOTAKOSLOBODJENJAODPOREZA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1POSTOTAKOSLOBODJENJAODPOREZA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1POSTOTAKOSLOBODJENJAODPOREZA, "")
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.Size = New System.Drawing.Size(263, 23)
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.TabIndex = 1
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.Tag = "labelPOSTOTAKOSLOBODJENJAODPOREZA"
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.Text = "Postotak oslobođenja od poreza (HRVI, ...):"
        '
        'textPOSTOTAKOSLOBODJENJAODPOREZA
        '
        Appearance122.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance122.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.Appearance = Appearance122
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.POSTOTAKOSLOBODJENJAODPOREZA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, "")
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.ForeColor = System.Drawing.Color.MidnightBlue
        GridBagConstraint13.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint13.Insets.Bottom = 1
        GridBagConstraint13.Insets.Right = 3
        GridBagConstraint13.Insets.Top = 1
        GridBagConstraint13.OriginX = 1
        GridBagConstraint13.OriginY = 31
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, GridBagConstraint13)
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.Location = New System.Drawing.Point(271, 777)
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.MaskInput = "{LOC}-nnn.nn"
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, New System.Drawing.Size(58, 20))
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.Name = "textPOSTOTAKOSLOBODJENJAODPOREZA"
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, New System.Drawing.Size(58, 20))
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, "")
        Me.errorProviderValidator1.SetRequired(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, "")
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.Size = New System.Drawing.Size(58, 21)
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.TabIndex = 31
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.Tag = "POSTOTAKOSLOBODJENJAODPOREZA"
        '
        'label1IPIDENTIFIKATOR
        '
        Appearance123.ForeColor = System.Drawing.Color.Black
        Appearance123.TextVAlignAsString = "Middle"
        Me.label1IPIDENTIFIKATOR.Appearance = Appearance123
        Me.label1IPIDENTIFIKATOR.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IPIDENTIFIKATOR, "")
        Me.label1IPIDENTIFIKATOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        GridBagConstraint14.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint14.Insets.Bottom = 1
        GridBagConstraint14.Insets.Left = 3
        GridBagConstraint14.Insets.Right = 5
        GridBagConstraint14.Insets.Top = 1
        GridBagConstraint14.OriginX = 0
        GridBagConstraint14.OriginY = 32
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1IPIDENTIFIKATOR, GridBagConstraint14)
        Me.label1IPIDENTIFIKATOR.Location = New System.Drawing.Point(3, 802)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1IPIDENTIFIKATOR, New System.Drawing.Size(263, 23))
        Me.label1IPIDENTIFIKATOR.Name = "label1IPIDENTIFIKATOR"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1IPIDENTIFIKATOR, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IPIDENTIFIKATOR, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IPIDENTIFIKATOR, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IPIDENTIFIKATOR, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IPIDENTIFIKATOR, "")
        Me.label1IPIDENTIFIKATOR.Size = New System.Drawing.Size(263, 23)
        Me.label1IPIDENTIFIKATOR.TabIndex = 1
        Me.label1IPIDENTIFIKATOR.Tag = "labelIPIDENTIFIKATOR"
        Me.label1IPIDENTIFIKATOR.Text = "Identifikator IP obrasca:"
        '
        'textIPIDENTIFIKATOR
        '
        Appearance124.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance124.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIPIDENTIFIKATOR.Appearance = Appearance124
        Me.textIPIDENTIFIKATOR.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textIPIDENTIFIKATOR.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.IPIDENTIFIKATOR"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIPIDENTIFIKATOR, "")
        Me.textIPIDENTIFIKATOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIPIDENTIFIKATOR.ForeColor = System.Drawing.Color.MidnightBlue
        GridBagConstraint15.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint15.Insets.Bottom = 1
        GridBagConstraint15.Insets.Right = 3
        GridBagConstraint15.Insets.Top = 1
        GridBagConstraint15.OriginX = 1
        GridBagConstraint15.OriginY = 32
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textIPIDENTIFIKATOR, GridBagConstraint15)
        Me.textIPIDENTIFIKATOR.Location = New System.Drawing.Point(271, 802)
        Me.textIPIDENTIFIKATOR.MaxLength = 1
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textIPIDENTIFIKATOR, New System.Drawing.Size(31, 20))
        Me.textIPIDENTIFIKATOR.Name = "textIPIDENTIFIKATOR"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textIPIDENTIFIKATOR, New System.Drawing.Size(31, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textIPIDENTIFIKATOR, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIPIDENTIFIKATOR, "")
        Me.errorProviderValidator1.SetRequired(Me.textIPIDENTIFIKATOR, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIPIDENTIFIKATOR, "")
        Me.textIPIDENTIFIKATOR.Size = New System.Drawing.Size(31, 21)
        Me.textIPIDENTIFIKATOR.TabIndex = 32
        Me.textIPIDENTIFIKATOR.Tag = "IPIDENTIFIKATOR"
        '
        'label1UZIMAUOBZIROSNOVICEDOPRINOSA
        '
        Appearance125.ForeColor = System.Drawing.Color.Black
        Appearance125.TextVAlignAsString = "Middle"
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.Appearance = Appearance125
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA, "")
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        GridBagConstraint16.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint16.Insets.Bottom = 1
        GridBagConstraint16.Insets.Left = 3
        GridBagConstraint16.Insets.Right = 5
        GridBagConstraint16.Insets.Top = 1
        GridBagConstraint16.OriginX = 0
        GridBagConstraint16.OriginY = 33
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA, GridBagConstraint16)
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.Location = New System.Drawing.Point(3, 827)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA, New System.Drawing.Size(263, 23))
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.Name = "label1UZIMAUOBZIROSNOVICEDOPRINOSA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA, "")
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.Size = New System.Drawing.Size(263, 23)
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.TabIndex = 1
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.Tag = "labelUZIMAUOBZIROSNOVICEDOPRINOSA"
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.Text = "Korištenje min. i maks. osnovice za obraeun doprinosa:"
        '
        'checkUZIMAUOBZIROSNOVICEDOPRINOSA
        '
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.errorProviderValidator1.SetDisplayName(Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA, "")
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.ForeColor = System.Drawing.Color.MidnightBlue
        GridBagConstraint17.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint17.Insets.Bottom = 1
        GridBagConstraint17.Insets.Right = 3
        GridBagConstraint17.Insets.Top = 1
        GridBagConstraint17.OriginX = 1
        GridBagConstraint17.OriginY = 33
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA, GridBagConstraint17)
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.DataBindings.Add(New System.Windows.Forms.Binding("CheckedValue", Me.dsRADNIKDataSet1, "RADNIK.UZIMAUOBZIROSNOVICEDOPRINOSA"))
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.Location = New System.Drawing.Point(271, 827)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA, New System.Drawing.Size(28, 13))
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.Name = "checkUZIMAUOBZIROSNOVICEDOPRINOSA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA, New System.Drawing.Size(28, 13))
        Me.errorProviderValidator1.SetRegularExpression(Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA, "")
        Me.errorProviderValidator1.SetRequired(Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA, "")
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.Size = New System.Drawing.Size(28, 13)
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.TabIndex = 33
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.Tag = "UZIMAUOBZIROSNOVICEDOPRINOSA"
        '
        'label1TJEDNIFONDSATISTAZ
        '
        Appearance126.ForeColor = System.Drawing.Color.Black
        Appearance126.TextVAlignAsString = "Middle"
        Me.label1TJEDNIFONDSATISTAZ.Appearance = Appearance126
        Me.label1TJEDNIFONDSATISTAZ.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1TJEDNIFONDSATISTAZ, "")
        Me.label1TJEDNIFONDSATISTAZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        GridBagConstraint18.Anchor = Infragistics.Win.Layout.AnchorType.Near
        GridBagConstraint18.Insets.Bottom = 1
        GridBagConstraint18.Insets.Left = 3
        GridBagConstraint18.Insets.Right = 5
        GridBagConstraint18.Insets.Top = 1
        GridBagConstraint18.OriginX = 0
        GridBagConstraint18.OriginY = 34
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1TJEDNIFONDSATISTAZ, GridBagConstraint18)
        Me.label1TJEDNIFONDSATISTAZ.Location = New System.Drawing.Point(3, 852)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1TJEDNIFONDSATISTAZ, New System.Drawing.Size(263, 23))
        Me.label1TJEDNIFONDSATISTAZ.Name = "label1TJEDNIFONDSATISTAZ"
    End Sub

#End Region


End Class
