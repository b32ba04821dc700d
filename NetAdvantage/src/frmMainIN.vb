''' <summary>
''' Supplies two application-level helpers. The first is a component container that answers service
''' requests from its own ServiceContainer before falling back to the base Container. The second is
''' a handler for unhandled UI-thread exceptions that shows the error's message and stack trace and
''' lets the user abort.
''' </summary>
Class AppContainer
    Inherits System.ComponentModel.Container

    Private _services As System.ComponentModel.Design.ServiceContainer = New System.ComponentModel.Design.ServiceContainer()

    Friend ReadOnly Property Services() As System.ComponentModel.Design.IServiceContainer
        Get
            Return _services
        End Get
    End Property

    ''' <summary>
    ''' Services added through the Services property take precedence; the base Container's lookup
    ''' runs only when none is registered for the type.
    ''' </summary>
    Protected Overrides Function GetService(ByVal service As System.Type) As Object
        Dim someService As Object = _services.GetService(service)
        If (someService Is Nothing) Then
            someService = MyBase.GetService(service)
        End If
        Return someService
    End Function

End Class

Public Class CustomExceptionHandler
    Public Sub OnThreadException(ByVal sender As Object, ByVal t As System.Threading.ThreadExceptionEventArgs)

        Dim result As DialogResult = System.Windows.Forms.DialogResult.Cancel

        ' If showing the detailed dialog itself fails, a plain fallback box is shown and the
        ' thread's message loop is ended in Finally, whatever the user picks.
        Try

            result = ShowThreadExceptionDialog(t.Exception)

        Catch

            Try

                System.Windows.Forms.MessageBox.Show("Fatal Error", "Fatal Error", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Stop)

            Finally

                Application.ExitThread()

            End Try

        End Try

        ' Exit the program if the user clicks Abort.
        If result = System.Windows.Forms.DialogResult.Abort Then
            Application.ExitThread()
        End If

    End Sub


    ''' <summary>
    ''' Retry and Ignore both return to the caller with no further action; only Abort ends the loop.
    ''' </summary>
    Private Function ShowThreadExceptionDialog(ByVal e As System.Exception) As DialogResult
        Dim errorMsg As System.IO.StringWriter = New System.IO.StringWriter
        errorMsg.WriteLine("An error occurred please contact the adminstrator with the following information:")
        errorMsg.WriteLine("")
        errorMsg.WriteLine(e.Message)
        errorMsg.WriteLine("")
        errorMsg.WriteLine("Stack Trace:")
        errorMsg.WriteLine(e.StackTrace)
        Return System.Windows.Forms.MessageBox.Show(errorMsg.ToString, "Application Error", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Stop)
    End Function 'ShowThreadExceptionDialog

End Class
