Public Class frmIspis

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call

  End Sub

  Private Sub frmIspis_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
    If e.KeyCode = Keys.Escape Then Call Izlaz()
  End Sub

  Private Sub mnuIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Call Izlaz()
  End Sub

  Private Sub tlbDesno_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlbDesno.ButtonClick

    ' Buttons are matched by position, and 0 is tbtnIzlaz.
    Select Case tlbDesno.Buttons.IndexOf(e.Button)
      Case 0 'Izlaz
        Call Izlaz()
    End Select

  End Sub

  ''' <summary>
  ''' Every way out ends here. The form is disposed, so it cannot be shown again.
  ''' </summary>
  Private Sub Izlaz()
        ' A modal preview is closed instead: Mono leaves the other windows disabled when a form
        ' disposes itself inside its ShowDialog.
        If Modal Then Close() : Return
        Dispose()
    End Sub

    Private Sub frmIspis_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closing is cancelled and replaced by Dispose, so the window button behaves like Esc.
        If Modal Then Return
        e.Cancel = True
        Izlaz()
    End Sub

    Private Sub frmIspis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
