''' <summary>
''' Reads supplier invoice rows joined with document, invoice type and partner. Each Open method
''' releases, then replaces the data store, connection, command and reader held in the fields, and
''' Dispose releases whichever set was stored last.
''' </summary>
Public Class URADataReader
    Implements IDisposable

    ''' <summary>
    ''' Guards Dispose so one set of store, connection and reader is released once. Dispose sets it
    ''' to True and init_reader sets it back to False. For example, after Open, Close, Dispose, the
    ''' second call finds True and does nothing; a later Open resets it.
    ''' </summary>
    Private m_Disposed As Boolean

    ''' <summary>
    ''' A new store is built by each Open and disposed through Cleanup. The field is not cleared
    ''' afterwards, so it still refers to the disposed store until the next Open replaces it.
    ''' </summary>
    Private dsDefault As Vallevan.Data.DataStore

    ''' <summary>
    ''' Obtained from dsDefault on each Open. Dispose closes it even when the caller has already
    ''' closed the reader.
    ''' </summary>
    Private connDefault As Vallevan.Data.ReadWriteConnection

    Private cmURASelect6 As Vallevan.Data.ReadWriteCommand

    ''' <summary>
    ''' The same reader object is handed to the caller. Because the next Open, Close or Dispose
    ''' closes it, a caller must finish reading before reusing this instance.
    ''' </summary>
    Private URASelect6 As System.Data.IDataReader

