Imports System.Data 
Imports System.Data.SqlClient 
Imports System.Xml.Serialization 
 
Imports Vallevan.Data

''' <summary>
''' Read-only product reader. Every Open variant returns rows ordered by IDPROIZVOD.
''' </summary>
Public Class PROIZVODDataReader
	Implements IDisposable 

#Region " Member Variables " 
	Private m_Disposed As Boolean 
	'Declare the DataStore object and its Connection objects
	Dim dsDefault As DataStore
	Dim connDefault As ReadWriteConnection

	'Declare the Command Objects that are used to call stored procedures
	Dim cmPROIZVODSelect6 As ReadWriteCommand
	'Declare the Data readers that are used to read the results of command objects
	Dim PROIZVODSelect6 As IDataReader
#End Region 
 
#Region " Constructors " 
	Public Sub New()
	End Sub
#End Region 
 
#Region " Data Access Functions " 
	'This function will create a new DataStore for this class.
	'Also, this function can be called if you accidentally close 
	'	the DataReader created.
	Private Sub init_reader()
		Dispose()
		Initialize()
		dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler, Configuration.ConnectionString)

		'Set the Disposed flag to be false as the DataStore is being initialized
		m_Disposed = False
	End Sub
	Public Function Open() As IDataReader
		' Each Open call releases the store, connection and reader of the previous Open before it
		' replaces them.
		init_reader()
		connDefault = dsDefault.GetReadWriteConnection()
		'Create the command objects and data readers, and return them
		cmPROIZVODSelect6 = connDefault.GetCommand("SELECT T1.[IDPROIZVOD], T1.[NAZIVPROIZVOD], T2.[NAZIVPOREZ], T3.[TIPPROIZVODANAZIV], T1.[CIJENA], T1.[NABAVNA], T2.[STOPA], T1.[IDPOREZ], T1.[IDTIPPROIZVODA] FROM (([PROIZVOD] T1 LEFT JOIN [POREZ] T2 ON T2.[IDPOREZ] = T1.[IDPOREZ]) LEFT JOIN [TIPPROIZVODA] T3 ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) ORDER BY T1.[IDPROIZVOD] ", False)
		' With CloseConnection, closing the returned reader also closes the connection, so the
		' caller must close the reader or call Close on this object.
		PROIZVODSelect6 = cmPROIZVODSelect6.ExecuteReader(CommandBehavior.CloseConnection)
		Return PROIZVODSelect6

	End Function

	Public Function OpenByIDPROIZVOD(ByVal iDPROIZVOD As Integer) As IDataReader
		init_reader()
		connDefault = dsDefault.GetReadWriteConnection()
		cmPROIZVODSelect6 = connDefault.GetCommand("SELECT T1.[IDPROIZVOD], T1.[NAZIVPROIZVOD], T2.[NAZIVPOREZ], T3.[TIPPROIZVODANAZIV], T1.[CIJENA], T1.[NABAVNA], T2.[STOPA], T1.[IDPOREZ], T1.[IDTIPPROIZVODA] FROM (([PROIZVOD] T1 LEFT JOIN [POREZ] T2 ON T2.[IDPOREZ] = T1.[IDPOREZ]) LEFT JOIN [TIPPROIZVODA] T3 ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) WHERE T1.[IDPROIZVOD] = @IDPROIZVOD ORDER BY T1.[IDPROIZVOD] ", False)

		' The parameter is added only when the command has none, so SetParameter(0) below fills
		' that single parameter.
		If (cmPROIZVODSelect6.IDbCommand.Parameters.Count = 0) Then
			cmPROIZVODSelect6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPROIZVOD", SqlDbType.Int))
		End If
		cmPROIZVODSelect6.SetParameter(0, iDPROIZVOD)
		PROIZVODSelect6 = cmPROIZVODSelect6.ExecuteReader(CommandBehavior.CloseConnection)
		Return PROIZVODSelect6
	End Function
	Public Function OpenByIDPOREZ(ByVal iDPOREZ As Integer) As IDataReader
		init_reader()
		connDefault = dsDefault.GetReadWriteConnection()
		cmPROIZVODSelect6 = connDefault.GetCommand("SELECT T1.[IDPROIZVOD], T1.[NAZIVPROIZVOD], T2.[NAZIVPOREZ], T3.[TIPPROIZVODANAZIV], T1.[CIJENA], T1.[NABAVNA], T2.[STOPA], T1.[IDPOREZ], T1.[IDTIPPROIZVODA] FROM (([PROIZVOD] T1 LEFT JOIN [POREZ] T2 ON T2.[IDPOREZ] = T1.[IDPOREZ]) LEFT JOIN [TIPPROIZVODA] T3 ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) WHERE T1.[IDPOREZ] = @IDPOREZ ORDER BY T1.[IDPROIZVOD] ", False)

		If (cmPROIZVODSelect6.IDbCommand.Parameters.Count = 0) Then
			cmPROIZVODSelect6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
		End If
		cmPROIZVODSelect6.SetParameter(0, iDPOREZ)
		PROIZVODSelect6 = cmPROIZVODSelect6.ExecuteReader(CommandBehavior.CloseConnection)
		Return PROIZVODSelect6
	End Function
	Public Function OpenByIDTIPPROIZVODA(ByVal iDTIPPROIZVODA As Integer) As IDataReader
		init_reader()
		connDefault = dsDefault.GetReadWriteConnection()
		cmPROIZVODSelect6 = connDefault.GetCommand("SELECT T1.[IDPROIZVOD], T1.[NAZIVPROIZVOD], T2.[NAZIVPOREZ], T3.[TIPPROIZVODANAZIV], T1.[CIJENA], T1.[NABAVNA], T2.[STOPA], T1.[IDPOREZ], T1.[IDTIPPROIZVODA] FROM (([PROIZVOD] T1 LEFT JOIN [POREZ] T2 ON T2.[IDPOREZ] = T1.[IDPOREZ]) LEFT JOIN [TIPPROIZVODA] T3 ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) WHERE T1.[IDTIPPROIZVODA] = @IDTIPPROIZVODA ORDER BY T1.[IDPROIZVOD] ", False)

		If (cmPROIZVODSelect6.IDbCommand.Parameters.Count = 0) Then
			cmPROIZVODSelect6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPPROIZVODA", SqlDbType.Int))
		End If
		cmPROIZVODSelect6.SetParameter(0, iDTIPPROIZVODA)
		PROIZVODSelect6 = cmPROIZVODSelect6.ExecuteReader(CommandBehavior.CloseConnection)
		Return PROIZVODSelect6
	End Function
#End Region 
 
#Region " Implementation of IDisposable " 
	Public Sub Dispose() Implements IDisposable.Dispose
		' The flag makes a second Dispose or Close call do nothing. It is set before releasing, so
		' a failed release is not retried.
		If Not m_Disposed Then
			m_Disposed = True
			' The nested Try/Finally blocks still close the connection and dispose the DataStore
			' when closing the reader throws.
			Try
				If Not PROIZVODSelect6 Is Nothing Then PROIZVODSelect6.Close()
		Finally
			Try
				If Not connDefault Is Nothing Then connDefault.Close()
		Finally
			Cleanup()
		End Try
		 End Try
		End If
	End Sub
#End Region 
 
#Region " Methods " 
	Public Sub Close()
		Dispose()
	End Sub
#End Region 
 
#Region " Support Code " 
	Protected Sub Cleanup()
		If Not dsDefault Is Nothing Then dsDefault.Dispose()
	End Sub

	Private Sub Initialize()
		'Set the Disposed flag to be false as the DataStore is being initialized
		m_Disposed = False
	End Sub
#End Region 
 
End Class
