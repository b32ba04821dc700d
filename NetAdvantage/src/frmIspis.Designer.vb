Partial Class frmIspis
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

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  Friend WithEvents crvIzv As CrystalDecisions.Windows.Forms.CrystalReportViewer
  Friend WithEvents tlbDesno As System.Windows.Forms.ToolBar
  Friend WithEvents tbtnIzlaz As System.Windows.Forms.ToolBarButton
  Friend WithEvents imlAkcije As System.Windows.Forms.ImageList
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmIspis))
    Me.crvIzv = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
    Me.tlbDesno = New System.Windows.Forms.ToolBar()
    Me.tbtnIzlaz = New System.Windows.Forms.ToolBarButton()
    Me.imlAkcije = New System.Windows.Forms.ImageList(Me.components)
    Me.SuspendLayout()
    '
    'crvIzv
    '
    Me.crvIzv.ActiveViewIndex = -1
    Me.crvIzv.DisplayGroupTree = False
    Me.crvIzv.Dock = System.Windows.Forms.DockStyle.Fill
    Me.crvIzv.Location = New System.Drawing.Point(0, 0)
    Me.crvIzv.Name = "crvIzv"
    Me.crvIzv.ReportSource = Nothing
    Me.crvIzv.ShowGroupTreeButton = False
    Me.crvIzv.ShowRefreshButton = False
    Me.crvIzv.Size = New System.Drawing.Size(592, 373)
    Me.crvIzv.TabIndex = 0
    '
    'tlbDesno
    '
    Me.tlbDesno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.tlbDesno.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
    Me.tlbDesno.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbtnIzlaz})
    Me.tlbDesno.Dock = System.Windows.Forms.DockStyle.None
    Me.tlbDesno.DropDownArrows = True
    Me.tlbDesno.ImageList = Me.imlAkcije
    Me.tlbDesno.Location = New System.Drawing.Point(518, -2)
    Me.tlbDesno.Name = "tlbDesno"
    Me.tlbDesno.ShowToolTips = True
    Me.tlbDesno.Size = New System.Drawing.Size(72, 42)
    Me.tlbDesno.TabIndex = 5
    Me.tlbDesno.Wrappable = False
    '
    'tbtnIzlaz
    '
    Me.tbtnIzlaz.ImageIndex = 6
    Me.tbtnIzlaz.Text = "Esc - &Izlaz"
    '
    'imlAkcije
    '
    Me.imlAkcije.ImageSize = New System.Drawing.Size(16, 16)
    Me.imlAkcije.ImageStream = CType(resources.GetObject("imlAkcije.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.imlAkcije.TransparentColor = System.Drawing.Color.Transparent
    '
    'frmIspis
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(592, 373)
    Me.Controls.Add(Me.tlbDesno)
    Me.Controls.Add(Me.crvIzv)
    Me.KeyPreview = True
    Me.Name = "frmIspis"
    Me.Text = "Ispis"
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    Me.ResumeLayout(False)

  End Sub

End Class
