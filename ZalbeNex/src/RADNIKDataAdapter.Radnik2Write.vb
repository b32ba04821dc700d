' Writes the single RADNIK2 row held in rowRADNIK2 to the database as an insert, update or delete,
' as part of the partial RADNIKDataAdapter class. Insert and update run the extended-table,
' concurrency and confirm checks, bind the row's columns to positional SQL parameters, execute one
' statement through connDefault, raise OnRADNIK2Updated with the statement type and finish with
' EndLevelRadnik2. Delete skips the extended-table check. Before its statement it reloads lookup
' columns from OBUSTAVA and VALUTE into the row, and it forces Gx_mode to Delete around
' EndLevelRadnik2. Update also runs radnikupdateredundancy for the row's IDRADNIK.
Option Strict Off
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Resources
Imports Vallevan.Data


Partial Public Class RADNIKDataAdapter
    Inherits MarshalByRefObject
    Implements IDataAdapter, IRADNIKDataAdapter

    ''' <summary>
    ''' The three checks run before any command is built, so an exception from any of them stops the
    ''' insert before a statement reaches the database and before the event is raised.
    ''' </summary>
    Private Sub InsertRadnik2()
        CheckExtendedTableRadnik2()
        CheckOptimisticConcurrencyRadnik2()
        AfterConfirmRadnik2()
        ' The column list, the VALUES list, the Add calls and the SetParameter indexes must stay
        ' in the same order. Adding a column means changing all four together.
        Dim cmdInsert As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [RADNIK2] ([IDRADNIK], [DATUMUGOVORA], [ZADPOSTOTAKOBUSTAVE], [ZADIZNOSOBUSTAVE], [ZADUKUPNIZNOSKREDITA], [ZADBROJRATAOBUSTAVE], [ZADIZNOSUVALUTI], [ZADVECOTPLACENOBROJRATA], [ZADVECOTPLACENOUKUPNIIZNOS], [MOOBUSTAVAUNIQUE], [POOBUSTAVAUNIQUE], [SIFRAOPISAPLACANJAUNIQUE], [OPISPLACANJAUNIQUE], [MZOBUSTAVAUNIQUE], [PZOBUSTAVAUNIQUE], [ZADISPLACENOKASA], [ZADSALDOKASA], [IDVALUTA], [ZADOBUSTAVAIDOBUSTAVA]) VALUES (@IDRADNIK, @DATUMUGOVORA, @ZADPOSTOTAKOBUSTAVE, @ZADIZNOSOBUSTAVE, @ZADUKUPNIZNOSKREDITA, @ZADBROJRATAOBUSTAVE, @ZADIZNOSUVALUTI, @ZADVECOTPLACENOBROJRATA, @ZADVECOTPLACENOUKUPNIIZNOS, @MOOBUSTAVAUNIQUE, @POOBUSTAVAUNIQUE, @SIFRAOPISAPLACANJAUNIQUE, @OPISPLACANJAUNIQUE, @MZOBUSTAVAUNIQUE, @PZOBUSTAVAUNIQUE, @ZADISPLACENOKASA, @ZADSALDOKASA, @IDVALUTA, @ZADOBUSTAVAIDOBUSTAVA)", False)
        With cmdInsert
            ' Parameters are created only when the returned command has none. If it already has
            ' parameters, they are kept as they are and only their values are set below, so a
            ' changed type or size here does not affect a command that was already populated.
            If (.IDbCommand.Parameters.Count = 0) Then
                .IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
                .IDbCommand.Parameters.Add(New SqlParameter("@DATUMUGOVORA", SqlDbType.DateTime))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADPOSTOTAKOBUSTAVE", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADIZNOSOBUSTAVE", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADUKUPNIZNOSKREDITA", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADBROJRATAOBUSTAVE", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADIZNOSUVALUTI", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADVECOTPLACENOBROJRATA", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADVECOTPLACENOUKUPNIIZNOS", SqlDbType.Decimal))
                ' The sizes 2, 22 and 36 limit the string values sent for these columns.
                ' SqlParameter cuts longer strings to the given size instead of rejecting them.
                .IDbCommand.Parameters.Add(New SqlParameter("@MOOBUSTAVAUNIQUE", SqlDbType.NVarChar, 2))
                .IDbCommand.Parameters.Add(New SqlParameter("@POOBUSTAVAUNIQUE", SqlDbType.NVarChar, 22))
                .IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJAUNIQUE", SqlDbType.NVarChar, 2))
                .IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJAUNIQUE", SqlDbType.NVarChar, 36))
                .IDbCommand.Parameters.Add(New SqlParameter("@MZOBUSTAVAUNIQUE", SqlDbType.NVarChar, 2))
                .IDbCommand.Parameters.Add(New SqlParameter("@PZOBUSTAVAUNIQUE", SqlDbType.NVarChar, 22))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADISPLACENOKASA", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADSALDOKASA", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@IDVALUTA", SqlDbType.Int))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADOBUSTAVAIDOBUSTAVA", SqlDbType.Int))
            End If
            ' SetParameter addresses parameters by position. Index 0 is @IDRADNIK and index 18 is
            ' @ZADOBUSTAVAIDOBUSTAVA, matching the Add order above.
            .SetParameter(0, rowRADNIK2("IDRADNIK"))
            ' The contract date is the only value bound with SetParameterDateObject. The update
            ' and delete bind it the same way, so all three statements treat this key column
            ' alike.
            .SetParameterDateObject(1, rowRADNIK2("DATUMUGOVORA"))
            .SetParameter(2, rowRADNIK2("ZADPOSTOTAKOBUSTAVE"))
            .SetParameter(3, rowRADNIK2("ZADIZNOSOBUSTAVE"))
            .SetParameter(4, rowRADNIK2("ZADUKUPNIZNOSKREDITA"))
            .SetParameter(5, rowRADNIK2("ZADBROJRATAOBUSTAVE"))
            .SetParameter(6, rowRADNIK2("ZADIZNOSUVALUTI"))
            .SetParameter(7, rowRADNIK2("ZADVECOTPLACENOBROJRATA"))
            .SetParameter(8, rowRADNIK2("ZADVECOTPLACENOUKUPNIIZNOS"))
            .SetParameter(9, rowRADNIK2("MOOBUSTAVAUNIQUE"))
            .SetParameter(10, rowRADNIK2("POOBUSTAVAUNIQUE"))
            .SetParameter(11, rowRADNIK2("SIFRAOPISAPLACANJAUNIQUE"))
            .SetParameter(12, rowRADNIK2("OPISPLACANJAUNIQUE"))
            .SetParameter(13, rowRADNIK2("MZOBUSTAVAUNIQUE"))
            .SetParameter(14, rowRADNIK2("PZOBUSTAVAUNIQUE"))
            .SetParameter(15, rowRADNIK2("ZADISPLACENOKASA"))
            .SetParameter(16, rowRADNIK2("ZADSALDOKASA"))
            .SetParameter(17, rowRADNIK2("IDVALUTA"))
            .SetParameter(18, rowRADNIK2("ZADOBUSTAVAIDOBUSTAVA"))
            .ExecuteStmt()
            ' A duplicate key is detected after execution through the command's DupKey flag. It is
            ' turned into a RADNIK2DuplicateKeyException carrying the "noupdate" resource text, so
            ' the Insert event and EndLevelRadnik2 are not reached.
            If cmdInsert.DupKey Then
                Throw New RADNIK2DuplicateKeyException(resourceManager.GetString("noupdate"))
            End If
        End With
        ' The event is raised only after the statement ran without a duplicate key, and handlers
        ' receive the same row object that was written.
        OnRADNIK2Updated(New RADNIK2EventArgs(rowRADNIK2, StatementType.Insert))
        EndLevelRadnik2()
    End Sub
    ''' <summary>
    ''' The key columns IDRADNIK, ZADOBUSTAVAIDOBUSTAVA and DATUMUGOVORA appear only in the WHERE
    ''' clause. This statement therefore changes the other sixteen columns of the matching row but
    ''' never moves a row to a different key.
    ''' </summary>
    Private Sub UpdateRadnik2()
        CheckExtendedTableRadnik2()
        CheckOptimisticConcurrencyRadnik2()
        AfterConfirmRadnik2()
        Dim cmdUpdate As ReadWriteCommand = connDefault.GetCommand("UPDATE [RADNIK2] SET [ZADPOSTOTAKOBUSTAVE]=@ZADPOSTOTAKOBUSTAVE, [ZADIZNOSOBUSTAVE]=@ZADIZNOSOBUSTAVE, [ZADUKUPNIZNOSKREDITA]=@ZADUKUPNIZNOSKREDITA, [ZADBROJRATAOBUSTAVE]=@ZADBROJRATAOBUSTAVE, [ZADIZNOSUVALUTI]=@ZADIZNOSUVALUTI, [ZADVECOTPLACENOBROJRATA]=@ZADVECOTPLACENOBROJRATA, [ZADVECOTPLACENOUKUPNIIZNOS]=@ZADVECOTPLACENOUKUPNIIZNOS, [MOOBUSTAVAUNIQUE]=@MOOBUSTAVAUNIQUE, [POOBUSTAVAUNIQUE]=@POOBUSTAVAUNIQUE, [SIFRAOPISAPLACANJAUNIQUE]=@SIFRAOPISAPLACANJAUNIQUE, [OPISPLACANJAUNIQUE]=@OPISPLACANJAUNIQUE, [MZOBUSTAVAUNIQUE]=@MZOBUSTAVAUNIQUE, [PZOBUSTAVAUNIQUE]=@PZOBUSTAVAUNIQUE, [ZADISPLACENOKASA]=@ZADISPLACENOKASA, [ZADSALDOKASA]=@ZADSALDOKASA, [IDVALUTA]=@IDVALUTA  WHERE [IDRADNIK] = @IDRADNIK AND [ZADOBUSTAVAIDOBUSTAVA] = @ZADOBUSTAVAIDOBUSTAVA AND [DATUMUGOVORA] = @DATUMUGOVORA", False)
        With cmdUpdate
            ' The parameter order differs from the insert. The sixteen SET values take indexes 0
            ' to 15, and the three WHERE keys follow at 16 to 18. For example, @IDRADNIK is index
            ' 16 here but index 0 in InsertRadnik2, so indexes cannot be copied between the two
            ' methods.
            If (.IDbCommand.Parameters.Count = 0) Then
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADPOSTOTAKOBUSTAVE", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADIZNOSOBUSTAVE", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADUKUPNIZNOSKREDITA", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADBROJRATAOBUSTAVE", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADIZNOSUVALUTI", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADVECOTPLACENOBROJRATA", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADVECOTPLACENOUKUPNIIZNOS", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@MOOBUSTAVAUNIQUE", SqlDbType.NVarChar, 2))
                .IDbCommand.Parameters.Add(New SqlParameter("@POOBUSTAVAUNIQUE", SqlDbType.NVarChar, 22))
                .IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJAUNIQUE", SqlDbType.NVarChar, 2))
                .IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJAUNIQUE", SqlDbType.NVarChar, 36))
                .IDbCommand.Parameters.Add(New SqlParameter("@MZOBUSTAVAUNIQUE", SqlDbType.NVarChar, 2))
                .IDbCommand.Parameters.Add(New SqlParameter("@PZOBUSTAVAUNIQUE", SqlDbType.NVarChar, 22))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADISPLACENOKASA", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADSALDOKASA", SqlDbType.Decimal))
                .IDbCommand.Parameters.Add(New SqlParameter("@IDVALUTA", SqlDbType.Int))
                .IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADOBUSTAVAIDOBUSTAVA", SqlDbType.Int))
                .IDbCommand.Parameters.Add(New SqlParameter("@DATUMUGOVORA", SqlDbType.DateTime))
            End If
            ' Each index below matches the Add order above. The three key values at 16 to 18
            ' select the row being changed.
            .SetParameter(0, rowRADNIK2("ZADPOSTOTAKOBUSTAVE"))
            .SetParameter(1, rowRADNIK2("ZADIZNOSOBUSTAVE"))
            .SetParameter(2, rowRADNIK2("ZADUKUPNIZNOSKREDITA"))
            .SetParameter(3, rowRADNIK2("ZADBROJRATAOBUSTAVE"))
            .SetParameter(4, rowRADNIK2("ZADIZNOSUVALUTI"))
            .SetParameter(5, rowRADNIK2("ZADVECOTPLACENOBROJRATA"))
            .SetParameter(6, rowRADNIK2("ZADVECOTPLACENOUKUPNIIZNOS"))
            .SetParameter(7, rowRADNIK2("MOOBUSTAVAUNIQUE"))
            .SetParameter(8, rowRADNIK2("POOBUSTAVAUNIQUE"))
            .SetParameter(9, rowRADNIK2("SIFRAOPISAPLACANJAUNIQUE"))
            .SetParameter(10, rowRADNIK2("OPISPLACANJAUNIQUE"))
            .SetParameter(11, rowRADNIK2("MZOBUSTAVAUNIQUE"))
            .SetParameter(12, rowRADNIK2("PZOBUSTAVAUNIQUE"))
            .SetParameter(13, rowRADNIK2("ZADISPLACENOKASA"))
            .SetParameter(14, rowRADNIK2("ZADSALDOKASA"))
            .SetParameter(15, rowRADNIK2("IDVALUTA"))
            .SetParameter(16, rowRADNIK2("IDRADNIK"))
            .SetParameter(17, rowRADNIK2("ZADOBUSTAVAIDOBUSTAVA"))
            .SetParameterDateObject(18, rowRADNIK2("DATUMUGOVORA"))
            .ExecuteStmt()
        End With
        ' This runs only on the update path, not on insert or delete. It is built on dsDefault and
        ' is given the row's IDRADNIK. It runs after the UPDATE and before the Update event, so
        ' event handlers run after it has executed.
        Dim radnikupdateredundancyobj As New radnikupdateredundancy(dsDefault)
        radnikupdateredundancyobj.execute(rowRADNIK2.IDRADNIK)
        OnRADNIK2Updated(New RADNIK2EventArgs(rowRADNIK2, StatementType.Update))
        EndLevelRadnik2()
    End Sub
    ''' <summary>
    ''' The delete path sets Gx_mode to Delete before the checks and does not call
    ''' CheckExtendedTableRadnik2. OnDeleteControlsRadnik2 refreshes the row's lookup columns before
    ''' AfterConfirmRadnik2 runs.
    ''' </summary>
    Private Sub DeleteRadnik2()
        Gx_mode = StatementType.Delete
        CheckOptimisticConcurrencyRadnik2()
        OnDeleteControlsRadnik2()
        AfterConfirmRadnik2()
        ' The delete identifies the row by the same three key columns as the update's WHERE
        ' clause, bound at indexes 0 to 2 in the Add order below.
        Dim cmdDelete As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [RADNIK2]  WHERE [IDRADNIK] = @IDRADNIK AND [ZADOBUSTAVAIDOBUSTAVA] = @ZADOBUSTAVAIDOBUSTAVA AND [DATUMUGOVORA] = @DATUMUGOVORA", False)
        With cmdDelete
            If (.IDbCommand.Parameters.Count = 0) Then
                .IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
                .IDbCommand.Parameters.Add(New SqlParameter("@ZADOBUSTAVAIDOBUSTAVA", SqlDbType.Int))
                .IDbCommand.Parameters.Add(New SqlParameter("@DATUMUGOVORA", SqlDbType.DateTime))
            End If
            ' The ErrorMask is set on this command right before its parameters are filled. Neither
            ' the insert nor the update sets it.
            .ErrorMask = Vallevan.Data.ErrorMask.NotFound
            .SetParameter(0, rowRADNIK2("IDRADNIK"))
            .SetParameter(1, rowRADNIK2("ZADOBUSTAVAIDOBUSTAVA"))
            .SetParameterDateObject(2, rowRADNIK2("DATUMUGOVORA"))
            .ExecuteStmt()
        End With
        ' The event is raised before rowRADNIK2.Delete(). After Delete, reading the current values
        ' of a DataRow raises an exception, so handlers still need to be able to read the row
        ' here.
        OnRADNIK2Updated(New RADNIK2EventArgs(rowRADNIK2, StatementType.Delete))
        rowRADNIK2.Delete()
        ' Gx_mode is saved in sMode53, forced to Delete for the EndLevelRadnik2 call, and then put
        ' back. Whatever mode the calls above left in place is therefore what the caller sees
        ' afterward.
        sMode53 = Gx_mode
        Gx_mode = StatementType.Delete
        EndLevelRadnik2()
        Gx_mode = sMode53
    End Sub
    ''' <summary>
    ''' Copies the descriptive OBUSTAVA fields for the row's ZADOBUSTAVAIDOBUSTAVA into the
    ''' ZADOBUSTAVA columns and VRSTAOBUSTAVE. It then fills NAZIVVALUTA and TECAJ from VALUTE. Each
    ''' lookup opens its own read-only connection from dsDefault and returns it through
    ''' CloseConnection when it is done.
    ''' </summary>
    Private Sub OnDeleteControlsRadnik2()
        Dim dcRead As ReadOnlyCommand
        Dim rcRead As ReadOnlyCommand
        Dim connDefaultRead As ReadOnlyConnection
        connDefaultRead = dsDefault.GetReadOnlyConnection()
        ' The NOLOCK hint reads OBUSTAVA without taking shared locks, so this lookup can see
        ' uncommitted changes made by other transactions.
        dcRead = connDefaultRead.GetCommand("SELECT [NAZIVOBUSTAVA] AS ZADOBUSTAVANAZIVOBUSTAVA, [MZOBUSTAVA] AS ZADOBUSTAVAMZOBUSTAVA, [PZOBUSTAVA] AS ZADOBUSTAVAPZOBUSTAVA, [VBDIOBUSTAVA] AS ZADOBUSTAVAVBDIOBUSTAVA, [ZRNOBUSTAVA] AS ZADOBUSTAVAZRNOBUSTAVA, [PRIMATELJOBUSTAVA1] AS ZADOBUSTAVAPRIMATELJOBUSTAVA1, [PRIMATELJOBUSTAVA2] AS ZADOBUSTAVAPRIMATELJOBUSTAVA2, [PRIMATELJOBUSTAVA3] AS ZADOBUSTAVAPRIMATELJOBUSTAVA3, [SIFRAOPISAPLACANJAOBUSTAVA] AS ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA, [OPISPLACANJAOBUSTAVA] AS ZADOBUSTAVAOPISPLACANJAOBUSTAVA, [POOBUSTAVA] AS ZADOBUSTAVAPOOBUSTAVA, [MOOBUSTAVA] AS ZADOBUSTAVAMOOBUSTAVA, [VRSTAOBUSTAVE] FROM [OBUSTAVA] (NOLOCK) WHERE [IDOBUSTAVA] = @ZADOBUSTAVAIDOBUSTAVA ", False)
        If (dcRead.IDbCommand.Parameters.Count = 0) Then
            dcRead.IDbCommand.Parameters.Add(New SqlParameter("@ZADOBUSTAVAIDOBUSTAVA", SqlDbType.Int))
        End If
        dcRead.SetParameter(0, rowRADNIK2("ZADOBUSTAVAIDOBUSTAVA"))
        ' The reader's column indexes follow the SELECT order. For example, index 0 is
        ' NAZIVOBUSTAVA and index 12 is VRSTAOBUSTAVE, which is read as a 16-bit integer.
        Dim drRead As IDataReader = dcRead.FetchData()
        ' If no OBUSTAVA row matches, none of these thirteen row columns are touched and they keep
        ' the values they already had.
        If (dcRead.HasMoreRows) Then
            rowRADNIK2("ZADOBUSTAVANAZIVOBUSTAVA") = dsDefault.Db.GetString(drRead, 0)
            rowRADNIK2("ZADOBUSTAVAMZOBUSTAVA") = dsDefault.Db.GetString(drRead, 1)
            rowRADNIK2("ZADOBUSTAVAPZOBUSTAVA") = dsDefault.Db.GetString(drRead, 2)
            rowRADNIK2("ZADOBUSTAVAVBDIOBUSTAVA") = dsDefault.Db.GetString(drRead, 3)
            rowRADNIK2("ZADOBUSTAVAZRNOBUSTAVA") = dsDefault.Db.GetString(drRead, 4)
            rowRADNIK2("ZADOBUSTAVAPRIMATELJOBUSTAVA1") = dsDefault.Db.GetString(drRead, 5)
            rowRADNIK2("ZADOBUSTAVAPRIMATELJOBUSTAVA2") = dsDefault.Db.GetString(drRead, 6)
            rowRADNIK2("ZADOBUSTAVAPRIMATELJOBUSTAVA3") = dsDefault.Db.GetString(drRead, 7)
            rowRADNIK2("ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA") = dsDefault.Db.GetString(drRead, 8)
            rowRADNIK2("ZADOBUSTAVAOPISPLACANJAOBUSTAVA") = dsDefault.Db.GetString(drRead, 9)
            rowRADNIK2("ZADOBUSTAVAPOOBUSTAVA") = dsDefault.Db.GetString(drRead, 10)
            rowRADNIK2("ZADOBUSTAVAMOOBUSTAVA") = dsDefault.Db.GetString(drRead, 11)
            rowRADNIK2("VRSTAOBUSTAVE") = dsDefault.Db.GetInt16(drRead, 12)
        End If
        ' The reader is closed before its connection is handed back, so the connection is not
        ' returned while a reader is still open on it.
        drRead.Close()
        dsDefault.CloseConnection(connDefaultRead)
        ' When IDVALUTA is null, no query is sent. NAZIVVALUTA is set to an empty string and TECAJ
        ' to zero, so the currency columns never keep values from an earlier currency.
        If Not rowRADNIK2.IsIDVALUTANull() Then
            Dim connDefaultRead1 As ReadOnlyConnection
            connDefaultRead1 = dsDefault.GetReadOnlyConnection()
            rcRead = connDefaultRead1.GetCommand("SELECT [NAZIVVALUTA], [TECAJ] FROM [VALUTE] (NOLOCK) WHERE [IDVALUTA] = @IDVALUTA ", False)
            If (rcRead.IDbCommand.Parameters.Count = 0) Then
                rcRead.IDbCommand.Parameters.Add(New SqlParameter("@IDVALUTA", SqlDbType.Int))
            End If
            rcRead.SetParameter(0, rowRADNIK2("IDVALUTA"))
            Dim rrRead As IDataReader = rcRead.FetchData()
            ' If IDVALUTA is set but no VALUTE row matches, NAZIVVALUTA and TECAJ keep their
            ' current values. This differs from the null case, which clears them.
            If (rcRead.HasMoreRows) Then
                rowRADNIK2("NAZIVVALUTA") = dsDefault.Db.GetString(rrRead, 0)
                rowRADNIK2("TECAJ") = dsDefault.Db.GetDecimal(rrRead, 1)
            End If
            rrRead.Close()
            dsDefault.CloseConnection(connDefaultRead1)
        Else
            rowRADNIK2("NAZIVVALUTA") = ""
            rowRADNIK2("TECAJ") = 0
        End If
    End Sub
    Private Sub EndLevelRadnik2()
        If Gx_mode <> StatementType.Insert Then
        End If
    End Sub

End Class
