' Writes one RACUN header row, held in rowRACUN, to the database by insert, update or delete, and
' drives the writes of its RACUN1 child rows. Insert and update run the same checks first. They
' then fill a parameterized statement from the row, execute it and raise OnRACUNUpdated before the
' children are processed. Delete refreshes lookup columns and writes the children before the
' header's DELETE runs. Gx_mode is shared state that the child loop overwrites for each child, so
' callers keep it in sMode60 and restore it afterwards.
Imports System.Data.SqlClient
Imports Vallevan
Imports Vallevan.Data
Imports Vallevan.Utils
Imports Vallevan.Caching
Imports Vallevan.Localization
Imports System.Resources

Partial Public Class RACUNDataAdapter
	Inherits System.MarshalByRefObject
	Implements IDataAdapter
	Implements IRACUNDataAdapter

	''' <summary>
	''' Runs the extended-table, concurrency and after-confirm checks, then inserts the header, then
	''' processes child rows. If a check throws, nothing is written.
	''' </summary>
	Private Sub InsertRacun()
CheckExtendedTableRacun()

	CheckOptimisticConcurrencyRacun()

	AfterConfirmRacun()

	' The parameter list below must stay in the same order as the placeholders, because values are
	' later set by position (0 to 12), not by name.
	Dim cmdInsert as ReadWriteCommand = connDefault.GetCommand("INSERT INTO [RACUN] ([IDRACUN], [RACUNGODINA], [DATUMRACUN], [VALUTARACUN], [ODDATUMA], [DODATUMA], [NAPOMENARACUN], [poziv], [MODEL], [osobamjestobroj], [slovima], [IDIRASPRANCA], [PARTNERRACUNIDPARTNER]) VALUES (@IDRACUN, @RACUNGODINA, @DATUMRACUN, @VALUTARACUN, @ODDATUMA, @DODATUMA, @NAPOMENARACUN, @poziv, @MODEL, @osobamjestobroj, @slovima, @IDIRASPRANCA, @PARTNERRACUNIDPARTNER)", False)
	' Parameters are added only when the command has none. If GetCommand returns a command that
	' already has them, they are not added twice.
	If  cmdInsert.IdbCommand.Parameters.Count = 0 Then
	    cmdInsert.IdbCommand.Parameters.Add(New SqlParameter("@IDRACUN", SqlDbType.Int))
	    cmdInsert.IdbCommand.Parameters.Add(New SqlParameter("@RACUNGODINA", SqlDbType.NVarChar,4))
	    cmdInsert.IdbCommand.Parameters.Add(New SqlParameter("@DATUMRACUN", SqlDbType.DateTime))
	    cmdInsert.IdbCommand.Parameters.Add(New SqlParameter("@VALUTARACUN", SqlDbType.DateTime))
	    cmdInsert.IdbCommand.Parameters.Add(New SqlParameter("@ODDATUMA", SqlDbType.DateTime))
	    cmdInsert.IdbCommand.Parameters.Add(New SqlParameter("@DODATUMA", SqlDbType.DateTime))
	    cmdInsert.IdbCommand.Parameters.Add(New SqlParameter("@NAPOMENARACUN", SqlDbType.NVarChar,999))
	    cmdInsert.IdbCommand.Parameters.Add(New SqlParameter("@poziv", SqlDbType.NVarChar,100))
	    cmdInsert.IdbCommand.Parameters.Add(New SqlParameter("@MODEL", SqlDbType.NVarChar,2))
	    cmdInsert.IdbCommand.Parameters.Add(New SqlParameter("@osobamjestobroj", SqlDbType.NVarChar,200))
	    cmdInsert.IdbCommand.Parameters.Add(New SqlParameter("@slovima", SqlDbType.NVarChar,200))
	    cmdInsert.IdbCommand.Parameters.Add(New SqlParameter("@IDIRASPRANCA", SqlDbType.Int))
	    cmdInsert.IdbCommand.Parameters.Add(New SqlParameter("@PARTNERRACUNIDPARTNER", SqlDbType.Int))
 	End If

	      	        ' Each index here matches the order in which the parameters were added above.
	      	        ' Reordering one list without the other sends values to the wrong columns.
	      	        cmdInsert.SetParameter(0, rowRACUN("IDRACUN"))
	      	        cmdInsert.SetParameter(1, rowRACUN("RACUNGODINA"))
	      	        ' The four date columns go through SetParameterDateObject rather than
	      	        ' SetParameter.
	      	        cmdInsert.SetParameterDateObject(2, rowRACUN("DATUMRACUN"))
	      	        cmdInsert.SetParameterDateObject(3, rowRACUN("VALUTARACUN"))
	      	        cmdInsert.SetParameterDateObject(4, rowRACUN("ODDATUMA"))
	      	        cmdInsert.SetParameterDateObject(5, rowRACUN("DODATUMA"))
	      	        ' Only the note and poziv text columns are right-trimmed before writing; the
	      	        ' other text columns are passed as stored in the row.
	      	        cmdInsert.SetParameter(6, StringUtil.ObjectStringRightTrim(rowRACUN("NAPOMENARACUN")))
	      	        cmdInsert.SetParameter(7, StringUtil.ObjectStringRightTrim(rowRACUN("poziv")))
	      	        cmdInsert.SetParameter(8, rowRACUN("MODEL"))
	      	        cmdInsert.SetParameter(9, rowRACUN("osobamjestobroj"))
	      	        cmdInsert.SetParameter(10, rowRACUN("slovima"))
	      	        cmdInsert.SetParameter(11, rowRACUN("IDIRASPRANCA"))
	      	        cmdInsert.SetParameter(12, rowRACUN("PARTNERRACUNIDPARTNER"))
		cmdInsert.ExecuteStmt()
		  ' A duplicate key is reported through DupKey after execution rather than as a raised SQL
		  ' error. It is turned into RACUNDuplicateKeyException with the localized "noupdate"
		  ' text, so neither the event nor the child processing runs.
		  If cmdInsert.DupKey Then 
             Throw New RACUNDuplicateKeyException(resourceManager.GetString("noupdate"))
    	End If 
		
		' The event is raised before the children are written, so listeners see the header as
		' inserted while its RACUN1 rows are still pending.
		OnRACUNUpdated(New RACUNEventArgs(rowRACUN, StatementType.Insert) )
		' For Each child records

   ProcessLevelRacun()



    EndLevelRacun()
	End Sub

	''' <summary>
	''' Follows the same order of checks, write, event and children as InsertRacun, but updates the
	''' existing header row.
	''' </summary>
	Private Sub UpdateRacun()
