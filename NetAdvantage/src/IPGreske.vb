''' <summary>The errors found when an IP file is checked against its schema, one line per error.</summary>
Public Class IPGreske
    Inherits Global.System.Data.DataSet

    Private tableipgreske As Global.System.Data.DataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "IPGreske"
        Me.tableipgreske = Me.Tables.Add("ipgreske")
        Me.tableipgreske.Columns.Add("nazivgreske", GetType(String))
    End Sub

    Public ReadOnly Property ipgreske() As Global.System.Data.DataTable
        Get
            Return Me.tableipgreske
        End Get
    End Property

End Class
