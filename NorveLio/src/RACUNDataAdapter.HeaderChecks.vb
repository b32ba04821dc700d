' Loads and checks the header of one RACUN record held in rowRACUN, filling lookup columns from
' the PARTNER and IRASPRANCA tables. GetByPrimaryKey reads the stored row by IDRACUN and
' RACUNGODINA, sets RcdFound60, and runs LoadRacun with Gx_mode switched to Select for the
' duration of that call. LoadRacun fills the lookup columns without complaint when a referenced
' row is missing. CheckExtendedTableRacun runs the same lookups but throws foreign-key exceptions
' in that case. CheckOptimisticConcurrencyRacun re-reads the stored row on connDefault and throws
' if it is locked or no longer matches the m__...Original values.
Imports System.Globalization
Imports System.Resources
Imports Vallevan.Data
Imports Vallevan.Utils

Partial Public Class RACUNDataAdapter
   Inherits MarshalByRefObject
   Implements IDataAdapter
   Implements IRACUNDataAdapter

   ''' <summary>
   ''' Fills the partner and IRASPRANCA columns of rowRACUN without validating them; if a partner or
   ''' IRASPRANCA row is not found, the matching columns keep whatever they held before.
   ''' </summary>
   Private Sub LoadRacun() 
      ' Runs before ukupaniznos and PDV are copied into the Previous fields, so those fields hold
      ' whatever values this call leaves in the row.
      Me.Getukupaniznos(Me.rowRACUN.IDRACUN, Me.rowRACUN.RACUNGODINA)
      Me.m__ukupaniznosPrevious = Me.rowRACUN.ukupaniznos
      Me.m__PDVPrevious = Me.rowRACUN.PDV
      Me.rowRACUN.ukupaniznos = Me.rowRACUN.ukupaniznos
      Me.rowRACUN.PDV = Me.rowRACUN.PDV
      Dim cmdBuffer1 As ReadOnlyCommand
      Dim rdrBuffer1 As IDataReader
      Dim cmdBuffer2 As ReadOnlyCommand
      Dim rdrBuffer2 As IDataReader
      Dim conn1 As ReadOnlyConnection

      ' The partner lookup gets its own read-only connection from dsDefault, and that connection
      ' is closed again once the reader is done with it.
      Dim conn_0 As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
      cmdBuffer2 = conn_0.GetCommand("SELECT [NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, [partnermjesto] AS PARTNERRACUNmjesto, [partnerulica] AS PARTNERRACUNulica, [MB] AS PARTNERRACUNMB, [partnerwww] AS PARTNERRACUNwww, [RacunPostom] AS PARTNERRACUNRacunPostom FROM [PARTNER] (NOLOCK) WHERE [IDPARTNER] = @PARTNERRACUNIDPARTNER ", False)
      ' The parameter is added only when the command has none, so a command that already carries
      ' one does not get a second, and SetParameter(0, ...) binds it by position.
      If (cmdBuffer2.IDbCommand.Parameters.Count = 0) Then
         cmdBuffer2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PARTNERRACUNIDPARTNER", System.Data.SqlDbType.Int))
      End If
      cmdBuffer2.SetParameter(0, Me.rowRACUN("PARTNERRACUNIDPARTNER"))
      rdrBuffer2 = cmdBuffer2.FetchData
      ' With no partner row, nothing is written and no error is raised here;
      ' CheckExtendedTableRacun is the variant that rejects a missing partner.
      If cmdBuffer2.HasMoreRows Then
         ' Reader ordinals 0 to 5 follow the SELECT list order, so reordering the query means
         ' renumbering these reads. The text columns are right-trimmed, and RacunPostom is read as
         ' a boolean.
         Me.rowRACUN("PARTNERRACUNNAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(rdrBuffer2, 0))
         Me.rowRACUN("PARTNERRACUNmjesto") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(rdrBuffer2, 1))
         Me.rowRACUN("PARTNERRACUNulica") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(rdrBuffer2, 2))
         Me.rowRACUN("PARTNERRACUNMB") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(rdrBuffer2, 3))
         Me.rowRACUN("PARTNERRACUNwww") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(rdrBuffer2, 4))
         Me.rowRACUN("PARTNERRACUNRacunPostom") = dsDefault.Db.GetBoolean(rdrBuffer2, 5)
      End If
      rdrBuffer2.Close()
      dsDefault.CloseConnection(conn_0)
      ' A null IDIRASPRANCA skips the query and resets every dependent column to an empty string
      ' or 0, so no values from a previous load remain. A non-null id with no matching row leaves
      ' them unchanged.
      If Not Me.rowRACUN.IsIDIRASPRANCANull Then

         conn1 = dsDefault.GetReadOnlyConnection
         cmdBuffer1 = conn1.GetCommand("SELECT [OPISIRASPRANCA], [IDORGJED], [IDMJESTOTROSKA], [IDTIPIRA], [IDKONTAPDVIDKONTO], [IDKONTAPOTRAZIVANJAIDKONTO], [IDKONTAPRIHODAIDKONTO], [STRANAPDVIDSTRANA], [STRANAPOTRAZIVANJEIDSTRANA], [STRANAPRIHODIDSTRANA] FROM [IRASPRANCA] (NOLOCK) WHERE [IDIRASPRANCA] = @IDIRASPRANCA ", False)
         If (cmdBuffer1.IDbCommand.Parameters.Count = 0) Then
            cmdBuffer1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDIRASPRANCA", System.Data.SqlDbType.Int))
         End If
         cmdBuffer1.SetParameter(0, Me.rowRACUN("IDIRASPRANCA"))
         rdrBuffer1 = cmdBuffer1.FetchData
         If cmdBuffer1.HasMoreRows Then
            ' Unlike the partner columns, these string values are stored without right-trimming.
            Me.rowRACUN("OPISIRASPRANCA") = dsDefault.Db.GetString(rdrBuffer1, 0)
            Me.rowRACUN("IDORGJED") = dsDefault.Db.GetInt32(rdrBuffer1, 1)
            Me.rowRACUN("IDMJESTOTROSKA") = dsDefault.Db.GetInt32(rdrBuffer1, 2)
            Me.rowRACUN("IDTIPIRA") = dsDefault.Db.GetInt32(rdrBuffer1, 3)
            Me.rowRACUN("IDKONTAPDVIDKONTO") = dsDefault.Db.GetString(rdrBuffer1, 4)
            Me.rowRACUN("IDKONTAPOTRAZIVANJAIDKONTO") = dsDefault.Db.GetString(rdrBuffer1, 5)
            Me.rowRACUN("IDKONTAPRIHODAIDKONTO") = dsDefault.Db.GetString(rdrBuffer1, 6)
            Me.rowRACUN("STRANAPDVIDSTRANA") = dsDefault.Db.GetInt32(rdrBuffer1, 7)
            Me.rowRACUN("STRANAPOTRAZIVANJEIDSTRANA") = dsDefault.Db.GetInt32(rdrBuffer1, 8)
            Me.rowRACUN("STRANAPRIHODIDSTRANA") = dsDefault.Db.GetInt32(rdrBuffer1, 9)
         End If
         rdrBuffer1.Close()
         dsDefault.CloseConnection(conn1)
      Else
         Me.rowRACUN("OPISIRASPRANCA") = ""
         Me.rowRACUN("IDORGJED") = 0
         Me.rowRACUN("IDMJESTOTROSKA") = 0
         Me.rowRACUN("IDTIPIRA") = 0
         Me.rowRACUN("IDKONTAPDVIDKONTO") = ""
         Me.rowRACUN("IDKONTAPOTRAZIVANJAIDKONTO") = ""
         Me.rowRACUN("IDKONTAPRIHODAIDKONTO") = ""
         Me.rowRACUN("STRANAPDVIDSTRANA") = 0
         Me.rowRACUN("STRANAPOTRAZIVANJEIDSTRANA") = 0
         Me.rowRACUN("STRANAPRIHODIDSTRANA") = 0
      End If
   End Sub

   
   ''' <summary>
   ''' Performs only the totals step that LoadRacun and CheckExtendedTableRacun also start with,
   ''' with no lookup queries.
   ''' </summary>
   Private Sub OnLoadActionsRacun() 
      Me.Getukupaniznos(Me.rowRACUN.IDRACUN, Me.rowRACUN.RACUNGODINA)
      Me.m__ukupaniznosPrevious = Me.rowRACUN.ukupaniznos
      Me.m__PDVPrevious = Me.rowRACUN.PDV
      Me.rowRACUN.ukupaniznos = Me.rowRACUN.ukupaniznos
      Me.rowRACUN.PDV = Me.rowRACUN.PDV
   End Sub

   ''' <summary>
   ''' Performs the same lookups as LoadRacun but treats them as foreign-key checks. A missing
   ''' partner always throws. A missing IRASPRANCA row throws only when its id is non-zero.
   ''' </summary>
   Private Sub CheckExtendedTableRacun() 
      Me.Getukupaniznos(Me.rowRACUN.IDRACUN, Me.rowRACUN.RACUNGODINA)
      Me.m__ukupaniznosPrevious = Me.rowRACUN.ukupaniznos
      Me.m__PDVPrevious = Me.rowRACUN.PDV
      Me.rowRACUN.ukupaniznos = Me.rowRACUN.ukupaniznos
      Me.rowRACUN.PDV = Me.rowRACUN.PDV
      Dim cmdBuffer3 As ReadOnlyCommand
      Dim rdrBuffer3 As IDataReader
      Dim cmdBuffer4 As ReadOnlyCommand
      Dim rdrBuffer4 As IDataReader
      Dim conn3 As ReadOnlyConnection

      Dim conn_2 As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
      cmdBuffer4 = conn_2.GetCommand("SELECT [NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, [partnermjesto] AS PARTNERRACUNmjesto, [partnerulica] AS PARTNERRACUNulica, [MB] AS PARTNERRACUNMB, [partnerwww] AS PARTNERRACUNwww, [RacunPostom] AS PARTNERRACUNRacunPostom FROM [PARTNER] (NOLOCK) WHERE [IDPARTNER] = @PARTNERRACUNIDPARTNER ", False)
      If (cmdBuffer4.IDbCommand.Parameters.Count = 0) Then
         cmdBuffer4.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PARTNERRACUNIDPARTNER", System.Data.SqlDbType.Int))
      End If
      cmdBuffer4.SetParameter(0, Me.rowRACUN("PARTNERRACUNIDPARTNER"))
      rdrBuffer4 = cmdBuffer4.FetchData
      ' The reader and connection are closed before throwing, so the error path does not leave the
      ' connection open.
      If (Not cmdBuffer4.HasMoreRows) Then
         rdrBuffer4.Close()
         dsDefault.CloseConnection(conn_2)
         ' The message comes from the "inex" resource, formatted with the table name under the
         ' invariant culture.
         Throw New PARTNERForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, Me.resourceManager.GetString("inex"), New Object() {"PARTNER"}))
      End If
      Me.rowRACUN("PARTNERRACUNNAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(rdrBuffer4, 0))
      Me.rowRACUN("PARTNERRACUNmjesto") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(rdrBuffer4, 1))
      Me.rowRACUN("PARTNERRACUNulica") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(rdrBuffer4, 2))
      Me.rowRACUN("PARTNERRACUNMB") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(rdrBuffer4, 3))
      Me.rowRACUN("PARTNERRACUNwww") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(rdrBuffer4, 4))
      Me.rowRACUN("PARTNERRACUNRacunPostom") = dsDefault.Db.GetBoolean(rdrBuffer4, 5)
      rdrBuffer4.Close()
      dsDefault.CloseConnection(conn_2)
      If Not Me.rowRACUN.IsIDIRASPRANCANull Then

         conn3 = dsDefault.GetReadOnlyConnection
         cmdBuffer3 = conn3.GetCommand("SELECT [OPISIRASPRANCA], [IDORGJED], [IDMJESTOTROSKA], [IDTIPIRA], [IDKONTAPDVIDKONTO], [IDKONTAPOTRAZIVANJAIDKONTO], [IDKONTAPRIHODAIDKONTO], [STRANAPDVIDSTRANA], [STRANAPOTRAZIVANJEIDSTRANA], [STRANAPRIHODIDSTRANA] FROM [IRASPRANCA] (NOLOCK) WHERE [IDIRASPRANCA] = @IDIRASPRANCA ", False)
         If (cmdBuffer3.IDbCommand.Parameters.Count = 0) Then
            cmdBuffer3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDIRASPRANCA", System.Data.SqlDbType.Int))
         End If
         cmdBuffer3.SetParameter(0, Me.rowRACUN("IDIRASPRANCA"))
         rdrBuffer3 = cmdBuffer3.FetchData
         ' Example: with IDIRASPRANCA = 5 and no row found, the check throws
         ' IRASPRANCAForeignKeyNotFoundException. With IDIRASPRANCA = 0 and no row found, nothing
         ' is thrown, and the fill below is skipped.
         If ((Not cmdBuffer3.HasMoreRows) AndAlso (Not (0 = Me.rowRACUN.IDIRASPRANCA))) Then
            rdrBuffer3.Close()
            dsDefault.CloseConnection(conn3)
            Throw New IRASPRANCAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, Me.resourceManager.GetString("inex"), New Object() {"IRASPRANCA"}))
         End If
         ' HasMoreRows is tested again because the id-0 case can get here without a row, and
         ' reading column values then would fail.
         If cmdBuffer3.HasMoreRows Then
            Me.rowRACUN("OPISIRASPRANCA") = dsDefault.Db.GetString(rdrBuffer3, 0)
            Me.rowRACUN("IDORGJED") = dsDefault.Db.GetInt32(rdrBuffer3, 1)
            Me.rowRACUN("IDMJESTOTROSKA") = dsDefault.Db.GetInt32(rdrBuffer3, 2)
            Me.rowRACUN("IDTIPIRA") = dsDefault.Db.GetInt32(rdrBuffer3, 3)
            Me.rowRACUN("IDKONTAPDVIDKONTO") = dsDefault.Db.GetString(rdrBuffer3, 4)
            Me.rowRACUN("IDKONTAPOTRAZIVANJAIDKONTO") = dsDefault.Db.GetString(rdrBuffer3, 5)
            Me.rowRACUN("IDKONTAPRIHODAIDKONTO") = dsDefault.Db.GetString(rdrBuffer3, 6)
            Me.rowRACUN("STRANAPDVIDSTRANA") = dsDefault.Db.GetInt32(rdrBuffer3, 7)
            Me.rowRACUN("STRANAPOTRAZIVANJEIDSTRANA") = dsDefault.Db.GetInt32(rdrBuffer3, 8)
            Me.rowRACUN("STRANAPRIHODIDSTRANA") = dsDefault.Db.GetInt32(rdrBuffer3, 9)
         End If
         rdrBuffer3.Close()
         dsDefault.CloseConnection(conn3)
      Else
         Me.rowRACUN("OPISIRASPRANCA") = ""
         Me.rowRACUN("IDORGJED") = 0
         Me.rowRACUN("IDMJESTOTROSKA") = 0
         Me.rowRACUN("IDTIPIRA") = 0
         Me.rowRACUN("IDKONTAPDVIDKONTO") = ""
         Me.rowRACUN("IDKONTAPOTRAZIVANJAIDKONTO") = ""
         Me.rowRACUN("IDKONTAPRIHODAIDKONTO") = ""
         Me.rowRACUN("STRANAPDVIDSTRANA") = 0
         Me.rowRACUN("STRANAPOTRAZIVANJEIDSTRANA") = 0
         Me.rowRACUN("STRANAPRIHODIDSTRANA") = 0
      End If
   End Sub

   ''' <summary>
   ''' Reads RACUN by its composite key (IDRACUN as Int, RACUNGODINA as NVarChar(4)). RcdFound60
   ''' becomes 1 or 0 so callers can tell whether the record exists. On a miss, rowRACUN is left
   ''' unchanged.
   ''' </summary>
   Private Sub GetByPrimaryKey() 
      Dim cmdBuffer5 As ReadOnlyCommand
      Dim rdrBuffer5 As IDataReader
      Dim conn5 As ReadOnlyConnection


      conn5 = dsDefault.GetReadOnlyConnection
      ' The PARTNERRACUNIDPARTNER alias matches the column name in rowRACUN. The NOLOCK hint means
      ' this read neither waits for nor takes shared locks.
      cmdBuffer5 = conn5.GetCommand("SELECT [IDRACUN], [RACUNGODINA], [DATUMRACUN], [VALUTARACUN], [ODDATUMA], [DODATUMA], [NAPOMENARACUN], [poziv], [MODEL], [osobamjestobroj], [slovima], [IDIRASPRANCA], [PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM [RACUN] (NOLOCK) WHERE [IDRACUN] = @IDRACUN AND [RACUNGODINA] = @RACUNGODINA ", False)
      If (cmdBuffer5.IDbCommand.Parameters.Count = 0) Then
         cmdBuffer5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRACUN", System.Data.SqlDbType.Int))
         cmdBuffer5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RACUNGODINA", System.Data.SqlDbType.NVarChar, 4))
      End If
      cmdBuffer5.SetParameter(0, Me.rowRACUN("IDRACUN"))
      cmdBuffer5.SetParameter(1, Me.rowRACUN("RACUNGODINA"))
      rdrBuffer5 = cmdBuffer5.FetchData
      If cmdBuffer5.HasMoreRows Then
         Me.RcdFound60 = 1
         Me.rowRACUN("IDRACUN") = dsDefault.Db.GetInt32(rdrBuffer5, 0)
         Me.rowRACUN("RACUNGODINA") = dsDefault.Db.GetString(rdrBuffer5, 1)
         Me.rowRACUN("DATUMRACUN") = dsDefault.Db.GetDateTime(rdrBuffer5, 2)
         Me.rowRACUN("VALUTARACUN") = dsDefault.Db.GetDateTime(rdrBuffer5, 3)
         Me.rowRACUN("ODDATUMA") = dsDefault.Db.GetDateTime(rdrBuffer5, 4)
         Me.rowRACUN("DODATUMA") = dsDefault.Db.GetDateTime(rdrBuffer5, 5)
         Me.rowRACUN("NAPOMENARACUN") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(rdrBuffer5, 6))
         Me.rowRACUN("poziv") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(rdrBuffer5, 7))
         Me.rowRACUN("MODEL") = dsDefault.Db.GetString(rdrBuffer5, 8)
         Me.rowRACUN("osobamjestobroj") = dsDefault.Db.GetString(rdrBuffer5, 9)
         Me.rowRACUN("slovima") = dsDefault.Db.GetString(rdrBuffer5, 10)
         Me.rowRACUN("IDIRASPRANCA") = dsDefault.Db.GetInt32(rdrBuffer5, 11)
         Me.rowRACUN("PARTNERRACUNIDPARTNER") = dsDefault.Db.GetInt32(rdrBuffer5, 12)
         ' Gx_mode is saved in sMode60, set to Select while LoadRacun runs, and then put back, so
         ' the caller's mode is the same after a successful load.
         Me.sMode60 = Me.Gx_mode
         Me.Gx_mode = System.Data.StatementType.Select
         Me.LoadRacun()
         Me.Gx_mode = Me.sMode60
      Else
         Me.RcdFound60 = 0
      End If
      ' The outer reader stays open during LoadRacun, which opens and closes its own connections
      ' for the lookups. Only after that are reader and connection closed.
      rdrBuffer5.Close()
      dsDefault.CloseConnection(conn5)
   End Sub

   ''' <summary>
   ''' Skipped for Insert because no stored row exists yet. It runs on the shared connDefault and
   ''' does not close it. The UPDLOCK hint takes an update lock on the row it reads.
   ''' </summary>
   Private Sub CheckOptimisticConcurrencyRacun() 
      Dim cmdBuffer6 As ReadWriteCommand
      Dim rdrBuffer6 As IDataReader
      If (Not (Me.Gx_mode = System.Data.StatementType.Insert)) Then

         cmdBuffer6 = connDefault.GetCommand("SELECT [IDRACUN], [RACUNGODINA], [DATUMRACUN], [VALUTARACUN], [ODDATUMA], [DODATUMA], [NAPOMENARACUN], [poziv], [MODEL], [osobamjestobroj], [slovima], [IDIRASPRANCA], [PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM [RACUN] (UPDLOCK) WHERE [IDRACUN] = @IDRACUN AND [RACUNGODINA] = @RACUNGODINA ", False)
         If (cmdBuffer6.IDbCommand.Parameters.Count = 0) Then
            cmdBuffer6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRACUN", System.Data.SqlDbType.Int))
            cmdBuffer6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RACUNGODINA", System.Data.SqlDbType.NVarChar, 4))
         End If
         cmdBuffer6.SetParameter(0, Me.rowRACUN("IDRACUN"))
         cmdBuffer6.SetParameter(1, Me.rowRACUN("RACUNGODINA"))
         rdrBuffer6 = cmdBuffer6.FetchData
         ' A locked row raises RACUNDataLockedException with the "lock" resource message. Only the
         ' reader is closed, because connDefault belongs to the caller.
         If cmdBuffer6.Locked Then
            rdrBuffer6.Close()
            Throw New RACUNDataLockedException(String.Format(CultureInfo.InvariantCulture, Me.resourceManager.GetString("lock"), New Object() {"RACUN"}))
         End If
         ' _Condition collects whether any compared column differs. A row that has vanished counts
         ' as changed.
         Me._Condition = False
         If cmdBuffer6.HasMoreRows Then
            ' Columns 0 and 1 are the key used in the WHERE clause and are not compared. The
            ' remark is right-trimmed before comparison, just as GetByPrimaryKey trims it on load,
            ' so trailing padding does not count as a change.
            If ((((Not DateTimeUtil.ObjectDateEquals(Me.m__DATUMRACUNOriginal, dsDefault.Db.GetDateTime(rdrBuffer6, 2)) OrElse Not DateTimeUtil.ObjectDateEquals(Me.m__VALUTARACUNOriginal, dsDefault.Db.GetDateTime(rdrBuffer6, 3))) OrElse Not DateTimeUtil.ObjectDateEquals(Me.m__ODDATUMAOriginal, dsDefault.Db.GetDateTime(rdrBuffer6, 4))) OrElse Not DateTimeUtil.ObjectDateEquals(Me.m__DODATUMAOriginal, dsDefault.Db.GetDateTime(rdrBuffer6, 5))) OrElse Not StringUtil.ObjectStringEquals(Me.m__NAPOMENARACUNOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(rdrBuffer6, 6)))) Then
               Me._Condition = True
            End If
         Else
            Me._Condition = True
         End If
         If Not Me._Condition Then
            ' This second group is checked only when the first found no difference, so the
            ' remaining reads happen only while a row is known to be present.
            If ((((Not StringUtil.ObjectStringEquals(Me.m__pozivOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(rdrBuffer6, 7))) OrElse Not StringUtil.ObjectStringEquals(Me.m__MODELOriginal, dsDefault.Db.GetString(rdrBuffer6, 8))) OrElse Not StringUtil.ObjectStringEquals(Me.m__osobamjestobrojOriginal, dsDefault.Db.GetString(rdrBuffer6, 9))) OrElse Not StringUtil.ObjectStringEquals(Me.m__slovimaOriginal, dsDefault.Db.GetString(rdrBuffer6, 10))) OrElse Not Me.m__IDIRASPRANCAOriginal.Equals(dsDefault.Db.GetInt32(rdrBuffer6, 11))) Then
               Me._Condition = True
            End If
         End If
         ' When no row was found, _Condition is already True, and OrElse stops before column 12 is
         ' read from the empty reader. Any difference raises RACUNDataChangedException with the
         ' "waschg" message.
         If (Me._Condition OrElse Not Me.m__PARTNERRACUNIDPARTNEROriginal.Equals(dsDefault.Db.GetInt32(rdrBuffer6, 12))) Then
            rdrBuffer6.Close()
            Throw New RACUNDataChangedException(String.Format(CultureInfo.InvariantCulture, Me.resourceManager.GetString("waschg"), New Object() {"RACUN"}))
         End If
         ' On the success path only the reader is closed; connDefault stays open for the
         ' statements that follow.
         rdrBuffer6.Close()
      End If
   End Sub
End Class
