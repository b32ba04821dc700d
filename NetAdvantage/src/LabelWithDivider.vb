Namespace Global.System.Windows.Forms
    ''' <summary>A caption label with a line drawn from the end of its text to its right edge.</summary>
    Public Class LabelWithDivider
        Inherits Label

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim sirina As Integer = CInt(e.Graphics.MeasureString(Me.Text, Me.Font).Width) + 4
            Dim y As Integer = Me.Height \ 2
            If sirina < Me.Width Then
                e.Graphics.DrawLine(Drawing.SystemPens.ControlDark, sirina, y, Me.Width - 1, y)
                e.Graphics.DrawLine(Drawing.SystemPens.ControlLightLight, sirina, y + 1, Me.Width - 1, y + 1)
            End If
        End Sub
    End Class
End Namespace
