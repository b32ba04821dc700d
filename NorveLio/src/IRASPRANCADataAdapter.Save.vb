Imports System
Imports System.Data
Imports System.Resources
Imports Vallevan.Utils
Imports Vallevan.Data
Imports Vallevan.Data.SqlClient
Imports System.Data.SqlClient

Partial Public Class IRASPRANCADataAdapter
  Inherits MarshalByRefObject
  Implements IDataAdapter, IIRASPRANCADataAdapter

#Region "Save Implementations"

  ''' <summary>
  ''' Writes the row held in rowIRASPRANCA to the IRASPRANCA table, as an insert, update or delete.
  ''' Insert and update run the same steps in the same order: CheckExtendedTableIraspranca,
  ''' CheckOptimisticConcurrencyIraspranca and AfterConfirmIraspranca, then a parameterized
  ''' statement on connDefault, then the OnIRASPRANCAUpdated event, then EndLevelIraspranca. Delete
  ''' first sets Gx_mode, loads the row's description columns through OnDeleteControlsIraspranca,
  ''' and runs its statement with foreign-key errors masked. When such an error comes back,
  ''' CheckDeleteErrorsIraspranca looks for RACUN rows that still point at the record and throws if
  ''' it finds one. The shared state across all methods is the current row, Gx_mode, the two data
  ''' stores and resourceManager, which supplies the exception messages.
  ''' </summary>
  Private Sub InsertIraspranca()

' The three checks run before any SQL is built, in the same order that UpdateIraspranca uses.
CheckExtendedTableIraspranca()

CheckOptimisticConcurrencyIraspranca()
AfterConfirmIraspranca()

Dim cmdIRASPRANCAINSERT2 As Vallevan.Data.ReadWriteCommand
' The INSERT lists IDIRASPRANCA among its columns, so the key must already hold its value in
' rowIRASPRANCA before this method is called.
cmdIRASPRANCAINSERT2 = connDefault.GetCommand("INSERT INTO [IRASPRANCA] ([IDIRASPRANCA], [OPISIRASPRANCA], [IDORGJED], [IDMJESTOTROSKA], [IDTIPIRA], [IDKONTAPDVIDKONTO], [IDKONTAPOTRAZIVANJAIDKONTO], [IDKONTAPRIHODAIDKONTO], [STRANAPDVIDSTRANA], [STRANAPOTRAZIVANJEIDSTRANA], [STRANAPRIHODIDSTRANA]) VALUES (@IDIRASPRANCA, @OPISIRASPRANCA, @IDORGJED, @IDMJESTOTROSKA, @IDTIPIRA, @IDKONTAPDVIDKONTO, @IDKONTAPOTRAZIVANJAIDKONTO, @IDKONTAPRIHODAIDKONTO, @STRANAPDVIDSTRANA, @STRANAPOTRAZIVANJEIDSTRANA, @STRANAPRIHODIDSTRANA)", False)

' Parameters are added only when the command has none yet, so a command that already carries its
' parameter set does not get a second one.
If cmdIRASPRANCAINSERT2.IDbCommand.Parameters.Count = 0 Then
 cmdIRASPRANCAINSERT2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDIRASPRANCA", System.Data.SqlDbType.Int))
 cmdIRASPRANCAINSERT2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OPISIRASPRANCA", System.Data.SqlDbType.NVarChar, 50))
 cmdIRASPRANCAINSERT2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDORGJED", System.Data.SqlDbType.Int))
 cmdIRASPRANCAINSERT2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDMJESTOTROSKA", System.Data.SqlDbType.Int))
 cmdIRASPRANCAINSERT2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPIRA", System.Data.SqlDbType.Int))
 cmdIRASPRANCAINSERT2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKONTAPDVIDKONTO", System.Data.SqlDbType.NVarChar, 14))
 cmdIRASPRANCAINSERT2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKONTAPOTRAZIVANJAIDKONTO", System.Data.SqlDbType.NVarChar, 14))
 cmdIRASPRANCAINSERT2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKONTAPRIHODAIDKONTO", System.Data.SqlDbType.NVarChar, 14))
 cmdIRASPRANCAINSERT2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STRANAPDVIDSTRANA", System.Data.SqlDbType.Int))
 cmdIRASPRANCAINSERT2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STRANAPOTRAZIVANJEIDSTRANA", System.Data.SqlDbType.Int))
 cmdIRASPRANCAINSERT2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STRANAPRIHODIDSTRANA", System.Data.SqlDbType.Int))
End If

' SetParameter binds by position, so each index must match the order of the Add calls above. Here
' index 0 is @IDIRASPRANCA, while in the UPDATE the key sits at index 10.
cmdIRASPRANCAINSERT2.SetParameter(0, rowIRASPRANCA.Item("IDIRASPRANCA"))
cmdIRASPRANCAINSERT2.SetParameter(1, rowIRASPRANCA.Item("OPISIRASPRANCA"))
cmdIRASPRANCAINSERT2.SetParameter(2, rowIRASPRANCA.Item("IDORGJED"))
cmdIRASPRANCAINSERT2.SetParameter(3, rowIRASPRANCA.Item("IDMJESTOTROSKA"))
cmdIRASPRANCAINSERT2.SetParameter(4, rowIRASPRANCA.Item("IDTIPIRA"))
cmdIRASPRANCAINSERT2.SetParameter(5, rowIRASPRANCA.Item("IDKONTAPDVIDKONTO"))
cmdIRASPRANCAINSERT2.SetParameter(6, rowIRASPRANCA.Item("IDKONTAPOTRAZIVANJAIDKONTO"))
cmdIRASPRANCAINSERT2.SetParameter(7, rowIRASPRANCA.Item("IDKONTAPRIHODAIDKONTO"))
cmdIRASPRANCAINSERT2.SetParameter(8, rowIRASPRANCA.Item("STRANAPDVIDSTRANA"))
cmdIRASPRANCAINSERT2.SetParameter(9, rowIRASPRANCA.Item("STRANAPOTRAZIVANJEIDSTRANA"))
cmdIRASPRANCAINSERT2.SetParameter(10, rowIRASPRANCA.Item("STRANAPRIHODIDSTRANA"))
cmdIRASPRANCAINSERT2.ExecuteStmt()
'-----------------------------------------------------------------------------------
' Check to see if a duplicate error occured. If it did, stop processing and 
' return control to the user.
'-----------------------------------------------------------------------------------
If cmdIRASPRANCAINSERT2.DupKey Then
' The message text comes from the resource key "noupdate". Throwing here skips both the Updated
' event and EndLevelIraspranca for this row.
Throw New IRASPRANCADuplicateKeyException (resourceManager.GetString("noupdate"))
End If

 ' The event is raised only after the statement ran without a duplicate key. StatementType.Insert
 ' lets handlers tell this call apart from the update and delete paths, which raise the same
 ' event.
 OnIRASPRANCAUpdated(New IRASPRANCAEventArgs(rowIRASPRANCA, StatementType.Insert))

EndLevelIraspranca()

  End Sub

  ''' <summary>
  ''' Applies the row's current values to the existing record, matched by IDIRASPRANCA, through the
  ''' same check and event sequence as the insert.
  ''' </summary>
  Private Sub UpdateIraspranca()

CheckExtendedTableIraspranca()

CheckOptimisticConcurrencyIraspranca()
AfterConfirmIraspranca()

Dim cmdIRASPRANCAUPDATE1 As Vallevan.Data.ReadWriteCommand
' IDIRASPRANCA appears only in the WHERE clause, so this statement can never change a record's
' key; all ten other columns are overwritten from the row.
cmdIRASPRANCAUPDATE1 = connDefault.GetCommand("UPDATE [IRASPRANCA] SET [OPISIRASPRANCA]=@OPISIRASPRANCA, [IDORGJED]=@IDORGJED, [IDMJESTOTROSKA]=@IDMJESTOTROSKA, [IDTIPIRA]=@IDTIPIRA, [IDKONTAPDVIDKONTO]=@IDKONTAPDVIDKONTO, [IDKONTAPOTRAZIVANJAIDKONTO]=@IDKONTAPOTRAZIVANJAIDKONTO, [IDKONTAPRIHODAIDKONTO]=@IDKONTAPRIHODAIDKONTO, [STRANAPDVIDSTRANA]=@STRANAPDVIDSTRANA, [STRANAPOTRAZIVANJEIDSTRANA]=@STRANAPOTRAZIVANJEIDSTRANA, [STRANAPRIHODIDSTRANA]=@STRANAPRIHODIDSTRANA  WHERE [IDIRASPRANCA] = @IDIRASPRANCA", False)

If cmdIRASPRANCAUPDATE1.IDbCommand.Parameters.Count = 0 Then
 cmdIRASPRANCAUPDATE1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OPISIRASPRANCA", System.Data.SqlDbType.NVarChar, 50))
 cmdIRASPRANCAUPDATE1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDORGJED", System.Data.SqlDbType.Int))
 cmdIRASPRANCAUPDATE1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDMJESTOTROSKA", System.Data.SqlDbType.Int))
 cmdIRASPRANCAUPDATE1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPIRA", System.Data.SqlDbType.Int))
 cmdIRASPRANCAUPDATE1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKONTAPDVIDKONTO", System.Data.SqlDbType.NVarChar, 14))
 cmdIRASPRANCAUPDATE1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKONTAPOTRAZIVANJAIDKONTO", System.Data.SqlDbType.NVarChar, 14))
 cmdIRASPRANCAUPDATE1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKONTAPRIHODAIDKONTO", System.Data.SqlDbType.NVarChar, 14))
 cmdIRASPRANCAUPDATE1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STRANAPDVIDSTRANA", System.Data.SqlDbType.Int))
 cmdIRASPRANCAUPDATE1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STRANAPOTRAZIVANJEIDSTRANA", System.Data.SqlDbType.Int))
 cmdIRASPRANCAUPDATE1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STRANAPRIHODIDSTRANA", System.Data.SqlDbType.Int))
 ' The key parameter is added last because it belongs to the WHERE clause; it must stay at index
 ' 10 to match the SetParameter call that binds it.
 cmdIRASPRANCAUPDATE1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDIRASPRANCA", System.Data.SqlDbType.Int))
End If

 cmdIRASPRANCAUPDATE1.SetParameter(0, rowIRASPRANCA.Item("OPISIRASPRANCA"))
 cmdIRASPRANCAUPDATE1.SetParameter(1, rowIRASPRANCA.Item("IDORGJED"))
 cmdIRASPRANCAUPDATE1.SetParameter(2, rowIRASPRANCA.Item("IDMJESTOTROSKA"))
 cmdIRASPRANCAUPDATE1.SetParameter(3, rowIRASPRANCA.Item("IDTIPIRA"))
 cmdIRASPRANCAUPDATE1.SetParameter(4, rowIRASPRANCA.Item("IDKONTAPDVIDKONTO"))
 cmdIRASPRANCAUPDATE1.SetParameter(5, rowIRASPRANCA.Item("IDKONTAPOTRAZIVANJAIDKONTO"))
 cmdIRASPRANCAUPDATE1.SetParameter(6, rowIRASPRANCA.Item("IDKONTAPRIHODAIDKONTO"))
 cmdIRASPRANCAUPDATE1.SetParameter(7, rowIRASPRANCA.Item("STRANAPDVIDSTRANA"))
 cmdIRASPRANCAUPDATE1.SetParameter(8, rowIRASPRANCA.Item("STRANAPOTRAZIVANJEIDSTRANA"))
 cmdIRASPRANCAUPDATE1.SetParameter(9, rowIRASPRANCA.Item("STRANAPRIHODIDSTRANA"))
 cmdIRASPRANCAUPDATE1.SetParameter(10, rowIRASPRANCA.Item("IDIRASPRANCA"))
 cmdIRASPRANCAUPDATE1.ExecuteStmt()

 ' The event reports StatementType.Update with the same row that supplied the parameters.
 OnIRASPRANCAUpdated(New IRASPRANCAEventArgs(rowIRASPRANCA, StatementType.Update))

EndLevelIraspranca()

  End Sub

  ''' <summary>
  ''' Removes the record whose key is in rowIRASPRANCA, then marks the DataRow itself as deleted.
  ''' </summary>
  Private Sub Delete()
