' Saves one OBRACUN3 row, held in rowOBRACUN3, on insert and on update. Both paths first copy
' contribution data from DOPRINOS, and the type name from VRSTADOPRINOS, into the row. They then
' compare the stored row with the original amounts, call AfterConfirmObracun3, run a parameterized
' statement on connDefault, raise OnOBRACUN3Updated and finish with EndLevelObracun3. The lookups
' open and close their own read-only connection for each query, while the concurrency check and
' the write share connDefault. The state that ties the steps together is rowOBRACUN3, Gx_mode and
' the m__…Original fields.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports Microsoft.Practices.EnterpriseLibrary.Security.Cryptography
Imports Microsoft.Practices.EnterpriseLibrary.Configuration
Imports System.Resources
Imports Vallevan.Data

Partial Public Class OBRACUNDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter
	Implements IOBRACUNDataAdapter

	''' <summary>
	''' Copies the current DOPRINOS data for rowOBRACUN3's IDDOPRINOS into the row's own columns, so
	''' the INSERT or UPDATE that follows stores a copy of that data. Throws
	''' DOPRINOSForeignKeyNotFoundException when no DOPRINOS row matches, which stops the save
	''' before anything is written.
	''' </summary>
	Private Sub CheckExtendedTableObracun3()
		Dim ExecCmd As ReadOnlyCommand
		Dim connReadOnly As ReadOnlyConnection

		connReadOnly = dsDefault.GetReadOnlyConnection()
		With connReadOnly
			ExecCmd = .GetCommand( _
				"SELECT [VBDIDOPRINOS], [ZRNDOPRINOS], [NAZIVDOPRINOS], [IDVRSTADOPRINOS], [STOPA], [MODOPRINOS], [PODOPRINOS], [MZDOPRINOS], [PZDOPRINOS], [PRIMATELJDOPRINOS1], [PRIMATELJDOPRINOS2], [SIFRAOPISAPLACANJADOPRINOS], [OPISPLACANJADOPRINOS], [MINDOPRINOS], [MAXDOPRINOS] FROM [DOPRINOS] (NOLOCK) WHERE [IDDOPRINOS] = @IDDOPRINOS " _
				, False)
			' Parameters are added only while the command has none, so a command that GetCommand
			' returns already set up just gets a new value through SetParameter.
			If ExecCmd.IDbCommand.Parameters.Count = 0 Then
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOPRINOS", SqlDbType.Int))
			End If
			ExecCmd.SetParameter(0, rowOBRACUN3("IDDOPRINOS"))
		End With

		Dim dr As System.Data.IDataReader = ExecCmd.FetchData()

		' An empty result means the foreign key is missing. The reader and the read-only
		' connection are closed before the throw so the connection is not left open; the message
		' is the "inex" resource formatted with the table name.
		If Not ExecCmd.HasMoreRows Then
			dr.Close()
			dsDefault.CloseConnection(connReadOnly)
			Throw New DOPRINOSForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "DOPRINOS"))
		End If

		' Reader ordinals 0 to 14 follow the order of the SELECT list above, so adding or
		' reordering a column there means shifting these indexes too.
		rowOBRACUN3("VBDIDOPRINOS") = dsDefault.Db.GetString(dr, 0)
		rowOBRACUN3("ZRNDOPRINOS") = dsDefault.Db.GetString(dr, 1)
		rowOBRACUN3("NAZIVDOPRINOS") = dsDefault.Db.GetString(dr, 2)
		rowOBRACUN3("IDVRSTADOPRINOS") = dsDefault.Db.GetInt32(dr, 3)
		rowOBRACUN3("STOPA") = dsDefault.Db.GetDecimal(dr, 4)
		rowOBRACUN3("MODOPRINOS") = dsDefault.Db.GetString(dr, 5)
		rowOBRACUN3("PODOPRINOS") = dsDefault.Db.GetString(dr, 6)
		rowOBRACUN3("MZDOPRINOS") = dsDefault.Db.GetString(dr, 7)
		rowOBRACUN3("PZDOPRINOS") = dsDefault.Db.GetString(dr, 8)
		rowOBRACUN3("PRIMATELJDOPRINOS1") = dsDefault.Db.GetString(dr, 9)
		rowOBRACUN3("PRIMATELJDOPRINOS2") = dsDefault.Db.GetString(dr, 10)
		rowOBRACUN3("SIFRAOPISAPLACANJADOPRINOS") = dsDefault.Db.GetString(dr, 11)
		rowOBRACUN3("OPISPLACANJADOPRINOS") = dsDefault.Db.GetString(dr, 12)
		rowOBRACUN3("MINDOPRINOS") = dsDefault.Db.GetDecimal(dr, 13)
		rowOBRACUN3("MAXDOPRINOS") = dsDefault.Db.GetDecimal(dr, 14)

		' The first connection is released here, and the second lookup opens a new one.
		dr.Close()
		dsDefault.CloseConnection(connReadOnly)

		' IDVRSTADOPRINOS was just copied from DOPRINOS at ordinal 3, so the type name is looked
		' up only when that row has a type; the lookup handles a missing VRSTADOPRINOS row in the
		' same close-then-throw way.
		If Not rowOBRACUN3.IsIDVRSTADOPRINOSNull Then
			connReadOnly = dsDefault.GetReadOnlyConnection()
			With connReadOnly
				ExecCmd = .GetCommand( _
					"SELECT [NAZIVVRSTADOPRINOS] FROM [VRSTADOPRINOS] (NOLOCK) WHERE [IDVRSTADOPRINOS] = @IDVRSTADOPRINOS " _
					, False)
				If ExecCmd.IDbCommand.Parameters.Count = 0 Then
					ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
				End If
				ExecCmd.SetParameter(0, rowOBRACUN3("IDVRSTADOPRINOS"))
			End With

			dr = ExecCmd.FetchData()

			If Not ExecCmd.HasMoreRows Then
				dr.Close()
				dsDefault.CloseConnection(connReadOnly)
				Throw New VRSTADOPRINOSForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "VRSTADOPRINOS"))
			End If

			rowOBRACUN3("NAZIVVRSTADOPRINOS") = dsDefault.Db.GetString(dr, 0)

			dr.Close()
			dsDefault.CloseConnection(connReadOnly)
		Else
			' Without a type the name is set to an empty string, not left with the row's previous
			' value, so an old name is not saved with a new contribution.
			rowOBRACUN3("NAZIVVRSTADOPRINOS") = ""
		End If
	End Sub

	''' <summary>
	''' Checks for an update only: when Gx_mode is Insert there is no stored row to compare, and the
	''' method does nothing. It reads the stored row by its three-part key on connDefault with an
	''' UPDLOCK hint, the same connection the write then uses.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyObracun3()
		If Gx_mode <> StatementType.Insert Then
			Dim ExecCmd As ReadWriteCommand

			With connDefault
				ExecCmd = .GetCommand( _
					"SELECT [IDOBRACUN], [IDRADNIK], [OBRACUNATIDOPRINOS], [OSNOVICADOPRINOS], [IDDOPRINOS] FROM [OBRACUN3] (UPDLOCK) WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDDOPRINOS] = @IDDOPRINOS " _
					, False)
				' The three key parameters are added in the order of the WHERE clause, so
				' SetParameter indexes 0, 1 and 2 fill IDOBRACUN, IDRADNIK and IDDOPRINOS.
				If ExecCmd.IDbCommand.Parameters.Count = 0 Then
					ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
					ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
					ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOPRINOS", SqlDbType.Int))
				End If
				ExecCmd.SetParameter(0, rowOBRACUN3("IDOBRACUN"))
				ExecCmd.SetParameter(1, rowOBRACUN3("IDRADNIK"))
				ExecCmd.SetParameter(2, rowOBRACUN3("IDDOPRINOS"))
			End With

			Dim dr As System.Data.IDataReader = ExecCmd.FetchData()

			' When the row is locked by another user, the reader is closed and
			' OBRACUN3DataLockedException is thrown with the "lock" resource message.
			If ExecCmd.Locked Then
				dr.Close()
				Throw New OBRACUN3DataLockedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "OBRACUN3"))
			End If

			' The row counts as changed when it no longer exists or when either stored amount
			' differs from the value kept when the row was loaded. For example, if the original
			' OSNOVICADOPRINOS was 1000 and the stored value is now 1200, Equals fails and the
			' save is refused. Only these two columns are compared; the copied DOPRINOS columns
			' are not.
			If Not ExecCmd.HasMoreRows _
			 OrElse Not m__OBRACUNATIDOPRINOSOriginal.Equals(dsDefault.Db.GetDecimal(dr, 2)) _
			 OrElse Not m__OSNOVICADOPRINOSOriginal.Equals(dsDefault.Db.GetDecimal(dr, 3)) Then
					dr.Close()
					Throw New OBRACUN3DataChangedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "OBRACUN3"))
			End If

			dr.Close()
		End If
	End Sub

	''' <summary>
	''' The steps run in a fixed order: the lookups must fill the copied columns before they are
	''' bound below, and AfterConfirmObracun3 runs only once both checks have passed.
	''' </summary>
	Private Sub InsertObracun3()
		CheckExtendedTableObracun3()
		CheckOptimisticConcurrencyObracun3()
		AfterConfirmObracun3()

		Dim ExecCmd As ReadWriteCommand

		With connDefault
			ExecCmd = .GetCommand( _
				"INSERT INTO [OBRACUN3] ([VBDIDOPRINOS], [ZRNDOPRINOS], [NAZIVDOPRINOS], [IDVRSTADOPRINOS], [NAZIVVRSTADOPRINOS], [STOPA], [MODOPRINOS], [PODOPRINOS], [MZDOPRINOS], [PZDOPRINOS], [PRIMATELJDOPRINOS1], [PRIMATELJDOPRINOS2], [SIFRAOPISAPLACANJADOPRINOS], [OPISPLACANJADOPRINOS], [IDOBRACUN], [IDRADNIK], [OBRACUNATIDOPRINOS], [OSNOVICADOPRINOS], [IDDOPRINOS]) VALUES (@VBDIDOPRINOS, @ZRNDOPRINOS, @NAZIVDOPRINOS, @IDVRSTADOPRINOS, @NAZIVVRSTADOPRINOS, @STOPA, @MODOPRINOS, @PODOPRINOS, @MZDOPRINOS, @PZDOPRINOS, @PRIMATELJDOPRINOS1, @PRIMATELJDOPRINOS2, @SIFRAOPISAPLACANJADOPRINOS, @OPISPLACANJADOPRINOS, @IDOBRACUN, @IDRADNIK, @OBRACUNATIDOPRINOS, @OSNOVICADOPRINOS, @IDDOPRINOS)" _
				, False)
			' The 19 parameters follow the order of the INSERT column list, and SetParameter
			' indexes 0 to 18 rely on it. The NVarChar sizes give the column lengths, for example
			' 11 for IDOBRACUN.
			If ExecCmd.IDbCommand.Parameters.Count = 0 Then
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@VBDIDOPRINOS", SqlDbType.NVarChar, 7))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ZRNDOPRINOS", SqlDbType.NVarChar, 10))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVDOPRINOS", SqlDbType.NVarChar, 50))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVVRSTADOPRINOS", SqlDbType.NVarChar, 50))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@STOPA", SqlDbType.Decimal))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MODOPRINOS", SqlDbType.NVarChar, 2))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PODOPRINOS", SqlDbType.NVarChar, 22))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MZDOPRINOS", SqlDbType.NVarChar, 2))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PZDOPRINOS", SqlDbType.NVarChar, 22))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PRIMATELJDOPRINOS1", SqlDbType.NVarChar, 20))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PRIMATELJDOPRINOS2", SqlDbType.NVarChar, 20))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SIFRAOPISAPLACANJADOPRINOS", SqlDbType.NVarChar, 2))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPISPLACANJADOPRINOS", SqlDbType.NVarChar, 36))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OBRACUNATIDOPRINOS", SqlDbType.Decimal))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OSNOVICADOPRINOS", SqlDbType.Decimal))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOPRINOS", SqlDbType.Int))
			End If
			ExecCmd.SetParameter(0, rowOBRACUN3("VBDIDOPRINOS"))
			ExecCmd.SetParameter(1, rowOBRACUN3("ZRNDOPRINOS"))
			ExecCmd.SetParameter(2, rowOBRACUN3("NAZIVDOPRINOS"))
			ExecCmd.SetParameter(3, rowOBRACUN3("IDVRSTADOPRINOS"))
			ExecCmd.SetParameter(4, rowOBRACUN3("NAZIVVRSTADOPRINOS"))
			ExecCmd.SetParameter(5, rowOBRACUN3("STOPA"))
			ExecCmd.SetParameter(6, rowOBRACUN3("MODOPRINOS"))
			ExecCmd.SetParameter(7, rowOBRACUN3("PODOPRINOS"))
			ExecCmd.SetParameter(8, rowOBRACUN3("MZDOPRINOS"))
			ExecCmd.SetParameter(9, rowOBRACUN3("PZDOPRINOS"))
			ExecCmd.SetParameter(10, rowOBRACUN3("PRIMATELJDOPRINOS1"))
			ExecCmd.SetParameter(11, rowOBRACUN3("PRIMATELJDOPRINOS2"))
			ExecCmd.SetParameter(12, rowOBRACUN3("SIFRAOPISAPLACANJADOPRINOS"))
			ExecCmd.SetParameter(13, rowOBRACUN3("OPISPLACANJADOPRINOS"))
			ExecCmd.SetParameter(14, rowOBRACUN3("IDOBRACUN"))
			ExecCmd.SetParameter(15, rowOBRACUN3("IDRADNIK"))
			ExecCmd.SetParameter(16, rowOBRACUN3("OBRACUNATIDOPRINOS"))
			ExecCmd.SetParameter(17, rowOBRACUN3("OSNOVICADOPRINOS"))
			ExecCmd.SetParameter(18, rowOBRACUN3("IDDOPRINOS"))
		End With

		ExecCmd.ExecuteStmt()

		' A duplicate key (same IDOBRACUN, IDRADNIK and IDDOPRINOS) is reported as
		' OBRACUN3DuplicateKeyException with the "noupdate" message, so the event and
		' EndLevelObracun3 below do not run for that row.
		If ExecCmd.DupKey Then
			Throw New OBRACUN3DuplicateKeyException(resourceManager.GetString("noupdate"))
		End If

		' Listeners receive the row just written, tagged as an insert.
		OnOBRACUN3Updated( _
			New OBRACUN3EventArgs(rowOBRACUN3, StatementType.Insert))

		' EndLevelObracun3 is the last step of the insert path.
		EndLevelObracun3()
	End Sub

	''' <summary>
	''' Uses the same preparation as InsertObracun3, but the three key columns appear only in the
	''' WHERE clause, so this method can change a row's data but never its key.
	''' </summary>
	Private Sub UpdateObracun3()
		CheckExtendedTableObracun3()
		CheckOptimisticConcurrencyObracun3()
		AfterConfirmObracun3()

		Dim ExecCmd As ReadWriteCommand

		With connDefault
			ExecCmd = .GetCommand( _
				"UPDATE [OBRACUN3] SET [VBDIDOPRINOS]=@VBDIDOPRINOS, [ZRNDOPRINOS]=@ZRNDOPRINOS, [NAZIVDOPRINOS]=@NAZIVDOPRINOS, [IDVRSTADOPRINOS]=@IDVRSTADOPRINOS, [NAZIVVRSTADOPRINOS]=@NAZIVVRSTADOPRINOS, [STOPA]=@STOPA, [MODOPRINOS]=@MODOPRINOS, [PODOPRINOS]=@PODOPRINOS, [MZDOPRINOS]=@MZDOPRINOS, [PZDOPRINOS]=@PZDOPRINOS, [PRIMATELJDOPRINOS1]=@PRIMATELJDOPRINOS1, [PRIMATELJDOPRINOS2]=@PRIMATELJDOPRINOS2, [SIFRAOPISAPLACANJADOPRINOS]=@SIFRAOPISAPLACANJADOPRINOS, [OPISPLACANJADOPRINOS]=@OPISPLACANJADOPRINOS, [OBRACUNATIDOPRINOS]=@OBRACUNATIDOPRINOS, [OSNOVICADOPRINOS]=@OSNOVICADOPRINOS  WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDDOPRINOS] = @IDDOPRINOS" _
				, False)
			' Unlike the insert, the data parameters come first (indexes 0 to 15) and the key
			' parameters last (16 to 18), following the SET list and then the WHERE clause.
			' Reordering either one breaks the binding.
			If ExecCmd.IDbCommand.Parameters.Count = 0 Then
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@VBDIDOPRINOS", SqlDbType.NVarChar, 7))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ZRNDOPRINOS", SqlDbType.NVarChar, 10))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVDOPRINOS", SqlDbType.NVarChar, 50))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVVRSTADOPRINOS", SqlDbType.NVarChar, 50))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@STOPA", SqlDbType.Decimal))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MODOPRINOS", SqlDbType.NVarChar, 2))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PODOPRINOS", SqlDbType.NVarChar, 22))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MZDOPRINOS", SqlDbType.NVarChar, 2))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PZDOPRINOS", SqlDbType.NVarChar, 22))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PRIMATELJDOPRINOS1", SqlDbType.NVarChar, 20))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PRIMATELJDOPRINOS2", SqlDbType.NVarChar, 20))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SIFRAOPISAPLACANJADOPRINOS", SqlDbType.NVarChar, 2))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPISPLACANJADOPRINOS", SqlDbType.NVarChar, 36))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OBRACUNATIDOPRINOS", SqlDbType.Decimal))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OSNOVICADOPRINOS", SqlDbType.Decimal))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
				ExecCmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOPRINOS", SqlDbType.Int))
			End If
			ExecCmd.SetParameter(0, rowOBRACUN3("VBDIDOPRINOS"))
			ExecCmd.SetParameter(1, rowOBRACUN3("ZRNDOPRINOS"))
			ExecCmd.SetParameter(2, rowOBRACUN3("NAZIVDOPRINOS"))
			ExecCmd.SetParameter(3, rowOBRACUN3("IDVRSTADOPRINOS"))
			ExecCmd.SetParameter(4, rowOBRACUN3("NAZIVVRSTADOPRINOS"))
			ExecCmd.SetParameter(5, rowOBRACUN3("STOPA"))
			ExecCmd.SetParameter(6, rowOBRACUN3("MODOPRINOS"))
			ExecCmd.SetParameter(7, rowOBRACUN3("PODOPRINOS"))
			ExecCmd.SetParameter(8, rowOBRACUN3("MZDOPRINOS"))
			ExecCmd.SetParameter(9, rowOBRACUN3("PZDOPRINOS"))
			ExecCmd.SetParameter(10, rowOBRACUN3("PRIMATELJDOPRINOS1"))
			ExecCmd.SetParameter(11, rowOBRACUN3("PRIMATELJDOPRINOS2"))
			ExecCmd.SetParameter(12, rowOBRACUN3("SIFRAOPISAPLACANJADOPRINOS"))
			ExecCmd.SetParameter(13, rowOBRACUN3("OPISPLACANJADOPRINOS"))
			ExecCmd.SetParameter(14, rowOBRACUN3("OBRACUNATIDOPRINOS"))
			ExecCmd.SetParameter(15, rowOBRACUN3("OSNOVICADOPRINOS"))

			' The key values come from rowOBRACUN3, the same ones
			' CheckOptimisticConcurrencyObracun3 used to find and check the stored row.
			ExecCmd.SetParameter(16, rowOBRACUN3("IDOBRACUN"))
			ExecCmd.SetParameter(17, rowOBRACUN3("IDRADNIK"))
			ExecCmd.SetParameter(18, rowOBRACUN3("IDDOPRINOS"))
		End With

		ExecCmd.ExecuteStmt()

		' Listeners receive the row tagged as an update, after which EndLevelObracun3 closes the
		' update path as it does for inserts.
		OnOBRACUN3Updated( _
			New OBRACUN3EventArgs(rowOBRACUN3, StatementType.Update))

		EndLevelObracun3()
	End Sub

End Class
