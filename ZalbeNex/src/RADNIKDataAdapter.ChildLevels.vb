' Copies employee records from the select reader RADNIKSelect5 into the typed dataset RADNIKSet
' and raises update events for the RADNIK table and its four detail tables, RADNIK1 to RADNIK4. A
' load starts with a Scan method, either ScanStartRadnik or one of the ScanBy filters.
' LoadDataRadnik then uses RcdFound23 to decide whether a record is waiting and repeats
' ScanLoadRadnik, LoadRowRadnik, CreateNewRowRadnik and ScanNextRadnik until no record is left or
' maxRows is reached. It then closes the reader and connection. Each detail table follows the same
' create, scan and load order, and each new detail row takes IDRADNIK from the current rowRADNIK,
' so the parent row must be filled first.
Imports Vallevan.Data
Public Partial Class RADNIKDataAdapter
    Inherits MarshalByRefObject
    Implements IDataAdapter
    Implements IRADNIKDataAdapter

    ''' <summary>
    ''' Sets the mode to Select so event handlers see a read. It then copies one reader row into
    ''' rowRADNIK by column ordinal. Ordinals 0 to 63 must match the select list's column order and
    ''' types exactly, so adding or moving a column in the query means renumbering every line below.
    ''' </summary>
    Private Sub ScanLoadRadnik()
        Gx_mode = System.Data.StatementType.Select
        ' When the command reports no further row, neither rowRADNIK nor RcdFound23 changes, so
        ' the caller's flag stays as it was.
        If cmRADNIKSelect5.HasMoreRows Then
            RcdFound23 = 1
            ' Each getter must match the column's type. For example, ordinal 0 is read as Int32
            ' and ordinal 1 as Boolean, and a mismatch fails at this line.
            rowRADNIK("IDRADNIK") = dsDefault.Db.GetInt32(RADNIKSelect5, 0)
            rowRADNIK("AKTIVAN") = dsDefault.Db.GetBoolean(RADNIKSelect5, 1)
            rowRADNIK("PREZIME") = dsDefault.Db.GetString(RADNIKSelect5, 2)
            rowRADNIK("IME") = dsDefault.Db.GetString(RADNIKSelect5, 3)
            rowRADNIK("JMBG") = dsDefault.Db.GetString(RADNIKSelect5, 4)
            rowRADNIK("OIB") = dsDefault.Db.GetString(RADNIKSelect5, 5)
            rowRADNIK("DATUMRODJENJA") = dsDefault.Db.GetDateTime(RADNIKSelect5, 6)
            rowRADNIK("SPOL") = dsDefault.Db.GetString(RADNIKSelect5, 7)
            rowRADNIK("ulica") = dsDefault.Db.GetString(RADNIKSelect5, 8)
            rowRADNIK("mjesto") = dsDefault.Db.GetString(RADNIKSelect5, 9)
            rowRADNIK("kucnibroj") = dsDefault.Db.GetString(RADNIKSelect5, 10)
            rowRADNIK("OPCINARADANAZIVOPCINE") = dsDefault.Db.GetString(RADNIKSelect5, 11)
            rowRADNIK("OPCINASTANOVANJANAZIVOPCINE") = dsDefault.Db.GetString(RADNIKSelect5, 12)
            rowRADNIK("OPCINASTANOVANJAPRIREZ") = dsDefault.Db.GetDecimal(RADNIKSelect5, 13)
            rowRADNIK("OPCINASTANOVANJAVBDIOPCINA") = dsDefault.Db.GetString(RADNIKSelect5, 14)
            rowRADNIK("OPCINASTANOVANJAZRNOPCINA") = dsDefault.Db.GetString(RADNIKSelect5, 15)
            rowRADNIK("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = dsDefault.Db.GetString(RADNIKSelect5, 16)
            rowRADNIK("NAZIVBANKE1") = dsDefault.Db.GetString(RADNIKSelect5, 17)
            rowRADNIK("NAZIVBANKE2") = dsDefault.Db.GetString(RADNIKSelect5, 18)
            rowRADNIK("NAZIVBANKE3") = dsDefault.Db.GetString(RADNIKSelect5, 19)
            rowRADNIK("VBDIBANKE") = dsDefault.Db.GetString(RADNIKSelect5, 20)
            rowRADNIK("ZRNBANKE") = dsDefault.Db.GetString(RADNIKSelect5, 21)
            rowRADNIK("TEKUCI") = dsDefault.Db.GetString(RADNIKSelect5, 22)
            rowRADNIK("TEKUCI2") = dsDefault.Db.GetString(RADNIKSelect5, 23)
            rowRADNIK("ZBIRNINETO") = dsDefault.Db.GetBoolean(RADNIKSelect5, 24)
            rowRADNIK("SIFRAOPISAPLACANJANETO") = dsDefault.Db.GetString(RADNIKSelect5, 25)
            rowRADNIK("OPISPLACANJANETO") = dsDefault.Db.GetString(RADNIKSelect5, 26)
            rowRADNIK("TJEDNIFONDSATI") = dsDefault.Db.GetDecimal(RADNIKSelect5, 27)
            rowRADNIK("KOEFICIJENT") = dsDefault.Db.GetDecimal(RADNIKSelect5, 28)
            rowRADNIK("POSTOTAKOSLOBODJENJAODPOREZA") = dsDefault.Db.GetDecimal(RADNIKSelect5, 29)
            rowRADNIK("IPIDENTIFIKATOR") = dsDefault.Db.GetString(RADNIKSelect5, 30)
            rowRADNIK("UZIMAUOBZIROSNOVICEDOPRINOSA") = dsDefault.Db.GetBoolean(RADNIKSelect5, 31)
            rowRADNIK("TJEDNIFONDSATISTAZ") = dsDefault.Db.GetDecimal(RADNIKSelect5, 32)
            rowRADNIK("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI") = dsDefault.Db.GetDateTime(RADNIKSelect5, 33)
            ' Years, months and days of service are read as Int16, not Int32, so the table columns
            ' must accept that type.
            rowRADNIK("GODINESTAZA") = dsDefault.Db.GetInt16(RADNIKSelect5, 34)
            rowRADNIK("MJESECISTAZA") = dsDefault.Db.GetInt16(RADNIKSelect5, 35)
            rowRADNIK("DANISTAZA") = dsDefault.Db.GetInt16(RADNIKSelect5, 36)
            rowRADNIK("NAZIVBENEFICIRANI") = dsDefault.Db.GetString(RADNIKSelect5, 37)
            rowRADNIK("DATUMPRESTANKARADNOGODNOSA") = dsDefault.Db.GetDateTime(RADNIKSelect5, 38)
            rowRADNIK("BROJMIROVINSKOG") = dsDefault.Db.GetString(RADNIKSelect5, 39)
            rowRADNIK("BROJZDRAVSTVENOG") = dsDefault.Db.GetString(RADNIKSelect5, 40)
            rowRADNIK("MBO") = dsDefault.Db.GetString(RADNIKSelect5, 41)
            rowRADNIK("NAZIVTITULA") = dsDefault.Db.GetString(RADNIKSelect5, 42)
            rowRADNIK("NAZIVRADNOMJESTO") = dsDefault.Db.GetString(RADNIKSelect5, 43)
            rowRADNIK("NAZIVSTRUCNASPREMA") = dsDefault.Db.GetString(RADNIKSelect5, 44)
            rowRADNIK("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = dsDefault.Db.GetString(RADNIKSelect5, 45)
            rowRADNIK("NAZIVSTRUKA") = dsDefault.Db.GetString(RADNIKSelect5, 46)
            rowRADNIK("NAZIVBRACNOSTANJE") = dsDefault.Db.GetString(RADNIKSelect5, 47)
            rowRADNIK("ORGANIZACIJSKIDIO") = dsDefault.Db.GetString(RADNIKSelect5, 48)
            ' Ordinals 49 to 63 hold the key columns, which the LoadBy methods below filter on.
            rowRADNIK("BANKADDIDBANKE") = dsDefault.Db.GetInt32(RADNIKSelect5, 49)
            rowRADNIK("ZIRO") = dsDefault.Db.GetString(RADNIKSelect5, 50)
            rowRADNIK("IDBANKE") = dsDefault.Db.GetInt32(RADNIKSelect5, 51)
            rowRADNIK("IDBANKE2") = dsDefault.Db.GetInt32(RADNIKSelect5, 52)
            rowRADNIK("IDBENEFICIRANI") = dsDefault.Db.GetString(RADNIKSelect5, 53)
            rowRADNIK("IDTITULA") = dsDefault.Db.GetInt32(RADNIKSelect5, 54)
            rowRADNIK("IDRADNOMJESTO") = dsDefault.Db.GetInt32(RADNIKSelect5, 55)
            rowRADNIK("IDSTRUCNASPREMA") = dsDefault.Db.GetInt32(RADNIKSelect5, 56)
            rowRADNIK("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA") = dsDefault.Db.GetInt32(RADNIKSelect5, 57)
            rowRADNIK("IDSTRUKA") = dsDefault.Db.GetInt32(RADNIKSelect5, 58)
            rowRADNIK("IDBRACNOSTANJE") = dsDefault.Db.GetInt32(RADNIKSelect5, 59)
            rowRADNIK("IDORGDIO") = dsDefault.Db.GetInt32(RADNIKSelect5, 60)
            rowRADNIK("OPCINARADAIDOPCINE") = dsDefault.Db.GetString(RADNIKSelect5, 61)
            rowRADNIK("OPCINASTANOVANJAIDOPCINE") = dsDefault.Db.GetString(RADNIKSelect5, 62)
            rowRADNIK("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") = dsDefault.Db.GetInt32(RADNIKSelect5, 63)
        End If
    End Sub

    ''' <summary>
    ''' Closes the reader before handing its connection back to dsDefault. LoadDataRadnik calls this
    ''' even when no record was found, so every scan it follows gets closed.
    ''' </summary>
    Private Sub ScanEndRadnik()
        RADNIKSelect5.Close()
        dsDefault.CloseConnection(connRADNIKSelect5)
    End Sub

    ''' <summary>
    ''' Gx_Mode and Gx_mode are the same field, because Visual Basic ignores case. Handlers
    ''' therefore receive whatever statement type the last step set, such as Select after
    ''' ScanLoadRadnik.
    ''' </summary>
    Private Sub AfterConfirmRadnik()
        OnRADNIKUpdating(New RADNIKEventArgs(rowRADNIK, Gx_Mode))
    End Sub

    ''' <summary>
    ''' The new row is detached, meaning it is not yet part of the RADNIK table. It joins the table
    ''' only through AddRowRadnik.
    ''' </summary>
    Private Sub CreateNewRowRadnik()
        rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow()
    End Sub

    ''' <summary>
    ''' A fresh row is created first because ScanLoadRadnik writes into rowRADNIK rather than
    ''' creating its own row.
    ''' </summary>
    Private Sub LoadChildRadnik(ByVal startRow As Integer, ByVal maxRows As Integer)
        CreateNewRowRadnik()
        ScanStartRadnik(startRow, maxRows)
        LoadDataRadnik(maxRows)
    End Sub

    ''' <summary>
    ''' BeginLoadData on all five tables suspends notifications, index upkeep and constraint checks
    ''' while rows arrive. EndLoadData at the end turns them back on and can throw if the loaded
    ''' rows break a constraint.
    ''' </summary>
    Private Sub LoadDataRadnik(ByVal maxRows As Integer)
        RADNIKSet.RADNIK4.BeginLoadData()
        RADNIKSet.RADNIK3.BeginLoadData()
        RADNIKSet.RADNIK2.BeginLoadData()
        RADNIKSet.RADNIK1.BeginLoadData()
        RADNIKSet.RADNIK.BeginLoadData()
        Dim rowCount As Integer
        rowCount = 0
        ' With no record waiting, the method skips straight to closing the scan.
        If RcdFound23 <> 0 Then
            ScanLoadRadnik()
            ' For example, with maxRows = 2 and five matching records, the body runs at rowCount 0
            ' and 1, so two rows are loaded. With maxRows = 0 nothing is loaded. A negative
            ' maxRows never equals rowCount, so every record is loaded.
            Do While (RcdFound23 <> 0 AndAlso rowCount <> maxRows)
                rowCount = rowCount + 1
                LoadRowRadnik()
                ' A new row is created after each load so the next ScanNextRadnik does not
                ' overwrite the row just stored.
                CreateNewRowRadnik()
                ScanNextRadnik()
            Loop

        End If

        ' Runs on both the found and not-found paths, so the reader and connection are released
        ' either way.
        ScanEndRadnik()

        ' The tables end loading in the same order they began, with the detail tables before
        ' RADNIK.
        RADNIKSet.RADNIK4.EndLoadData()
        RADNIKSet.RADNIK3.EndLoadData()
        RADNIKSet.RADNIK2.EndLoadData()
        RADNIKSet.RADNIK1.EndLoadData()
        RADNIKSet.RADNIK.EndLoadData()

    End Sub

    ''' <summary>
    ''' Each LoadBy method runs a different filtered scan and then shares LoadDataRadnik. None of
    ''' them creates a row first, so rowRADNIK must already hold a row, because ScanLoadRadnik
    ''' writes into it.
    ''' </summary>
    Private Sub LoadByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(ByVal startRow As Integer, ByVal maxRows As Integer)
        ScanByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(startRow, maxRows)
        LoadDataRadnik(maxRows)
    End Sub

    ''' <summary>
    ''' Filters on the column read at ordinal 61. The next method filters on ordinal 62.
    ''' </summary>
    Private Sub LoadByOPCINARADAIDOPCINE(ByVal startRow As Integer, ByVal maxRows As Integer)
        ScanByOPCINARADAIDOPCINE(startRow, maxRows)
        LoadDataRadnik(maxRows)
    End Sub

    Private Sub LoadByOPCINASTANOVANJAIDOPCINE(ByVal startRow As Integer, ByVal maxRows As Integer)
        ScanByOPCINASTANOVANJAIDOPCINE(startRow, maxRows)
        LoadDataRadnik(maxRows)
    End Sub

    Private Sub LoadByIDBRACNOSTANJE(ByVal startRow As Integer, ByVal maxRows As Integer)
        ScanByIDBRACNOSTANJE(startRow, maxRows)
        LoadDataRadnik(maxRows)
    End Sub

    Private Sub LoadByIDSTRUKA(ByVal startRow As Integer, ByVal maxRows As Integer)
        ScanByIDSTRUKA(startRow, maxRows)
        LoadDataRadnik(maxRows)
    End Sub

    Private Sub LoadByIDSTRUCNASPREMA(ByVal startRow As Integer, ByVal maxRows As Integer)
        ScanByIDSTRUCNASPREMA(startRow, maxRows)
        LoadDataRadnik(maxRows)
    End Sub

    ''' <summary>
    ''' The two qualification filters use separate key columns, read at ordinals 56 and 57.
    ''' </summary>
    Private Sub LoadByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal startRow As Integer, ByVal maxRows As Integer)
        ScanByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(startRow, maxRows)
        LoadDataRadnik(maxRows)
    End Sub

    Private Sub LoadByIDRADNOMJESTO(ByVal startRow As Integer, ByVal maxRows As Integer)
        ScanByIDRADNOMJESTO(startRow, maxRows)
        LoadDataRadnik(maxRows)
    End Sub

    Private Sub LoadByIDTITULA(ByVal startRow As Integer, ByVal maxRows As Integer)
        ScanByIDTITULA(startRow, maxRows)
        LoadDataRadnik(maxRows)
    End Sub

    Private Sub LoadByIDBENEFICIRANI(ByVal startRow As Integer, ByVal maxRows As Integer)
        ScanByIDBENEFICIRANI(startRow, maxRows)
        LoadDataRadnik(maxRows)
    End Sub

    Private Sub LoadByIDBANKE(ByVal startRow As Integer, ByVal maxRows As Integer)
        ScanByIDBANKE(startRow, maxRows)
        LoadDataRadnik(maxRows)
    End Sub

    Private Sub LoadByIDORGDIO(ByVal startRow As Integer, ByVal maxRows As Integer)
        ScanByIDORGDIO(startRow, maxRows)
        LoadDataRadnik(maxRows)
    End Sub

    ''' <summary>
    ''' Copying IDRADNIK from the current parent row links every RADNIK1 row to the employee being
    ''' loaded. This must run after rowRADNIK holds that employee.
    ''' </summary>
    Private Sub CreateNewRowRadnik1()
        rowRADNIK1 = RADNIKSet.RADNIK1.NewRADNIK1Row()
        rowRADNIK1.IDRADNIK = rowRADNIK.IDRADNIK
    End Sub

    ''' <summary>
    ''' The order is fixed: create the linked row, open the scan, then copy rows until none are
    ''' left.
    ''' </summary>
    Private Sub LoadChildRadnik1()
        CreateNewRowRadnik1()
        ScanStartRadnik1()
        LoadDataRadnik1()
    End Sub

    ''' <summary>
    ''' Unlike LoadDataRadnik, this method has no row limit and does not call BeginLoadData itself.
    ''' It copies every detail row while RcdFound24 is nonzero and then closes the scan.
    ''' </summary>
    Private Sub LoadDataRadnik1()
        Do While RcdFound24 <> 0
            LoadRowRadnik1()
            CreateNewRowRadnik1()
            ScanNextRadnik1()
        Loop

        ScanEndRadnik1()

    End Sub

    ''' <summary>
    ''' Same linking rule as RADNIK1, with IDRADNIK taken from the current parent row.
    ''' </summary>
    Private Sub CreateNewRowRadnik2()
        rowRADNIK2 = RADNIKSet.RADNIK2.NewRADNIK2Row()
        rowRADNIK2.IDRADNIK = rowRADNIK.IDRADNIK
    End Sub

    Private Sub LoadChildRadnik2()
        CreateNewRowRadnik2()
        ScanStartRadnik2()
        LoadDataRadnik2()
    End Sub

    Private Sub LoadDataRadnik2()
        ' RADNIK2 uses RcdFound53 as its flag. The flag numbers do not follow the table numbers.
        Do While RcdFound53 <> 0
            LoadRowRadnik2()
            CreateNewRowRadnik2()
            ScanNextRadnik2()
        Loop

        ScanEndRadnik2()

    End Sub

    ''' <summary>
    ''' Links each new RADNIK3 row to the current employee through IDRADNIK.
    ''' </summary>
    Private Sub CreateNewRowRadnik3()
        rowRADNIK3 = RADNIKSet.RADNIK3.NewRADNIK3Row()
        rowRADNIK3.IDRADNIK = rowRADNIK.IDRADNIK
    End Sub

    Private Sub LoadChildRadnik3()
        CreateNewRowRadnik3()
        ScanStartRadnik3()
        LoadDataRadnik3()
    End Sub

    Private Sub LoadDataRadnik3()
        ' Loops on RcdFound26 and then closes the RADNIK3 scan.
        Do While RcdFound26 <> 0
            LoadRowRadnik3()
            CreateNewRowRadnik3()
            ScanNextRadnik3()
        Loop

        ScanEndRadnik3()

    End Sub

    ''' <summary>
    ''' Links each new RADNIK4 row to the current employee through IDRADNIK.
    ''' </summary>
    Private Sub CreateNewRowRadnik4()
        rowRADNIK4 = RADNIKSet.RADNIK4.NewRADNIK4Row()
        rowRADNIK4.IDRADNIK = rowRADNIK.IDRADNIK
    End Sub

    Private Sub LoadChildRadnik4()
        CreateNewRowRadnik4()
        ScanStartRadnik4()
        LoadDataRadnik4()
    End Sub

    Private Sub LoadDataRadnik4()
        ' Loops on RcdFound27 and then closes the RADNIK4 scan.
        Do While RcdFound27 <> 0
            LoadRowRadnik4()
            CreateNewRowRadnik4()
            ScanNextRadnik4()
        Loop

        ScanEndRadnik4()

    End Sub
    
    ''' <summary>
    ''' A DataRow can be added to a table only once. Adding the same rowRADNIK twice raises an
    ''' exception, so this must come after CreateNewRowRadnik.
    ''' </summary>
    Private Sub AddRowRadnik()
        RADNIKSet.RADNIK.AddRADNIKRow(rowRADNIK)
    End Sub

#Region "RADNIK4"

    ''' <summary>
    ''' RADNIK4UpdatedEvent is the hidden delegate field Visual Basic creates for the RADNIK4Updated
    ''' event. It is Nothing while no handler is attached.
    ''' </summary>
    Private Sub OnRADNIK4Updated(ByVal e As RADNIK4EventArgs)
        If Not (RADNIK4UpdatedEvent Is Nothing) Then
            RaiseEvent RADNIK4Updated(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' Handlers receive the adapter itself as the sender along with the event data.
    ''' </summary>
    Private Sub OnRADNIK4Updating(ByVal e As RADNIK4EventArgs)
        If Not (RADNIK4UpdatingEvent Is Nothing) Then
            RaiseEvent RADNIK4Updating(Me, e)
        End If
    End Sub
