''' <summary>
''' Copies the NAZIVOSNOVAOSIGURANJA value of one OSNOVAOSIGURANJA row into every OBRACUN2 row with
''' the same IDOSNOVAOSIGURANJA. execute stores the ID, resets the name fields through Initialize,
''' then calls executePrivate. executePrivate reads the source row over a read-only connection and
''' runs an UPDATE on OBRACUN2 over the read-write connection taken in the constructor. The reader
''' and the read-only connection are closed in a Finally block, while the read-write connection
''' stays open across calls. AddMsg raises messageHandler for any listener.
''' </summary>
Public Class osnovaosiguranjaupdateredundancy

	Event messageHandler As Vallevan.Reorganization.ReorganizationMessageEventHandler
	Dim Gx_err As Short
	Private m__NAZIVOSNOVAOSIGURANJAIsNull as Boolean
	Private m_IDOSNOVAOSIGURANJA As String
	Private m_NAZIVOSNOVAOSIGURANJA As String
	Private newNAZIVOSNOVAOSIGURANJA As String
	Dim dsDefault As Vallevan.Data.DataStore
	Dim resourceManager As System.Resources.ResourceManager
	Dim connDefault As Vallevan.Data.ReadWriteConnection
	Dim connOSNOVAOSIG2 As Vallevan.Data.ReadOnlyConnection
	Dim cmOSNOVAOSIG2 As Vallevan.Data.ReadOnlyCommand
	Dim OSNOVAOSIG2 As IDataReader
	Dim cmOSNOVAOSIG3 As Vallevan.Data.ReadWriteCommand
	Public Sub New(ByRef ds As Vallevan.Data.DataStore)
		dsDefault = ds
		connDefault = dsDefault.GetReadWriteConnection()
		Initialize()	
	End Sub
	
	Public Sub AddMsg(ByVal message As String)
		RaiseEvent messageHandler(Me, New Vallevan.Reorganization.ReorganizationMessageEventArgs(message))
	End Sub
	
	''' <summary>
	''' Initialize runs before each run so that a name left from an earlier call cannot be written
	''' for this ID.
	''' </summary>
	Public Sub execute(ByVal aP0_IDOSNOVAOSIGURANJA As String)
		m_IDOSNOVAOSIGURANJA = aP0_IDOSNOVAOSIGURANJA
		Initialize()
		executePrivate()
	End Sub
	
	Public Sub executePrivate()
		connOSNOVAOSIG2=dsDefault.GetReadOnlyConnection
		cmOSNOVAOSIG2 = connOSNOVAOSIG2.GetCommand("SELECT [IDOSNOVAOSIGURANJA], [NAZIVOSNOVAOSIGURANJA] FROM [OSNOVAOSIGURANJA] (NOLOCK) WHERE [IDOSNOVAOSIGURANJA] = @IDOSNOVAOSIGURANJA ORDER BY [IDOSNOVAOSIGURANJA] ", false)
		' The guard keeps the parameter from being added twice if the command already carries it;
		' the value itself is set by position on each call.
		If cmOSNOVAOSIG2.IDbCommand.Parameters.Count = 0 Then
			cmOSNOVAOSIG2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOSNOVAOSIGURANJA", System.Data.SqlDbType.NVarChar, 2))
		End If
		cmOSNOVAOSIG2.SetParameter(0,m_IDOSNOVAOSIGURANJA)
		cmOSNOVAOSIG2.ErrorMask=Vallevan.Data.ErrorMask.Ignore_Fetch_No_Data
		Try
		OSNOVAOSIG2 = cmOSNOVAOSIG2.FetchData()
		Do while cmOSNOVAOSIG2.HasMoreRows
			m_NAZIVOSNOVAOSIGURANJA = dsDefault.Db.GetString(OSNOVAOSIG2, 1, m__NAZIVOSNOVAOSIGURANJAIsNull)
			' A NULL name leaves newNAZIVOSNOVAOSIGURANJA at the empty string set by Initialize, so the rows get
			' "" rather than NULL.
			If Not m__NAZIVOSNOVAOSIGURANJAIsNull Then
				newNAZIVOSNOVAOSIGURANJA = m_NAZIVOSNOVAOSIGURANJA
			End If
			cmOSNOVAOSIG3 = connDefault.GetCommand("UPDATE [OBRACUN2] SET [NAZIVOSNOVAOSIGURANJA]=@NAZIVOSNOVAOSIGURANJA  WHERE [IDOSNOVAOSIGURANJA] = @IDOSNOVAOSIGURANJA", false)
			If cmOSNOVAOSIG3.IDbCommand.Parameters.Count = 0 Then
				cmOSNOVAOSIG3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVOSNOVAOSIGURANJA", System.Data.SqlDbType.NVarChar, 100))
				cmOSNOVAOSIG3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOSNOVAOSIGURANJA", System.Data.SqlDbType.NVarChar, 2))
			End If
			cmOSNOVAOSIG3.SetParameter(0,newNAZIVOSNOVAOSIGURANJA)
			cmOSNOVAOSIG3.SetParameter(1,m_IDOSNOVAOSIGURANJA)
			cmOSNOVAOSIG3.ExecuteStmt()
			' Exit Do makes the loop act as a single check: there is at most one UPDATE per call,
			' taken from the first fetched row, and with no row OBRACUN2 is left untouched.
			Exit Do
		Loop
		Finally
			If OSNOVAOSIG2 IsNot Nothing Then OSNOVAOSIG2.Close
			dsDefault.CloseConnection(connOSNOVAOSIG2)
		End Try
		Cleanup()
	End Sub

	Protected Sub Cleanup()
	End Sub

	Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		m__NAZIVOSNOVAOSIGURANJAIsNull = false
		m_NAZIVOSNOVAOSIGURANJA = ""
		newNAZIVOSNOVAOSIGURANJA = ""
		Gx_err = 0
	End Sub

End Class