' Gx_mode is set to Delete before the concurrency check and the lookups run, so any code that
' reads the mode during these steps sees a delete.
Gx_mode = StatementType.Delete
CheckOptimisticConcurrencyIraspranca()
' Reloads the row's description columns from the referenced tables while the row's current values
' can still be read.
OnDeleteControlsIraspranca()


AfterConfirmIraspranca()

Dim cmdIRASPRANCADELETE4 As Vallevan.Data.ReadWriteCommand
cmdIRASPRANCADELETE4 = connDefault.GetCommand("DELETE FROM [IRASPRANCA]  WHERE [IDIRASPRANCA] = @IDIRASPRANCA", False)

If cmdIRASPRANCADELETE4.IDbCommand.Parameters.Count = 0 Then
 cmdIRASPRANCADELETE4.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDIRASPRANCA", System.Data.SqlDbType.Int))
End If

' The foreign-key mask is set before execution, so that a foreign-key violation can be read
' afterward from the ForeignKeyError flag.
cmdIRASPRANCADELETE4.ErrorMask = Vallevan.Data.ErrorMask.ForeignKeyError
cmdIRASPRANCADELETE4.SetParameter(0, rowIRASPRANCA.Item("IDIRASPRANCA"))
cmdIRASPRANCADELETE4.ExecuteStmt()
' A foreign-key failure is turned into a RACUN-specific exception only when
' CheckDeleteErrorsIraspranca finds a referencing row. If it finds none, the method carries on to
' the event.
If cmdIRASPRANCADELETE4.ForeignKeyError Then
 CheckDeleteErrorsIraspranca()
