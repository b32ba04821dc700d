Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the VALUTE table (Valute).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class VALUTEDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IVALUTEDataAdapter

	''' <summary>
	''' InitializeMembers fills this with an empty set, and then Fill, FillPage or Update puts the
	''' caller's set here for the length of the call.
	''' </summary>
	Public VALUTESet As VALUTEDataSet
	''' <summary>
	''' Handed to GetReadWriteConnection in Update. If it is still Nothing, Initialize tries the
	''' thread slot.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The current row, shared by the loader, ReadRowVALUTE, the concurrency check and the write
	''' methods. In Update it is the loop variable, and for a deletion it is swapped for a copy.
	''' </summary>
	Public rowVALUTE As VALUTEDataSet.VALUTERow

	''' <summary>
	''' Set to 1 as soon as a read returns one row and 0 otherwise. FillByIDVALUTA reports it as
	''' True or False.
	''' </summary>
	Private RcdFoundVALUTE As Short
	Private scmdbuf As String
	''' <summary>
	''' Marks the current Update row as a deletion.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	Private Gx_mode As StatementType
	''' <summary>
	''' NAZIVVALUTA and, on the next line, TECAJ as first read. The concurrency check compares both
	''' with the stored row.
	''' </summary>
	Private m__NAZIVVALUTAOriginal As Object
	Private m__TECAJOriginal As Object

	''' <summary>
	''' Each public method calls this first, so state from an earlier call is reset and a new
	''' DataStore is made; Cleanup disposes it.
	''' </summary>
	Private Sub InitializeMembers()
		VALUTESet = New VALUTEDataSet()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	Public Property Transaction() As IDbTransaction
		Get
			Return daCurrentTransaction
		End Get
		Set(ByVal Value As IDbTransaction)
			daCurrentTransaction = Value
		End Set
	End Property

	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			' Both setters ignore their value, so these getters always give the same fixed
			' actions.
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			' Each call returns a fresh empty collection, so nothing added to it is kept.
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		' Copies the set's own tables into an array without querying the database; schemaType is
		' not used.
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		Return New IDataParameter() {}
	End Function

	''' <summary>
	''' Returns False when no row has this key.
	''' </summary>
	Public Overridable Function FillByIDVALUTA(ByVal dataSet As VALUTEDataSet, ByVal iDVALUTA As Integer) As Boolean Implements IVALUTEDataAdapter.FillByIDVALUTA
		InitializeMembers()
		VALUTESet = dataSet
		Try
			' Start 0 and maxRows -1 select the unpaged form, filtered by T1.[IDVALUTA] =
			' @IDVALUTA.
			LoadDataVALUTE("IDVALUTA", iDVALUTA, 0, -1)
			' Loaded rows are marked Unchanged, so Update does not write them back unless they are
			' edited.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return (RcdFoundVALUTE <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As VALUTEDataSet, ByVal iDVALUTA As Integer) As Integer Implements IVALUTEDataAdapter.Fill
		If Not FillByIDVALUTA(dataSet, iDVALUTA) Then
			Throw New VALUTENotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "VALUTE"))
		End If
		' Always 0 when it returns; not finding the key is signalled only by the exception.
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As VALUTEDataSet) As Integer Implements IVALUTEDataAdapter.Fill
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IVALUTEDataAdapter.Fill
		' The cast throws an InvalidCastException for a set of another type.
		Return Fill(CType(dataSet, VALUTEDataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As VALUTEDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IVALUTEDataAdapter.FillPage
		InitializeMembers()
		VALUTESet = dataSet
		Try
			LoadDataVALUTE(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IVALUTEDataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [VALUTE] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' The count stays 0 when no row comes back or the value is NULL.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IVALUTEDataAdapter.Update
		InitializeMembers()
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		VALUTESet = CType(dataSet, VALUTEDataSet)
		' CType of Nothing gives Nothing, so a null argument ends in the ArgumentException after
		' Cleanup.
		If (Not (VALUTESet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' Deleted rows are still part of Rows here until AcceptChanges, so they are
				' visited. Replacing rowVALUTE with a copy inside the loop does not affect the
				' enumeration.
				For Each rowVALUTE In VALUTESet.VALUTE
					If (Helpers.IsRowChanged(rowVALUTE)) Then
						ReadRowVALUTE()
						' An added row is always inserted, a deleted one is deleted, and every
						' other changed row is updated.
						If (rowVALUTE.RowState = DataRowState.Added) Then
							InsertVALUTE()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateVALUTE()
						End If
					End If
				Next
				connDefault.Commit()
				' Runs only after a successful commit. It drops deleted rows and marks the rest
				' Unchanged; after a failure the row states are kept for a retry.
				dataSet.AcceptChanges()
			Catch ex As Exception
				' The rollback undoes every row written so far, and Throw passes the original
				' exception on.
				connDefault.Rollback()
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			Me.Cleanup()
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionVALUTE(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' With no column the result is an empty string, and LoadDataVALUTE then leaves out the
		' WHERE.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersVALUTE(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' A command that already has its parameter keeps it, and only the value at position 0 is
		' set.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataVALUTE(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		Dim condition As String = ConditionVALUTE(byColumn, "")
		Dim conditionT1 As String = ConditionVALUTE(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDVALUTA], T1.[NAZIVVALUTA], T1.[TECAJ] FROM [VALUTE] T1 (NOLOCK)"
		' A negative maxRows ignores startRow and reads every matching row.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDVALUTA]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDVALUTA]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' For startRow 5 and maxRows 5, the keys ranked 1 to 5 are excluded, TOP 5 of the rest
			' gives ranks 6 to 10, and the outer query returns those rows ordered by IDVALUTA.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDVALUTA] IN (SELECT TOP " & maxRows.ToString & " [IDVALUTA] FROM [VALUTE] (NOLOCK) WHERE " & condition & "[IDVALUTA] NOT IN (SELECT TOP " & startRow.ToString & " [IDVALUTA] FROM [VALUTE] (NOLOCK)" & inner & " ORDER BY [IDVALUTA]) ORDER BY [IDVALUTA]) ORDER BY T1.[IDVALUTA]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersVALUTE(command, byColumn, byValue)
		' The loop reads columns before Read, so FetchData has to leave the reader positioned on
		' the first row with HasMoreRows set.
		Dim reader As IDataReader = command.FetchData()
		RcdFoundVALUTE = 0
		' Constraints are suspended while the rows are added and checked again at EndLoadData. A
		' key the set already holds therefore fails the load there.
		VALUTESet.VALUTE.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundVALUTE = 1
			rowVALUTE = VALUTESet.VALUTE.NewVALUTERow()
			rowVALUTE("IDVALUTA") = dsDefault.Db.GetInt32(reader, 0)
			If Not reader.IsDBNull(1) Then rowVALUTE("NAZIVVALUTA") = dsDefault.Db.GetString(reader, 1)
			' NULL columns are skipped, so they stay DBNull in the row.
			If Not reader.IsDBNull(2) Then rowVALUTE("TECAJ") = dsDefault.Db.GetDecimal(reader, 2)
			VALUTESet.VALUTE.AddVALUTERow(rowVALUTE)
			command.HasMoreRows = reader.Read()
		Loop
		VALUTESet.VALUTE.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowVALUTE()
		Gx_mode = Mode.FromRowState(rowVALUTE.RowState)
		' The Original version of a modified or deleted row holds the values that were read, and
		' the concurrency check compares against them. An added row has no Original version, so
		' its current values are taken.
		If (rowVALUTE.RowState <> DataRowState.Added) Then
			m__NAZIVVALUTAOriginal = rowVALUTE("NAZIVVALUTA", DataRowVersion.Original)
			m__TECAJOriginal = rowVALUTE("TECAJ", DataRowVersion.Original)
		Else
			m__NAZIVVALUTAOriginal = rowVALUTE("NAZIVVALUTA")
			m__TECAJOriginal = rowVALUTE("TECAJ")
		End If
		_Gxremove = (rowVALUTE.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' Current values of a deleted row cannot be read, so the rest of the deletion works on
			' a copy that carries the original values.
			rowVALUTE = CType(DataSetUtil.CloneOriginalDataRow(rowVALUTE), VALUTEDataSet.VALUTERow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyVALUTE()
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK keeps the row locked within connDefault's transaction, so nothing can change
			' it between this comparison and the UPDATE or DELETE.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDVALUTA], [NAZIVVALUTA], [TECAJ] FROM [VALUTE] (UPDLOCK) WHERE [IDVALUTA] = @IDVALUTA ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDVALUTA", SqlDbType.Int))
			End If
			command.SetParameter(0, rowVALUTE("IDVALUTA"))
			Dim reader As IDataReader = command.FetchData()
			' A lock is reported before the values are compared.
			If command.Locked Then
				reader.Close()
				Throw New VALUTEDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "VALUTE"))
			End If
			' OrElse short-circuits, so the columns are not read when no row came back, and TECAJ
			' is compared only when the name matches.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVVALUTAOriginal, dsDefault.Db.GetString(reader, 1)) OrElse _
			   ChangedValue(m__TECAJOriginal, reader, 2) Then
				reader.Close()
				Throw New VALUTEDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "VALUTE"))
			End If
			reader.Close()
		End If
	End Sub

	''' <summary>
	''' True when the stored value differs from the original one; two NULLs are equal.
	''' </summary>
	Private Shared Function ChangedValue(ByVal original As Object, ByVal reader As IDataReader, ByVal index As Integer) As Boolean
		' If either side is NULL, the result is changed unless both are. For example, an original
		' DBNull against a stored 7.5 gives Not (True AndAlso False), which is True.
		If Convert.IsDBNull(original) OrElse reader.IsDBNull(index) Then
			Return Not (Convert.IsDBNull(original) AndAlso reader.IsDBNull(index))
		End If
		' The stored value is converted to the original's type before comparing. For example, an
		' original Decimal 7.5 against a stored 7.5000 compares equal, since Decimal equality
		' ignores scale, so the value counts as unchanged.
		Return Not original.Equals(Convert.ChangeType(reader.GetValue(index), original.GetType(), CultureInfo.InvariantCulture))
	End Function

	Private Sub InsertVALUTE()
		' For an added row Gx_mode is Insert, so this returns without reading.
		CheckOptimisticConcurrencyVALUTE()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [VALUTE] ([IDVALUTA], [NAZIVVALUTA], [TECAJ]) VALUES (@IDVALUTA, @NAZIVVALUTA, @TECAJ)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDVALUTA", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVVALUTA", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@TECAJ", SqlDbType.Decimal))
		End If
		command.SetParameter(0, rowVALUTE("IDVALUTA"))
		command.SetParameter(1, rowVALUTE("NAZIVVALUTA"))
		command.SetParameter(2, rowVALUTE("TECAJ"))
		command.ExecuteStmt()
		' DupKey is set when IDVALUTA already exists. The exception thrown here makes Update roll
		' back the whole batch.
		If command.DupKey Then
			Throw New VALUTEDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateVALUTE()
		CheckOptimisticConcurrencyVALUTE()
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [VALUTE] SET [NAZIVVALUTA]=@NAZIVVALUTA, [TECAJ]=@TECAJ WHERE [IDVALUTA] = @IDVALUTA", False)
		' SetParameter works by position, so they must be added in the same order the values are
		' set below.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVVALUTA", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@TECAJ", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDVALUTA", SqlDbType.Int))
		End If
		command.SetParameter(0, rowVALUTE("NAZIVVALUTA"))
		command.SetParameter(1, rowVALUTE("TECAJ"))
		command.SetParameter(2, rowVALUTE("IDVALUTA"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Forces the mode to Delete so the concurrency check reads and locks the stored row.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyVALUTE()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [VALUTE] WHERE [IDVALUTA] = @IDVALUTA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDVALUTA", SqlDbType.Int))
		End If
		' A foreign-key refusal is reported on ForeignKeyError, which is tested after ExecuteStmt.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowVALUTE("IDVALUTA"))
		' Unlike a pre-check, the DELETE runs first here, and the referring tables are looked at
		' only after the database refuses it.
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsVALUTE()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsVALUTE()
		Dim connRADNIK2IDVALUTA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' TOP 1 is enough, because only whether any RADNIK2 row uses the key matters.
		Dim commandRADNIK2IDVALUTA As ReadOnlyCommand = connRADNIK2IDVALUTA.GetCommand("SELECT TOP 1 [IDVALUTA] FROM [RADNIK2] (NOLOCK) WHERE [IDVALUTA] = @IDVALUTA ", False)
		If commandRADNIK2IDVALUTA.IDbCommand.Parameters.Count = 0 Then
			commandRADNIK2IDVALUTA.IDbCommand.Parameters.Add(New SqlParameter("@IDVALUTA", SqlDbType.Int))
		End If
		commandRADNIK2IDVALUTA.SetParameter(0, rowVALUTE("IDVALUTA"))
		Dim readerRADNIK2IDVALUTA As IDataReader = commandRADNIK2IDVALUTA.FetchData()
		Dim foundRADNIK2IDVALUTA As Boolean = commandRADNIK2IDVALUTA.HasMoreRows
		readerRADNIK2IDVALUTA.Close()
		' Closed before the possible throw, so the exception leaves no connection open.
		dsDefault.CloseConnection(connRADNIK2IDVALUTA)
		If foundRADNIK2IDVALUTA Then
			Throw New RADNIK2InvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK2"))
		End If
		' OBRACUN5 is looked at only when no RADNIK2 row uses the key.
		Dim connOBRACUN5IDVALUTA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandOBRACUN5IDVALUTA As ReadOnlyCommand = connOBRACUN5IDVALUTA.GetCommand("SELECT TOP 1 [IDVALUTA] FROM [OBRACUN5] (NOLOCK) WHERE [IDVALUTA] = @IDVALUTA ", False)
		If commandOBRACUN5IDVALUTA.IDbCommand.Parameters.Count = 0 Then
			commandOBRACUN5IDVALUTA.IDbCommand.Parameters.Add(New SqlParameter("@IDVALUTA", SqlDbType.Int))
		End If
		commandOBRACUN5IDVALUTA.SetParameter(0, rowVALUTE("IDVALUTA"))
		Dim readerOBRACUN5IDVALUTA As IDataReader = commandOBRACUN5IDVALUTA.FetchData()
		Dim foundOBRACUN5IDVALUTA As Boolean = commandOBRACUN5IDVALUTA.HasMoreRows
		readerOBRACUN5IDVALUTA.Close()
		dsDefault.CloseConnection(connOBRACUN5IDVALUTA)
		If foundOBRACUN5IDVALUTA Then
			Throw New OBRACUN5InvalidDeleteException(String.Format(resourceManager.GetString("del"), "OBRACUN5"))
		End If
	End Sub

	Protected Sub Cleanup()
		' Disposes the DataStore made at the start of the call. A later public call builds a new
		' one.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundVALUTE = 0
		_Gxremove = False
		scmdbuf = ""
		If (Transaction Is Nothing) Then
			' An empty slot gives Nothing, so Transaction stays unset. A transaction found here
			' stays on the adapter for later calls.
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	Public Class VALUTENotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class VALUTEDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class VALUTEDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class VALUTEDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class RADNIK2InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when an OBRACUN5 row still uses the key being deleted.
	''' </summary>
	Public Class OBRACUN5InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
