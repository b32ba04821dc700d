' Runs read-only queries over the IRA table, joined to DOKUMENT, TIPIRA and PARTNER, and hands
' each result back to the caller as an IDataReader. Each Open method goes through init_reader
' first, which releases whatever the previous Open left behind and builds a fresh DataStore. The
' method then takes a connection from that store, builds the command, binds its parameters and
' executes it. The store, connection, command and reader are held in shared fields, so one
' instance serves one live reader at a time. Dispose or Close releases them in order: reader, then
' connection, then store.
Imports Vallevan.Data
Imports System.Data.SqlTypes
''' <summary>
''' Calling any Open method closes the reader returned by the previous Open on the same instance, so
''' a caller must finish reading before opening again.
''' </summary>
Public Class IRADataReader
  Implements IDisposable
#Region " Generated Reader Code "
' __reader_generate_start__
 
  Dim m_Disposed As Boolean
  

  ''' <summary>
  ''' Returns every IRA row with no filter, in key order.
  ''' </summary>
  Public Function Open() As IDataReader
Me.init_reader()
    Me.connDefault = dsDefault.GetReadWriteConnection()
    ' The LEFT JOINs keep IRA rows that have no matching document, type or partner; for those rows
    ' NAZIVTIPIRA, NAZIVPARTNER and IDTIPDOKUMENTA come back as NULL. All Open variants share this
    ' column list and order, so column positions are the same whichever filter was used.
    Me.cmIRASelect6 = Me.connDefault.GetCommand("SELECT T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER], T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0], T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA], T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA], T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPIRA], T1.[IDPARTNER] FROM ((([IRA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [TIPIRA] T3 ON T3.[IDTIPIRA] = T1.[IDTIPIRA]) LEFT JOIN [PARTNER] T4 ON T4.[IDPARTNER] = T1.[IDPARTNER]) ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT] ", False)
    ' CloseConnection asks for the connection to close when the returned reader is closed, so a
    ' caller that only closes the reader still frees the connection.
    Me.IRASelect6 = Me.cmIRASelect6.ExecuteReader(CommandBehavior.CloseConnection)
    Return Me.IRASelect6
  End Function
  ''' <summary>
  ''' Filters on all three ORDER BY columns together, which narrows the result to the rows matching
  ''' that exact triple.
  ''' </summary>
  Public Function OpenByIDIRAIRAGODINAIDDOKUMENT(ByVal iDIRA As Int32, ByVal iRAGODINA As String, ByVal iDDOKUMENT As Int32) As IDataReader
  Me.init_reader()
    Me.connDefault = dsDefault.GetReadWriteConnection()
    Me.cmIRASelect6 = Me.connDefault.GetCommand("SELECT T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER], T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0], T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA], T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA], T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPIRA], T1.[IDPARTNER] FROM ((([IRA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [TIPIRA] T3 ON T3.[IDTIPIRA] = T1.[IDTIPIRA]) LEFT JOIN [PARTNER] T4 ON T4.[IDPARTNER] = T1.[IDPARTNER]) WHERE T1.[IDIRA] = @IDIRA and T1.[IRAGODINA] = @IRAGODINA and T1.[IDDOKUMENT] = @IDDOKUMENT ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT] ", False)
    ' Parameters are added only when the command has none, so a command that already carries them
    ' is not given a second set. Values are then set by index, so the Add order must match the
    ' SetParameter indexes.
    If Me.cmIRASelect6.IDbCommand.Parameters.Count = 0 Then
        Me.cmIRASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDIRA", SqlDbType.Int))
        ' With a size of 4, SqlClient sends only the first four characters of a longer string. For
        ' example, "20245" is compared as "2024".
        Me.cmIRASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IRAGODINA", SqlDbType.NVarChar, 4))
        Me.cmIRASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOKUMENT", SqlDbType.Int))
    End If 
    ' Index 0 is @IDIRA, 1 is @IRAGODINA and 2 is @IDDOKUMENT, following the Add order above.
    Me.cmIRASelect6.SetParameter(0, iDIRA)
Me.cmIRASelect6.SetParameter(1, iRAGODINA)
Me.cmIRASelect6.SetParameter(2, iDDOKUMENT)
Me.IRASelect6 = Me.cmIRASelect6.ExecuteReader(CommandBehavior.CloseConnection)
    Return Me.IRASelect6
  End Function
  ''' <summary>
  ''' Returns all IRA rows linked to one document ID.
  ''' </summary>
  Public Function OpenByIDDOKUMENT(ByVal iDDOKUMENT As Int32) As IDataReader
  Me.init_reader()
    Me.connDefault = dsDefault.GetReadWriteConnection()
    Me.cmIRASelect6 = Me.connDefault.GetCommand("SELECT T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER], T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0], T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA], T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA], T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPIRA], T1.[IDPARTNER] FROM ((([IRA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [TIPIRA] T3 ON T3.[IDTIPIRA] = T1.[IDTIPIRA]) LEFT JOIN [PARTNER] T4 ON T4.[IDPARTNER] = T1.[IDPARTNER]) WHERE T1.[IDDOKUMENT] = @IDDOKUMENT ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT] ", False)
    If Me.cmIRASelect6.IDbCommand.Parameters.Count = 0 Then
        Me.cmIRASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOKUMENT", SqlDbType.Int))
    End If 
    Me.cmIRASelect6.SetParameter(0, iDDOKUMENT)
