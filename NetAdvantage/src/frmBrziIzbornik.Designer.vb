Partial Class frmBrziIzbornik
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
    Friend WithEvents colKratica As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAkcija As System.Windows.Forms.ColumnHeader
    Friend WithEvents lsvIzbor As System.Windows.Forms.ListView
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lsvIzbor = New System.Windows.Forms.ListView()
        Me.colKratica = New System.Windows.Forms.ColumnHeader()
        Me.colAkcija = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'lsvIzbor
        '
        Me.lsvIzbor.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.lsvIzbor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lsvIzbor.AutoArrange = False
        Me.lsvIzbor.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colKratica, Me.colAkcija})
        Me.lsvIzbor.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lsvIzbor.FullRowSelect = True
        Me.lsvIzbor.GridLines = True
        Me.lsvIzbor.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvIzbor.Location = New System.Drawing.Point(4, 4)
        Me.lsvIzbor.MultiSelect = False
        Me.lsvIzbor.Name = "lsvIzbor"
        Me.lsvIzbor.Size = New System.Drawing.Size(269, 74)
        Me.lsvIzbor.TabIndex = 0
        Me.lsvIzbor.View = System.Windows.Forms.View.Details
        '
        'colKratica
        '
        Me.colKratica.Text = ""
        Me.colKratica.Width = 35
        '
        'colAkcija
        '
        Me.colAkcija.Text = "Akcija"
        Me.colAkcija.Width = 230
        '
        'frmBrziIzbornik
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(278, 82)
        Me.Controls.Add(Me.lsvIzbor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBrziIzbornik"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Izbor"
        Me.ResumeLayout(False)

    End Sub

End Class
