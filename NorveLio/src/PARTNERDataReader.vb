' Opens forward-only readers over the PARTNER table left-joined to TIPPARTNERA: all rows, rows for
' one partner id, or rows for one partner-type id, each ordered by IDPARTNER. Each Open call first
' runs init_reader, which disposes whatever the previous call left open and builds a fresh
' DataStore, so one instance keeps at most one live reader. Dispose, or its alias Close, releases
' the reader, then the connection, then the data store.
Imports System.Data.SqlClient
Imports Vallevan.Data

Public Class PARTNERDataReader
	Implements IDisposable
	Private m_Disposed As Boolean
	Private dsDefault as DataStore
	Private connDefault as ReadWriteConnection
	Private cmPARTNERSelect6 as ReadWriteCommand
	Private PARTNERSelect6 as IDataReader
    Public Sub New()

    End Sub

    Private Sub init_reader()
		' Closes the reader and connection from an earlier Open before their fields are replaced;
		' on a fresh instance every field is Nothing and the checks in Dispose and Cleanup skip
		' them.
		Dispose()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
		' Clearing the flag that Dispose just set lets the next Dispose release the objects this
		' call creates.
		m_Disposed = False
	End Sub
	Public Function Open() as IDataReader
		init_reader()
		connDefault = dsDefault.GetReadWriteConnection()
		cmPARTNERSelect6 = connDefault.GetCommand("SELECT T1.[IDPARTNER], T1.[NAZIVPARTNER], T1.[MB], T1.[OIB], T1.[partnerfax], T1.[partnertel], T1.[partnermjesto], T1.[partnerulica], T1.[partnerwww], T1.[partnerziro1], T1.[partnerziro2], T1.[zakonskipredstavnikpartnera], T1.[kontaktosobapartnera], T1.[partnernapomena], T2.[NAZIVTIPPARTNERA], T1.[RacunPostom], T1.[IDTIPPARTNERA] FROM ([PARTNER] T1 LEFT JOIN [TIPPARTNERA] T2 ON T2.[IDTIPPARTNERA] = T1.[IDTIPPARTNERA]) ORDER BY T1.[IDPARTNER] ", False)
		' With CloseConnection, closing the returned reader also closes its connection.
		PARTNERSelect6 = cmPARTNERSelect6.ExecuteReader(CommandBehavior.CloseConnection)
		return PARTNERSelect6
	End Function
    

	Public Function OpenByIDPARTNER(ByVal iDPARTNER as Integer) as IDataReader
		init_reader()
		connDefault = dsDefault.GetReadWriteConnection()
		cmPARTNERSelect6 = connDefault.GetCommand("SELECT T1.[IDPARTNER], T1.[NAZIVPARTNER], T1.[MB], T1.[OIB], T1.[partnerfax], T1.[partnertel], T1.[partnermjesto], T1.[partnerulica], T1.[partnerwww], T1.[partnerziro1], T1.[partnerziro2], T1.[zakonskipredstavnikpartnera], T1.[kontaktosobapartnera], T1.[partnernapomena], T2.[NAZIVTIPPARTNERA], T1.[RacunPostom], T1.[IDTIPPARTNERA] FROM ([PARTNER] T1 LEFT JOIN [TIPPARTNERA] T2 ON T2.[IDTIPPARTNERA] = T1.[IDTIPPARTNERA]) WHERE T1.[IDPARTNER] = @IDPARTNER ORDER BY T1.[IDPARTNER] ", False)
		' The parameter is added only when the command has none, so a command that already carries
		' one gets no second entry; SetParameter then fills index 0.
		if (cmPARTNERSelect6.IDbCommand.Parameters.Count = 0)		Then cmPARTNERSelect6.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", SqlDbType.Int))
		cmPARTNERSelect6.SetParameter(0, iDPARTNER)

		PARTNERSelect6 = cmPARTNERSelect6.ExecuteReader(CommandBehavior.CloseConnection)
		return PARTNERSelect6
	End Function
    
	Public Function OpenByIDTIPPARTNERA(ByVal iDTIPPARTNERA as Integer) as IDataReader
		init_reader()
		connDefault = dsDefault.GetReadWriteConnection()
		cmPARTNERSelect6 = connDefault.GetCommand("SELECT T1.[IDPARTNER], T1.[NAZIVPARTNER], T1.[MB], T1.[OIB], T1.[partnerfax], T1.[partnertel], T1.[partnermjesto], T1.[partnerulica], T1.[partnerwww], T1.[partnerziro1], T1.[partnerziro2], T1.[zakonskipredstavnikpartnera], T1.[kontaktosobapartnera], T1.[partnernapomena], T2.[NAZIVTIPPARTNERA], T1.[RacunPostom], T1.[IDTIPPARTNERA] FROM ([PARTNER] T1 LEFT JOIN [TIPPARTNERA] T2 ON T2.[IDTIPPARTNERA] = T1.[IDTIPPARTNERA]) WHERE T1.[IDTIPPARTNERA] = @IDTIPPARTNERA ORDER BY T1.[IDPARTNER] ", False)
		' Same guard as in OpenByIDPARTNER, here for @IDTIPPARTNERA.
		if (cmPARTNERSelect6.IDbCommand.Parameters.Count = 0)		Then cmPARTNERSelect6.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPPARTNERA", SqlDbType.Int))
		cmPARTNERSelect6.SetParameter(0, iDTIPPARTNERA)

		PARTNERSelect6 = cmPARTNERSelect6.ExecuteReader(CommandBehavior.CloseConnection)
		return PARTNERSelect6
	End Function
    
	Public Sub Dispose() Implements IDisposable.Dispose
		' The flag makes cleanup run once per Open. The nested Finally blocks still close the
		' connection and run Cleanup if closing the reader throws.
		if (not m_Disposed)
			m_Disposed = True

			Try
				If PARTNERSelect6 IsNot Nothing Then PARTNERSelect6.Close()
			Finally
				Try
					If connDefault IsNot Nothing Then connDefault.Close()
				Finally
					Cleanup()
				End Try
			End Try

		End if
	End Sub

    Public Sub Close()
        Dispose()
    End Sub

	Protected Sub Cleanup()
		If dsDefault IsNot Nothing Then dsDefault.Dispose()
	End Sub

	Private Sub Initialize()
		m_Disposed = false
	End Sub

End Class
