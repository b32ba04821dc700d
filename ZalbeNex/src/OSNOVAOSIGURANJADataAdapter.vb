Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the OSNOVAOSIGURANJA table (Osnove osiguranja).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class OSNOVAOSIGURANJADataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IOSNOVAOSIGURANJADataAdapter

	''' <summary>
	''' The set being filled or saved. InitializeMembers creates a fresh one, and every public call
	''' then replaces it with the caller's set.
	''' </summary>
	Public OSNOVAOSIGURANJASet As OSNOVAOSIGURANJADataSet
	''' <summary>
	''' Backing field of Transaction. It keeps its value between calls on the same adapter, and
	''' Update passes it to GetReadWriteConnection.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row currently being loaded or written, shared by the load, read and write helpers in
	''' place of a parameter.
	''' </summary>
	Public rowOSNOVAOSIGURANJA As OSNOVAOSIGURANJADataSet.OSNOVAOSIGURANJARow

	''' <summary>
	''' Set to 1 by LoadDataOSNOVAOSIGURANJA as soon as one row is read, so FillByIDOSNOVAOSIGURANJA
	''' can tell whether the key was found.
	''' </summary>
	Private RcdFoundOSNOVAOSIGURANJA As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the row being saved is a deleted one; Update checks it to choose Delete.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	Private Gx_mode As StatementType
	''' <summary>
	''' These three fields hold the non-key values as they were read.
	''' CheckOptimisticConcurrencyOSNOVAOSIGURANJA compares each with the stored row.
	''' </summary>
	Private m__NAZIVOSNOVAOSIGURANJAOriginal As Object
	Private m__RAZDOBLJESESMIJEPREKLAPATIOriginal As Object
	Private m__ZAMOOIDOSNOVAOSIGURANJAOriginal As Object

	''' <summary>
	''' Each public call starts here, so each gets its own DataStore, which Cleanup disposes when
	''' the call ends.
	''' </summary>
	Private Sub InitializeMembers()
		OSNOVAOSIGURANJASet = New OSNOVAOSIGURANJADataSet()
		' Initialize runs before the DataStore is built, so resourceManager and the transaction
		' are ready for the rest of the call.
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
			' The getter is fixed and the setter discards its value, so the adapter always reports
			' Passthrough. MissingSchemaAction behaves the same way with Ignore.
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
			' Each call returns a new empty collection, so mappings added to it have no effect on
			' reads.
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		' The array is sized to the table count; a set with no tables gives upper bound -1, which
		' is an empty array.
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
	Public Overridable Function FillByIDOSNOVAOSIGURANJA(ByVal dataSet As OSNOVAOSIGURANJADataSet, ByVal iDOSNOVAOSIGURANJA As String) As Boolean Implements IOSNOVAOSIGURANJADataAdapter.FillByIDOSNOVAOSIGURANJA
		InitializeMembers()
		OSNOVAOSIGURANJASet = dataSet
		Try
			' The key filter with maxRows -1 selects the unpaged query, so every stored row with
			' this key is read.
			LoadDataOSNOVAOSIGURANJA("IDOSNOVAOSIGURANJA", iDOSNOVAOSIGURANJA, 0, -1)
			' AcceptChanges marks the loaded rows Unchanged, so a later Update does not try to
			' insert them again.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' RcdFoundOSNOVAOSIGURANJA was set during the load and Cleanup leaves it alone, so it is
		' still valid here.
		Return (RcdFoundOSNOVAOSIGURANJA <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As OSNOVAOSIGURANJADataSet, ByVal iDOSNOVAOSIGURANJA As String) As Integer Implements IOSNOVAOSIGURANJADataAdapter.Fill
		If Not FillByIDOSNOVAOSIGURANJA(dataSet, iDOSNOVAOSIGURANJA) Then
			' Only this overload turns a missing key into an exception; FillByIDOSNOVAOSIGURANJA
			' just returns False.
			Throw New OSNOVAOSIGURANJANotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "OSNOVAOSIGURANJA"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As OSNOVAOSIGURANJADataSet) As Integer Implements IOSNOVAOSIGURANJADataAdapter.Fill
		' startRow 0 with maxRows -1 picks the plain query that reads every row in key order.
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IOSNOVAOSIGURANJADataAdapter.Fill
		' CType throws InvalidCastException when the set is not an OSNOVAOSIGURANJADataSet.
		Return Fill(CType(dataSet, OSNOVAOSIGURANJADataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As OSNOVAOSIGURANJADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IOSNOVAOSIGURANJADataAdapter.FillPage
		InitializeMembers()
		OSNOVAOSIGURANJASet = dataSet
		Try
			LoadDataOSNOVAOSIGURANJA(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function FillByZAMOOIDOSNOVAOSIGURANJA(ByVal dataSet As OSNOVAOSIGURANJADataSet, ByVal zAMOOIDOSNOVAOSIGURANJA As String) As Integer
		' Reads every row whose ZAMOOIDOSNOVAOSIGURANJA equals the value, in key order, through
		' the unpaged query.
		Return FillPageByZAMOOIDOSNOVAOSIGURANJA(dataSet, zAMOOIDOSNOVAOSIGURANJA, 0, -1)
	End Function

	Public Overridable Function FillPageByZAMOOIDOSNOVAOSIGURANJA(ByVal dataSet As OSNOVAOSIGURANJADataSet, ByVal zAMOOIDOSNOVAOSIGURANJA As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
		InitializeMembers()
		OSNOVAOSIGURANJASet = dataSet
		Try
			' The filter goes through the same LoadDataOSNOVAOSIGURANJA as the key reads. Paging
			' is still done by IDOSNOVAOSIGURANJA order, counting only rows that match the filter.
			LoadDataOSNOVAOSIGURANJA("ZAMOOIDOSNOVAOSIGURANJA", zAMOOIDOSNOVAOSIGURANJA, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IOSNOVAOSIGURANJADataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' NOLOCK reads without waiting for locks, so the count can include rows of
			' transactions that have not committed.
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [OSNOVAOSIGURANJA] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' An empty result or a NULL count leaves recordCount at 0.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' connCount is declared before Try so this Finally block can reach it. Cleanup then
			' disposes the store whether or not the read failed.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IOSNOVAOSIGURANJADataAdapter.Update
		InitializeMembers()
		' The connection is requested with daCurrentTransaction, which Initialize may have taken
		' from the thread slot.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		' A set of another type makes CType throw InvalidCastException. Only Nothing reaches the
		' ArgumentException branch.
		OSNOVAOSIGURANJASet = CType(dataSet, OSNOVAOSIGURANJADataSet)
		If (Not (OSNOVAOSIGURANJASet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' For Each assigns each row to the rowOSNOVAOSIGURANJA field that the helpers
				' read. The Rows enumerator also yields deleted rows, so deletions reach the
				' branch below.
				For Each rowOSNOVAOSIGURANJA In OSNOVAOSIGURANJASet.OSNOVAOSIGURANJA
					If (Helpers.IsRowChanged(rowOSNOVAOSIGURANJA)) Then
						' ReadRowOSNOVAOSIGURANJA must run before the branch, because it captures
						' the three original values and sets Gx_mode and _Gxremove for this row.
						ReadRowOSNOVAOSIGURANJA()
						' An added row is inserted, a deleted one removed, and any other changed
						' row updated.
						If (rowOSNOVAOSIGURANJA.RowState = DataRowState.Added) Then
							InsertOSNOVAOSIGURANJA()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateOSNOVAOSIGURANJA()
						End If
					End If
				Next
				connDefault.Commit()
				' AcceptChanges runs only after Commit, so a failed save leaves the row states in
				' place and the same set can be saved again.
				dataSet.AcceptChanges()
			Catch ex As Exception
				connDefault.Rollback()
				' A bare Throw rethrows the original exception with its stack trace once the
				' rollback has run.
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			Me.Cleanup()
			' resourceManager was set by InitializeMembers, so it is still usable after Cleanup.
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionOSNOVAOSIGURANJA(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' For example, byColumn "ZAMOOIDOSNOVAOSIGURANJA" with prefix "T1." gives
		' "T1.[ZAMOOIDOSNOVAOSIGURANJA] = @ZAMOOIDOSNOVAOSIGURANJA". A byColumn of Nothing gives
		' an empty string, which means no filter.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersOSNOVAOSIGURANJA(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' The parameter is named after the filter column and created only when the command has
		' none. Its value is then set through position 0 in either case.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		' In the paging form the same parameter appears in both subqueries, so one value serves
		' both.
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataOSNOVAOSIGURANJA(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		Dim condition As String = ConditionOSNOVAOSIGURANJA(byColumn, "")
		Dim conditionT1 As String = ConditionOSNOVAOSIGURANJA(byColumn, "T1.")
		' The WHERE keyword is added here only for the two single-level forms; the paging form
		' builds its own WHERE clauses.
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDOSNOVAOSIGURANJA], T1.[NAZIVOSNOVAOSIGURANJA], T1.[RAZDOBLJESESMIJEPREKLAPATI], T1.[ZAMOOIDOSNOVAOSIGURANJA] FROM [OSNOVAOSIGURANJA] T1 (NOLOCK)"
		' A negative maxRows reads all matching rows, and startRow 0 needs just one TOP. Any other
		' page uses nested subqueries. A maxRows of 0 with startRow 0 yields TOP 0 and reads
		' nothing.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDOSNOVAOSIGURANJA]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDOSNOVAOSIGURANJA]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' For startRow 5 and maxRows 5 with the ZAMOOIDOSNOVAOSIGURANJA filter, the innermost
			' query takes the first 5 matching keys. The middle query takes the next 5 matching
			' keys not among them, which are matching rows 6 to 10 in key order. The outer query
			' then reads the full rows for those keys. condition was copied into inner before "
			' AND " was added, so the innermost query gets the bare filter.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDOSNOVAOSIGURANJA] IN (SELECT TOP " & maxRows.ToString & " [IDOSNOVAOSIGURANJA] FROM [OSNOVAOSIGURANJA] (NOLOCK) WHERE " & condition & "[IDOSNOVAOSIGURANJA] NOT IN (SELECT TOP " & startRow.ToString & " [IDOSNOVAOSIGURANJA] FROM [OSNOVAOSIGURANJA] (NOLOCK)" & inner & " ORDER BY [IDOSNOVAOSIGURANJA]) ORDER BY [IDOSNOVAOSIGURANJA]) ORDER BY T1.[IDOSNOVAOSIGURANJA]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersOSNOVAOSIGURANJA(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		' Reset before the loop so the flag reflects this read only.
		RcdFoundOSNOVAOSIGURANJA = 0
		' BeginLoadData suspends notifications, index upkeep and constraints until EndLoadData,
		' which checks constraints again and throws on a violation.
		OSNOVAOSIGURANJASet.OSNOVAOSIGURANJA.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundOSNOVAOSIGURANJA = 1
			rowOSNOVAOSIGURANJA = OSNOVAOSIGURANJASet.OSNOVAOSIGURANJA.NewOSNOVAOSIGURANJARow()
			' The key is read without a null test. The three other columns are set only when not
			' NULL, so NULLs stay DBNull in the row.
			rowOSNOVAOSIGURANJA("IDOSNOVAOSIGURANJA") = dsDefault.Db.GetString(reader, 0)
			If Not reader.IsDBNull(1) Then rowOSNOVAOSIGURANJA("NAZIVOSNOVAOSIGURANJA") = dsDefault.Db.GetString(reader, 1)
			' RAZDOBLJESESMIJEPREKLAPATI is read as Boolean, which matches the Bit parameter used
			' when writing it.
			If Not reader.IsDBNull(2) Then rowOSNOVAOSIGURANJA("RAZDOBLJESESMIJEPREKLAPATI") = dsDefault.Db.GetBoolean(reader, 2)
			If Not reader.IsDBNull(3) Then rowOSNOVAOSIGURANJA("ZAMOOIDOSNOVAOSIGURANJA") = dsDefault.Db.GetString(reader, 3)
			OSNOVAOSIGURANJASet.OSNOVAOSIGURANJA.AddOSNOVAOSIGURANJARow(rowOSNOVAOSIGURANJA)
			' FetchData sets HasMoreRows for the first row, and each pass resets it from
			' reader.Read().
			command.HasMoreRows = reader.Read()
		Loop
		' A key already present in the set breaks the primary key, which is reported here when
		' constraints are turned back on.
		OSNOVAOSIGURANJASet.OSNOVAOSIGURANJA.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowOSNOVAOSIGURANJA()
		Gx_mode = Mode.FromRowState(rowOSNOVAOSIGURANJA.RowState)
		' Modified and deleted rows keep their loaded values as the Original version. An added row
		' has none, so its current values are taken instead.
		If (rowOSNOVAOSIGURANJA.RowState <> DataRowState.Added) Then
			m__NAZIVOSNOVAOSIGURANJAOriginal = rowOSNOVAOSIGURANJA("NAZIVOSNOVAOSIGURANJA", DataRowVersion.Original)
			m__RAZDOBLJESESMIJEPREKLAPATIOriginal = rowOSNOVAOSIGURANJA("RAZDOBLJESESMIJEPREKLAPATI", DataRowVersion.Original)
			m__ZAMOOIDOSNOVAOSIGURANJAOriginal = rowOSNOVAOSIGURANJA("ZAMOOIDOSNOVAOSIGURANJA", DataRowVersion.Original)
		Else
			m__NAZIVOSNOVAOSIGURANJAOriginal = rowOSNOVAOSIGURANJA("NAZIVOSNOVAOSIGURANJA")
			m__RAZDOBLJESESMIJEPREKLAPATIOriginal = rowOSNOVAOSIGURANJA("RAZDOBLJESESMIJEPREKLAPATI")
			m__ZAMOOIDOSNOVAOSIGURANJAOriginal = rowOSNOVAOSIGURANJA("ZAMOOIDOSNOVAOSIGURANJA")
		End If
		' A deleted row is replaced by a copy built from its original values, and Delete and the
		' reference checks then read the key from that copy.
		_Gxremove = (rowOSNOVAOSIGURANJA.RowState = DataRowState.Deleted)
		If _Gxremove Then
			rowOSNOVAOSIGURANJA = CType(DataSetUtil.CloneOriginalDataRow(rowOSNOVAOSIGURANJA), OSNOVAOSIGURANJADataSet.OSNOVAOSIGURANJARow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyOSNOVAOSIGURANJA()
		' The stored row is read only when Gx_mode is not Insert.
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK keeps an update lock on the row until the transaction ends, so no other
			' writer can change it between this check and the write.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDOSNOVAOSIGURANJA], [NAZIVOSNOVAOSIGURANJA], [RAZDOBLJESESMIJEPREKLAPATI], [ZAMOOIDOSNOVAOSIGURANJA] FROM [OSNOVAOSIGURANJA] (UPDLOCK) WHERE [IDOSNOVAOSIGURANJA] = @IDOSNOVAOSIGURANJA ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				' The key parameter is NVarChar of size 2, as in every statement of this adapter.
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDOSNOVAOSIGURANJA", SqlDbType.NVarChar, 2))
			End If
			command.SetParameter(0, rowOSNOVAOSIGURANJA("IDOSNOVAOSIGURANJA"))
			Dim reader As IDataReader = command.FetchData()
			' The reader is closed before each exception so the connection is free when Update
			' rolls back.
			If command.Locked Then
				reader.Close()
				Throw New OSNOVAOSIGURANJADataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "OSNOVAOSIGURANJA"))
			End If
			' OrElse stops at the first difference, and HasMoreRows is tested first so no column
			' is read from an empty reader. The two string columns use
			' StringUtil.ObjectStringEquals, while the Boolean column goes through ChangedValue.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVOSNOVAOSIGURANJAOriginal, dsDefault.Db.GetString(reader, 1)) OrElse _
			   ChangedValue(m__RAZDOBLJESESMIJEPREKLAPATIOriginal, reader, 2) OrElse _
			   Not StringUtil.ObjectStringEquals(m__ZAMOOIDOSNOVAOSIGURANJAOriginal, dsDefault.Db.GetString(reader, 3)) Then
				reader.Close()
				Throw New OSNOVAOSIGURANJADataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "OSNOVAOSIGURANJA"))
			End If
			reader.Close()
		End If
	End Sub

	''' <summary>
	''' True when the stored value differs from the original one; two NULLs are equal.
	''' </summary>
	Private Shared Function ChangedValue(ByVal original As Object, ByVal reader As IDataReader, ByVal index As Integer) As Boolean
		' For example, an original of DBNull with a stored NULL gives False, and an original of
		' DBNull with a stored value gives True.
		If Convert.IsDBNull(original) OrElse reader.IsDBNull(index) Then
			Return Not (Convert.IsDBNull(original) AndAlso reader.IsDBNull(index))
		End If
		' The stored value is converted to the original's type with the invariant culture before
		' Equals is called. An original True against a stored bit read back as True gives False,
		' meaning unchanged.
		Return Not original.Equals(Convert.ChangeType(reader.GetValue(index), original.GetType(), CultureInfo.InvariantCulture))
	End Function

	Private Sub InsertOSNOVAOSIGURANJA()
		' For an added row, Gx_mode comes from ReadRowOSNOVAOSIGURANJA, and the check reads the
		' stored row only when that mode is not Insert.
		CheckOptimisticConcurrencyOSNOVAOSIGURANJA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [OSNOVAOSIGURANJA] ([IDOSNOVAOSIGURANJA], [NAZIVOSNOVAOSIGURANJA], [RAZDOBLJESESMIJEPREKLAPATI], [ZAMOOIDOSNOVAOSIGURANJA]) VALUES (@IDOSNOVAOSIGURANJA, @NAZIVOSNOVAOSIGURANJA, @RAZDOBLJESESMIJEPREKLAPATI, @ZAMOOIDOSNOVAOSIGURANJA)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOSNOVAOSIGURANJA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVOSNOVAOSIGURANJA", SqlDbType.NVarChar, 100))
			' The Boolean column is written as Bit. The two NVarChar 2 parameters match the key's
			' parameter size, and the name gets NVarChar 100.
			command.IDbCommand.Parameters.Add(New SqlParameter("@RAZDOBLJESESMIJEPREKLAPATI", SqlDbType.Bit))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ZAMOOIDOSNOVAOSIGURANJA", SqlDbType.NVarChar, 2))
		End If
		command.SetParameter(0, rowOSNOVAOSIGURANJA("IDOSNOVAOSIGURANJA"))
		command.SetParameter(1, rowOSNOVAOSIGURANJA("NAZIVOSNOVAOSIGURANJA"))
		' SetParameter indexes follow the order in which the parameters were added, which is the
		' column order of the INSERT.
		command.SetParameter(2, rowOSNOVAOSIGURANJA("RAZDOBLJESESMIJEPREKLAPATI"))
		command.SetParameter(3, rowOSNOVAOSIGURANJA("ZAMOOIDOSNOVAOSIGURANJA"))
		command.ExecuteStmt()
		' A duplicate key becomes OSNOVAOSIGURANJADuplicateKeyException, and Update's Catch then
		' rolls back the whole save.
		If command.DupKey Then
			Throw New OSNOVAOSIGURANJADuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateOSNOVAOSIGURANJA()
		CheckOptimisticConcurrencyOSNOVAOSIGURANJA()
		' The key is used only in the WHERE clause, so it is added last and set through index 3,
		' after the three values being written.
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [OSNOVAOSIGURANJA] SET [NAZIVOSNOVAOSIGURANJA]=@NAZIVOSNOVAOSIGURANJA, [RAZDOBLJESESMIJEPREKLAPATI]=@RAZDOBLJESESMIJEPREKLAPATI, [ZAMOOIDOSNOVAOSIGURANJA]=@ZAMOOIDOSNOVAOSIGURANJA WHERE [IDOSNOVAOSIGURANJA] = @IDOSNOVAOSIGURANJA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVOSNOVAOSIGURANJA", SqlDbType.NVarChar, 100))
			command.IDbCommand.Parameters.Add(New SqlParameter("@RAZDOBLJESESMIJEPREKLAPATI", SqlDbType.Bit))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ZAMOOIDOSNOVAOSIGURANJA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOSNOVAOSIGURANJA", SqlDbType.NVarChar, 2))
		End If
		command.SetParameter(0, rowOSNOVAOSIGURANJA("NAZIVOSNOVAOSIGURANJA"))
		command.SetParameter(1, rowOSNOVAOSIGURANJA("RAZDOBLJESESMIJEPREKLAPATI"))
		command.SetParameter(2, rowOSNOVAOSIGURANJA("ZAMOOIDOSNOVAOSIGURANJA"))
		command.SetParameter(3, rowOSNOVAOSIGURANJA("IDOSNOVAOSIGURANJA"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Gx_mode is set here so the concurrency check always runs before a delete.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyOSNOVAOSIGURANJA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [OSNOVAOSIGURANJA] WHERE [IDOSNOVAOSIGURANJA] = @IDOSNOVAOSIGURANJA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOSNOVAOSIGURANJA", SqlDbType.NVarChar, 2))
		End If
		' The mask pairs with the ForeignKeyError test after the statement.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowOSNOVAOSIGURANJA("IDOSNOVAOSIGURANJA"))
		' Unlike the ORGDIO adapter, no reference check runs before the DELETE. Referring tables
		' are looked at only when the statement reports a foreign key error.
		command.ExecuteStmt()
		' If neither query in CheckDeleteErrorsOSNOVAOSIGURANJA finds a referring row, nothing is
		' thrown and Delete returns normally.
		If command.ForeignKeyError Then
			CheckDeleteErrorsOSNOVAOSIGURANJA()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsOSNOVAOSIGURANJA()
		' Each check uses its own read-only connection, opened and closed here, apart from the
		' transaction's write connection.
		Dim connELEMENTIDOSNOVAOSIGURANJA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' TOP 1 is enough because only the existence of an ELEMENT row with this key matters.
		Dim commandELEMENTIDOSNOVAOSIGURANJA As ReadOnlyCommand = connELEMENTIDOSNOVAOSIGURANJA.GetCommand("SELECT TOP 1 [IDOSNOVAOSIGURANJA] FROM [ELEMENT] (NOLOCK) WHERE [IDOSNOVAOSIGURANJA] = @IDOSNOVAOSIGURANJA ", False)
		If commandELEMENTIDOSNOVAOSIGURANJA.IDbCommand.Parameters.Count = 0 Then
			commandELEMENTIDOSNOVAOSIGURANJA.IDbCommand.Parameters.Add(New SqlParameter("@IDOSNOVAOSIGURANJA", SqlDbType.NVarChar, 2))
		End If
		commandELEMENTIDOSNOVAOSIGURANJA.SetParameter(0, rowOSNOVAOSIGURANJA("IDOSNOVAOSIGURANJA"))
		Dim readerELEMENTIDOSNOVAOSIGURANJA As IDataReader = commandELEMENTIDOSNOVAOSIGURANJA.FetchData()
		Dim foundELEMENTIDOSNOVAOSIGURANJA As Boolean = commandELEMENTIDOSNOVAOSIGURANJA.HasMoreRows
		readerELEMENTIDOSNOVAOSIGURANJA.Close()
		dsDefault.CloseConnection(connELEMENTIDOSNOVAOSIGURANJA)
		' ELEMENT is checked first, so when both tables refer to the row, the exception names
		' ELEMENT.
		If foundELEMENTIDOSNOVAOSIGURANJA Then
			Throw New ELEMENTInvalidDeleteException(String.Format(resourceManager.GetString("del"), "ELEMENT"))
		End If
		' The second check looks at this same table for other rows whose ZAMOOIDOSNOVAOSIGURANJA
		' holds the key being deleted.
		Dim connOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' The parameter is named after the key because its value is this row's IDOSNOVAOSIGURANJA,
		' compared against the referring column.
		Dim commandOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA As ReadOnlyCommand = connOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA.GetCommand("SELECT TOP 1 [ZAMOOIDOSNOVAOSIGURANJA] FROM [OSNOVAOSIGURANJA] (NOLOCK) WHERE [ZAMOOIDOSNOVAOSIGURANJA] = @IDOSNOVAOSIGURANJA ", False)
		If commandOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA.IDbCommand.Parameters.Count = 0 Then
			commandOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA.IDbCommand.Parameters.Add(New SqlParameter("@IDOSNOVAOSIGURANJA", SqlDbType.NVarChar, 2))
		End If
		commandOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA.SetParameter(0, rowOSNOVAOSIGURANJA("IDOSNOVAOSIGURANJA"))
		Dim readerOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA As IDataReader = commandOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA.FetchData()
		Dim foundOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA As Boolean = commandOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA.HasMoreRows
		readerOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA.Close()
		dsDefault.CloseConnection(connOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA)
		' Either exception passes up to Update, which rolls back every row written so far.
		If foundOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA Then
			Throw New OSNOVAOSIGURANJAInvalidDeleteException(String.Format(resourceManager.GetString("del"), "OSNOVAOSIGURANJA"))
		End If
	End Sub

	Protected Sub Cleanup()
		' Disposing the store ends this call's use of it; the next public call builds a new one in
		' InitializeMembers.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundOSNOVAOSIGURANJA = 0
		_Gxremove = False
		scmdbuf = ""
		' Once a transaction is found it stays in daCurrentTransaction, so later calls on this
		' adapter keep using it without reading the slot again.
		If (Transaction Is Nothing) Then
			' GetNamedDataSlot creates the slot if it does not exist, and GetData returns Nothing
			' for an empty slot, which leaves Transaction Nothing.
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Each nested exception only passes its message on, so callers can catch either the specific
	''' type or its base type.
	''' </summary>
	Public Class OSNOVAOSIGURANJANotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class OSNOVAOSIGURANJADataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class OSNOVAOSIGURANJADataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class OSNOVAOSIGURANJADuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class ELEMENTInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class OSNOVAOSIGURANJAInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
