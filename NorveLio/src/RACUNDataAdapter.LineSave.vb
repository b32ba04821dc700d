' Writes one RACUN1 row held in rowRACUN1 to the database and keeps its looked-up and computed
' columns in step with it. Insert and update first read CIJENA, NABAVNA and NAZIVPROIZVOD from
' PROIZVOD, STOPA from POREZ and three DJELATNIK columns, throwing a foreign-key exception when a
' referenced row is missing. They then recompute pdvstavke, rabatiznos, netto and iznos and move
' the parent rowRACUN.PDV according to Gx_mode. Each write path then calls the UPDLOCK comparison
' against the m__...Original values, then AfterConfirmRacun1, the SQL statement, OnRACUN1Updated
' and finally EndLevelRacun1. OnLoadActionsRacun1 repeats the arithmetic when a row is loaded and
' records the m__...Previous values.
Imports System.Data.SqlClient
Imports System.Resources

Partial Public Class RACUNDataAdapter
    Inherits MarshalByRefObject
    Implements IDataAdapter, IRACUNDataAdapter

#Region "Constructor"

#End Region

#Region "Properties"

#End Region

#Region "Events"

    ''' <summary>
    ''' Recomputes the line's derived values from cijenaproizvoda, rabat, KOLICINAPROIZVODA and
    ''' STOPA, shifts rowRACUN.PDV by pdvstavke, and stores pdvstavke and iznos in the
    ''' m__...Previous fields for later saves.
    ''' </summary>
    Private Sub OnLoadActionsRacun1()
        If Not rowRACUN1.IsSTOPANull() Then
            ' Per-unit discount is rounded, subtracted from the price, multiplied by quantity,
            ' rounded, then multiplied by STOPA/100 and rounded again; e.g. price 100, rabat 10,
            ' quantity 3, STOPA 20 gives 10, 90, 270 and pdvstavke 54, if RoundUP keeps these
            ' whole values as they are. A null STOPA leaves pdvstavke as it was.
            rowRACUN1.pdvstavke = VGHelper.DBFunkcije.RoundUP(((VGHelper.DBFunkcije.RoundUP((VGHelper.DBFunkcije.RoundUP((rowRACUN1.cijenaproizvoda - VGHelper.DBFunkcije.RoundUP(((rowRACUN1.cijenaproizvoda * rowRACUN1.rabat) / 100)))) * rowRACUN1.KOLICINAPROIZVODA)) * rowRACUN1.STOPA) / 100))
        End If
        ' Because this is assigned before the mode branch, in Update mode the added and subtracted
        ' terms are equal and PDV becomes m__PDVPrevious, while in Delete mode PDV becomes
        ' m__PDVPrevious minus the pdvstavke just computed.
        m__pdvstavkePrevious = rowRACUN1.pdvstavke
        If Gx_mode = StatementType.Insert Then
            rowRACUN.PDV = (m__PDVPrevious + rowRACUN1.pdvstavke)
        Else
            If Gx_mode = StatementType.Update Then
                rowRACUN.PDV = ((m__PDVPrevious + rowRACUN1.pdvstavke) - m__pdvstavkePrevious)
            Else
                If Gx_mode = StatementType.Delete Then
                    rowRACUN.PDV = (m__PDVPrevious - m__pdvstavkePrevious)
                End If
            End If
        End If
        ' With the numbers above, rabatiznos is 10 * 3 = 30 and netto is 90 per unit. Discount is
        ' rounded per unit before multiplying, so it can differ from rounding the discount on the
        ' whole quantity.
        rowRACUN1.rabatiznos = (VGHelper.DBFunkcije.RoundUP(((rowRACUN1.cijenaproizvoda * rowRACUN1.rabat) / 100)) * rowRACUN1.KOLICINAPROIZVODA)
        rowRACUN1.netto = (rowRACUN1.cijenaproizvoda - VGHelper.DBFunkcije.RoundUP(((rowRACUN1.cijenaproizvoda * rowRACUN1.rabat) / 100)))
        ' iznos uses the same rounded netto times quantity, giving 270 in the example.
        rowRACUN1.iznos = VGHelper.DBFunkcije.RoundUP((((rowRACUN1.cijenaproizvoda - VGHelper.DBFunkcije.RoundUP(((rowRACUN1.cijenaproizvoda * rowRACUN1.rabat) / 100)))) * rowRACUN1.KOLICINAPROIZVODA))
        m__iznosPrevious = rowRACUN1.iznos
    End Sub

#End Region

#Region "Extended Data"

    ''' <summary>
    ''' Fills the row's looked-up columns from PROIZVOD, POREZ and DJELATNIK, then recomputes the
    ''' derived values. Unlike OnLoadActionsRacun1 it does not update m__pdvstavkePrevious, so
    ''' Update and Delete subtract the value recorded earlier.
    ''' </summary>
    Private Sub CheckExtendedTableRacun1()
        StandaloneModalRacun1()
        Dim sSelectCmd As Vallevan.Data.ReadOnlyCommand
        Dim reader As IDataReader
        Dim reader1 As IDataReader
        Dim reader2 As IDataReader
        Dim sSelectConn As Vallevan.Data.ReadOnlyConnection
        Dim sParentConn As Vallevan.Data.ReadOnlyConnection

        sSelectConn = dsDefault.GetReadOnlyConnection()
        ' Each lookup opens its own read-only connection and closes it before the next one, on
        ' both the success and the throwing paths.
        sSelectCmd = sSelectConn.GetCommand("SELECT [IDPOREZ], [CIJENA], [NABAVNA], [NAZIVPROIZVOD] FROM [PROIZVOD] (NOLOCK) WHERE [IDPROIZVOD] = @IDPROIZVOD ", False)
        ' Parameters are added only when the command has none yet, so a command that already
        ' carries them is reused without adding them twice.
        If (sSelectCmd.IDbCommand.Parameters.Count = 0) Then
            sSelectCmd.IDbCommand.Parameters.Add(New SqlParameter("@IDPROIZVOD", SqlDbType.Int))
        End If
        sSelectCmd.SetParameter(0, rowRACUN1("IDPROIZVOD"))


        reader = sSelectCmd.FetchData()
        ' A missing product row ends the save. The reader and connection are closed here because
        ' the throw skips the closes further down.
        If Not sSelectCmd.HasMoreRows Then
            reader.Close()
            dsDefault.CloseConnection(sSelectConn)
            Throw New PROIZVODForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "PROIZVOD"))
        Else
            ' m__IDPOREZIsNull, passed here with the read, decides below whether the POREZ lookup
            ' runs at all.
            m_IDPOREZ = dsDefault.Db.GetInt32(reader, 0, m__IDPOREZIsNull)
            rowRACUN1("CIJENA") = dsDefault.Db.GetDecimal(reader, 1)
            rowRACUN1("NABAVNA") = dsDefault.Db.GetDecimal(reader, 2)
            rowRACUN1("NAZIVPROIZVOD") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(reader, 3))
        End If
        reader.Close()
        dsDefault.CloseConnection(sSelectConn)
        ' A product with a tax id must match a POREZ row, or POREZForeignKeyNotFoundException is
        ' thrown after the reader and connection are closed.
        If Not m__IDPOREZIsNull Then
            sParentConn = dsDefault.GetReadOnlyConnection()
            sSelectCmd = sParentConn.GetCommand("SELECT [STOPA] FROM [POREZ] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)
            If (sSelectCmd.IDbCommand.Parameters.Count = 0) Then
                sSelectCmd.IDbCommand.Parameters.Add(New SqlParameter("@IDPOREZ", SqlDbType.Int))
            End If
            sSelectCmd.SetParameter(0, m_IDPOREZ)

            reader2 = sSelectCmd.FetchData()
            If Not sSelectCmd.HasMoreRows Then
                reader2.Close()
                dsDefault.CloseConnection(sParentConn)
                Throw New POREZForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "POREZ"))
            Else
                rowRACUN1("STOPA") = dsDefault.Db.GetDecimal(reader2, 0)
            End If
            reader2.Close()
            dsDefault.CloseConnection(sParentConn)
        Else
            ' A product without a tax id gets STOPA 0, so the pdvstavke computed next is built on
            ' a zero rate instead of staying null.
            rowRACUN1("STOPA") = 0
        End If

        ' Same arithmetic as OnLoadActionsRacun1, now using the STOPA and product data just read.
        If Not rowRACUN1.IsSTOPANull() Then
            rowRACUN1.pdvstavke = VGHelper.DBFunkcije.RoundUP(((VGHelper.DBFunkcije.RoundUP((VGHelper.DBFunkcije.RoundUP((rowRACUN1.cijenaproizvoda - VGHelper.DBFunkcije.RoundUP(((rowRACUN1.cijenaproizvoda * rowRACUN1.rabat) / 100)))) * rowRACUN1.KOLICINAPROIZVODA)) * rowRACUN1.STOPA) / 100))
        End If
        If Gx_mode = StatementType.Insert Then
            rowRACUN.PDV = (m__PDVPrevious + rowRACUN1.pdvstavke)
        Else
            If Gx_mode = StatementType.Update Then
                rowRACUN.PDV = ((m__PDVPrevious + rowRACUN1.pdvstavke) - m__pdvstavkePrevious)
            Else
                If Gx_mode = StatementType.Delete Then
                    rowRACUN.PDV = (m__PDVPrevious - m__pdvstavkePrevious)
                End If
            End If
        End If
        ' Recomputed after the lookups so the derived columns reflect the current cijenaproizvoda,
        ' rabat and quantity before AfterConfirmRacun1 and the SQL statement run.
        rowRACUN1.rabatiznos = (VGHelper.DBFunkcije.RoundUP(((rowRACUN1.cijenaproizvoda * rowRACUN1.rabat) / 100)) * rowRACUN1.KOLICINAPROIZVODA)
        rowRACUN1.netto = (rowRACUN1.cijenaproizvoda - VGHelper.DBFunkcije.RoundUP(((rowRACUN1.cijenaproizvoda * rowRACUN1.rabat) / 100)))
        rowRACUN1.iznos = VGHelper.DBFunkcije.RoundUP((((rowRACUN1.cijenaproizvoda - VGHelper.DBFunkcije.RoundUP(((rowRACUN1.cijenaproizvoda * rowRACUN1.rabat) / 100)))) * rowRACUN1.KOLICINAPROIZVODA))

        ' The employee reference is optional: a null id clears the three employee columns instead
        ' of querying.
        If Not rowRACUN1.IsTKOJEODRADIOIDDJELATNIKNull() Then
            sParentConn = dsDefault.GetReadOnlyConnection()
            sSelectCmd = sParentConn.GetCommand("SELECT [IME] AS TKOJEODRADIOIME, [ADRESA] AS TKOJEODRADIOADRESA, [MOBITEL] AS TKOJEODRADIOMOBITEL FROM [DJELATNIK] (NOLOCK) WHERE [IDDJELATNIK] = @TKOJEODRADIOIDDJELATNIK ", False)
            If (sSelectCmd.IDbCommand.Parameters.Count = 0) Then
                sSelectCmd.IDbCommand.Parameters.Add(New SqlParameter("@TKOJEODRADIOIDDJELATNIK", SqlDbType.Int))
            End If
            sSelectCmd.SetParameter(0, rowRACUN1("TKOJEODRADIOIDDJELATNIK"))

            reader1 = sSelectCmd.FetchData()
            ' A missing DJELATNIK row is an error only for a nonzero id. An id of 0 with no match
            ' passes, and the three columns keep whatever values they already had.
            If Not sSelectCmd.HasMoreRows AndAlso 0 <> rowRACUN1.TKOJEODRADIOIDDJELATNIK Then
                reader1.Close()
                dsDefault.CloseConnection(sParentConn)
                Throw New DJELATNIKForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "DJELATNIK"))
            End If
            ' Columns are copied only when a row was actually found, which the zero-id case above
            ' can leave false.
            If sSelectCmd.HasMoreRows Then
                rowRACUN1("TKOJEODRADIOIME") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(reader1, 0))
                rowRACUN1("TKOJEODRADIOADRESA") = dsDefault.Db.GetString(reader1, 1)
                rowRACUN1("TKOJEODRADIOMOBITEL") = dsDefault.Db.GetString(reader1, 2)
            End If
            reader1.Close()
            dsDefault.CloseConnection(sParentConn)
        Else
            rowRACUN1("TKOJEODRADIOIME") = System.Convert.DBNull
            rowRACUN1("TKOJEODRADIOADRESA") = System.Convert.DBNull
            rowRACUN1("TKOJEODRADIOMOBITEL") = System.Convert.DBNull
        End If

    End Sub

