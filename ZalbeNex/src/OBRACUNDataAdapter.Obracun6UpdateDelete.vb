' Reads and writes OBRACUN6 rows for the adapter's current row, rowOBRACUN6, which is keyed by
' IDOBRACUN, IDRADNIK and IDOLAKSICE. Update and delete first run the concurrency checks, then
' raise an updating event through AfterConfirmObracun6, execute the statement, and raise an
' updated event. Gx_mode is shared state that steers these steps: delete sets it to Delete, a scan
' load sets it to Select, and the updating event carries whatever value it holds. Reading is a
' cursor over the fields connOBRACUN6Select2, cmOBRACUN6Select2 and OBRACUN6Select2, called in the
' order ScanStart, then ScanNext or SkipNext, then ScanEnd. RcdFound85 reports whether the cursor
' currently stands on a row.
Imports System
Imports System.SerializableAttribute
Imports Vallevan.Data
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Partial Public Class OBRACUNDataAdapter
       Inherits MarshalByRefObject
	Implements System.Data.IDataAdapter, IOBRACUNDataAdapter



       ''' <summary>
       ''' Writes all non-key columns of rowOBRACUN6 back to OBRACUN6, matching the row on its three
       ''' key columns. Gx_mode is not set here, so the updating event raised by
       ''' AfterConfirmObracun6 carries the mode the caller left in place.
       ''' </summary>
       Private Sub UpdateObracun6()

           CheckExtendedTableObracun6()
           CheckOptimisticConcurrencyObracun6()

           AfterConfirmObracun6()

           Dim cmdOBRACUN6 As Vallevan.Data.ReadWriteCommand
           cmdOBRACUN6 = connDefault.GetCommand("UPDATE [OBRACUN6] SET [NAZIVOLAKSICE]=@NAZIVOLAKSICE, [IDGRUPEOLAKSICA]=@IDGRUPEOLAKSICA, [NAZIVGRUPEOLAKSICA]=@NAZIVGRUPEOLAKSICA, [MAXIMALNIIZNOSGRUPE]=@MAXIMALNIIZNOSGRUPE, [IZNOSOLAKSICE]=@IZNOSOLAKSICE, [MOOLAKSICA]=@MOOLAKSICA, [POOLAKSICA]=@POOLAKSICA, [MZOLAKSICA]=@MZOLAKSICA, [VBDIOLAKSICA]=@VBDIOLAKSICA, [RZRNOLAKSICA]=@RZRNOLAKSICA, [PRIMATELJOLAKSICA1]=@PRIMATELJOLAKSICA1, [PRIMATELJOLAKSICA2]=@PRIMATELJOLAKSICA2, [PRIMATELJOLAKSICA3]=@PRIMATELJOLAKSICA3, [SIFRAOPISAPLACANJAOLAKSICA]=@SIFRAOPISAPLACANJAOLAKSICA, [OPISPLACANJAOLAKSICA]=@OPISPLACANJAOLAKSICA, [PZOLAKSICA]=@PZOLAKSICA, [IDTIPOLAKSICE]=@IDTIPOLAKSICE, [NAZIVTIPOLAKSICE]=@NAZIVTIPOLAKSICE, [OBRACUNATAOLAKSICA]=@OBRACUNATAOLAKSICA  WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDOLAKSICE] = @IDOLAKSICE", False)
           ' Parameters are added only when the command has none, so a command handed back with
           ' its parameters already in place does not get duplicates.
           If (cmdOBRACUN6.IDbCommand.Parameters.Count = 0) Then
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@NAZIVOLAKSICE", SqlDbType.NVarChar, 100))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDGRUPEOLAKSICA", SqlDbType.Int))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@NAZIVGRUPEOLAKSICA", SqlDbType.NVarChar, 100))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@MAXIMALNIIZNOSGRUPE", SqlDbType.Decimal))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IZNOSOLAKSICE", SqlDbType.Decimal))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@MOOLAKSICA", SqlDbType.NVarChar, 2))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@POOLAKSICA", SqlDbType.NVarChar, 22))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@MZOLAKSICA", SqlDbType.NVarChar, 2))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@VBDIOLAKSICA", SqlDbType.NVarChar, 7))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@RZRNOLAKSICA", SqlDbType.NVarChar, 10))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PRIMATELJOLAKSICA1", SqlDbType.NVarChar, 20))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PRIMATELJOLAKSICA2", SqlDbType.NVarChar, 20))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PRIMATELJOLAKSICA3", SqlDbType.NVarChar, 20))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@SIFRAOPISAPLACANJAOLAKSICA", SqlDbType.NVarChar, 2))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OPISPLACANJAOLAKSICA", SqlDbType.NVarChar, 36))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PZOLAKSICA", SqlDbType.NVarChar, 22))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPOLAKSICE", SqlDbType.Int))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@NAZIVTIPOLAKSICE", SqlDbType.NVarChar, 50))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OBRACUNATAOLAKSICA", SqlDbType.Decimal))
               ' The order of these Add calls fixes the positions that SetParameter uses below:
               ' the nineteen SET values take positions 0 to 18 and the key columns take 19 to 21.
               ' For example, @IDOBRACUN is added twentieth, so it is position 19.
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDOLAKSICE", SqlDbType.Int))
           End If
           ' SetParameter works by position, not by name, so each index must match the Add order
           ' above. Inserting a column in the SET list means shifting every later index, including
           ' the three key positions.
           cmdOBRACUN6.SetParameter(0, rowOBRACUN6("NAZIVOLAKSICE"))
           cmdOBRACUN6.SetParameter(1, rowOBRACUN6("IDGRUPEOLAKSICA"))
           cmdOBRACUN6.SetParameter(2, rowOBRACUN6("NAZIVGRUPEOLAKSICA"))
           cmdOBRACUN6.SetParameter(3, rowOBRACUN6("MAXIMALNIIZNOSGRUPE"))
           cmdOBRACUN6.SetParameter(4, rowOBRACUN6("IZNOSOLAKSICE"))
           cmdOBRACUN6.SetParameter(5, rowOBRACUN6("MOOLAKSICA"))
           cmdOBRACUN6.SetParameter(6, rowOBRACUN6("POOLAKSICA"))
           cmdOBRACUN6.SetParameter(7, rowOBRACUN6("MZOLAKSICA"))
           cmdOBRACUN6.SetParameter(8, rowOBRACUN6("VBDIOLAKSICA"))
           cmdOBRACUN6.SetParameter(9, rowOBRACUN6("RZRNOLAKSICA"))
           cmdOBRACUN6.SetParameter(10, rowOBRACUN6("PRIMATELJOLAKSICA1"))
           cmdOBRACUN6.SetParameter(11, rowOBRACUN6("PRIMATELJOLAKSICA2"))
           cmdOBRACUN6.SetParameter(12, rowOBRACUN6("PRIMATELJOLAKSICA3"))
           cmdOBRACUN6.SetParameter(13, rowOBRACUN6("SIFRAOPISAPLACANJAOLAKSICA"))
           cmdOBRACUN6.SetParameter(14, rowOBRACUN6("OPISPLACANJAOLAKSICA"))
           cmdOBRACUN6.SetParameter(15, rowOBRACUN6("PZOLAKSICA"))
           cmdOBRACUN6.SetParameter(16, rowOBRACUN6("IDTIPOLAKSICE"))
           cmdOBRACUN6.SetParameter(17, rowOBRACUN6("NAZIVTIPOLAKSICE"))
           cmdOBRACUN6.SetParameter(18, rowOBRACUN6("OBRACUNATAOLAKSICA"))
           cmdOBRACUN6.SetParameter(19, rowOBRACUN6("IDOBRACUN"))
           cmdOBRACUN6.SetParameter(20, rowOBRACUN6("IDRADNIK"))
           cmdOBRACUN6.SetParameter(21, rowOBRACUN6("IDOLAKSICE"))
           ' The row values have been bound before the statement runs, so the updated event that
           ' follows reports values that match what was written.
           cmdOBRACUN6.ExecuteStmt()
           OnOBRACUN6Updated(New OBRACUN6EventArgs(rowOBRACUN6, StatementType.Update))

           EndLevelObracun6()

       End Sub

       ''' <summary>
       ''' Removes the current OBRACUN6 row from the database and from its DataTable. Gx_mode is set
       ''' to Delete first so that the updating event raised by AfterConfirmObracun6 reports a
       ''' delete.
       ''' </summary>
       Private Sub DeleteObracun6()

           Gx_mode = StatementType.Delete

           CheckOptimisticConcurrencyObracun6()

           ' Refreshes the descriptive columns from the lookup tables before the updating event,
           ' so event handlers see current relief, group and type values rather than the values
           ' stored in OBRACUN6.
           OnDeleteControlsObracun6()
           AfterConfirmObracun6()

           Dim cmdOBRACUN6 As Vallevan.Data.ReadWriteCommand
           cmdOBRACUN6 = connDefault.GetCommand("DELETE FROM [OBRACUN6]  WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDOLAKSICE] = @IDOLAKSICE", False)
           If (cmdOBRACUN6.IDbCommand.Parameters.Count = 0) Then
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
               cmdOBRACUN6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDOLAKSICE", SqlDbType.Int))
           End If
           ' SUPPRESSMISSING is set on the delete command only; the update command above leaves
           ' its ErrorMask untouched.
           cmdOBRACUN6.ErrorMask = ErrorMask.SUPPRESSMISSING
           cmdOBRACUN6.SetParameter(0, rowOBRACUN6("IDOBRACUN"))
           cmdOBRACUN6.SetParameter(1, rowOBRACUN6("IDRADNIK"))
           cmdOBRACUN6.SetParameter(2, rowOBRACUN6("IDOLAKSICE"))
           cmdOBRACUN6.ExecuteStmt()
           ' The updated event is raised before rowOBRACUN6.Delete(). Once a DataRow is marked
           ' deleted, reading its current values throws, so handlers could not read the row after
           ' that call.
           OnOBRACUN6Updated(New OBRACUN6EventArgs(rowOBRACUN6, StatementType.Delete))

           rowOBRACUN6.Delete()

           ' Gx_mode is saved in sMode85, forced to Delete for EndLevelObracun6, and restored
           ' afterwards, so the level-end step always runs in delete mode whatever an event
           ' handler left in Gx_mode.
           sMode85 = Gx_mode
           Gx_mode = StatementType.Delete

           EndLevelObracun6()

           Gx_mode = sMode85

       End Sub

       ''' <summary>
       ''' Copies the current relief data onto rowOBRACUN6 in three lookups. The first reads
       ''' OLAKSICE by IDOLAKSICE. The second reads the group name and maximum from GRUPEOLAKSICA.
       ''' The third reads the type name from TIPOLAKSICE. The order matters: the group and type
       ''' lookups use the IDGRUPEOLAKSICA and IDTIPOLAKSICE values that the first lookup just
       ''' copied.
       ''' </summary>
       Private Sub OnDeleteControlsObracun6()

           Dim cmdOLAKSICE4 As Vallevan.Data.ReadOnlyCommand
           Dim connOLAKSICE4 As Vallevan.Data.ReadOnlyConnection
           Dim readerOLAKSICE4 As System.Data.IDataReader

           Dim cmdGRUPEOLAKSICA6 As Vallevan.Data.ReadOnlyCommand
           Dim connGRUPEOLAKSICA6 As Vallevan.Data.ReadOnlyConnection
           Dim readerGRUPEOLAKSICA6 As System.Data.IDataReader

           Dim cmdTIPOLAKSICE6 As Vallevan.Data.ReadOnlyCommand
           Dim connTIPOLAKSICE6 As Vallevan.Data.ReadOnlyConnection
           Dim readerTIPOLAKSICE6 As System.Data.IDataReader

           ' Each lookup opens its own read-only connection and closes it once its reader is
           ' closed, so no connection stays open between the three queries.
           connOLAKSICE4 = dsDefault.GetReadOnlyConnection

           ' NOLOCK lets SQL Server read without taking shared locks, so these lookups can return
           ' uncommitted data from other transactions.
           cmdOLAKSICE4 = connOLAKSICE4.GetCommand("SELECT [NAZIVOLAKSICE], [IDGRUPEOLAKSICA], [IZNOSOLAKSICE], [MOOLAKSICA], [POOLAKSICA], [MZOLAKSICA], [VBDIOLAKSICA], [RZRNOLAKSICA], [PRIMATELJOLAKSICA1], [PRIMATELJOLAKSICA2], [PRIMATELJOLAKSICA3], [SIFRAOPISAPLACANJAOLAKSICA], [OPISPLACANJAOLAKSICA], [PZOLAKSICA], [IDTIPOLAKSICE] FROM [OLAKSICE] (NOLOCK) WHERE [IDOLAKSICE] = @IDOLAKSICE ", False)

           If (cmdOLAKSICE4.IDbCommand.Parameters.Count = 0) Then
               cmdOLAKSICE4.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDOLAKSICE", SqlDbType.Int))
           End If
           cmdOLAKSICE4.SetParameter(0, rowOBRACUN6("IDOLAKSICE"))

           readerOLAKSICE4 = cmdOLAKSICE4.FetchData

           ' If OLAKSICE has no row for the key, the row keeps its existing values. The later
           ' lookups then use whatever group and type IDs were already on it.
           If cmdOLAKSICE4.HasMoreRows Then
               rowOBRACUN6("NAZIVOLAKSICE") = dsDefault.Db.GetString(readerOLAKSICE4, 0)
               rowOBRACUN6("IDGRUPEOLAKSICA") = dsDefault.Db.GetInt32(readerOLAKSICE4, 1)
               rowOBRACUN6("IZNOSOLAKSICE") = dsDefault.Db.GetDecimal(readerOLAKSICE4, 2)
               rowOBRACUN6("MOOLAKSICA") = dsDefault.Db.GetString(readerOLAKSICE4, 3)
               rowOBRACUN6("POOLAKSICA") = dsDefault.Db.GetString(readerOLAKSICE4, 4)
               rowOBRACUN6("MZOLAKSICA") = dsDefault.Db.GetString(readerOLAKSICE4, 5)
               rowOBRACUN6("VBDIOLAKSICA") = dsDefault.Db.GetString(readerOLAKSICE4, 6)
               rowOBRACUN6("RZRNOLAKSICA") = dsDefault.Db.GetString(readerOLAKSICE4, 7)
               rowOBRACUN6("PRIMATELJOLAKSICA1") = dsDefault.Db.GetString(readerOLAKSICE4, 8)
               rowOBRACUN6("PRIMATELJOLAKSICA2") = dsDefault.Db.GetString(readerOLAKSICE4, 9)
               rowOBRACUN6("PRIMATELJOLAKSICA3") = dsDefault.Db.GetString(readerOLAKSICE4, 10)
               rowOBRACUN6("SIFRAOPISAPLACANJAOLAKSICA") = dsDefault.Db.GetString(readerOLAKSICE4, 11)
               rowOBRACUN6("OPISPLACANJAOLAKSICA") = dsDefault.Db.GetString(readerOLAKSICE4, 12)
               rowOBRACUN6("PZOLAKSICA") = dsDefault.Db.GetString(readerOLAKSICE4, 13)
               rowOBRACUN6("IDTIPOLAKSICE") = dsDefault.Db.GetInt32(readerOLAKSICE4, 14)
           End If
           readerOLAKSICE4.Close()

           dsDefault.CloseConnection(connOLAKSICE4)

           ' A null group ID clears the group name to an empty string and the maximum to 0. A
           ' non-null ID that matches no GRUPEOLAKSICA row leaves both values as they were.
           If Not rowOBRACUN6.IsIDGRUPEOLAKSICANull Then

               connGRUPEOLAKSICA6 = dsDefault.GetReadOnlyConnection

               cmdGRUPEOLAKSICA6 = connGRUPEOLAKSICA6.GetCommand("SELECT [NAZIVGRUPEOLAKSICA], [MAXIMALNIIZNOSGRUPE] FROM [GRUPEOLAKSICA] (NOLOCK) WHERE [IDGRUPEOLAKSICA] = @IDGRUPEOLAKSICA ", False)

               If (cmdGRUPEOLAKSICA6.IDbCommand.Parameters.Count = 0) Then
                   cmdGRUPEOLAKSICA6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDGRUPEOLAKSICA", SqlDbType.Int))
               End If
               cmdGRUPEOLAKSICA6.SetParameter(0, rowOBRACUN6("IDGRUPEOLAKSICA"))

               readerGRUPEOLAKSICA6 = cmdGRUPEOLAKSICA6.FetchData

               If cmdGRUPEOLAKSICA6.HasMoreRows Then
                   rowOBRACUN6("NAZIVGRUPEOLAKSICA") = dsDefault.Db.GetString(readerGRUPEOLAKSICA6, 0)
                   rowOBRACUN6("MAXIMALNIIZNOSGRUPE") = dsDefault.Db.GetDecimal(readerGRUPEOLAKSICA6, 1)
               End If
               readerGRUPEOLAKSICA6.Close()

               dsDefault.CloseConnection(connGRUPEOLAKSICA6)

           Else
               rowOBRACUN6("NAZIVGRUPEOLAKSICA") = ""
               rowOBRACUN6("MAXIMALNIIZNOSGRUPE") = 0
           End If

           ' A null type ID clears NAZIVTIPOLAKSICE. A non-null ID with no match in TIPOLAKSICE
           ' leaves the name unchanged.
           If Not rowOBRACUN6.IsIDTIPOLAKSICENull Then

               connTIPOLAKSICE6 = dsDefault.GetReadOnlyConnection

               cmdTIPOLAKSICE6 = connTIPOLAKSICE6.GetCommand("SELECT [NAZIVTIPOLAKSICE] FROM [TIPOLAKSICE] (NOLOCK) WHERE [IDTIPOLAKSICE] = @IDTIPOLAKSICE ", False)

               If (cmdTIPOLAKSICE6.IDbCommand.Parameters.Count = 0) Then
                   cmdTIPOLAKSICE6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPOLAKSICE", SqlDbType.Int))
               End If
               cmdTIPOLAKSICE6.SetParameter(0, rowOBRACUN6("IDTIPOLAKSICE"))

               readerTIPOLAKSICE6 = cmdTIPOLAKSICE6.FetchData

               If cmdTIPOLAKSICE6.HasMoreRows Then
                   rowOBRACUN6("NAZIVTIPOLAKSICE") = dsDefault.Db.GetString(readerTIPOLAKSICE6, 0)
               End If
               readerTIPOLAKSICE6.Close()

               dsDefault.CloseConnection(connTIPOLAKSICE6)

           Else
               rowOBRACUN6("NAZIVTIPOLAKSICE") = ""
           End If

       End Sub

       ''' <summary>
       ''' Both branches are empty, so calls from update and delete change no state here, whichever
       ''' mode is set.
       ''' </summary>
       Private Sub EndLevelObracun6()

           If Gx_mode = StatementType.Insert Then

           Else

           End If

       End Sub

       ''' <summary>
       ''' Opens the cursor over every OBRACUN6 row that shares the current row's IDOBRACUN and
       ''' IDRADNIK, then loads the first row at once. The inner join with OLAKSICE returns only
       ''' rows whose IDOLAKSICE exists there. The ORDER BY makes rows arrive by ascending
       ''' IDOLAKSICE within that pair. The connection stays open until ScanEndObracun6.
       ''' </summary>
       Private Sub ScanStartObracun6()

           connOBRACUN6Select2 = dsDefault.GetReadOnlyConnection
           cmOBRACUN6Select2 = connOBRACUN6Select2.GetCommand("SELECT T1.[IDOBRACUN], T1.[IDRADNIK], T1.[NAZIVOLAKSICE], T1.[IDGRUPEOLAKSICA], T1.[NAZIVGRUPEOLAKSICA], T1.[MAXIMALNIIZNOSGRUPE], T1.[IZNOSOLAKSICE], T1.[MOOLAKSICA], T1.[POOLAKSICA], T1.[MZOLAKSICA], T1.[VBDIOLAKSICA], T1.[RZRNOLAKSICA], T1.[PRIMATELJOLAKSICA1], T1.[PRIMATELJOLAKSICA2], T1.[PRIMATELJOLAKSICA3], T1.[SIFRAOPISAPLACANJAOLAKSICA], T1.[OPISPLACANJAOLAKSICA], T1.[OBRACUNATAOLAKSICA], T1.[PZOLAKSICA], T1.[IDTIPOLAKSICE], T1.[NAZIVTIPOLAKSICE], T1.[IDOLAKSICE] FROM ([OBRACUN6] T1 (NOLOCK) INNER JOIN [OLAKSICE] T2 (NOLOCK) ON T2.[IDOLAKSICE] = T1.[IDOLAKSICE]) WHERE T1.[IDOBRACUN] = @IDOBRACUN and T1.[IDRADNIK] = @IDRADNIK ORDER BY T1.[IDOBRACUN], T1.[IDRADNIK], T1.[IDOLAKSICE] ", False)
           If (cmOBRACUN6Select2.IDbCommand.Parameters.Count = 0) Then
               cmOBRACUN6Select2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
               cmOBRACUN6Select2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
           End If
           cmOBRACUN6Select2.SetParameter(0, rowOBRACUN6("IDOBRACUN"))
           cmOBRACUN6Select2.SetParameter(1, rowOBRACUN6("IDRADNIK"))
           ' ScanLoadObracun6 checks HasMoreRows right after this call, so the first row's
           ' presence depends on FetchData having set that flag.
           OBRACUN6Select2 = cmOBRACUN6Select2.FetchData

           RcdFound85 = 0
           ScanLoadObracun6()
       End Sub

       Private Sub ScanNextObracun6()

           ' Read advances the reader, and its result is stored in HasMoreRows because
           ' ScanLoadObracun6 decides from that flag alone whether to copy columns.
           cmOBRACUN6Select2.HasMoreRows = OBRACUN6Select2.Read()
           RcdFound85 = 0
           ScanLoadObracun6()

       End Sub

       ''' <summary>
       ''' Advances the cursor like ScanNextObracun6 but copies no columns. RcdFound85 still becomes
       ''' 1 when a row is there, so a caller can test for presence without changing rowOBRACUN6.
       ''' </summary>
       Private Sub SkipNextObracun6()

           cmOBRACUN6Select2.HasMoreRows = OBRACUN6Select2.Read()
           RcdFound85 = 0
           If cmOBRACUN6Select2.HasMoreRows Then

               RcdFound85 = 1

           End If

       End Sub

       ''' <summary>
       ''' Copies the current cursor row into rowOBRACUN6 by SELECT position. Positions 0 and 1,
       ''' IDOBRACUN and IDRADNIK, are skipped because the scan was filtered on the values the row
       ''' already holds. The order differs from the UPDATE: OBRACUNATAOLAKSICA is read at 17,
       ''' before PZOLAKSICA at 18. When the cursor is past its end, the row is left untouched and
       ''' RcdFound85 stays at the 0 the caller set.
       ''' </summary>
       Private Sub ScanLoadObracun6()

           ' Gx_mode becomes Select even when no row is loaded, so after a scan ends it no longer
           ' reflects any earlier update or delete.
           Gx_mode = System.Data.StatementType.Select

           If cmOBRACUN6Select2.HasMoreRows Then

               RcdFound85 = 1

               rowOBRACUN6("NAZIVOLAKSICE") = dsDefault.Db.GetString(OBRACUN6Select2, 2)
               rowOBRACUN6("IDGRUPEOLAKSICA") = dsDefault.Db.GetInt32(OBRACUN6Select2, 3)
               rowOBRACUN6("NAZIVGRUPEOLAKSICA") = dsDefault.Db.GetString(OBRACUN6Select2, 4)
               rowOBRACUN6("MAXIMALNIIZNOSGRUPE") = dsDefault.Db.GetDecimal(OBRACUN6Select2, 5)
               rowOBRACUN6("IZNOSOLAKSICE") = dsDefault.Db.GetDecimal(OBRACUN6Select2, 6)
               rowOBRACUN6("MOOLAKSICA") = dsDefault.Db.GetString(OBRACUN6Select2, 7)
               rowOBRACUN6("POOLAKSICA") = dsDefault.Db.GetString(OBRACUN6Select2, 8)
               rowOBRACUN6("MZOLAKSICA") = dsDefault.Db.GetString(OBRACUN6Select2, 9)
               rowOBRACUN6("VBDIOLAKSICA") = dsDefault.Db.GetString(OBRACUN6Select2, 10)
               rowOBRACUN6("RZRNOLAKSICA") = dsDefault.Db.GetString(OBRACUN6Select2, 11)
               rowOBRACUN6("PRIMATELJOLAKSICA1") = dsDefault.Db.GetString(OBRACUN6Select2, 12)
               rowOBRACUN6("PRIMATELJOLAKSICA2") = dsDefault.Db.GetString(OBRACUN6Select2, 13)
               rowOBRACUN6("PRIMATELJOLAKSICA3") = dsDefault.Db.GetString(OBRACUN6Select2, 14)
               rowOBRACUN6("SIFRAOPISAPLACANJAOLAKSICA") = dsDefault.Db.GetString(OBRACUN6Select2, 15)
               rowOBRACUN6("OPISPLACANJAOLAKSICA") = dsDefault.Db.GetString(OBRACUN6Select2, 16)
               rowOBRACUN6("OBRACUNATAOLAKSICA") = dsDefault.Db.GetDecimal(OBRACUN6Select2, 17)
               rowOBRACUN6("PZOLAKSICA") = dsDefault.Db.GetString(OBRACUN6Select2, 18)
               rowOBRACUN6("IDTIPOLAKSICE") = dsDefault.Db.GetInt32(OBRACUN6Select2, 19)
               rowOBRACUN6("NAZIVTIPOLAKSICE") = dsDefault.Db.GetString(OBRACUN6Select2, 20)
               ' IDOLAKSICE is copied last. It is the only key column taken from the reader, and
               ' it tells the caller which relief the row now holds.
               rowOBRACUN6("IDOLAKSICE") = dsDefault.Db.GetInt32(OBRACUN6Select2, 21)

           End If

       End Sub

       ''' <summary>
       ''' The reader is closed before its connection is released. This must follow a
       ''' ScanStartObracun6, because both fields are set only there.
       ''' </summary>
       Private Sub ScanEndObracun6()

           OBRACUN6Select2.Close()
           dsDefault.CloseConnection(connOBRACUN6Select2)

       End Sub

       ''' <summary>
       ''' Raises the updating event with the current Gx_mode. Update and delete call it after the
       ''' concurrency check and before their statement runs, so a handler sees the row as it is
       ''' about to be written or removed.
       ''' </summary>
       Private Sub AfterConfirmObracun6()
           OnOBRACUN6Updating(New OBRACUN6EventArgs(rowOBRACUN6, Gx_mode))

       End Sub

       ''' <summary>
       ''' Adds rowOBRACUN6 to the OBRACUN6 table of OBRACUNSet, so the row must not already belong
       ''' to a table.
       ''' </summary>
       Private Sub AddRowObracun6()
           OBRACUNSet.OBRACUN6.AddOBRACUN6Row(rowOBRACUN6)

       End Sub

       ''' <summary>
       ''' Runs OnLoadActionsObracun5 first and then AddRowObracun5, so the row is added only after
       ''' its load actions have run.
       ''' </summary>
       Private Sub LoadRowObracun5()

           OnLoadActionsObracun5()
           AddRowObracun5()

       End Sub

End Class
