' Opens forward-only readers over the KORISNIK table, returning either every row or the rows whose
' IDKORISNIK matches a given value, in both cases ordered by IDKORISNIK. Each Open call first runs
' init_reader, which disposes the previous reader, connection and data store before it builds a
' new DataStore from the configured connection string, so only the latest reader stays open.
' Dispose then closes the reader, the connection and the data store in that order.
Imports Vallevan.Data
Imports System.Data.SqlClient

Public Class KORISNIKDataReader
Implements IDisposable
	Private m_Disposed As Boolean 

	Private dsDefault     As DataStore
	Private connDefault   As ReadWriteConnection
	Private cmKORISNIKSelect5 As ReadWriteCommand
	Private KORISNIKSelect5 As IDataReader

	' SI_DOC_START_C
    Public Sub New()
    End Sub


	' SI_DOC_END

	Private Sub init_reader() 

		' Releases whatever the previous Open left behind, and Initialize must follow it, because
		' Dispose leaves m_Disposed True and a later Dispose would otherwise exit at once and
		' leave the new reader open.
		Dispose()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler , _
			Configuration.ConnectionString)
		m_Disposed = False
		
	End Sub

	' SI_DOC_START_SFI
	Public Function Open() As IDataReader

		init_reader()		

		connDefault = dsDefault.GetReadWriteConnection()

		cmKORISNIKSelect5 = connDefault.GetCommand( _
			"SELECT [IDKORISNIK], [KORISNIKNAZIV], [MJESTO], [POSTA], " & _
			"[ULICA], [TEL], [FAX], [WWW], [ZIRO1], [ZIRO2], [MATICNIBROJ], " & _
			"[OIB], [SIFRADJELATNOSTI], [zakonskipredstavnik], " & _
			"[kontaktosoba], [obveznikpdva] " & _
			"FROM " & _
			"[KORISNIK] " & _
			"ORDER BY [IDKORISNIK] " , _
		  False)


		' With CloseConnection, closing the returned reader also closes its connection.
		KORISNIKSelect5 = cmKORISNIKSelect5.ExecuteReader(CommandBehavior.CloseConnection	)
		
		Return KORISNIKSelect5 
	End Function
	' SI_DOC_END

	' SI_DOC_START_SFS_DECL
	Public Function OpenByIDKORISNIK(ByVal iDKORISNIK As String) As IDataReader
	' SI_DOC_END
		init_reader()		

		connDefault = dsDefault.GetReadWriteConnection()

		cmKORISNIKSelect5 = connDefault.GetCommand( _
			"SELECT [IDKORISNIK], [KORISNIKNAZIV], [MJESTO], [POSTA], " & _
			"[ULICA], [TEL], [FAX], [WWW], [ZIRO1], [ZIRO2], [MATICNIBROJ], " & _
			"[OIB], [SIFRADJELATNOSTI], [zakonskipredstavnik], " & _
			"[kontaktosoba], [obveznikpdva] " & _
			"FROM " & _
			"[KORISNIK] " & _
			"WHERE [IDKORISNIK] = @IDKORISNIK " & _
			"ORDER BY [IDKORISNIK] " , _
		  False)

		' The parameter is added only when the command has none, so SetParameter(0, ...) always
		' finds it at index 0.
		If (cmKORISNIKSelect5.IDbCommand.Parameters.Count = 0) Then
		cmKORISNIKSelect5.IDbCommand.Parameters.Add( _
				New SqlParameter("@IDKORISNIK", SqlDbType.NVarChar, 5))
		End If
		cmKORISNIKSelect5.SetParameter(0, iDKORISNIK)

		KORISNIKSelect5 = cmKORISNIKSelect5.ExecuteReader(CommandBehavior.CloseConnection	)
		
		Return KORISNIKSelect5 
	End Function


	' SI_DOC_START_SDS
	Public Overloads Sub Dispose() Implements IDisposable.Dispose

		If (m_Disposed) Then
			Exit Sub
		End If

		' The flag is set before anything is closed, so a repeated call returns at once even if an
		' earlier close threw.
		m_Disposed = True

		Try		
		If (KORISNIKSelect5 IsNot Nothing) Then
		KORISNIKSelect5.Close()
		End If
		Finally
		' The nested Try/Finally blocks make the connection close and Cleanup still run when
		' closing the reader throws.
		Try		
			If (connDefault IsNot Nothing) Then
			connDefault.Close()
			End If
		Finally
			Cleanup()
		End Try
		End Try
		
	End Sub
	' SI_DOC_END

    Public Overloads Sub Close()
		Dispose()
	End Sub

	' SI_DOC_START_CU
	Protected Overloads Sub Cleanup() 
		If (dsDefault IsNot Nothing) Then
		dsDefault.Dispose()
		End If
	End Sub
	' SI_DOC_END

	' SI_DOC_START_REUC
	Private Sub Initialize() 
		m_Disposed = False
	End Sub
	' SI_DOC_END

End Class
