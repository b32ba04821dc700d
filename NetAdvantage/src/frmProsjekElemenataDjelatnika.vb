''' <summary>
''' Form taking a pay-run ID and worker ID that, on load, computes the twelve months before the
''' pay-run month and shows their first and last month in message boxes.
''' </summary>
Public Class frmProsjekElemenataDjelatnika
    Dim m_IDOBRACUN As String
    Dim m_idradnik As Integer

    Public Sub New(idobracun As String, idradnik As Integer)
        MyBase.New()
        InitializeComponent()
        m_IDOBRACUN = idobracun
        m_idradnik = idradnik
    End Sub
    Private Sub frmProsjekElemenataDjelatnika_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Takes the year from characters 0–3 and the month from 5–6, so an ID like "2024-03"
        ' becomes 01.03.2024; CType parses this with the current culture's date rules.
        Dim dtobracun As DateTime = CType("01." + m_IDOBRACUN.Substring(5, 2) + "." + m_IDOBRACUN.Substring(0, 4), DateTime)
        ' For March 2024 this gives 01.03.2023 to 01.02.2024.
        Dim pocetakA As DateTime = dtobracun.AddMonths(-12)
        Dim krajA As DateTime = dtobracun.AddMonths(-1)
        MsgBox(pocetakA)
        MsgBox(krajA)
    End Sub
End Class