Me.IRASelect6 = Me.cmIRASelect6.ExecuteReader(CommandBehavior.CloseConnection)
    Return Me.IRASelect6
  End Function
  ''' <summary>
  ''' Returns all IRA rows whose IRAGODINA matches, subject to the same four-character parameter
  ''' size.
  ''' </summary>
  Public Function OpenByIRAGODINA(ByVal iRAGODINA As String) As IDataReader
  Me.init_reader()
    Me.connDefault = dsDefault.GetReadWriteConnection()
    Me.cmIRASelect6 = Me.connDefault.GetCommand("SELECT T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER], T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0], T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA], T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA], T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPIRA], T1.[IDPARTNER] FROM ((([IRA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [TIPIRA] T3 ON T3.[IDTIPIRA] = T1.[IDTIPIRA]) LEFT JOIN [PARTNER] T4 ON T4.[IDPARTNER] = T1.[IDPARTNER]) WHERE T1.[IRAGODINA] = @IRAGODINA ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT] ", False)
    If Me.cmIRASelect6.IDbCommand.Parameters.Count = 0 Then
        Me.cmIRASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IRAGODINA", SqlDbType.NVarChar, 4))
    End If 
    Me.cmIRASelect6.SetParameter(0, iRAGODINA)
Me.IRASelect6 = Me.cmIRASelect6.ExecuteReader(CommandBehavior.CloseConnection)
    Return Me.IRASelect6
  End Function
  ''' <summary>
  ''' Returns all IRA rows of one IDTIPIRA value.
  ''' </summary>
  Public Function OpenByIDTIPIRA(ByVal iDTIPIRA As Int32) As IDataReader
  Me.init_reader()
    Me.connDefault = dsDefault.GetReadWriteConnection()
    Me.cmIRASelect6 = Me.connDefault.GetCommand("SELECT T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER], T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0], T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA], T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA], T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPIRA], T1.[IDPARTNER] FROM ((([IRA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [TIPIRA] T3 ON T3.[IDTIPIRA] = T1.[IDTIPIRA]) LEFT JOIN [PARTNER] T4 ON T4.[IDPARTNER] = T1.[IDPARTNER]) WHERE T1.[IDTIPIRA] = @IDTIPIRA ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT] ", False)
    If Me.cmIRASelect6.IDbCommand.Parameters.Count = 0 Then
        Me.cmIRASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPIRA", SqlDbType.Int))
    End If 
    Me.cmIRASelect6.SetParameter(0, iDTIPIRA)
Me.IRASelect6 = Me.cmIRASelect6.ExecuteReader(CommandBehavior.CloseConnection)
    Return Me.IRASelect6
  End Function
  ''' <summary>
  ''' Returns all IRA rows for one partner ID.
  ''' </summary>
  Public Function OpenByIDPARTNER(ByVal iDPARTNER As Int32) As IDataReader
  Me.init_reader()
    Me.connDefault = dsDefault.GetReadWriteConnection()
    Me.cmIRASelect6 = Me.connDefault.GetCommand("SELECT T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER], T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0], T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA], T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA], T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPIRA], T1.[IDPARTNER] FROM ((([IRA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [TIPIRA] T3 ON T3.[IDTIPIRA] = T1.[IDTIPIRA]) LEFT JOIN [PARTNER] T4 ON T4.[IDPARTNER] = T1.[IDPARTNER]) WHERE T1.[IDPARTNER] = @IDPARTNER ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT] ", False)
    If Me.cmIRASelect6.IDbCommand.Parameters.Count = 0 Then
        Me.cmIRASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPARTNER", SqlDbType.Int))
    End If 
    Me.cmIRASelect6.SetParameter(0, iDPARTNER)
