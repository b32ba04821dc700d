' Opens forward-only readers over the SKUPPOREZAIDOPRINOSA table, returning either all rows or the
' row with one ID, ordered by ID in both cases. Each Open call builds a new DataStore, connection
' and command and keeps the reader in fields, so an instance holds one reader at a time. Close or
' Dispose must follow to release the reader, then the connection, then the store.
Option Explicit On 

Imports System
Imports System.Data
Imports System.Data.SqlClient

Imports Vallevan.Data

' Data reader for table SKUPPOREZAIDOPRINOSA

Public Class SKUPPOREZAIDOPRINOSADataReader
	Implements IDisposable

	''' <summary>
	''' Lets Dispose run its cleanup only once; init_reader resets it to False on each Open.
	''' </summary>
	Private m_Disposed 			As Boolean

	Private dsDefault			As DataStore
	Private connDefault 		As ReadWriteConnection

	Private cmSKUPPOREZAIDOPRINOSASelect5 As ReadWriteCommand
	Private SKUPPOREZAIDOPRINOSASelect5 As IDataReader


	Public Sub New()
		MyBase.New()
	End Sub

	Private Sub init_reader()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
		m_Disposed = False
	End Sub

	Public Function Open() As IDataReader
		Dim sSQL as String

		init_reader()

		connDefault = dsDefault.GetReadWriteConnection()

		sSQL = "SELECT [IDSKUPPOREZAIDOPRINOSA], [NAZIVSKUPPOREZAIDOPRINOSA] FROM [SKUPPOREZAIDOPRINOSA] ORDER BY [IDSKUPPOREZAIDOPRINOSA] "
		cmSKUPPOREZAIDOPRINOSASelect5 = connDefault.GetCommand(sSQL, False)


		' CloseConnection makes closing the returned reader also close its connection.
		SKUPPOREZAIDOPRINOSASelect5 = cmSKUPPOREZAIDOPRINOSASelect5.ExecuteReader(CommandBehavior.CloseConnection)

		return SKUPPOREZAIDOPRINOSASelect5
	End Function

	Public Function OpenByIDSKUPPOREZAIDOPRINOSA(iDSKUPPOREZAIDOPRINOSA As Int32) As IDataReader
		Dim sSQL as String

		init_reader()

		connDefault = dsDefault.GetReadWriteConnection()

		sSQL = "SELECT [IDSKUPPOREZAIDOPRINOSA], [NAZIVSKUPPOREZAIDOPRINOSA] FROM [SKUPPOREZAIDOPRINOSA] WHERE [IDSKUPPOREZAIDOPRINOSA] = @IDSKUPPOREZAIDOPRINOSA ORDER BY [IDSKUPPOREZAIDOPRINOSA] "
		cmSKUPPOREZAIDOPRINOSASelect5 = connDefault.GetCommand(sSQL, False)

		' The parameter is added only if the command has none, and SetParameter(0, ...) relies on
		' it sitting at index 0.
		If cmSKUPPOREZAIDOPRINOSASelect5.IDbCommand.Parameters.Count = 0 Then		
			cmSKUPPOREZAIDOPRINOSASelect5.IDbCommand.Parameters.Add(New SqlParameter("@IDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
		End If

		cmSKUPPOREZAIDOPRINOSASelect5.SetParameter(0, iDSKUPPOREZAIDOPRINOSA)

		SKUPPOREZAIDOPRINOSASelect5 = cmSKUPPOREZAIDOPRINOSASelect5.ExecuteReader(CommandBehavior.CloseConnection)

		return SKUPPOREZAIDOPRINOSASelect5
	End Function

	Public Sub Dispose() Implements IDisposable.Dispose
		If Not m_Disposed Then
			' The flag is set before any closing, so a second call does nothing even if a Close
			' throws.
			m_Disposed = True
			Try
				SKUPPOREZAIDOPRINOSASelect5.Close()
			Finally
				' The nested Finally blocks still close the connection and dispose the store when
				' an earlier Close throws.
				Try
					connDefault.Close()
				Finally
					CleanUp()
				End Try
			End Try
		End If
	End Sub

	Public Sub Close()
		Dispose()
	End Sub

	''' <summary>
	''' Disposes the DataStore that init_reader created.
	''' </summary>
	Protected Sub Cleanup()
		dsDefault.Dispose()
	End Sub


	Private Sub Initialize()
		m_Disposed = False
	End Sub

End Class
