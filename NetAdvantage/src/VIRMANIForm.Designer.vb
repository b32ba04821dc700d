Imports Vallevan.Win.Helper

Partial Public Class VIRMANIForm
    Inherits System.Windows.Forms.Form

    ''' <include file='VIRMANIForm.xml' path='Documentation/Members[@name="VIRMANIFormClass"]/Dispose/*' />
    Protected Overrides Sub Dispose( _
            ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents ultraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Private _Form_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _Form_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _Form_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _Form_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private imageList1 As System.Windows.Forms.ImageList
    Private Form_Fill_Panel As System.Windows.Forms.Panel
    Private VIRMANIFormUserControl1 As VIRMANIFormUserControl


#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Main")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save and Close")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save and Close")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim VIRMANIController1 As VIRMANIController = New VIRMANIController()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VIRMANIForm))
        Me.ultraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Form_Fill_Panel = New System.Windows.Forms.Panel()
        Me.VIRMANIFormUserControl1 = New VIRMANIFormUserControl()
        Me._Form_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Form_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraToolbarsManager1
        '
        Me.ultraToolbarsManager1.DesignerFlags = 1
        Me.ultraToolbarsManager1.DockWithinContainer = Me
        Me.ultraToolbarsManager1.ImageListLarge = Me.imageList1
        Me.ultraToolbarsManager1.ImageListSmall = Me.imageList1
        Me.ultraToolbarsManager1.LockToolbars = True
        Me.ultraToolbarsManager1.ShowFullMenusDelay = 500
        Me.ultraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar1.Text = "Main"
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
        Me.ultraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance1.Image = 6
        ButtonTool3.SharedProps.AppearancesSmall.Appearance = Appearance1
        ButtonTool3.SharedProps.Caption = "Save and Close"
        ButtonTool3.SharedProps.CustomizerCaption = "Save and Close"
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3})
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList1.Images.SetKeyName(0, "")
        Me.imageList1.Images.SetKeyName(1, "")
        Me.imageList1.Images.SetKeyName(2, "")
        Me.imageList1.Images.SetKeyName(3, "")
        Me.imageList1.Images.SetKeyName(4, "")
        Me.imageList1.Images.SetKeyName(5, "")
        Me.imageList1.Images.SetKeyName(6, "")
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.Controls.Add(Me.VIRMANIFormUserControl1)
        Me.Form_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(583, 538)
        Me.Form_Fill_Panel.TabIndex = 0
        '
        'VIRMANIFormUserControl1
        '
        Me.VIRMANIFormUserControl1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.VIRMANIFormUserControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VIRMANIFormUserControl1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.VIRMANIFormUserControl1.KeysRow = Nothing
        Me.VIRMANIFormUserControl1.Location = New System.Drawing.Point(0, 0)
        Me.VIRMANIFormUserControl1.Name = "VIRMANIFormUserControl1"
        Me.VIRMANIFormUserControl1.Size = New System.Drawing.Size(583, 538)
        Me.VIRMANIFormUserControl1.TabIndex = 0
        VIRMANIController1.AddTasks = False
        VIRMANIController1.CopyRows = False
        VIRMANIController1.ForeignKeys = Nothing
        VIRMANIController1.KeysRow = Nothing
        VIRMANIController1.Mode = Vallevan.VallevanMode.Insert
        VIRMANIController1.RowPosition = 0
        VIRMANIController1.SelectRow = False
        Me.VIRMANIFormUserControl1.VIRMANIController = VIRMANIController1
        '
        '_Form_Toolbars_Dock_Area_Left
        '
        Me._Form_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Form_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Form_Toolbars_Dock_Area_Left.Name = "_Form_Toolbars_Dock_Area_Left"
        Me._Form_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 538)
        Me._Form_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form_Toolbars_Dock_Area_Right
        '
        Me._Form_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Form_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(583, 25)
        Me._Form_Toolbars_Dock_Area_Right.Name = "_Form_Toolbars_Dock_Area_Right"
        Me._Form_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 538)
        Me._Form_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form_Toolbars_Dock_Area_Top
        '
        Me._Form_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Form_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Form_Toolbars_Dock_Area_Top.Name = "_Form_Toolbars_Dock_Area_Top"
        Me._Form_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(583, 25)
        Me._Form_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form_Toolbars_Dock_Area_Bottom
        '
        Me._Form_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Form_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 563)
        Me._Form_Toolbars_Dock_Area_Bottom.Name = "_Form_Toolbars_Dock_Area_Bottom"
        Me._Form_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(583, 0)
        Me._Form_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'VIRMANIForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(583, 563)
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Bottom)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.KeyPreview = True
        Me.Name = "VIRMANIForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VIRMANI"
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
