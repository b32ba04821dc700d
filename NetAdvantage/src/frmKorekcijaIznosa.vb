' Lets the user pick a payroll calculation, loads it and each worker's crisis tax amount and
' correction flag, and saves edits back. Choosing a calculation through the editor button fills
' the shared dataset through the adapter, then reads the crisis tax values row by row into the
' grid. Saving first commits pending binding edits, then pushes the dataset through the same
' adapter, and only then writes each grid row's crisis tax values back with one UPDATE per worker.
Option Strict Off
Option Explicit On
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports Infragistics.Win.UltraWinGrid
Imports ValleVan.Win.Helper
Imports ValleVan.Win.FormHelper
Imports ValleVan.Resources
Public Class frmKorekcijaIznosa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by the load path and the save path, so the rows that Update writes are the ones that
    ''' FillByIDOBRACUN loaded.
    ''' </summary>
    Dim da As New ZalbeNex.OBRACUNDataAdapter

    Private Sub frmKorekcijaIznosa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub sifraobracuna_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sifraobracuna.ValueChanged

    End Sub

    Private Sub sifraobracuna_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles sifraobracuna.EditorButtonClick
        Dim frmo As New frmPregledObracuna("PL")
        Dim j As Integer
        Dim IDObracun As String
        If ((frmo.ShowDialog() = System.Windows.Forms.DialogResult.OK)) Then
            IDObracun = frmo.OdabraniObracun()
            ' Clearing first keeps rows from an earlier selection out of the dataset before the
            ' new fill.
            ObracunDataSet1.Clear()
            da.FillByIDOBRACUN(Me.ObracunDataSet1, IDObracun)

            Try

                Dim objSqlConnection As SqlConnection = New SqlConnection(ZalbeNex.Configuration.ConnectionString)
                objSqlConnection.Open()

                Dim dr As SqlDataReader
                ' Each grid row is matched by its IDRADNIK and the chosen calculation ID. Only the
                ' first result row is read. If no row matches, the two cells keep whatever they
                ' held before.
                For j = 0 To Me.UltraGrid1.Rows.Count - 1
                    Dim cmd As SqlCommand = New SqlCommand()
                    cmd.CommandText = "SELECT KrizniPorezStavkaIznos, korekcija FROM KrizniPorezStavke WHERE ObracunID = @ObracunID AND RadnikID = @RadnikID"
                    cmd.Parameters.AddWithValue("@ObracunID", IDObracun.ToString)
                    cmd.Parameters.AddWithValue("@RadnikID", Me.UltraGrid1.Rows(j).Cells("IDRADNIK").Value)
                    cmd.Connection = objSqlConnection

                    ' The connection is opened before the loop, so this guard only reopens it if
                    ' it has closed in between.
                    If (objSqlConnection.State = ConnectionState.Closed) Then
                        objSqlConnection.Open()
                    End If

                    dr = cmd.ExecuteReader
                    If dr.Read Then
                        Me.UltraGrid1.Rows(j).Cells("KrizniPorez").Value = dr(0)
                        Me.UltraGrid1.Rows(j).Cells("KrizniPorezKorekcija").Value = dr(1)
                    End If

                    ' The reader must be closed before the next command runs on the same
                    ' connection.
                    dr.Close()
                Next
                objSqlConnection.Close()
            Catch ex As Exception
                ' The dataset fill has already happened at this point, so a failure here leaves
                ' the main data loaded and the crisis tax cells incomplete.
                MsgBox("Greška pri čitanju Kriznog poreza: " & ex.Message + " - " + ex.StackTrace)
            End Try


        End If
    End Sub

    Private Sub btnOdaberi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOdaberi.Click
        SnimiPromjene()
    End Sub

    Sub SnimiPromjene()
        ' Ending the current edit on all three bound tables moves uncommitted grid edits into the
        ' dataset, so Update sees them.
        Me.BindingContext(Me.ObracunDataSet1, "obracun1").EndCurrentEdit()
        Me.BindingContext(Me.ObracunDataSet1, "obracun3").EndCurrentEdit()
        Me.BindingContext(Me.ObracunDataSet1, "obracun4").EndCurrentEdit()
        Try
            ' If Update throws, the outer handler reports it and no crisis tax rows are written.
            da.Update(ObracunDataSet1)

            Try

                Using objSqlConnection As SqlConnection = New SqlConnection(ZalbeNex.Configuration.ConnectionString)
                objSqlConnection.Open()

                Dim j As Integer
                For j = 0 To Me.UltraGrid1.Rows.Count - 1
                    ' A DBNull in either cell means the worker has no crisis tax row, so it is skipped.
                    If IsDBNull(UltraGrid1.Rows(j).Cells("KrizniPorez").Value) OrElse IsDBNull(UltraGrid1.Rows(j).Cells("KrizniPorezKorekcija").Value) Then
                        Continue For
                    End If
                    Dim krizniPorez As Double = CType(UltraGrid1.Rows(j).Cells("KrizniPorez").Value, Double)
                    Dim korekcija As Boolean = CType(UltraGrid1.Rows(j).Cells("KrizniPorezKorekcija").Value, Boolean)
                    Dim intKorekcija As Integer
                    ' The flag is stored as an integer, so True becomes 1 and False becomes 0.
                    If korekcija = True Then
                        intKorekcija = 1
                    Else
                        intKorekcija = 0
                    End If

                    Dim cmd As SqlCommand = New SqlCommand()
                    cmd.CommandText = "UPDATE KrizniPorezStavke SET " + _
                        "KrizniPorezStavkaIznos = @Iznos, " + _
                        "korekcija = @Korekcija " + _
                        "WHERE ObracunID = @ObracunID AND RadnikID = @RadnikID"
                    cmd.Parameters.AddWithValue("@Iznos", krizniPorez)
                    cmd.Parameters.AddWithValue("@Korekcija", intKorekcija)
                    ' The calculation ID comes from the first OBRACUN row. If that table is empty,
                    ' this line throws and the inner handler reports the error.
                    cmd.Parameters.AddWithValue("@ObracunID", ObracunDataSet1.OBRACUN.Rows(0).Item("IDOBRACUN"))
                    cmd.Parameters.AddWithValue("@RadnikID", Me.UltraGrid1.Rows(j).Cells("IDRADNIK").Value)
                    cmd.Connection = objSqlConnection

                    ' Each worker is updated separately with no shared transaction. An error
                    ' partway through leaves the earlier rows already written.
                    cmd.ExecuteNonQuery()
                Next

                objSqlConnection.Close()
                End Using

            Catch ex As Exception
                MsgBox("Greška pri zapisivanju Kriznog poreza: " & ex.Message + " - " + ex.StackTrace)
            End Try
        Catch ex As Exception
            MsgBox("Greška: " & ex.Message)
        End Try

    End Sub

    Private Sub UltraGrid2_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid2.AfterCellUpdate


    End Sub

    Private Sub UltraGrid3_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid3.AfterCellUpdate


    End Sub
End Class
