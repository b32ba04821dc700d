Partial Class BENEFICIRANIWorkWith
    Inherits System.Windows.Forms.Form

    Private WithEvents userControlDataGridBENEFICIRANI As NetAdvantage.Components.BENEFICIRANIUserDataGrid
    Private imageListExplorerbar As System.Windows.Forms.ImageList
    Private ultraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Private _ItemWorkWithUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _ItemWorkWithUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _ItemWorkWithUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _ItemWorkWithUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _ItemWorkWithAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Private Form_Fill_Panel As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
            If Not (Me.ultraExplorerWorkWith Is Nothing) Then
                RemoveHandler Me.ultraExplorerWorkWith.ItemClick, AddressOf ultraExplorerBar1_ItemClick
                RemoveHandler Me.ultraExplorerWorkWith.MouseDown, AddressOf ultraExplorerBar1_MouseDown
                RemoveHandler Me.ultraExplorerWorkWith.KeyDown, AddressOf ultraExplorerBar1_KeyDown
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(BENEFICIRANIWorkWith))
        Me.userControlDataGridBENEFICIRANI = New NetAdvantage.Components.BENEFICIRANIUserDataGrid
        Me.imageListExplorerbar = New System.Windows.Forms.ImageList(Me.components)
        Me.ultraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._ItemWorkWithUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._ItemWorkWithUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._ItemWorkWithUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._ItemWorkWithUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._ItemWorkWithAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.Form_Fill_Panel = New System.Windows.Forms.Panel
        CType(Me.ultraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Form_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'userControlDataGridBENEFICIRANI
        '
        Me.userControlDataGridBENEFICIRANI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridBENEFICIRANI.DockPadding.All = 5
        Me.userControlDataGridBENEFICIRANI.FillAtStartup = False
        Me.userControlDataGridBENEFICIRANI.Name = "userControlDataGridBENEFICIRANI"
        Me.userControlDataGridBENEFICIRANI.TabIndex = 6
        Me.userControlDataGridBENEFICIRANI.Location = New System.Drawing.Point(16, 20)
        Me.userControlDataGridBENEFICIRANI.Size = New System.Drawing.Size(728, 400)
        AddHandler Me.userControlDataGridBENEFICIRANI.KeyDown, AddressOf Me.DataGrid_KeyDown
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
        Me._ItemWorkWithUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._ItemWorkWithUnpinnedTabAreaLeft.Location = New System.Drawing.Point(5, 5)
        Me._ItemWorkWithUnpinnedTabAreaLeft.Name = "_ItemWorkWithUnpinnedTabAreaLeft"
        Me._ItemWorkWithUnpinnedTabAreaLeft.Owner = Me.ultraDockManager1
        Me._ItemWorkWithUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 434)
        Me._ItemWorkWithUnpinnedTabAreaLeft.TabIndex = 7
        '
        '_ItemWorkWithUnpinnedTabAreaRight
        '
        Me._ItemWorkWithUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._ItemWorkWithUnpinnedTabAreaRight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._ItemWorkWithUnpinnedTabAreaRight.Location = New System.Drawing.Point(635, 5)
        Me._ItemWorkWithUnpinnedTabAreaRight.Name = "_ItemWorkWithUnpinnedTabAreaRight"
        Me._ItemWorkWithUnpinnedTabAreaRight.Owner = Me.ultraDockManager1
        Me._ItemWorkWithUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 434)
        Me._ItemWorkWithUnpinnedTabAreaRight.TabIndex = 8
        '
        '_ItemWorkWithUnpinnedTabAreaTop
        '
        Me._ItemWorkWithUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._ItemWorkWithUnpinnedTabAreaTop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._ItemWorkWithUnpinnedTabAreaTop.Location = New System.Drawing.Point(5, 5)
        Me._ItemWorkWithUnpinnedTabAreaTop.Name = "_ItemWorkWithUnpinnedTabAreaTop"
        Me._ItemWorkWithUnpinnedTabAreaTop.Owner = Me.ultraDockManager1
        Me._ItemWorkWithUnpinnedTabAreaTop.Size = New System.Drawing.Size(752, 0)
        Me._ItemWorkWithUnpinnedTabAreaTop.TabIndex = 9
        '
        '_ItemWorkWithUnpinnedTabAreaBottom
        '
        Me._ItemWorkWithUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._ItemWorkWithUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._ItemWorkWithUnpinnedTabAreaBottom.Location = New System.Drawing.Point(5, 448)
        Me._ItemWorkWithUnpinnedTabAreaBottom.Name = "_ItemWorkWithUnpinnedTabAreaBottom"
        Me._ItemWorkWithUnpinnedTabAreaBottom.Owner = Me.ultraDockManager1
        Me._ItemWorkWithUnpinnedTabAreaBottom.Size = New System.Drawing.Size(752, 0)
        Me._ItemWorkWithUnpinnedTabAreaBottom.TabIndex = 10
        '
        '_ItemWorkWithAutoHideControl
        '
        Me._ItemWorkWithAutoHideControl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._ItemWorkWithAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._ItemWorkWithAutoHideControl.Name = "_ItemWorkWithAutoHideControl"
        Me._ItemWorkWithAutoHideControl.Owner = Me.ultraDockManager1
        Me._ItemWorkWithAutoHideControl.TabIndex = 11
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.Controls.Add(Me.userControlDataGridBENEFICIRANI)
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(5, 5)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(752, 434)
        Me.Form_Fill_Panel.TabIndex = 12
        '
        'BENEFICIRANIWorkWith
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(752, 434)
        Me.DockPadding.All = 5
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Controls.Add(Me._ItemWorkWithAutoHideControl)
        Me.Controls.Add(Me._ItemWorkWithUnpinnedTabAreaTop)
        Me.Controls.Add(Me._ItemWorkWithUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._ItemWorkWithUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._ItemWorkWithUnpinnedTabAreaRight)
        Me.Name = "BENEFICIRANIWorkWith"
        Me.Text = "  Beneficirani radni staž"
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Icon = CType(resources.GetObject("$Me.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        AddHandler Me.KeyDown, AddressOf Me.Form_KeyDown
        AddHandler Me.Load, AddressOf Me.BENEFICIRANIWorkWith_Load
        AddHandler Me.Activated, AddressOf Me.BENEFICIRANIWorkWith_Activated
        CType(Me.ultraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
