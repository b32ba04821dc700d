Partial Public Class DOPRINOSWorkWith
    Inherits System.Windows.Forms.Form

    'Overrides dispose so it can clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
            If Not (Me.ultraExplorerWorkWith Is Nothing) Then
                RemoveHandler Me.ultraExplorerWorkWith.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
                RemoveHandler Me.ultraExplorerWorkWith.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown
                RemoveHandler Me.ultraExplorerWorkWith.KeyDown, AddressOf Me.ultraExplorerBar1_KeyDown
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private WithEvents userControlDataGridDOPRINOS As NetAdvantage.Components.DOPRINOSUserDataGrid
    Private imageListExplorerbar As System.Windows.Forms.ImageList
    Private ultraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Private _ItemWorkWithUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _ItemWorkWithUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _ItemWorkWithUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _ItemWorkWithUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _ItemWorkWithAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Private Form_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dateCB As System.Windows.Forms.DateTimePicker
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DOPRINOSWorkWith))
        Me.userControlDataGridDOPRINOS = New NetAdvantage.Components.DOPRINOSUserDataGrid()
        Me.imageListExplorerbar = New System.Windows.Forms.ImageList(Me.components)
        Me.ultraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._ItemWorkWithUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._ItemWorkWithUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._ItemWorkWithUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._ItemWorkWithUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._ItemWorkWithAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.Form_Fill_Panel = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dateCB = New System.Windows.Forms.DateTimePicker()
        CType(Me.ultraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Form_Fill_Panel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'userControlDataGridDOPRINOS
        '
        Me.userControlDataGridDOPRINOS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridDOPRINOS.DockPadding.All = 5
        Me.userControlDataGridDOPRINOS.FillAtStartup = False
        Me.userControlDataGridDOPRINOS.FillByIDVRSTADOPRINOSIDVRSTADOPRINOS = 0
        Me.userControlDataGridDOPRINOS.FillByPage = False
        Me.userControlDataGridDOPRINOS.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridDOPRINOS.Name = "userControlDataGridDOPRINOS"
        Me.userControlDataGridDOPRINOS.Size = New System.Drawing.Size(742, 457)
        Me.userControlDataGridDOPRINOS.TabIndex = 6
        '
        'imageListExplorerbar
        '
        Me.imageListExplorerbar.ImageSize = New System.Drawing.Size(16, 16)
        Me.imageListExplorerbar.ImageStream = CType(resources.GetObject("imageListExplorerbar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageListExplorerbar.TransparentColor = System.Drawing.Color.Transparent
        '
        'ultraDockManager1
        '
        Me.ultraDockManager1.HostControl = Me
        Me.ultraDockManager1.ShowCloseButton = False
        '
        '_ItemWorkWithUnpinnedTabAreaLeft
        '
        Me._ItemWorkWithUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._ItemWorkWithUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me._ItemWorkWithUnpinnedTabAreaLeft.Location = New System.Drawing.Point(5, 5)
        Me._ItemWorkWithUnpinnedTabAreaLeft.Name = "_ItemWorkWithUnpinnedTabAreaLeft"
        Me._ItemWorkWithUnpinnedTabAreaLeft.Owner = Me.ultraDockManager1
        Me._ItemWorkWithUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 457)
        Me._ItemWorkWithUnpinnedTabAreaLeft.TabIndex = 7
        '
        '_ItemWorkWithUnpinnedTabAreaRight
        '
        Me._ItemWorkWithUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._ItemWorkWithUnpinnedTabAreaRight.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me._ItemWorkWithUnpinnedTabAreaRight.Location = New System.Drawing.Point(747, 5)
        Me._ItemWorkWithUnpinnedTabAreaRight.Name = "_ItemWorkWithUnpinnedTabAreaRight"
        Me._ItemWorkWithUnpinnedTabAreaRight.Owner = Me.ultraDockManager1
        Me._ItemWorkWithUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 457)
        Me._ItemWorkWithUnpinnedTabAreaRight.TabIndex = 8
        '
        '_ItemWorkWithUnpinnedTabAreaTop
        '
        Me._ItemWorkWithUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._ItemWorkWithUnpinnedTabAreaTop.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me._ItemWorkWithUnpinnedTabAreaTop.Location = New System.Drawing.Point(5, 5)
        Me._ItemWorkWithUnpinnedTabAreaTop.Name = "_ItemWorkWithUnpinnedTabAreaTop"
        Me._ItemWorkWithUnpinnedTabAreaTop.Owner = Me.ultraDockManager1
        Me._ItemWorkWithUnpinnedTabAreaTop.Size = New System.Drawing.Size(742, 0)
        Me._ItemWorkWithUnpinnedTabAreaTop.TabIndex = 9
        '
        '_ItemWorkWithUnpinnedTabAreaBottom
        '
        Me._ItemWorkWithUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._ItemWorkWithUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me._ItemWorkWithUnpinnedTabAreaBottom.Location = New System.Drawing.Point(5, 462)
        Me._ItemWorkWithUnpinnedTabAreaBottom.Name = "_ItemWorkWithUnpinnedTabAreaBottom"
        Me._ItemWorkWithUnpinnedTabAreaBottom.Owner = Me.ultraDockManager1
        Me._ItemWorkWithUnpinnedTabAreaBottom.Size = New System.Drawing.Size(742, 0)
        Me._ItemWorkWithUnpinnedTabAreaBottom.TabIndex = 10
        '
        '_ItemWorkWithAutoHideControl
        '
        Me._ItemWorkWithAutoHideControl.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me._ItemWorkWithAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._ItemWorkWithAutoHideControl.Name = "_ItemWorkWithAutoHideControl"
        Me._ItemWorkWithAutoHideControl.Owner = Me.ultraDockManager1
        Me._ItemWorkWithAutoHideControl.TabIndex = 11
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.Controls.Add(Me.userControlDataGridDOPRINOS)
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(5, 5)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(742, 457)
        Me.Form_Fill_Panel.TabIndex = 12
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dateCB)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(5, 422)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(742, 40)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Odabrani period"
        '
        'dateCB
        '
        Me.dateCB.Location = New System.Drawing.Point(136, 12)
        Me.dateCB.Name = "dateCB"
        Me.dateCB.Size = New System.Drawing.Size(184, 21)
        Me.dateCB.TabIndex = 9
        '
        'DOPRINOSWorkWith
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(752, 467)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Controls.Add(Me._ItemWorkWithAutoHideControl)
        Me.Controls.Add(Me._ItemWorkWithUnpinnedTabAreaTop)
        Me.Controls.Add(Me._ItemWorkWithUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._ItemWorkWithUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._ItemWorkWithUnpinnedTabAreaRight)
        Me.DockPadding.All = 5
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.KeyPreview = True
        Me.Name = "DOPRINOSWorkWith"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "  Doprinosi"
        CType(Me.ultraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
