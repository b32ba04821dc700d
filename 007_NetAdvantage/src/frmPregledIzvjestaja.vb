''' <summary>
''' The report preview: the print form with the report it is handed shown in its viewer.
''' </summary>
Public Class frmPregledIzvjestaja
  Inherits frmIspis

  Public Sub koji_izvjestaj(ByVal izvjestaj As CrystalDecisions.CrystalReports.Engine.ReportDocument)
    crvIzv.ReportSource = izvjestaj
  End Sub
End Class
