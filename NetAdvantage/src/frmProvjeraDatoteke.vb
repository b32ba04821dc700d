Option Strict On
Option Explicit On 

Public Class frmProvjeraDatoteke

    Private Sub frmProvjeraDatoteke_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim line As String
            ' Read the file and display it line by line.
            Dim file As System.IO.StreamReader = New System.IO.StreamReader("A:\regos.rm0")
            Do
                line = file.ReadLine
                ' Nothing marks end of file; blank lines arrive as empty strings and are still
                ' listed.
                If line IsNot Nothing Then
                    ListBox1.Items.Add(line)
                End If
            Loop Until line Is Nothing
            file.Close()

        Catch ex As Exception
            ' Let the user know what went wrong.
            ' On failure the list keeps whatever lines were already read, and a message box shows the
            ' error.
            System.Windows.Forms.MessageBox.Show("The file could not be read:" & Environment.NewLine & ex.Message)
        End Try
    End Sub
End Class
