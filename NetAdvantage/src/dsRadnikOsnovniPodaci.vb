''' <summary>Employees (RADNIK) for the "from - to employee" pickers of the report forms; the forms fill the table.</summary>
Public Class dsRadnikOsnovniPodaci
    Inherits Global.System.Data.DataSet

    Private tableRADNIK As Global.System.Data.DataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsRadnikOsnovniPodaci"
        Me.tableRADNIK = Me.Tables.Add("RADNIK")
    End Sub

    Public ReadOnly Property RADNIK() As Global.System.Data.DataTable
        Get
            Return Me.tableRADNIK
        End Get
    End Property

End Class
