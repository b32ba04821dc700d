''' <summary>The IBANs of payee and payer per payment order, for the laser-printed HUB-3A orders.</summary>
Public Class dsIBAN
    Inherits Global.System.Data.DataSet

    Private tableIBAN As IBANDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsIBAN"
        ' The table is added after construction, so Tables holds this same instance, which the
        ' IBAN property returns.
        Me.tableIBAN = New IBANDataTable()
        Me.Tables.Add(Me.tableIBAN)
    End Sub

    Public ReadOnly Property IBAN() As IBANDataTable
        Get
            Return Me.tableIBAN
        End Get
    End Property

    Public Class IBANDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("IBAN")
            Me.Columns.Add("IDVIRMAN", GetType(Integer))
            Me.Columns.Add("IBANPRIMATELJA", GetType(String))
            Me.Columns.Add("IBANPLATITELJA", GetType(String))
        End Sub

        Public Function AddIBANRow(ByVal IDVIRMAN As Integer, ByVal IBANPRIMATELJA As String, ByVal IBANPLATITELJA As String) As Global.System.Data.DataRow
            ' Rows.Add assigns the values by position, so the argument order must match the column
            ' order set in the constructor. The new row is returned.
            Return Me.Rows.Add(IDVIRMAN, IBANPRIMATELJA, IBANPLATITELJA)
        End Function

        ''' <summary>
        ''' Clone and Copy build their result through CreateInstance, so they return an
        ''' IBANDataTable rather than a plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New IBANDataTable()
        End Function
    End Class

End Class