CheckExtendedTableRacun()

	CheckOptimisticConcurrencyRacun()

	AfterConfirmRacun()

	' IDRACUN and RACUNGODINA appear only in the WHERE clause, so an update cannot change the
	' header's key.
	Dim cmdUpdate as readWriteCommand = connDefault.GetCommand("UPDATE [RACUN] SET [DATUMRACUN]=@DATUMRACUN, [VALUTARACUN]=@VALUTARACUN, [ODDATUMA]=@ODDATUMA, [DODATUMA]=@DODATUMA, [NAPOMENARACUN]=@NAPOMENARACUN, [poziv]=@poziv, [MODEL]=@MODEL, [osobamjestobroj]=@osobamjestobroj, [slovima]=@slovima, [IDIRASPRANCA]=@IDIRASPRANCA, [PARTNERRACUNIDPARTNER]=@PARTNERRACUNIDPARTNER  WHERE [IDRACUN] = @IDRACUN AND [RACUNGODINA] = @RACUNGODINA", false)
	If  cmdUpdate.IdbCommand.Parameters.Count = 0 Then
	    cmdUpdate.IdbCommand.Parameters.Add(New SqlParameter("@DATUMRACUN", SqlDbType.DateTime))
	    cmdUpdate.IdbCommand.Parameters.Add(New SqlParameter("@VALUTARACUN", SqlDbType.DateTime))
	    cmdUpdate.IdbCommand.Parameters.Add(New SqlParameter("@ODDATUMA", SqlDbType.DateTime))
	    cmdUpdate.IdbCommand.Parameters.Add(New SqlParameter("@DODATUMA", SqlDbType.DateTime))
	    cmdUpdate.IdbCommand.Parameters.Add(New SqlParameter("@NAPOMENARACUN", SqlDbType.NVarChar,999))
	    cmdUpdate.IdbCommand.Parameters.Add(New SqlParameter("@poziv", SqlDbType.NVarChar,100))
	    cmdUpdate.IdbCommand.Parameters.Add(New SqlParameter("@MODEL", SqlDbType.NVarChar,2))
	    cmdUpdate.IdbCommand.Parameters.Add(New SqlParameter("@osobamjestobroj", SqlDbType.NVarChar,200))
	    cmdUpdate.IdbCommand.Parameters.Add(New SqlParameter("@slovima", SqlDbType.NVarChar,200))
	    cmdUpdate.IdbCommand.Parameters.Add(New SqlParameter("@IDIRASPRANCA", SqlDbType.Int))
	    cmdUpdate.IdbCommand.Parameters.Add(New SqlParameter("@PARTNERRACUNIDPARTNER", SqlDbType.Int))
	    ' The two key parameters are added last here, unlike in the insert, so they take indices
	    ' 11 and 12 below.
	    cmdUpdate.IdbCommand.Parameters.Add(New SqlParameter("@IDRACUN", SqlDbType.Int))
	    cmdUpdate.IdbCommand.Parameters.Add(New SqlParameter("@RACUNGODINA", SqlDbType.NVarChar,4))
 	End If

	      	        cmdUpdate.SetParameterDateObject(0, rowRACUN("DATUMRACUN"))
	      	        cmdUpdate.SetParameterDateObject(1, rowRACUN("VALUTARACUN"))
	      	        cmdUpdate.SetParameterDateObject(2, rowRACUN("ODDATUMA"))
	      	        cmdUpdate.SetParameterDateObject(3, rowRACUN("DODATUMA"))
	      	        cmdUpdate.SetParameter(4, StringUtil.ObjectStringRightTrim(rowRACUN("NAPOMENARACUN")))
	      	        cmdUpdate.SetParameter(5, StringUtil.ObjectStringRightTrim(rowRACUN("poziv")))
	      	        cmdUpdate.SetParameter(6, rowRACUN("MODEL"))
	      	        cmdUpdate.SetParameter(7, rowRACUN("osobamjestobroj"))
	      	        cmdUpdate.SetParameter(8, rowRACUN("slovima"))
	      	        cmdUpdate.SetParameter(9, rowRACUN("IDIRASPRANCA"))
	      	        cmdUpdate.SetParameter(10, rowRACUN("PARTNERRACUNIDPARTNER"))
	      	        cmdUpdate.SetParameter(11, rowRACUN("IDRACUN"))
	      	        cmdUpdate.SetParameter(12, rowRACUN("RACUNGODINA"))
		cmdUpdate.ExecuteStmt()
		
		OnRACUNUpdated(New RACUNEventArgs(rowRACUN, StatementType.Update) )
		' For Each child records

   ProcessLevelRacun()



    EndLevelRacun()
	End Sub

	''' <summary>
	''' Children are handled before the header's own DELETE, and the DataRow is marked deleted only
	''' after the statement has run.
	''' </summary>
	Private Sub Delete()
	' Start of Deletetion mode 
	Gx_mode = StatementType.Delete
	' Delete
	CheckOptimisticConcurrencyRacun()
	' Reloads the partner and IRASPRANCA lookup columns and the totals into rowRACUN before the
	' children are processed.
	OnDeleteControlsRacun()
	' Called directly rather than through ProcessLevelRacun, so Gx_mode afterwards holds whatever
	' mode the last processed child set.
	ProcessNestedLevelRacun1()

	AfterConfirmRacun()

	Dim cmdDelete as readWriteCommand = connDefault.GetCommand("DELETE FROM [RACUN]  WHERE [IDRACUN] = @IDRACUN AND [RACUNGODINA] = @RACUNGODINA", false)
	If  cmdDelete.IdbCommand.Parameters.Count = 0 Then
	    cmdDelete.IdbCommand.Parameters.Add(New SqlParameter("@IDRACUN", SqlDbType.Int))
	    cmdDelete.IdbCommand.Parameters.Add(New SqlParameter("@RACUNGODINA", SqlDbType.NVarChar,4))
	End If
	cmdDelete.ErrorMask = CType(2, ErrorMask)
	cmdDelete.SetParameter(0, rowRACUN("IDRACUN"))
	cmdDelete.SetParameter(1, rowRACUN("RACUNGODINA"))

	cmdDelete.ExecuteStmt()


	OnRACUNUpdated(New RACUNEventArgs(rowRACUN, StatementType.Delete) )
	' Marks the in-memory row deleted only after the database DELETE has executed and the event
	' has been raised.
	rowRACUN.Delete()
	' Saves the current mode, forces Delete for EndLevelRacun and restores the saved mode
	' afterwards.
	sMode60 = Gx_mode
	Gx_mode = StatementType.Delete
	'EndLevel 
	EndLevelRacun()
	Gx_mode = sMode60
	End Sub


	''' <summary>
	''' Fills derived columns of rowRACUN from other tables: the totals through Getukupaniznos, the
	''' partner data from PARTNER and the IRASPRANCA data when that key is set.
	''' </summary>
	Private Sub OnDeleteControlsRacun()
	Getukupaniznos(rowRACUN.IDRACUN, rowRACUN.RACUNGODINA)
	rowRACUN.ukupaniznos = rowRACUN.ukupaniznos
	rowRACUN.PDV = rowRACUN.PDV

	' The read-only connection and NOLOCK read partner data without taking shared locks. When no
	' PARTNER row matches, the partner columns keep their previous values.
	Dim connReadOnly1 As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
	Dim cmd1 As ReadOnlyCommand = connReadOnly1.GetCommand("SELECT [NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, [partnermjesto] AS PARTNERRACUNmjesto, [partnerulica] AS PARTNERRACUNulica, [MB] AS PARTNERRACUNMB, [partnerwww] AS PARTNERRACUNwww, [RacunPostom] AS PARTNERRACUNRacunPostom FROM [PARTNER] (NOLOCK) WHERE [IDPARTNER] = @PARTNERRACUNIDPARTNER ", False)
	        If cmd1.IdbCommand.Parameters.Count = 0 Then
	            cmd1.IdbCommand.Parameters.Add(New SqlParameter("@PARTNERRACUNIDPARTNER", SqlDbType.Int))
	        End If
	        cmd1.SetParameter(0, rowRACUN("PARTNERRACUNIDPARTNER"))
	        Dim dr1 As IDataReader = cmd1.FetchData
	        If cmd1.HasMoreRows Then
	            ' The partner text columns are right-trimmed; the RacunPostom flag is read as a
	            ' boolean without trimming.
	            rowRACUN("PARTNERRACUNNAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr1, 0))
	            rowRACUN("PARTNERRACUNmjesto") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr1, 1))
	            rowRACUN("PARTNERRACUNulica") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr1, 2))
	            rowRACUN("PARTNERRACUNMB") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr1, 3))
	            rowRACUN("PARTNERRACUNwww") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr1, 4))
	            rowRACUN("PARTNERRACUNRacunPostom") = dsDefault.Db.GetBoolean(dr1, 5)
	        End If
	        ' The reader is closed before its connection is handed back to dsDefault.
	        dr1.Close
	        dsDefault.CloseConnection(connReadOnly1)
	' When IDIRASPRANCA is null, no lookup runs and the Else branch resets every dependent column
	' to an empty string or zero.
	If rowRACUN.IsIDIRASPRANCANull = False Then
	Dim connReadOnly2 As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
	Dim cmd2 As ReadOnlyCommand = connReadOnly2.GetCommand("SELECT [OPISIRASPRANCA], [IDORGJED], [IDMJESTOTROSKA], [IDTIPIRA], [IDKONTAPDVIDKONTO], [IDKONTAPOTRAZIVANJAIDKONTO], [IDKONTAPRIHODAIDKONTO], [STRANAPDVIDSTRANA], [STRANAPOTRAZIVANJEIDSTRANA], [STRANAPRIHODIDSTRANA] FROM [IRASPRANCA] (NOLOCK) WHERE [IDIRASPRANCA] = @IDIRASPRANCA ", False)
	        If cmd2.IdbCommand.Parameters.Count = 0 Then
	            cmd2.IdbCommand.Parameters.Add(New SqlParameter("@IDIRASPRANCA", SqlDbType.Int))
	        End If
	        cmd2.SetParameter(0, rowRACUN("IDIRASPRANCA"))
	        Dim dr2 As IDataReader = cmd2.FetchData
	        If cmd2.HasMoreRows Then
	            ' Unlike the partner columns, these strings are copied without trimming.
	            rowRACUN("OPISIRASPRANCA") = dsDefault.Db.GetString(dr2, 0)
	            rowRACUN("IDORGJED") = dsDefault.Db.GetInt32(dr2, 1)
	            rowRACUN("IDMJESTOTROSKA") = dsDefault.Db.GetInt32(dr2, 2)
	            rowRACUN("IDTIPIRA") = dsDefault.Db.GetInt32(dr2, 3)
	            rowRACUN("IDKONTAPDVIDKONTO") = dsDefault.Db.GetString(dr2, 4)
	            rowRACUN("IDKONTAPOTRAZIVANJAIDKONTO") = dsDefault.Db.GetString(dr2, 5)
	            rowRACUN("IDKONTAPRIHODAIDKONTO") = dsDefault.Db.GetString(dr2, 6)
	            rowRACUN("STRANAPDVIDSTRANA") = dsDefault.Db.GetInt32(dr2, 7)
	            rowRACUN("STRANAPOTRAZIVANJEIDSTRANA") = dsDefault.Db.GetInt32(dr2, 8)
	            rowRACUN("STRANAPRIHODIDSTRANA") = dsDefault.Db.GetInt32(dr2, 9)
	        End If
	        dr2.Close
	        dsDefault.CloseConnection(connReadOnly2)
