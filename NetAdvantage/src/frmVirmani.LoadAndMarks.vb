' Loads the form's defaults and keeps every row of the VIRMANI table in VirmaniDataSet1 in step
' with form-level controls. Each date picker copies its value into one column of all rows.
' Oznaci_Sve sets the oznacen flag on all rows. Each of these then commits the pending binding
' edit and writes the dataset through davirmani, showing any error in a message box. Escape closes
' the form.
Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.WebUI.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports ZalbeNex
Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient
Imports kCommon
Partial Public Class frmVirmani
    Inherits System.Windows.Forms.Form


    Private Sub frmVirmani_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        izvordokumenta.Value = "701"
        cnn.ConnectionString = Configuration.ConnectionString
        autoPozivOibText.Text = "01234567896"
        autoPozivMjesecText.Text = "0112"
        ' The panel's visibility follows the rbtnIsplatiteljKorisnik radio button's state at load
        ' time.
        autoPozivPanel.Visible = rbtnIsplatiteljKorisnik.Checked
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                ' Returning True consumes Escape so the focused control never receives it; every
                ' other key goes to the base handling.
                Case Keys.Escape
                    Me.Close()
                    Return True
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function


    Private Sub DATUMPREDAJE_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DATUMPREDAJE.ValueChanged
        Dim drow As DataRow
        For Each drow In Me.VirmaniDataSet1.VIRMANI
            drow("DATUMPODNOSENJA") = Me.DATUMPREDAJE.Value
        Next
        ' Commits the edit pending on the bound current row so the adapter's Update sees it.
        Me.BindingContext(VirmaniDataSet1.VIRMANI).endcurrentedit()
        Try
            ' On failure the message is shown and the changed values stay in the dataset.
            Me.davirmani.Update(Me.VirmaniDataSet1)
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try


    End Sub


    Private Sub DATUMIZVRSENJA_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DATUMIZVRSENJA.ValueChanged
        Dim drow As DataRow
        For Each drow In Me.VirmaniDataSet1.VIRMANI
            drow("DATUMVALUTE") = Me.DATUMIZVRSENJA.Value
        Next
        Me.BindingContext(VirmaniDataSet1.VIRMANI).endcurrentedit()
        Try
            Me.davirmani.Update(Me.VirmaniDataSet1)

        Catch exc As Exception
            MsgBox(exc.Message)
        End Try

    End Sub


    Private Sub Oznaci_Sve()
        Dim drow As DataRow
        For Each drow In Me.VirmaniDataSet1.VIRMANI
            drow("oznacen") = True
        Next
        Me.BindingContext(VirmaniDataSet1.VIRMANI).endcurrentedit()
        Try
            Me.davirmani.Update(Me.VirmaniDataSet1)
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub

    Private Sub Skini_Oznake()
        Dim drow As DataRow
        For Each drow In Me.VirmaniDataSet1.VIRMANI
            drow("oznacen") = False
        Next
        ' No Update call follows, so the cleared marks stay only in the dataset.
        Me.BindingContext(VirmaniDataSet1.VIRMANI).endcurrentedit()

    End Sub


End Class
