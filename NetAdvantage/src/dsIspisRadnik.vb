''' <summary>The employee printout: V_OD_MATICNI_PODACI_RADNIKA as filled, plus the working service computed per employee.</summary>
Public Class dsIspisRadnik
    Inherits Global.System.Data.DataSet

    Private tableV_OD_MATICNI_PODACI_RADNIKA As Global.System.Data.DataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsIspisRadnik"
        ' Tables.Add returns the table it creates, and that table is kept here so the property and
        ' the added columns refer to it.
        Me.tableV_OD_MATICNI_PODACI_RADNIKA = Me.Tables.Add("V_OD_MATICNI_PODACI_RADNIKA")
        ' The three Integer service columns exist before any fill, so the years, months and days
        ' computed per employee can sit on each row next to whatever columns the fill supplies.
        Me.tableV_OD_MATICNI_PODACI_RADNIKA.Columns.Add("GODINESTAZAUKUPNO", GetType(Integer))
        Me.tableV_OD_MATICNI_PODACI_RADNIKA.Columns.Add("MJESECISTAZAUKUPNO", GetType(Integer))
        Me.tableV_OD_MATICNI_PODACI_RADNIKA.Columns.Add("DANISTAZAUKUPNO", GetType(Integer))
    End Sub

    Public ReadOnly Property V_OD_MATICNI_PODACI_RADNIKA() As Global.System.Data.DataTable
        Get
            Return Me.tableV_OD_MATICNI_PODACI_RADNIKA
        End Get
    End Property

End Class
