Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Resources

Imports Vallevan.Data
Imports Vallevan.Caching

Imports Microsoft.Practices.EnterpriseLibrary.Common
Imports Microsoft.Practices.EnterpriseLibrary.Caching
Imports Microsoft.Practices.EnterpriseLibrary.Security.Cryptography


Partial Public Class IRASPRANCADataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IIRASPRANCADataAdapter

	''' <summary>
	''' Filters on IDMJESTOTROSKA and returns only the rows between startRow and maxRows;
	''' GetRecordCountByIDMJESTOTROSKA gives the matching total for the same filter, but through its
	''' own query and with no cache.
	''' </summary>
	Public Overridable Function FillPageByIDMJESTOTROSKA(ByVal dataSet As IRASPRANCADataSet, ByVal iDMJESTOTROSKA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRASPRANCADataAdapter.FillPageByIDMJESTOTROSKA
		' When Retrieve returns True the set is filled from the cache and no database call is
		' made; the key is the method name, the parameter names and values, startRow and maxRows.
		If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPageByIDMJESTOTROSKA", FillMethod.FillPageBy, New String() {"IDMJESTOTROSKA"}, New Object() {iDMJESTOTROSKA}, startRow, maxRows) Then
			' InitializeMembers runs only on a cache miss, so a cache hit leaves every instance
			' field as the previous call left it.
			InitializeMembers()
			' The set must be stored in this field before the next line, because NewIRASPRANCARow
			' is called on this field's table and not on the parameter.
			IRASPRANCASet = dataSet
			' The new row is never added to the table; it only holds the filter value set on the
			' next line.
			rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow()
			' LoadByIDMJESTOTROSKA receives only the page bounds, so the filter value reaches it
			' only through instance state such as this row.
			rowIRASPRANCA.IDMJESTOTROSKA = iDMJESTOTROSKA
			Try
				' An exception here skips AcceptChanges and the cache Add, so a failed load leaves
				' the caller's set partly filled and uncached.
				LoadByIDMJESTOTROSKA(startRow, maxRows)
				' Changes are accepted before caching, so the cached set carries no pending row
				' states.
				dataSet.AcceptChanges()
				' The key arguments must match those passed to Retrieve exactly, or the entry is
				' never found. For example, a call with value 5, startRow 20 and maxRows 10 is
				' cached under "FillPageByIDMJESTOTROSKA", {"IDMJESTOTROSKA"}, {5}, 20, 10, so a
				' later call with startRow 30 misses and goes to the database.
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPageByIDMJESTOTROSKA", FillMethod.FillPageBy, New String() {"IDMJESTOTROSKA"}, New Object() {iDMJESTOTROSKA}, startRow, maxRows, Configuration.Cache.PrettyOften)
			Finally
				' Cleanup runs whether the load succeeds or throws, and after a throw nothing is
				' added to the cache.
				Cleanup()
			End Try
		End If
		' Every Fill method returns 0, whether the rows came from the cache or the database, never
		' a row count.
		Return 0
	End Function

	''' <summary>
	''' Returns the number of rows matching IDMJESTOTROSKA, read directly from the database on every
	''' call.
	''' </summary>
	Public Overridable Function GetRecordCountByIDMJESTOTROSKA(ByVal iDMJESTOTROSKA As Integer) As Integer Implements IIRASPRANCADataAdapter.GetRecordCountByIDMJESTOTROSKA
		' InitializeMembers runs first in every public entry point, before dsDefault is used.
		InitializeMembers()
		Try
			' The Return value is kept while the Finally block runs Cleanup, so cleanup cannot
			' change the count.
			Return GetInternalRecordCountByIDMJESTOTROSKA(iDMJESTOTROSKA)
		Finally
			Cleanup()
		End Try
	End Function

	Private Function GetInternalRecordCountByIDMJESTOTROSKA(ByVal iDMJESTOTROSKA As Integer) As Integer
		' The read-only connection is kept in an instance field that each count method overwrites,
		' and the Finally block below closes it.
		connIRASPRANCASelect1 = dsDefault.GetReadOnlyConnection()
		Dim recordCount As Integer
		' Clearing the reader first means that if GetCommand or FetchData throws, the Finally test
		' sees Nothing and does not close a reader left by an earlier call.
		IRASPRANCASelect1 = Nothing
		Try
			' NOLOCK lets the count include uncommitted rows, and counts never go through the cache,
			' so a count can differ from the rows a cached page returns.
			cmIRASPRANCASelect1 = connIRASPRANCASelect1.GetCommand("SELECT COUNT(*) FROM [IRASPRANCA] (NOLOCK) WHERE [IDMJESTOTROSKA] = @IDMJESTOTROSKA ", False)
			' The parameter is added only when the command has none; later calls set just the value at
			' index 0.
			If cmIRASPRANCASelect1.IDbCommand.Parameters.Count = 0 Then
				cmIRASPRANCASelect1.IDbCommand.Parameters.Add(New SqlParameter("@IDMJESTOTROSKA", SqlDbType.Int))
			End If
			' SetParameter addresses index 0, which holds only because the check above leaves
			' exactly one parameter on this command.
			cmIRASPRANCASelect1.SetParameter(0, iDMJESTOTROSKA)
			' Column 0 of the returned reader holds the single COUNT(*) value.
			IRASPRANCASelect1 = cmIRASPRANCASelect1.FetchData()
			' COUNT(*) returns a number even with no matching rows, so the DBNull branch yields 0 only
			' as a guard.
			If IRASPRANCASelect1.IsDBNull(0) Then
				recordCount = 0
			Else
				' COUNT(*) yields an int in SQL Server, which matches GetInt32.
				recordCount = IRASPRANCASelect1.GetInt32(0)
			End If
		Finally
			If Not IRASPRANCASelect1 Is Nothing Then IRASPRANCASelect1.Close()
			' The connection is handed back to dsDefault even when the query throws, after the
			' reader has been closed.
			dsDefault.CloseConnection(connIRASPRANCASelect1)
		End Try
		Return recordCount
	End Function

	''' <summary>
	''' The cache key has no page bounds, so for the same IDTIPIRA value it never collides with
	''' FillPageByIDTIPIRA entries.
	''' </summary>
	Public Overridable Function FillByIDTIPIRA(ByVal dataSet As IRASPRANCADataSet, ByVal iDTIPIRA As Integer) As Integer Implements IIRASPRANCADataAdapter.FillByIDTIPIRA
		If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillByIDTIPIRA", FillMethod.FillBy, New String() {"IDTIPIRA"}, New Object() {iDTIPIRA}) Then
			InitializeMembers()
			IRASPRANCASet = dataSet
			rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow()
			rowIRASPRANCA.IDTIPIRA = iDTIPIRA
			Try
				' The unpaged fills pass 0 and -1 in place of a page start and size.
				LoadByIDTIPIRA(0, -1)
				dataSet.AcceptChanges()
				' This Add overload takes no startRow or maxRows and matches the Retrieve call
				' above.
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillByIDTIPIRA", FillMethod.FillBy, New String() {"IDTIPIRA"}, New Object() {iDTIPIRA}, Configuration.Cache.PrettyOften)
			Finally
				Cleanup()
			End Try
		End If
		Return 0
	End Function

	''' <summary>
	''' Works like FillPageByIDMJESTOTROSKA but filters on IDTIPIRA, which is set on the unattached
	''' filter row before LoadByIDTIPIRA runs.
	''' </summary>
	Public Overridable Function FillPageByIDTIPIRA(ByVal dataSet As IRASPRANCADataSet, ByVal iDTIPIRA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRASPRANCADataAdapter.FillPageByIDTIPIRA
		If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPageByIDTIPIRA", FillMethod.FillPageBy, New String() {"IDTIPIRA"}, New Object() {iDTIPIRA}, startRow, maxRows) Then
			InitializeMembers()
			IRASPRANCASet = dataSet
			rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow()
			rowIRASPRANCA.IDTIPIRA = iDTIPIRA
			Try
				LoadByIDTIPIRA(startRow, maxRows)
				dataSet.AcceptChanges()
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPageByIDTIPIRA", FillMethod.FillPageBy, New String() {"IDTIPIRA"}, New Object() {iDTIPIRA}, startRow, maxRows, Configuration.Cache.PrettyOften)
			Finally
				Cleanup()
			End Try
		End If
		Return 0
	End Function

	''' <summary>
	''' Counts rows by IDTIPIRA without the cache, so after a database change the count may not
	''' agree with a cached FillByIDTIPIRA result.
	''' </summary>
	Public Overridable Function GetRecordCountByIDTIPIRA(ByVal iDTIPIRA As Integer) As Integer Implements IIRASPRANCADataAdapter.GetRecordCountByIDTIPIRA
		InitializeMembers()
		Try
			Return GetInternalRecordCountByIDTIPIRA(iDTIPIRA)
		Finally
			Cleanup()
		End Try
	End Function

	Private Function GetInternalRecordCountByIDTIPIRA(ByVal iDTIPIRA As Integer) As Integer
		connIRASPRANCASelect1 = dsDefault.GetReadOnlyConnection()
		Dim recordCount As Integer
		IRASPRANCASelect1 = Nothing
		Try
			' The parameter name added below must match @IDTIPIRA in this SQL text for the value
			' to bind.
			cmIRASPRANCASelect1 = connIRASPRANCASelect1.GetCommand("SELECT COUNT(*) FROM [IRASPRANCA] (NOLOCK) WHERE [IDTIPIRA] = @IDTIPIRA ", False)
			If cmIRASPRANCASelect1.IDbCommand.Parameters.Count = 0 Then
				cmIRASPRANCASelect1.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPIRA", SqlDbType.Int))
			End If
			cmIRASPRANCASelect1.SetParameter(0, iDTIPIRA)
			IRASPRANCASelect1 = cmIRASPRANCASelect1.FetchData()
			If IRASPRANCASelect1.IsDBNull(0) Then
				recordCount = 0
			Else
				recordCount = IRASPRANCASelect1.GetInt32(0)
			End If
		Finally
			If Not IRASPRANCASelect1 Is Nothing Then IRASPRANCASelect1.Close()
			dsDefault.CloseConnection(connIRASPRANCASelect1)
		End Try
		Return recordCount
	End Function

	''' <summary>
	''' Unpaged fill on STRANAPRIHODIDSTRANA, cached under its method name and single value, and
	''' loaded with the bounds 0 and -1.
	''' </summary>
	Public Overridable Function FillBySTRANAPRIHODIDSTRANA(ByVal dataSet As IRASPRANCADataSet, ByVal sTRANAPRIHODIDSTRANA As Integer) As Integer Implements IIRASPRANCADataAdapter.FillBySTRANAPRIHODIDSTRANA
		If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillBySTRANAPRIHODIDSTRANA", FillMethod.FillBy, New String() {"STRANAPRIHODIDSTRANA"}, New Object() {sTRANAPRIHODIDSTRANA}) Then
			InitializeMembers()
			IRASPRANCASet = dataSet
			rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow()
			rowIRASPRANCA.STRANAPRIHODIDSTRANA = sTRANAPRIHODIDSTRANA
			Try
				LoadBySTRANAPRIHODIDSTRANA(0, -1)
				dataSet.AcceptChanges()
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillBySTRANAPRIHODIDSTRANA", FillMethod.FillBy, New String() {"STRANAPRIHODIDSTRANA"}, New Object() {sTRANAPRIHODIDSTRANA}, Configuration.Cache.PrettyOften)
			Finally
				Cleanup()
			End Try
		End If
		Return 0
	End Function

	''' <summary>
	''' Paged fill on STRANAPRIHODIDSTRANA, so startRow and maxRows are part of the cache key as
	''' well as the value.
	''' </summary>
	Public Overridable Function FillPageBySTRANAPRIHODIDSTRANA(ByVal dataSet As IRASPRANCADataSet, ByVal sTRANAPRIHODIDSTRANA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRASPRANCADataAdapter.FillPageBySTRANAPRIHODIDSTRANA
		If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPageBySTRANAPRIHODIDSTRANA", FillMethod.FillPageBy, New String() {"STRANAPRIHODIDSTRANA"}, New Object() {sTRANAPRIHODIDSTRANA}, startRow, maxRows) Then
			InitializeMembers()
			IRASPRANCASet = dataSet
			rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow()
			rowIRASPRANCA.STRANAPRIHODIDSTRANA = sTRANAPRIHODIDSTRANA
			Try
				LoadBySTRANAPRIHODIDSTRANA(startRow, maxRows)
				dataSet.AcceptChanges()
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPageBySTRANAPRIHODIDSTRANA", FillMethod.FillPageBy, New String() {"STRANAPRIHODIDSTRANA"}, New Object() {sTRANAPRIHODIDSTRANA}, startRow, maxRows, Configuration.Cache.PrettyOften)
			Finally
				Cleanup()
			End Try
		End If
		Return 0
	End Function

	''' <summary>
	''' Counts rows with the given STRANAPRIHODIDSTRANA, with InitializeMembers before and Cleanup
	''' after.
	''' </summary>
	Public Overridable Function GetRecordCountBySTRANAPRIHODIDSTRANA(ByVal sTRANAPRIHODIDSTRANA As Integer) As Integer Implements IIRASPRANCADataAdapter.GetRecordCountBySTRANAPRIHODIDSTRANA
		InitializeMembers()
		Try
			Return GetInternalRecordCountBySTRANAPRIHODIDSTRANA(sTRANAPRIHODIDSTRANA)
		Finally
			Cleanup()
		End Try
	End Function

	Private Function GetInternalRecordCountBySTRANAPRIHODIDSTRANA(ByVal sTRANAPRIHODIDSTRANA As Integer) As Integer
		connIRASPRANCASelect1 = dsDefault.GetReadOnlyConnection()
		Dim recordCount As Integer
		IRASPRANCASelect1 = Nothing
		Try
			' The query reuses the connIRASPRANCASelect1 and cmIRASPRANCASelect1 fields that every
			' filtered count in this class shares.
			cmIRASPRANCASelect1 = connIRASPRANCASelect1.GetCommand("SELECT COUNT(*) FROM [IRASPRANCA] (NOLOCK) WHERE [STRANAPRIHODIDSTRANA] = @STRANAPRIHODIDSTRANA ", False)
			If cmIRASPRANCASelect1.IDbCommand.Parameters.Count = 0 Then
				cmIRASPRANCASelect1.IDbCommand.Parameters.Add(New SqlParameter("@STRANAPRIHODIDSTRANA", SqlDbType.Int))
			End If
			cmIRASPRANCASelect1.SetParameter(0, sTRANAPRIHODIDSTRANA)
			IRASPRANCASelect1 = cmIRASPRANCASelect1.FetchData()
			If IRASPRANCASelect1.IsDBNull(0) Then
				recordCount = 0
			Else
				recordCount = IRASPRANCASelect1.GetInt32(0)
			End If
		Finally
			If Not IRASPRANCASelect1 Is Nothing Then IRASPRANCASelect1.Close()
			dsDefault.CloseConnection(connIRASPRANCASelect1)
		End Try
		Return recordCount
	End Function

	''' <summary>
	''' Unpaged fill on STRANAPOTRAZIVANJEIDSTRANA, following the same cache-miss, load,
	''' AcceptChanges, cache-add order as the other FillBy methods.
	''' </summary>
	Public Overridable Function FillBySTRANAPOTRAZIVANJEIDSTRANA(ByVal dataSet As IRASPRANCADataSet, ByVal sTRANAPOTRAZIVANJEIDSTRANA As Integer) As Integer Implements IIRASPRANCADataAdapter.FillBySTRANAPOTRAZIVANJEIDSTRANA
		If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillBySTRANAPOTRAZIVANJEIDSTRANA", FillMethod.FillBy, New String() {"STRANAPOTRAZIVANJEIDSTRANA"}, New Object() {sTRANAPOTRAZIVANJEIDSTRANA}) Then
			InitializeMembers()
			IRASPRANCASet = dataSet
			rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow()
			rowIRASPRANCA.STRANAPOTRAZIVANJEIDSTRANA = sTRANAPOTRAZIVANJEIDSTRANA
			Try
				LoadBySTRANAPOTRAZIVANJEIDSTRANA(0, -1)
				dataSet.AcceptChanges()
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillBySTRANAPOTRAZIVANJEIDSTRANA", FillMethod.FillBy, New String() {"STRANAPOTRAZIVANJEIDSTRANA"}, New Object() {sTRANAPOTRAZIVANJEIDSTRANA}, Configuration.Cache.PrettyOften)
			Finally
				Cleanup()
			End Try
		End If
		Return 0
	End Function

	''' <summary>
	''' Paged fill on STRANAPOTRAZIVANJEIDSTRANA; only the value and the page bounds tell its cache
	''' entries apart.
	''' </summary>
	Public Overridable Function FillPageBySTRANAPOTRAZIVANJEIDSTRANA(ByVal dataSet As IRASPRANCADataSet, ByVal sTRANAPOTRAZIVANJEIDSTRANA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRASPRANCADataAdapter.FillPageBySTRANAPOTRAZIVANJEIDSTRANA
		If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPageBySTRANAPOTRAZIVANJEIDSTRANA", FillMethod.FillPageBy, New String() {"STRANAPOTRAZIVANJEIDSTRANA"}, New Object() {sTRANAPOTRAZIVANJEIDSTRANA}, startRow, maxRows) Then
			InitializeMembers()
			IRASPRANCASet = dataSet
			rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow()
			rowIRASPRANCA.STRANAPOTRAZIVANJEIDSTRANA = sTRANAPOTRAZIVANJEIDSTRANA
			Try
				LoadBySTRANAPOTRAZIVANJEIDSTRANA(startRow, maxRows)
				dataSet.AcceptChanges()
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPageBySTRANAPOTRAZIVANJEIDSTRANA", FillMethod.FillPageBy, New String() {"STRANAPOTRAZIVANJEIDSTRANA"}, New Object() {sTRANAPOTRAZIVANJEIDSTRANA}, startRow, maxRows, Configuration.Cache.PrettyOften)
			Finally
				Cleanup()
			End Try
		End If
		Return 0
	End Function

	''' <summary>
	''' Counts rows with the given STRANAPOTRAZIVANJEIDSTRANA.
	''' </summary>
	Public Overridable Function GetRecordCountBySTRANAPOTRAZIVANJEIDSTRANA(ByVal sTRANAPOTRAZIVANJEIDSTRANA As Integer) As Integer Implements IIRASPRANCADataAdapter.GetRecordCountBySTRANAPOTRAZIVANJEIDSTRANA
		InitializeMembers()
		Try
			Return GetInternalRecordCountBySTRANAPOTRAZIVANJEIDSTRANA(sTRANAPOTRAZIVANJEIDSTRANA)
		Finally
			Cleanup()
		End Try
	End Function

	Private Function GetInternalRecordCountBySTRANAPOTRAZIVANJEIDSTRANA(ByVal sTRANAPOTRAZIVANJEIDSTRANA As Integer) As Integer
		connIRASPRANCASelect1 = dsDefault.GetReadOnlyConnection()
		Dim recordCount As Integer
		IRASPRANCASelect1 = Nothing
		Try
			cmIRASPRANCASelect1 = connIRASPRANCASelect1.GetCommand("SELECT COUNT(*) FROM [IRASPRANCA] (NOLOCK) WHERE [STRANAPOTRAZIVANJEIDSTRANA] = @STRANAPOTRAZIVANJEIDSTRANA ", False)
			If cmIRASPRANCASelect1.IDbCommand.Parameters.Count = 0 Then
				' The parameter is typed SqlDbType.Int, which matches the Integer argument set at
				' index 0.
				cmIRASPRANCASelect1.IDbCommand.Parameters.Add(New SqlParameter("@STRANAPOTRAZIVANJEIDSTRANA", SqlDbType.Int))
			End If
			cmIRASPRANCASelect1.SetParameter(0, sTRANAPOTRAZIVANJEIDSTRANA)
			IRASPRANCASelect1 = cmIRASPRANCASelect1.FetchData()
			If IRASPRANCASelect1.IsDBNull(0) Then
				recordCount = 0
			Else
				recordCount = IRASPRANCASelect1.GetInt32(0)
			End If
		Finally
			If Not IRASPRANCASelect1 Is Nothing Then IRASPRANCASelect1.Close()
			dsDefault.CloseConnection(connIRASPRANCASelect1)
		End Try
		Return recordCount
	End Function

	''' <summary>
	''' Unpaged fill on STRANAPDVIDSTRANA, cached under "FillBySTRANAPDVIDSTRANA" and that value
	''' alone.
	''' </summary>
	Public Overridable Function FillBySTRANAPDVIDSTRANA(ByVal dataSet As IRASPRANCADataSet, ByVal sTRANAPDVIDSTRANA As Integer) As Integer Implements IIRASPRANCADataAdapter.FillBySTRANAPDVIDSTRANA
		If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillBySTRANAPDVIDSTRANA", FillMethod.FillBy, New String() {"STRANAPDVIDSTRANA"}, New Object() {sTRANAPDVIDSTRANA}) Then
			InitializeMembers()
			IRASPRANCASet = dataSet
			rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow()
			rowIRASPRANCA.STRANAPDVIDSTRANA = sTRANAPDVIDSTRANA
			Try
				LoadBySTRANAPDVIDSTRANA(0, -1)
				dataSet.AcceptChanges()
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillBySTRANAPDVIDSTRANA", FillMethod.FillBy, New String() {"STRANAPDVIDSTRANA"}, New Object() {sTRANAPDVIDSTRANA}, Configuration.Cache.PrettyOften)
			Finally
				Cleanup()
			End Try
		End If
		Return 0
	End Function

	''' <summary>
	''' Paged fill on STRANAPDVIDSTRANA; a cache hit returns at once, without InitializeMembers or
	''' Cleanup.
	''' </summary>
	Public Overridable Function FillPageBySTRANAPDVIDSTRANA(ByVal dataSet As IRASPRANCADataSet, ByVal sTRANAPDVIDSTRANA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRASPRANCADataAdapter.FillPageBySTRANAPDVIDSTRANA
		If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPageBySTRANAPDVIDSTRANA", FillMethod.FillPageBy, New String() {"STRANAPDVIDSTRANA"}, New Object() {sTRANAPDVIDSTRANA}, startRow, maxRows) Then
			InitializeMembers()
			IRASPRANCASet = dataSet
			rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow()
			rowIRASPRANCA.STRANAPDVIDSTRANA = sTRANAPDVIDSTRANA
			Try
				LoadBySTRANAPDVIDSTRANA(startRow, maxRows)
				dataSet.AcceptChanges()
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPageBySTRANAPDVIDSTRANA", FillMethod.FillPageBy, New String() {"STRANAPDVIDSTRANA"}, New Object() {sTRANAPDVIDSTRANA}, startRow, maxRows, Configuration.Cache.PrettyOften)
			Finally
				Cleanup()
			End Try
		End If
		Return 0
	End Function

	''' <summary>
	''' Counts rows with the given STRANAPDVIDSTRANA.
	''' </summary>
	Public Overridable Function GetRecordCountBySTRANAPDVIDSTRANA(ByVal sTRANAPDVIDSTRANA As Integer) As Integer Implements IIRASPRANCADataAdapter.GetRecordCountBySTRANAPDVIDSTRANA
		InitializeMembers()
		Try
			Return GetInternalRecordCountBySTRANAPDVIDSTRANA(sTRANAPDVIDSTRANA)
		Finally
			Cleanup()
		End Try
	End Function

	Private Function GetInternalRecordCountBySTRANAPDVIDSTRANA(ByVal sTRANAPDVIDSTRANA As Integer) As Integer
		connIRASPRANCASelect1 = dsDefault.GetReadOnlyConnection()
		Dim recordCount As Integer
		IRASPRANCASelect1 = Nothing
		Try
			cmIRASPRANCASelect1 = connIRASPRANCASelect1.GetCommand("SELECT COUNT(*) FROM [IRASPRANCA] (NOLOCK) WHERE [STRANAPDVIDSTRANA] = @STRANAPDVIDSTRANA ", False)
			If cmIRASPRANCASelect1.IDbCommand.Parameters.Count = 0 Then
				cmIRASPRANCASelect1.IDbCommand.Parameters.Add(New SqlParameter("@STRANAPDVIDSTRANA", SqlDbType.Int))
			End If
			cmIRASPRANCASelect1.SetParameter(0, sTRANAPDVIDSTRANA)
			IRASPRANCASelect1 = cmIRASPRANCASelect1.FetchData()
			' An empty table still gives COUNT(*) = 0 and not DBNull, so the count is 0 either
			' way.
			If IRASPRANCASelect1.IsDBNull(0) Then
				recordCount = 0
			Else
				recordCount = IRASPRANCASelect1.GetInt32(0)
			End If
		Finally
			If Not IRASPRANCASelect1 Is Nothing Then IRASPRANCASelect1.Close()
			dsDefault.CloseConnection(connIRASPRANCASelect1)
		End Try
		Return recordCount
	End Function

	''' <summary>
	''' A typed set is filled directly; any other set gets a fresh typed set that is filled and then
	''' merged into it, so its rows arrive but the return value is 0.
	''' </summary>
	Public Overridable Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IIRASPRANCADataAdapter.Fill
		' The field is overwritten on both branches, so after this call it refers either to the
		' caller's typed set or to the temporary one.
		IRASPRANCASet = TryCast(dataSet, IRASPRANCADataSet)
		If Not IRASPRANCASet Is Nothing Then
			Return Fill(IRASPRANCASet)
		Else
			' The temporary typed set exists only to be filled and copied; the result of the Fill
			' call on it is discarded.
			IRASPRANCASet = New IRASPRANCADataSet()
			Fill(IRASPRANCASet)
			' DataSet.Merge copies the typed set's tables and rows into the caller's set, matching
			' tables by name.
			dataSet.Merge(IRASPRANCASet)
			Return 0
		End If
	End Function

	''' <summary>
	''' Loads one page of all rows with no filter, so no filter row is created before
	''' LoadChildIraspranca runs.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As IRASPRANCADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRASPRANCADataAdapter.FillPage
		' FillPage caches under empty name and value arrays, so its entries differ only by
		' startRow and maxRows.
		If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows) Then
			InitializeMembers()
			IRASPRANCASet = dataSet
			Try
				LoadChildIraspranca(startRow, maxRows)
				dataSet.AcceptChanges()
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows, Configuration.Cache.PrettyOften)
			Finally
				Cleanup()
			End Try
		End If
		Return 0
	End Function

	''' <summary>
	''' Counts every row in the table and, like the filtered counts, never uses the cache.
	''' </summary>
	Public Overridable Function GetRecordCount() As Integer Implements IIRASPRANCADataAdapter.GetRecordCount
		InitializeMembers()
		Try
			Return GetInternalRecordCount()
		Finally
			Cleanup()
		End Try
	End Function

	Private Function GetInternalRecordCount() As Integer
		' The unfiltered count uses its own Select2 connection, command and reader fields rather
		' than the Select1 fields used by the filtered counts.
		connIRASPRANCASelect2 = dsDefault.GetReadOnlyConnection()
		Dim recordCount As Integer
		IRASPRANCASelect2 = Nothing
		Try
			' There is no WHERE clause, so no parameter needs to be added or set.
			cmIRASPRANCASelect2 = connIRASPRANCASelect2.GetCommand("SELECT COUNT(*) FROM [IRASPRANCA] (NOLOCK) ", False)
			IRASPRANCASelect2 = cmIRASPRANCASelect2.FetchData()
			If IRASPRANCASelect2.IsDBNull(0) Then
				recordCount = 0
			Else
				recordCount = IRASPRANCASelect2.GetInt32(0)
			End If
		Finally
			If Not IRASPRANCASelect2 Is Nothing Then IRASPRANCASelect2.Close()
			dsDefault.CloseConnection(connIRASPRANCASelect2)
		End Try
		Return recordCount
	End Function

	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		' The array is built once and the same array is returned on every call, so changes made by
		' a caller persist; its one Int parameter is named without an @ prefix.
		If fillDataParameters Is Nothing Then
			' Only IDIRASPRANCA is exposed as a fill parameter, with no value set here.
			Dim parameter As New SqlParameter("IDIRASPRANCA", SqlDbType.Int)
			Me.fillDataParameters = New SqlParameter() {parameter}
		End If
		Return fillDataParameters
	End Function

	''' <summary>
	''' Saves every changed row of a typed set and always returns 0, whatever the number of rows
	''' written.
	''' </summary>
	Public Overridable Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IIRASPRANCADataAdapter.Update
		' InitializeMembers runs before the type check, so it also runs for a set that is then
		' rejected.
		InitializeMembers()
		IRASPRANCASet = TryCast(dataSet, IRASPRANCADataSet)
		If Not IRASPRANCASet Is Nothing Then
			' The current transaction field is passed in when the read-write connection is
			' requested, and that connection carries every write below.
			connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
			Try
				' BeginTransaction is inside the Try, so a failure there also reaches the Catch
				' and its Rollback.
				connDefault.BeginTransaction()
				' Every changed row is written inside the one transaction begun above, so a
				' failure on any row rolls back the rows saved before it.
				For Each currentRow As IRASPRANCADataSet.IRASPRANCARow In IRASPRANCASet.IRASPRANCA
					' ReadRowIraspranca, InsertIraspranca, Delete and UpdateIraspranca take no
					' arguments, so they act on the row stored in this field.
					rowIRASPRANCA = currentRow
					' Rows that Helpers.IsRowChanged reports as unchanged are skipped without any
					' database call.
					If Helpers.IsRowChanged(rowIRASPRANCA) Then
						ReadRowIraspranca()
						' Added rows are always inserted; for other changed rows _Gxremove is read
						' only after ReadRowIraspranca has run for that row, and it chooses Delete
						' over UpdateIraspranca.
						If rowIRASPRANCA.RowState = DataRowState.Added Then
							InsertIraspranca()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateIraspranca()
						End If
					End If
				Next
				' Commit runs only after every row has been written, so the transaction saves
				' either all changed rows or none of them.
				connDefault.Commit()
				' The cache is refreshed with the saved set after Commit and before AcceptChanges,
				' while the rows still carry their change states.
				EnterpriseLibrary.Instance.GetCache().Update(IRASPRANCASet, Configuration.Cache.PrettyOften)
				' Once changes are accepted the rows are unchanged, so calling Update again with
				' the same set writes nothing.
				dataSet.AcceptChanges()
			Catch ex As Exception
				' After the Rollback the exception is rethrown, and AcceptChanges has not run, so
				' the caller's rows keep their change states and can be saved again.
				connDefault.Rollback()
				Throw ex
			Finally
				' Cleanup runs after a commit and after a rollback alike.
				Cleanup()
			End Try
		Else
			' A set that is not an IRASPRANCADataSet, including Nothing, ends here, because
			' TryCast then gives Nothing.
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

	''' <summary>
	''' GetByPrimaryKey runs first, and its result in RcdFound8 decides whether any row is added.
	''' </summary>
	Private Sub LoadTableIraspranca()
		GetByPrimaryKey()
		' A row is added only when GetByPrimaryKey leaves RcdFound8 at 1.
		If RcdFound8 = 1 Then
			AddRowIraspranca()
		End If
	End Sub

	Private Sub LoadRowIraspranca()
		' Unlike LoadTableIraspranca, this adds the row without checking RcdFound8.
		AddRowIraspranca()
	End Sub

End Class
