' Loads, counts and saves RADNIK rows of a typed dataset against a SQL Server database, and writes
' the RADNIK4 child rows. The Fill-by methods initialise the shared members, put the filter value
' into a row that is not added to any table, load, accept changes and run Cleanup even on failure.
' The count methods run COUNT(*) under NOLOCK on their own read-only connections. Update walks the
' changed RADNIK rows inside one transaction and picks insert, delete or update for each from its
' row state and a removal flag. RADNIK4 writes go through mode capture, lookup validation, a
' locked concurrency read, the statement and an event, all sharing rowRADNIK4 and Gx_mode.
Imports System.Globalization
Imports Vallevan.Data

Partial Public Class RADNIKDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IRADNIKDataAdapter
	
	''' <summary>
	''' Loads the RADNIK rows whose IDBRACNOSTANJE equals the argument into dataSet and returns 0
	''' whatever number of rows was loaded; callers needing a count use
	''' GetRecordCountByIDBRACNOSTANJE.
	''' </summary>
	Public Overloads Overridable Function FillByIDBRACNOSTANJE(ByVal dataSet As RADNIKDataSet, ByVal iDBRACNOSTANJE As Integer) As Integer
		' InitializeMembers must run before the shared fields below are set, and the Cleanup in
		' Finally releases them even when loading throws.
		InitializeMembers()

		RADNIKSet = dataSet

		' The new row is never added to the RADNIK table; it only carries the filter value in the
		' shared field rowRADNIK while LoadByIDBRACNOSTANJE runs.
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.IDBRACNOSTANJE = iDBRACNOSTANJE

		Try

			' Start row 0 and maxRows -1 are passed here, where FillPageByIDBRACNOSTANJE passes
			' its caller's paging values.
			LoadByIDBRACNOSTANJE(0, -1)

			' Marks the loaded rows Unchanged, so a later Update does not treat them as Added rows
			' and insert them again.
			dataSet.AcceptChanges

			
		Finally
			Cleanup
		End Try

		Return 0
	End Function
	
	''' <summary>
	''' Same flow as FillByIDBRACNOSTANJE, except that startRow and maxRows go to
	''' LoadByIDBRACNOSTANJE as given, with no range check here.
	''' </summary>
	Public Overridable Function FillPageByIDBRACNOSTANJE(ByVal dataSet As RADNIKDataSet, ByVal iDBRACNOSTANJE As Integer, _
startRow As Integer, maxRows As Integer) As Integer	
		InitializeMembers()

		RADNIKSet = dataSet

		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.IDBRACNOSTANJE = iDBRACNOSTANJE

		Try

			LoadByIDBRACNOSTANJE(startRow, maxRows)

			dataSet.AcceptChanges

			
		Finally
			Cleanup
		End Try

		Return 0
	End Function
	
	''' <summary>
	''' Counts the matching rows without touching any dataset.
	''' </summary>
	Public Overridable Function GetRecordCountByIDBRACNOSTANJE(ByVal iDBRACNOSTANJE As Integer) As Integer
		InitializeMembers()		
		Try
			Return GetInternalRecordCountByIDBRACNOSTANJE(iDBRACNOSTANJE)
		Finally
			' The inner method closes this connection itself on success; this close covers the
			' case where the query throws before reaching that point.
			dsDefault.CloseConnection(connRADNIKSelect1)
			Cleanup
		End Try
	End Function
	
	''' <summary>
	''' Opens a read-only connection, runs a parameterised COUNT(*) and reads column 0; the
	''' connection and command sit in the shared Select1 fields so that the public caller can close
	''' them.
	''' </summary>
	Private Function GetInternalRecordCountByIDBRACNOSTANJE(ByVal iDBRACNOSTANJE As Integer) As Integer

		connRADNIKSelect1 = dsDefault.GetReadOnlyConnection()
		' NOLOCK reads without shared locks, so the count can include rows of transactions not yet
		' committed and may differ from what a later fill loads.
		cmRADNIKSelect1 = connRADNIKSelect1.GetCommand("SELECT COUNT(*) FROM [RADNIK] (NOLOCK) " & _
		"WHERE [IDBRACNOSTANJE] = @IDBRACNOSTANJE ", _
		 False)


		 ' The parameter is added only when the command has none, so a command that already
		 ' carries it does not get a second copy; SetParameter then fills it by position 0.
		 If cmRADNIKSelect1.IDbCommand.Parameters.Count = 0 Then
			 cmRADNIKSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDBRACNOSTANJE", SqlDbType.Int))
		 End If


		 cmRADNIKSelect1.SetParameter(0, iDBRACNOSTANJE)


		 RADNIKSelect1 = cmRADNIKSelect1.FetchData()

		 Dim count As Integer

		 ' A NULL value in the first column is read as a count of 0.
		 If RADNIKSelect1.IsDBNull(0) Then
			 count = 0
		 Else
			 count = RADNIKSelect1.GetInt32(0)
		 End If

		 RADNIKSelect1.Close()

		 dsDefault.CloseConnection(connRADNIKSelect1)


		Return count
		
	End Function
	
	''' <summary>
	''' Same load pattern as FillByIDBRACNOSTANJE, filtering on the string column
	''' OPCINASTANOVANJAIDOPCINE.
	''' </summary>
	Public Overridable Function FillByOPCINASTANOVANJAIDOPCINE(ByVal dataSet As RADNIKDataSet, ByVal oPCINASTANOVANJAIDOPCINE As String) As Integer
		InitializeMembers()

		RADNIKSet = dataSet

		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.OPCINASTANOVANJAIDOPCINE = oPCINASTANOVANJAIDOPCINE

		Try

			LoadByOPCINASTANOVANJAIDOPCINE(0, -1)

			dataSet.AcceptChanges

			
		Finally
			Cleanup
		End Try

		Return 0
	End Function
	
	''' <summary>
	''' Paged form of FillByOPCINASTANOVANJAIDOPCINE; the paging values are passed through
	''' unchecked.
	''' </summary>
	Public Overridable Function FillPageByOPCINASTANOVANJAIDOPCINE(ByVal dataSet As RADNIKDataSet, ByVal oPCINASTANOVANJAIDOPCINE As String, _
startRow As Integer, maxRows As Integer) As Integer	
		InitializeMembers()

		RADNIKSet = dataSet

		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.OPCINASTANOVANJAIDOPCINE = oPCINASTANOVANJAIDOPCINE

		Try

			LoadByOPCINASTANOVANJAIDOPCINE(startRow, maxRows)

			dataSet.AcceptChanges

			
		Finally
			Cleanup
		End Try

		Return 0
	End Function
	
	''' <summary>
	''' Closes the Select1 connection in Finally as well, covering a query that throws.
	''' </summary>
	Public Overridable Function GetRecordCountByOPCINASTANOVANJAIDOPCINE(ByVal oPCINASTANOVANJAIDOPCINE As String) As Integer
		InitializeMembers()		
		Try
			Return GetInternalRecordCountByOPCINASTANOVANJAIDOPCINE(oPCINASTANOVANJAIDOPCINE)
		Finally
			dsDefault.CloseConnection(connRADNIKSelect1)
			Cleanup
		End Try
	End Function
	
	Private Function GetInternalRecordCountByOPCINASTANOVANJAIDOPCINE(ByVal oPCINASTANOVANJAIDOPCINE As String) As Integer

		connRADNIKSelect1 = dsDefault.GetReadOnlyConnection()
		cmRADNIKSelect1 = connRADNIKSelect1.GetCommand("SELECT COUNT(*) FROM [RADNIK] (NOLOCK) " & _
		"WHERE [OPCINASTANOVANJAIDOPCINE] = @OPCINASTANOVANJAIDOPCINE ", _
		 False)


		 If cmRADNIKSelect1.IDbCommand.Parameters.Count = 0 Then
			 ' The parameter is declared NVarChar with size 4, so an argument longer than four
			 ' characters is truncated to four when sent.
			 cmRADNIKSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OPCINASTANOVANJAIDOPCINE", SqlDbType.NVarChar, 4))
		 End If


		 cmRADNIKSelect1.SetParameter(0, oPCINASTANOVANJAIDOPCINE)


		 RADNIKSelect1 = cmRADNIKSelect1.FetchData()

		 Dim count As Integer

		 If RADNIKSelect1.IsDBNull(0) Then
			 count = 0
		 Else
			 count = RADNIKSelect1.GetInt32(0)
		 End If

		 RADNIKSelect1.Close()

		 dsDefault.CloseConnection(connRADNIKSelect1)


		Return count
		
	End Function
	
	''' <summary>
	''' Same load pattern, filtering on OPCINARADAIDOPCINE.
	''' </summary>
	Public Overridable Function FillByOPCINARADAIDOPCINE(ByVal dataSet As RADNIKDataSet, ByVal oPCINARADAIDOPCINE As String) As Integer
		InitializeMembers()

		RADNIKSet = dataSet

		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.OPCINARADAIDOPCINE = oPCINARADAIDOPCINE

		Try

			LoadByOPCINARADAIDOPCINE(0, -1)

			dataSet.AcceptChanges

			
		Finally
			Cleanup
		End Try

		Return 0
	End Function
	
	''' <summary>
	''' Paged form of FillByOPCINARADAIDOPCINE.
	''' </summary>
	Public Overridable Function FillPageByOPCINARADAIDOPCINE(ByVal dataSet As RADNIKDataSet, ByVal oPCINARADAIDOPCINE As String, _
startRow As Integer, maxRows As Integer) As Integer	
		InitializeMembers()

		RADNIKSet = dataSet

		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.OPCINARADAIDOPCINE = oPCINARADAIDOPCINE

		Try

			LoadByOPCINARADAIDOPCINE(startRow, maxRows)

			dataSet.AcceptChanges

			
		Finally
			Cleanup
		End Try

		Return 0
	End Function
	
	''' <summary>
	''' Shares the Select1 fields with the other filtered counts, so calls on one adapter instance
	''' must not overlap.
	''' </summary>
	Public Overridable Function GetRecordCountByOPCINARADAIDOPCINE(ByVal oPCINARADAIDOPCINE As String) As Integer
		InitializeMembers()		
		Try
			Return GetInternalRecordCountByOPCINARADAIDOPCINE(oPCINARADAIDOPCINE)
		Finally
			dsDefault.CloseConnection(connRADNIKSelect1)
			Cleanup
		End Try
	End Function
	
	Private Function GetInternalRecordCountByOPCINARADAIDOPCINE(ByVal oPCINARADAIDOPCINE As String) As Integer

		connRADNIKSelect1 = dsDefault.GetReadOnlyConnection()
		cmRADNIKSelect1 = connRADNIKSelect1.GetCommand("SELECT COUNT(*) FROM [RADNIK] (NOLOCK) " & _
		"WHERE [OPCINARADAIDOPCINE] = @OPCINARADAIDOPCINE ", _
		 False)


		 If cmRADNIKSelect1.IDbCommand.Parameters.Count = 0 Then
			 ' Same four-character NVarChar limit as the other municipality count.
			 cmRADNIKSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OPCINARADAIDOPCINE", SqlDbType.NVarChar, 4))
		 End If


		 cmRADNIKSelect1.SetParameter(0, oPCINARADAIDOPCINE)


		 RADNIKSelect1 = cmRADNIKSelect1.FetchData()

		 Dim count As Integer

		 If RADNIKSelect1.IsDBNull(0) Then
			 count = 0
		 Else
			 count = RADNIKSelect1.GetInt32(0)
		 End If

		 RADNIKSelect1.Close()

		 dsDefault.CloseConnection(connRADNIKSelect1)


		Return count
		
	End Function
	
	''' <summary>
	''' Same load pattern with an integer filter on RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.
	''' </summary>
	Public Overridable Function FillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(ByVal dataSet As RADNIKDataSet, ByVal rADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA As Integer) As Integer
		InitializeMembers()

		RADNIKSet = dataSet

		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA = rADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA

		Try

			LoadByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(0, -1)

			dataSet.AcceptChanges

			
		Finally
			Cleanup
		End Try

		Return 0
	End Function
	
	''' <summary>
	''' Paged form; startRow and maxRows are passed through unchanged.
	''' </summary>
	Public Overridable Function FillPageByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(ByVal dataSet As RADNIKDataSet, ByVal rADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA As Integer, _
startRow As Integer, maxRows As Integer) As Integer	
		InitializeMembers()

		RADNIKSet = dataSet

		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA = rADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA

		Try

			LoadByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(startRow, maxRows)

			dataSet.AcceptChanges

			
		Finally
			Cleanup
		End Try

		Return 0
	End Function
	
	Public Overridable Function GetRecordCountByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(ByVal rADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA As Integer) As Integer
		InitializeMembers()		
		Try
			Return GetInternalRecordCountByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(rADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA)
		Finally
			dsDefault.CloseConnection(connRADNIKSelect1)
			Cleanup
		End Try
	End Function
	
	Private Function GetInternalRecordCountByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(ByVal rADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA As Integer) As Integer

		connRADNIKSelect1 = dsDefault.GetReadOnlyConnection()
		' The parameter name is split across two literals; joined, it must match the name added
		' below exactly, or the query refers to an undeclared variable.
		cmRADNIKSelect1 = connRADNIKSelect1.GetCommand("SELECT COUNT(*) FROM [RADNIK] (NOLOCK) " & _
		"WHERE [RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA] = @RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRI" & _
		"NOSA ", _
		 False)


		 If cmRADNIKSelect1.IDbCommand.Parameters.Count = 0 Then
			 cmRADNIKSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
		 End If


		 cmRADNIKSelect1.SetParameter(0, rADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA)


		 RADNIKSelect1 = cmRADNIKSelect1.FetchData()

		 Dim count As Integer

		 If RADNIKSelect1.IsDBNull(0) Then
			 count = 0
		 Else
			 count = RADNIKSelect1.GetInt32(0)
		 End If

		 RADNIKSelect1.Close()

		 dsDefault.CloseConnection(connRADNIKSelect1)


		Return count
		
	End Function
	
	''' <summary>
	''' A RADNIKDataSet is handed to the typed overload and its result returned; any other DataSet
	''' is filled through a fresh RADNIKDataSet that is then merged in, and 0 is returned.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IRADNIKDataAdapter.Fill
		RADNIKSet = TryCast(dataSet, RADNIKDataSet)
		If Not RADNIKSet Is Nothing Then
			Return Fill(RADNIKSet)
		End If

		' RADNIKSet is left pointing at this temporary set after the call.
		RADNIKSet = new RADNIKDataSet
		Fill(RADNIKSet)
		' Merge adds the typed tables and columns that the plain DataSet lacks, so the caller's
		' set receives the RADNIK schema along with the rows.
		dataSet.Merge(RADNIKSet)

		Return 0
	End Function
	
	''' <summary>
	''' Loads a page of all RADNIK rows; no filter row is created here, unlike the FillPageBy
	''' methods.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As RADNIKDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
		InitializeMembers()

		RADNIKSet = dataSet

		Try
			LoadChildRadnik(startRow, maxRows)
			dataSet.AcceptChanges

		Finally
			Cleanup
		End Try

		Return 0
	End Function
	
	''' <summary>
	''' Uses the separate Select2 fields, so it shares no connection state with the filtered counts.
	''' </summary>
	Public Overridable Function GetRecordCount() As Integer
		InitializeMembers()		
		Try
			Return GetInternalRecordCount()
		Finally
			dsDefault.CloseConnection(connRADNIKSelect2)
			Cleanup
		End Try


	End Function
	
	Private Function GetInternalRecordCount() As Integer

		connRADNIKSelect2 = dsDefault.GetReadOnlyConnection()
		' There is no WHERE clause, so every RADNIK row is counted, again under NOLOCK.
		cmRADNIKSelect2 = connRADNIKSelect2.GetCommand("SELECT COUNT(*) FROM [RADNIK] (NOLOCK) ", _
		 False)


		 RADNIKSelect2 = cmRADNIKSelect2.FetchData()

		 Dim count As Integer

		 If RADNIKSelect2.IsDBNull(0) Then
			 count = 0
		 Else
			 count = RADNIKSelect2.GetInt32(0)
		 End If

		 RADNIKSelect2.Close()

		 dsDefault.CloseConnection(connRADNIKSelect2)


		Return count
	End Function
	
	''' <summary>
	''' The array is built once and cached in fillDataParameters, so each later call returns that
	''' same one-element array holding the Int parameter IDRADNIK.
	''' </summary>
	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		If fillDataParameters Is Nothing Then
			fillDataParameters = New System.Data.SqlClient.SqlParameter() { New System.Data.SqlClient.SqlParameter("IDRADNIK", SqlDbType.Int)}
		End If
		Return fillDataParameters
	End Function
	
	''' <summary>
	''' Writes every changed RADNIK row within one transaction and returns 0; on any failure the
	''' whole transaction is rolled back and the exception propagates.
	''' </summary>
	Public Overridable Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IRADNIKDataAdapter.Update
		Dim rowRADNIK As RADNIKDataSet.RADNIKRow
		
		InitializeMembers()

		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)

		RADNIKSet = dataSet
		' Only a Nothing dataset reaches the Else branch, which runs Cleanup and throws
		' ArgumentException before any transaction is begun.
		If Not RADNIKSet Is Nothing Then
			Try
				connDefault.BeginTransaction()

				For Each rowRADNIK In RADNIKSet.RADNIK
					' The loop variable shadows the field; copying it into Me.rowRADNIK lets
					' ReadRowRadnik and the write methods work on the current row.
					Me.rowRADNIK = rowRADNIK

					If Helpers.IsRowChanged(rowRADNIK) Then
						ReadRowRadnik()

						' Added rows are inserted; otherwise _Gxremove, read after ReadRowRadnik
						' has run, selects Delete, and every other changed row is updated.
						' ReadRowRadnik4 below sets its own removal flag the same way, from a
						' Deleted row state.
						If Me.rowRADNIK.RowState = DataRowState.Added Then
							InsertRadnik()

						Else
							If _Gxremove Then
								Delete()

							Else
								UpdateRadnik()

							End If
						End If
					End If
				Next
				' Commit comes before AcceptChanges, so if the commit throws, the rows keep their
				' pending states and the same dataset can be submitted again.
				connDefault.Commit
				dataSet.AcceptChanges

			Catch ex As Exception
				' Lock, changed-data, duplicate-key and foreign-key exceptions raised by the write
				' steps all land here, undoing every row written so far.
				connDefault.Rollback
				Throw ex
			Finally
				Cleanup
			End Try
		Else
			Cleanup
			Throw new ArgumentException(resourceManager.GetString("nulldset"))
		End If

		Return 0
	End Function
	
	
	Private Sub LoadRowRadnik4()
		
		' Loading a RADNIK4 row consists only of the call to AddRowRadnik4.
		AddRowRadnik4()
		
		
	End Sub
	
	' Mode for the RADNIK4 row is obtained from the value of its RowState
	'
	Private Sub ReadRowRadnik4()
		
		' CheckOptimisticConcurrencyRadnik4 reads this mode and skips its check in Insert mode.
		Gx_mode = Vallevan.Utils.Mode.FromRowState(rowRADNIK4.RowState)
		
		' ADO.NET keeps no Original version for Added rows, so their current value is used
		' instead. For example, a row loaded with "A1" and edited to "B2" keeps "A1" here for the
		' concurrency comparison.
		If Not rowRADNIK4.RowState = DataRowState.Added Then
			m__POZIVNABROJZADISKETUOriginal = rowRADNIK4("POZIVNABROJZADISKETU", DataRowVersion.Original)
			
		Else
			m__POZIVNABROJZADISKETUOriginal = rowRADNIK4("POZIVNABROJZADISKETU")
			
		End If
		
		
		_Gxremove181 = rowRADNIK4.RowState = DataRowState.Deleted

		If _Gxremove181 Then
			' A Deleted DataRow's current values cannot be read, so the row is replaced by a clone
			' of its original values, and later steps read the keys from that clone.
			rowRADNIK4 = CType(Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowRADNIK4), ZalbeNex.RADNIKDataSet.RADNIK4Row)
		End If

		
	End Sub
	
	' Caller must set rowRADNIK4
	Private Sub CheckExtendedTableRadnik4()

		' Each lookup below uses its own read-only connection, which is closed before the next
		' query or before throwing.
		Dim cmZADOLAKSICE As ReadOnlyCommand
		Dim cmGRUPEOLAKSICA As ReadOnlyCommand
		Dim connGRUPEOLAKSICA As ReadOnlyConnection
		Dim ZADOLAKSICE_dsDefault As ReadOnlyConnection
		Dim daZADOLAKSICE As IDataReader
		Dim daGRUPEOLAKSICA As IDataReader

		ZADOLAKSICE_dsDefault = dsDefault.GetReadOnlyConnection()

		cmZADOLAKSICE = ZADOLAKSICE_dsDefault.GetCommand("SELECT [NAZIVOLAKSICE] AS ZADOLAKSICENAZIVOLAKSICE, [IZNOSOLAKSICE] AS ZADOLAKSICEIZNOSOLAKSICE, [IDGRUPEOLAKSICA] AS ZADOLAKSICEIDGRUPEOLAKSICA FROM " & _
		"[OLAKSICE] (NOLOCK) WHERE [IDOLAKSICE] = @ZADOLAKSICEIDOLAKSICE ", false)
		If cmZADOLAKSICE.IDbCommand.Parameters.Count = 0 Then
			cmZADOLAKSICE.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@ZADOLAKSICEIDOLAKSICE", SqlDbType.Int))

		End If

		cmZADOLAKSICE.SetParameter(0, rowRADNIK4("ZADOLAKSICEIDOLAKSICE"))

		daZADOLAKSICE = cmZADOLAKSICE.FetchData()
		' No OLAKSICE row for the key means the foreign key is invalid; the reader and connection
		' are released before the exception is thrown.
		If Not cmZADOLAKSICE.HasMoreRows Then
			daZADOLAKSICE.Close()

			dsDefault.CloseConnection(ZADOLAKSICE_dsDefault)

			Throw new OLAKSICEForeignKeyNotFoundException(string.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "OLAKSICE"))
		End If

		' On success these three columns hold the database values, whatever the caller had put in
		' them.
		rowRADNIK4("ZADOLAKSICENAZIVOLAKSICE") = dsDefault.Db.GetString(daZADOLAKSICE, 0)

		rowRADNIK4("ZADOLAKSICEIZNOSOLAKSICE") = dsDefault.Db.GetDecimal(daZADOLAKSICE, 1)

		rowRADNIK4("ZADOLAKSICEIDGRUPEOLAKSICA") = dsDefault.Db.GetInt32(daZADOLAKSICE, 2)

		daZADOLAKSICE.Close()

		dsDefault.CloseConnection(ZADOLAKSICE_dsDefault)

		' Example: ZADOLAKSICEIDOLAKSICE 7 whose OLAKSICE row has group 3 leads to a GRUPEOLAKSICA
		' query for 3; with a null group id, both group columns are set to DBNull and no second
		' query runs.
		If Not rowRADNIK4.IsZADOLAKSICEIDGRUPEOLAKSICANull Then  
			connGRUPEOLAKSICA = dsDefault.GetReadOnlyConnection

			cmGRUPEOLAKSICA = connGRUPEOLAKSICA.GetCommand("SELECT [MAXIMALNIIZNOSGRUPE] AS ZADOLAKSICEMAXIMALNIIZNOSGRUPE, [NAZIVGRUPEOLAKSICA] AS ZADOLAKSICENAZIVGRUPEOLAKSICA FROM " & _
			"[GRUPEOLAKSICA] (NOLOCK) WHERE [IDGRUPEOLAKSICA] = @ZADOLAKSICEI" & _
			"DGRUPEOLAKSICA ", false)
			If cmGRUPEOLAKSICA.IDbCommand.Parameters.Count = 0 Then
				cmGRUPEOLAKSICA.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@ZADOLAKSICEIDGRUPEOLAKSICA", SqlDbType.Int))

			End If

			cmGRUPEOLAKSICA.SetParameter(0, rowRADNIK4("ZADOLAKSICEIDGRUPEOLAKSICA"))

			daGRUPEOLAKSICA = cmGRUPEOLAKSICA.FetchData()
			If Not cmGRUPEOLAKSICA.HasMoreRows Then
				daGRUPEOLAKSICA.Close()

				dsDefault.CloseConnection(connGRUPEOLAKSICA)

				Throw new GRUPEOLAKSICAForeignKeyNotFoundException(string.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "GRUPEOLAKSICA"))
			End If

			rowRADNIK4("ZADOLAKSICEMAXIMALNIIZNOSGRUPE") = dsDefault.Db.GetDecimal(daGRUPEOLAKSICA, 0)

			rowRADNIK4("ZADOLAKSICENAZIVGRUPEOLAKSICA") = dsDefault.Db.GetString(daGRUPEOLAKSICA, 1)

			daGRUPEOLAKSICA.Close()

			dsDefault.CloseConnection(connGRUPEOLAKSICA)

		Else
			rowRADNIK4("ZADOLAKSICEMAXIMALNIIZNOSGRUPE") = DBNull.Value

			rowRADNIK4("ZADOLAKSICENAZIVGRUPEOLAKSICA") = DBNull.Value

		End If

		
	End Sub
	
	' Caller must set rowRADNIK4, Gx_mode
	Private Sub CheckOptimisticConcurrencyRadnik4()

		Dim cmOptimisticConcurrencyControl As ReadWriteCommand
		Dim daOptimisticConcurrencyControl As IDataReader

		' Apart from Insert mode, reads the stored RADNIK4 row by its two keys on the read-write
		' connection with UPDLOCK, which holds the row for the rest of the transaction.
		If Not Gx_mode = StatementType.Insert Then

		cmOptimisticConcurrencyControl = connDefault.GetCommand("SELECT [IDRADNIK], [POZIVNABROJZADISKETU], [ZADOLAKSICEIDOLAKSICE] AS ZADOLAKSICEIDOLAKSICE " & _
		"FROM [RADNIK4] (UPDLOCK) WHERE [IDRADNIK] = @IDRADNIK AND [ZADOLAKSIC" & _
		"EIDOLAKSICE] = @ZADOLAKSICEIDOLAKSICE ", false)
		If cmOptimisticConcurrencyControl.IDbCommand.Parameters.Count = 0 Then
			cmOptimisticConcurrencyControl.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
			cmOptimisticConcurrencyControl.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@ZADOLAKSICEIDOLAKSICE", SqlDbType.Int))

		End If

		cmOptimisticConcurrencyControl.SetParameter(0, rowRADNIK4("IDRADNIK"))

		cmOptimisticConcurrencyControl.SetParameter(1, rowRADNIK4("ZADOLAKSICEIDOLAKSICE"))

		daOptimisticConcurrencyControl = cmOptimisticConcurrencyControl.FetchData()
		' A lock reported by the command raises RADNIK4DataLockedException before any value is
		' compared.
		If cmOptimisticConcurrencyControl.Locked Then
			daOptimisticConcurrencyControl.Close()

			Throw new RADNIK4DataLockedException(string.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "RADNIK4"))
		End If

		' A missing row or a different stored value means another writer removed or changed the
		' row since it was read; for example, original "A1" against stored "B2" throws
		' RADNIK4DataChangedException.
		If Not cmOptimisticConcurrencyControl.HasMoreRows OrElse (Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__POZIVNABROJZADISKETUOriginal, dsDefault.Db.GetString(daOptimisticConcurrencyControl, 1))) Then
			daOptimisticConcurrencyControl.Close()

			Throw new RADNIK4DataChangedException(string.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "RADNIK4"))
		End If

		daOptimisticConcurrencyControl.Close()

		End If

	End Sub
	
	' Caller must set rowRADNIK4
	Private Sub InsertRadnik4()

		' Lookup validation fills the derived columns before anything is written; the concurrency
		' step that follows does nothing here, because Gx_mode is Insert for Added rows.
		CheckExtendedTableRadnik4()
		
		' Object RADNIK4 will only be updated if there are no duplicate keys
		CheckOptimisticConcurrencyRadnik4()
		
		AfterConfirmRadnik4()
		
		Dim cmRADNIK4 As ReadWriteCommand

		cmRADNIK4 = connDefault.GetCommand("INSERT INTO [RADNIK4] ([IDRADNIK], [POZIVNABROJZADISKETU], [ZADOLAKSICEIDOLAKSICE])" & _
		" VALUES (@IDRADNIK, @POZIVNABROJZADISKETU, @ZADOLAKSICEIDOLAKSICE)", _
		False)

		If cmRADNIK4.IDbCommand.Parameters.Count = 0 Then
			cmRADNIK4.IDbCommand.Parameters.Add(new SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))

			cmRADNIK4.IDbCommand.Parameters.Add(new SqlClient.SqlParameter("@POZIVNABROJZADISKETU", SqlDbType.NVarChar, 10))

			cmRADNIK4.IDbCommand.Parameters.Add(new SqlClient.SqlParameter("@ZADOLAKSICEIDOLAKSICE", SqlDbType.Int))

		End If


		cmRADNIK4.SetParameter(0, rowRADNIK4("IDRADNIK"))

		cmRADNIK4.SetParameter(1, rowRADNIK4("POZIVNABROJZADISKETU"))

		cmRADNIK4.SetParameter(2, rowRADNIK4("ZADOLAKSICEIDOLAKSICE"))

		cmRADNIK4.ExecuteStmt

		' Duplicates are detected only after execution, through DupKey; in that case no event is
		' raised and EndLevelRadnik4 is not reached.
		If cmRADNIK4.DupKey Then
			
			Throw new RADNIK4DuplicateKeyException(resourceManager.GetString("noupdate"))
			
		End If
		
		' Listeners see the row only after the statement has succeeded.
		OnRADNIK4Updated(new RADNIK4EventArgs(rowRADNIK4, StatementType.Insert))

		EndLevelRadnik4()
	End Sub
	
	' Caller must set rowRADNIK4
	Private Sub UpdateRadnik4()

		CheckExtendedTableRadnik4()
		
		CheckOptimisticConcurrencyRadnik4()
		
		AfterConfirmRadnik4()

		Dim cmRADNIK4 As ReadWriteCommand

		' Only POZIVNABROJZADISKETU is written; IDRADNIK and ZADOLAKSICEIDOLAKSICE identify the
		' row and are not changed.
		cmRADNIK4 = connDefault.GetCommand("UPDATE [RADNIK4] SET [POZIVNABROJZADISKETU]=@POZIVNABROJZADISKETU " & _
		" WHERE [IDRADNIK] = @IDRADNIK AND [ZADOLAKSICEIDOLAKSICE] = @ZADOLAKSI" & _
		"CEIDOLAKSICE", False)

		' SetParameter works by position, so the order of the Add calls (value first, then the two
		' keys) must match the indices used below.
		If cmRADNIK4.IDbCommand.Parameters.Count = 0 Then
			cmRADNIK4.IDbCommand.Parameters.Add(new SqlClient.SqlParameter("@POZIVNABROJZADISKETU", SqlDbType.NVarChar, 10))

			cmRADNIK4.IDbCommand.Parameters.Add(new SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))

			cmRADNIK4.IDbCommand.Parameters.Add(new SqlClient.SqlParameter("@ZADOLAKSICEIDOLAKSICE", SqlDbType.Int))

		End If


		cmRADNIK4.SetParameter(0, rowRADNIK4("POZIVNABROJZADISKETU"))

		cmRADNIK4.SetParameter(1, rowRADNIK4("IDRADNIK"))

		cmRADNIK4.SetParameter(2, rowRADNIK4("ZADOLAKSICEIDOLAKSICE"))

		cmRADNIK4.ExecuteStmt

		' Tabla de actualiza descriptores (start)
		Dim radnikupdateredundancyobj as [radnikupdateredundancy]

		radnikupdateredundancyobj = new [radnikupdateredundancy](dsDefault)
		' Runs on dsDefault after the UPDATE and before listeners are notified, keyed by the row's
		' IDRADNIK.
		radnikupdateredundancyobj.execute(rowRADNIK4.IDRADNIK)

		' Tabla de actualiza descriptores (end)
		
		OnRADNIK4Updated(new RADNIK4EventArgs(rowRADNIK4, StatementType.Update))

		EndLevelRadnik4()
	End Sub
	
	' Caller must set rowRADNIK4
	Private Sub DeleteRadnik4()
		' Forcing Delete here makes the concurrency check run whatever mode ReadRowRadnik4 had
		' set.
		Gx_mode = StatementType.Delete

		' Object RADNIK4 will only be updated if it was not changed since it was read
		CheckOptimisticConcurrencyRadnik4()
		
		OnDeleteControlsRadnik4()
		AfterConfirmRadnik4()
		
		Dim cmRADNIK4 As ReadWriteCommand

		cmRADNIK4 = connDefault.GetCommand("DELETE FROM [RADNIK4]  WHERE [IDRADNIK] = @IDRADNIK" & _
		" AND [ZADOLAKSICEIDOLAKSICE] = @ZADOLAKSICEIDOLAKSICE", False)

		If cmRADNIK4.IDbCommand.Parameters.Count = 0 Then
			cmRADNIK4.IDbCommand.Parameters.Add(new SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))

			cmRADNIK4.IDbCommand.Parameters.Add(new SqlClient.SqlParameter("@ZADOLAKSICEIDOLAKSICE", SqlDbType.Int))

		End If

		cmRADNIK4.ErrorMask = ErrorMask.NotFound


		cmRADNIK4.SetParameter(0, rowRADNIK4("IDRADNIK"))

		cmRADNIK4.SetParameter(1, rowRADNIK4("ZADOLAKSICEIDOLAKSICE"))

		cmRADNIK4.ExecuteStmt

		OnRADNIK4Updated(new RADNIK4EventArgs(rowRADNIK4, StatementType.Delete))

		' The row is deleted from the dataset only after the database delete and the event have
		' run.
		rowRADNIK4.Delete

		' EndLevelRadnik4 runs in Delete mode, and the previous Gx_mode is restored afterwards;
		' because the mode was already Delete, the restored value is Delete too.
		sMode27 = Gx_mode
		Gx_mode = StatementType.Delete
		EndLevelRadnik4()
		Gx_mode = sMode27
	End Sub
	
	' Procedure RADNIKSelect1 affected objects
	
	' Procedure RADNIKSelect2 affected objects
	
End Class