Me.IRASelect6 = Me.cmIRASelect6.ExecuteReader(CommandBehavior.CloseConnection)
    Return Me.IRASelect6
  End Function
  ''' <summary>
  ''' Returns the rows with one IDIRA; several can come back if they differ in IRAGODINA or
  ''' IDDOKUMENT.
  ''' </summary>
  Public Function OpenByIDIRA(ByVal iDIRA As Int32) As IDataReader
  Me.init_reader()
    Me.connDefault = dsDefault.GetReadWriteConnection()
    Me.cmIRASelect6 = Me.connDefault.GetCommand("SELECT T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER], T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0], T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA], T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA], T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPIRA], T1.[IDPARTNER] FROM ((([IRA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [TIPIRA] T3 ON T3.[IDTIPIRA] = T1.[IDTIPIRA]) LEFT JOIN [PARTNER] T4 ON T4.[IDPARTNER] = T1.[IDPARTNER]) WHERE T1.[IDIRA] = @IDIRA ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT] ", False)
    If Me.cmIRASelect6.IDbCommand.Parameters.Count = 0 Then
        Me.cmIRASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDIRA", SqlDbType.Int))
    End If 
    Me.cmIRASelect6.SetParameter(0, iDIRA)
Me.IRASelect6 = Me.cmIRASelect6.ExecuteReader(CommandBehavior.CloseConnection)
    Return Me.IRASelect6
  End Function
  ''' <summary>
  ''' Filters on the first two key columns, so rows that differ only in IDDOKUMENT are all returned.
  ''' </summary>
  Public Function OpenByIDIRAIRAGODINA(ByVal iDIRA As Int32, ByVal iRAGODINA As String) As IDataReader
  Me.init_reader()
    Me.connDefault = dsDefault.GetReadWriteConnection()
    Me.cmIRASelect6 = Me.connDefault.GetCommand("SELECT T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER], T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0], T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA], T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA], T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPIRA], T1.[IDPARTNER] FROM ((([IRA] T1 LEFT JOIN [DOKUMENT] T2 ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) LEFT JOIN [TIPIRA] T3 ON T3.[IDTIPIRA] = T1.[IDTIPIRA]) LEFT JOIN [PARTNER] T4 ON T4.[IDPARTNER] = T1.[IDPARTNER]) WHERE T1.[IDIRA] = @IDIRA and T1.[IRAGODINA] = @IRAGODINA ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT] ", False)
    If Me.cmIRASelect6.IDbCommand.Parameters.Count = 0 Then
        Me.cmIRASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDIRA", SqlDbType.Int))
        Me.cmIRASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IRAGODINA", SqlDbType.NVarChar, 4))
    End If 
    Me.cmIRASelect6.SetParameter(0, iDIRA)
Me.cmIRASelect6.SetParameter(1, iRAGODINA)
Me.IRASelect6 = Me.cmIRASelect6.ExecuteReader(CommandBehavior.CloseConnection)
    Return Me.IRASelect6
  End Function
  ''' <summary>
  ''' Each Open overwrites these fields, and Dispose reads them to know what to release. They are
  ''' not reset to Nothing, so the disposed flag alone keeps a second Dispose from closing them
  ''' again.
  ''' </summary>
  Dim dsDefault As DataStore
Dim connDefault As ReadWriteConnection
Dim cmIRASelect6 As ReadWriteCommand
Dim IRASelect6 As IDataReader
  
#Region "Cleanup Code"
''' <summary>
''' Safe to call more than once; only the first call after an Open does the cleanup.
''' </summary>
Public Sub Dispose() Implements IDisposable.Dispose
    If Not m_Disposed Then
      ' The flag is set before any cleanup, so an exception during cleanup does not leave the
      ' instance able to run the same cleanup again.
      m_Disposed = True

      ' Perform cleanup logic
      Try
        If Me.IRASelect6 IsNot Nothing Then Me.IRASelect6.Close()
      Finally
        ' The nested Finally blocks make sure the connection is closed and the store disposed even
        ' if closing the reader throws. The order is reader, then connection, then store.
        Try
          If Me.connDefault IsNot Nothing Then Me.connDefault.Close()
        Finally
          Me.Cleanup()
          End Try
      End Try
      
    End If
  End Sub
''' <summary>
''' Kept as an alias so callers can use the familiar Close name for the same release path as
''' Dispose.
''' </summary>
Public Sub Close()
    Dispose()
  End Sub

''' <summary>
''' Disposes only the store; the reader and connection are closed by Dispose before this runs.
''' </summary>
Protected Sub Cleanup()
  If dsDefault IsNot Nothing Then dsDefault.Dispose()
  End Sub
#End Region

  ''' <summary>
  ''' Clears the disposed flag so that the next Dispose will release the objects of the new Open.
  ''' </summary>
  Private Sub Initialize()
    m_Disposed = False
  End Sub
' __reader_generate_end__

  Private Sub init_reader()
   
    ' On the first Open all fields are still Nothing, so this call only sets the flag. Initialize
    ' then clears it again.
    Dispose()
    Initialize()
    ' Each Open first releases the store, connection and reader of any earlier Open, then builds a
    ' new DataStore. Dispose releases the objects from the most recent Open.
    Me.dsDefault = New DataStore(New Vallevan.Data.SqlServerHandler(), Configuration.ConnectionString)
    m_Disposed = False
  End Sub


#End Region ' End of Code

End Class 
