Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the VRSTAOBUSTAVE table (Vrste obustava).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class VRSTAOBUSTAVEDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IVRSTAOBUSTAVEDataAdapter

	''' <summary>
	''' Replaced by the caller's data set on each public call. Its table is exposed as
	''' VRSTEOBUSTAVA, while the SQL table is VRSTAOBUSTAVE.
	''' </summary>
	Public VRSTAOBUSTAVESet As VRSTAOBUSTAVEDataSet
	''' <summary>
	''' Handed to GetReadWriteConnection in Update. Initialize looks in the thread slot only while
	''' this is Nothing.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' Shared between Update's loop and the private write methods, which read it instead of taking
	''' a parameter. For a deleted row, ReadRowVRSTAOBUSTAVE replaces it with a copy.
	''' </summary>
	Public rowVRSTEOBUSTAVA As VRSTAOBUSTAVEDataSet.VRSTEOBUSTAVARow

	''' <summary>
	''' Set to 1 as soon as LoadData reads a row, and read back as the result of
	''' FillByVRSTAOBUSTAVE.
	''' </summary>
	Private RcdFoundVRSTAOBUSTAVE As Short
	Private scmdbuf As String
	''' <summary>
	''' True only for a deleted row, which routes it to Delete in Update.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' Derived from the row state, or set to Delete by Delete. An Insert value skips the
	''' concurrency check.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' The name as loaded, compared with the stored one before any change or deletion.
	''' </summary>
	Private m__NAZIVVRSTAOBUSTAVEOriginal As Object

	''' <summary>
	''' Called first by every public method. The caller's data set replaces the one made here, and
	''' each call gets its own DataStore, which Cleanup disposes.
	''' </summary>
	Private Sub InitializeMembers()
		VRSTAOBUSTAVESet = New VRSTAOBUSTAVEDataSet()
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
			' Fixed; assigned values are ignored.
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			' Fixed; assigned values are ignored.
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			' A fresh empty collection each time, so mappings added to it have no effect.
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		' Sized to the table count and filled with the existing tables. Nothing is read from the
		' database, and schemaType plays no part.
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
	Public Overridable Function FillByVRSTAOBUSTAVE(ByVal dataSet As VRSTAOBUSTAVEDataSet, ByVal vRSTAOBUSTAVE As Short) As Boolean Implements IVRSTAOBUSTAVEDataAdapter.FillByVRSTAOBUSTAVE
		InitializeMembers()
		VRSTAOBUSTAVESet = dataSet
		Try
			' The Short key is passed as Object. The parameter built from it in
			' AddParametersVRSTAOBUSTAVE takes its SQL type from that value.
			LoadDataVRSTAOBUSTAVE("VRSTAOBUSTAVE", vRSTAOBUSTAVE, 0, -1)
			' Loaded rows become unchanged, so Update does not send them back.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' The flag is read after Cleanup, which leaves it untouched.
		Return (RcdFoundVRSTAOBUSTAVE <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As VRSTAOBUSTAVEDataSet, ByVal vRSTAOBUSTAVE As Short) As Integer Implements IVRSTAOBUSTAVEDataAdapter.Fill
		If Not FillByVRSTAOBUSTAVE(dataSet, vRSTAOBUSTAVE) Then
			' Raised when no row has this key; on success 0 is returned rather than a count.
			Throw New VRSTAOBUSTAVENotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "VRSTAOBUSTAVE"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As VRSTAOBUSTAVEDataSet) As Integer Implements IVRSTAOBUSTAVEDataAdapter.Fill
		' -1 as maxRows selects the unpaged query, which reads all rows in key order.
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IVRSTAOBUSTAVEDataAdapter.Fill
		' Only a VRSTAOBUSTAVEDataSet passes this cast; any other type throws
		' InvalidCastException.
		Return Fill(CType(dataSet, VRSTAOBUSTAVEDataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As VRSTAOBUSTAVEDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IVRSTAOBUSTAVEDataAdapter.FillPage
		InitializeMembers()
		VRSTAOBUSTAVESet = dataSet
		Try
			' With no column there is no filter, and paging alone limits the rows.
			LoadDataVRSTAOBUSTAVE(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IVRSTAOBUSTAVEDataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [VRSTAOBUSTAVE] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' Without a row, or with a null value, the count remains 0.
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
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IVRSTAOBUSTAVEDataAdapter.Update
		InitializeMembers()
		' Obtained before the null test, which is why the Else branch calls Cleanup itself.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		VRSTAOBUSTAVESet = CType(dataSet, VRSTAOBUSTAVEDataSet)
		' Nothing reaches the Else branch, while a wrongly typed data set already failed in the
		' cast.
		If (Not (VRSTAOBUSTAVESet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' Each pass stores the row in the shared field that ReadRow and the write methods
				' use.
				For Each rowVRSTEOBUSTAVA In VRSTAOBUSTAVESet.VRSTEOBUSTAVA
					If (Helpers.IsRowChanged(rowVRSTEOBUSTAVA)) Then
						' Must precede the write, because it fills Gx_mode, _Gxremove and the
						' original name, and for a deletion swaps in a copy of the row.
						ReadRowVRSTAOBUSTAVE()
						' Added rows are tested first. Of the remaining changed rows, deleted ones
						' go to Delete and the rest to UpdateVRSTAOBUSTAVE.
						If (rowVRSTEOBUSTAVA.RowState = DataRowState.Added) Then
							InsertVRSTAOBUSTAVE()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateVRSTAOBUSTAVE()
						End If
					End If
				Next
				' Row states are accepted only after the commit succeeds, so a failure leaves them
				' for a retry.
				connDefault.Commit()
				dataSet.AcceptChanges()
			Catch ex As Exception
				' Any failure undoes every write of this call and rethrows the same exception.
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
	Private Function ConditionVRSTAOBUSTAVE(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' With byColumn "VRSTAOBUSTAVE" and prefix "T1.", this yields "T1.[VRSTAOBUSTAVE] =
		' @VRSTAOBUSTAVE". Without a column it yields "".
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersVRSTAOBUSTAVE(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' A parameter is created only on a command without parameters. Its value is then placed at
		' index 0.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataVRSTAOBUSTAVE(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		Dim condition As String = ConditionVRSTAOBUSTAVE(byColumn, "")
		Dim conditionT1 As String = ConditionVRSTAOBUSTAVE(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[VRSTAOBUSTAVE], T1.[NAZIVVRSTAOBUSTAVE] FROM [VRSTAOBUSTAVE] T1 (NOLOCK)"
		' A negative maxRows wins over startRow: with startRow 5 and maxRows -1, all rows are
		' still read.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[VRSTAOBUSTAVE]"
		ElseIf startRow = 0 Then
			' On the first page, TOP alone limits the rows; maxRows 0 loads none.
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[VRSTAOBUSTAVE]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' With startRow 10 and maxRows 5, the innermost query takes the first 10 keys by key
			' order. The middle query takes the next 5 keys outside them, and the outer query
			' loads those rows in key order.
			scmdbuf = "SELECT" & columns & " WHERE T1.[VRSTAOBUSTAVE] IN (SELECT TOP " & maxRows.ToString & " [VRSTAOBUSTAVE] FROM [VRSTAOBUSTAVE] (NOLOCK) WHERE " & condition & "[VRSTAOBUSTAVE] NOT IN (SELECT TOP " & startRow.ToString & " [VRSTAOBUSTAVE] FROM [VRSTAOBUSTAVE] (NOLOCK)" & inner & " ORDER BY [VRSTAOBUSTAVE]) ORDER BY [VRSTAOBUSTAVE]) ORDER BY T1.[VRSTAOBUSTAVE]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersVRSTAOBUSTAVE(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		RcdFoundVRSTAOBUSTAVE = 0
		' Constraints are checked again at EndLoadData, so a key already in the table raises a
		' constraint exception there.
		VRSTAOBUSTAVESet.VRSTEOBUSTAVA.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundVRSTAOBUSTAVE = 1
			rowVRSTEOBUSTAVA = VRSTAOBUSTAVESet.VRSTEOBUSTAVA.NewVRSTEOBUSTAVARow()
			' The key is read as a 16-bit integer without a null test. A null name leaves the
			' column DBNull.
			rowVRSTEOBUSTAVA("VRSTAOBUSTAVE") = dsDefault.Db.GetInt16(reader, 0)
			If Not reader.IsDBNull(1) Then rowVRSTEOBUSTAVA("NAZIVVRSTAOBUSTAVE") = dsDefault.Db.GetString(reader, 1)
			VRSTAOBUSTAVESet.VRSTEOBUSTAVA.AddVRSTEOBUSTAVARow(rowVRSTEOBUSTAVA)
			' Advancing the reader decides whether the loop runs again.
			command.HasMoreRows = reader.Read()
		Loop
		VRSTAOBUSTAVESet.VRSTEOBUSTAVA.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowVRSTAOBUSTAVE()
		Gx_mode = Mode.FromRowState(rowVRSTEOBUSTAVA.RowState)
		If (rowVRSTEOBUSTAVA.RowState <> DataRowState.Added) Then
			' An added row has no Original version to read, so its current name is used instead.
			m__NAZIVVRSTAOBUSTAVEOriginal = rowVRSTEOBUSTAVA("NAZIVVRSTAOBUSTAVE", DataRowVersion.Original)
		Else
			m__NAZIVVRSTAOBUSTAVEOriginal = rowVRSTEOBUSTAVA("NAZIVVRSTAOBUSTAVE")
		End If
		_Gxremove = (rowVRSTEOBUSTAVA.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' From here on Delete works on this copy, which holds the original values; the deleted
			' row in the data set is left as it is.
			rowVRSTEOBUSTAVA = CType(DataSetUtil.CloneOriginalDataRow(rowVRSTEOBUSTAVA), VRSTAOBUSTAVEDataSet.VRSTEOBUSTAVARow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyVRSTAOBUSTAVE()
		' Inserts skip the check, which is why InsertVRSTAOBUSTAVE can call it without effect.
		If (Gx_mode <> StatementType.Insert) Then
			' The update lock is held until the transaction ends, so no other writer can slip in
			' before this adapter's own write.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [VRSTAOBUSTAVE], [NAZIVVRSTAOBUSTAVE] FROM [VRSTAOBUSTAVE] (UPDLOCK) WHERE [VRSTAOBUSTAVE] = @VRSTAOBUSTAVE ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@VRSTAOBUSTAVE", SqlDbType.SmallInt))
			End If
			command.SetParameter(0, rowVRSTEOBUSTAVA("VRSTAOBUSTAVE"))
			Dim reader As IDataReader = command.FetchData()
			' A locked row is reported as locked, not as changed.
			If command.Locked Then
				reader.Close()
				Throw New VRSTAOBUSTAVEDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "VRSTAOBUSTAVE"))
			End If
			' When no row came back, OrElse skips GetString and the row counts as changed.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVVRSTAOBUSTAVEOriginal, dsDefault.Db.GetString(reader, 1)) Then
				reader.Close()
				Throw New VRSTAOBUSTAVEDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "VRSTAOBUSTAVE"))
			End If
			reader.Close()
		End If
	End Sub

	Private Sub InsertVRSTAOBUSTAVE()
		CheckOptimisticConcurrencyVRSTAOBUSTAVE()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [VRSTAOBUSTAVE] ([VRSTAOBUSTAVE], [NAZIVVRSTAOBUSTAVE]) VALUES (@VRSTAOBUSTAVE, @NAZIVVRSTAOBUSTAVE)", False)
		' Parameters are created once for a command without any and then set by position: the key
		' at 0, the name at 1.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@VRSTAOBUSTAVE", SqlDbType.SmallInt))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVVRSTAOBUSTAVE", SqlDbType.NVarChar, 50))
		End If
		command.SetParameter(0, rowVRSTEOBUSTAVA("VRSTAOBUSTAVE"))
		command.SetParameter(1, rowVRSTEOBUSTAVA("NAZIVVRSTAOBUSTAVE"))
		command.ExecuteStmt()
		' DupKey is raised inside Update's Try, so the whole batch rolls back.
		If command.DupKey Then
			Throw New VRSTAOBUSTAVEDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateVRSTAOBUSTAVE()
		CheckOptimisticConcurrencyVRSTAOBUSTAVE()
		' Only the name is written. The WHERE uses the current key value, the same one the
		' concurrency check just read.
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [VRSTAOBUSTAVE] SET [NAZIVVRSTAOBUSTAVE]=@NAZIVVRSTAOBUSTAVE WHERE [VRSTAOBUSTAVE] = @VRSTAOBUSTAVE", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVVRSTAOBUSTAVE", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VRSTAOBUSTAVE", SqlDbType.SmallInt))
		End If
		' The name sits at index 0 and the key at index 1, matching the Add order.
		command.SetParameter(0, rowVRSTEOBUSTAVA("NAZIVVRSTAOBUSTAVE"))
		command.SetParameter(1, rowVRSTEOBUSTAVA("VRSTAOBUSTAVE"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Forcing Delete mode makes the concurrency check run before the DELETE.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyVRSTAOBUSTAVE()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [VRSTAOBUSTAVE] WHERE [VRSTAOBUSTAVE] = @VRSTAOBUSTAVE", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@VRSTAOBUSTAVE", SqlDbType.SmallInt))
		End If
		' With this mask, a refusal by a foreign key is read from ForeignKeyError after execution.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowVRSTEOBUSTAVA("VRSTAOBUSTAVE"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsVRSTAOBUSTAVE()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsVRSTAOBUSTAVE()
		' Runs on its own read-only connection with NOLOCK, outside the write transaction. One
		' matching row is enough to report.
		Dim connOBUSTAVAVRSTAOBUSTAVE As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandOBUSTAVAVRSTAOBUSTAVE As ReadOnlyCommand = connOBUSTAVAVRSTAOBUSTAVE.GetCommand("SELECT TOP 1 [VRSTAOBUSTAVE] FROM [OBUSTAVA] (NOLOCK) WHERE [VRSTAOBUSTAVE] = @VRSTAOBUSTAVE ", False)
		If commandOBUSTAVAVRSTAOBUSTAVE.IDbCommand.Parameters.Count = 0 Then
			commandOBUSTAVAVRSTAOBUSTAVE.IDbCommand.Parameters.Add(New SqlParameter("@VRSTAOBUSTAVE", SqlDbType.SmallInt))
		End If
		commandOBUSTAVAVRSTAOBUSTAVE.SetParameter(0, rowVRSTEOBUSTAVA("VRSTAOBUSTAVE"))
		Dim readerOBUSTAVAVRSTAOBUSTAVE As IDataReader = commandOBUSTAVAVRSTAOBUSTAVE.FetchData()
		' Read before the reader and connection are closed, so the throw below leaves nothing
		' open.
		Dim foundOBUSTAVAVRSTAOBUSTAVE As Boolean = commandOBUSTAVAVRSTAOBUSTAVE.HasMoreRows
		readerOBUSTAVAVRSTAOBUSTAVE.Close()
		dsDefault.CloseConnection(connOBUSTAVAVRSTAOBUSTAVE)
		If foundOBUSTAVAVRSTAOBUSTAVE Then
			Throw New OBUSTAVAInvalidDeleteException(String.Format(resourceManager.GetString("del"), "OBUSTAVA"))
		End If
	End Sub

	Protected Sub Cleanup()
		' Releases the DataStore built for this call; the next public call builds a new one.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		' Supplies the message texts for the exceptions thrown in this adapter.
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundVRSTAOBUSTAVE = 0
		_Gxremove = False
		scmdbuf = ""
		' An empty slot yields Nothing, and the adapter then works without an outer transaction.
		If (Transaction Is Nothing) Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Raised by Fill with a key when no row matches.
	''' </summary>
	Public Class VRSTAOBUSTAVENotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Raised by the concurrency check when the command reports a lock.
	''' </summary>
	Public Class VRSTAOBUSTAVEDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Raised when the stored row is missing or its name no longer matches the loaded one.
	''' </summary>
	Public Class VRSTAOBUSTAVEDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Raised by InsertVRSTAOBUSTAVE when the command reports a duplicate key.
	''' </summary>
	Public Class VRSTAOBUSTAVEDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Raised by CheckDeleteErrorsVRSTAOBUSTAVE when an OBUSTAVA row still refers to the key.
	''' </summary>
	Public Class OBUSTAVAInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
