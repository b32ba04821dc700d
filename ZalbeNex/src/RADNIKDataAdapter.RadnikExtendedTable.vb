' Checks a RADNIK row before it is saved and fills its read-only lookup columns from the tables it
' references. CheckExtendedTableRadnik first checks the SPOL domain. It then runs one single-row,
' parameterized SELECT per referenced table and copies the returned names and codes into the
' shared rowRADNIK. Every lookup opens its own read-only connection from dsDefault and closes its
' reader and that connection before the next one starts. The OPCINA, SKUPPOREZAIDOPRINOSA and
' BANKE lookups run unconditionally, while the others run only when their key column is not null.
' A missing referenced row raises the matching ForeignKeyNotFound exception, whose message comes
' from the "inex" resource formatted with the table name.
Imports Vallevan.Data

Partial Public Class RADNIKDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter


	Implements IRADNIKDataAdapter
	' global

#Region "Linked rows query"

	''' <summary>
	''' Works entirely on the rowRADNIK field, so it must be called after that row has been set. It
	''' validates the row in place, writes the looked-up values back into the same row and returns
	''' nothing; failure is reported only through exceptions.
	''' </summary>
	Private Sub CheckExtendedTableRadnik()


		' One variable is reused for every lookup, and each lookup replaces it with a freshly
		' opened connection after the previous one is closed.
		Dim rconn As ReadOnlyConnection

		'Check for out of range domain fields
		If (String.Compare(rowRADNIK.SPOL.TrimEnd(" "c), "M".TrimEnd(" "c), False, System.Globalization.CultureInfo.CurrentCulture) <> 0 AndAlso String.Compare(rowRADNIK.SPOL.TrimEnd(" "c), "Ž".TrimEnd(" "c), False, System.Globalization.CultureInfo.CurrentCulture) <> 0) Then
			' The comparison trims trailing spaces and is case-sensitive (ignoreCase is False).
			' For example, "M  " trims to "M" and passes, while "m" or "Z" fails both comparisons
			' and lands here.
			Throw New RADNIKDataAdapter.SPOLOutOfRangeException("Field Spol is out of range")
		End If

		' This first connection is opened only after the SPOL check passes, so an out-of-range
		' value throws before any database work begins.
		rconn = dsDefault.GetReadOnlyConnection()
		Dim rcmdOPCINA_RADALookupcmd As ReadOnlyCommand
		' The column alias matches the name of the rowRADNIK column it fills. NOLOCK lets the read
		' proceed without taking shared locks on OPCINA.
		rcmdOPCINA_RADALookupcmd = rconn.GetCommand("SELECT [NAZIVOPCINE] AS OPCINARADANAZIVOPCINE FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINARADAIDOPCINE ", False)
		If rcmdOPCINA_RADALookupcmd.IDbCommand.Parameters.Count = 0 Then
			' The parameter is added only when the command has none yet, so a command that already
			' carries it never gets a second copy. Its NVarChar length of 4 bounds the
			' municipality key sent to the server.
			rcmdOPCINA_RADALookupcmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPCINARADAIDOPCINE", System.Data.SqlDbType.NVarChar, 4))
		End If
		' The ordinal 0 refers to the single parameter declared above.
		rcmdOPCINA_RADALookupcmd.SetParameter(0, rowRADNIK("OPCINARADAIDOPCINE"))

		Dim rOPCINA_RADADR As System.Data.IDataReader = rcmdOPCINA_RADALookupcmd.FetchData()

		' When the key matches no row, the reader and connection are released before throwing, so
		' the failure path does not leak them.
		If Not rcmdOPCINA_RADALookupcmd.HasMoreRows Then
			rOPCINA_RADADR.Close()
			dsDefault.CloseConnection(rconn)
			Throw New RADNIKDataAdapter.OPCINAForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"OPCINA"}))
		End If

		' The ordinal 0 is the first column of the SELECT, which here is the only one.
		rowRADNIK("OPCINARADANAZIVOPCINE") = dsDefault.Db.GetString(rOPCINA_RADADR, 0)
		rOPCINA_RADADR.Close()

		' The connection is closed and a new one opened for each lookup instead of running all
		' queries on one connection. Each reader is closed before its connection is released.
		dsDefault.CloseConnection(rconn)
		rconn = dsDefault.GetReadOnlyConnection()
		Dim rcmdOPCINA_STANOVANJALookupcmd As ReadOnlyCommand
		' This is the same OPCINA table, queried by the residence key instead of the work key. It
		' returns four columns that are copied in SELECT order.
		rcmdOPCINA_STANOVANJALookupcmd = rconn.GetCommand("SELECT [NAZIVOPCINE] AS OPCINASTANOVANJANAZIVOPCINE, [PRIREZ] AS OPCINASTANOVANJAPRIREZ, [VBDIOPCINA] AS OPCINASTANOVANJAVBDIOPCINA, [ZRNOPCINA] AS OPCINASTANOVANJAZRNOPCINA FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINASTANOVANJAIDOPCINE ", False)
		If rcmdOPCINA_STANOVANJALookupcmd.IDbCommand.Parameters.Count = 0 Then
			rcmdOPCINA_STANOVANJALookupcmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPCINASTANOVANJAIDOPCINE", System.Data.SqlDbType.NVarChar, 4))
		End If
		rcmdOPCINA_STANOVANJALookupcmd.SetParameter(0, rowRADNIK("OPCINASTANOVANJAIDOPCINE"))

		Dim rOPCINA_STANOVANJADR As System.Data.IDataReader = rcmdOPCINA_STANOVANJALookupcmd.FetchData()

		If Not rcmdOPCINA_STANOVANJALookupcmd.HasMoreRows Then
			rOPCINA_STANOVANJADR.Close()
			dsDefault.CloseConnection(rconn)
			Throw New RADNIKDataAdapter.OPCINAForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"OPCINA"}))
		End If

		rowRADNIK("OPCINASTANOVANJANAZIVOPCINE") = dsDefault.Db.GetString(rOPCINA_STANOVANJADR, 0)
		' The surtax column is read as a decimal at ordinal 1. The other three columns are
		' strings, so reordering the SELECT list would misassign or mistype these copies.
		rowRADNIK("OPCINASTANOVANJAPRIREZ") = dsDefault.Db.GetDecimal(rOPCINA_STANOVANJADR, 1)
		rowRADNIK("OPCINASTANOVANJAVBDIOPCINA") = dsDefault.Db.GetString(rOPCINA_STANOVANJADR, 2)
		rowRADNIK("OPCINASTANOVANJAZRNOPCINA") = dsDefault.Db.GetString(rOPCINA_STANOVANJADR, 3)
		rOPCINA_STANOVANJADR.Close()

		dsDefault.CloseConnection(rconn)
		rconn = dsDefault.GetReadOnlyConnection()
		Dim rcmdSKUPPOREZAIDOPRINOSAcmd As ReadOnlyCommand
		' This key is an Int parameter, unlike the NVarChar OPCINA keys, so the row value must
		' convert to an integer when the command executes.
		rcmdSKUPPOREZAIDOPRINOSAcmd = rconn.GetCommand("SELECT [NAZIVSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA FROM [SKUPPOREZAIDOPRINOSA] (NOLOCK) WHERE [IDSKUPPOREZAIDOPRINOSA] = @RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA ", False)
		If rcmdSKUPPOREZAIDOPRINOSAcmd.IDbCommand.Parameters.Count = 0 Then
			rcmdSKUPPOREZAIDOPRINOSAcmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", System.Data.SqlDbType.Int))
		End If
		rcmdSKUPPOREZAIDOPRINOSAcmd.SetParameter(0, rowRADNIK("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"))

		Dim rSKUPPOREZAIDOPRINOSAdr As System.Data.IDataReader = rcmdSKUPPOREZAIDOPRINOSAcmd.FetchData()

		If Not rcmdSKUPPOREZAIDOPRINOSAcmd.HasMoreRows Then
			rSKUPPOREZAIDOPRINOSAdr.Close()
			dsDefault.CloseConnection(rconn)
			Throw New RADNIKDataAdapter.SKUPPOREZAIDOPRINOSAForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"SKUPPOREZAIDOPRINOSA"}))
		End If

		rowRADNIK("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = dsDefault.Db.GetString(rSKUPPOREZAIDOPRINOSAdr, 0)
		rSKUPPOREZAIDOPRINOSAdr.Close()

		dsDefault.CloseConnection(rconn)
		rconn = dsDefault.GetReadOnlyConnection()
		Dim rcmdBANKEcmd As ReadOnlyCommand
		' The SELECT has no aliases because the target columns in rowRADNIK have the same names.
		' The five ordinals used below follow this column order.
		rcmdBANKEcmd = rconn.GetCommand("SELECT [NAZIVBANKE1], [NAZIVBANKE2], [NAZIVBANKE3], [VBDIBANKE], [ZRNBANKE] FROM [BANKE] (NOLOCK) WHERE [IDBANKE] = @IDBANKE ", False)
		If rcmdBANKEcmd.IDbCommand.Parameters.Count = 0 Then
			rcmdBANKEcmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBANKE", System.Data.SqlDbType.Int))
		End If
		rcmdBANKEcmd.SetParameter(0, rowRADNIK("IDBANKE"))

		Dim rBANKEdr As System.Data.IDataReader = rcmdBANKEcmd.FetchData()

		If Not rcmdBANKEcmd.HasMoreRows Then
			rBANKEdr.Close()
			dsDefault.CloseConnection(rconn)
			Throw New RADNIKDataAdapter.BANKEForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"BANKE"}))
		End If

		rowRADNIK("NAZIVBANKE1") = dsDefault.Db.GetString(rBANKEdr, 0)
		rowRADNIK("NAZIVBANKE2") = dsDefault.Db.GetString(rBANKEdr, 1)
		rowRADNIK("NAZIVBANKE3") = dsDefault.Db.GetString(rBANKEdr, 2)
		rowRADNIK("VBDIBANKE") = dsDefault.Db.GetString(rBANKEdr, 3)
		rowRADNIK("ZRNBANKE") = dsDefault.Db.GetString(rBANKEdr, 4)
		rBANKEdr.Close()

		dsDefault.CloseConnection(rconn)

		' From here on, each lookup is optional. A null key skips the query and writes a fallback
		' value into the name column, so a value left over from an earlier key does not remain.
		If Not rowRADNIK.IsIDBENEFICIRANINull Then
			rconn = dsDefault.GetReadOnlyConnection()
			Dim rcmdBENEFICIRANIcmd As ReadOnlyCommand
			rcmdBENEFICIRANIcmd = rconn.GetCommand("SELECT [NAZIVBENEFICIRANI] FROM [BENEFICIRANI] (NOLOCK) WHERE [IDBENEFICIRANI] = @IDBENEFICIRANI ", False)
			If rcmdBENEFICIRANIcmd.IDbCommand.Parameters.Count = 0 Then
				' The BENEFICIRANI key is a one-character NVarChar, so it is compared as text
				' rather than against zero.
				rcmdBENEFICIRANIcmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBENEFICIRANI", System.Data.SqlDbType.NVarChar, 1))
			End If
			rcmdBENEFICIRANIcmd.SetParameter(0, rowRADNIK("IDBENEFICIRANI"))

			Dim rBENEFICIRANIdr As System.Data.IDataReader = rcmdBENEFICIRANIcmd.FetchData()

			If Not rcmdBENEFICIRANIcmd.HasMoreRows Then
				' A missing row counts as an error only when the key is non-blank after
				' right-trimming. For example, IDBENEFICIRANI = " " trims to "" and equals the
				' empty string, so no exception is thrown.
				If String.Compare("".TrimEnd(" "c), Vallevan.Utils.StringUtil.RTrim(rowRADNIK.IDBENEFICIRANI).TrimEnd(" "c), False, System.Globalization.CultureInfo.CurrentCulture) <> 0 Then
					rBENEFICIRANIdr.Close()
					dsDefault.CloseConnection(rconn)
					Throw New RADNIKDataAdapter.BENEFICIRANIForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"BENEFICIRANI"}))
				End If
			End If

			rowRADNIK("NAZIVBENEFICIRANI") = dsDefault.Db.GetString(rBENEFICIRANIdr, 0)
			rBENEFICIRANIdr.Close()

			dsDefault.CloseConnection(rconn)
		Else
			' A null key gives an empty-string name rather than DBNull.
			rowRADNIK("NAZIVBENEFICIRANI") = ""
		End If
		If Not rowRADNIK.IsIDTITULANull Then
			rconn = dsDefault.GetReadOnlyConnection()
			Dim rcmdTITULAcmd As ReadOnlyCommand
			rcmdTITULAcmd = rconn.GetCommand("SELECT [NAZIVTITULA] FROM [TITULA] (NOLOCK) WHERE [IDTITULA] = @IDTITULA ", False)
			If rcmdTITULAcmd.IDbCommand.Parameters.Count = 0 Then
				rcmdTITULAcmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTITULA", System.Data.SqlDbType.Int))
			End If
			rcmdTITULAcmd.SetParameter(0, rowRADNIK("IDTITULA"))

			Dim rTITULAdr As System.Data.IDataReader = rcmdTITULAcmd.FetchData()

			If Not rcmdTITULAcmd.HasMoreRows Then
				' For the integer keys, the value 0 is exempt from the missing-row error. Only a
				' non-zero key with no matching TITULA row throws.
				If 0 <> rowRADNIK.IDTITULA Then
					rTITULAdr.Close()
					dsDefault.CloseConnection(rconn)
					Throw New RADNIKDataAdapter.TITULAForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"TITULA"}))
				End If
			End If

			rowRADNIK("NAZIVTITULA") = dsDefault.Db.GetString(rTITULAdr, 0)
			rTITULAdr.Close()

			dsDefault.CloseConnection(rconn)
		Else
			rowRADNIK("NAZIVTITULA") = ""
		End If
		If Not rowRADNIK.IsIDRADNOMJESTONull Then
			rconn = dsDefault.GetReadOnlyConnection()
			Dim rcmdRADNOMJESTOcmd As ReadOnlyCommand
			rcmdRADNOMJESTOcmd = rconn.GetCommand("SELECT [NAZIVRADNOMJESTO] FROM [RADNOMJESTO] (NOLOCK) WHERE [IDRADNOMJESTO] = @IDRADNOMJESTO ", False)
			If rcmdRADNOMJESTOcmd.IDbCommand.Parameters.Count = 0 Then
				rcmdRADNOMJESTOcmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNOMJESTO", System.Data.SqlDbType.Int))
			End If
			rcmdRADNOMJESTOcmd.SetParameter(0, rowRADNIK("IDRADNOMJESTO"))

			Dim rRADNOMJESTOdr As System.Data.IDataReader = rcmdRADNOMJESTOcmd.FetchData()

			If Not rcmdRADNOMJESTOcmd.HasMoreRows Then
				If 0 <> rowRADNIK.IDRADNOMJESTO Then
					rRADNOMJESTOdr.Close()
					dsDefault.CloseConnection(rconn)
					Throw New RADNIKDataAdapter.RADNOMJESTOForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"RADNOMJESTO"}))
				End If
			End If

			rowRADNIK("NAZIVRADNOMJESTO") = dsDefault.Db.GetString(rRADNOMJESTOdr, 0)
			rRADNOMJESTOdr.Close()

			dsDefault.CloseConnection(rconn)
		Else
			rowRADNIK("NAZIVRADNOMJESTO") = ""
		End If
		If Not rowRADNIK.IsIDSTRUCNASPREMANull Then
			rconn = dsDefault.GetReadOnlyConnection()
			Dim rcmdSTRUCNASPREMAcmd As ReadOnlyCommand
			rcmdSTRUCNASPREMAcmd = rconn.GetCommand("SELECT [NAZIVSTRUCNASPREMA] FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @IDSTRUCNASPREMA ", False)
			If rcmdSTRUCNASPREMAcmd.IDbCommand.Parameters.Count = 0 Then
				rcmdSTRUCNASPREMAcmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDSTRUCNASPREMA", System.Data.SqlDbType.Int))
			End If
			rcmdSTRUCNASPREMAcmd.SetParameter(0, rowRADNIK("IDSTRUCNASPREMA"))

			Dim rSTRUCNASPREMAdr As System.Data.IDataReader = rcmdSTRUCNASPREMAcmd.FetchData()

			If Not rcmdSTRUCNASPREMAcmd.HasMoreRows Then
				If 0 <> rowRADNIK.IDSTRUCNASPREMA Then
					rSTRUCNASPREMAdr.Close()
					dsDefault.CloseConnection(rconn)
					Throw New RADNIKDataAdapter.STRUCNASPREMAForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"STRUCNASPREMA"}))
				End If
			End If

			rowRADNIK("NAZIVSTRUCNASPREMA") = dsDefault.Db.GetString(rSTRUCNASPREMAdr, 0)
			rSTRUCNASPREMAdr.Close()

			dsDefault.CloseConnection(rconn)
		Else
			rowRADNIK("NAZIVSTRUCNASPREMA") = ""
		End If
		' This second lookup reads the same STRUCNASPREMA table as the previous block, but it is
		' keyed by the required-qualification column. It can reuse the variable names because each
		' Dim is scoped to its own If block.
		If Not rowRADNIK.IsPOTREBNASTRUCNASPREMAIDSTRUCNASPREMANull Then
			rconn = dsDefault.GetReadOnlyConnection()
			Dim rcmdSTRUCNASPREMAcmd As ReadOnlyCommand
			rcmdSTRUCNASPREMAcmd = rconn.GetCommand("SELECT [NAZIVSTRUCNASPREMA] AS POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @POTREBNASTRUCNASPREMAIDSTRUCNASPREMA ", False)
			If rcmdSTRUCNASPREMAcmd.IDbCommand.Parameters.Count = 0 Then
				rcmdSTRUCNASPREMAcmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", System.Data.SqlDbType.Int))
			End If
			rcmdSTRUCNASPREMAcmd.SetParameter(0, rowRADNIK("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"))

			Dim rSTRUCNASPREMAdr As System.Data.IDataReader = rcmdSTRUCNASPREMAcmd.FetchData()

			If Not rcmdSTRUCNASPREMAcmd.HasMoreRows Then
				' As with the other integer keys, a zero key with no matching row is not reported
				' as an error.
				If 0 <> rowRADNIK.POTREBNASTRUCNASPREMAIDSTRUCNASPREMA Then
					rSTRUCNASPREMAdr.Close()
					dsDefault.CloseConnection(rconn)
					Throw New RADNIKDataAdapter.STRUCNASPREMAForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"STRUCNASPREMA"}))
				End If
			End If

			rowRADNIK("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = dsDefault.Db.GetString(rSTRUCNASPREMAdr, 0)
			rSTRUCNASPREMAdr.Close()

			dsDefault.CloseConnection(rconn)
		Else
			' Unlike the other optional lookups, a null key here stores DBNull instead of an empty
			' string. Code reading this column must therefore handle DBNull.
			rowRADNIK("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = System.Convert.DBNull
		End If
		If Not rowRADNIK.IsIDSTRUKANull Then
			rconn = dsDefault.GetReadOnlyConnection()
			Dim rcmdSTRUKAcmd As ReadOnlyCommand
			rcmdSTRUKAcmd = rconn.GetCommand("SELECT [NAZIVSTRUKA] FROM [STRUKA] (NOLOCK) WHERE [IDSTRUKA] = @IDSTRUKA ", False)
			If rcmdSTRUKAcmd.IDbCommand.Parameters.Count = 0 Then
				rcmdSTRUKAcmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDSTRUKA", System.Data.SqlDbType.Int))
			End If
			rcmdSTRUKAcmd.SetParameter(0, rowRADNIK("IDSTRUKA"))

			Dim rSTRUKAdr As System.Data.IDataReader = rcmdSTRUKAcmd.FetchData()

			If Not rcmdSTRUKAcmd.HasMoreRows Then
				If 0 <> rowRADNIK.IDSTRUKA Then
					rSTRUKAdr.Close()
					dsDefault.CloseConnection(rconn)
					Throw New RADNIKDataAdapter.STRUKAForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"STRUKA"}))
				End If
			End If

			rowRADNIK("NAZIVSTRUKA") = dsDefault.Db.GetString(rSTRUKAdr, 0)
			rSTRUKAdr.Close()

			dsDefault.CloseConnection(rconn)
		Else
			rowRADNIK("NAZIVSTRUKA") = ""
		End If
		' The pattern is the same as the earlier integer-key lookups: it runs only for a non-null
		' key, throws only for a non-zero key that has no row, and otherwise blanks the name.
		If Not rowRADNIK.IsIDBRACNOSTANJENull Then
			rconn = dsDefault.GetReadOnlyConnection()
			Dim rcmdBRACNOSTANJEcmd As ReadOnlyCommand
			rcmdBRACNOSTANJEcmd = rconn.GetCommand("SELECT [NAZIVBRACNOSTANJE] FROM [BRACNOSTANJE] (NOLOCK) WHERE [IDBRACNOSTANJE] = @IDBRACNOSTANJE ", False)
			If rcmdBRACNOSTANJEcmd.IDbCommand.Parameters.Count = 0 Then
				rcmdBRACNOSTANJEcmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBRACNOSTANJE", System.Data.SqlDbType.Int))
			End If
			rcmdBRACNOSTANJEcmd.SetParameter(0, rowRADNIK("IDBRACNOSTANJE"))

			Dim rBRACNOSTANJEdr As System.Data.IDataReader = rcmdBRACNOSTANJEcmd.FetchData()

			If Not rcmdBRACNOSTANJEcmd.HasMoreRows Then
				If 0 <> rowRADNIK.IDBRACNOSTANJE Then
					rBRACNOSTANJEdr.Close()
					dsDefault.CloseConnection(rconn)
					Throw New RADNIKDataAdapter.BRACNOSTANJEForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"BRACNOSTANJE"}))
				End If
			End If

			rowRADNIK("NAZIVBRACNOSTANJE") = dsDefault.Db.GetString(rBRACNOSTANJEdr, 0)
			rBRACNOSTANJEdr.Close()

			dsDefault.CloseConnection(rconn)
		Else
			rowRADNIK("NAZIVBRACNOSTANJE") = ""
		End If
		' This is the last lookup. Its result column ORGANIZACIJSKIDIO is copied under the table's
		' own column name, not under a NAZIV-prefixed alias.
		If Not rowRADNIK.IsIDORGDIONull Then
			rconn = dsDefault.GetReadOnlyConnection()
			Dim rcmdORGDIOcmd As ReadOnlyCommand
			rcmdORGDIOcmd = rconn.GetCommand("SELECT [ORGANIZACIJSKIDIO] FROM [ORGDIO] (NOLOCK) WHERE [IDORGDIO] = @IDORGDIO ", False)
			If rcmdORGDIOcmd.IDbCommand.Parameters.Count = 0 Then
				rcmdORGDIOcmd.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDORGDIO", System.Data.SqlDbType.Int))
			End If
			rcmdORGDIOcmd.SetParameter(0, rowRADNIK("IDORGDIO"))

			Dim rORGDIOdr As System.Data.IDataReader = rcmdORGDIOcmd.FetchData()

			If Not rcmdORGDIOcmd.HasMoreRows Then
				If 0 <> rowRADNIK.IDORGDIO Then
					rORGDIOdr.Close()
					dsDefault.CloseConnection(rconn)
					Throw New RADNIKDataAdapter.ORGDIOForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"ORGDIO"}))
				End If
			End If

			' The organizational-unit name is written directly into rowRADNIK. With this, every
			' lookup column the method manages has been set or cleared.
			rowRADNIK("ORGANIZACIJSKIDIO") = dsDefault.Db.GetString(rORGDIOdr, 0)
			rORGDIOdr.Close()

			dsDefault.CloseConnection(rconn)
		Else
			rowRADNIK("ORGANIZACIJSKIDIO") = ""
		End If

	End Sub

#End Region

End Class
