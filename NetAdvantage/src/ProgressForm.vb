''' <summary>
''' A small window over the calling form that shows how far a long run has got: a caption, a bar and
''' the name of the item being worked on. SetupAndShow opens it, ShowProgress moves it on, Finish
''' closes it.
''' </summary>
Public Class ProgressForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblNaslov As System.Windows.Forms.Label
    Friend WithEvents lblStavka As System.Windows.Forms.Label
    Friend WithEvents pbNapredak As System.Windows.Forms.ProgressBar

    Public Sub New()
        MyBase.New()
        Me.lblNaslov = New System.Windows.Forms.Label
        Me.lblStavka = New System.Windows.Forms.Label
        Me.pbNapredak = New System.Windows.Forms.ProgressBar
        Me.lblNaslov.SetBounds(12, 10, 376, 20)
        Me.pbNapredak.SetBounds(12, 36, 376, 20)
        Me.pbNapredak.Maximum = 1000
        Me.lblStavka.SetBounds(12, 62, 376, 20)
        Me.Controls.AddRange(New Control() {Me.lblNaslov, Me.pbNapredak, Me.lblStavka})
        Me.ClientSize = New System.Drawing.Size(400, 92)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
    End Sub

    ''' <summary>Shows the window over owner with the caption; the bar is hidden when bPrikaziTraku is False.</summary>
    Public Sub SetupAndShow(ByVal owner As System.Windows.Forms.Form, ByVal naslov As String, ByVal bPrikaziTraku As Boolean, ByVal bOdustajanje As Boolean)
        Me.Text = naslov
        lblNaslov.Text = naslov
        pbNapredak.Visible = bPrikaziTraku
        pbNapredak.Value = 0
        Me.Owner = owner
        If owner IsNot Nothing Then
            Me.StartPosition = FormStartPosition.Manual
            Me.Location = New System.Drawing.Point(owner.Left + (owner.Width - Me.Width) \ 2, owner.Top + (owner.Height - Me.Height) \ 2)
        End If
        Me.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Moves the bar to the fraction done (0 to 1) and shows the item's text.</summary>
    Public Sub ShowProgress(ByVal udio As Double, ByVal tekst As String)
        If Double.IsNaN(udio) OrElse Double.IsInfinity(udio) Then udio = 1
        pbNapredak.Value = CInt(Math.Max(0, Math.Min(1, udio)) * pbNapredak.Maximum)
        lblStavka.Text = tekst
        Application.DoEvents()
    End Sub

    Public Sub Finish()
        Me.Close()
        Me.Dispose()
    End Sub

End Class
