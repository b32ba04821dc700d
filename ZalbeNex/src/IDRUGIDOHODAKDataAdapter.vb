''' <summary>
''' Exposes a data adapter's transaction and mapping settings beside untyped Fill and Update of a
''' DataSet; it has no paged or by-key reads.
''' </summary>
Public Interface IDRUGIDOHODAKDataAdapter

#Region "Method Declarations"
    Property Transaction() As IDbTransaction

    Property MissingMappingAction() As MissingMappingAction

    Property MissingSchemaAction() As MissingSchemaAction

    ReadOnly Property TableMappings() As ITableMappingCollection

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Update(ByVal dataSet As DataSet) As Integer

#End Region

End Interface
