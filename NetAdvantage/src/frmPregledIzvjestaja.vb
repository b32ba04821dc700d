''' <summary>
''' The report preview: the print form with the report it is handed shown in its viewer.
''' </summary>
Public Class frmPregledIzvjestaja
  Inherits frmIspis

  Public Sub koji_izvjestaj(ByVal izvjestaj As CrystalDecisions.CrystalReports.Engine.ReportDocument)
    crvIzv.ReportSource = izvjestaj
  End Sub

  ''' <summary>Shows the preview; under Mono no window has the keys once it closes, so the keys go back to the
  ''' field of the screen that opened it (its Esc or F4 went nowhere until that screen was clicked).</summary>
  Public Shadows Function ShowDialog() As DialogResult
    Dim otvorio As Form = Nothing
    For Each f As Form In Application.OpenForms
      If f.Visible Then otvorio = f
    Next
    ShowDialog = MyBase.ShowDialog()
    If otvorio IsNot Nothing AndAlso otvorio.ActiveMdiChild IsNot Nothing Then otvorio = otvorio.ActiveMdiChild
    If otvorio IsNot Nothing AndAlso otvorio.ActiveControl IsNot Nothing AndAlso Not otvorio.ContainsFocus Then otvorio.ActiveControl.Focus()
  End Function
End Class