Else
	        rowRACUN("OPISIRASPRANCA") = ""
	        rowRACUN("IDORGJED") = 0
	        rowRACUN("IDMJESTOTROSKA") = 0
	        rowRACUN("IDTIPIRA") = 0
	        rowRACUN("IDKONTAPDVIDKONTO") = ""
	        rowRACUN("IDKONTAPOTRAZIVANJAIDKONTO") = ""
	        rowRACUN("IDKONTAPRIHODAIDKONTO") = ""
	        rowRACUN("STRANAPDVIDSTRANA") = (0)
	        rowRACUN("STRANAPOTRAZIVANJEIDSTRANA") = (0)
	        rowRACUN("STRANAPRIHODIDSTRANA") = (0)
End If
	End Sub

	''' <summary>
	''' Walks every RACUN1 row in the dataset and writes only the changed rows that belong to the
	''' current header.
	''' </summary>
	Private Sub ProcessNestedLevelRacun1()
	
	' Holds the header totals as they stood before the next child write. They are refreshed after
	' each child, so each child starts from the values the previous one left.
	m__ukupaniznosPrevious = rowRACUN.ukupaniznos
	m__PDVPrevious = rowRACUN.PDV
	For Each dr1 As DataRow In RACUNSet.RACUN1
		' Rows with an Unchanged state, or that Helpers.IsRowChanged does not report as changed,
		' are skipped.
		If dr1.RowState <> DataRowState.Unchanged AndAlso (Helpers.IsRowChanged(dr1)) Then
		rowRACUN1 = CType(dr1, RACUNDataSet.RACUN1Row)
		
		' Live rows are matched on current key values, with trailing spaces trimmed from the year,
		' so "24  " matches "24". Deleted rows expose only their Original values, so they are
		' compared through DataRowVersion.Original with Equals and no trimming.
		If ( ( rowRACUN1.RowState <> DataRowState.Deleted AndAlso rowRACUN1.IDRACUN = rowRACUN.IDRACUN AndAlso (rowRACUN1.RACUNGODINA.TrimEnd(" "c) = rowRACUN.RACUNGODINA.TrimEnd(" "c))) OrElse (rowRACUN1.RowState = DataRowState.Deleted AndAlso rowRACUN1("IDRACUN", DataRowVersion.Original).Equals(rowRACUN.IDRACUN) AndAlso rowRACUN1("RACUNGODINA", DataRowVersion.Original).Equals(rowRACUN.RACUNGODINA)) ) Then
			
			ReadRowRacun1() ' Read Current Record Values
			' Added rows are inserted. Other rows are deleted when _Gxremove73 is set and updated
			' otherwise. Gx_mode is set before each call so the child routine runs in the matching
			' mode.
			If rowRACUN1.RowState = DataRowState.Added Then
				gx_mode = StatementType.Insert
				InsertRacun1()
			Else
			If _Gxremove73 Then
				gx_mode = StatementType.Delete
				DeleteRacun1()
			Else
				gx_mode = StatementType.Update
				UpdateRacun1()
			End If
			End If
			m__ukupaniznosPrevious = rowRACUN.ukupaniznos
			m__PDVPrevious = rowRACUN.PDV
			
		End If
		End If 
	Next
		
	End Sub

	''' <summary>
	''' Saves Gx_mode around the child loop, because that loop overwrites it with each child's mode.
	''' </summary>
	Private Sub ProcessLevelRacun()
	sMode60 = Gx_mode
	ProcessNestedLevelRacun1()
		Gx_mode = sMode60
	End Sub

	''' <summary>
	''' As written, the body performs no action in any mode.
	''' </summary>
	Private Sub EndLevelRacun()
	If Gx_mode <> StatementType.Insert Then
	End If
	End Sub

End Class
