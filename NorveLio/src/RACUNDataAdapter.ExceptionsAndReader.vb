' Declares the invoice data adapter's typed exceptions and update-event delegates, plus a separate
' reader class that runs one fixed joined SELECT over RACUN, IRASPRANCA and PARTNER. Each Open
' method of the reader first releases whatever it opened before, then builds a fresh DataStore
' from the configured connection string. It then runs the query, either unfiltered or filtered by
' invoice number, number and year, partner or IRASPRANCA, and returns the live IDataReader. The
' reader object keeps ownership of that reader and its connection, so each instance has at most
' one open result set, and Dispose or Close releases both.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.Data
Imports System.Data.SqlClient

Imports Vallevan.Data
Imports Vallevan.DesignPatterns

Partial Public Class RACUNDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter
	Implements IRACUNDataAdapter

	'*** BEGIN EXCEPTIONS

	<Serializable()> _
	Public Class IRASPRANCAForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException
		
		''' <summary>
		''' The constructors only forward to the ValleVan base type, so callers can catch
		''' invoice-specific errors by type while handlers for the base type still match.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
		
		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub
		
		''' <summary>
		''' Deserialization calls this protected constructor. With the Serializable attribute, it
		''' lets the exception be rebuilt after crossing a serialization or remoting boundary, which
		''' matters because the enclosing adapter is a MarshalByRefObject.
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal   context As StreamingContext)
			MyBase.New(info, context)
		End Sub
		
	End Class


	''' <summary>
	''' Follows the same pattern as the foreign-key exception. It forwards every constructor to
	''' Vallevan.DataLockedException, so a handler for the base type also catches this one.
	''' </summary>
	<Serializable()> _
	Public Class RACUNDataLockedException
		Inherits Vallevan.DataLockedException
		
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
		
		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub
		
		Protected Sub New(ByVal info As SerializationInfo, ByVal   context As StreamingContext)
			MyBase.New(info, context)
		End Sub
		
	End Class

	<Serializable()> _
	Public Class RACUNDataChangedException
		Inherits Vallevan.DataChangedException
		
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
		
		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub
		
		Protected Sub New(ByVal info As SerializationInfo, ByVal   context As StreamingContext)
			MyBase.New(info, context)
		End Sub
		
	End Class


	''' <summary>
	''' Forwards to Vallevan.DuplicateKeyException in the same way, so callers can tell an invoice
	''' duplicate apart from other duplicates by type alone.
	''' </summary>
	<Serializable()> _
	Public Class RACUNDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException
		
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
		
		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub
		
		Protected Sub New(ByVal info As SerializationInfo, ByVal   context As StreamingContext)
			MyBase.New(info, context)
		End Sub
		
	End Class


	'*** EVENTS

    ' <summary>
    ' Represents the method that handles the RACUN1Update event.
    ' </summary>
	Public Delegate Sub RACUN1UpdateEventHandler(ByVal sender As Object, ByVal e As RACUN1EventArgs)

    ' <summary>
    ' Represents the method that handles the RACUNUpdate event.
    ' </summary>
	Public Delegate Sub RACUNUpdateEventHandler(ByVal sender As Object, ByVal e As RACUNEventArgs)


End Class


''' <summary>
''' Wraps a forward-only read of invoices joined with their IRASPRANCA and partner rows. The
''' returned IDataReader stays tied to this object, so disposing the object, or calling any Open
''' method again, closes a reader that was handed out earlier.
''' </summary>
Public Class RACUNDataReader 
	Implements IDisposable


	'*** reader

	Private m_Disposed As Boolean
	
	''' <summary>
	''' Each of these four fields is replaced on every Open call and released by Dispose and
	''' Cleanup. Only the latest query's store, connection, command and reader are tracked.
	''' </summary>
	Private dsDefault As DataStore
	Private connDefault As ReadWriteConnection
	Private cmRACUNSelect6 As ReadWriteCommand
	Private RACUNSelect6 As IDataReader

	'*** constructor
	Public Sub New()
	End Sub

	'*** open reader
	Private Sub init_reader()
		' Dispose runs first so that reusing the instance closes the previous reader and
		' connection and disposes the old data store before new ones are created. On the first
		' call every field is still Nothing, so only the null checks run.
		Dispose()
		Initialize()
		dsDefault = New DataStore( New SqlServerHandler, Configuration.ConnectionString )

		' Resets the flag so the Dispose that follows this query will release the new objects.
		' Dispose sets it to True, and without this reset the new reader and connection would
		' never be closed.
		m_Disposed = False
	End Sub

	Public Function Open() As IDataReader
		init_reader()

		connDefault = dsDefault.GetReadWriteConnection()
		' The LEFT JOINs keep invoices that have no matching IRASPRANCA or PARTNER row, returning
		' nulls in those tables' columns. Partner columns are aliased with a PARTNERRACUN prefix.
		' Rows come back ordered by IDRACUN and then RACUNGODINA.
		cmRACUNSelect6 = connDefault.GetCommand("SELECT T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T3.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T3.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T3.[partnerulica] AS PARTNERRACUNulica, T3.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T2.[OPISIRASPRANCA], T3.[partnerwww] AS PARTNERRACUNwww, T3.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T2.[IDORGJED], T2.[IDMJESTOTROSKA], T2.[IDTIPIRA], T2.[IDKONTAPDVIDKONTO], T2.[IDKONTAPOTRAZIVANJAIDKONTO], T2.[IDKONTAPRIHODAIDKONTO], T2.[STRANAPDVIDSTRANA], T2.[STRANAPOTRAZIVANJEIDSTRANA], T2.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 LEFT JOIN [IRASPRANCA] T2 ON T2.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) LEFT JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) ORDER BY T1.[IDRACUN], T1.[RACUNGODINA] ", False )

        ' CloseConnection ties the connection's lifetime to the reader, so the caller closing the
        ' returned reader also closes the connection.
        RACUNSelect6 = cmRACUNSelect6.ExecuteReader( CommandBehavior.CloseConnection )
		Return RACUNSelect6
	End Function
	
	'*** open reader
	Public Function OpenByIDRACUNRACUNGODINA(ByVal iDRACUN As Integer, ByVal rACUNGODINA As String) As IDataReader
		init_reader()

		connDefault = dsDefault.GetReadWriteConnection()
		cmRACUNSelect6 = connDefault.GetCommand("SELECT T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T3.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T3.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T3.[partnerulica] AS PARTNERRACUNulica, T3.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T2.[OPISIRASPRANCA], T3.[partnerwww] AS PARTNERRACUNwww, T3.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T2.[IDORGJED], T2.[IDMJESTOTROSKA], T2.[IDTIPIRA], T2.[IDKONTAPDVIDKONTO], T2.[IDKONTAPOTRAZIVANJAIDKONTO], T2.[IDKONTAPRIHODAIDKONTO], T2.[STRANAPDVIDSTRANA], T2.[STRANAPOTRAZIVANJEIDSTRANA], T2.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 LEFT JOIN [IRASPRANCA] T2 ON T2.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) LEFT JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) WHERE T1.[IDRACUN] = @IDRACUN and T1.[RACUNGODINA] = @RACUNGODINA ORDER BY T1.[IDRACUN], T1.[RACUNGODINA] ", False )

		' Parameters are added only when the command has none, so a command that already carries
		' them does not get a duplicate set. The order of the two Add calls fixes their positions,
		' 0 and 1.
		if cmRACUNSelect6.IDbCommand.Parameters.Count = 0 then
	        cmRACUNSelect6.IDbCommand.Parameters.Add( New SqlParameter("@IDRACUN", SqlDbType.Int ) )
	        cmRACUNSelect6.IDbCommand.Parameters.Add( New SqlParameter("@RACUNGODINA", SqlDbType.NVarChar, 4 ) )
	    End If

        ' SetParameter works by position. Index 0 is @IDRACUN and index 1 is @RACUNGODINA,
        ' matching the Add order above, so swapping either list would bind each value to the wrong
        ' placeholder.
        cmRACUNSelect6.SetParameter( 0, iDRACUN )
        cmRACUNSelect6.SetParameter( 1, rACUNGODINA )

        RACUNSelect6 = cmRACUNSelect6.ExecuteReader( CommandBehavior.CloseConnection )
        Return RACUNSelect6
    End Function

    '*** open reader
	Public Function OpenByPARTNERRACUNIDPARTNER(ByVal pARTNERRACUNIDPARTNER As Integer) As IDataReader
		init_reader()

		connDefault = dsDefault.GetReadWriteConnection()
		' Returns every invoice whose PARTNERRACUNIDPARTNER equals the given id. If the partner
		' has no invoices, the reader is simply empty.
		cmRACUNSelect6 = connDefault.GetCommand("SELECT T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T3.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T3.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T3.[partnerulica] AS PARTNERRACUNulica, T3.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T2.[OPISIRASPRANCA], T3.[partnerwww] AS PARTNERRACUNwww, T3.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T2.[IDORGJED], T2.[IDMJESTOTROSKA], T2.[IDTIPIRA], T2.[IDKONTAPDVIDKONTO], T2.[IDKONTAPOTRAZIVANJAIDKONTO], T2.[IDKONTAPRIHODAIDKONTO], T2.[STRANAPDVIDSTRANA], T2.[STRANAPOTRAZIVANJEIDSTRANA], T2.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 LEFT JOIN [IRASPRANCA] T2 ON T2.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) LEFT JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) WHERE T1.[PARTNERRACUNIDPARTNER] = @PARTNERRACUNIDPARTNER ORDER BY T1.[IDRACUN], T1.[RACUNGODINA] ", False )

		if cmRACUNSelect6.IDbCommand.Parameters.Count = 0 then
	        cmRACUNSelect6.IDbCommand.Parameters.Add( New SqlParameter("@PARTNERRACUNIDPARTNER", SqlDbType.Int ) )
	    End If

        cmRACUNSelect6.SetParameter( 0, pARTNERRACUNIDPARTNER )

        RACUNSelect6 = cmRACUNSelect6.ExecuteReader( CommandBehavior.CloseConnection )
        Return RACUNSelect6
    End Function

    '*** open reader
	Public Function OpenByIDIRASPRANCA(ByVal iDIRASPRANCA As Integer) As IDataReader
		init_reader()

		connDefault = dsDefault.GetReadWriteConnection()
		' Filters on the IRASPRANCA key stored on the invoice row. The join still supplies the
		' IRASPRANCA description and account columns for each matching row.
		cmRACUNSelect6 = connDefault.GetCommand("SELECT T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T3.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T3.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T3.[partnerulica] AS PARTNERRACUNulica, T3.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T2.[OPISIRASPRANCA], T3.[partnerwww] AS PARTNERRACUNwww, T3.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T2.[IDORGJED], T2.[IDMJESTOTROSKA], T2.[IDTIPIRA], T2.[IDKONTAPDVIDKONTO], T2.[IDKONTAPOTRAZIVANJAIDKONTO], T2.[IDKONTAPRIHODAIDKONTO], T2.[STRANAPDVIDSTRANA], T2.[STRANAPOTRAZIVANJEIDSTRANA], T2.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 LEFT JOIN [IRASPRANCA] T2 ON T2.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) LEFT JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) WHERE T1.[IDIRASPRANCA] = @IDIRASPRANCA ORDER BY T1.[IDRACUN], T1.[RACUNGODINA] ", False )

		if cmRACUNSelect6.IDbCommand.Parameters.Count = 0 then
	        cmRACUNSelect6.IDbCommand.Parameters.Add( New SqlParameter("@IDIRASPRANCA", SqlDbType.Int ) )
	    End If

        cmRACUNSelect6.SetParameter( 0, iDIRASPRANCA )

        RACUNSelect6 = cmRACUNSelect6.ExecuteReader( CommandBehavior.CloseConnection )
        Return RACUNSelect6
    End Function

    '*** open reader
	Public Function OpenByIDRACUN(ByVal iDRACUN As Integer) As IDataReader
		init_reader()

		connDefault = dsDefault.GetReadWriteConnection()
		' Filters on the invoice number alone. Every row with that IDRACUN comes back, whatever
		' its RACUNGODINA, ordered by year. Use OpenByIDRACUNRACUNGODINA to narrow the result to
		' one year.
		cmRACUNSelect6 = connDefault.GetCommand("SELECT T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T3.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T3.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T3.[partnerulica] AS PARTNERRACUNulica, T3.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T2.[OPISIRASPRANCA], T3.[partnerwww] AS PARTNERRACUNwww, T3.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T2.[IDORGJED], T2.[IDMJESTOTROSKA], T2.[IDTIPIRA], T2.[IDKONTAPDVIDKONTO], T2.[IDKONTAPOTRAZIVANJAIDKONTO], T2.[IDKONTAPRIHODAIDKONTO], T2.[STRANAPDVIDSTRANA], T2.[STRANAPOTRAZIVANJEIDSTRANA], T2.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 LEFT JOIN [IRASPRANCA] T2 ON T2.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) LEFT JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) WHERE T1.[IDRACUN] = @IDRACUN ORDER BY T1.[IDRACUN], T1.[RACUNGODINA] ", False )

		if cmRACUNSelect6.IDbCommand.Parameters.Count = 0 then
	        cmRACUNSelect6.IDbCommand.Parameters.Add( New SqlParameter("@IDRACUN", SqlDbType.Int ) )
	    End If

        cmRACUNSelect6.SetParameter( 0, iDRACUN )

        RACUNSelect6 = cmRACUNSelect6.ExecuteReader( CommandBehavior.CloseConnection )
        Return RACUNSelect6
    End Function

	Public Sub Dispose() Implements IDisposable.Dispose
		' The flag is set before anything is closed, so a second Dispose or Close does nothing,
		' even if the first one threw partway through.
		If Not m_Disposed Then
			m_Disposed = True
			
			' The nested Try/Finally blocks make sure the connection is closed and Cleanup runs
			' even if closing the reader throws. Closing connDefault also covers the case where
			' ExecuteReader failed and no reader was ever assigned.
			Try
				'*** close readers
				If Not RACUNSelect6 Is Nothing Then RACUNSelect6.Close()

			Finally
				Try
					'*** close connections
					If Not connDefault Is Nothing Then connDefault.Close()

				Finally
					'*** finalize
					Cleanup()
				End Try
			End Try

		End If
	End Sub

	''' <summary>
	''' Close is an alias for Dispose. The instance stays usable afterwards, because the next Open
	''' call builds a new DataStore and connection.
	''' </summary>
	Public Sub Close()
		Dispose()
	End Sub

	Protected Sub Cleanup()
		' Disposes only the data store. The reader and connection have already been closed by
		' Dispose, which calls this method last.
		If Not dsDefault Is Nothing Then dsDefault.Dispose()
	End Sub

	Private Sub Initialize()
		m_Disposed = False
	End Sub
	
End Class
