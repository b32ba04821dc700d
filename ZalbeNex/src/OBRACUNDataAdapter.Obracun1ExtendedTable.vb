' Fills the looked-up columns of the current OBRACUN1 row from the tables its keys point to, and
' raises a table-specific exception when a key matches no row. The RADNIK lookup runs first
' because it copies the personal data and every later key (bank, title, post, municipality and so
' on) into rowOBRACUN1. Each later block reads the key that step wrote, queries one table only if
' the key is not null, and otherwise writes default values. Every lookup opens its own read-only
' connection from dsDefault and closes the reader and then the connection, both on success and
' before throwing. The last step combines the parent row rowOBRACUN with values gathered here to
' set POSTOTAKNASTAZ, so it must stay after the BENEFICIRANI block.
Imports Vallevan.Data
Imports System.Data
Imports System.Globalization
Imports System.Data.SqlClient
Imports System.Resources

Partial Public Class OBRACUNDataAdapter
    Inherits MarshalByRefObject
    Implements IDataAdapter
    Implements IOBRACUNDataAdapter

#Region "CheckExtendedTable1 - OBRACUN1"

    ''' <summary>
    ''' Checks if all foreign keys in OBRACUN1 resolve correctly to their respective rows and sets the corresponding extended columns.
    ''' </summary>
    Private Sub CheckExtendedTableObracun1()
        ' Each lookup has its own command, connection and reader. STRUCNASPREMA and OPCINA each
        ' get two sets because two different key columns of the row point at the same table.
        Dim CommandBANKE As ReadOnlyCommand
        Dim CommandBENEFICIRANI As ReadOnlyCommand
        Dim CommandOPCINA1 As ReadOnlyCommand
        Dim CommandOPCINA2 As ReadOnlyCommand
        Dim CommandORGDIO As ReadOnlyCommand
        Dim CommandRADNIK As ReadOnlyCommand
        Dim CommandRADNOMJESTO As ReadOnlyCommand
        Dim CommandSKUPPOREZAIDOPRINOSA1 As ReadOnlyCommand
        Dim CommandSTRUCNASPREMA1 As ReadOnlyCommand
        Dim CommandSTRUCNASPREMA2 As ReadOnlyCommand
        Dim CommandSTRUKA As ReadOnlyCommand
        Dim CommandTITULA As ReadOnlyCommand
        Dim ConnectionBANKE As ReadOnlyConnection
        Dim ConnectionBENEFICIRANI As ReadOnlyConnection
        Dim ConnectionOPCINA1 As ReadOnlyConnection
        Dim ConnectionOPCINA2 As ReadOnlyConnection
        Dim ConnectionORGDIO As ReadOnlyConnection
        Dim ConnectionRADNIK As ReadOnlyConnection
        Dim ConnectionRADNOMJESTO As ReadOnlyConnection
        Dim ConnectionSKUPPOREZAIDOPRINOSA1 As ReadOnlyConnection
        Dim ConnectionSTRUCNASPREMA1 As ReadOnlyConnection
        Dim ConnectionSTRUCNASPREMA2 As ReadOnlyConnection
        Dim ConnectionSTRUKA As ReadOnlyConnection
        Dim ConnectionTITULA As ReadOnlyConnection
        Dim READERBANKE As IDataReader
        Dim READERBENEFICIRANI As IDataReader
        Dim READEROPCINA1 As IDataReader
        Dim READEROPCINA2 As IDataReader
        Dim READERORGDIO As IDataReader
        Dim READERRADNIK As IDataReader
        Dim READERRADNOMJESTO As IDataReader
        Dim READERSKUPPOREZAIDOPRINOSA1 As IDataReader
        Dim READERSTRUCNASPREMA1 As IDataReader
        Dim READERSTRUCNASPREMA2 As IDataReader
        Dim READERSTRUKA As IDataReader
        Dim READERTITULA As IDataReader

        ' Extended Foreign Keys

        ConnectionRADNIK = dsDefault.GetReadOnlyConnection
        ' The reads below use column ordinals 0 to 36, so the SELECT list order is a contract.
        ' Inserting or reordering a column here shifts every later ordinal. Column 4 is an unnamed
        ' expression built from street, house number and place, and it is stored as ADRESA. The
        ' NOLOCK hint reads without taking shared locks.
        CommandRADNIK = ConnectionRADNIK.GetCommand("SELECT [PREZIME], [IME], [JMBG], [OIB], [ULICA] + ' ' + [KUCNIBROJ] + ', ' + [MJESTO], [DATUMRODJENJA], [SPOL], [TEKUCI], [SIFRAOPISAPLACANJANETO], [OPISPLACANJANETO], [BROJMIROVINSKOG], [BROJZDRAVSTVENOG], [MBO], [POSTOTAKOSLOBODJENJAODPOREZA], [KOEFICIJENT], [AKTIVAN], [DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI], [TJEDNIFONDSATI], [TJEDNIFONDSATISTAZ], [GODINESTAZA], [MJESECISTAZA], [DANISTAZA], [DATUMPRESTANKARADNOGODNOSA], [ZBIRNINETO], [UZIMAUOBZIROSNOVICEDOPRINOSA], [IPIDENTIFIKATOR], [IDBANKE], [IDBENEFICIRANI], [IDTITULA], [IDRADNOMJESTO], [IDSTRUCNASPREMA], [POTREBNASTRUCNASPREMAIDSTRUCNASPREMA] AS POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, [IDSTRUKA], [IDORGDIO], [OPCINARADAIDOPCINE] AS OPCINARADAIDOPCINE, [OPCINASTANOVANJAIDOPCINE] AS OPCINASTANOVANJAIDOPCINE, [RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA FROM [RADNIK] (NOLOCK) WHERE [IDRADNIK] = @IDRADNIK ", False)
        ' A parameter is added only when the command has none, so a command that already carries
        ' @IDRADNIK does not get a second one. SetParameter(0, …) relies on that parameter sitting
        ' at index 0.
        If CommandRADNIK.IDbCommand.Parameters.Count = 0 Then
            CommandRADNIK.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
        End If
        ' Unlike every lookup after it, this one has no null check on its key and always runs
        ' against RADNIK.
        CommandRADNIK.SetParameter(0, rowOBRACUN1("IDRADNIK"))
        READERRADNIK = CommandRADNIK.FetchData
        ' Check if there are no rows selected.
        If Not CommandRADNIK.HasMoreRows Then
            ' The reader and connection are released before the throw, because the exception
            ' leaves the method and nothing else closes them.
            READERRADNIK.Close()
            dsDefault.CloseConnection(ConnectionRADNIK)
            ' The message is the "inex" resource string formatted with the table name under the
            ' invariant culture. The exception type is what tells callers which table failed.
            Throw New RADNIKForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object(0) {"RADNIK"}))
        End If
        ' Read columns.
        rowOBRACUN1("PREZIME") = dsDefault.Db.GetString(READERRADNIK, 0)
        rowOBRACUN1("IME") = dsDefault.Db.GetString(READERRADNIK, 1)
        rowOBRACUN1("JMBG") = dsDefault.Db.GetString(READERRADNIK, 2)
        rowOBRACUN1("OIB") = dsDefault.Db.GetString(READERRADNIK, 3)
        ' Ordinal 4 is the concatenated address. For example, ULICA "Main", KUCNIBROJ "12" and
        ' MJESTO "Town" give "Main 12, Town".
        rowOBRACUN1("ADRESA") = dsDefault.Db.GetString(READERRADNIK, 4)
        rowOBRACUN1("DATUMRODJENJA") = dsDefault.Db.GetDateTime(READERRADNIK, 5)
        rowOBRACUN1("SPOL") = dsDefault.Db.GetString(READERRADNIK, 6)
        rowOBRACUN1("TEKUCI") = dsDefault.Db.GetString(READERRADNIK, 7)
        rowOBRACUN1("SIFRAOPISAPLACANJANETO") = dsDefault.Db.GetString(READERRADNIK, 8)
        rowOBRACUN1("OPISPLACANJANETO") = dsDefault.Db.GetString(READERRADNIK, 9)
        rowOBRACUN1("BROJMIROVINSKOG") = dsDefault.Db.GetString(READERRADNIK, 10)
        rowOBRACUN1("BROJZDRAVSTVENOG") = dsDefault.Db.GetString(READERRADNIK, 11)
        rowOBRACUN1("MBO") = dsDefault.Db.GetString(READERRADNIK, 12)
        ' Decimal, boolean, date and Int16 reads must match the SQL column types. A wrong getter
        ' here fails at run time, not at compile time.
        rowOBRACUN1("POSTOTAKOSLOBODJENJAODPOREZA") = dsDefault.Db.GetDecimal(READERRADNIK, 13)
        rowOBRACUN1("KOEFICIJENT") = dsDefault.Db.GetDecimal(READERRADNIK, 14)
        rowOBRACUN1("AKTIVAN") = dsDefault.Db.GetBoolean(READERRADNIK, 15)
        rowOBRACUN1("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI") = dsDefault.Db.GetDateTime(READERRADNIK, 16)
        rowOBRACUN1("TJEDNIFONDSATI") = dsDefault.Db.GetDecimal(READERRADNIK, 17)
        rowOBRACUN1("TJEDNIFONDSATISTAZ") = dsDefault.Db.GetDecimal(READERRADNIK, 18)
        rowOBRACUN1("GODINESTAZA") = dsDefault.Db.GetInt16(READERRADNIK, 19)
        rowOBRACUN1("MJESECISTAZA") = dsDefault.Db.GetInt16(READERRADNIK, 20)
        rowOBRACUN1("DANISTAZA") = dsDefault.Db.GetInt16(READERRADNIK, 21)
        rowOBRACUN1("DATUMPRESTANKARADNOGODNOSA") = dsDefault.Db.GetDateTime(READERRADNIK, 22)
        rowOBRACUN1("ZBIRNINETO") = dsDefault.Db.GetBoolean(READERRADNIK, 23)
        rowOBRACUN1("UZIMAUOBZIROSNOVICEDOPRINOSA") = dsDefault.Db.GetBoolean(READERRADNIK, 24)
        rowOBRACUN1("IPIDENTIFIKATOR") = dsDefault.Db.GetString(READERRADNIK, 25)
        ' Ordinals 26 to 36 are the foreign keys that drive every block below. The Is…Null checks
        ' further down see exactly what these assignments leave in the row.
        rowOBRACUN1("IDBANKE") = dsDefault.Db.GetInt32(READERRADNIK, 26)
        ' This key is read as a string, matching the one-character NVarChar parameter used for the
        ' BENEFICIRANI lookup.
        rowOBRACUN1("IDBENEFICIRANI") = dsDefault.Db.GetString(READERRADNIK, 27)
        rowOBRACUN1("IDTITULA") = dsDefault.Db.GetInt32(READERRADNIK, 28)
        rowOBRACUN1("IDRADNOMJESTO") = dsDefault.Db.GetInt32(READERRADNIK, 29)
        rowOBRACUN1("IDSTRUCNASPREMA") = dsDefault.Db.GetInt32(READERRADNIK, 30)
        rowOBRACUN1("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA") = dsDefault.Db.GetInt32(READERRADNIK, 31)
        rowOBRACUN1("IDSTRUKA") = dsDefault.Db.GetInt32(READERRADNIK, 32)
        rowOBRACUN1("IDORGDIO") = dsDefault.Db.GetInt32(READERRADNIK, 33)
        ' Both municipality keys are strings and are later bound as NVarChar(4) parameters.
        rowOBRACUN1("OPCINARADAIDOPCINE") = dsDefault.Db.GetString(READERRADNIK, 34)
        rowOBRACUN1("OPCINASTANOVANJAIDOPCINE") = dsDefault.Db.GetString(READERRADNIK, 35)
        rowOBRACUN1("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") = dsDefault.Db.GetInt32(READERRADNIK, 36)
        ' The reader is closed before its connection. Every block in this method keeps that order.
        READERRADNIK.Close()
        ' Close the connection.
        dsDefault.CloseConnection(ConnectionRADNIK)
        ' Get a connection.
        If Not rowOBRACUN1.IsIDBANKENull Then
            ' BANKE is queried only when the bank key copied from RADNIK is present. A present key
            ' with no matching row throws instead of falling back to defaults.
            ConnectionBANKE = dsDefault.GetReadOnlyConnection
            ' The command to load the columns into the data row.
            CommandBANKE = ConnectionBANKE.GetCommand("SELECT [NAZIVBANKE1], [NAZIVBANKE2], [NAZIVBANKE3], [VBDIBANKE], [ZRNBANKE] FROM [BANKE] (NOLOCK) WHERE [IDBANKE] = @IDBANKE ", False)
            If CommandBANKE.IDbCommand.Parameters.Count = 0 Then
                CommandBANKE.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDBANKE", SqlDbType.Int))
            End If
            ' The parameter value comes from the row column just filled from RADNIK ordinal 26,
            ' not from the original OBRACUN1 data.
            CommandBANKE.SetParameter(0, rowOBRACUN1("IDBANKE"))
            READERBANKE = CommandBANKE.FetchData
            ' Check if there are no rows selected.
            If Not CommandBANKE.HasMoreRows Then
                READERBANKE.Close()
                dsDefault.CloseConnection(ConnectionBANKE)
                Throw New BANKEForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object(0) {"BANKE"}))
            End If
            ' Read columns.
            rowOBRACUN1("NAZIVBANKE1") = dsDefault.Db.GetString(READERBANKE, 0)
            rowOBRACUN1("NAZIVBANKE2") = dsDefault.Db.GetString(READERBANKE, 1)
            rowOBRACUN1("NAZIVBANKE3") = dsDefault.Db.GetString(READERBANKE, 2)
            rowOBRACUN1("VBDIBANKE") = dsDefault.Db.GetString(READERBANKE, 3)
            rowOBRACUN1("ZRNBANKE") = dsDefault.Db.GetString(READERBANKE, 4)
            READERBANKE.Close()
            ' Close the connection.
            dsDefault.CloseConnection(ConnectionBANKE)
        Else
            ' When there is no bank, the three text columns become empty strings while NAZIVBANKE2
            ' and NAZIVBANKE3 become DBNull. Consumers must therefore handle both forms.
            rowOBRACUN1("NAZIVBANKE1") = ""
            rowOBRACUN1("NAZIVBANKE2") = DBNull.Value
            rowOBRACUN1("NAZIVBANKE3") = DBNull.Value
            rowOBRACUN1("VBDIBANKE") = ""
            rowOBRACUN1("ZRNBANKE") = ""
        End If

        If Not rowOBRACUN1.IsIDBENEFICIRANINull Then
            ' BENEFICIRANI supplies a name and a month count. The month count feeds the
            ' POSTOTAKNASTAZ calculation at the end of the method.
            ConnectionBENEFICIRANI = dsDefault.GetReadOnlyConnection
            ' The command to load the columns into the data row.
            CommandBENEFICIRANI = ConnectionBENEFICIRANI.GetCommand("SELECT [NAZIVBENEFICIRANI], [BROJPRIZNATIHMJESECI] FROM [BENEFICIRANI] (NOLOCK) WHERE [IDBENEFICIRANI] = @IDBENEFICIRANI ", False)
            If CommandBENEFICIRANI.IDbCommand.Parameters.Count = 0 Then
                ' The parameter is NVarChar of length 1, matching the string key read from RADNIK
                ' ordinal 27.
                CommandBENEFICIRANI.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDBENEFICIRANI", SqlDbType.NVarChar, 1))
            End If
            CommandBENEFICIRANI.SetParameter(0, rowOBRACUN1("IDBENEFICIRANI"))
            READERBENEFICIRANI = CommandBENEFICIRANI.FetchData
            ' Check if there are no rows selected.
            If Not CommandBENEFICIRANI.HasMoreRows Then
                READERBENEFICIRANI.Close()
                dsDefault.CloseConnection(ConnectionBENEFICIRANI)
                Throw New BENEFICIRANIForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object(0) {"BENEFICIRANI"}))
            End If
            ' Read columns.
            rowOBRACUN1("NAZIVBENEFICIRANI") = dsDefault.Db.GetString(READERBENEFICIRANI, 0)
            ' The month count is read as Int16, unlike most numeric columns here.
            rowOBRACUN1("BROJPRIZNATIHMJESECI") = dsDefault.Db.GetInt16(READERBENEFICIRANI, 1)
            READERBENEFICIRANI.Close()
            ' Close the connection.
            dsDefault.CloseConnection(ConnectionBENEFICIRANI)
        Else
            rowOBRACUN1("NAZIVBENEFICIRANI") = ""
            ' A missing key yields 0 months rather than DBNull. That keeps BROJPRIZNATIHMJESECI
            ' non-null, so the final calculation still runs, passing 0 months.
            rowOBRACUN1("BROJPRIZNATIHMJESECI") = 0
        End If

        If Not rowOBRACUN1.IsIDTITULANull Then
            ' TITULA returns a single name column.
            ConnectionTITULA = dsDefault.GetReadOnlyConnection
            ' The command to load the columns into the data row.
            CommandTITULA = ConnectionTITULA.GetCommand("SELECT [NAZIVTITULA] FROM [TITULA] (NOLOCK) WHERE [IDTITULA] = @IDTITULA ", False)
            If CommandTITULA.IDbCommand.Parameters.Count = 0 Then
                CommandTITULA.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTITULA", SqlDbType.Int))
            End If
            CommandTITULA.SetParameter(0, rowOBRACUN1("IDTITULA"))
            READERTITULA = CommandTITULA.FetchData
            ' Check if there are no rows selected.
            If Not CommandTITULA.HasMoreRows Then
                READERTITULA.Close()
                dsDefault.CloseConnection(ConnectionTITULA)
                Throw New TITULAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object(0) {"TITULA"}))
            End If
            ' Read columns.
            rowOBRACUN1("NAZIVTITULA") = dsDefault.Db.GetString(READERTITULA, 0)
            READERTITULA.Close()
            ' Close the connection.
            dsDefault.CloseConnection(ConnectionTITULA)
        Else
            ' With no title key, the name becomes an empty string rather than DBNull.
            rowOBRACUN1("NAZIVTITULA") = ""
        End If

        If Not rowOBRACUN1.IsIDRADNOMJESTONull Then
            ' RADNOMJESTO follows the same pattern: one name column, and an empty string when the
            ' key is null.
            ConnectionRADNOMJESTO = dsDefault.GetReadOnlyConnection
            ' The command to load the columns into the data row.
            CommandRADNOMJESTO = ConnectionRADNOMJESTO.GetCommand("SELECT [NAZIVRADNOMJESTO] FROM [RADNOMJESTO] (NOLOCK) WHERE [IDRADNOMJESTO] = @IDRADNOMJESTO ", False)
            If CommandRADNOMJESTO.IDbCommand.Parameters.Count = 0 Then
                CommandRADNOMJESTO.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRADNOMJESTO", SqlDbType.Int))
            End If
            CommandRADNOMJESTO.SetParameter(0, rowOBRACUN1("IDRADNOMJESTO"))
            READERRADNOMJESTO = CommandRADNOMJESTO.FetchData
            ' Check if there are no rows selected.
            If Not CommandRADNOMJESTO.HasMoreRows Then
                READERRADNOMJESTO.Close()
                dsDefault.CloseConnection(ConnectionRADNOMJESTO)
                Throw New RADNOMJESTOForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object(0) {"RADNOMJESTO"}))
            End If
            ' Read columns.
            rowOBRACUN1("NAZIVRADNOMJESTO") = dsDefault.Db.GetString(READERRADNOMJESTO, 0)
            READERRADNOMJESTO.Close()
            ' Close the connection.
            dsDefault.CloseConnection(ConnectionRADNOMJESTO)
        Else
            ' The empty-string default matches the title, post, profession and org-unit blocks,
            ' not the DBNull used for municipalities.
            rowOBRACUN1("NAZIVRADNOMJESTO") = ""
        End If

        If Not rowOBRACUN1.IsIDSTRUCNASPREMANull Then
            ' This is the first of two STRUCNASPREMA lookups; it uses the worker's own
            ' IDSTRUCNASPREMA.
            ConnectionSTRUCNASPREMA1 = dsDefault.GetReadOnlyConnection
            ' The command to load the columns into the data row.
            CommandSTRUCNASPREMA1 = ConnectionSTRUCNASPREMA1.GetCommand("SELECT [NAZIVSTRUCNASPREMA] FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @IDSTRUCNASPREMA ", False)
            If CommandSTRUCNASPREMA1.IDbCommand.Parameters.Count = 0 Then
                CommandSTRUCNASPREMA1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDSTRUCNASPREMA", SqlDbType.Int))
            End If
            CommandSTRUCNASPREMA1.SetParameter(0, rowOBRACUN1("IDSTRUCNASPREMA"))
            READERSTRUCNASPREMA1 = CommandSTRUCNASPREMA1.FetchData
            ' Check if there are no rows selected.
            If Not CommandSTRUCNASPREMA1.HasMoreRows Then
                READERSTRUCNASPREMA1.Close()
                dsDefault.CloseConnection(ConnectionSTRUCNASPREMA1)
                ' Both STRUCNASPREMA lookups throw the same exception type with the same table
                ' name, so the exception alone does not show which of the two keys failed.
                Throw New STRUCNASPREMAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object(0) {"STRUCNASPREMA"}))
            End If
            ' Read columns.
            rowOBRACUN1("NAZIVSTRUCNASPREMA") = dsDefault.Db.GetString(READERSTRUCNASPREMA1, 0)
            READERSTRUCNASPREMA1.Close()
            ' Close the connection.
            dsDefault.CloseConnection(ConnectionSTRUCNASPREMA1)
        Else
            rowOBRACUN1("NAZIVSTRUCNASPREMA") = ""
        End If

        If Not rowOBRACUN1.IsPOTREBNASTRUCNASPREMAIDSTRUCNASPREMANull Then
            ' This is the second STRUCNASPREMA lookup, keyed by
            ' POTREBNASTRUCNASPREMAIDSTRUCNASPREMA. The alias keeps the returned name apart from
            ' NAZIVSTRUCNASPREMA set by the first lookup.
            ConnectionSTRUCNASPREMA2 = dsDefault.GetReadOnlyConnection
            ' The command to load the columns into the data row.
            CommandSTRUCNASPREMA2 = ConnectionSTRUCNASPREMA2.GetCommand("SELECT [NAZIVSTRUCNASPREMA] AS POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @POTREBNASTRUCNASPREMAIDSTRUCNASPREMA ", False)
            If CommandSTRUCNASPREMA2.IDbCommand.Parameters.Count = 0 Then
                ' The parameter is named after the row column, not after the table key
                ' IDSTRUCNASPREMA it is compared with in the WHERE clause.
                CommandSTRUCNASPREMA2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", SqlDbType.Int))
            End If
            CommandSTRUCNASPREMA2.SetParameter(0, rowOBRACUN1("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"))
            READERSTRUCNASPREMA2 = CommandSTRUCNASPREMA2.FetchData
            ' Check if there are no rows selected.
            If Not CommandSTRUCNASPREMA2.HasMoreRows Then
                READERSTRUCNASPREMA2.Close()
                dsDefault.CloseConnection(ConnectionSTRUCNASPREMA2)
                ' This failure is reported exactly like the first STRUCNASPREMA lookup.
                Throw New STRUCNASPREMAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object(0) {"STRUCNASPREMA"}))
            End If
            ' Read columns.
            rowOBRACUN1("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = dsDefault.Db.GetString(READERSTRUCNASPREMA2, 0)
            READERSTRUCNASPREMA2.Close()
            ' Close the connection.
            dsDefault.CloseConnection(ConnectionSTRUCNASPREMA2)
        Else
            ' Unlike the first STRUCNASPREMA block, a null key here leaves the name as DBNull, not
            ' an empty string.
            rowOBRACUN1("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = DBNull.Value
        End If

        If Not rowOBRACUN1.IsIDSTRUKANull Then
            ' STRUKA returns one name column.
            ConnectionSTRUKA = dsDefault.GetReadOnlyConnection
            ' The command to load the columns into the data row.
            CommandSTRUKA = ConnectionSTRUKA.GetCommand("SELECT [NAZIVSTRUKA] FROM [STRUKA] (NOLOCK) WHERE [IDSTRUKA] = @IDSTRUKA ", False)
            If CommandSTRUKA.IDbCommand.Parameters.Count = 0 Then
                CommandSTRUKA.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDSTRUKA", SqlDbType.Int))
            End If
            CommandSTRUKA.SetParameter(0, rowOBRACUN1("IDSTRUKA"))
            READERSTRUKA = CommandSTRUKA.FetchData
            ' Check if there are no rows selected.
            If Not CommandSTRUKA.HasMoreRows Then
                READERSTRUKA.Close()
                dsDefault.CloseConnection(ConnectionSTRUKA)
                Throw New STRUKAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object(0) {"STRUKA"}))
            End If
            ' Read columns.
            rowOBRACUN1("NAZIVSTRUKA") = dsDefault.Db.GetString(READERSTRUKA, 0)
            READERSTRUKA.Close()
            ' Close the connection.
            dsDefault.CloseConnection(ConnectionSTRUKA)
        Else
            ' With no STRUKA key, the name becomes an empty string.
            rowOBRACUN1("NAZIVSTRUKA") = ""
        End If

        If Not rowOBRACUN1.IsIDORGDIONull Then
            ' ORGDIO's single column is stored under ORGANIZACIJSKIDIO, not under a NAZIV… name.
            ConnectionORGDIO = dsDefault.GetReadOnlyConnection
            ' The command to load the columns into the data row.
            CommandORGDIO = ConnectionORGDIO.GetCommand("SELECT [ORGANIZACIJSKIDIO] FROM [ORGDIO] (NOLOCK) WHERE [IDORGDIO] = @IDORGDIO ", False)
            If CommandORGDIO.IDbCommand.Parameters.Count = 0 Then
                CommandORGDIO.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDORGDIO", SqlDbType.Int))
            End If
            CommandORGDIO.SetParameter(0, rowOBRACUN1("IDORGDIO"))
            READERORGDIO = CommandORGDIO.FetchData
            ' Check if there are no rows selected.
            If Not CommandORGDIO.HasMoreRows Then
                READERORGDIO.Close()
                dsDefault.CloseConnection(ConnectionORGDIO)
                Throw New ORGDIOForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object(0) {"ORGDIO"}))
            End If
            ' Read columns.
            rowOBRACUN1("ORGANIZACIJSKIDIO") = dsDefault.Db.GetString(READERORGDIO, 0)
            READERORGDIO.Close()
            ' Close the connection.
            dsDefault.CloseConnection(ConnectionORGDIO)
        Else
            ' With no org-unit key, the column becomes an empty string.
            rowOBRACUN1("ORGANIZACIJSKIDIO") = ""
        End If

        If Not rowOBRACUN1.IsOPCINARADAIDOPCINENull Then
            ' This is the first of two OPCINA lookups, for the municipality of work. The aliases
            ' prefix the name and PRIREZ so they do not collide with the residence lookup below.
            ConnectionOPCINA1 = dsDefault.GetReadOnlyConnection
            ' The command to load the columns into the data row.
            CommandOPCINA1 = ConnectionOPCINA1.GetCommand("SELECT [NAZIVOPCINE] AS OPCINARADANAZIVOPCINE, [PRIREZ] AS OPCINARADAPRIREZ FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINARADAIDOPCINE ", False)
            If CommandOPCINA1.IDbCommand.Parameters.Count = 0 Then
                ' Municipality keys are bound as NVarChar(4), matching the string keys read from
                ' RADNIK ordinals 34 and 35.
                CommandOPCINA1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OPCINARADAIDOPCINE", SqlDbType.NVarChar, 4))
            End If
            CommandOPCINA1.SetParameter(0, rowOBRACUN1("OPCINARADAIDOPCINE"))
            READEROPCINA1 = CommandOPCINA1.FetchData
            ' Check if there are no rows selected.
            If Not CommandOPCINA1.HasMoreRows Then
                READEROPCINA1.Close()
                dsDefault.CloseConnection(ConnectionOPCINA1)
                ' Both OPCINA lookups throw the same exception type and pass the same table name.
                Throw New OPCINAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object(0) {"OPCINA"}))
            End If
            ' Read columns.
            rowOBRACUN1("OPCINARADANAZIVOPCINE") = dsDefault.Db.GetString(READEROPCINA1, 0)
            ' PRIREZ is read as decimal into the work-municipality column.
            rowOBRACUN1("OPCINARADAPRIREZ") = dsDefault.Db.GetDecimal(READEROPCINA1, 1)
            READEROPCINA1.Close()
            ' Close the connection.
            dsDefault.CloseConnection(ConnectionOPCINA1)
        Else
            ' With no work municipality, both the name and PRIREZ are DBNull, so a missing
            ' municipality is never mistaken for a zero PRIREZ.
            rowOBRACUN1("OPCINARADANAZIVOPCINE") = DBNull.Value
            rowOBRACUN1("OPCINARADAPRIREZ") = DBNull.Value
        End If

        If Not rowOBRACUN1.IsOPCINASTANOVANJAIDOPCINENull Then
            ' This is the second OPCINA lookup, for the municipality of residence. It has the same
            ' shape as the one above but uses its own key, aliases and row columns.
            ConnectionOPCINA2 = dsDefault.GetReadOnlyConnection
            ' The command to load the columns into the data row.
            CommandOPCINA2 = ConnectionOPCINA2.GetCommand("SELECT [NAZIVOPCINE] AS OPCINASTANOVANJANAZIVOPCINE, [PRIREZ] AS OPCINASTANOVANJAPRIREZ FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINASTANOVANJAIDOPCINE ", False)
            If CommandOPCINA2.IDbCommand.Parameters.Count = 0 Then
                ' The parameter type and length match the work-municipality lookup.
                CommandOPCINA2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OPCINASTANOVANJAIDOPCINE", SqlDbType.NVarChar, 4))
            End If
            CommandOPCINA2.SetParameter(0, rowOBRACUN1("OPCINASTANOVANJAIDOPCINE"))
            READEROPCINA2 = CommandOPCINA2.FetchData
            ' Check if there are no rows selected.
            If Not CommandOPCINA2.HasMoreRows Then
                READEROPCINA2.Close()
                dsDefault.CloseConnection(ConnectionOPCINA2)
                ' The failure is indistinguishable by type and message from a missing work
                ' municipality.
                Throw New OPCINAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object(0) {"OPCINA"}))
            End If
            ' Read columns.
            rowOBRACUN1("OPCINASTANOVANJANAZIVOPCINE") = dsDefault.Db.GetString(READEROPCINA2, 0)
            ' The residence PRIREZ goes into its own column, separate from OPCINARADAPRIREZ.
            rowOBRACUN1("OPCINASTANOVANJAPRIREZ") = dsDefault.Db.GetDecimal(READEROPCINA2, 1)
            READEROPCINA2.Close()
            ' Close the connection.
            dsDefault.CloseConnection(ConnectionOPCINA2)
        Else
            ' As with the work municipality, both columns become DBNull when the key is null.
            rowOBRACUN1("OPCINASTANOVANJANAZIVOPCINE") = DBNull.Value
            rowOBRACUN1("OPCINASTANOVANJAPRIREZ") = DBNull.Value
        End If

        If Not rowOBRACUN1.IsRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSANull Then
            ' SKUPPOREZAIDOPRINOSA is keyed by the set id copied from RADNIK ordinal 36. Its name
            ' is aliased with the RADNIKPOREZIDOPRINOS prefix to match the row column.
            ConnectionSKUPPOREZAIDOPRINOSA1 = dsDefault.GetReadOnlyConnection
            ' The command to load the columns into the data row.
            CommandSKUPPOREZAIDOPRINOSA1 = ConnectionSKUPPOREZAIDOPRINOSA1.GetCommand("SELECT [NAZIVSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA FROM [SKUPPOREZAIDOPRINOSA] (NOLOCK) WHERE [IDSKUPPOREZAIDOPRINOSA] = @RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA ", False)
            If CommandSKUPPOREZAIDOPRINOSA1.IDbCommand.Parameters.Count = 0 Then
                CommandSKUPPOREZAIDOPRINOSA1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
            End If
            ' The value bound here is the key written from RADNIK earlier in this method.
            CommandSKUPPOREZAIDOPRINOSA1.SetParameter(0, rowOBRACUN1("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"))
            READERSKUPPOREZAIDOPRINOSA1 = CommandSKUPPOREZAIDOPRINOSA1.FetchData
            ' Check if there are no rows selected.
            If Not CommandSKUPPOREZAIDOPRINOSA1.HasMoreRows Then
                READERSKUPPOREZAIDOPRINOSA1.Close()
                dsDefault.CloseConnection(ConnectionSKUPPOREZAIDOPRINOSA1)
                ' The table name in the message is SKUPPOREZAIDOPRINOSA, matching the exception
                ' type.
                Throw New SKUPPOREZAIDOPRINOSAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object(0) {"SKUPPOREZAIDOPRINOSA"}))
            End If
            ' Read columns.
            rowOBRACUN1("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = dsDefault.Db.GetString(READERSKUPPOREZAIDOPRINOSA1, 0)
            ' Only the set's name is copied; no other columns of the set are loaded here.
            READERSKUPPOREZAIDOPRINOSA1.Close()
            ' Close the connection.
            dsDefault.CloseConnection(ConnectionSKUPPOREZAIDOPRINOSA1)
        Else
            ' A missing set key leaves the name as DBNull.
            rowOBRACUN1("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = DBNull.Value
        End If

        ' AndAlso short-circuits, so the calculation runs only when the parent row has both the
        ' date and the weekly hours and this row has a month count. If any of them is null,
        ' POSTOTAKNASTAZ keeps whatever value it had before. A null BENEFICIRANI key still passes
        ' this check, because that case set the month count to 0.
        If Not rowOBRACUN.IsDATUMOBRACUNASTAZANull AndAlso Not rowOBRACUN.IstjednifondsatiobracunNull AndAlso Not rowOBRACUN1.IsBROJPRIZNATIHMJESECINull Then
            ' The helper receives the worker id, the parent row's date and weekly hours, the month
            ' count, and the configured connection string. It does not use a dsDefault connection;
            ' its result is written straight into POSTOTAKNASTAZ.
            rowOBRACUN1.POSTOTAKNASTAZ = VGHelper.VGOD.PovecanjeKoeficijentaZaStaz(rowOBRACUN1.IDRADNIK, rowOBRACUN.DATUMOBRACUNASTAZA, rowOBRACUN.tjednifondsatiobracun, rowOBRACUN1.BROJPRIZNATIHMJESECI, ZalbeNex.Configuration.ConnectionString.ToString)
        End If

    End Sub

#End Region

End Class
