' Loads rows of the OBRACUN table from the database into OBRACUNSet, saves the OBRACUN1 child rows
' of the current parent record, and raises the adapter's Updating and Updated events for each
' table. A load runs LoadChildObracun, which creates a blank row, then ScanStartObracun opens a
' read-only connection and builds a paged SELECT, LoadDataObracun walks the reader through
' ScanLoadObracun and ScanNextObracun, and ScanEndObracun closes the reader and connection. A save
' runs ProcessLevelObracun, which visits changed OBRACUN1 rows whose key matches rowOBRACUN and
' sends each to insert, delete or update. These methods share the class fields rowOBRACUN,
' rowOBRACUN1 and Gx_mode, plus RcdFound79, which is 1 only while the reader sits on a record.
Imports System.Globalization
Imports Vallevan.Data


'''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUNDataAdapter/*' />
Partial Public Class OBRACUNDataAdapter
    Inherits MarshalByRefObject
    Implements System.Data.IDataAdapter, IOBRACUNDataAdapter



#Region "Events"

    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUN8Updated/*' />
    Public Event OBRACUN8Updated As ZalbeNex.OBRACUNDataAdapter.OBRACUN8UpdateEventHandler

    ''' <summary>
    ''' Each On... method raises one event; OBRACUN8UpdatedEvent is the backing field that Visual
    ''' Basic creates for the event, and it is Nothing while no handler is attached, so the check
    ''' skips raising then.
    ''' </summary>
    Private Sub OnOBRACUN8Updated(e As OBRACUNDataAdapter.OBRACUN8EventArgs)
        If Not (OBRACUN8UpdatedEvent Is Nothing) Then
            RaiseEvent OBRACUN8Updated(Me, e)
        End If
    End Sub

    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUN8Updating/*' />
    Public Event OBRACUN8Updating As ZalbeNex.OBRACUNDataAdapter.OBRACUN8UpdateEventHandler

    ''' <summary>
    ''' The Updating raisers follow the same pattern as the Updated ones; AfterConfirmObracun shows
    ''' the Updating event for OBRACUN being fired with the row and the current Gx_mode.
    ''' </summary>
    Private Sub OnOBRACUN8Updating(e As OBRACUNDataAdapter.OBRACUN8EventArgs)
        If Not (OBRACUN8UpdatingEvent Is Nothing) Then
            RaiseEvent OBRACUN8Updating(Me, e)
        End If
    End Sub


    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUN7Updated/*' />
    Public Event OBRACUN7Updated As ZalbeNex.OBRACUNDataAdapter.OBRACUN7UpdateEventHandler

    Private Sub OnOBRACUN7Updated(e As OBRACUNDataAdapter.OBRACUN7EventArgs)
        If Not (OBRACUN7UpdatedEvent Is Nothing) Then
            RaiseEvent OBRACUN7Updated(Me, e)
        End If
    End Sub

    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUN7Updating/*' />
    Public Event OBRACUN7Updating As ZalbeNex.OBRACUNDataAdapter.OBRACUN7UpdateEventHandler

    Private Sub OnOBRACUN7Updating(e As OBRACUNDataAdapter.OBRACUN7EventArgs)
        If Not (OBRACUN7UpdatingEvent Is Nothing) Then
            RaiseEvent OBRACUN7Updating(Me, e)
        End If
    End Sub


    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUN6Updated/*' />
    Public Event OBRACUN6Updated As ZalbeNex.OBRACUNDataAdapter.OBRACUN6UpdateEventHandler

    Private Sub OnOBRACUN6Updated(e As OBRACUNDataAdapter.OBRACUN6EventArgs)
        If Not (OBRACUN6UpdatedEvent Is Nothing) Then
            RaiseEvent OBRACUN6Updated(Me, e)
        End If
    End Sub

    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUN6Updating/*' />
    Public Event OBRACUN6Updating As ZalbeNex.OBRACUNDataAdapter.OBRACUN6UpdateEventHandler

    Private Sub OnOBRACUN6Updating(e As OBRACUNDataAdapter.OBRACUN6EventArgs)
        If Not (OBRACUN6UpdatingEvent Is Nothing) Then
            RaiseEvent OBRACUN6Updating(Me, e)
        End If
    End Sub


    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUN5Updated/*' />
    Public Event OBRACUN5Updated As ZalbeNex.OBRACUNDataAdapter.OBRACUN5UpdateEventHandler

    Private Sub OnOBRACUN5Updated(e As OBRACUNDataAdapter.OBRACUN5EventArgs)
        If Not (OBRACUN5UpdatedEvent Is Nothing) Then
            RaiseEvent OBRACUN5Updated(Me, e)
        End If
    End Sub

    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUN5Updating/*' />
    Public Event OBRACUN5Updating As ZalbeNex.OBRACUNDataAdapter.OBRACUN5UpdateEventHandler

    Private Sub OnOBRACUN5Updating(e As OBRACUNDataAdapter.OBRACUN5EventArgs)
        If Not (OBRACUN5UpdatingEvent Is Nothing) Then
            RaiseEvent OBRACUN5Updating(Me, e)
        End If
    End Sub


    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUN4Updated/*' />
    Public Event OBRACUN4Updated As ZalbeNex.OBRACUNDataAdapter.OBRACUN4UpdateEventHandler

    Private Sub OnOBRACUN4Updated(e As OBRACUNDataAdapter.OBRACUN4EventArgs)
        If Not (OBRACUN4UpdatedEvent Is Nothing) Then
            RaiseEvent OBRACUN4Updated(Me, e)
        End If
    End Sub

    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUN4Updating/*' />
    Public Event OBRACUN4Updating As ZalbeNex.OBRACUNDataAdapter.OBRACUN4UpdateEventHandler

    Private Sub OnOBRACUN4Updating(e As OBRACUNDataAdapter.OBRACUN4EventArgs)
        If Not (OBRACUN4UpdatingEvent Is Nothing) Then
            RaiseEvent OBRACUN4Updating(Me, e)
        End If
    End Sub


    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUN3Updated/*' />
    Public Event OBRACUN3Updated As ZalbeNex.OBRACUNDataAdapter.OBRACUN3UpdateEventHandler

    Private Sub OnOBRACUN3Updated(e As OBRACUNDataAdapter.OBRACUN3EventArgs)
        If Not (OBRACUN3UpdatedEvent Is Nothing) Then
            RaiseEvent OBRACUN3Updated(Me, e)
        End If
    End Sub

    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUN3Updating/*' />
    Public Event OBRACUN3Updating As ZalbeNex.OBRACUNDataAdapter.OBRACUN3UpdateEventHandler

    Private Sub OnOBRACUN3Updating(e As OBRACUNDataAdapter.OBRACUN3EventArgs)
        If Not (OBRACUN3UpdatingEvent Is Nothing) Then
            RaiseEvent OBRACUN3Updating(Me, e)
        End If
    End Sub


    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUN2Updated/*' />
    Public Event OBRACUN2Updated As ZalbeNex.OBRACUNDataAdapter.OBRACUN2UpdateEventHandler

    Private Sub OnOBRACUN2Updated(e As OBRACUNDataAdapter.OBRACUN2EventArgs)
        If Not (OBRACUN2UpdatedEvent Is Nothing) Then
            RaiseEvent OBRACUN2Updated(Me, e)
        End If
    End Sub

    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUN2Updating/*' />
    Public Event OBRACUN2Updating As ZalbeNex.OBRACUNDataAdapter.OBRACUN2UpdateEventHandler

    Private Sub OnOBRACUN2Updating(e As OBRACUNDataAdapter.OBRACUN2EventArgs)
        If Not (OBRACUN2UpdatingEvent Is Nothing) Then
            RaiseEvent OBRACUN2Updating(Me, e)
        End If
    End Sub


    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUN1Updated/*' />
    Public Event OBRACUN1Updated As ZalbeNex.OBRACUNDataAdapter.OBRACUN1UpdateEventHandler

    Private Sub OnOBRACUN1Updated(e As OBRACUNDataAdapter.OBRACUN1EventArgs)
        If Not (OBRACUN1UpdatedEvent Is Nothing) Then
            RaiseEvent OBRACUN1Updated(Me, e)
        End If
    End Sub

    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUN1Updating/*' />
    Public Event OBRACUN1Updating As ZalbeNex.OBRACUNDataAdapter.OBRACUN1UpdateEventHandler

    Private Sub OnOBRACUN1Updating(e As OBRACUNDataAdapter.OBRACUN1EventArgs)
        If Not (OBRACUN1UpdatingEvent Is Nothing) Then
            RaiseEvent OBRACUN1Updating(Me, e)
        End If
    End Sub


    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUNUpdated/*' />
    Public Event OBRACUNUpdated As ZalbeNex.OBRACUNDataAdapter.OBRACUNUpdateEventHandler

    Private Sub OnOBRACUNUpdated(e As OBRACUNDataAdapter.OBRACUNEventArgs)
        If Not (OBRACUNUpdatedEvent Is Nothing) Then
            RaiseEvent OBRACUNUpdated(Me, e)
        End If
    End Sub

    '''<include file='Include/Commands.xml' path='Docs/Commands[@name="obracun"]/OBRACUNUpdating/*' />
    Public Event OBRACUNUpdating As ZalbeNex.OBRACUNDataAdapter.OBRACUNUpdateEventHandler

    ''' <summary>
    ''' Fired by AfterConfirmObracun, so handlers receive the row and mode before the statement
    ''' runs.
    ''' </summary>
    Private Sub OnOBRACUNUpdating(e As OBRACUNDataAdapter.OBRACUNEventArgs)
        If Not (OBRACUNUpdatingEvent Is Nothing) Then
            RaiseEvent OBRACUNUpdating(Me, e)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Walks every OBRACUN1 row, keeps only rows that Helpers.IsRowChanged reports as changed and
    ''' whose IDOBRACUN belongs to the current parent rowOBRACUN, and runs the matching insert,
    ''' delete or update for each.
    ''' </summary>
    Private Sub ProcessNestedLevelObracun1()
        Dim dr As DataRow
        Dim changed As Boolean

        For Each dr In OBRACUNSet.OBRACUN1.Rows
            ' rowOBRACUN1 is a class field, so ReadRowObracun1 and the Insert, Delete and Update
            ' methods act on the row chosen here.
            rowOBRACUN1 = CType(dr, ZalbeNex.OBRACUNDataSet.OBRACUN1Row)
            changed = False
            If Helpers.IsRowChanged(rowOBRACUN1) Then
                If Not (rowOBRACUN1.RowState = DataRowState.Deleted) Then
                    ' Trailing spaces are trimmed from both keys and the comparison is
                    ' case-sensitive under the current culture; for example "001  " and "001"
                    ' match, while "abc" and "ABC" do not.
                    changed = (String.Compare(rowOBRACUN1.IDOBRACUN.TrimEnd(" "c), rowOBRACUN.IDOBRACUN.TrimEnd(" "c), False, CultureInfo.CurrentCulture) = 0)
                Else
                    ' A deleted row's current values cannot be read in ADO.NET, so its key comes
                    ' from the Original version; that value is compared with Equals, without
                    ' trimming.
                    changed = rowOBRACUN1("IDOBRACUN", DataRowVersion.Original).Equals(rowOBRACUN.IDOBRACUN)
                End If

                If changed Then
                    Call ReadRowObracun1()
                    ' Added rows are always inserted; for other matching rows _Gxremove, which
                    ' this loop never changes, decides delete versus update for all of them.
                    ' Gx_mode is set before each call so the called method sees the statement
                    ' type.
                    If rowOBRACUN1.RowState = DataRowState.Added Then
                        Gx_mode = StatementType.Insert
                        Call InsertObracun1()
                    Else
                        If _Gxremove Then
                            Gx_mode = StatementType.Delete
                            Call DeleteObracun1()
                        Else
                            Gx_mode = StatementType.Update
                            Call UpdateObracun1()
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' The nested loop overwrites Gx_mode for each child row, so the parent's mode is saved in
    ''' sMode79 and restored afterwards.
    ''' </summary>
    Private Sub ProcessLevelObracun()
        sMode79 = Gx_mode
        Call ProcessNestedLevelObracun1()
        Gx_mode = sMode79
    End Sub

    Private Sub EndLevelObracun()
        If Not (Gx_mode = StatementType.Insert) Then
        End If
    End Sub

    ''' <summary>
    ''' Builds the SELECT by paging. If maxRows is negative, all rows are returned. If startRow is
    ''' 0, the query takes TOP maxRows. Otherwise the nested subqueries skip the first startRow keys
    ''' in IDOBRACUN order and take the next maxRows; for example, startRow 20 and maxRows 10 return
    ''' the 21st to 30th rows. NOLOCK reads without shared locks, so uncommitted data can appear.
    ''' </summary>
    Private Sub ScanStartObracun(startRow As Integer, maxRows As Integer)
        ' The connection opened here is closed only by ScanEndObracun.
        connOBRACUNSelect4 = dsDefault.GetReadOnlyConnection()
        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & "  [IDOBRACUN], [VRSTAOBRACUNA], [MJESECOBRACUNA], [GODINAOBRACUNA], [MJESECISPLATE], [GODINAISPLATE], [DATUMISPLATE], [tjednifondsatiobracun], [MJESECNIFONDSATIOBRACUN], [OSNOVNIOO], [OBRACUNSKAOSNOVICA], [DATUMOBRACUNASTAZA], [OBRPOSTOTNIH], [OBRFIKSNIH], [OBRKREDITNIH], [ZAKLJ], [SVRHAOBRACUNA] FROM [OBRACUN] (NOLOCK) ORDER BY [IDOBRACUN]"
            Else
                scmdbuf = "SELECT [IDOBRACUN], [VRSTAOBRACUNA], [MJESECOBRACUNA], [GODINAOBRACUNA], [MJESECISPLATE], [GODINAISPLATE], [DATUMISPLATE], [tjednifondsatiobracun], [MJESECNIFONDSATIOBRACUN], [OSNOVNIOO], [OBRACUNSKAOSNOVICA], [DATUMOBRACUNASTAZA], [OBRPOSTOTNIH], [OBRFIKSNIH], [OBRKREDITNIH], [ZAKLJ], [SVRHAOBRACUNA] FROM [OBRACUN] (NOLOCK) WHERE [IDOBRACUN] IN ( SELECT TOP " & maxRows.ToString & " [IDOBRACUN]  FROM [OBRACUN] (NOLOCK) WHERE [IDOBRACUN] NOT IN ( SELECT TOP " & startRow.ToString & " [IDOBRACUN]  FROM [OBRACUN] (NOLOCK) ORDER BY [IDOBRACUN]) ORDER BY [IDOBRACUN]) ORDER BY [IDOBRACUN]"
            End If
        Else
            scmdbuf = "SELECT [IDOBRACUN], [VRSTAOBRACUNA], [MJESECOBRACUNA], [GODINAOBRACUNA], [MJESECISPLATE], [GODINAISPLATE], [DATUMISPLATE], [tjednifondsatiobracun], [MJESECNIFONDSATIOBRACUN], [OSNOVNIOO], [OBRACUNSKAOSNOVICA], [DATUMOBRACUNASTAZA], [OBRPOSTOTNIH], [OBRFIKSNIH], [OBRKREDITNIH], [ZAKLJ], [SVRHAOBRACUNA] FROM [OBRACUN] (NOLOCK) ORDER BY [IDOBRACUN] "
        End If
        cmOBRACUNSelect4 = connOBRACUNSelect4.GetCommand(scmdbuf, False)
        OBRACUNSelect4 = cmOBRACUNSelect4.FetchData()
        ' RcdFound79 is cleared first so ScanLoadObracun sets it to 1 only if a record is
        ' available.
        RcdFound79 = 0
        Call ScanLoadObracun()
    End Sub

    Private Sub ScanNextObracun()
        ' Read returns False past the last record; storing that in HasMoreRows makes
        ' ScanLoadObracun leave RcdFound79 at 0, which ends the load loop.
        cmOBRACUNSelect4.HasMoreRows = OBRACUNSelect4.Read()
        RcdFound79 = 0
        Call ScanLoadObracun()
    End Sub

    ''' <summary>
    ''' Copies the reader's current record into rowOBRACUN by column ordinal; ordinals 0 to 16
    ''' follow the column order of the SELECT in ScanStartObracun, so changing that list means
    ''' changing these indexes.
    ''' </summary>
    Private Sub ScanLoadObracun()
        Gx_mode = StatementType.Select
        If cmOBRACUNSelect4.HasMoreRows Then
            RcdFound79 = 1
            rowOBRACUN("IDOBRACUN") = dsDefault.Db.GetString(OBRACUNSelect4, 0)
            rowOBRACUN("VRSTAOBRACUNA") = dsDefault.Db.GetString(OBRACUNSelect4, 1)
            rowOBRACUN("MJESECOBRACUNA") = dsDefault.Db.GetString(OBRACUNSelect4, 2)
            rowOBRACUN("GODINAOBRACUNA") = dsDefault.Db.GetString(OBRACUNSelect4, 3)
            rowOBRACUN("MJESECISPLATE") = dsDefault.Db.GetString(OBRACUNSelect4, 4)
            rowOBRACUN("GODINAISPLATE") = dsDefault.Db.GetString(OBRACUNSelect4, 5)
            rowOBRACUN("DATUMISPLATE") = dsDefault.Db.GetDateTime(OBRACUNSelect4, 6)
            rowOBRACUN("tjednifondsatiobracun") = dsDefault.Db.GetInt16(OBRACUNSelect4, 7)
            rowOBRACUN("MJESECNIFONDSATIOBRACUN") = dsDefault.Db.GetInt16(OBRACUNSelect4, 8)
            rowOBRACUN("OSNOVNIOO") = dsDefault.Db.GetDecimal(OBRACUNSelect4, 9)
            rowOBRACUN("OBRACUNSKAOSNOVICA") = dsDefault.Db.GetDecimal(OBRACUNSelect4, 10)
            rowOBRACUN("DATUMOBRACUNASTAZA") = dsDefault.Db.GetDateTime(OBRACUNSelect4, 11)
            rowOBRACUN("OBRPOSTOTNIH") = dsDefault.Db.GetBoolean(OBRACUNSelect4, 12)
            rowOBRACUN("OBRFIKSNIH") = dsDefault.Db.GetBoolean(OBRACUNSelect4, 13)
            rowOBRACUN("OBRKREDITNIH") = dsDefault.Db.GetBoolean(OBRACUNSelect4, 14)
            rowOBRACUN("ZAKLJ") = dsDefault.Db.GetBoolean(OBRACUNSelect4, 15)
            rowOBRACUN("SVRHAOBRACUNA") = dsDefault.Db.GetString(OBRACUNSelect4, 16)
        End If
    End Sub

    ''' <summary>
    ''' The reader is closed before its connection is returned to dsDefault.
    ''' </summary>
    Private Sub ScanEndObracun()
        OBRACUNSelect4.Close()
        dsDefault.CloseConnection(connOBRACUNSelect4)
    End Sub


    Private Sub AfterConfirmObracun()
        OnOBRACUNUpdating(New OBRACUNEventArgs(rowOBRACUN, Gx_mode))
    End Sub

    ''' <summary>
    ''' NewOBRACUNRow creates a row that is not yet in the table; AddRowObracun is what adds it.
    ''' </summary>
    Private Sub CreateNewRowObracun()
        rowOBRACUN = OBRACUNSet.OBRACUN.NewOBRACUNRow()
    End Sub

    ''' <summary>
    ''' The blank row must exist before the scan starts, because ScanLoadObracun writes straight
    ''' into rowOBRACUN.
    ''' </summary>
    Private Sub LoadChildObracun(startRow As Integer, maxRows As Integer)
        Call CreateNewRowObracun()
        Call ScanStartObracun(startRow, maxRows)
        Call LoadDataObracun(maxRows)
    End Sub

    Private Sub LoadDataObracun(maxRows As Integer)
        ' BeginLoadData on all nine tables turns off notifications, index upkeep and constraints
        ' while loading; EndLoadData turns them back on and throws if a constraint is then broken.
        OBRACUNSet.OBRACUN8.BeginLoadData()
        OBRACUNSet.OBRACUN7.BeginLoadData()
        OBRACUNSet.OBRACUN6.BeginLoadData()
        OBRACUNSet.OBRACUN5.BeginLoadData()
        OBRACUNSet.OBRACUN4.BeginLoadData()
        OBRACUNSet.OBRACUN3.BeginLoadData()
        OBRACUNSet.OBRACUN2.BeginLoadData()
        OBRACUNSet.OBRACUN1.BeginLoadData()
        OBRACUNSet.OBRACUN.BeginLoadData()
        Dim rowCount As Integer = 0
        If Not (RcdFound79 = 0) Then
            ' Refills rowOBRACUN from the reader's current record, and sets Gx_mode to Select,
            ' before the loop starts.
            Call ScanLoadObracun()
            ' Stops when the reader has no record or rowCount reaches maxRows. When maxRows is -1,
            ' rowCount never equals it, so the loop runs until the reader ends, matching the
            ' unbounded query. When maxRows is 0, nothing is loaded.
            Do While Not (RcdFound79 = 0) AndAlso Not (rowCount = maxRows)
                rowCount += 1
                LoadRowObracun()
                ' A fresh row is created after each load so the next read does not overwrite the
                ' row just handed to LoadRowObracun.
                Call CreateNewRowObracun()
                Call ScanNextObracun()
            Loop
        End If
        ' Runs whether or not any record was found, so the reader and connection from
        ' ScanStartObracun are released.
        Call ScanEndObracun()
        OBRACUNSet.OBRACUN8.EndLoadData()
        OBRACUNSet.OBRACUN7.EndLoadData()
        OBRACUNSet.OBRACUN6.EndLoadData()
        OBRACUNSet.OBRACUN5.EndLoadData()
        OBRACUNSet.OBRACUN4.EndLoadData()
        OBRACUNSet.OBRACUN3.EndLoadData()
        OBRACUNSet.OBRACUN2.EndLoadData()
        OBRACUNSet.OBRACUN1.EndLoadData()
        OBRACUNSet.OBRACUN.EndLoadData()
    End Sub

    ''' <summary>
    ''' Each new child row starts with the parent's IDOBRACUN, so loaded OBRACUN1 rows are tied to
    ''' the current OBRACUN record.
    ''' </summary>
    Private Sub CreateNewRowObracun1()
        rowOBRACUN1 = OBRACUNSet.OBRACUN1.NewOBRACUN1Row()
        rowOBRACUN1.IDOBRACUN = rowOBRACUN.IDOBRACUN
    End Sub

    Private Sub LoadChildObracun1()
        Call CreateNewRowObracun1()
        Call ScanStartObracun1()
        Call LoadDataObracun1()
    End Sub

    ''' <summary>
    ''' Loads child records while RcdFound80 is nonzero, with no row cap, unlike the parent load; a
    ''' fresh row is created after each one for the same reason as in LoadDataObracun.
    ''' </summary>
    Private Sub LoadDataObracun1()
        Do While Not (RcdFound80 = 0)
            Call LoadRowObracun1()
            Call CreateNewRowObracun1()
            Call ScanNextObracun1()
        Loop
        Call ScanEndObracun1()
    End Sub

    ''' <summary>
    ''' Adds the row created by CreateNewRowObracun, and filled by the scan, to the OBRACUN table.
    ''' </summary>
    Private Sub AddRowObracun()
        OBRACUNSet.OBRACUN.AddOBRACUNRow(rowOBRACUN)
    End Sub



    ''' <summary>
    ''' Disposes dsDefault, which supplies the connections used by ScanStartObracun and
    ''' ScanEndObracun.
    ''' </summary>
    Protected Sub Cleanup()
        dsDefault.Dispose()
    End Sub

End Class
