' Reads and writes one OBRACUN database row, held in rowOBRACUN, keyed by the IDOBRACUN string.
' Insert and update run in the same order: CheckExtendedTableObracun, the concurrency check,
' AfterConfirmObracun, the parameterised statement on connDefault, the OnOBRACUNUpdated event,
' then ProcessLevelObracun and EndLevelObracun. Delete sets Gx_mode to Delete, checks concurrency,
' runs ProcessNestedLevelObracun1 before the DELETE, and then marks the DataRow deleted. The
' concurrency check compares the stored row with the m__...Original fields, while GetByPrimaryKey
' fills rowOBRACUN from a separate read-only connection and reports a hit through RcdFound79.
Option Strict Off
Option Explicit On
Imports Vallevan.Utils
Imports Vallevan.Utils.ObjectHelper
Imports Vallevan.Data
Imports Vallevan.Conversion
Imports System.Data.SqlClient
Imports System.Resources

Partial Public Class OBRACUNDataAdapter
    Inherits System.MarshalByRefObject
    Implements System.Data.IDataAdapter, IOBRACUNDataAdapter
#Region "Member Variables"
#End Region
#Region "Non Fetch Functions"
    ''' <summary>
    ''' Looks up the row whose IDOBRACUN matches rowOBRACUN and copies all seventeen columns into
    ''' rowOBRACUN. It sets RcdFound79 to 1 on a hit and 0 on a miss. On a miss rowOBRACUN is left
    ''' as it was, so callers must test RcdFound79 rather than the row's contents.
    ''' </summary>
    Private Sub GetByPrimaryKey()
        Dim commandDefault As ReadOnlyCommand
        ' The read goes through a read-only connection taken from dsDefault, not through
        ' connDefault, and is released at the end of the method. The NOLOCK hint means it can see
        ' data that another transaction has not yet committed.
        Dim readConnectionDefault As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
        commandDefault = readConnectionDefault.GetCommand("SELECT [IDOBRACUN], [VRSTAOBRACUNA], [MJESECOBRACUNA], [GODINAOBRACUNA], [MJESECISPLATE], [GODINAISPLATE], [DATUMISPLATE], [tjednifondsatiobracun], [MJESECNIFONDSATIOBRACUN], [OSNOVNIOO], [OBRACUNSKAOSNOVICA], [DATUMOBRACUNASTAZA], [OBRPOSTOTNIH], [OBRFIKSNIH], [OBRKREDITNIH], [ZAKLJ], [SVRHAOBRACUNA] FROM [OBRACUN] (NOLOCK) WHERE [IDOBRACUN] = @IDOBRACUN ", False)
        
        ' The parameter is added only when the command has none, so a command that already carries
        ' its parameter is not given a duplicate.
        If commandDefault.IDbCommand.Parameters.Count = 0 Then
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
            
        End If
        ' The key is taken from the current row, so IDOBRACUN must be filled in before this method
        ' is called.
        commandDefault.SetParameter(0, rowOBRACUN.Item("IDOBRACUN"))
        Dim readerGetByPrimaryKey As IDataReader = commandDefault.FetchData
        If commandDefault.HasMoreRows Then
            RcdFound79 = 1
            
            ' The reader ordinals 0 to 16 follow the column order of the SELECT text. Reordering
            ' or inserting a column in the query means renumbering every line below.
            rowOBRACUN.Item("IDOBRACUN") = dsDefault.Db.GetString(readerGetByPrimaryKey, 0)
            rowOBRACUN.Item("VRSTAOBRACUNA") = dsDefault.Db.GetString(readerGetByPrimaryKey, 1)
            rowOBRACUN.Item("MJESECOBRACUNA") = dsDefault.Db.GetString(readerGetByPrimaryKey, 2)
            rowOBRACUN.Item("GODINAOBRACUNA") = dsDefault.Db.GetString(readerGetByPrimaryKey, 3)
            rowOBRACUN.Item("MJESECISPLATE") = dsDefault.Db.GetString(readerGetByPrimaryKey, 4)
            rowOBRACUN.Item("GODINAISPLATE") = dsDefault.Db.GetString(readerGetByPrimaryKey, 5)
            rowOBRACUN.Item("DATUMISPLATE") = dsDefault.Db.GetDateTime(readerGetByPrimaryKey, 6)
            rowOBRACUN.Item("tjednifondsatiobracun") = dsDefault.Db.GetInt16(readerGetByPrimaryKey, 7)
            rowOBRACUN.Item("MJESECNIFONDSATIOBRACUN") = dsDefault.Db.GetInt16(readerGetByPrimaryKey, 8)
            rowOBRACUN.Item("OSNOVNIOO") = dsDefault.Db.GetDecimal(readerGetByPrimaryKey, 9)
            rowOBRACUN.Item("OBRACUNSKAOSNOVICA") = dsDefault.Db.GetDecimal(readerGetByPrimaryKey, 10)
            rowOBRACUN.Item("DATUMOBRACUNASTAZA") = dsDefault.Db.GetDateTime(readerGetByPrimaryKey, 11)
            rowOBRACUN.Item("OBRPOSTOTNIH") = dsDefault.Db.GetBoolean(readerGetByPrimaryKey, 12)
            rowOBRACUN.Item("OBRFIKSNIH") = dsDefault.Db.GetBoolean(readerGetByPrimaryKey, 13)
            rowOBRACUN.Item("OBRKREDITNIH") = dsDefault.Db.GetBoolean(readerGetByPrimaryKey, 14)
            rowOBRACUN.Item("ZAKLJ") = dsDefault.Db.GetBoolean(readerGetByPrimaryKey, 15)
            rowOBRACUN.Item("SVRHAOBRACUNA") = dsDefault.Db.GetString(readerGetByPrimaryKey, 16)
        
            
            'ZeroLevelObracun - Record Found
            sMode79 = Gx_mode
            ' Gx_mode is saved in sMode79, switched to Select and put back at once, so on return
            ' it holds the same value it had on entry.
            Gx_mode = StatementType.Select
            Gx_mode = sMode79
        Else
            RcdFound79 = 0
        End If
        ' The reader is closed before its connection is handed back to dsDefault.
        readerGetByPrimaryKey.Close()
        dsDefault.CloseConnection(readConnectionDefault)
    End Sub

    ''' <summary>
    ''' Rejects a write when the stored row no longer matches the values captured in the
    ''' m__...Original fields. When Gx_mode is Insert nothing is read. Otherwise the row is read on
    ''' connDefault with UPDLOCK, and the method throws OBRACUNDataLockedException if the command
    ''' reports a lock. It throws OBRACUNDataChangedException if the row is missing or any non-key
    ''' column differs.
    ''' </summary>
    Private Sub CheckOptimisticConcurrencyObracun()
        If Gx_mode <> StatementType.Insert Then
            Dim commandDefault As ReadWriteCommand
            commandDefault = connDefault.GetCommand("SELECT [IDOBRACUN], [VRSTAOBRACUNA], [MJESECOBRACUNA], [GODINAOBRACUNA], [MJESECISPLATE], [GODINAISPLATE], [DATUMISPLATE], [tjednifondsatiobracun], [MJESECNIFONDSATIOBRACUN], [OSNOVNIOO], [OBRACUNSKAOSNOVICA], [DATUMOBRACUNASTAZA], [OBRPOSTOTNIH], [OBRFIKSNIH], [OBRKREDITNIH], [ZAKLJ], [SVRHAOBRACUNA] FROM [OBRACUN] (UPDLOCK) WHERE [IDOBRACUN] = @IDOBRACUN ", False)
            
            If commandDefault.IDbCommand.Parameters.Count = 0 Then
                commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
                
            End If
            commandDefault.SetParameter(0, rowOBRACUN.Item("IDOBRACUN"))
            Dim reader As IDataReader = commandDefault.FetchData
            ' The reader is closed before throwing so it is not left open on connDefault. The
            ' message comes from the "lock" resource, formatted with the table name.
            If commandDefault.Locked Then
                reader.Close()
                Throw New OBRACUNDataLockedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("lock"), New Object() {"OBRACUN"}))
            End If
            ' _Condition accumulates across the four checks below. Once it is True, OrElse
            ' short-circuits each later block, so no further columns are read. For example, if
            ' VRSTAOBRACUNA differs, the first block sets it True, the next two blocks read
            ' nothing, and the last block throws.
            _Condition = False
            
            ' A missing row counts as a change. Because of OrElse, GetString is never called on a
            ' reader without a row. Ordinal 0, the key, is not compared because it is the WHERE
            ' condition.
            If (Not commandDefault.HasMoreRows) OrElse _
               StringUtil.ObjectStringEquals(m__VRSTAOBRACUNAOriginal, dsDefault.Db.GetString(reader, 1)) = False OrElse _
               StringUtil.ObjectStringEquals(m__MJESECOBRACUNAOriginal, dsDefault.Db.GetString(reader, 2)) = False OrElse _
               StringUtil.ObjectStringEquals(m__GODINAOBRACUNAOriginal, dsDefault.Db.GetString(reader, 3)) = False OrElse _
               StringUtil.ObjectStringEquals(m__MJESECISPLATEOriginal, dsDefault.Db.GetString(reader, 4)) = False OrElse _
               StringUtil.ObjectStringEquals(m__GODINAISPLATEOriginal, dsDefault.Db.GetString(reader, 5)) = False Then
                _Condition = True
            End If
            
            ' Dates are compared with DateTimeUtil.ObjectDateEquals; the smallint, decimal and bit
            ' columns use Equals on the stored original values.
            If _Condition OrElse _
               DateTimeUtil.ObjectDateEquals(m__DATUMISPLATEOriginal, dsDefault.Db.GetDateTime(reader, 6)) = False OrElse _
               m__tjednifondsatiobracunOriginal.Equals(dsDefault.Db.GetInt16(reader, 7)) = False OrElse _
               m__MJESECNIFONDSATIOBRACUNOriginal.Equals(dsDefault.Db.GetInt16(reader, 8)) = False OrElse _
               m__OSNOVNIOOOriginal.Equals(dsDefault.Db.GetDecimal(reader, 9)) = False OrElse _
               m__OBRACUNSKAOSNOVICAOriginal.Equals(dsDefault.Db.GetDecimal(reader, 10)) = False Then
                _Condition = True
            End If
            
            If _Condition OrElse _
               DateTimeUtil.ObjectDateEquals(m__DATUMOBRACUNASTAZAOriginal, dsDefault.Db.GetDateTime(reader, 11)) = False OrElse _
               m__OBRPOSTOTNIHOriginal.Equals(dsDefault.Db.GetBoolean(reader, 12)) = False OrElse _
               m__OBRFIKSNIHOriginal.Equals(dsDefault.Db.GetBoolean(reader, 13)) = False OrElse _
               m__OBRKREDITNIHOriginal.Equals(dsDefault.Db.GetBoolean(reader, 14)) = False OrElse _
               m__ZAKLJOriginal.Equals(dsDefault.Db.GetBoolean(reader, 15)) = False Then
                _Condition = True
            End If
            
            ' This block throws when the earlier blocks found a difference or when SVRHAOBRACUNA
            ' differs. The reader is closed first, and the message comes from the "waschg"
            ' resource formatted with the table name.
            If _Condition OrElse _
               StringUtil.ObjectStringEquals(m__SVRHAOBRACUNAOriginal, dsDefault.Db.GetString(reader, 16)) = False Then
                reader.Close()
                Throw New OBRACUNDataChangedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), New Object() {"OBRACUN"}))
            End If
            reader.Close()
        End If
    End Sub

