''' <summary>
''' Status window whose main label shows the message passed to Show or ShowDialog, with a second
''' label that setStatus updates.
''' </summary>
Public Class frmStatus

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Overloads Sub Show(ByVal Message As String)
        lblStatus.Text = Message
        MyBase.Show()
        ' Lets pending messages run so the window paints before the caller's work continues on
        ' this thread.
        Application.DoEvents()
    End Sub
    Public Sub setStatus(ByVal message As String)
        Me.lblComment.Text = message
    End Sub



    Public Overloads Sub ShowDialog(ByVal Message As String)
        lblStatus.Text = Message
        MyBase.ShowDialog()
        Application.DoEvents()
    End Sub


    Private Sub lblStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStatus.Click

    End Sub

    Private Sub frmStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