#End Region

#Region "RADNIK3"

    Private Sub OnRADNIK3Updated(ByVal e As RADNIK3EventArgs)
        If Not (RADNIK3UpdatedEvent Is Nothing) Then
            RaiseEvent RADNIK3Updated(Me, e)
        End If
    End Sub

    Private Sub OnRADNIK3Updating(ByVal e As RADNIK3EventArgs)
        If Not (RADNIK3UpdatingEvent Is Nothing) Then
            RaiseEvent RADNIK3Updating(Me, e)
        End If
    End Sub
#End Region

#Region "RADNIK2"

    Private Sub OnRADNIK2Updated(ByVal e As RADNIK2EventArgs)
        If Not (RADNIK2UpdatedEvent Is Nothing) Then
            RaiseEvent RADNIK2Updated(Me, e)
        End If
    End Sub

    Private Sub OnRADNIK2Updating(ByVal e As RADNIK2EventArgs)
        If Not (RADNIK2UpdatingEvent Is Nothing) Then
            RaiseEvent RADNIK2Updating(Me, e)
        End If
    End Sub
#End Region

#Region "RADNIK1"

    Private Sub OnRADNIK1Updated(ByVal e As RADNIK1EventArgs)
        If Not (RADNIK1UpdatedEvent Is Nothing) Then
            RaiseEvent RADNIK1Updated(Me, e)
        End If
    End Sub

    Private Sub OnRADNIK1Updating(ByVal e As RADNIK1EventArgs)
        If Not (RADNIK1UpdatingEvent Is Nothing) Then
            RaiseEvent RADNIK1Updating(Me, e)
        End If
    End Sub
#End Region

#Region "RADNIK"

    ''' <summary>
    ''' Raised with the RADNIK table's own event data type. The detail tables each raise their own
    ''' events.
    ''' </summary>
    Private Sub OnRADNIKUpdated(ByVal e As RADNIKEventArgs)
        If Not (RADNIKUpdatedEvent Is Nothing) Then
            RaiseEvent RADNIKUpdated(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' Called from AfterConfirmRadnik, which supplies the current row and mode.
    ''' </summary>
    Private Sub OnRADNIKUpdating(ByVal e As RADNIKEventArgs)
        If Not (RADNIKUpdatingEvent Is Nothing) Then
            RaiseEvent RADNIKUpdating(Me, e)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Disposes dsDefault, which also provides the reader helpers and connection handling used
    ''' above. No load should run after this.
    ''' </summary>
    Protected Sub Cleanup()
        Me.dsDefault.Dispose()
    End Sub


#Region "Private Data Members"

#Region "Auto Incrementer Data Members"
#End Region

#Region "Adapter's Command Counters"
#End Region

#End Region


End Class