#End Region
#Region "Insert Statements and Insert/Update Logic Blocks"
    ''' <summary>
    ''' Writes rowOBRACUN as a new row. The validation, concurrency and AfterConfirmObracun steps
    ''' run before the INSERT, so a failure there throws before anything is written.
    ''' </summary>
    Private Sub InsertObracun()
        
        CheckExtendedTableObracun()
        
        CheckOptimisticConcurrencyObracun()
        
        AfterConfirmObracun()
        
        Dim commandDefault As ReadWriteCommand = _
            connDefault.GetCommand("INSERT INTO [OBRACUN] ([IDOBRACUN], [VRSTAOBRACUNA], [MJESECOBRACUNA], [GODINAOBRACUNA], [MJESECISPLATE], [GODINAISPLATE], [DATUMISPLATE], [tjednifondsatiobracun], [MJESECNIFONDSATIOBRACUN], [OSNOVNIOO], [OBRACUNSKAOSNOVICA], [DATUMOBRACUNASTAZA], [OBRPOSTOTNIH], [OBRFIKSNIH], [OBRKREDITNIH], [ZAKLJ], [SVRHAOBRACUNA]) VALUES (@IDOBRACUN, @VRSTAOBRACUNA, @MJESECOBRACUNA, @GODINAOBRACUNA, @MJESECISPLATE, @GODINAISPLATE, @DATUMISPLATE, @tjednifondsatiobracun, @MJESECNIFONDSATIOBRACUN, @OSNOVNIOO, @OBRACUNSKAOSNOVICA, @DATUMOBRACUNASTAZA, @OBRPOSTOTNIH, @OBRFIKSNIH, @OBRKREDITNIH, @ZAKLJ, @SVRHAOBRACUNA)", False)
        
        ' The order of the Add calls fixes each parameter's index, and that order must match the
        ' SetParameter indexes below and the VALUES list. The NVarChar lengths 11, 2, 4 and 100
        ' are set here. The decimal parameters get no precision or scale.
        If commandDefault.IDbCommand.Parameters.Count = 0 Then
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@VRSTAOBRACUNA", SqlDbType.NVarChar, 2))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@MJESECOBRACUNA", SqlDbType.NVarChar, 2))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@GODINAOBRACUNA", SqlDbType.NVarChar, 4))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@MJESECISPLATE", SqlDbType.NVarChar, 2))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@GODINAISPLATE", SqlDbType.NVarChar, 4))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@DATUMISPLATE", SqlDbType.DateTime))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@tjednifondsatiobracun", SqlDbType.SmallInt))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@MJESECNIFONDSATIOBRACUN", SqlDbType.SmallInt))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@OSNOVNIOO", SqlDbType.Decimal))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@OBRACUNSKAOSNOVICA", SqlDbType.Decimal))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@DATUMOBRACUNASTAZA", SqlDbType.DateTime))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@OBRPOSTOTNIH", SqlDbType.Bit))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@OBRFIKSNIH", SqlDbType.Bit))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@OBRKREDITNIH", SqlDbType.Bit))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@ZAKLJ", SqlDbType.Bit))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@SVRHAOBRACUNA", SqlDbType.NVarChar, 100))
            
        End If
        ' Index 0 is the key, matching the INSERT column order. The two date columns go through
        ' SetParameterDateObject instead of SetParameter.
        commandDefault.SetParameter(0, rowOBRACUN.Item("IDOBRACUN"))
        commandDefault.SetParameter(1, rowOBRACUN.Item("VRSTAOBRACUNA"))
        commandDefault.SetParameter(2, rowOBRACUN.Item("MJESECOBRACUNA"))
        commandDefault.SetParameter(3, rowOBRACUN.Item("GODINAOBRACUNA"))
        commandDefault.SetParameter(4, rowOBRACUN.Item("MJESECISPLATE"))
        commandDefault.SetParameter(5, rowOBRACUN.Item("GODINAISPLATE"))
        commandDefault.SetParameterDateObject(6, rowOBRACUN.Item("DATUMISPLATE"))
        commandDefault.SetParameter(7, rowOBRACUN.Item("tjednifondsatiobracun"))
        commandDefault.SetParameter(8, rowOBRACUN.Item("MJESECNIFONDSATIOBRACUN"))
        commandDefault.SetParameter(9, rowOBRACUN.Item("OSNOVNIOO"))
        commandDefault.SetParameter(10, rowOBRACUN.Item("OBRACUNSKAOSNOVICA"))
        commandDefault.SetParameterDateObject(11, rowOBRACUN.Item("DATUMOBRACUNASTAZA"))
        commandDefault.SetParameter(12, rowOBRACUN.Item("OBRPOSTOTNIH"))
        commandDefault.SetParameter(13, rowOBRACUN.Item("OBRFIKSNIH"))
        commandDefault.SetParameter(14, rowOBRACUN.Item("OBRKREDITNIH"))
        commandDefault.SetParameter(15, rowOBRACUN.Item("ZAKLJ"))
        commandDefault.SetParameter(16, rowOBRACUN.Item("SVRHAOBRACUNA"))
        commandDefault.ExecuteStmt()
        ' A duplicate IDOBRACUN surfaces as the command's DupKey flag rather than as an exception
        ' from ExecuteStmt. It is turned into OBRACUNDuplicateKeyException here, before the update
        ' event is raised.
        If commandDefault.DupKey Then
            Throw New OBRACUNDuplicateKeyException(resourceManager.GetString("noupdate"))
        End If
        ' The event is raised only after the statement has run without a duplicate key, and before
        ' the level processing that follows.
        OnOBRACUNUpdated(New OBRACUNEventArgs(rowOBRACUN, StatementType.Insert))
        
        ProcessLevelObracun()
        EndLevelObracun()
    End Sub

    ''' <summary>
    ''' Overwrites every non-key column of the stored row identified by IDOBRACUN, using the same
    ''' pre-write sequence as InsertObracun. No duplicate-key check follows the statement, because
    ''' the key itself is not changed.
    ''' </summary>
    Private Sub UpdateObracun()
        
        CheckExtendedTableObracun()
        
        CheckOptimisticConcurrencyObracun()
        
        AfterConfirmObracun()
        
        Dim commandDefault As ReadWriteCommand = _
            connDefault.GetCommand("UPDATE [OBRACUN] SET [VRSTAOBRACUNA]=@VRSTAOBRACUNA, [MJESECOBRACUNA]=@MJESECOBRACUNA, [GODINAOBRACUNA]=@GODINAOBRACUNA, [MJESECISPLATE]=@MJESECISPLATE, [GODINAISPLATE]=@GODINAISPLATE, [DATUMISPLATE]=@DATUMISPLATE, [tjednifondsatiobracun]=@tjednifondsatiobracun, [MJESECNIFONDSATIOBRACUN]=@MJESECNIFONDSATIOBRACUN, [OSNOVNIOO]=@OSNOVNIOO, [OBRACUNSKAOSNOVICA]=@OBRACUNSKAOSNOVICA, [DATUMOBRACUNASTAZA]=@DATUMOBRACUNASTAZA, [OBRPOSTOTNIH]=@OBRPOSTOTNIH, [OBRFIKSNIH]=@OBRFIKSNIH, [OBRKREDITNIH]=@OBRKREDITNIH, [ZAKLJ]=@ZAKLJ, [SVRHAOBRACUNA]=@SVRHAOBRACUNA  WHERE [IDOBRACUN] = @IDOBRACUN", False)
        ' @IDOBRACUN is added last because it belongs to the WHERE clause after the SET list. It
        ' therefore sits at index 16 here, whereas the insert has it at index 0.
        If commandDefault.IDbCommand.Parameters.Count = 0 Then
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@VRSTAOBRACUNA", SqlDbType.NVarChar, 2))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@MJESECOBRACUNA", SqlDbType.NVarChar, 2))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@GODINAOBRACUNA", SqlDbType.NVarChar, 4))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@MJESECISPLATE", SqlDbType.NVarChar, 2))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@GODINAISPLATE", SqlDbType.NVarChar, 4))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@DATUMISPLATE", SqlDbType.DateTime))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@tjednifondsatiobracun", SqlDbType.SmallInt))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@MJESECNIFONDSATIOBRACUN", SqlDbType.SmallInt))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@OSNOVNIOO", SqlDbType.Decimal))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@OBRACUNSKAOSNOVICA", SqlDbType.Decimal))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@DATUMOBRACUNASTAZA", SqlDbType.DateTime))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@OBRPOSTOTNIH", SqlDbType.Bit))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@OBRFIKSNIH", SqlDbType.Bit))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@OBRKREDITNIH", SqlDbType.Bit))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@ZAKLJ", SqlDbType.Bit))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@SVRHAOBRACUNA", SqlDbType.NVarChar, 100))
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
            
        End If
        ' Indexes 0 to 15 follow the SET list order, and index 16 binds the key used in WHERE.
        commandDefault.SetParameter(0, rowOBRACUN.Item("VRSTAOBRACUNA"))
        commandDefault.SetParameter(1, rowOBRACUN.Item("MJESECOBRACUNA"))
        commandDefault.SetParameter(2, rowOBRACUN.Item("GODINAOBRACUNA"))
        commandDefault.SetParameter(3, rowOBRACUN.Item("MJESECISPLATE"))
        commandDefault.SetParameter(4, rowOBRACUN.Item("GODINAISPLATE"))
        commandDefault.SetParameterDateObject(5, rowOBRACUN.Item("DATUMISPLATE"))
        commandDefault.SetParameter(6, rowOBRACUN.Item("tjednifondsatiobracun"))
        commandDefault.SetParameter(7, rowOBRACUN.Item("MJESECNIFONDSATIOBRACUN"))
        commandDefault.SetParameter(8, rowOBRACUN.Item("OSNOVNIOO"))
        commandDefault.SetParameter(9, rowOBRACUN.Item("OBRACUNSKAOSNOVICA"))
        commandDefault.SetParameterDateObject(10, rowOBRACUN.Item("DATUMOBRACUNASTAZA"))
        commandDefault.SetParameter(11, rowOBRACUN.Item("OBRPOSTOTNIH"))
        commandDefault.SetParameter(12, rowOBRACUN.Item("OBRFIKSNIH"))
        commandDefault.SetParameter(13, rowOBRACUN.Item("OBRKREDITNIH"))
        commandDefault.SetParameter(14, rowOBRACUN.Item("ZAKLJ"))
        commandDefault.SetParameter(15, rowOBRACUN.Item("SVRHAOBRACUNA"))
        commandDefault.SetParameter(16, rowOBRACUN.Item("IDOBRACUN"))
        commandDefault.ExecuteStmt()
        OnOBRACUNUpdated(New OBRACUNEventArgs(rowOBRACUN, StatementType.Update)) 
        
        ProcessLevelObracun()
        EndLevelObracun()
    End Sub

#End Region
#Region "Delete Statements and System Delete Logic Block"
    ''' <summary>
    ''' Removes the row identified by rowOBRACUN's IDOBRACUN from the table and then from the
    ''' DataTable.
    ''' </summary>
    Private Sub Delete()
        
        ' Gx_mode is set before the concurrency check, so the check does not take its Insert
        ' shortcut and always compares the stored row.
        Gx_mode = StatementType.Delete
        
        CheckOptimisticConcurrencyObracun()
        
        ' ProcessNestedLevelObracun1 runs before the DELETE statement, so its work is done while
        ' the OBRACUN row still exists.
        ProcessNestedLevelObracun1()
        
        AfterConfirmObracun()
        
        Dim commandDefault As ReadWriteCommand = _
            connDefault.GetCommand("DELETE FROM [OBRACUN]  WHERE [IDOBRACUN] = @IDOBRACUN", False)
        If commandDefault.IDbCommand.Parameters.Count = 0 Then
            commandDefault.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
            
        End If
        commandDefault.ErrorMask = ErrorMask.DupKey
        commandDefault.SetParameter(0, rowOBRACUN.Item("IDOBRACUN"))
        commandDefault.ExecuteStmt()
        OnOBRACUNUpdated(New OBRACUNEventArgs(rowOBRACUN, StatementType.Delete))
        ' The event above is raised before DataRow.Delete, so handlers can still read the row's
        ' values. After Delete, the row is marked deleted in its table, or dropped if it was only
        ' ever added there.
        rowOBRACUN.Delete()
        
        ' EndLevelObracun runs with Gx_mode set to Delete, whatever the earlier calls left in it.
        ' The value held before is put back afterwards.
        sMode79 = Gx_mode
        Gx_mode = StatementType.Delete
        EndLevelObracun()
        Gx_mode = sMode79
    End Sub

#End Region
End Class
