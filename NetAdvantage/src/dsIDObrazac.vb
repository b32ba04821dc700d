''' <summary>The ID form of a run: its header (ZAGLAVLJE) and its lines per municipality (DETALJI), filled by the form.</summary>
Public Class dsIDObrazac
    Inherits Global.System.Data.DataSet

    Private tableZAGLAVLJE As Global.System.Data.DataTable
    Private tableDETALJI As Global.System.Data.DataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsIDObrazac"
        Me.tableZAGLAVLJE = Me.Tables.Add("ZAGLAVLJE")
        Me.tableDETALJI = Me.Tables.Add("DETALJI")
    End Sub

    Public ReadOnly Property ZAGLAVLJE() As Global.System.Data.DataTable
        Get
            Return Me.tableZAGLAVLJE
        End Get
    End Property

    Public ReadOnly Property DETALJI() As Global.System.Data.DataTable
        Get
            Return Me.tableDETALJI
        End Get
    End Property

End Class
