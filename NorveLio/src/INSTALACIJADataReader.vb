' Opens forward-only readers over INSTALACIJA rows, each joined to the DJELATNIK name, PARTNER
' name and PROIZVOD name, with optional filters on the three foreign-key columns. Every Open
' method runs the same sequence: init_reader tears down whatever the instance opened before and
' builds a fresh DataStore, then a connection and command are obtained, any parameters are bound,
' and the reader is returned to the caller. The instance holds at most one live reader, connection
' and store at a time, so a later Open call closes the reader handed out earlier. Callers must
' call Close or Dispose when finished so the store is released.
Imports VGHelper

''' <summary>
''' A single instance can be reused for many queries, but not for two readers at once; keep each
''' returned reader only until the next Open call on the same object.
''' </summary>
Public Class INSTALACIJADataReader
    Implements IDisposable
	''' <summary>
	''' Keeps Dispose from closing the same objects twice; init_reader sets it back to False once a
	''' new store exists.
	''' </summary>
	Private m_Disposed As Boolean
    ''' <summary>
    ''' Created anew on every Open call and disposed through Cleanup, never shared between calls.
    ''' </summary>
    Private dsDefault As Vallevan.Data.DataStore
    Private connDefault As Vallevan.Data.ReadWriteConnection
	Private cmINSTALACIJASelect6 As Vallevan.Data.ReadWriteCommand
	''' <summary>
	''' The reader most recently returned to the caller; Dispose closes it, which also ends any
	''' reading the caller is still doing.
	''' </summary>
	Private INSTALACIJASelect6 As IDataReader

    ''' <summary>
    ''' No database work happens here; the store and connection are created lazily by the first Open
    ''' call.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Must run before a query is built, because the fields it resets are overwritten right after.
    ''' On the first call Dispose finds every field Nothing and only flips the flag; on later calls
    ''' it closes the previous reader and connection and disposes the previous store.
    ''' </summary>
    Private Sub init_reader()
    Dispose()
    ' Dispose has just set the flag to True, so it is reset here before the new store is created.
    Call Initialize()
    dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler, Configuration.ConnectionString)
    m_Disposed = False
    End Sub

    ''' <summary>
    ''' Returns every INSTALACIJA row, unfiltered.
    ''' </summary>
    Public Function Open() As IDataReader
        Call init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        ' LEFT JOINs keep installation rows whose employee, partner or product id has no match;
        ' for those rows the joined name column is null. Rows are sorted by employee id, then
        ' partner id, then product id.
        cmINSTALACIJASelect6 = connDefault.GetCommand("SELECT T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 LEFT JOIN [DJELATNIK] T2 ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) LEFT JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) LEFT JOIN [PROIZVOD] T4 ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD] ", False)
		' CloseConnection ties the connection's lifetime to the reader, so a caller that only
		' closes the returned reader still closes the connection, although the store stays open
		' until Dispose.
		INSTALACIJASelect6 = cmINSTALACIJASelect6.ExecuteReader(CommandBehavior.CloseConnection)
	   Open = INSTALACIJASelect6
	End Function

	''' <summary>
	''' Filters on all three key columns, so it returns at most the rows matching that exact
	''' employee, partner and product combination, which is usually one, or none if no row matches.
	''' </summary>
	Public Function OpenByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERPROIZVODZADUZENJEIDPROIZVOD(ByVal tKODOBIVAPAUSALIDDJELATNIK As Integer, ByVal pARTNERZADUZENJEIDPARTNER As Integer, ByVal pROIZVODZADUZENJEIDPROIZVOD As Integer) As IDataReader
        Call init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmINSTALACIJASelect6 = connDefault.GetCommand("SELECT T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 LEFT JOIN [DJELATNIK] T2 ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) LEFT JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) LEFT JOIN [PROIZVOD] T4 ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[TKODOBIVAPAUSALIDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK and T1.[PARTNERZADUZENJEIDPARTNER] = @PARTNERZADUZENJEIDPARTNER and T1.[PROIZVODZADUZENJEIDPROIZVOD] = @PROIZVODZADUZENJEIDPROIZVOD ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD] ", False)
        ' Parameters are added only when the command carries none, so a command that already has
        ' them does not receive duplicate names.
        If cmINSTALACIJASelect6.IDbCommand.Parameters.Count = 0 Then
			cmINSTALACIJASelect6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@TKODOBIVAPAUSALIDDJELATNIK", SqlDbType.Int))
			cmINSTALACIJASelect6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PARTNERZADUZENJEIDPARTNER", SqlDbType.Int))
			cmINSTALACIJASelect6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PROIZVODZADUZENJEIDPROIZVOD", SqlDbType.Int))
		End If
		' The indexes here follow the order in which the parameters were added above: 0 is the
		' employee, 1 the partner, 2 the product.
		cmINSTALACIJASelect6.SetParameter(0, tKODOBIVAPAUSALIDDJELATNIK)
		cmINSTALACIJASelect6.SetParameter(1, pARTNERZADUZENJEIDPARTNER)
		cmINSTALACIJASelect6.SetParameter(2, pROIZVODZADUZENJEIDPROIZVOD)
		INSTALACIJASelect6 = cmINSTALACIJASelect6.ExecuteReader(CommandBehavior.CloseConnection)
		OpenByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERPROIZVODZADUZENJEIDPROIZVOD = INSTALACIJASelect6
	End Function

	''' <summary>
	''' Returns the rows for one partner, ordered by employee and then product, since the partner
	''' column is constant within the result.
	''' </summary>
	Public Function OpenByPARTNERZADUZENJEIDPARTNER(ByVal pARTNERZADUZENJEIDPARTNER As Integer) As IDataReader
        Call init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmINSTALACIJASelect6 = connDefault.GetCommand("SELECT T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 LEFT JOIN [DJELATNIK] T2 ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) LEFT JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) LEFT JOIN [PROIZVOD] T4 ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[PARTNERZADUZENJEIDPARTNER] = @PARTNERZADUZENJEIDPARTNER ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD] ", False)
        If cmINSTALACIJASelect6.IDbCommand.Parameters.Count = 0 Then
			cmINSTALACIJASelect6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PARTNERZADUZENJEIDPARTNER", SqlDbType.Int))
		End If
		cmINSTALACIJASelect6.SetParameter(0, pARTNERZADUZENJEIDPARTNER)
		INSTALACIJASelect6 = cmINSTALACIJASelect6.ExecuteReader(CommandBehavior.CloseConnection)
		OpenByPARTNERZADUZENJEIDPARTNER = INSTALACIJASelect6
	End Function

	''' <summary>
	''' Returns the rows for one product in employee-then-partner order; a product id with no rows
	''' gives an empty reader, not an error.
	''' </summary>
	Public Function OpenByPROIZVODZADUZENJEIDPROIZVOD(ByVal pROIZVODZADUZENJEIDPROIZVOD As Integer) As IDataReader
        Call init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmINSTALACIJASelect6 = connDefault.GetCommand("SELECT T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 LEFT JOIN [DJELATNIK] T2 ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) LEFT JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) LEFT JOIN [PROIZVOD] T4 ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[PROIZVODZADUZENJEIDPROIZVOD] = @PROIZVODZADUZENJEIDPROIZVOD ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD] ", False)
        If cmINSTALACIJASelect6.IDbCommand.Parameters.Count = 0 Then
			cmINSTALACIJASelect6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PROIZVODZADUZENJEIDPROIZVOD", SqlDbType.Int))
		End If
		cmINSTALACIJASelect6.SetParameter(0, pROIZVODZADUZENJEIDPROIZVOD)
		INSTALACIJASelect6 = cmINSTALACIJASelect6.ExecuteReader(CommandBehavior.CloseConnection)
		OpenByPROIZVODZADUZENJEIDPROIZVOD = INSTALACIJASelect6
	End Function

	''' <summary>
	''' Returns the rows for one employee, ordered by partner and then product.
	''' </summary>
	Public Function OpenByTKODOBIVAPAUSALIDDJELATNIK(ByVal tKODOBIVAPAUSALIDDJELATNIK As Integer) As IDataReader
        Call init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmINSTALACIJASelect6 = connDefault.GetCommand("SELECT T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 LEFT JOIN [DJELATNIK] T2 ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) LEFT JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) LEFT JOIN [PROIZVOD] T4 ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[TKODOBIVAPAUSALIDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD] ", False)
        If cmINSTALACIJASelect6.IDbCommand.Parameters.Count = 0 Then
			cmINSTALACIJASelect6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@TKODOBIVAPAUSALIDDJELATNIK", SqlDbType.Int))
		End If
		cmINSTALACIJASelect6.SetParameter(0, tKODOBIVAPAUSALIDDJELATNIK)
		INSTALACIJASelect6 = cmINSTALACIJASelect6.ExecuteReader(CommandBehavior.CloseConnection)
		OpenByTKODOBIVAPAUSALIDDJELATNIK = INSTALACIJASelect6
	End Function

	''' <summary>
	''' Same query with two filters; index 0 binds the employee and index 1 binds the partner, and
	''' the rows come back ordered by product.
	''' </summary>
	Public Function OpenByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER(ByVal tKODOBIVAPAUSALIDDJELATNIK As Integer, ByVal pARTNERZADUZENJEIDPARTNER As Integer) As IDataReader
        Call init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmINSTALACIJASelect6 = connDefault.GetCommand("SELECT T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 LEFT JOIN [DJELATNIK] T2 ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) LEFT JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) LEFT JOIN [PROIZVOD] T4 ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[TKODOBIVAPAUSALIDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK and T1.[PARTNERZADUZENJEIDPARTNER] = @PARTNERZADUZENJEIDPARTNER ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD] ", False)
        If cmINSTALACIJASelect6.IDbCommand.Parameters.Count = 0 Then
			cmINSTALACIJASelect6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@TKODOBIVAPAUSALIDDJELATNIK", SqlDbType.Int))
			cmINSTALACIJASelect6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PARTNERZADUZENJEIDPARTNER", SqlDbType.Int))
		End If
		cmINSTALACIJASelect6.SetParameter(0, tKODOBIVAPAUSALIDDJELATNIK)
		cmINSTALACIJASelect6.SetParameter(1, pARTNERZADUZENJEIDPARTNER)
		INSTALACIJASelect6 = cmINSTALACIJASelect6.ExecuteReader(CommandBehavior.CloseConnection)
		OpenByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER = INSTALACIJASelect6
	End Function

	   ''' <summary>
	   ''' Runs at most once per open cycle, because the flag is set before any close is attempted.
	   ''' If an earlier step throws, the nested Finally blocks still run the later steps.
	   ''' </summary>
	   Public Sub Dispose() Implements IDisposable.Dispose
       If Not m_Disposed Then
            m_Disposed = True
            Try
                ' Closing the reader first releases it before its connection is closed beneath it.
                If INSTALACIJASelect6 IsNot Nothing Then INSTALACIJASelect6.Close()
            Finally
                Try
                    If connDefault IsNot Nothing Then connDefault.Close()
                Finally
                    ' Cleanup dereferences the store without checking it, so the check for Nothing
                    ' stays here.
                    If dsDefault IsNot Nothing Then Call Cleanup()
                End Try
            End Try

        End If
		   End Sub

	   ''' <summary>
	   ''' Close and Dispose are interchangeable; both release the reader, the connection and the
	   ''' store.
	   ''' </summary>
	   Public Sub Close()
		   Dispose()
	   End Sub

    ''' <summary>
    ''' Assumes dsDefault is set; calling it directly before any Open would fail on Nothing.
    ''' </summary>
    Protected Sub Cleanup()
        dsDefault.Dispose()
    End Sub

    ''' <summary>
    ''' Only resets the disposed flag, so that the Dispose inside init_reader does not block the
    ''' next cleanup.
    ''' </summary>
    Private Sub Initialize()
        m_Disposed = False
        Return
    End Sub

End Class