End If

 ' The event is raised before DataRow.Delete, because once a row is marked deleted its current
 ' values can no longer be read by handlers.
 OnIRASPRANCAUpdated(New IRASPRANCAEventArgs(rowIRASPRANCA, StatementType.Delete))
 rowIRASPRANCA.Delete()
 ' The mode in force before EndLevelIraspranca is saved and then put back afterward, so that call
 ' runs with Gx_mode set to Delete.
 sMode8 = Gx_mode
Gx_mode = StatementType.Delete
EndLevelIraspranca()
Gx_mode = sMode8

  End Sub

#End Region

#Region "Level Trigger Implementations"


''' <summary>
''' Runs nine single-value lookups, one after another: three account names from KONTO, three side
''' names from STRANAKNJIZENJA, then org-unit, cost-centre and TIPIRA names. Each result is copied
''' into a matching column of rowIRASPRANCA.
''' </summary>
Private Sub OnDeleteControlsIraspranca()

Dim prIDKONTAPDVNAZIVKONTO2 As Vallevan.Data.ReadOnlyCommand
Dim prSTRANAPDVNAZIVSTRANE3 As Vallevan.Data.ReadOnlyCommand
Dim prIDKONTAPOTRAZIVANJANAZIVKONTO4 As Vallevan.Data.ReadOnlyCommand
Dim prSTRANAPOTRAZIVANJENAZIVSTRANE5 As Vallevan.Data.ReadOnlyCommand
Dim prIDKONTAPRIHODANAZIVKONTO6 As Vallevan.Data.ReadOnlyCommand
Dim prSTRANAPRIHODNAZIVSTRANE7 As Vallevan.Data.ReadOnlyCommand
Dim prNAZIVORGJED8 As Vallevan.Data.ReadOnlyCommand
Dim prNAZIVMJESTOTROSKA9 As Vallevan.Data.ReadOnlyCommand
Dim prNAZIVTIPIRA10 As Vallevan.Data.ReadOnlyCommand

		' Each lookup takes its own read-only connection from dsDefault and returns it before the
		' next lookup starts, so at most one of these connections is open at a time.
		Dim cnIDKONTAPDVNAZIVKONTO2 As Vallevan.Data.ReadOnlyConnection
		cnIDKONTAPDVNAZIVKONTO2 = dsDefault.GetReadOnlyConnection()
		' The NOLOCK table hint makes SQL Server read without taking shared locks, so the name
		' returned may come from uncommitted data. The value is read by ordinal 0, so the column
		' alias is not what maps it to the row.
		prIDKONTAPDVNAZIVKONTO2 = cnIDKONTAPDVNAZIVKONTO2.GetCommand("SELECT [NAZIVKONTO] AS IDKONTAPDVNAZIVKONTO FROM [KONTO] (NOLOCK) WHERE [IDKONTO] = @IDKONTAPDVIDKONTO ", False)
		If prIDKONTAPDVNAZIVKONTO2.IDbCommand.Parameters.Count = 0 Then
			prIDKONTAPDVNAZIVKONTO2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKONTAPDVIDKONTO", System.Data.SqlDbType.NVarChar, 14))
		End If
		prIDKONTAPDVNAZIVKONTO2.SetParameter(0, rowIRASPRANCA.Item("IDKONTAPDVIDKONTO"))
		Dim dataReaderprIDKONTAPDVNAZIVKONTO2 As System.Data.IDataReader
		dataReaderprIDKONTAPDVNAZIVKONTO2 = prIDKONTAPDVNAZIVKONTO2.FetchData()
		' When no KONTO row matches, the description column keeps whatever value it already had;
		' it is not cleared.
		If prIDKONTAPDVNAZIVKONTO2.HasMoreRows Then
			rowIRASPRANCA.Item("IDKONTAPDVNAZIVKONTO") = dsDefault.Db.GetString(dataReaderprIDKONTAPDVNAZIVKONTO2, 0)
		End If
		' The reader is closed before its connection is handed back, and the same order is kept in
		' every lookup below.
		dataReaderprIDKONTAPDVNAZIVKONTO2.Close()
		dsDefault.CloseConnection(cnIDKONTAPDVNAZIVKONTO2)

		Dim cnSTRANAPDVNAZIVSTRANE3 As Vallevan.Data.ReadOnlyConnection
		cnSTRANAPDVNAZIVSTRANE3 = dsDefault.GetReadOnlyConnection()
		prSTRANAPDVNAZIVSTRANE3 = cnSTRANAPDVNAZIVSTRANE3.GetCommand("SELECT [NAZIVSTRANE] AS STRANAPDVNAZIVSTRANE FROM [STRANAKNJIZENJA] (NOLOCK) WHERE [IDSTRANA] = @STRANAPDVIDSTRANA ", False)
		If prSTRANAPDVNAZIVSTRANE3.IDbCommand.Parameters.Count = 0 Then
			prSTRANAPDVNAZIVSTRANE3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STRANAPDVIDSTRANA", System.Data.SqlDbType.Int))
		End If
		prSTRANAPDVNAZIVSTRANE3.SetParameter(0, rowIRASPRANCA.Item("STRANAPDVIDSTRANA"))
		Dim dataReaderprSTRANAPDVNAZIVSTRANE3 As System.Data.IDataReader
		dataReaderprSTRANAPDVNAZIVSTRANE3 = prSTRANAPDVNAZIVSTRANE3.FetchData()
		If prSTRANAPDVNAZIVSTRANE3.HasMoreRows Then
			rowIRASPRANCA.Item("STRANAPDVNAZIVSTRANE") = dsDefault.Db.GetString(dataReaderprSTRANAPDVNAZIVSTRANE3, 0)
		End If
		dataReaderprSTRANAPDVNAZIVSTRANE3.Close()
		dsDefault.CloseConnection(cnSTRANAPDVNAZIVSTRANE3)

		Dim cnIDKONTAPOTRAZIVANJANAZIVKONTO4 As Vallevan.Data.ReadOnlyConnection
		cnIDKONTAPOTRAZIVANJANAZIVKONTO4 = dsDefault.GetReadOnlyConnection()
		prIDKONTAPOTRAZIVANJANAZIVKONTO4 = cnIDKONTAPOTRAZIVANJANAZIVKONTO4.GetCommand("SELECT [NAZIVKONTO] AS IDKONTAPOTRAZIVANJANAZIVKONTO FROM [KONTO] (NOLOCK) WHERE [IDKONTO] = @IDKONTAPOTRAZIVANJAIDKONTO ", False)
		If prIDKONTAPOTRAZIVANJANAZIVKONTO4.IDbCommand.Parameters.Count = 0 Then
			prIDKONTAPOTRAZIVANJANAZIVKONTO4.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKONTAPOTRAZIVANJAIDKONTO", System.Data.SqlDbType.NVarChar, 14))
		End If
		prIDKONTAPOTRAZIVANJANAZIVKONTO4.SetParameter(0, rowIRASPRANCA.Item("IDKONTAPOTRAZIVANJAIDKONTO"))
		Dim dataReaderprIDKONTAPOTRAZIVANJANAZIVKONTO4 As System.Data.IDataReader
		dataReaderprIDKONTAPOTRAZIVANJANAZIVKONTO4 = prIDKONTAPOTRAZIVANJANAZIVKONTO4.FetchData()
		If prIDKONTAPOTRAZIVANJANAZIVKONTO4.HasMoreRows Then
			rowIRASPRANCA.Item("IDKONTAPOTRAZIVANJANAZIVKONTO") = dsDefault.Db.GetString(dataReaderprIDKONTAPOTRAZIVANJANAZIVKONTO4, 0)
		End If
		dataReaderprIDKONTAPOTRAZIVANJANAZIVKONTO4.Close()
		dsDefault.CloseConnection(cnIDKONTAPOTRAZIVANJANAZIVKONTO4)

		Dim cnSTRANAPOTRAZIVANJENAZIVSTRANE5 As Vallevan.Data.ReadOnlyConnection
		cnSTRANAPOTRAZIVANJENAZIVSTRANE5 = dsDefault.GetReadOnlyConnection()
		prSTRANAPOTRAZIVANJENAZIVSTRANE5 = cnSTRANAPOTRAZIVANJENAZIVSTRANE5.GetCommand("SELECT [NAZIVSTRANE] AS STRANAPOTRAZIVANJENAZIVSTRANE FROM [STRANAKNJIZENJA] (NOLOCK) WHERE [IDSTRANA] = @STRANAPOTRAZIVANJEIDSTRANA ", False)
		If prSTRANAPOTRAZIVANJENAZIVSTRANE5.IDbCommand.Parameters.Count = 0 Then
			prSTRANAPOTRAZIVANJENAZIVSTRANE5.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STRANAPOTRAZIVANJEIDSTRANA", System.Data.SqlDbType.Int))
		End If
		prSTRANAPOTRAZIVANJENAZIVSTRANE5.SetParameter(0, rowIRASPRANCA.Item("STRANAPOTRAZIVANJEIDSTRANA"))
		Dim dataReaderprSTRANAPOTRAZIVANJENAZIVSTRANE5 As System.Data.IDataReader
		dataReaderprSTRANAPOTRAZIVANJENAZIVSTRANE5 = prSTRANAPOTRAZIVANJENAZIVSTRANE5.FetchData()
		If prSTRANAPOTRAZIVANJENAZIVSTRANE5.HasMoreRows Then
			rowIRASPRANCA.Item("STRANAPOTRAZIVANJENAZIVSTRANE") = dsDefault.Db.GetString(dataReaderprSTRANAPOTRAZIVANJENAZIVSTRANE5, 0)
		End If
		dataReaderprSTRANAPOTRAZIVANJENAZIVSTRANE5.Close()
		dsDefault.CloseConnection(cnSTRANAPOTRAZIVANJENAZIVSTRANE5)

		Dim cnIDKONTAPRIHODANAZIVKONTO6 As Vallevan.Data.ReadOnlyConnection
		cnIDKONTAPRIHODANAZIVKONTO6 = dsDefault.GetReadOnlyConnection()
		prIDKONTAPRIHODANAZIVKONTO6 = cnIDKONTAPRIHODANAZIVKONTO6.GetCommand("SELECT [NAZIVKONTO] AS IDKONTAPRIHODANAZIVKONTO FROM [KONTO] (NOLOCK) WHERE [IDKONTO] = @IDKONTAPRIHODAIDKONTO ", False)
		If prIDKONTAPRIHODANAZIVKONTO6.IDbCommand.Parameters.Count = 0 Then
			prIDKONTAPRIHODANAZIVKONTO6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKONTAPRIHODAIDKONTO", System.Data.SqlDbType.NVarChar, 14))
		End If
		prIDKONTAPRIHODANAZIVKONTO6.SetParameter(0, rowIRASPRANCA.Item("IDKONTAPRIHODAIDKONTO"))
		Dim dataReaderprIDKONTAPRIHODANAZIVKONTO6 As System.Data.IDataReader
		dataReaderprIDKONTAPRIHODANAZIVKONTO6 = prIDKONTAPRIHODANAZIVKONTO6.FetchData()
		If prIDKONTAPRIHODANAZIVKONTO6.HasMoreRows Then
			rowIRASPRANCA.Item("IDKONTAPRIHODANAZIVKONTO") = dsDefault.Db.GetString(dataReaderprIDKONTAPRIHODANAZIVKONTO6, 0)
		End If
		dataReaderprIDKONTAPRIHODANAZIVKONTO6.Close()
		dsDefault.CloseConnection(cnIDKONTAPRIHODANAZIVKONTO6)

		Dim cnSTRANAPRIHODNAZIVSTRANE7 As Vallevan.Data.ReadOnlyConnection
		cnSTRANAPRIHODNAZIVSTRANE7 = dsDefault.GetReadOnlyConnection()
		prSTRANAPRIHODNAZIVSTRANE7 = cnSTRANAPRIHODNAZIVSTRANE7.GetCommand("SELECT [NAZIVSTRANE] AS STRANAPRIHODNAZIVSTRANE FROM [STRANAKNJIZENJA] (NOLOCK) WHERE [IDSTRANA] = @STRANAPRIHODIDSTRANA ", False)
		If prSTRANAPRIHODNAZIVSTRANE7.IDbCommand.Parameters.Count = 0 Then
			prSTRANAPRIHODNAZIVSTRANE7.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STRANAPRIHODIDSTRANA", System.Data.SqlDbType.Int))
		End If
		prSTRANAPRIHODNAZIVSTRANE7.SetParameter(0, rowIRASPRANCA.Item("STRANAPRIHODIDSTRANA"))
		Dim dataReaderprSTRANAPRIHODNAZIVSTRANE7 As System.Data.IDataReader
		dataReaderprSTRANAPRIHODNAZIVSTRANE7 = prSTRANAPRIHODNAZIVSTRANE7.FetchData()
		If prSTRANAPRIHODNAZIVSTRANE7.HasMoreRows Then
			rowIRASPRANCA.Item("STRANAPRIHODNAZIVSTRANE") = dsDefault.Db.GetString(dataReaderprSTRANAPRIHODNAZIVSTRANE7, 0)
		End If
		dataReaderprSTRANAPRIHODNAZIVSTRANE7.Close()
		dsDefault.CloseConnection(cnSTRANAPRIHODNAZIVSTRANE7)

		Dim cnNAZIVORGJED8 As Vallevan.Data.ReadOnlyConnection
		cnNAZIVORGJED8 = dsDefault.GetReadOnlyConnection()
		prNAZIVORGJED8 = cnNAZIVORGJED8.GetCommand("SELECT [NAZIVORGJED] FROM [ORGJED] (NOLOCK) WHERE [IDORGJED] = @IDORGJED ", False)
		If prNAZIVORGJED8.IDbCommand.Parameters.Count = 0 Then
			prNAZIVORGJED8.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDORGJED", System.Data.SqlDbType.Int))
		End If
		prNAZIVORGJED8.SetParameter(0, rowIRASPRANCA.Item("IDORGJED"))
		Dim dataReaderprNAZIVORGJED8 As System.Data.IDataReader
		dataReaderprNAZIVORGJED8 = prNAZIVORGJED8.FetchData()
		If prNAZIVORGJED8.HasMoreRows Then
			' Only the org-unit and cost-centre names are right-trimmed; the account, side and
			' TIPIRA names are stored exactly as read.
			rowIRASPRANCA.Item("NAZIVORGJED") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dataReaderprNAZIVORGJED8, 0))
		End If
		dataReaderprNAZIVORGJED8.Close()
		dsDefault.CloseConnection(cnNAZIVORGJED8)

		Dim cnNAZIVMJESTOTROSKA9 As Vallevan.Data.ReadOnlyConnection
		cnNAZIVMJESTOTROSKA9 = dsDefault.GetReadOnlyConnection()
		prNAZIVMJESTOTROSKA9 = cnNAZIVMJESTOTROSKA9.GetCommand("SELECT [NAZIVMJESTOTROSKA] FROM [MJESTOTROSKA] (NOLOCK) WHERE [IDMJESTOTROSKA] = @IDMJESTOTROSKA ", False)
		If prNAZIVMJESTOTROSKA9.IDbCommand.Parameters.Count = 0 Then
			prNAZIVMJESTOTROSKA9.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDMJESTOTROSKA", System.Data.SqlDbType.Int))
		End If
		prNAZIVMJESTOTROSKA9.SetParameter(0, rowIRASPRANCA.Item("IDMJESTOTROSKA"))
		Dim dataReaderprNAZIVMJESTOTROSKA9 As System.Data.IDataReader
		dataReaderprNAZIVMJESTOTROSKA9 = prNAZIVMJESTOTROSKA9.FetchData()
		If prNAZIVMJESTOTROSKA9.HasMoreRows Then
			rowIRASPRANCA.Item("NAZIVMJESTOTROSKA") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dataReaderprNAZIVMJESTOTROSKA9, 0))
		End If
		dataReaderprNAZIVMJESTOTROSKA9.Close()
		dsDefault.CloseConnection(cnNAZIVMJESTOTROSKA9)

		Dim cnNAZIVTIPIRA10 As Vallevan.Data.ReadOnlyConnection
		cnNAZIVTIPIRA10 = dsDefault.GetReadOnlyConnection()
		prNAZIVTIPIRA10 = cnNAZIVTIPIRA10.GetCommand("SELECT [NAZIVTIPIRA] FROM [TIPIRA] (NOLOCK) WHERE [IDTIPIRA] = @IDTIPIRA ", False)
		If prNAZIVTIPIRA10.IDbCommand.Parameters.Count = 0 Then
			prNAZIVTIPIRA10.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPIRA", System.Data.SqlDbType.Int))
		End If
		prNAZIVTIPIRA10.SetParameter(0, rowIRASPRANCA.Item("IDTIPIRA"))
		Dim dataReaderprNAZIVTIPIRA10 As System.Data.IDataReader
		dataReaderprNAZIVTIPIRA10 = prNAZIVTIPIRA10.FetchData()
		If prNAZIVTIPIRA10.HasMoreRows Then
			' The TIPIRA name is assigned without trimming, unlike the two lookups just before it.
			rowIRASPRANCA.Item("NAZIVTIPIRA") = dsDefault.Db.GetString(dataReaderprNAZIVTIPIRA10, 0)
		End If
		dataReaderprNAZIVTIPIRA10.Close()
		dsDefault.CloseConnection(cnNAZIVTIPIRA10)

 End Sub

#End Region

#Region "Check Delete Errors"

  ''' <summary>
  ''' Called only after the DELETE reported a foreign-key error. It queries RACUN for invoices that
  ''' still reference this IDIRASPRANCA.
  ''' </summary>
  Private Sub CheckDeleteErrorsIraspranca()

Dim prRACUN12 As Vallevan.Data.ReadOnlyCommand
Dim cnRACUN12 As Vallevan.Data.ReadOnlyConnection
cnRACUN12 = dsDefault.GetReadOnlyConnection()

prRACUN12 = cnRACUN12.GetCommand("SELECT [IDRACUN], [RACUNGODINA] FROM [RACUN] (NOLOCK) WHERE [IDIRASPRANCA] = @IDIRASPRANCA ", False)
If prRACUN12.IDbCommand.Parameters.Count = 0 Then
	prRACUN12.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDIRASPRANCA", System.Data.SqlDbType.Int))
End If
prRACUN12.SetParameter(0, rowIRASPRANCA.Item("IDIRASPRANCA"))
Dim dataReaderprRACUN12 As System.Data.IDataReader
dataReaderprRACUN12 = prRACUN12.FetchData()
' Only whether at least one row exists is tested; the IDRACUN and RACUNGODINA values selected are
' never read.
If prRACUN12.HasMoreRows Then
  	' Both the reader and the connection are released before the throw, because the exception
  	' skips the cleanup lines below.
  	dataReaderprRACUN12.Close()
  	dsDefault.CloseConnection(cnRACUN12)
	' The "del" resource string is used as a format pattern, with "RACUN" substituted as its {0}
	' argument.
	Throw New RACUNInvalidDeleteException (String.Format (resourceManager.GetString("del"), "RACUN"))
End If
   ' When no invoice refers to the record, the method returns normally, and Delete goes on to
   ' raise its event and mark the row deleted.
   dataReaderprRACUN12.Close()
      dsDefault.CloseConnection(cnRACUN12)
      
  End Sub

#End Region

#Region "Close Connections"

  ''' <summary>
  ''' Runs last in each save path. The Gx_mode test leads to no statements, so the call returns
  ''' without touching the row or any connection.
  ''' </summary>
  Private Sub EndLevelIraspranca()
If Gx_mode <> StatementType.Insert Then
End If
  End Sub

#End Region

End Class