#Region "Open Rutine"
    ''' <summary>
    ''' Dispose has to run before the new store is assigned, because its Cleanup disposes whatever
    ''' dsDefault holds; in the other order the fresh store would be disposed. On the first call
    ''' every field is Nothing, and the null checks in Dispose and Cleanup let it pass without
    ''' error.
    ''' </summary>
    Private Sub init_reader()
        Dispose()
        Initialize()
        dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler, NorveLio.Configuration.ConnectionString)
        m_Disposed = False
    End Sub

    ''' <summary>
    ''' Returns every URA row with no filter. The LEFT JOINs keep rows that have no matching
    ''' DOKUMENT, TIPURA or PARTNER row; in that case NAZIVTIPURA, NAZIVPARTNER and IDTIPDOKUMENTA
    ''' come back as DBNull. Every Open method returns the same 23 columns in the same order, so
    ''' callers can read by ordinal whichever method they used.
    ''' </summary>
    Public Function Open() As System.Data.IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmURASelect6 = connDefault.GetCommand("SELECT T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], " & _
        "T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10]" & _
        ", T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] FROM (" & _
        "(([URA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [TIPURA] T3 ON T3.[IDTIPURA] = T1.[IDTIPURA]) LEFT JOIN" & _
        " [PARTNER] T4 ON T4.[IDPARTNER] = T1.[IDPARTNER]) ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT] ", False)
        ' With CommandBehavior.CloseConnection, closing the returned reader also closes its
        ' connection, so a caller that only closes the reader still frees the connection.
        URASelect6 = cmURASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return URASelect6
    End Function

    ''' <summary>
    ''' Filters on all three sort keys at once. The result holds only rows whose IDURA, URAGODINA
    ''' and IDDOKUMENT all equal the arguments, and it may be empty.
    ''' </summary>
    Public Function OpenByIDURAURAGODINAIDDOKUMENT(ByVal iDURA As Integer, ByVal uRAGODINA As String, ByVal iDDOKUMENT As Integer) As System.Data.IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmURASelect6 = connDefault.GetCommand("SELECT T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], " & _
        "T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10]" & _
        ", T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] FROM (" & _
        "(([URA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [TIPURA] T3 ON T3.[IDTIPURA] = T1.[IDTIPURA]) LEFT JOIN" & _
        " [PARTNER] T4 ON T4.[IDPARTNER] = T1.[IDPARTNER]) WHERE T1.[IDURA] = @IDURA and T1.[URAGODINA] = @URAGODINA and T1.[IDDOKUMENT] = @IDDOKUMENT ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT] " _
        , False)
        ' Parameters are added only when the command carries none yet. The order they are added in
        ' becomes the positional index that SetParameter uses below.
        If cmURASelect6.IDbCommand.Parameters.Count = 0 Then
            cmURASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDURA", SqlDbType.Int))
            cmURASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@URAGODINA", SqlDbType.NVarChar, 4))
            cmURASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOKUMENT", SqlDbType.Int))
        End If

        ' Values are bound by position, not by name: 0 is @IDURA, 1 is @URAGODINA, 2 is
        ' @IDDOKUMENT. Reordering either the Add calls or these calls would put the year string
        ' into an Int parameter.
        cmURASelect6.SetParameter(0, iDURA)
        cmURASelect6.SetParameter(1, uRAGODINA)
        cmURASelect6.SetParameter(2, iDDOKUMENT)

        URASelect6 = cmURASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return URASelect6
    End Function

    ''' <summary>
    ''' Returns every URA row linked to one document, sorted by IDURA, then URAGODINA.
    ''' </summary>
    Public Function OpenByIDDOKUMENT(ByVal iDDOKUMENT As Integer) As System.Data.IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmURASelect6 = connDefault.GetCommand("SELECT T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], " & _
        "T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10]" & _
        ", T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] FROM (" & _
        "(([URA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [TIPURA] T3 ON T3.[IDTIPURA] = T1.[IDTIPURA]) LEFT JOIN" & _
        " [PARTNER] T4 ON T4.[IDPARTNER] = T1.[IDPARTNER]) WHERE T1.[IDDOKUMENT] = @IDDOKUMENT ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT] " _
        , False)
        ' Only one parameter exists here, so index 0 in SetParameter must refer to @IDDOKUMENT.
        If cmURASelect6.IDbCommand.Parameters.Count = 0 Then
            cmURASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOKUMENT", SqlDbType.Int))
        End If

        cmURASelect6.SetParameter(0, iDDOKUMENT)

        URASelect6 = cmURASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return URASelect6
    End Function

    ''' <summary>
    ''' Returns all rows of one invoice type. Rows whose IDTIPURA has no TIPURA match are still
    ''' returned when IDTIPURA equals the argument, with NAZIVTIPURA null.
    ''' </summary>
    Public Function OpenByIDTIPURA(ByVal iDTIPURA As Integer) As System.Data.IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmURASelect6 = connDefault.GetCommand("SELECT T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], " & _
        "T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10]" & _
        ", T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] FROM (" & _
        "(([URA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [TIPURA] T3 ON T3.[IDTIPURA] = T1.[IDTIPURA]) LEFT JOIN" & _
        " [PARTNER] T4 ON T4.[IDPARTNER] = T1.[IDPARTNER]) WHERE T1.[IDTIPURA] = @IDTIPURA ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT] " _
        , False)
        If cmURASelect6.IDbCommand.Parameters.Count = 0 Then
            cmURASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPURA", SqlDbType.Int))
        End If

        cmURASelect6.SetParameter(0, iDTIPURA)

        URASelect6 = cmURASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return URASelect6
    End Function

    ''' <summary>
    ''' Returns all rows of one partner. As with the other filters, an empty result is a reader with
    ''' no rows, not Nothing.
    ''' </summary>
    Public Function OpenByIDPARTNER(ByVal iDPARTNER As Integer) As System.Data.IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmURASelect6 = connDefault.GetCommand("SELECT T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], " & _
        "T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10]" & _
        ", T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] FROM (" & _
        "(([URA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [TIPURA] T3 ON T3.[IDTIPURA] = T1.[IDTIPURA]) LEFT JOIN" & _
        " [PARTNER] T4 ON T4.[IDPARTNER] = T1.[IDPARTNER]) WHERE T1.[IDPARTNER] = @IDPARTNER ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT] " _
        , False)
        If cmURASelect6.IDbCommand.Parameters.Count = 0 Then
            cmURASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPARTNER", SqlDbType.Int))
        End If

        cmURASelect6.SetParameter(0, iDPARTNER)

        URASelect6 = cmURASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return URASelect6
    End Function

    ''' <summary>
    ''' Filters on IDURA alone, so rows from different years or documents that share the number all
    ''' come back together. The ORDER BY groups them by year, then by document.
    ''' </summary>
    Public Function OpenByIDURA(ByVal iDURA As Integer) As System.Data.IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmURASelect6 = connDefault.GetCommand("SELECT T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], " & _
        "T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10]" & _
        ", T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] FROM (" & _
        "(([URA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [TIPURA] T3 ON T3.[IDTIPURA] = T1.[IDTIPURA]) LEFT JOIN" & _
        " [PARTNER] T4 ON T4.[IDPARTNER] = T1.[IDPARTNER]) WHERE T1.[IDURA] = @IDURA ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT] " _
        , False)
        If cmURASelect6.IDbCommand.Parameters.Count = 0 Then
            cmURASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDURA", SqlDbType.Int))
        End If

        cmURASelect6.SetParameter(0, iDURA)

        URASelect6 = cmURASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return URASelect6
    End Function
    ''' <summary>
    ''' Filters on number and year but not on document, so one call can return several documents for
    ''' the same invoice.
    ''' </summary>
    Public Function OpenByIDURAURAGODINA(ByVal iDURA As Integer, ByVal uRAGODINA As String) As System.Data.IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmURASelect6 = connDefault.GetCommand("SELECT T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], " & _
        "T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10]" & _
        ", T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] FROM (" & _
        "(([URA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [TIPURA] T3 ON T3.[IDTIPURA] = T1.[IDTIPURA]) LEFT JOIN" & _
        " [PARTNER] T4 ON T4.[IDPARTNER] = T1.[IDPARTNER]) WHERE T1.[IDURA] = @IDURA and T1.[URAGODINA] = @URAGODINA ORDER BY T1.[IDURA], " & _
        "T1.[URAGODINA], T1.[IDDOKUMENT] ", False)
        ' The two parameters must be added in this order so that SetParameter indexes 0 and 1
        ' match @IDURA and @URAGODINA.
        If cmURASelect6.IDbCommand.Parameters.Count = 0 Then
            cmURASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDURA", SqlDbType.Int))
            cmURASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@URAGODINA", SqlDbType.NVarChar, 4))
        End If

        cmURASelect6.SetParameter(0, iDURA)
        cmURASelect6.SetParameter(1, uRAGODINA)

        URASelect6 = cmURASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return URASelect6
    End Function
#End Region

#Region "IDisposable Support"
    ''' <summary>
    ''' The flag is set before any release step, so a second call, or one that follows an exception
    ''' here, does nothing.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Not m_Disposed Then
            m_Disposed = True
            ' The nested Try/Finally blocks make sure the connection is closed and Cleanup runs
            ' even if closing the reader throws. Closing the connection again after a
            ' CloseConnection reader has closed it is harmless for ADO.NET connections.
            Try
                If URASelect6 IsNot Nothing Then URASelect6.Close()
            Finally
                Try
                    If connDefault IsNot Nothing Then connDefault.Close()
                Finally
                    Cleanup()
                End Try
            End Try
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Has the same effect as Dispose. The instance stays usable afterwards, because the next Open
    ''' builds a new set.
    ''' </summary>
    Sub Close()
        Dispose()
    End Sub

    ''' <summary>
    ''' Disposes only the data store; the connection and reader have already been closed in Dispose.
    ''' </summary>
    Protected Sub Cleanup()
        If dsDefault IsNot Nothing Then dsDefault.Dispose()
    End Sub

    ''' <summary>
    ''' Re-arms the Dispose guard so that the set init_reader creates next will be released.
    ''' </summary>
    Private Sub Initialize()
        m_Disposed = False
    End Sub

End Class
