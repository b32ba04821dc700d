Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class OBRACUNUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Private Sub InitializeComponent()
        Me.OBRACUNDataGrid1 = New OBRACUNDataGrid
        CType(Me.OBRACUNDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.OBRACUNDataGrid1.Name = "OBRACUNDataGrid1"
        Me.OBRACUNDataGrid1.Tag = "OBRACUN"
        Me.OBRACUNDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OBRACUNDataGrid1.FillAtStartup = False
        Me.OBRACUNDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.OBRACUNDataGrid1})
        Me.Name = "OBRACUNUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.OBRACUNUserDataGrid_Load
        CType(Me.OBRACUNDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Private Sub OBRACUNUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            Me.SetComboBoxColumnProperties(True)
            If FillAtStartup Then Me.DataGrid.Fill()
        End If
    End Sub

    Public Sub Fill()
        Me.SetComboBoxColumnProperties(False)
        Me.DataGrid.Fill()
    End Sub

    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
    End Sub

    Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal enumList As DataView, ByVal Id As String, ByVal Name As String)
        Dim valueList1 As ValueList = Nothing

        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            If dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> enumList.Count Then
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
                valueList1 = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If
        End If

        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            valueList1 = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        Dim drv As DataRowView
        Dim dr As DataRow
        Dim vli1 As ValueListItem
        If Not valueList1 Is Nothing Then
            For Each drv In enumList
                dr = drv.Row
                vli1 = New ValueListItem
                vli1.DataValue = dr(Id)
                vli1.DisplayText = dr(Name).ToString()
                valueList1.ValueListItems.Add(vli1)
            Next
        End If
    End Sub
End Class
