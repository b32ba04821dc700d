Partial Public Class frmRSMObrazac
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RSVRSTEOBVEZNIKA", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRSVRSTEOBVEZNIKA")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVRSVRSTEOBVEZNIKA")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RSVRSTEOBRACUNA", -1)
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRSVRSTEOBRACUNA")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVRSVRSTEOBRACUNA")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRSMObrazac))
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RSMA1", -1)
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDENTIFIKATOROBRASCA")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("REDNIBROJ")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIMEIIME")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MBGOSIGURANIKA")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OIBOSIGURANIKA")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAGRADARADA")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OO")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("B")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OD")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DOO")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSOBRACUNANEPLACERSMB")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSOSNOVICEZADOPRINOSERSMB")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MIO1RSMB")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MIO2RSMB")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSISPLACENEPLACERSMB")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarGroup6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Me.UltraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.CheckBoxUseMBoverOIB = New System.Windows.Forms.CheckBox
        Me.sifraobracuna = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label25 = New System.Windows.Forms.Label
        Me.UltraExplorerBarContainerControl3 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.mjesecisplate = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.godinaisplate = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.iznosobracunaneplace = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.iznososnovicezadoprinose = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.mio1 = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.mio2 = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.iznosisplaceneplace = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ucbVrstaObveznika = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.RsvrsteobveznikaDataSet1 = New ZalbeNex.RSVRSTEOBVEZNIKADataSet
        Me.adresa = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.nazivobveznika = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.oibobveznika = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblnazivvrsteobveznika = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.brojstranica = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.ucboVrstaObracuna = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.RsvrsteobracunaDataSet1 = New ZalbeNex.RSVRSTEOBRACUNADataSet
        Me.godinaobracuna = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.mjesecobracuna = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.identifikatorobrasca = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblNazivvrsteobracuna = New Infragistics.Win.Misc.UltraLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.brojosiguranika = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.UltraExplorerBarContainerControl4 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.ubtnRSRadniciResetiraj = New Infragistics.Win.Misc.UltraButton
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.RsmaDataSet1 = New ZalbeNex.RSMADataSet
        Me.SqlDataAdapter1 = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlDeleteCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlConnection2 = New System.Data.SqlClient.SqlConnection
        Me.SqlInsertCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlUpdateCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection
        Me.Label6 = New System.Windows.Forms.Label
        Me.UltraExplorerBar2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.UltraExplorerBarContainerControl2.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.sifraobracuna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.ucbVrstaObveznika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RsvrsteobveznikaDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.ucboVrstaObracuna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RsvrsteobracunaDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl4.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RsmaDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraExplorerBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBar2.SuspendLayout()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraExplorerBarContainerControl2
        '
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.UltraGroupBox5)
        Me.UltraExplorerBarContainerControl2.Location = New System.Drawing.Point(9, 21)
        Me.UltraExplorerBarContainerControl2.Name = "UltraExplorerBarContainerControl2"
        Me.UltraExplorerBarContainerControl2.Size = New System.Drawing.Size(745, 36)
        Me.UltraExplorerBarContainerControl2.TabIndex = 0
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox5.Controls.Add(Me.CheckBoxUseMBoverOIB)
        Me.UltraGroupBox5.Controls.Add(Me.sifraobracuna)
        Me.UltraGroupBox5.Controls.Add(Me.Label25)
        Me.UltraGroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(744, 32)
        Me.UltraGroupBox5.TabIndex = 0
        '
        'CheckBoxUseMBoverOIB
        '
        Me.CheckBoxUseMBoverOIB.Location = New System.Drawing.Point(220, 8)
        Me.CheckBoxUseMBoverOIB.Name = "CheckBoxUseMBoverOIB"
        Me.CheckBoxUseMBoverOIB.Size = New System.Drawing.Size(160, 16)
        Me.CheckBoxUseMBoverOIB.TabIndex = 1
        Me.CheckBoxUseMBoverOIB.Text = "Forsiraj korištenje MB-a"
        '
        'sifraobracuna
        '
        Appearance1.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance1
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        EditorButton1.Text = "Odaberi"
        Me.sifraobracuna.ButtonsRight.Add(EditorButton1)
        Me.sifraobracuna.Location = New System.Drawing.Point(76, 4)
        Me.sifraobracuna.Name = "sifraobracuna"
        Me.sifraobracuna.ReadOnly = True
        Me.sifraobracuna.Size = New System.Drawing.Size(134, 21)
        Me.sifraobracuna.TabIndex = 0
        Me.sifraobracuna.Text = "(nije odabran)"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(8, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 20)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Za obračun:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraExplorerBarContainerControl3
        '
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.Panel1)
        Me.UltraExplorerBarContainerControl3.Location = New System.Drawing.Point(9, 78)
        Me.UltraExplorerBarContainerControl3.Name = "UltraExplorerBarContainerControl3"
        Me.UltraExplorerBarContainerControl3.Size = New System.Drawing.Size(745, 500)
        Me.UltraExplorerBarContainerControl3.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.UltraGroupBox3)
        Me.Panel1.Controls.Add(Me.UltraGroupBox2)
        Me.Panel1.Controls.Add(Me.UltraGroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(746, 511)
        Me.Panel1.TabIndex = 190
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox3.Controls.Add(Me.mjesecisplate)
        Me.UltraGroupBox3.Controls.Add(Me.godinaisplate)
        Me.UltraGroupBox3.Controls.Add(Me.iznosobracunaneplace)
        Me.UltraGroupBox3.Controls.Add(Me.iznososnovicezadoprinose)
        Me.UltraGroupBox3.Controls.Add(Me.mio1)
        Me.UltraGroupBox3.Controls.Add(Me.mio2)
        Me.UltraGroupBox3.Controls.Add(Me.iznosisplaceneplace)
        Me.UltraGroupBox3.Controls.Add(Me.Label11)
        Me.UltraGroupBox3.Controls.Add(Me.Label12)
        Me.UltraGroupBox3.Controls.Add(Me.Label13)
        Me.UltraGroupBox3.Controls.Add(Me.Label14)
        Me.UltraGroupBox3.Controls.Add(Me.Label15)
        Me.UltraGroupBox3.Controls.Add(Me.Label16)
        Me.UltraGroupBox3.Controls.Add(Me.Label17)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(4, 246)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(738, 154)
        Me.UltraGroupBox3.TabIndex = 2
        Me.UltraGroupBox3.Text = "III. KONTROLNI PODACI PO OBVEZNIKU PODNOŠENJA PODATAKA"
        '
        'mjesecisplate
        '
        Me.mjesecisplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.mjesecisplate.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.mjesecisplate.InputMask = "##"
        Me.mjesecisplate.Location = New System.Drawing.Point(404, 128)
        Me.mjesecisplate.Name = "mjesecisplate"
        Me.mjesecisplate.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mjesecisplate.Size = New System.Drawing.Size(26, 20)
        Me.mjesecisplate.TabIndex = 6
        Me.mjesecisplate.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'godinaisplate
        '
        Me.godinaisplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.godinaisplate.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.godinaisplate.InputMask = "####"
        Me.godinaisplate.Location = New System.Drawing.Point(352, 128)
        Me.godinaisplate.Name = "godinaisplate"
        Me.godinaisplate.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.godinaisplate.Size = New System.Drawing.Size(38, 20)
        Me.godinaisplate.TabIndex = 5
        Me.godinaisplate.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'iznosobracunaneplace
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.iznosobracunaneplace.Appearance = Appearance2
        Me.iznosobracunaneplace.AutoSize = False
        Me.iznosobracunaneplace.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.iznosobracunaneplace.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.iznosobracunaneplace.InputMask = "{LOC} n,nnn,nnn.nn"
        Me.iznosobracunaneplace.Location = New System.Drawing.Point(330, 18)
        Me.iznosobracunaneplace.Name = "iznosobracunaneplace"
        Me.iznosobracunaneplace.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.iznosobracunaneplace.TabIndex = 0
        Me.iznosobracunaneplace.Text = " "
        '
        'iznososnovicezadoprinose
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.iznososnovicezadoprinose.Appearance = Appearance3
        Me.iznososnovicezadoprinose.AutoSize = False
        Me.iznososnovicezadoprinose.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.iznososnovicezadoprinose.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.iznososnovicezadoprinose.InputMask = "{LOC} n,nnn,nnn.nn"
        Me.iznososnovicezadoprinose.Location = New System.Drawing.Point(330, 40)
        Me.iznososnovicezadoprinose.Name = "iznososnovicezadoprinose"
        Me.iznososnovicezadoprinose.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.iznososnovicezadoprinose.TabIndex = 1
        Me.iznososnovicezadoprinose.Text = " "
        '
        'mio1
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.mio1.Appearance = Appearance4
        Me.mio1.AutoSize = False
        Me.mio1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.mio1.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.mio1.InputMask = "{LOC} n,nnn,nnn.nn"
        Me.mio1.Location = New System.Drawing.Point(330, 62)
        Me.mio1.Name = "mio1"
        Me.mio1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mio1.TabIndex = 2
        Me.mio1.Text = " "
        '
        'mio2
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.mio2.Appearance = Appearance5
        Me.mio2.AutoSize = False
        Me.mio2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.mio2.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.mio2.InputMask = "{LOC} n,nnn,nnn.nn"
        Me.mio2.Location = New System.Drawing.Point(330, 84)
        Me.mio2.Name = "mio2"
        Me.mio2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mio2.TabIndex = 3
        Me.mio2.Text = " "
        '
        'iznosisplaceneplace
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.iznosisplaceneplace.Appearance = Appearance6
        Me.iznosisplaceneplace.AutoSize = False
        Me.iznosisplaceneplace.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.iznosisplaceneplace.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.iznosisplaceneplace.InputMask = "{LOC} n,nnn,nnn.nn"
        Me.iznosisplaceneplace.Location = New System.Drawing.Point(330, 106)
        Me.iznosisplaceneplace.Name = "iznosisplaceneplace"
        Me.iznosisplaceneplace.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.iznosisplaceneplace.TabIndex = 4
        Me.iznosisplaceneplace.Text = " "
        '
        'Label11
        '
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(294, 20)
        Me.Label11.TabIndex = 195
        Me.Label11.Text = "1. Iznos obračunane plaće/naknade"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(294, 20)
        Me.Label12.TabIndex = 196
        Me.Label12.Text = "2. Iznos osnovice za obračun doprinosa"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 62)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(294, 20)
        Me.Label13.TabIndex = 197
        Me.Label13.Text = "3. Iznos obračunanog doprinosa za I. stup"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 84)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(294, 20)
        Me.Label14.TabIndex = 198
        Me.Label14.Text = "4. Iznos obračunanog doprinosa za II. stup"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 106)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(294, 20)
        Me.Label15.TabIndex = 199
        Me.Label15.Text = "5. Iznos isplaćene plaće/naknade"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 128)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(326, 20)
        Me.Label16.TabIndex = 200
        Me.Label16.Text = "6. Godina i mjesec isplate plaće/naknade/drugog dohotka"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.Location = New System.Drawing.Point(394, 128)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(8, 20)
        Me.Label17.TabIndex = 201
        Me.Label17.Text = "."
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.ucbVrstaObveznika)
        Me.UltraGroupBox2.Controls.Add(Me.adresa)
        Me.UltraGroupBox2.Controls.Add(Me.nazivobveznika)
        Me.UltraGroupBox2.Controls.Add(Me.oibobveznika)
        Me.UltraGroupBox2.Controls.Add(Me.Label8)
        Me.UltraGroupBox2.Controls.Add(Me.Label5)
        Me.UltraGroupBox2.Controls.Add(Me.Label9)
        Me.UltraGroupBox2.Controls.Add(Me.Label10)
        Me.UltraGroupBox2.Controls.Add(Me.lblnazivvrsteobveznika)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(4, 112)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(738, 132)
        Me.UltraGroupBox2.TabIndex = 1
        Me.UltraGroupBox2.Text = "II. PODACI O OBVEZNIKU PODNOŠENJA PODATAKA"
        '
        'ucbVrstaObveznika
        '
        Appearance7.TextHAlignAsString = "Center"
        Me.ucbVrstaObveznika.ButtonAppearance = Appearance7
        Appearance8.TextHAlignAsString = "Center"
        EditorButton2.Appearance = Appearance8
        EditorButton2.Text = "..."
        Me.ucbVrstaObveznika.ButtonsRight.Add(EditorButton2)
        Me.ucbVrstaObveznika.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ucbVrstaObveznika.DataSource = Me.RsvrsteobveznikaDataSet1.RSVRSTEOBVEZNIKA
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbVrstaObveznika.DisplayLayout.Appearance = Appearance9
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
        Me.ucbVrstaObveznika.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ucbVrstaObveznika.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbVrstaObveznika.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbVrstaObveznika.DisplayLayout.GroupByBox.Appearance = Appearance10
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbVrstaObveznika.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance11
        Me.ucbVrstaObveznika.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance12.BackColor2 = System.Drawing.SystemColors.Control
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbVrstaObveznika.DisplayLayout.GroupByBox.PromptAppearance = Appearance12
        Me.ucbVrstaObveznika.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbVrstaObveznika.DisplayLayout.MaxRowScrollRegions = 1
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbVrstaObveznika.DisplayLayout.Override.ActiveCellAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.SystemColors.Highlight
        Appearance14.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbVrstaObveznika.DisplayLayout.Override.ActiveRowAppearance = Appearance14
        Me.ucbVrstaObveznika.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbVrstaObveznika.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Me.ucbVrstaObveznika.DisplayLayout.Override.CardAreaAppearance = Appearance15
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbVrstaObveznika.DisplayLayout.Override.CellAppearance = Appearance16
        Me.ucbVrstaObveznika.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbVrstaObveznika.DisplayLayout.Override.CellPadding = 0
        Appearance17.BackColor = System.Drawing.SystemColors.Control
        Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance17.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbVrstaObveznika.DisplayLayout.Override.GroupByRowAppearance = Appearance17
        Appearance18.TextHAlignAsString = "Left"
        Me.ucbVrstaObveznika.DisplayLayout.Override.HeaderAppearance = Appearance18
        Me.ucbVrstaObveznika.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.ucbVrstaObveznika.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.ucbVrstaObveznika.DisplayLayout.Override.RowAppearance = Appearance19
        Me.ucbVrstaObveznika.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbVrstaObveznika.DisplayLayout.Override.TemplateAddRowAppearance = Appearance20
        Me.ucbVrstaObveznika.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbVrstaObveznika.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbVrstaObveznika.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbVrstaObveznika.DisplayMember = "IDRSVRSTEOBVEZNIKA"
        Me.ucbVrstaObveznika.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ucbVrstaObveznika.DropDownWidth = 400
        Me.ucbVrstaObveznika.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ucbVrstaObveznika.LimitToList = True
        Me.ucbVrstaObveznika.Location = New System.Drawing.Point(120, 88)
        Me.ucbVrstaObveznika.MaxDropDownItems = 20
        Me.ucbVrstaObveznika.Name = "ucbVrstaObveznika"
        Me.ucbVrstaObveznika.Size = New System.Drawing.Size(88, 22)
        Me.ucbVrstaObveznika.TabIndex = 4
        Me.ucbVrstaObveznika.ValueMember = "IDRSVRSTEOBVEZNIKA"
        '
        'RsvrsteobveznikaDataSet1
        '
        Me.RsvrsteobveznikaDataSet1.DataSetName = "RSVRSTEOBVEZNIKADataSet"
        Me.RsvrsteobveznikaDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.RsvrsteobveznikaDataSet1.Namespace = "http://www.tempuri.org/RSVRSTEOBVEZNIKA"
        '
        'adresa
        '
        Me.adresa.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.adresa.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.String
        Me.adresa.Location = New System.Drawing.Point(120, 66)
        Me.adresa.Name = "adresa"
        Me.adresa.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.adresa.Size = New System.Drawing.Size(312, 20)
        Me.adresa.TabIndex = 3
        Me.adresa.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'nazivobveznika
        '
        Me.nazivobveznika.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.nazivobveznika.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.String
        Me.nazivobveznika.Location = New System.Drawing.Point(120, 44)
        Me.nazivobveznika.Name = "nazivobveznika"
        Me.nazivobveznika.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nazivobveznika.Size = New System.Drawing.Size(312, 20)
        Me.nazivobveznika.TabIndex = 2
        Me.nazivobveznika.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'oibobveznika
        '
        Me.oibobveznika.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.oibobveznika.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.oibobveznika.InputMask = "###########"
        Me.oibobveznika.Location = New System.Drawing.Point(330, 18)
        Me.oibobveznika.Name = "oibobveznika"
        Me.oibobveznika.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.oibobveznika.TabIndex = 0
        Me.oibobveznika.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'Label8
        '
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(132, 20)
        Me.Label8.TabIndex = 178
        Me.Label8.Text = "2. Naziv obveznika"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.TabIndex = 176
        Me.Label5.Text = "1. OIB obveznika"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.TabIndex = 179
        Me.Label9.Text = "3. Adresa obveznika"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(10, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.TabIndex = 180
        Me.Label10.Text = "4. Vrsta obveznika"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnazivvrsteobveznika
        '
        Me.lblnazivvrsteobveznika.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance21.TextVAlignAsString = "Middle"
        Appearance21.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.lblnazivvrsteobveznika.Appearance = Appearance21
        Me.lblnazivvrsteobveznika.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblnazivvrsteobveznika.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblnazivvrsteobveznika.Location = New System.Drawing.Point(212, 88)
        Me.lblnazivvrsteobveznika.Name = "lblnazivvrsteobveznika"
        Me.lblnazivvrsteobveznika.Size = New System.Drawing.Size(522, 22)
        Me.lblnazivvrsteobveznika.TabIndex = 175
        Me.lblnazivvrsteobveznika.Tag = "NAZIVELEMENT"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.Label20)
        Me.UltraGroupBox1.Controls.Add(Me.brojstranica)
        Me.UltraGroupBox1.Controls.Add(Me.ucboVrstaObracuna)
        Me.UltraGroupBox1.Controls.Add(Me.godinaobracuna)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.mjesecobracuna)
        Me.UltraGroupBox1.Controls.Add(Me.identifikatorobrasca)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.Label18)
        Me.UltraGroupBox1.Controls.Add(Me.lblNazivvrsteobracuna)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.brojosiguranika)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(4, 4)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(738, 106)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "I. OSNOVNI PODACI"
        '
        'Label20
        '
        Me.Label20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 82)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(280, 20)
        Me.Label20.TabIndex = 190
        Me.Label20.Text = "5. Broj stranica B koje se prilažu stranici A"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'brojstranica
        '
        Me.brojstranica.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.brojstranica.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.brojstranica.InputMask = "#####"
        Me.brojstranica.Location = New System.Drawing.Point(364, 82)
        Me.brojstranica.Name = "brojstranica"
        Me.brojstranica.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.brojstranica.ReadOnly = True
        Me.brojstranica.Size = New System.Drawing.Size(66, 20)
        Me.brojstranica.TabIndex = 5
        Me.brojstranica.TabStop = False
        Me.brojstranica.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'ucboVrstaObracuna
        '
        Me.ucboVrstaObracuna.AutoSize = False
        Appearance22.TextHAlignAsString = "Center"
        Me.ucboVrstaObracuna.ButtonAppearance = Appearance22
        Appearance23.TextHAlignAsString = "Center"
        EditorButton3.Appearance = Appearance23
        EditorButton3.Text = "..."
        Me.ucboVrstaObracuna.ButtonsRight.Add(EditorButton3)
        Me.ucboVrstaObracuna.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ucboVrstaObracuna.DataSource = Me.RsvrsteobracunaDataSet1.RSVRSTEOBRACUNA
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucboVrstaObracuna.DisplayLayout.Appearance = Appearance24
        UltraGridColumn3.Header.VisiblePosition = 0
        UltraGridColumn4.Header.VisiblePosition = 1
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn3, UltraGridColumn4})
        Me.ucboVrstaObracuna.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ucboVrstaObracuna.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucboVrstaObracuna.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboVrstaObracuna.DisplayLayout.GroupByBox.Appearance = Appearance25
        Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboVrstaObracuna.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance26
        Me.ucboVrstaObracuna.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance27.BackColor2 = System.Drawing.SystemColors.Control
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboVrstaObracuna.DisplayLayout.GroupByBox.PromptAppearance = Appearance27
        Me.ucboVrstaObracuna.DisplayLayout.MaxColScrollRegions = 1
        Me.ucboVrstaObracuna.DisplayLayout.MaxRowScrollRegions = 1
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucboVrstaObracuna.DisplayLayout.Override.ActiveCellAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.SystemColors.Highlight
        Appearance29.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucboVrstaObracuna.DisplayLayout.Override.ActiveRowAppearance = Appearance29
        Me.ucboVrstaObracuna.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucboVrstaObracuna.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Me.ucboVrstaObracuna.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Appearance31.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucboVrstaObracuna.DisplayLayout.Override.CellAppearance = Appearance31
        Me.ucboVrstaObracuna.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucboVrstaObracuna.DisplayLayout.Override.CellPadding = 0
        Appearance32.BackColor = System.Drawing.SystemColors.Control
        Appearance32.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance32.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboVrstaObracuna.DisplayLayout.Override.GroupByRowAppearance = Appearance32
        Appearance33.TextHAlignAsString = "Left"
        Me.ucboVrstaObracuna.DisplayLayout.Override.HeaderAppearance = Appearance33
        Me.ucboVrstaObracuna.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.ucboVrstaObracuna.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.ucboVrstaObracuna.DisplayLayout.Override.RowAppearance = Appearance34
        Me.ucboVrstaObracuna.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance35.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucboVrstaObracuna.DisplayLayout.Override.TemplateAddRowAppearance = Appearance35
        Me.ucboVrstaObracuna.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucboVrstaObracuna.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucboVrstaObracuna.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucboVrstaObracuna.DisplayMember = "IDRSVRSTEOBRACUNA"
        Me.ucboVrstaObracuna.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ucboVrstaObracuna.DropDownWidth = 400
        Me.ucboVrstaObracuna.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ucboVrstaObracuna.LimitToList = True
        Me.ucboVrstaObracuna.Location = New System.Drawing.Point(364, 38)
        Me.ucboVrstaObracuna.MaxDropDownItems = 20
        Me.ucboVrstaObracuna.Name = "ucboVrstaObracuna"
        Me.ucboVrstaObracuna.Size = New System.Drawing.Size(66, 20)
        Me.ucboVrstaObracuna.TabIndex = 3
        Me.ucboVrstaObracuna.ValueMember = "IDRSVRSTEOBRACUNA"
        '
        'RsvrsteobracunaDataSet1
        '
        Me.RsvrsteobracunaDataSet1.DataSetName = "RSVRSTEOBRACUNADataSet"
        Me.RsvrsteobracunaDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.RsvrsteobracunaDataSet1.Namespace = "http://www.tempuri.org/RSVRSTEOBRACUNA"
        '
        'godinaobracuna
        '
        Me.godinaobracuna.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.godinaobracuna.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.godinaobracuna.InputMask = "####"
        Me.godinaobracuna.Location = New System.Drawing.Point(206, 38)
        Me.godinaobracuna.Name = "godinaobracuna"
        Me.godinaobracuna.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.godinaobracuna.Size = New System.Drawing.Size(42, 20)
        Me.godinaobracuna.TabIndex = 2
        Me.godinaobracuna.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'Label3
        '
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(152, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 20)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "i godinu:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mjesecobracuna
        '
        Me.mjesecobracuna.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.mjesecobracuna.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.mjesecobracuna.InputMask = "##"
        Me.mjesecobracuna.Location = New System.Drawing.Point(118, 38)
        Me.mjesecobracuna.Name = "mjesecobracuna"
        Me.mjesecobracuna.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mjesecobracuna.Size = New System.Drawing.Size(30, 20)
        Me.mjesecobracuna.TabIndex = 1
        Me.mjesecobracuna.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'identifikatorobrasca
        '
        Me.identifikatorobrasca.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.identifikatorobrasca.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.identifikatorobrasca.InputMask = "####"
        Me.identifikatorobrasca.Location = New System.Drawing.Point(384, 16)
        Me.identifikatorobrasca.Name = "identifikatorobrasca"
        Me.identifikatorobrasca.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.identifikatorobrasca.Size = New System.Drawing.Size(46, 20)
        Me.identifikatorobrasca.TabIndex = 0
        Me.identifikatorobrasca.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 20)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "1. Identifikator obrasca"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 20)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "2. Podaci za mjesec"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.Location = New System.Drawing.Point(264, 38)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 20)
        Me.Label18.TabIndex = 188
        Me.Label18.Text = "3. Vrsta obračuna"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNazivvrsteobracuna
        '
        Me.lblNazivvrsteobracuna.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance36.TextVAlignAsString = "Middle"
        Appearance36.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.lblNazivvrsteobracuna.Appearance = Appearance36
        Me.lblNazivvrsteobracuna.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNazivvrsteobracuna.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblNazivvrsteobracuna.Location = New System.Drawing.Point(434, 38)
        Me.lblNazivvrsteobracuna.Name = "lblNazivvrsteobracuna"
        Me.lblNazivvrsteobracuna.Size = New System.Drawing.Size(298, 22)
        Me.lblNazivvrsteobracuna.TabIndex = 174
        Me.lblNazivvrsteobracuna.Tag = "NAZIVELEMENT"
        '
        'Label4
        '
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(280, 20)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "4. Broj osiguranika za koje se podnosi obrazac R-Sm"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'brojosiguranika
        '
        Me.brojosiguranika.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.brojosiguranika.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Double
        Me.brojosiguranika.InputMask = "#####"
        Me.brojosiguranika.Location = New System.Drawing.Point(364, 60)
        Me.brojosiguranika.Name = "brojosiguranika"
        Me.brojosiguranika.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.brojosiguranika.Size = New System.Drawing.Size(66, 20)
        Me.brojosiguranika.TabIndex = 4
        Me.brojosiguranika.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraExplorerBarContainerControl4
        '
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.ubtnRSRadniciResetiraj)
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.UltraGrid1)
        Me.UltraExplorerBarContainerControl4.Location = New System.Drawing.Point(9, 599)
        Me.UltraExplorerBarContainerControl4.Name = "UltraExplorerBarContainerControl4"
        Me.UltraExplorerBarContainerControl4.Size = New System.Drawing.Size(745, 428)
        Me.UltraExplorerBarContainerControl4.TabIndex = 2
        '
        'ubtnRSRadniciResetiraj
        '
        Me.ubtnRSRadniciResetiraj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance37.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance37.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance37.FontData.UnderlineAsString = "True"
        Appearance37.ForeColor = System.Drawing.Color.Black
        Appearance37.Image = resources.GetObject("Appearance37.Image")
        Appearance37.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.ubtnRSRadniciResetiraj.Appearance = Appearance37
        Me.ubtnRSRadniciResetiraj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.ubtnRSRadniciResetiraj.ImageSize = New System.Drawing.Size(17, 15)
        Me.ubtnRSRadniciResetiraj.Location = New System.Drawing.Point(720, 1)
        Me.ubtnRSRadniciResetiraj.Name = "ubtnRSRadniciResetiraj"
        Me.ubtnRSRadniciResetiraj.ShowFocusRect = False
        Me.ubtnRSRadniciResetiraj.Size = New System.Drawing.Size(24, 18)
        Me.ubtnRSRadniciResetiraj.TabIndex = 4
        Me.ubtnRSRadniciResetiraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid1.DataMember = "RSMA1"
        Me.UltraGrid1.DataSource = Me.RsmaDataSet1
        Appearance38.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance38.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance38.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance38
        UltraGridColumn5.Header.VisiblePosition = 0
        UltraGridColumn5.Hidden = True
        UltraGridColumn6.Header.VisiblePosition = 1
        UltraGridColumn6.Hidden = True
        UltraGridColumn7.Header.Caption = "Red. broj"
        UltraGridColumn7.Header.VisiblePosition = 2
        UltraGridColumn7.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn7.Width = 75
        UltraGridColumn8.Header.Caption = "Prezime i ime"
        UltraGridColumn8.Header.VisiblePosition = 4
        UltraGridColumn8.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn9.Header.Caption = "MBG osiguranika"
        UltraGridColumn9.Header.VisiblePosition = 3
        UltraGridColumn9.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn10.Header.VisiblePosition = 5
        UltraGridColumn11.Header.Caption = "Šif. op."
        UltraGridColumn11.Header.VisiblePosition = 6
        UltraGridColumn11.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn11.Width = 49
        UltraGridColumn12.Header.VisiblePosition = 7
        UltraGridColumn12.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn12.Width = 34
        UltraGridColumn13.Header.VisiblePosition = 8
        UltraGridColumn13.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn13.Width = 33
        UltraGridColumn14.Header.VisiblePosition = 9
        UltraGridColumn14.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn14.Width = 75
        UltraGridColumn15.Header.Caption = "DO"
        UltraGridColumn15.Header.VisiblePosition = 10
        UltraGridColumn15.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn15.Width = 72
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextTrimming = Infragistics.Win.TextTrimming.None
        UltraGridColumn16.CellAppearance = Appearance39
        UltraGridColumn16.Header.Caption = "Obr. plaća"
        UltraGridColumn16.Header.VisiblePosition = 11
        UltraGridColumn16.MaskInput = "{LOC}n,nnn,nnn.nn"
        UltraGridColumn16.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        Appearance40.TextHAlignAsString = "Right"
        UltraGridColumn17.CellAppearance = Appearance40
        UltraGridColumn17.Header.Caption = "Osn. za dopr."
        UltraGridColumn17.Header.VisiblePosition = 12
        UltraGridColumn17.MaskInput = "{LOC}n,nnn,nnn.nn"
        UltraGridColumn17.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        Appearance41.TextHAlignAsString = "Right"
        UltraGridColumn18.CellAppearance = Appearance41
        UltraGridColumn18.Header.Caption = "MIO I"
        UltraGridColumn18.Header.VisiblePosition = 13
        UltraGridColumn18.MaskInput = "{LOC}n,nnn,nnn.nn"
        UltraGridColumn18.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        Appearance42.TextHAlignAsString = "Right"
        UltraGridColumn19.CellAppearance = Appearance42
        UltraGridColumn19.Header.Caption = "MIO II"
        UltraGridColumn19.Header.VisiblePosition = 14
        UltraGridColumn19.MaskInput = "{LOC}n,nnn,nnn.nn"
        UltraGridColumn19.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        Appearance43.TextHAlignAsString = "Right"
        UltraGridColumn20.CellAppearance = Appearance43
        UltraGridColumn20.Header.Caption = "Ispl. plaća"
        UltraGridColumn20.Header.VisiblePosition = 15
        UltraGridColumn20.MaskInput = "{LOC}n,nnn,nnn.nn"
        UltraGridColumn20.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20})
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.FontData.Name = "Verdana"
        Appearance44.FontData.SizeInPoints = 8.0!
        Appearance44.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand3.Header.Appearance = Appearance44
        Appearance45.BackColor = System.Drawing.Color.MidnightBlue
        Appearance45.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand3.Override.HeaderAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.Color.Lavender
        UltraGridBand3.Override.RowAlternateAppearance = Appearance46
        Appearance47.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand3.Override.RowAppearance = Appearance47
        Appearance48.BackColor = System.Drawing.Color.CadetBlue
        Appearance48.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand3.Override.SelectedRowAppearance = Appearance48
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance49.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance49.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance49.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid1.DisplayLayout.CaptionAppearance = Appearance49
        Appearance50.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance50.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance50
        Appearance51.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance51
        Me.UltraGrid1.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(744, 426)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "Podaci o osiguranicima"
        Me.UltraGrid1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'RsmaDataSet1
        '
        Me.RsmaDataSet1.DataSetName = "RSMADataSet"
        Me.RsmaDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.RsmaDataSet1.Namespace = "http://www.tempuri.org/RSMA"
        '
        'SqlDataAdapter1
        '
        Me.SqlDataAdapter1.DeleteCommand = Me.SqlDeleteCommand1
        Me.SqlDataAdapter1.InsertCommand = Me.SqlInsertCommand1
        Me.SqlDataAdapter1.SelectCommand = Me.SqlSelectCommand1
        Me.SqlDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "RSMA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SIFRAOBRACUNARSM", "SIFRAOBRACUNARSM"), New System.Data.Common.DataColumnMapping("IDENTIFIKATOROBRASCA", "IDENTIFIKATOROBRASCA")})})
        Me.SqlDataAdapter1.UpdateCommand = Me.SqlUpdateCommand1
        '
        'SqlDeleteCommand1
        '
        Me.SqlDeleteCommand1.CommandText = "DELETE FROM RSMA WHERE (IDENTIFIKATOROBRASCA = @Original_IDENTIFIKATOROBRASCA) A" & _
        "ND (SIFRAOBRACUNARSM = @Original_SIFRAOBRACUNARSM)"
        Me.SqlDeleteCommand1.Connection = Me.SqlConnection2
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDENTIFIKATOROBRASCA", System.Data.SqlDbType.VarChar, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDENTIFIKATOROBRASCA", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SIFRAOBRACUNARSM", System.Data.SqlDbType.VarChar, 11, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SIFRAOBRACUNARSM", System.Data.DataRowVersion.Original, Nothing))
        '
        'SqlConnection2
        '
        Me.SqlConnection2.ConnectionString = "workstation id=devhost.example;packet size=4096;user id=sa;integrated security=SSPI;data " & _
        "source=devhost.example;persist security info=False;initial catalog=DALTEVIK"
        '
        'SqlInsertCommand1
        '
        Me.SqlInsertCommand1.CommandText = "INSERT INTO RSMA(SIFRAOBRACUNARSM, IDENTIFIKATOROBRASCA) VALUES (@SIFRAOBRACUNAR" & _
        "SM, @IDENTIFIKATOROBRASCA); SELECT SIFRAOBRACUNARSM, IDENTIFIKATOROBRASCA FROM R" & _
        "SMA WHERE (IDENTIFIKATOROBRASCA = @IDENTIFIKATOROBRASCA)"
        Me.SqlInsertCommand1.Connection = Me.SqlConnection2
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SIFRAOBRACUNARSM", System.Data.SqlDbType.VarChar, 11, "SIFRAOBRACUNARSM"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDENTIFIKATOROBRASCA", System.Data.SqlDbType.VarChar, 4, "IDENTIFIKATOROBRASCA"))
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT SIFRAOBRACUNARSM, IDENTIFIKATOROBRASCA, OIBKORISNIK FROM RSMA, KORISNIK W" & _
        "HERE (SIFRAOBRACUNARSM = @sifraobracuna)"
        Me.SqlSelectCommand1.Connection = Me.SqlConnection2
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@sifraobracuna", System.Data.SqlDbType.VarChar, 11, "SIFRAOBRACUNARSM"))
        '
        'SqlUpdateCommand1
        '
        Me.SqlUpdateCommand1.CommandText = "UPDATE RSMA SET SIFRAOBRACUNARSM = @SIFRAOBRACUNARSM, IDENTIFIKATOROBRASCA = @IDE" & _
        "NTIFIKATOROBRASCA WHERE (IDENTIFIKATOROBRASCA = @Original_IDENTIFIKATOROBRASCA) " & _
        "AND (SIFRAOBRACUNARSM = @Original_SIFRAOBRACUNARSM); SELECT SIFRAOBRACUNARSM, IDE" & _
        "NTIFIKATOROBRASCA FROM RSMA WHERE (IDENTIFIKATOROBRASCA = @IDENTIFIKATOROBRASCA)"
        Me.SqlUpdateCommand1.Connection = Me.SqlConnection2
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SIFRAOBRACUNARSM", System.Data.SqlDbType.VarChar, 11, "SIFRAOBRACUNARSM"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDENTIFIKATOROBRASCA", System.Data.SqlDbType.VarChar, 4, "IDENTIFIKATOROBRASCA"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDENTIFIKATOROBRASCA", System.Data.SqlDbType.VarChar, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDENTIFIKATOROBRASCA", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SIFRAOBRACUNARSM", System.Data.SqlDbType.VarChar, 11, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SIFRAOBRACUNARSM", System.Data.DataRowVersion.Original, Nothing))
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "workstation id=devhost.example;packet size=4096;user id=sa;data source=devhost.example;persist secu" & _
        "rity info=False;initial catalog=DALTEVIK"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Location = New System.Drawing.Point(496, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 17)
        Me.Label6.TabIndex = 165
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraExplorerBar2
        '
        Me.UltraExplorerBar2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraExplorerBar2.Controls.Add(Me.UltraExplorerBarContainerControl2)
        Me.UltraExplorerBar2.Controls.Add(Me.UltraExplorerBarContainerControl3)
        Me.UltraExplorerBar2.Controls.Add(Me.UltraExplorerBarContainerControl4)
        Me.UltraExplorerBar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl2
        UltraExplorerBarGroup1.Key = "parametri"
        UltraExplorerBarGroup1.Settings.ContainerHeight = 36
        UltraExplorerBarGroup1.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup1.Text = "Parametri R-Sm obrasca"
        UltraExplorerBarGroup2.Container = Me.UltraExplorerBarContainerControl3
        UltraExplorerBarGroup2.Key = "stranicaa"
        UltraExplorerBarGroup2.Settings.ContainerHeight = 500
        UltraExplorerBarGroup2.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup2.Text = "Stranica A"
        UltraExplorerBarGroup2.Visible = False
        UltraExplorerBarGroup3.Container = Me.UltraExplorerBarContainerControl4
        UltraExplorerBarGroup3.Key = "stranicab"
        UltraExplorerBarGroup3.Settings.ContainerHeight = 428
        UltraExplorerBarGroup3.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup3.Text = "Stranica B"
        UltraExplorerBarGroup3.Visible = False
        Me.UltraExplorerBar2.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3})
        Me.UltraExplorerBar2.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar2.GroupSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar2.GroupSettings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar2.GroupSettings.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.[False]
        Appearance52.BackColor = System.Drawing.Color.LightSteelBlue
        Me.UltraExplorerBar2.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance52
        Me.UltraExplorerBar2.GroupSettings.ItemAreaInnerMargins.Bottom = 2
        Me.UltraExplorerBar2.GroupSettings.ItemAreaInnerMargins.Left = 5
        Me.UltraExplorerBar2.GroupSettings.ItemAreaInnerMargins.Right = 5
        Me.UltraExplorerBar2.GroupSettings.ItemAreaInnerMargins.Top = 2
        Me.UltraExplorerBar2.GroupSettings.ItemAreaOuterMargins.Bottom = 0
        Me.UltraExplorerBar2.GroupSettings.ItemAreaOuterMargins.Left = 2
        Me.UltraExplorerBar2.GroupSettings.ItemAreaOuterMargins.Right = 2
        Me.UltraExplorerBar2.GroupSettings.ItemAreaOuterMargins.Top = 0
        Me.UltraExplorerBar2.GroupSettings.NavigationAllowHide = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar2.GroupSpacing = 0
        Me.UltraExplorerBar2.ItemSettings.AllowDragCopy = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
        Me.UltraExplorerBar2.ItemSettings.AllowDragMove = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
        Me.UltraExplorerBar2.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar2.ItemSettings.Height = 18
        Me.UltraExplorerBar2.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Button
        Me.UltraExplorerBar2.Location = New System.Drawing.Point(0, 0)
        Me.UltraExplorerBar2.Margins.Bottom = 2
        Me.UltraExplorerBar2.Margins.Left = 0
        Me.UltraExplorerBar2.Margins.Right = 0
        Me.UltraExplorerBar2.Margins.Top = 2
        Me.UltraExplorerBar2.Name = "UltraExplorerBar2"
        Me.UltraExplorerBar2.NavigationAllowGroupReorder = False
        Me.UltraExplorerBar2.Size = New System.Drawing.Size(780, 786)
        Me.UltraExplorerBar2.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.VisualStudio2005Toolbox
        Me.UltraExplorerBar2.TabIndex = 0
        '
        'UltraExplorerBar1
        '
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraExplorerBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        UltraExplorerBarItem1.Key = "ponovnostvori"
        UltraExplorerBarItem1.Text = "Ponovno stvori obrazac"
        UltraExplorerBarGroup4.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1})
        UltraExplorerBarGroup4.Key = "sadrzaj"
        UltraExplorerBarGroup4.Text = "Sadržaj obrasca"
        UltraExplorerBarItem2.Key = "stranicaa"
        UltraExplorerBarItem2.Text = "Ispiši stranicu A"
        UltraExplorerBarItem3.Key = "stranicab"
        UltraExplorerBarItem3.Text = "Ispiši stranicu B"
        UltraExplorerBarGroup5.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem2, UltraExplorerBarItem3})
        UltraExplorerBarGroup5.Text = "Ispis obrasca"
        UltraExplorerBarItem4.Key = "datoteka"
        UltraExplorerBarItem4.Text = "Snimi datoteku i ispiši stranicu A (hash)"
        UltraExplorerBarGroup6.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem4})
        UltraExplorerBarGroup6.Text = "Datoteka za elektroničku predaju"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup4, UltraExplorerBarGroup5, UltraExplorerBarGroup6})
        Me.UltraExplorerBar1.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar1.GroupSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar1.GroupSettings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar1.GroupSettings.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar1.GroupSettings.NavigationAllowHide = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar1.GroupSpacing = 0
        Me.UltraExplorerBar1.ItemSettings.AllowDragCopy = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
        Me.UltraExplorerBar1.ItemSettings.AllowDragMove = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
        Me.UltraExplorerBar1.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar1.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Button
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(779, 0)
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.NavigationAllowGroupReorder = False
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(281, 786)
        Me.UltraExplorerBar1.TabIndex = 1
        Me.UltraExplorerBar1.Visible = False
        '
        'frmRSMObrazac
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1060, 786)
        Me.Controls.Add(Me.UltraExplorerBar1)
        Me.Controls.Add(Me.UltraExplorerBar2)
        Me.Controls.Add(Me.Label6)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Name = "frmRSMObrazac"
        Me.Text = "  Obrazac R-Sm"
        Me.UltraExplorerBarContainerControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        CType(Me.sifraobracuna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.ucbVrstaObveznika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RsvrsteobveznikaDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.ucboVrstaObracuna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RsvrsteobracunaDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl4.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RsmaDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraExplorerBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBar2.ResumeLayout(False)
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
