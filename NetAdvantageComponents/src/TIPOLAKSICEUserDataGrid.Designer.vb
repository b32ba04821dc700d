Partial Public Class TIPOLAKSICEUserDataGrid
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Private TIPOLAKSICEDataGrid1 As TIPOLAKSICEDataGrid

    Private Sub InitializeComponent()
        Me.TIPOLAKSICEDataGrid1 = New TIPOLAKSICEDataGrid
        CType(Me.TIPOLAKSICEDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("TIPOLAKSICE", -1)
        Dim IDTIPOLAKSICE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPOLAKSICE")
        Dim NAZIVTIPOLAKSICE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTIPOLAKSICE")
        Me.SuspendLayout()
        IDTIPOLAKSICE.Header.Caption = "Šifra tipa olakšice"
        IDTIPOLAKSICE.Width = 90
        IDTIPOLAKSICE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDTIPOLAKSICE_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDTIPOLAKSICE_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDTIPOLAKSICE.CellAppearance = IDTIPOLAKSICE_CellAppearance
        NAZIVTIPOLAKSICE.Header.Caption = "Naziv tipa olakšice"
        NAZIVTIPOLAKSICE.Width = 200
        NAZIVTIPOLAKSICE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDTIPOLAKSICE)
        Band0.Columns.Add(NAZIVTIPOLAKSICE)
        Me.TIPOLAKSICEDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.TIPOLAKSICEDataGrid1.Name = "TIPOLAKSICEDataGrid1"
        Me.TIPOLAKSICEDataGrid1.Tag = "TIPOLAKSICE"
        Me.TIPOLAKSICEDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.TIPOLAKSICEDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TIPOLAKSICEDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.TIPOLAKSICEDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TIPOLAKSICEDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.TIPOLAKSICEDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TIPOLAKSICEDataGrid1.FillAtStartup = False
        Me.TIPOLAKSICEDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TIPOLAKSICEDataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TIPOLAKSICEDataGrid1})
        Me.Name = "TIPOLAKSICEUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.TIPOLAKSICEUserDataGrid_Load
        CType(Me.TIPOLAKSICEDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
