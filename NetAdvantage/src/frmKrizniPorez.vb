' Loads the KrizniPorez table for editing, then either writes the changes back through the adapter
' and closes, or closes without saving.
Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient
Imports Norrovik.ZalbeNex.BusinessLogic
Imports Norrovik.ZalbeNex.Faktura


Public Class frmKrizniPorez

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub frmKrizniPorez_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SqlConn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        daKrizniPorez.Fill(dsKrizniPorez.KrizniPorez)
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        ' Ends the pending edit on the first row of the view so that Update sees it; otherwise an
        ' unfinished edit would not be saved.
        dvKrizniPorez(0).EndEdit()
        daKrizniPorez.Update(dsKrizniPorez.KrizniPorez)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without calling Update, so edits are not written back.
    ''' </summary>
    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        Me.Close()
    End Sub
End Class