#End Region

#Region "CRUD Methods"

#Region "Optimistic Concurrency"

    ''' <summary>
    ''' Outside Insert mode, reads the stored line under UPDLOCK and throws
    ''' RACUN1DataLockedException if the read reports a lock. It throws RACUN1DataChangedException
    ''' if the row is gone or any stored value differs from its m__...Original copy: price, nabavna,
    ''' quantity, rabat, product or employee. The key columns are compared only through the WHERE
    ''' clause.
    ''' </summary>
    Private Sub CheckOptimisticConcurrencyRacun1()
        Dim CmdOCC As Vallevan.Data.ReadWriteCommand
        Dim reader As IDataReader
        If Gx_mode <> StatementType.Insert Then
            CmdOCC = connDefault.GetCommand("SELECT [IDRACUN], [RACUNGODINA], [idstavkaracuna], [cijenaproizvoda], [nabavnaproizvoda], [KOLICINAPROIZVODA], [rabat], [IDPROIZVOD], [TKOJEODRADIOIDDJELATNIK] AS TKOJEODRADIOIDDJELATNIK FROM [RACUN1] (UPDLOCK) WHERE [IDRACUN] = @IDRACUN AND [RACUNGODINA] = @RACUNGODINA AND [idstavkaracuna] = @idstavkaracuna ", False)
            If CmdOCC.IDbCommand.Parameters.Count = 0 Then
                CmdOCC.IDbCommand.Parameters.Add(New SqlParameter("@IDRACUN", SqlDbType.Int))
                CmdOCC.IDbCommand.Parameters.Add(New SqlParameter("@RACUNGODINA", SqlDbType.NVarChar, 4))
                CmdOCC.IDbCommand.Parameters.Add(New SqlParameter("@idstavkaracuna", SqlDbType.Int))
            End If
            CmdOCC.SetParameter(0, rowRACUN1("IDRACUN"))
            CmdOCC.SetParameter(1, rowRACUN1("RACUNGODINA"))
            CmdOCC.SetParameter(2, rowRACUN1("idstavkaracuna"))
            reader = CmdOCC.FetchData()
            If CmdOCC.Locked Then
                reader.Close()
                Throw New RACUN1DataLockedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "RACUN1"))
            End If
            ' The OrElse chain stops at the missing-row test, so the reader columns are never read
            ' when no row came back. The same short-circuit protects the employee comparison on
            ' the next line.
            _Condition = False
            If Not CmdOCC.HasMoreRows OrElse _
               Not m__cijenaproizvodaOriginal.Equals(dsDefault.Db.GetDecimal(reader, 3)) OrElse _
               Not m__nabavnaproizvodaOriginal.Equals(dsDefault.Db.GetDecimal(reader, 4)) OrElse _
               Not m__KOLICINAPROIZVODAOriginal.Equals(dsDefault.Db.GetDecimal(reader, 5)) OrElse _
               Not m__rabatOriginal.Equals(dsDefault.Db.GetDecimal(reader, 6)) OrElse _
               Not m__IDPROIZVODOriginal.Equals(dsDefault.Db.GetInt32(reader, 7)) Then
                _Condition = True
            End If
            If _Condition OrElse Not m__TKOJEODRADIOIDDJELATNIKOriginal.Equals(dsDefault.Db.GetInt32(reader, 8)) Then
                reader.Close()
                Throw New RACUN1DataChangedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "RACUN1"))
            End If
            reader.Close()
        End If
    End Sub

#End Region

#Region "Table Level CRUD"

    'Transact-SQL generation for the Insert method
    Private Sub InsertRacun1()
        Dim CmdIns As Vallevan.Data.ReadWriteCommand
        ' Order matters: lookups and derived values first, then the concurrency check, which does
        ' no query while Gx_mode is Insert, then AfterConfirmRacun1 before anything is written.
        CheckExtendedTableRacun1()
        CheckOptimisticConcurrencyRacun1()
        AfterConfirmRacun1()
        ' Only key and base columns are stored. Looked-up and computed values such as STOPA,
        ' pdvstavke and iznos stay in the DataRow alone.
        CmdIns = connDefault.GetCommand("INSERT INTO [RACUN1] ([IDRACUN], [RACUNGODINA], [idstavkaracuna], [cijenaproizvoda], [nabavnaproizvoda], [KOLICINAPROIZVODA], [rabat], [IDPROIZVOD], [TKOJEODRADIOIDDJELATNIK]) VALUES (@IDRACUN, @RACUNGODINA, @idstavkaracuna, @cijenaproizvoda, @nabavnaproizvoda, @KOLICINAPROIZVODA, @rabat, @IDPROIZVOD, @TKOJEODRADIOIDDJELATNIK)", False)
        If CmdIns.IDbCommand.Parameters.Count = 0 Then
            CmdIns.IDbCommand.Parameters.Add(New SqlParameter("@IDRACUN", SqlDbType.Int))
            CmdIns.IDbCommand.Parameters.Add(New SqlParameter("@RACUNGODINA", SqlDbType.NVarChar, 4))
            CmdIns.IDbCommand.Parameters.Add(New SqlParameter("@idstavkaracuna", SqlDbType.Int))
            CmdIns.IDbCommand.Parameters.Add(New SqlParameter("@cijenaproizvoda", SqlDbType.Decimal))
            CmdIns.IDbCommand.Parameters.Add(New SqlParameter("@nabavnaproizvoda", SqlDbType.Decimal))
            CmdIns.IDbCommand.Parameters.Add(New SqlParameter("@KOLICINAPROIZVODA", SqlDbType.Decimal))
            CmdIns.IDbCommand.Parameters.Add(New SqlParameter("@rabat", SqlDbType.Decimal))
            CmdIns.IDbCommand.Parameters.Add(New SqlParameter("@IDPROIZVOD", SqlDbType.Int))
            CmdIns.IDbCommand.Parameters.Add(New SqlParameter("@TKOJEODRADIOIDDJELATNIK", SqlDbType.Int))
        End If
        ' SetParameter works by index, so these positions must match the order of the
        ' Parameters.Add calls above.
        CmdIns.SetParameter(0, rowRACUN1("IDRACUN"))
        CmdIns.SetParameter(1, rowRACUN1("RACUNGODINA"))
        CmdIns.SetParameter(2, rowRACUN1("idstavkaracuna"))
        CmdIns.SetParameter(3, rowRACUN1("cijenaproizvoda"))
        CmdIns.SetParameter(4, rowRACUN1("nabavnaproizvoda"))
        CmdIns.SetParameter(5, rowRACUN1("KOLICINAPROIZVODA"))
        CmdIns.SetParameter(6, rowRACUN1("rabat"))
        CmdIns.SetParameter(7, rowRACUN1("IDPROIZVOD"))
        CmdIns.SetParameter(8, rowRACUN1("TKOJEODRADIOIDDJELATNIK"))
        CmdIns.ExecuteStmt()
        ' On a duplicate key the exception is thrown before OnRACUN1Updated and EndLevelRacun1, so
        ' neither runs for a rejected insert.
        If CmdIns.DupKey Then
            Throw New RACUN1DuplicateKeyException(resourceManager.GetString("noupdate"))
        End If
        OnRACUN1Updated(New RACUN1EventArgs(rowRACUN1, StatementType.Insert))
        EndLevelRacun1()
    End Sub

    'Transact-SQL generation for the Update method
    Private Sub UpdateRacun1()
        Dim CmdUpd As Vallevan.Data.ReadWriteCommand
        ' Same preparation order as the insert, so a changed product or employee is validated and
        ' the derived values are refreshed before the row is compared and written.
        CheckExtendedTableRacun1()
        CheckOptimisticConcurrencyRacun1()
        AfterConfirmRacun1()
        CmdUpd = connDefault.GetCommand("UPDATE [RACUN1] SET [cijenaproizvoda]=@cijenaproizvoda, [nabavnaproizvoda]=@nabavnaproizvoda, [KOLICINAPROIZVODA]=@KOLICINAPROIZVODA, [rabat]=@rabat, [IDPROIZVOD]=@IDPROIZVOD, [TKOJEODRADIOIDDJELATNIK]=@TKOJEODRADIOIDDJELATNIK  WHERE [IDRACUN] = @IDRACUN AND [RACUNGODINA] = @RACUNGODINA AND [idstavkaracuna] = @idstavkaracuna", False)

        If CmdUpd.IDbCommand.Parameters.Count = 0 Then
            CmdUpd.IDbCommand.Parameters.Add(New SqlParameter("@cijenaproizvoda", SqlDbType.Decimal))
            CmdUpd.IDbCommand.Parameters.Add(New SqlParameter("@nabavnaproizvoda", SqlDbType.Decimal))
            CmdUpd.IDbCommand.Parameters.Add(New SqlParameter("@KOLICINAPROIZVODA", SqlDbType.Decimal))
            CmdUpd.IDbCommand.Parameters.Add(New SqlParameter("@rabat", SqlDbType.Decimal))
            CmdUpd.IDbCommand.Parameters.Add(New SqlParameter("@IDPROIZVOD", SqlDbType.Int))
            CmdUpd.IDbCommand.Parameters.Add(New SqlParameter("@TKOJEODRADIOIDDJELATNIK", SqlDbType.Int))
            CmdUpd.IDbCommand.Parameters.Add(New SqlParameter("@IDRACUN", SqlDbType.Int))
            CmdUpd.IDbCommand.Parameters.Add(New SqlParameter("@RACUNGODINA", SqlDbType.NVarChar, 4))
            CmdUpd.IDbCommand.Parameters.Add(New SqlParameter("@idstavkaracuna", SqlDbType.Int))
        End If
        ' The key parameters come last here, in line with the Add order above, not first as in the
        ' insert.
        CmdUpd.SetParameter(0, rowRACUN1("cijenaproizvoda"))
        CmdUpd.SetParameter(1, rowRACUN1("nabavnaproizvoda"))
        CmdUpd.SetParameter(2, rowRACUN1("KOLICINAPROIZVODA"))
        CmdUpd.SetParameter(3, rowRACUN1("rabat"))
        CmdUpd.SetParameter(4, rowRACUN1("IDPROIZVOD"))
        CmdUpd.SetParameter(5, rowRACUN1("TKOJEODRADIOIDDJELATNIK"))
        CmdUpd.SetParameter(6, rowRACUN1("IDRACUN"))
        CmdUpd.SetParameter(7, rowRACUN1("RACUNGODINA"))
        CmdUpd.SetParameter(8, rowRACUN1("idstavkaracuna"))
        CmdUpd.ExecuteStmt()
        OnRACUN1Updated(New RACUN1EventArgs(rowRACUN1, StatementType.Update))
        EndLevelRacun1()
    End Sub

    'Transact-SQL generation for the Delete method
    Private Sub DeleteRacun1()
        Dim CmdDlt As Vallevan.Data.ReadWriteCommand
        ' Gx_mode is set before the concurrency check so that the check runs its query, and so
        ' that delete-specific handling in the calls that follow sees Delete.
        Me.Gx_mode = StatementType.Delete
        CheckOptimisticConcurrencyRacun1()
        OnDeleteControlsRacun1()
        AfterConfirmRacun1()
        CmdDlt = connDefault.GetCommand("DELETE FROM [RACUN1]  WHERE [IDRACUN] = @IDRACUN AND [RACUNGODINA] = @RACUNGODINA AND [idstavkaracuna] = @idstavkaracuna", False)
        If CmdDlt.IDbCommand.Parameters.Count = 0 Then
            CmdDlt.IDbCommand.Parameters.Add(New SqlParameter("@IDRACUN", SqlDbType.Int))
            CmdDlt.IDbCommand.Parameters.Add(New SqlParameter("@RACUNGODINA", SqlDbType.NVarChar, 4))
            CmdDlt.IDbCommand.Parameters.Add(New SqlParameter("@idstavkaracuna", SqlDbType.Int))
        End If
        CmdDlt.ErrorMask = Vallevan.Data.ErrorMask.NoDeleteError
        CmdDlt.SetParameter(0, rowRACUN1("IDRACUN"))
        CmdDlt.SetParameter(1, rowRACUN1("RACUNGODINA"))
        CmdDlt.SetParameter(2, rowRACUN1("idstavkaracuna"))
        CmdDlt.ExecuteStmt()
        OnRACUN1Updated(New RACUN1EventArgs(rowRACUN1, StatementType.Delete))
        ' The event is raised while the row's values can still be read. After DataRow.Delete the
        ' current values of the row can no longer be read.
        rowRACUN1.Delete()
        ' EndLevelRacun1 runs with Gx_mode forced to Delete, and the value held just before is
        ' restored afterwards through sMode61.
        sMode61 = Me.Gx_mode
        Me.Gx_mode = StatementType.Delete
        EndLevelRacun1()
        Me.Gx_mode = sMode61
    End Sub

#End Region

#End Region

#Region "Form Helper Methods"

#End Region

#Region "Old Alias Fields"
#End Region

End Class
