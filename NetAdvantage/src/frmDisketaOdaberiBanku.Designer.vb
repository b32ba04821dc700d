Partial Class frmDisketaOdaberiBanku
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnOdaberi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BankeDataSet1 As ZalbeNex.BANKEDataSet
    Friend WithEvents btnZatvori As Infragistics.Win.Misc.UltraButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDisketaOdaberiBanku))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("BANKE", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBANKE")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE1")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE2")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE3")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOBANKA")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POBANKA")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISPLACANJABANKE")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJABANKE")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIBANKE")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNBANKE")
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnOdaberi = New Infragistics.Win.Misc.UltraButton
        Me.btnZatvori = New Infragistics.Win.Misc.UltraButton
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.BankeDataSet1 = New ZalbeNex.BANKEDataSet
        Me.Panel2.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BankeDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel2.Controls.Add(Me.btnOdaberi)
        Me.Panel2.Controls.Add(Me.btnZatvori)
        Me.Panel2.Location = New System.Drawing.Point(8, 240)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(360, 24)
        Me.Panel2.TabIndex = 5
        '
        'btnOdaberi
        '
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnOdaberi.Appearance = Appearance1
        Me.btnOdaberi.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnOdaberi.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.btnOdaberi.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnOdaberi.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnOdaberi.Location = New System.Drawing.Point(0, 0)
        Me.btnOdaberi.Name = "btnOdaberi"
        Me.btnOdaberi.ShowFocusRect = False
        Me.btnOdaberi.ShowOutline = False
        Me.btnOdaberi.Size = New System.Drawing.Size(116, 24)
        Me.btnOdaberi.TabIndex = 0
        Me.btnOdaberi.Text = "F10 - &Odaberi"
        '
        'btnZatvori
        '
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnZatvori.Appearance = Appearance2
        Me.btnZatvori.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnZatvori.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.btnZatvori.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnZatvori.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnZatvori.Location = New System.Drawing.Point(244, 0)
        Me.btnZatvori.Name = "btnZatvori"
        Me.btnZatvori.ShowFocusRect = False
        Me.btnZatvori.ShowOutline = False
        Me.btnZatvori.Size = New System.Drawing.Size(116, 24)
        Me.btnZatvori.TabIndex = 1
        Me.btnZatvori.Text = "Esc - &Zatvori"
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DataMember = "BANKE"
        Me.UltraGrid1.DataSource = Me.BankeDataSet1
        UltraGridColumn1.Header.Caption = "Šifra"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 60
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 256
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Hidden = True
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Hidden = True
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Hidden = True
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Hidden = True
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn10.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(8, 8)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(360, 226)
        Me.UltraGrid1.TabIndex = 4
        Me.UltraGrid1.Text = "Banke"
        '
        'BankeDataSet1
        '
        Me.BankeDataSet1.DataSetName = "BANKEDataSet"
        Me.BankeDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.BankeDataSet1.Namespace = "http://www.tempuri.org/BANKE"
        '
        'frmDisketaOdaberiBanku
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(376, 270)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.UltraGrid1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmDisketaOdaberiBanku"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Disketa za banku - odabir banke"
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BankeDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
