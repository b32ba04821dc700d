' LoadRadnik fills the descriptive columns of the current row rowRADNIK by looking up names and
' related values in OPCINA, SKUPPOREZAIDOPRINOSA, BANKE, BENEFICIRANI, TITULA, RADNOMJESTO,
' STRUCNASPREMA, STRUKA, BRACNOSTANJE and ORGDIO. Each lookup follows the same sequence: take a
' read-only connection from dsDefault, build a single-parameter SELECT, bind the key taken from
' rowRADNIK, fetch, copy columns back into rowRADNIK if a row came back, then close the reader and
' release the connection. The first four lookups always run. The later ones run only when their
' key column is not null; otherwise they clear the target column. Both rowRADNIK and dsDefault are
' shared state that must already be set before this method is called.
Imports System
Imports System.Data
Imports Vallevan.Data
Imports ValleVanLibrary.Conditions
Imports ValleVanLibrary
Imports Vallevan.TypeConversion

Partial Public Class RADNIKDataAdapter
    Inherits MarshalByRefObject
    Implements IDataAdapter
    Implements IRADNIKDataAdapter

    ''' <summary>
    ''' Returns nothing; all results are written into rowRADNIK in place. When a lookup finds no
    ''' matching row, the target column keeps whatever value it already had. Only the null-guarded
    ''' branches below actively clear a column.
    ''' </summary>
    Private Sub LoadRadnik()
        'Get default read-only connection
        Dim rodbRADNIK As ReadOnlyConnection
        ' Each lookup takes its own connection from dsDefault and hands it back before the next
        ' lookup starts, so at most one of these connections is open at a time.
        rodbRADNIK = dsDefault.GetReadOnlyConnection

        'Fill field(s) from join(s)
        Dim sqlGetOPCINARADANAZIVOPCINE As ReadOnlyCommand
        sqlGetOPCINARADANAZIVOPCINE = rodbRADNIK.GetCommand("SELECT [NAZIVOPCINE] AS OPCINARADANAZIVOPCINE FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINARADAIDOPCINE ", False)
        ' A parameter is added only when the command has none, so a command that already has its
        ' parameter collection filled is not given a duplicate. In both cases SetParameter(0, ...)
        ' then targets the single parameter.
        If sqlGetOPCINARADANAZIVOPCINE.IDbCommand.Parameters.Count = 0 Then
            ' The OPCINA key is bound as NVarChar of length 4, so the value in OPCINARADAIDOPCINE
            ' is treated as a short string code, not an integer.
            sqlGetOPCINARADANAZIVOPCINE.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPCINARADAIDOPCINE", SqlDbType.NVarChar, 4))
        End If
        ' Binds the row's own key value into parameter slot 0, the only placeholder in the SELECT.
        sqlGetOPCINARADANAZIVOPCINE.SetParameter(0, rowRADNIK("OPCINARADAIDOPCINE"))
        Dim drOPCINARADANAZIVOPCINE As IDataReader = sqlGetOPCINARADANAZIVOPCINE.FetchData
        ' HasMoreRows decides whether a matching row came back. If it did not,
        ' OPCINARADANAZIVOPCINE is left untouched rather than cleared.
        If sqlGetOPCINARADANAZIVOPCINE.HasMoreRows Then
            ' Ordinal 0 is the first SELECT column, aliased OPCINARADANAZIVOPCINE. The ordinal
            ' must change if the SELECT list is reordered.
            rowRADNIK("OPCINARADANAZIVOPCINE") = dsDefault.Db.GetString(drOPCINARADANAZIVOPCINE, 0)
        End If
        ' The reader is closed before its connection is released, since the reader depends on that
        ' connection.
        drOPCINARADANAZIVOPCINE.Close()
        dsDefault.CloseConnection(rodbRADNIK)

        'Fill field(s) from join(s)
        Dim rodbRadnik1 As ReadOnlyConnection
        rodbRadnik1 = dsDefault.GetReadOnlyConnection

        'Fill field(s) from join(s)
        Dim sqlGetOPCINASTANOVANJANAZIVOPCINE As ReadOnlyCommand
        ' Queries the same OPCINA table as the first lookup, but keyed by OPCINASTANOVANJAIDOPCINE
        ' and returning four columns. The aliases keep the two municipality lookups from
        ' overwriting each other's columns in rowRADNIK.
        sqlGetOPCINASTANOVANJANAZIVOPCINE = rodbRadnik1.GetCommand("SELECT [NAZIVOPCINE] AS OPCINASTANOVANJANAZIVOPCINE, [PRIREZ] AS OPCINASTANOVANJAPRIREZ, [VBDIOPCINA] AS OPCINASTANOVANJAVBDIOPCINA, [ZRNOPCINA] AS OPCINASTANOVANJAZRNOPCINA FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINASTANOVANJAIDOPCINE ", False)
        If sqlGetOPCINASTANOVANJANAZIVOPCINE.IDbCommand.Parameters.Count = 0 Then
            sqlGetOPCINASTANOVANJANAZIVOPCINE.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPCINASTANOVANJAIDOPCINE", SqlDbType.NVarChar, 4))
        End If
        ' The key comes from a different row column than the first lookup, so the two
        ' municipalities may differ.
        sqlGetOPCINASTANOVANJANAZIVOPCINE.SetParameter(0, rowRADNIK("OPCINASTANOVANJAIDOPCINE"))
        Dim drOPCINASTANOVANJANAZIVOPCINE As IDataReader = sqlGetOPCINASTANOVANJANAZIVOPCINE.FetchData
        If sqlGetOPCINASTANOVANJANAZIVOPCINE.HasMoreRows Then
            rowRADNIK("OPCINASTANOVANJANAZIVOPCINE") = dsDefault.Db.GetString(drOPCINASTANOVANJANAZIVOPCINE, 0)
            ' PRIREZ at ordinal 1 is read with GetDecimal. Ordinals 0, 2 and 3 are read as
            ' strings, in the same order as the SELECT list.
            rowRADNIK("OPCINASTANOVANJAPRIREZ") = dsDefault.Db.GetDecimal(drOPCINASTANOVANJANAZIVOPCINE, 1)
            rowRADNIK("OPCINASTANOVANJAVBDIOPCINA") = dsDefault.Db.GetString(drOPCINASTANOVANJANAZIVOPCINE, 2)
            rowRADNIK("OPCINASTANOVANJAZRNOPCINA") = dsDefault.Db.GetString(drOPCINASTANOVANJANAZIVOPCINE, 3)
        End If
        drOPCINASTANOVANJANAZIVOPCINE.Close()
        dsDefault.CloseConnection(rodbRadnik1)

        'Fill field(s) from join(s)
        Dim rodbRADNIK2 As ReadOnlyConnection
        rodbRADNIK2 = dsDefault.GetReadOnlyConnection

        'Fill field(s) from join(s)
        Dim sqlGetRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA As ReadOnlyCommand
        ' Looks up a name in SKUPPOREZAIDOPRINOSA; unlike the OPCINA lookups, this key is bound as
        ' an Int.
        sqlGetRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA = rodbRADNIK2.GetCommand("SELECT [NAZIVSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA FROM [SKUPPOREZAIDOPRINOSA] (NOLOCK) WHERE [IDSKUPPOREZAIDOPRINOSA] = @RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA ", False)
        If sqlGetRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.IDbCommand.Parameters.Count = 0 Then
            sqlGetRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
        End If
        ' The key is read from rowRADNIK with no null check, unlike the guarded lookups further
        ' down.
        sqlGetRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.SetParameter(0, rowRADNIK("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"))
        Dim drRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA As IDataReader = sqlGetRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.FetchData
        If sqlGetRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.HasMoreRows Then
            rowRADNIK("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = dsDefault.Db.GetString(drRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, 0)
        End If
        drRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Close()
        dsDefault.CloseConnection(rodbRADNIK2)

        'Fill field(s) from join(s)
        Dim rodbBanke As ReadOnlyConnection
        rodbBanke = dsDefault.GetReadOnlyConnection

        'Fill field(s) from join(s)
        Dim sqlGetNAZIVBANKE1 As ReadOnlyCommand
        ' The bank lookup copies five columns. Ordinals 0 to 4 follow the SELECT order
        ' NAZIVBANKE1, NAZIVBANKE2, NAZIVBANKE3, VBDIBANKE, ZRNBANKE.
        sqlGetNAZIVBANKE1 = rodbBanke.GetCommand("SELECT [NAZIVBANKE1], [NAZIVBANKE2], [NAZIVBANKE3], [VBDIBANKE], [ZRNBANKE] FROM [BANKE] (NOLOCK) WHERE [IDBANKE] = @IDBANKE ", False)
        If sqlGetNAZIVBANKE1.IDbCommand.Parameters.Count = 0 Then
            sqlGetNAZIVBANKE1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBANKE", SqlDbType.Int))
        End If
        ' IDBANKE is passed as an Int, and there is no preceding null check.
        sqlGetNAZIVBANKE1.SetParameter(0, rowRADNIK("IDBANKE"))
        Dim drNAZIVBANKE1 As IDataReader = sqlGetNAZIVBANKE1.FetchData
        If sqlGetNAZIVBANKE1.HasMoreRows Then
            rowRADNIK("NAZIVBANKE1") = dsDefault.Db.GetString(drNAZIVBANKE1, 0)
            rowRADNIK("NAZIVBANKE2") = dsDefault.Db.GetString(drNAZIVBANKE1, 1)
            rowRADNIK("NAZIVBANKE3") = dsDefault.Db.GetString(drNAZIVBANKE1, 2)
            rowRADNIK("VBDIBANKE") = dsDefault.Db.GetString(drNAZIVBANKE1, 3)
            rowRADNIK("ZRNBANKE") = dsDefault.Db.GetString(drNAZIVBANKE1, 4)
        End If
        drNAZIVBANKE1.Close()
        ' This is the last lookup that runs unconditionally. Every lookup after it is wrapped in a
        ' typed null test of its key.
        dsDefault.CloseConnection(rodbBanke)

        'Fill field(s) from join(s)
        If Not rowRADNIK.IsIDBENEFICIRANINull Then
            ' Reached only when IDBENEFICIRANI has a value. This avoids a query for a row that has
            ' no key and lets the Else branch clear the name instead.
            Dim rodbBeneficirani As ReadOnlyConnection
            rodbBeneficirani = dsDefault.GetReadOnlyConnection

            'Fill field(s) from join(s)
            Dim sqlGetNAZIVBENEFICIRANI As ReadOnlyCommand
            sqlGetNAZIVBENEFICIRANI = rodbBeneficirani.GetCommand("SELECT [NAZIVBENEFICIRANI] FROM [BENEFICIRANI] (NOLOCK) WHERE [IDBENEFICIRANI] = @IDBENEFICIRANI ", False)
            If sqlGetNAZIVBENEFICIRANI.IDbCommand.Parameters.Count = 0 Then
                ' The BENEFICIRANI key is an NVarChar of length 1, a single-character code.
                sqlGetNAZIVBENEFICIRANI.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBENEFICIRANI", SqlDbType.NVarChar, 1))
            End If
            sqlGetNAZIVBENEFICIRANI.SetParameter(0, rowRADNIK("IDBENEFICIRANI"))
            Dim drNAZIVBENEFICIRANI As IDataReader = sqlGetNAZIVBENEFICIRANI.FetchData
            If sqlGetNAZIVBENEFICIRANI.HasMoreRows Then
                rowRADNIK("NAZIVBENEFICIRANI") = dsDefault.Db.GetString(drNAZIVBENEFICIRANI, 0)
            End If
            drNAZIVBENEFICIRANI.Close()
            dsDefault.CloseConnection(rodbBeneficirani)
        Else
            ' With no key, the display column is set to an empty string so it does not keep a name
            ' from earlier data.
            rowRADNIK("NAZIVBENEFICIRANI") = ""
        End If

        ' Same guard pattern for TITULA: query when IDTITULA is set, otherwise blank NAZIVTITULA.
        If Not rowRADNIK.IsIDTITULANull Then
            Dim rodbTitula As ReadOnlyConnection
            rodbTitula = dsDefault.GetReadOnlyConnection

            'Fill field(s) from join(s)
            Dim sqlGetNAZIVTITULA As ReadOnlyCommand
            sqlGetNAZIVTITULA = rodbTitula.GetCommand("SELECT [NAZIVTITULA] FROM [TITULA] (NOLOCK) WHERE [IDTITULA] = @IDTITULA ", False)
            If sqlGetNAZIVTITULA.IDbCommand.Parameters.Count = 0 Then
                sqlGetNAZIVTITULA.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTITULA", SqlDbType.Int))
            End If
            ' IDTITULA is bound as an Int into slot 0.
            sqlGetNAZIVTITULA.SetParameter(0, rowRADNIK("IDTITULA"))
            Dim drNAZIVTITULA As IDataReader = sqlGetNAZIVTITULA.FetchData
            If sqlGetNAZIVTITULA.HasMoreRows Then
                rowRADNIK("NAZIVTITULA") = dsDefault.Db.GetString(drNAZIVTITULA, 0)
            End If
            drNAZIVTITULA.Close()
            dsDefault.CloseConnection(rodbTitula)
        Else
            rowRADNIK("NAZIVTITULA") = ""
        End If

        'Fill field(s) from join(s)
        If Not rowRADNIK.IsIDRADNOMJESTONull Then
            ' Reached only when IDRADNOMJESTO is set; it resolves the name from RADNOMJESTO.
            Dim rodbRadnoMjesto As ReadOnlyConnection
            rodbRadnoMjesto = dsDefault.GetReadOnlyConnection

            'Fill field(s) from join(s)
            Dim sqlGetNAZIVRADNOMJESTO As ReadOnlyCommand
            sqlGetNAZIVRADNOMJESTO = rodbRadnoMjesto.GetCommand("SELECT [NAZIVRADNOMJESTO] FROM [RADNOMJESTO] (NOLOCK) WHERE [IDRADNOMJESTO] = @IDRADNOMJESTO ", False)
            If sqlGetNAZIVRADNOMJESTO.IDbCommand.Parameters.Count = 0 Then
                sqlGetNAZIVRADNOMJESTO.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNOMJESTO", SqlDbType.Int))
            End If
            sqlGetNAZIVRADNOMJESTO.SetParameter(0, rowRADNIK("IDRADNOMJESTO"))
            Dim drNAZIVRADNOMJESTO As IDataReader = sqlGetNAZIVRADNOMJESTO.FetchData
            If sqlGetNAZIVRADNOMJESTO.HasMoreRows Then
                rowRADNIK("NAZIVRADNOMJESTO") = dsDefault.Db.GetString(drNAZIVRADNOMJESTO, 0)
            End If
            drNAZIVRADNOMJESTO.Close()
            dsDefault.CloseConnection(rodbRadnoMjesto)
        Else
            ' A null IDRADNOMJESTO blanks NAZIVRADNOMJESTO with an empty string.
            rowRADNIK("NAZIVRADNOMJESTO") = ""
        End If

        'Fill field(s) from join(s)
        If Not rowRADNIK.IsIDSTRUCNASPREMANull Then
            ' The first of two STRUCNASPREMA lookups, keyed by IDSTRUCNASPREMA and filling
            ' NAZIVSTRUCNASPREMA.
            Dim rodbStrucnaSprema As ReadOnlyConnection
            rodbStrucnaSprema = dsDefault.GetReadOnlyConnection

            'Fill field(s) from join(s)
            Dim sqlGetNAZIVSTRUCNASPREMA As ReadOnlyCommand
            sqlGetNAZIVSTRUCNASPREMA = rodbStrucnaSprema.GetCommand("SELECT [NAZIVSTRUCNASPREMA] FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @IDSTRUCNASPREMA ", False)
            If sqlGetNAZIVSTRUCNASPREMA.IDbCommand.Parameters.Count = 0 Then
                sqlGetNAZIVSTRUCNASPREMA.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDSTRUCNASPREMA", SqlDbType.Int))
            End If
            sqlGetNAZIVSTRUCNASPREMA.SetParameter(0, rowRADNIK("IDSTRUCNASPREMA"))
            Dim drNAZIVSTRUCNASPREMA As IDataReader = sqlGetNAZIVSTRUCNASPREMA.FetchData
            If sqlGetNAZIVSTRUCNASPREMA.HasMoreRows Then
                rowRADNIK("NAZIVSTRUCNASPREMA") = dsDefault.Db.GetString(drNAZIVSTRUCNASPREMA, 0)
            End If
            drNAZIVSTRUCNASPREMA.Close()
            dsDefault.CloseConnection(rodbStrucnaSprema)
        Else
            rowRADNIK("NAZIVSTRUCNASPREMA") = ""
        End If

        'Fill field(s) from join(s)
        If Not rowRADNIK.IsPOTREBNASTRUCNASPREMAIDSTRUCNASPREMANull Then
            ' The second STRUCNASPREMA lookup is keyed by POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.
            ' The alias routes its result into a separate column, so both values can coexist in
            ' rowRADNIK.
            Dim rodbRadnik3 As ReadOnlyConnection
            rodbRadnik3 = dsDefault.GetReadOnlyConnection

            'Fill field(s) from join(s)
            Dim sqlGetPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA As ReadOnlyCommand
            sqlGetPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA = rodbRadnik3.GetCommand("SELECT [NAZIVSTRUCNASPREMA] AS POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @POTREBNASTRUCNASPREMAIDSTRUCNASPREMA ", False)
            If sqlGetPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.IDbCommand.Parameters.Count = 0 Then
                sqlGetPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", SqlDbType.Int))
            End If
            ' Bound from POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, not IDSTRUCNASPREMA, so the two
            ' qualification lookups are independent.
            sqlGetPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.SetParameter(0, rowRADNIK("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"))
            Dim drPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA As IDataReader = sqlGetPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.FetchData
            If sqlGetPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.HasMoreRows Then
                rowRADNIK("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = dsDefault.Db.GetString(drPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, 0)
            End If
            drPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Close()
            dsDefault.CloseConnection(rodbRadnik3)
        Else
            ' This branch sets DBNull instead of the empty string used by every other guarded
            ' branch. Code reading this column has to test for null, not for an empty string.
            rowRADNIK("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = Convert.DBNull
        End If

        'Fill field(s) from join(s)
        If Not rowRADNIK.IsIDSTRUKANull Then
            ' Reached only when IDSTRUKA is set; it resolves NAZIVSTRUKA from STRUKA.
            Dim rodbStruka As ReadOnlyConnection
            rodbStruka = dsDefault.GetReadOnlyConnection

            'Fill field(s) from join(s)
            Dim sqlGetNAZIVSTRUKA As ReadOnlyCommand
            sqlGetNAZIVSTRUKA = rodbStruka.GetCommand("SELECT [NAZIVSTRUKA] FROM [STRUKA] (NOLOCK) WHERE [IDSTRUKA] = @IDSTRUKA ", False)
            If sqlGetNAZIVSTRUKA.IDbCommand.Parameters.Count = 0 Then
                sqlGetNAZIVSTRUKA.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDSTRUKA", SqlDbType.Int))
            End If
            sqlGetNAZIVSTRUKA.SetParameter(0, rowRADNIK("IDSTRUKA"))
            Dim drNAZIVSTRUKA As IDataReader = sqlGetNAZIVSTRUKA.FetchData
            If sqlGetNAZIVSTRUKA.HasMoreRows Then
                rowRADNIK("NAZIVSTRUKA") = dsDefault.Db.GetString(drNAZIVSTRUKA, 0)
            End If
            drNAZIVSTRUKA.Close()
            dsDefault.CloseConnection(rodbStruka)
        Else
            ' A null IDSTRUKA blanks NAZIVSTRUKA with an empty string.
            rowRADNIK("NAZIVSTRUKA") = ""
        End If

        'Fill field(s) from join(s)
        If Not rowRADNIK.IsIDBRACNOSTANJENull Then
            ' Reached only when IDBRACNOSTANJE is set; it resolves NAZIVBRACNOSTANJE.
            Dim rodbBracnoStanje As ReadOnlyConnection
            rodbBracnoStanje = dsDefault.GetReadOnlyConnection

            'Fill field(s) from join(s)
            Dim sqlGetNAZIVBRACNOSTANJE As ReadOnlyCommand
            sqlGetNAZIVBRACNOSTANJE = rodbBracnoStanje.GetCommand("SELECT [NAZIVBRACNOSTANJE] FROM [BRACNOSTANJE] (NOLOCK) WHERE [IDBRACNOSTANJE] = @IDBRACNOSTANJE ", False)
            If sqlGetNAZIVBRACNOSTANJE.IDbCommand.Parameters.Count = 0 Then
                sqlGetNAZIVBRACNOSTANJE.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBRACNOSTANJE", SqlDbType.Int))
            End If
            sqlGetNAZIVBRACNOSTANJE.SetParameter(0, rowRADNIK("IDBRACNOSTANJE"))
            Dim drNAZIVBRACNOSTANJE As IDataReader = sqlGetNAZIVBRACNOSTANJE.FetchData
            If sqlGetNAZIVBRACNOSTANJE.HasMoreRows Then
                rowRADNIK("NAZIVBRACNOSTANJE") = dsDefault.Db.GetString(drNAZIVBRACNOSTANJE, 0)
            End If
            drNAZIVBRACNOSTANJE.Close()
            dsDefault.CloseConnection(rodbBracnoStanje)
        Else
            ' A null IDBRACNOSTANJE blanks NAZIVBRACNOSTANJE with an empty string.
            rowRADNIK("NAZIVBRACNOSTANJE") = ""
        End If

        'Fill field(s) from join(s)
        If Not rowRADNIK.IsIDORGDIONull Then
            ' Reached only when IDORGDIO is set. This is the last lookup before the method
            ' returns.
            Dim rodbOrgDio As ReadOnlyConnection
            rodbOrgDio = dsDefault.GetReadOnlyConnection

            'Fill field(s) from join(s)
            Dim sqlGetORGANIZACIJSKIDIO As ReadOnlyCommand
            ' ORGANIZACIJSKIDIO is selected without an alias because the source column name
            ' already matches the column written in rowRADNIK.
            sqlGetORGANIZACIJSKIDIO = rodbOrgDio.GetCommand("SELECT [ORGANIZACIJSKIDIO] FROM [ORGDIO] (NOLOCK) WHERE [IDORGDIO] = @IDORGDIO ", False)
            If sqlGetORGANIZACIJSKIDIO.IDbCommand.Parameters.Count = 0 Then
                sqlGetORGANIZACIJSKIDIO.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDORGDIO", SqlDbType.Int))
            End If
            sqlGetORGANIZACIJSKIDIO.SetParameter(0, rowRADNIK("IDORGDIO"))
            Dim drORGANIZACIJSKIDIO As IDataReader = sqlGetORGANIZACIJSKIDIO.FetchData
            If sqlGetORGANIZACIJSKIDIO.HasMoreRows Then
                rowRADNIK("ORGANIZACIJSKIDIO") = dsDefault.Db.GetString(drORGANIZACIJSKIDIO, 0)
            End If
            drORGANIZACIJSKIDIO.Close()
            dsDefault.CloseConnection(rodbOrgDio)
        Else
            ' A null IDORGDIO blanks ORGANIZACIJSKIDIO with an empty string, matching the other
            ' guarded branches except the one that uses DBNull.
            rowRADNIK("ORGANIZACIJSKIDIO") = ""
        End If
    End Sub


End Class
