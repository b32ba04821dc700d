''' <summary>
''' The short recap of a payroll run: one line (description, amount) per total. Its one table,
''' "dsRekapitulacija", is reached as b, as Rekapitulacija or under its own name.
''' </summary>
Public Class dsRekapitulacija
    Inherits Global.System.Data.DataSet

    Private tableRekapitulacija As Global.System.Data.DataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsRekapitulacija"
        Me.tableRekapitulacija = Me.Tables.Add("dsRekapitulacija")
        Me.tableRekapitulacija.Columns.Add("opis", GetType(String))
        Me.tableRekapitulacija.Columns.Add("iznos", GetType(String))
    End Sub

    Public ReadOnly Property b() As Global.System.Data.DataTable
        Get
            Return Me.tableRekapitulacija
        End Get
    End Property

    Public ReadOnly Property Rekapitulacija() As Global.System.Data.DataTable
        Get
            Return Me.tableRekapitulacija
        End Get
    End Property

    Public ReadOnly Property dsRekapitulacija() As Global.System.Data.DataTable
        Get
            Return Me.tableRekapitulacija
        End Get
    End Property

End Class
