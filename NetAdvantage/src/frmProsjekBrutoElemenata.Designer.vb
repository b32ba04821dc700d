Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmProsjekBrutoElemenata
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

		<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.dteOD = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.dteDO = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblRadnik = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.chlstElementi = New System.Windows.Forms.CheckedListBox
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblSatnicaProsjek = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.lblSatiProsjek = New Infragistics.Win.Misc.UltraLabel
        Me.lblSatiSuma = New Infragistics.Win.Misc.UltraLabel
        Me.lblIznosProsjek = New Infragistics.Win.Misc.UltraLabel
        Me.lblIznosSuma = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.lblElemenata = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.lblMjeseci = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.btnCalc = New Infragistics.Win.Misc.UltraButton
        Me.btnZatvori = New Infragistics.Win.Misc.UltraButton
        Me.dsElementi = New ZalbeNex.ELEMENTDataSet
        Me.dsRadnik = New ZalbeNex.RADNIKDataSet
        CType(Me.dteOD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.dsElementi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsRadnik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dteOD
        '
        Me.dteOD.FormatString = ""
        Me.dteOD.Location = New System.Drawing.Point(56, 20)
        Me.dteOD.Name = "dteOD"
        Me.dteOD.Size = New System.Drawing.Size(88, 21)
        Me.dteOD.TabIndex = 0
        '
        'dteDO
        '
        Me.dteDO.Location = New System.Drawing.Point(56, 44)
        Me.dteDO.Name = "dteDO"
        Me.dteDO.Size = New System.Drawing.Size(88, 21)
        Me.dteDO.TabIndex = 1
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.dteDO)
        Me.UltraGroupBox1.Controls.Add(Me.dteOD)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(8, 56)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(200, 76)
        Me.UltraGroupBox1.TabIndex = 2
        Me.UltraGroupBox1.Text = "Razdoblje"
        '
        'UltraLabel2
        '
        appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = appearance1
        Me.UltraLabel2.Location = New System.Drawing.Point(8, 44)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(28, 20)
        Me.UltraLabel2.TabIndex = 3
        Me.UltraLabel2.Text = "Do:"
        '
        'UltraLabel1
        '
        appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = appearance2
        Me.UltraLabel1.Location = New System.Drawing.Point(8, 20)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(28, 20)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "Od:"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.lblRadnik)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(200, 44)
        Me.UltraGroupBox2.TabIndex = 3
        Me.UltraGroupBox2.Text = "Radnik"
        '
        'lblRadnik
        '
        appearance3.TextVAlignAsString = "Middle"
        Me.lblRadnik.Appearance = appearance3
        Me.lblRadnik.Location = New System.Drawing.Point(8, 16)
        Me.lblRadnik.Name = "lblRadnik"
        Me.lblRadnik.Size = New System.Drawing.Size(180, 20)
        Me.lblRadnik.TabIndex = 3
        Me.lblRadnik.Text = "XXXXXXXXXX XXXXXXXXXX"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox3.Controls.Add(Me.chlstElementi)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(212, 8)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(232, 304)
        Me.UltraGroupBox3.TabIndex = 4
        Me.UltraGroupBox3.Text = "Elementi"
        '
        'chlstElementi
        '
        Me.chlstElementi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chlstElementi.CheckOnClick = True
        Me.chlstElementi.Location = New System.Drawing.Point(8, 20)
        Me.chlstElementi.Name = "chlstElementi"
        Me.chlstElementi.Size = New System.Drawing.Size(216, 274)
        Me.chlstElementi.TabIndex = 0
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.lblSatnicaProsjek)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox4.Controls.Add(Me.lblSatiProsjek)
        Me.UltraGroupBox4.Controls.Add(Me.lblSatiSuma)
        Me.UltraGroupBox4.Controls.Add(Me.lblIznosProsjek)
        Me.UltraGroupBox4.Controls.Add(Me.lblIznosSuma)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox4.Controls.Add(Me.lblElemenata)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox4.Controls.Add(Me.lblMjeseci)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox4.Controls.Add(Me.btnCalc)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(8, 136)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(200, 200)
        Me.UltraGroupBox4.TabIndex = 5
        Me.UltraGroupBox4.Text = "Prosjek"
        '
        'lblSatnicaProsjek
        '
        appearance4.FontData.BoldAsString = "True"
        appearance4.TextHAlignAsString = "Right"
        appearance4.TextVAlignAsString = "Middle"
        Me.lblSatnicaProsjek.Appearance = appearance4
        Me.lblSatnicaProsjek.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSatnicaProsjek.Location = New System.Drawing.Point(8, 124)
        Me.lblSatnicaProsjek.Name = "lblSatnicaProsjek"
        Me.lblSatnicaProsjek.Size = New System.Drawing.Size(184, 20)
        Me.lblSatnicaProsjek.TabIndex = 17
        Me.lblSatnicaProsjek.Text = "0,00"
        '
        'UltraLabel8
        '
        appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = appearance5
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(8, 104)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(184, 20)
        Me.UltraLabel8.TabIndex = 16
        Me.UltraLabel8.Text = "Pros. satnica za razdoblje:"
        '
        'lblSatiProsjek
        '
        appearance6.FontData.BoldAsString = "True"
        appearance6.TextHAlignAsString = "Right"
        appearance6.TextVAlignAsString = "Middle"
        Me.lblSatiProsjek.Appearance = appearance6
        Me.lblSatiProsjek.Location = New System.Drawing.Point(128, 80)
        Me.lblSatiProsjek.Name = "lblSatiProsjek"
        Me.lblSatiProsjek.Size = New System.Drawing.Size(64, 20)
        Me.lblSatiProsjek.TabIndex = 15
        Me.lblSatiProsjek.Text = "0,00"
        '
        'lblSatiSuma
        '
        appearance7.FontData.BoldAsString = "True"
        appearance7.TextHAlignAsString = "Right"
        appearance7.TextVAlignAsString = "Middle"
        Me.lblSatiSuma.Appearance = appearance7
        Me.lblSatiSuma.Location = New System.Drawing.Point(128, 60)
        Me.lblSatiSuma.Name = "lblSatiSuma"
        Me.lblSatiSuma.Size = New System.Drawing.Size(64, 20)
        Me.lblSatiSuma.TabIndex = 14
        Me.lblSatiSuma.Text = "0,00"
        '
        'lblIznosProsjek
        '
        appearance8.FontData.BoldAsString = "True"
        appearance8.TextHAlignAsString = "Right"
        appearance8.TextVAlignAsString = "Middle"
        Me.lblIznosProsjek.Appearance = appearance8
        Me.lblIznosProsjek.Location = New System.Drawing.Point(112, 40)
        Me.lblIznosProsjek.Name = "lblIznosProsjek"
        Me.lblIznosProsjek.Size = New System.Drawing.Size(80, 20)
        Me.lblIznosProsjek.TabIndex = 6
        Me.lblIznosProsjek.Text = "0,00 kn"
        '
        'lblIznosSuma
        '
        appearance9.FontData.BoldAsString = "True"
        appearance9.TextHAlignAsString = "Right"
        appearance9.TextVAlignAsString = "Middle"
        Me.lblIznosSuma.Appearance = appearance9
        Me.lblIznosSuma.Location = New System.Drawing.Point(112, 20)
        Me.lblIznosSuma.Name = "lblIznosSuma"
        Me.lblIznosSuma.Size = New System.Drawing.Size(80, 20)
        Me.lblIznosSuma.TabIndex = 5
        Me.lblIznosSuma.Text = "0,00 kn"
        '
        'UltraLabel9
        '
        appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = appearance10
        Me.UltraLabel9.Location = New System.Drawing.Point(8, 80)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(120, 20)
        Me.UltraLabel9.TabIndex = 13
        Me.UltraLabel9.Text = "Pros. sati za razdoblje:"
        '
        'UltraLabel10
        '
        appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = appearance11
        Me.UltraLabel10.Location = New System.Drawing.Point(8, 60)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(120, 20)
        Me.UltraLabel10.TabIndex = 12
        Me.UltraLabel10.Text = "Uk. sati za razdoblje:"
        '
        'lblElemenata
        '
        appearance12.FontData.BoldAsString = "True"
        appearance12.TextVAlignAsString = "Middle"
        Me.lblElemenata.Appearance = appearance12
        Me.lblElemenata.Location = New System.Drawing.Point(84, 168)
        Me.lblElemenata.Name = "lblElemenata"
        Me.lblElemenata.Size = New System.Drawing.Size(28, 20)
        Me.lblElemenata.TabIndex = 11
        Me.lblElemenata.Text = "0"
        '
        'UltraLabel6
        '
        appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = appearance13
        Me.UltraLabel6.Location = New System.Drawing.Point(8, 168)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(84, 20)
        Me.UltraLabel6.TabIndex = 10
        Me.UltraLabel6.Text = "Oz. elemenata:"
        '
        'lblMjeseci
        '
        appearance14.FontData.BoldAsString = "True"
        appearance14.TextVAlignAsString = "Middle"
        Me.lblMjeseci.Appearance = appearance14
        Me.lblMjeseci.Location = New System.Drawing.Point(84, 148)
        Me.lblMjeseci.Name = "lblMjeseci"
        Me.lblMjeseci.Size = New System.Drawing.Size(28, 20)
        Me.lblMjeseci.TabIndex = 9
        Me.lblMjeseci.Text = "0"
        '
        'UltraLabel5
        '
        appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = appearance15
        Me.UltraLabel5.Location = New System.Drawing.Point(8, 148)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(72, 20)
        Me.UltraLabel5.TabIndex = 8
        Me.UltraLabel5.Text = "Raz. mjeseci:"
        '
        'UltraLabel4
        '
        appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = appearance16
        Me.UltraLabel4.Location = New System.Drawing.Point(8, 40)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel4.TabIndex = 4
        Me.UltraLabel4.Text = "Prosjek za razdoblje:"
        '
        'UltraLabel3
        '
        appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = appearance17
        Me.UltraLabel3.Location = New System.Drawing.Point(8, 20)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel3.TabIndex = 3
        Me.UltraLabel3.Text = "Ukupno za razdoblje:"
        '
        'btnCalc
        '
        Me.btnCalc.Location = New System.Drawing.Point(120, 148)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(75, 44)
        Me.btnCalc.TabIndex = 7
        Me.btnCalc.Text = "Izračunaj"
        '
        'btnZatvori
        '
        Me.btnZatvori.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnZatvori.Location = New System.Drawing.Point(368, 316)
        Me.btnZatvori.Name = "btnZatvori"
        Me.btnZatvori.Size = New System.Drawing.Size(75, 24)
        Me.btnZatvori.TabIndex = 6
        Me.btnZatvori.Text = "Zatvori"
        '
        'dsElementi
        '
        Me.dsElementi.DataSetName = "ELEMENTDataset"
        Me.dsElementi.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.dsElementi.Namespace = "http://www.tempuri.org/ELEMENT"
        '
        'dsRadnik
        '
        Me.dsRadnik.DataSetName = "RADNIKDataset"
        Me.dsRadnik.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.dsRadnik.Namespace = "http://www.tempuri.org/RADNIK"
        '
        'frmProsjekBrutoElemenata
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(450, 348)
        Me.Controls.Add(Me.btnZatvori)
        Me.Controls.Add(Me.UltraGroupBox4)
        Me.Controls.Add(Me.UltraGroupBox3)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmProsjekBrutoElemenata"
        Me.Text = "Prosjek Bruto Elemenata"
        Me.TopMost = True
        CType(Me.dteOD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        CType(Me.dsElementi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsRadnik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnZatvori As Infragistics.Win.Misc.UltraButton
    Friend WithEvents dteOD As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents dteDO As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblRadnik As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnCalc As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chlstElementi As System.Windows.Forms.CheckedListBox
    Friend WithEvents dsElementi As ZalbeNex.ELEMENTDataSet
    Friend WithEvents dsRadnik As ZalbeNex.RADNIKDataSet
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMjeseci As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblElemenata As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblSatnicaProsjek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblSatiProsjek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblSatiSuma As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblIznosProsjek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblIznosSuma As Infragistics.Win.Misc.UltraLabel
#End Region
End Class
