''' <summary>An employee's gross element items over the runs (OBRACUN2), for the average of chosen gross elements.</summary>
Public Class ProsjekBrutoDS
    Inherits Global.System.Data.DataSet

    Private tableProsjekBruto As ProsjekBrutoDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "ProsjekBrutoDS"
        Me.tableProsjekBruto = New ProsjekBrutoDataTable()
        Me.Tables.Add(Me.tableProsjekBruto)
    End Sub

    Public ReadOnly Property ProsjekBruto() As ProsjekBrutoDataTable
        Get
            Return Me.tableProsjekBruto
        End Get
    End Property

    Public Class ProsjekBrutoDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("ProsjekBruto")
            Me.Columns.Add("IDOBRACUN", GetType(String))
            Me.Columns.Add("ELEMENTRAZDOBLJEOD", GetType(Date))
            Me.Columns.Add("ELEMENTRAZDOBLJEDO", GetType(Date))
            Me.Columns.Add("OBRSATNICA", GetType(Decimal))
            Me.Columns.Add("OBRSATI", GetType(Decimal))
            Me.Columns.Add("OBRIZNOS", GetType(Decimal))
            Me.Columns.Add("IDELEMENT", GetType(Integer))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProsjekBrutoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProsjekBrutoRow)
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ProsjekBrutoDataTable()
        End Function
    End Class

    Public Class ProsjekBrutoRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public ReadOnly Property ELEMENTRAZDOBLJEOD() As Date
            Get
                Return CType(Me("ELEMENTRAZDOBLJEOD"), Date)
            End Get
        End Property

        Public ReadOnly Property ELEMENTRAZDOBLJEDO() As Date
            Get
                Return CType(Me("ELEMENTRAZDOBLJEDO"), Date)
            End Get
        End Property

        Public ReadOnly Property IDELEMENT() As Integer
            Get
                Return CType(Me("IDELEMENT"), Integer)
            End Get
        End Property

        Public ReadOnly Property OBRIZNOS() As Decimal
            Get
                Return CType(Me("OBRIZNOS"), Decimal)
            End Get
        End Property

        Public ReadOnly Property OBRSATI() As Decimal
            Get
                Return CType(Me("OBRSATI"), Decimal)
            End Get
        End Property

        Public ReadOnly Property OBRSATNICA() As Decimal
            Get
                Return CType(Me("OBRSATNICA"), Decimal)
            End Get
        End Property
    End Class

End Class
