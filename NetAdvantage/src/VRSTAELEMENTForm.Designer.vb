Partial Class VRSTAELEMENTForm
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
    Private components As System.ComponentModel.IContainer = Nothing

    Private WithEvents ultraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Private _Form_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _Form_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _Form_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _Form_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private imageList1 As System.Windows.Forms.ImageList
    Private Form_Fill_Panel As System.Windows.Forms.Panel
    Private VRSTAELEMENTFormUserControl1 As VRSTAELEMENTFormUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(VRSTAELEMENTForm))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Main")
        Dim SaveAndClose As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save and Close")
        Dim SaveAndClose1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save and Close")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ultraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Form_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Form_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.VRSTAELEMENTFormUserControl1 = New VRSTAELEMENTFormUserControl()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Form_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'VRSTAELEMENTFormUserControl1
        '
        Me.VRSTAELEMENTFormUserControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VRSTAELEMENTFormUserControl1.Location = New System.Drawing.Point(0, 0)
        Me.VRSTAELEMENTFormUserControl1.Name = "VRSTAELEMENTFormUserControl1"
        '
        'ultraToolbarsManager1
        '
        Me.ultraToolbarsManager1.DockWithinContainer = Me
        Me.ultraToolbarsManager1.ImageListLarge = Me.imageList1
        Me.ultraToolbarsManager1.ImageListSmall = Me.imageList1
        Me.ultraToolbarsManager1.LockToolbars = True
        Me.ultraToolbarsManager1.ShowFullMenusDelay = 500
        Me.ultraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.OfficeXP
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar1.Text = "Main"
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {SaveAndClose})
        Me.ultraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance5.Image = 6
        SaveAndClose1.SharedProps.AppearancesSmall.Appearance = Appearance5
        SaveAndClose1.SharedProps.Caption = "Save and Close"
        SaveAndClose1.SharedProps.CustomizerCaption = "Save and Close"
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {SaveAndClose1})
        AddHandler Me.ultraToolbarsManager1.ToolClick, AddressOf Me.ultraToolbarsManager1_ToolClick
        '
        'imageList1
        '
        Me.imageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(666, 60)
        Me.Form_Fill_Panel.TabIndex = 0
        Me.Form_Fill_Panel.Controls.Add(Me.VRSTAELEMENTFormUserControl1)
        '
        '_Form_Toolbars_Dock_Area_Left
        '
        Me._Form_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Form_Toolbars_Dock_Area_Left.Name = "_Form_Toolbars_Dock_Area_Left"
        Me._Form_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 60)
        Me._Form_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form_Toolbars_Dock_Area_Right
        '
        Me._Form_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(666, 0)
        Me._Form_Toolbars_Dock_Area_Right.Name = "_Form_Toolbars_Dock_Area_Right"
        Me._Form_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 60)
        Me._Form_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form_Toolbars_Dock_Area_Top
        '
        Me._Form_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Form_Toolbars_Dock_Area_Top.Name = "_Form_Toolbars_Dock_Area_Top"
        Me._Form_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(666, 0)
        Me._Form_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form_Toolbars_Dock_Area_Bottom
        '
        Me._Form_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 60)
        Me._Form_Toolbars_Dock_Area_Bottom.Name = "_Form_Toolbars_Dock_Area_Bottom"
        Me._Form_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(666, 0)
        Me._Form_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'VRSTAELEMENTForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(666, 86)
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Bottom)
        Me.Name = "VRSTAELEMENTForm"
        Me.Text = "Vrste elemenata"
        AddHandler Me.KeyDown, AddressOf Me.VRSTAELEMENTForm_KeyDown
        AddHandler Me.Load, AddressOf Me.VRSTAELEMENTForm_Load
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.AutoScroll = True
        Me.KeyPreview = True
        Me.Icon = CType(resources.GetObject("$Me.Icon"), System.Drawing.Icon)
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
