''' <summary>
''' Dialog for typing one term, which is read back and set through UneseniPojam, a wrapper around
''' the text box.
''' </summary>
Public Class frmUnosPojma

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Property UneseniPojam()
        Get
            UneseniPojam = TextBox1.Text
        End Get
        Set(ByVal Value)
            TextBox1.Text = Value
        End Set
    End Property

    Private Sub frmUnosPojma_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Return closes the form and keeps the text. Escape clears the text first, so the caller reads
    ''' an empty term, and then it also falls through to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN) Then
            Select Case keyData
                Case keys.Return
                    Me.Close()
                    return true
                Case keys.Escape
                    TextBox1.Text = ""
                    me.Close()
            End Select
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function
End Class
