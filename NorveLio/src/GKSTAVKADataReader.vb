' Opens forward-only readers over the rows of the GKSTAVKA table, each row joined by LEFT JOIN to
' DOKUMENT, MJESTOTROSKA, ORGJED, PARTNER, KONTO and, through KONTO, to AKTIVNOST, and always
' ordered by IDGKSTAVKA. Every Open method runs the same steps in the same order. init_reader
' releases whatever the previous call left open and builds a fresh DataStore from
' Configuration.ConnectionString. A connection and a command are then obtained, any filter values
' are bound by position, and the reader is executed with CommandBehavior.CloseConnection and
' returned. The instance holds one reader, connection and store at a time, so a second Open on the
' same object closes the reader the first one returned.
Option Strict Off
Option Explicit On
Imports System
Imports System.Data.SqlClient
Imports Vallevan.Utils.StringUtil

''' <summary>
''' Each instance owns the resources of its most recent Open call. Callers either close the returned
''' reader or call Dispose or Close here; Dispose also disposes the DataStore, which closing the
''' reader alone does not reach.
''' </summary>
Public Class GKSTAVKADataReader
    Implements IDisposable
    ''' <summary>
    ''' True once Dispose has run for the current set of resources. init_reader sets it back to
    ''' False after building new ones, so the next Dispose closes them instead of returning at its
    ''' guard.
    ''' </summary>
    Private m_Disposed As Boolean
    ''' <summary>
    ''' Replaced on every Open call and disposed only by Cleanup, so each Open gets a store of its
    ''' own.
    ''' </summary>
    Private dsDefault As Vallevan.Data.DataStore
    ''' <summary>
    ''' Connection from the latest Open call. Dispose closes it when it is set, besides any closing
    ''' done through the reader.
    ''' </summary>
    Private connDefault As Vallevan.Data.ReadWriteConnection
    ''' <summary>
    ''' Command from the latest Open call. Every method reuses this one field, so only the newest
    ''' command stays reachable from the instance.
    ''' </summary>
    Private cmGKSTAVKASelect6 As Vallevan.Data.ReadWriteCommand
    ''' <summary>
    ''' The same object each Open method returns, kept here so that Dispose, or the next Open, can
    ''' close the reader the caller is still holding.
    ''' </summary>
    Private GKSTAVKASelect6 As IDataReader
    ''' <summary>
    ''' Must run before any field is reassigned. Otherwise the previous reader, connection and store
    ''' would be overwritten while still open, and no later Dispose here could reach them.
    ''' </summary>
    Private Sub init_reader()
        ' On a fresh instance every field is Nothing and m_Disposed is False. This call then only
        ' sets the flag to True, every null check skips its close, and Cleanup finds no store to
        ' dispose.
        Dispose()
        Initialize()
        ' A new store per call, always built from the shared Configuration.ConnectionString, so
        ' each reader works against the same database.
        dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler(), Configuration.ConnectionString)
        ' Clearing the flag here ties the next Dispose to this new store and to the connection and
        ' reader about to be created.
        m_Disposed = False
    End Sub
    ''' <summary>
    ''' Unfiltered variant: returns every GKSTAVKA row, or an empty reader when the table has none.
    ''' </summary>
    Public Function Open() As IDataReader
        init_reader()
        ' Taken from the store just built by init_reader, so it is never a connection left over
        ' from an earlier call.
        connDefault = dsDefault.GetReadWriteConnection()
        ' Because the joins are LEFT JOINs, a GKSTAVKA row is kept even when a referenced row is
        ' missing, and the joined name columns then come back NULL. AKTIVNOST is joined through
        ' KONTO, so a row whose IDKONTO has no KONTO match also gets NULL for both NAZIVAKTIVNOST
        ' and IDAKTIVNOST. Every method repeats this 27-column select list in the same order, so a
        ' caller can read by ordinal: 0 is IDGKSTAVKA, 20 is GODINA and 26 is IDAKTIVNOST.
        cmGKSTAVKASelect6 = connDefault.GetCommand("SELECT T1.[IDGKSTAVKA], T1.[DATUMPRIJAVE], T2.[SKRACENIDOKUMENT], T1.[DATUMDOKUMENTA], T1.[BROJDOKUMENTA], T1.[BROJSTAVKE], T2.[NAZIVDOKUMENT], T3.[NAZIVMJESTOTROSKA], T4.[NAZIVORGJED], T6.[NAZIVKONTO], T7.[NAZIVAKTIVNOST], T1.[OPIS], T1.[duguje], T1.[POTRAZUJE], T5.[NAZIVPARTNER], T1.[ZATVORENIIZNOS], T1.[DATUMDVO], T1.[DATUMVALUTE], T1.[statusgk], T1.[ORIGINALNIDOKUMENT], T1.[GODINA], T1.[IDDOKUMENT], T1.[IDMJESTOTROSKA], T1.[IDORGJED], T1.[IDPARTNER], T1.[IDKONTO], T6.[IDAKTIVNOST] FROM (((((([GKSTAVKA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [MJESTOTROSKA] T3 ON T3.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) LEFT JOIN [ORGJED] T4 ON T4.[IDORGJED] = T1.[IDORGJED]) LEFT JOIN [PARTNER] T5 ON T5.[IDPARTNER] = T1.[IDPARTNER]) LEFT JOIN [KONTO] T6 ON T6.[IDKONTO] = T1.[IDKONTO]) LEFT JOIN [AKTIVNOST] T7 ON T7.[IDAKTIVNOST] = T6.[IDAKTIVNOST]) ORDER BY T1.[IDGKSTAVKA] ", False)
        ' CloseConnection asks that closing the reader also close its connection. A caller that
        ' only closes the reader thus frees the connection, although the DataStore stays
        ' undisposed until Dispose runs.
        GKSTAVKASelect6 = cmGKSTAVKASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        ' The caller receives the object stored in GKSTAVKASelect6, not a copy. A later Open or
        ' Dispose on this instance closes it under the caller.
        Return GKSTAVKASelect6
    End Function
    ''' <summary>
    ''' Returns the rows whose IDGKSTAVKA equals the argument, or an empty reader when none match.
    ''' The ORDER BY still applies when several rows share that value.
    ''' </summary>
    Public Function OpenByIDGKSTAVKA(ByVal iDGKSTAVKA As Integer) As IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmGKSTAVKASelect6 = connDefault.GetCommand("SELECT T1.[IDGKSTAVKA], T1.[DATUMPRIJAVE], T2.[SKRACENIDOKUMENT], T1.[DATUMDOKUMENTA], T1.[BROJDOKUMENTA], T1.[BROJSTAVKE], T2.[NAZIVDOKUMENT], T3.[NAZIVMJESTOTROSKA], T4.[NAZIVORGJED], T6.[NAZIVKONTO], T7.[NAZIVAKTIVNOST], T1.[OPIS], T1.[duguje], T1.[POTRAZUJE], T5.[NAZIVPARTNER], T1.[ZATVORENIIZNOS], T1.[DATUMDVO], T1.[DATUMVALUTE], T1.[statusgk], T1.[ORIGINALNIDOKUMENT], T1.[GODINA], T1.[IDDOKUMENT], T1.[IDMJESTOTROSKA], T1.[IDORGJED], T1.[IDPARTNER], T1.[IDKONTO], T6.[IDAKTIVNOST] FROM (((((([GKSTAVKA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [MJESTOTROSKA] T3 ON T3.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) LEFT JOIN [ORGJED] T4 ON T4.[IDORGJED] = T1.[IDORGJED]) LEFT JOIN [PARTNER] T5 ON T5.[IDPARTNER] = T1.[IDPARTNER]) LEFT JOIN [KONTO] T6 ON T6.[IDKONTO] = T1.[IDKONTO]) LEFT JOIN [AKTIVNOST] T7 ON T7.[IDAKTIVNOST] = T6.[IDAKTIVNOST]) WHERE T1.[IDGKSTAVKA] = @IDGKSTAVKA ORDER BY T1.[IDGKSTAVKA] ", False)
        ' Parameters are added only when the command has none, so a command that already carries
        ' parameters keeps them. SetParameter then addresses them by position, so the order of the
        ' Add calls fixes which index each value must use.
        If (cmGKSTAVKASelect6.IDbCommand.Parameters.Count = 0) Then
            cmGKSTAVKASelect6.IDbCommand.Parameters.Add(New SqlParameter("@IDGKSTAVKA", SqlDbType.Int))
        End If
        ' Index 0 is @IDGKSTAVKA, the only parameter added above.
        cmGKSTAVKASelect6.SetParameter(0, iDGKSTAVKA)
        GKSTAVKASelect6 = cmGKSTAVKASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return GKSTAVKASelect6
    End Function
    ''' <summary>
    ''' Filters on GODINA, which is compared as a string and not as a number.
    ''' </summary>
    Public Function OpenByGODINA(ByVal gODINA As String) As IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmGKSTAVKASelect6 = connDefault.GetCommand("SELECT T1.[IDGKSTAVKA], T1.[DATUMPRIJAVE], T2.[SKRACENIDOKUMENT], T1.[DATUMDOKUMENTA], T1.[BROJDOKUMENTA], T1.[BROJSTAVKE], T2.[NAZIVDOKUMENT], T3.[NAZIVMJESTOTROSKA], T4.[NAZIVORGJED], T6.[NAZIVKONTO], T7.[NAZIVAKTIVNOST], T1.[OPIS], T1.[duguje], T1.[POTRAZUJE], T5.[NAZIVPARTNER], T1.[ZATVORENIIZNOS], T1.[DATUMDVO], T1.[DATUMVALUTE], T1.[statusgk], T1.[ORIGINALNIDOKUMENT], T1.[GODINA], T1.[IDDOKUMENT], T1.[IDMJESTOTROSKA], T1.[IDORGJED], T1.[IDPARTNER], T1.[IDKONTO], T6.[IDAKTIVNOST] FROM (((((([GKSTAVKA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [MJESTOTROSKA] T3 ON T3.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) LEFT JOIN [ORGJED] T4 ON T4.[IDORGJED] = T1.[IDORGJED]) LEFT JOIN [PARTNER] T5 ON T5.[IDPARTNER] = T1.[IDPARTNER]) LEFT JOIN [KONTO] T6 ON T6.[IDKONTO] = T1.[IDKONTO]) LEFT JOIN [AKTIVNOST] T7 ON T7.[IDAKTIVNOST] = T6.[IDAKTIVNOST]) WHERE T1.[GODINA] = @GODINA ORDER BY T1.[IDGKSTAVKA] ", False)
        If (cmGKSTAVKASelect6.IDbCommand.Parameters.Count = 0) Then
            ' Declared NVarChar of size 4. With an explicit size, SqlClient sends at most four
            ' characters, so a longer argument is cut rather than rejected.
            cmGKSTAVKASelect6.IDbCommand.Parameters.Add(New SqlParameter("@GODINA", SqlDbType.NVarChar, 4))
        End If
        ' The string is bound as given, without the right-trim that OpenByIDKONTO applies to its
        ' key.
        cmGKSTAVKASelect6.SetParameter(0, gODINA)
        GKSTAVKASelect6 = cmGKSTAVKASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return GKSTAVKASelect6
    End Function
    ''' <summary>
    ''' Both conditions must hold. A row matching only GODINA or only IDDOKUMENT is left out.
    ''' </summary>
    Public Function OpenByGODINAIDDOKUMENT(ByVal gODINA As String, ByVal iDDOKUMENT As Integer) As IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmGKSTAVKASelect6 = connDefault.GetCommand("SELECT T1.[IDGKSTAVKA], T1.[DATUMPRIJAVE], T2.[SKRACENIDOKUMENT], T1.[DATUMDOKUMENTA], T1.[BROJDOKUMENTA], T1.[BROJSTAVKE], T2.[NAZIVDOKUMENT], T3.[NAZIVMJESTOTROSKA], T4.[NAZIVORGJED], T6.[NAZIVKONTO], T7.[NAZIVAKTIVNOST], T1.[OPIS], T1.[duguje], T1.[POTRAZUJE], T5.[NAZIVPARTNER], T1.[ZATVORENIIZNOS], T1.[DATUMDVO], T1.[DATUMVALUTE], T1.[statusgk], T1.[ORIGINALNIDOKUMENT], T1.[GODINA], T1.[IDDOKUMENT], T1.[IDMJESTOTROSKA], T1.[IDORGJED], T1.[IDPARTNER], T1.[IDKONTO], T6.[IDAKTIVNOST] FROM (((((([GKSTAVKA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [MJESTOTROSKA] T3 ON T3.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) LEFT JOIN [ORGJED] T4 ON T4.[IDORGJED] = T1.[IDORGJED]) LEFT JOIN [PARTNER] T5 ON T5.[IDPARTNER] = T1.[IDPARTNER]) LEFT JOIN [KONTO] T6 ON T6.[IDKONTO] = T1.[IDKONTO]) LEFT JOIN [AKTIVNOST] T7 ON T7.[IDAKTIVNOST] = T6.[IDAKTIVNOST]) WHERE T1.[GODINA] = @GODINA and T1.[IDDOKUMENT] = @IDDOKUMENT ORDER BY T1.[IDGKSTAVKA] ", False)
        If (cmGKSTAVKASelect6.IDbCommand.Parameters.Count = 0) Then
            ' The Add order is @GODINA then @IDDOKUMENT, which matches the argument order, so
            ' indexes 0 and 1 below line up with gODINA and iDDOKUMENT.
            cmGKSTAVKASelect6.IDbCommand.Parameters.Add(New SqlParameter("@GODINA", SqlDbType.NVarChar, 4))
            cmGKSTAVKASelect6.IDbCommand.Parameters.Add(New SqlParameter("@IDDOKUMENT", SqlDbType.Int))
        End If
        ' Position 0 is @GODINA and position 1 is @IDDOKUMENT, following the Add order just above.
        cmGKSTAVKASelect6.SetParameter(0, gODINA)
        cmGKSTAVKASelect6.SetParameter(1, iDDOKUMENT)
        GKSTAVKASelect6 = cmGKSTAVKASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return GKSTAVKASelect6
    End Function
    Public Function OpenByGODINAIDDOKUMENTBROJDOKUMENTA(ByVal gODINA As String, ByVal iDDOKUMENT As Integer, ByVal bROJDOKUMENTA As Integer) As IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmGKSTAVKASelect6 = connDefault.GetCommand("SELECT T1.[IDGKSTAVKA], T1.[DATUMPRIJAVE], T2.[SKRACENIDOKUMENT], T1.[DATUMDOKUMENTA], T1.[BROJDOKUMENTA], T1.[BROJSTAVKE], T2.[NAZIVDOKUMENT], T3.[NAZIVMJESTOTROSKA], T4.[NAZIVORGJED], T6.[NAZIVKONTO], T7.[NAZIVAKTIVNOST], T1.[OPIS], T1.[duguje], T1.[POTRAZUJE], T5.[NAZIVPARTNER], T1.[ZATVORENIIZNOS], T1.[DATUMDVO], T1.[DATUMVALUTE], T1.[statusgk], T1.[ORIGINALNIDOKUMENT], T1.[GODINA], T1.[IDDOKUMENT], T1.[IDMJESTOTROSKA], T1.[IDORGJED], T1.[IDPARTNER], T1.[IDKONTO], T6.[IDAKTIVNOST] FROM (((((([GKSTAVKA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [MJESTOTROSKA] T3 ON T3.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) LEFT JOIN [ORGJED] T4 ON T4.[IDORGJED] = T1.[IDORGJED]) LEFT JOIN [PARTNER] T5 ON T5.[IDPARTNER] = T1.[IDPARTNER]) LEFT JOIN [KONTO] T6 ON T6.[IDKONTO] = T1.[IDKONTO]) LEFT JOIN [AKTIVNOST] T7 ON T7.[IDAKTIVNOST] = T6.[IDAKTIVNOST]) WHERE T1.[BROJDOKUMENTA] = @BROJDOKUMENTA and T1.[GODINA] = @GODINA and T1.[IDDOKUMENT] = @IDDOKUMENT ORDER BY T1.[IDGKSTAVKA] ", False)
        If (cmGKSTAVKASelect6.IDbCommand.Parameters.Count = 0) Then
            ' Changing the order of these three Add calls without changing the SetParameter
            ' indexes would bind each value to the wrong placeholder.
            cmGKSTAVKASelect6.IDbCommand.Parameters.Add(New SqlParameter("@BROJDOKUMENTA", SqlDbType.Int))
            cmGKSTAVKASelect6.IDbCommand.Parameters.Add(New SqlParameter("@GODINA", SqlDbType.NVarChar, 4))
            cmGKSTAVKASelect6.IDbCommand.Parameters.Add(New SqlParameter("@IDDOKUMENT", SqlDbType.Int))
        End If
        ' Worked case: with iDDOKUMENT 7 and bROJDOKUMENTA 12, index 0 gets 12, index 1 gets
        ' gODINA, and index 2 gets 7.
        cmGKSTAVKASelect6.SetParameter(0, bROJDOKUMENTA)
        cmGKSTAVKASelect6.SetParameter(1, gODINA)
        cmGKSTAVKASelect6.SetParameter(2, iDDOKUMENT)
        GKSTAVKASelect6 = cmGKSTAVKASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return GKSTAVKASelect6
    End Function
    ''' <summary>
    ''' Matches on BROJSTAVKE alone, so rows from different documents and values of GODINA can come
    ''' back together, ordered by IDGKSTAVKA.
    ''' </summary>
    Public Function OpenByBROJSTAVKE(ByVal bROJSTAVKE As Integer) As IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmGKSTAVKASelect6 = connDefault.GetCommand("SELECT T1.[IDGKSTAVKA], T1.[DATUMPRIJAVE], T2.[SKRACENIDOKUMENT], T1.[DATUMDOKUMENTA], T1.[BROJDOKUMENTA], T1.[BROJSTAVKE], T2.[NAZIVDOKUMENT], T3.[NAZIVMJESTOTROSKA], T4.[NAZIVORGJED], T6.[NAZIVKONTO], T7.[NAZIVAKTIVNOST], T1.[OPIS], T1.[duguje], T1.[POTRAZUJE], T5.[NAZIVPARTNER], T1.[ZATVORENIIZNOS], T1.[DATUMDVO], T1.[DATUMVALUTE], T1.[statusgk], T1.[ORIGINALNIDOKUMENT], T1.[GODINA], T1.[IDDOKUMENT], T1.[IDMJESTOTROSKA], T1.[IDORGJED], T1.[IDPARTNER], T1.[IDKONTO], T6.[IDAKTIVNOST] FROM (((((([GKSTAVKA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [MJESTOTROSKA] T3 ON T3.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) LEFT JOIN [ORGJED] T4 ON T4.[IDORGJED] = T1.[IDORGJED]) LEFT JOIN [PARTNER] T5 ON T5.[IDPARTNER] = T1.[IDPARTNER]) LEFT JOIN [KONTO] T6 ON T6.[IDKONTO] = T1.[IDKONTO]) LEFT JOIN [AKTIVNOST] T7 ON T7.[IDAKTIVNOST] = T6.[IDAKTIVNOST]) WHERE T1.[BROJSTAVKE] = @BROJSTAVKE ORDER BY T1.[IDGKSTAVKA] ", False)
        If (cmGKSTAVKASelect6.IDbCommand.Parameters.Count = 0) Then
            cmGKSTAVKASelect6.IDbCommand.Parameters.Add(New SqlParameter("@BROJSTAVKE", SqlDbType.Int))
        End If
        cmGKSTAVKASelect6.SetParameter(0, bROJSTAVKE)
        GKSTAVKASelect6 = cmGKSTAVKASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return GKSTAVKASelect6
    End Function
    ''' <summary>
    ''' Returns every row for one IDDOKUMENT, whatever its GODINA or BROJDOKUMENTA.
    ''' </summary>
    Public Function OpenByIDDOKUMENT(ByVal iDDOKUMENT As Integer) As IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmGKSTAVKASelect6 = connDefault.GetCommand("SELECT T1.[IDGKSTAVKA], T1.[DATUMPRIJAVE], T2.[SKRACENIDOKUMENT], T1.[DATUMDOKUMENTA], T1.[BROJDOKUMENTA], T1.[BROJSTAVKE], T2.[NAZIVDOKUMENT], T3.[NAZIVMJESTOTROSKA], T4.[NAZIVORGJED], T6.[NAZIVKONTO], T7.[NAZIVAKTIVNOST], T1.[OPIS], T1.[duguje], T1.[POTRAZUJE], T5.[NAZIVPARTNER], T1.[ZATVORENIIZNOS], T1.[DATUMDVO], T1.[DATUMVALUTE], T1.[statusgk], T1.[ORIGINALNIDOKUMENT], T1.[GODINA], T1.[IDDOKUMENT], T1.[IDMJESTOTROSKA], T1.[IDORGJED], T1.[IDPARTNER], T1.[IDKONTO], T6.[IDAKTIVNOST] FROM (((((([GKSTAVKA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [MJESTOTROSKA] T3 ON T3.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) LEFT JOIN [ORGJED] T4 ON T4.[IDORGJED] = T1.[IDORGJED]) LEFT JOIN [PARTNER] T5 ON T5.[IDPARTNER] = T1.[IDPARTNER]) LEFT JOIN [KONTO] T6 ON T6.[IDKONTO] = T1.[IDKONTO]) LEFT JOIN [AKTIVNOST] T7 ON T7.[IDAKTIVNOST] = T6.[IDAKTIVNOST]) WHERE T1.[IDDOKUMENT] = @IDDOKUMENT ORDER BY T1.[IDGKSTAVKA] ", False)
        If (cmGKSTAVKASelect6.IDbCommand.Parameters.Count = 0) Then
            cmGKSTAVKASelect6.IDbCommand.Parameters.Add(New SqlParameter("@IDDOKUMENT", SqlDbType.Int))
        End If
        cmGKSTAVKASelect6.SetParameter(0, iDDOKUMENT)
        GKSTAVKASelect6 = cmGKSTAVKASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return GKSTAVKASelect6
    End Function
    Public Function OpenByIDDOKUMENTBROJDOKUMENTA(ByVal iDDOKUMENT As Integer, ByVal bROJDOKUMENTA As Integer) As IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmGKSTAVKASelect6 = connDefault.GetCommand("SELECT T1.[IDGKSTAVKA], T1.[DATUMPRIJAVE], T2.[SKRACENIDOKUMENT], T1.[DATUMDOKUMENTA], T1.[BROJDOKUMENTA], T1.[BROJSTAVKE], T2.[NAZIVDOKUMENT], T3.[NAZIVMJESTOTROSKA], T4.[NAZIVORGJED], T6.[NAZIVKONTO], T7.[NAZIVAKTIVNOST], T1.[OPIS], T1.[duguje], T1.[POTRAZUJE], T5.[NAZIVPARTNER], T1.[ZATVORENIIZNOS], T1.[DATUMDVO], T1.[DATUMVALUTE], T1.[statusgk], T1.[ORIGINALNIDOKUMENT], T1.[GODINA], T1.[IDDOKUMENT], T1.[IDMJESTOTROSKA], T1.[IDORGJED], T1.[IDPARTNER], T1.[IDKONTO], T6.[IDAKTIVNOST] FROM (((((([GKSTAVKA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [MJESTOTROSKA] T3 ON T3.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) LEFT JOIN [ORGJED] T4 ON T4.[IDORGJED] = T1.[IDORGJED]) LEFT JOIN [PARTNER] T5 ON T5.[IDPARTNER] = T1.[IDPARTNER]) LEFT JOIN [KONTO] T6 ON T6.[IDKONTO] = T1.[IDKONTO]) LEFT JOIN [AKTIVNOST] T7 ON T7.[IDAKTIVNOST] = T6.[IDAKTIVNOST]) WHERE T1.[BROJDOKUMENTA] = @BROJDOKUMENTA and T1.[IDDOKUMENT] = @IDDOKUMENT ORDER BY T1.[IDGKSTAVKA] ", False)
        If (cmGKSTAVKASelect6.IDbCommand.Parameters.Count = 0) Then
            ' These two Add calls fix index 0 as @BROJDOKUMENTA and index 1 as @IDDOKUMENT.
            cmGKSTAVKASelect6.IDbCommand.Parameters.Add(New SqlParameter("@BROJDOKUMENTA", SqlDbType.Int))
            cmGKSTAVKASelect6.IDbCommand.Parameters.Add(New SqlParameter("@IDDOKUMENT", SqlDbType.Int))
        End If
        ' Worked case: with iDDOKUMENT 7 and bROJDOKUMENTA 12, index 0 receives 12 and index 1
        ' receives 7, swapped against the signature but matching the Add order.
        cmGKSTAVKASelect6.SetParameter(0, bROJDOKUMENTA)
        cmGKSTAVKASelect6.SetParameter(1, iDDOKUMENT)
        GKSTAVKASelect6 = cmGKSTAVKASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return GKSTAVKASelect6
    End Function
    ''' <summary>
    ''' Filters on T1.IDORGJED, the row's own column, so rows with no matching ORGJED still come
    ''' back, with NAZIVORGJED NULL.
    ''' </summary>
    Public Function OpenByIDORGJED(ByVal iDORGJED As Integer) As IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmGKSTAVKASelect6 = connDefault.GetCommand("SELECT T1.[IDGKSTAVKA], T1.[DATUMPRIJAVE], T2.[SKRACENIDOKUMENT], T1.[DATUMDOKUMENTA], T1.[BROJDOKUMENTA], T1.[BROJSTAVKE], T2.[NAZIVDOKUMENT], T3.[NAZIVMJESTOTROSKA], T4.[NAZIVORGJED], T6.[NAZIVKONTO], T7.[NAZIVAKTIVNOST], T1.[OPIS], T1.[duguje], T1.[POTRAZUJE], T5.[NAZIVPARTNER], T1.[ZATVORENIIZNOS], T1.[DATUMDVO], T1.[DATUMVALUTE], T1.[statusgk], T1.[ORIGINALNIDOKUMENT], T1.[GODINA], T1.[IDDOKUMENT], T1.[IDMJESTOTROSKA], T1.[IDORGJED], T1.[IDPARTNER], T1.[IDKONTO], T6.[IDAKTIVNOST] FROM (((((([GKSTAVKA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [MJESTOTROSKA] T3 ON T3.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) LEFT JOIN [ORGJED] T4 ON T4.[IDORGJED] = T1.[IDORGJED]) LEFT JOIN [PARTNER] T5 ON T5.[IDPARTNER] = T1.[IDPARTNER]) LEFT JOIN [KONTO] T6 ON T6.[IDKONTO] = T1.[IDKONTO]) LEFT JOIN [AKTIVNOST] T7 ON T7.[IDAKTIVNOST] = T6.[IDAKTIVNOST]) WHERE T1.[IDORGJED] = @IDORGJED ORDER BY T1.[IDGKSTAVKA] ", False)
        If (cmGKSTAVKASelect6.IDbCommand.Parameters.Count = 0) Then
            cmGKSTAVKASelect6.IDbCommand.Parameters.Add(New SqlParameter("@IDORGJED", SqlDbType.Int))
        End If
        cmGKSTAVKASelect6.SetParameter(0, iDORGJED)
        GKSTAVKASelect6 = cmGKSTAVKASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return GKSTAVKASelect6
    End Function
    ''' <summary>
    ''' Differs from the other filters in two ways: the key is a string and is passed through
    ''' ObjectStringRightTrim before binding.
    ''' </summary>
    Public Function OpenByIDKONTO(ByVal iDKONTO As String) As IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmGKSTAVKASelect6 = connDefault.GetCommand("SELECT T1.[IDGKSTAVKA], T1.[DATUMPRIJAVE], T2.[SKRACENIDOKUMENT], T1.[DATUMDOKUMENTA], T1.[BROJDOKUMENTA], T1.[BROJSTAVKE], T2.[NAZIVDOKUMENT], T3.[NAZIVMJESTOTROSKA], T4.[NAZIVORGJED], T6.[NAZIVKONTO], T7.[NAZIVAKTIVNOST], T1.[OPIS], T1.[duguje], T1.[POTRAZUJE], T5.[NAZIVPARTNER], T1.[ZATVORENIIZNOS], T1.[DATUMDVO], T1.[DATUMVALUTE], T1.[statusgk], T1.[ORIGINALNIDOKUMENT], T1.[GODINA], T1.[IDDOKUMENT], T1.[IDMJESTOTROSKA], T1.[IDORGJED], T1.[IDPARTNER], T1.[IDKONTO], T6.[IDAKTIVNOST] FROM (((((([GKSTAVKA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [MJESTOTROSKA] T3 ON T3.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) LEFT JOIN [ORGJED] T4 ON T4.[IDORGJED] = T1.[IDORGJED]) LEFT JOIN [PARTNER] T5 ON T5.[IDPARTNER] = T1.[IDPARTNER]) LEFT JOIN [KONTO] T6 ON T6.[IDKONTO] = T1.[IDKONTO]) LEFT JOIN [AKTIVNOST] T7 ON T7.[IDAKTIVNOST] = T6.[IDAKTIVNOST]) WHERE T1.[IDKONTO] = @IDKONTO ORDER BY T1.[IDGKSTAVKA] ", False)
        If (cmGKSTAVKASelect6.IDbCommand.Parameters.Count = 0) Then
            ' Declared NVarChar of size 14. With an explicit size, SqlClient sends at most
            ' fourteen characters of the trimmed value.
            cmGKSTAVKASelect6.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTO", SqlDbType.NVarChar, 14))
        End If
        ' Only the argument is trimmed. The stored IDKONTO is compared as it is.
        cmGKSTAVKASelect6.SetParameter(0, ObjectStringRightTrim(iDKONTO))
        GKSTAVKASelect6 = cmGKSTAVKASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return GKSTAVKASelect6
    End Function
    ''' <summary>
    ''' Filters on T1.IDMJESTOTROSKA, so rows with no matching MJESTOTROSKA row still come back,
    ''' with NAZIVMJESTOTROSKA NULL.
    ''' </summary>
    Public Function OpenByIDMJESTOTROSKA(ByVal iDMJESTOTROSKA As Integer) As IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmGKSTAVKASelect6 = connDefault.GetCommand("SELECT T1.[IDGKSTAVKA], T1.[DATUMPRIJAVE], T2.[SKRACENIDOKUMENT], T1.[DATUMDOKUMENTA], T1.[BROJDOKUMENTA], T1.[BROJSTAVKE], T2.[NAZIVDOKUMENT], T3.[NAZIVMJESTOTROSKA], T4.[NAZIVORGJED], T6.[NAZIVKONTO], T7.[NAZIVAKTIVNOST], T1.[OPIS], T1.[duguje], T1.[POTRAZUJE], T5.[NAZIVPARTNER], T1.[ZATVORENIIZNOS], T1.[DATUMDVO], T1.[DATUMVALUTE], T1.[statusgk], T1.[ORIGINALNIDOKUMENT], T1.[GODINA], T1.[IDDOKUMENT], T1.[IDMJESTOTROSKA], T1.[IDORGJED], T1.[IDPARTNER], T1.[IDKONTO], T6.[IDAKTIVNOST] FROM (((((([GKSTAVKA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [MJESTOTROSKA] T3 ON T3.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) LEFT JOIN [ORGJED] T4 ON T4.[IDORGJED] = T1.[IDORGJED]) LEFT JOIN [PARTNER] T5 ON T5.[IDPARTNER] = T1.[IDPARTNER]) LEFT JOIN [KONTO] T6 ON T6.[IDKONTO] = T1.[IDKONTO]) LEFT JOIN [AKTIVNOST] T7 ON T7.[IDAKTIVNOST] = T6.[IDAKTIVNOST]) WHERE T1.[IDMJESTOTROSKA] = @IDMJESTOTROSKA ORDER BY T1.[IDGKSTAVKA] ", False)
        If (cmGKSTAVKASelect6.IDbCommand.Parameters.Count = 0) Then
            cmGKSTAVKASelect6.IDbCommand.Parameters.Add(New SqlParameter("@IDMJESTOTROSKA", SqlDbType.Int))
        End If
        cmGKSTAVKASelect6.SetParameter(0, iDMJESTOTROSKA)
        GKSTAVKASelect6 = cmGKSTAVKASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return GKSTAVKASelect6
    End Function
    ''' <summary>
    ''' Filters on T1.IDPARTNER. A row whose partner is missing from PARTNER still comes back, with
    ''' NAZIVPARTNER NULL.
    ''' </summary>
    Public Function OpenByIDPARTNER(ByVal iDPARTNER As Integer) As IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmGKSTAVKASelect6 = connDefault.GetCommand("SELECT T1.[IDGKSTAVKA], T1.[DATUMPRIJAVE], T2.[SKRACENIDOKUMENT], T1.[DATUMDOKUMENTA], T1.[BROJDOKUMENTA], T1.[BROJSTAVKE], T2.[NAZIVDOKUMENT], T3.[NAZIVMJESTOTROSKA], T4.[NAZIVORGJED], T6.[NAZIVKONTO], T7.[NAZIVAKTIVNOST], T1.[OPIS], T1.[duguje], T1.[POTRAZUJE], T5.[NAZIVPARTNER], T1.[ZATVORENIIZNOS], T1.[DATUMDVO], T1.[DATUMVALUTE], T1.[statusgk], T1.[ORIGINALNIDOKUMENT], T1.[GODINA], T1.[IDDOKUMENT], T1.[IDMJESTOTROSKA], T1.[IDORGJED], T1.[IDPARTNER], T1.[IDKONTO], T6.[IDAKTIVNOST] FROM (((((([GKSTAVKA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [MJESTOTROSKA] T3 ON T3.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) LEFT JOIN [ORGJED] T4 ON T4.[IDORGJED] = T1.[IDORGJED]) LEFT JOIN [PARTNER] T5 ON T5.[IDPARTNER] = T1.[IDPARTNER]) LEFT JOIN [KONTO] T6 ON T6.[IDKONTO] = T1.[IDKONTO]) LEFT JOIN [AKTIVNOST] T7 ON T7.[IDAKTIVNOST] = T6.[IDAKTIVNOST]) WHERE T1.[IDPARTNER] = @IDPARTNER ORDER BY T1.[IDGKSTAVKA] ", False)
        If (cmGKSTAVKASelect6.IDbCommand.Parameters.Count = 0) Then
            cmGKSTAVKASelect6.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", SqlDbType.Int))
        End If
        cmGKSTAVKASelect6.SetParameter(0, iDPARTNER)
        GKSTAVKASelect6 = cmGKSTAVKASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return GKSTAVKASelect6
    End Function
    ''' <summary>
    ''' Dispose closes the reader and connection that an Open method set, skipping those never
    ''' set. The nested Try/Finally blocks make the connection close and
    ''' the data store cleanup run even when closing the reader throws, and make the cleanup run
    ''' even when closing the connection throws.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Makes repeat calls harmless. After one Dispose, further calls to Dispose or Close do
        ' nothing until init_reader clears the flag again.
        If (Not (m_Disposed)) Then
            ' The flag is set before anything is closed, so the release counts as done even when
            ' one of the closes below throws.
            m_Disposed = True

            Try
                ' The fields are not set back to Nothing afterwards. The closed objects stay
                ' referenced until the next Open replaces them, and only m_Disposed stops them
                ' being closed a second time.
                If GKSTAVKASelect6 IsNot Nothing Then GKSTAVKASelect6.Close()
            Finally
                Try
                    If connDefault IsNot Nothing Then connDefault.Close()
                Finally
                    Cleanup()
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same effect as Dispose, including disposing the DataStore, so one Close call releases
    ''' everything the last Open created.
    ''' </summary>
    Public Sub Close()
        Call Dispose()
    End Sub
    ''' <summary>
    ''' Runs in the innermost Finally of Dispose, so the store is disposed whether or not closing
    ''' the reader or the connection threw.
    ''' </summary>
    Protected Sub Cleanup()
        If dsDefault IsNot Nothing Then dsDefault.Dispose()
    End Sub
    ''' <summary>
    ''' Clears the flag only. init_reader calls it right after Dispose, so the instance can be
    ''' opened again once its previous resources are released.
    ''' </summary>
    Private Sub Initialize()
        m_Disposed = False
    End Sub
End Class
