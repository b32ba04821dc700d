' Loads RACUN rows from an open reader into the typed RACUNSet tables in pages, loads the RACUN1
' rows that belong to the current RACUN row, and recomputes a RACUN row's ukupaniznos and PDV from
' its RACUN1 lines and the STOPA looked up for each line's product. The load methods share state:
' rowRACUN and rowRACUN1 are the rows being filled, RcdFound60 and RcdFound61 say whether a scan
' is still on a row, and RACUNSelect5 is the open reader. Loading runs in a fixed order: create a
' fresh row, open a scan, copy and add rows until the scan or the page runs out, then close the
' scan. The file also raises the adapter's update events, resets its working state, and defines
' the event-argument and exception types the adapter exposes.
Imports System.Data.SqlClient
Imports Vallevan
Imports Vallevan.Data
Imports Vallevan.Utils
Imports VGHelper

Partial Public Class RACUNDataAdapter
        Inherits MarshalByRefObject
        Implements IDataAdapter, IRACUNDataAdapter


#Region "Row Load"

        ''' <summary>
        ''' Copies the reader's current record into rowRACUN by column ordinal, so ordinals 0 to 28
        ''' must match the column order of the query that opened RACUNSelect5. Gx_mode is set to
        ''' Select, and AfterConfirmRacun later passes it on in the event arguments. When the
        ''' command reports no more rows, RcdFound60 and rowRACUN are left as they were.
        ''' </summary>
        Private Sub ScanLoadRacun()
            Gx_mode = StatementType.Select

            If cmRACUNSelect5.HasMoreRows Then
                RcdFound60 = 1

                rowRACUN("IDRACUN") = dsDefault.Db.GetInt32(RACUNSelect5, 0)
                rowRACUN("RACUNGODINA") = dsDefault.Db.GetString(RACUNSelect5, 1)
                rowRACUN("DATUMRACUN") = dsDefault.Db.GetDateTime(RACUNSelect5, 2)
                rowRACUN("VALUTARACUN") = dsDefault.Db.GetDateTime(RACUNSelect5, 3)
                ' Some text columns go through ObjectStringRightTrim and lose trailing spaces;
                ' others, such as MODEL and slovima, are stored exactly as read.
                rowRACUN("PARTNERRACUNNAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(RACUNSelect5, 4))
                rowRACUN("PARTNERRACUNmjesto") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(RACUNSelect5, 5))
                rowRACUN("ODDATUMA") = dsDefault.Db.GetDateTime(RACUNSelect5, 6)
                rowRACUN("DODATUMA") = dsDefault.Db.GetDateTime(RACUNSelect5, 7)
                rowRACUN("NAPOMENARACUN") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(RACUNSelect5, 8))
                rowRACUN("poziv") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(RACUNSelect5, 9))
                rowRACUN("PARTNERRACUNulica") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(RACUNSelect5, 10))
                rowRACUN("PARTNERRACUNMB") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(RACUNSelect5, 11))
                rowRACUN("MODEL") = dsDefault.Db.GetString(RACUNSelect5, 12)
                rowRACUN("osobamjestobroj") = dsDefault.Db.GetString(RACUNSelect5, 13)
                rowRACUN("slovima") = dsDefault.Db.GetString(RACUNSelect5, 14)
                rowRACUN("OPISIRASPRANCA") = dsDefault.Db.GetString(RACUNSelect5, 15)
                rowRACUN("PARTNERRACUNwww") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(RACUNSelect5, 16))
                rowRACUN("PARTNERRACUNRacunPostom") = dsDefault.Db.GetBoolean(RACUNSelect5, 17)
                rowRACUN("IDIRASPRANCA") = dsDefault.Db.GetInt32(RACUNSelect5, 18)
                rowRACUN("IDORGJED") = dsDefault.Db.GetInt32(RACUNSelect5, 19)
                rowRACUN("IDMJESTOTROSKA") = dsDefault.Db.GetInt32(RACUNSelect5, 20)
                rowRACUN("IDTIPIRA") = dsDefault.Db.GetInt32(RACUNSelect5, 21)
                rowRACUN("IDKONTAPDVIDKONTO") = dsDefault.Db.GetString(RACUNSelect5, 22)
                rowRACUN("IDKONTAPOTRAZIVANJAIDKONTO") = dsDefault.Db.GetString(RACUNSelect5, 23)
                rowRACUN("IDKONTAPRIHODAIDKONTO") = dsDefault.Db.GetString(RACUNSelect5, 24)
                rowRACUN("STRANAPDVIDSTRANA") = dsDefault.Db.GetInt32(RACUNSelect5, 25)
                rowRACUN("STRANAPOTRAZIVANJEIDSTRANA") = dsDefault.Db.GetInt32(RACUNSelect5, 26)
                rowRACUN("STRANAPRIHODIDSTRANA") = dsDefault.Db.GetInt32(RACUNSelect5, 27)
                rowRACUN("PARTNERRACUNIDPARTNER") = dsDefault.Db.GetInt32(RACUNSelect5, 28)
                rowRACUN("PARTNERRACUNNAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(RACUNSelect5, 4))
                rowRACUN("PARTNERRACUNmjesto") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(RACUNSelect5, 5))
                rowRACUN("PARTNERRACUNulica") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(RACUNSelect5, 10))
                rowRACUN("PARTNERRACUNMB") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(RACUNSelect5, 11))
                rowRACUN("PARTNERRACUNwww") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(RACUNSelect5, 16))
                rowRACUN("PARTNERRACUNRacunPostom") = dsDefault.Db.GetBoolean(RACUNSelect5, 17)
                rowRACUN("OPISIRASPRANCA") = dsDefault.Db.GetString(RACUNSelect5, 15)
                rowRACUN("IDORGJED") = dsDefault.Db.GetInt32(RACUNSelect5, 19)
                rowRACUN("IDMJESTOTROSKA") = dsDefault.Db.GetInt32(RACUNSelect5, 20)
                rowRACUN("IDTIPIRA") = dsDefault.Db.GetInt32(RACUNSelect5, 21)
                rowRACUN("IDKONTAPDVIDKONTO") = dsDefault.Db.GetString(RACUNSelect5, 22)
                rowRACUN("IDKONTAPOTRAZIVANJAIDKONTO") = dsDefault.Db.GetString(RACUNSelect5, 23)
                rowRACUN("IDKONTAPRIHODAIDKONTO") = dsDefault.Db.GetString(RACUNSelect5, 24)
                rowRACUN("STRANAPDVIDSTRANA") = dsDefault.Db.GetInt32(RACUNSelect5, 25)
                rowRACUN("STRANAPOTRAZIVANJEIDSTRANA") = dsDefault.Db.GetInt32(RACUNSelect5, 26)
                rowRACUN("STRANAPRIHODIDSTRANA") = dsDefault.Db.GetInt32(RACUNSelect5, 27)
            End If
        End Sub

        ''' <summary>
        ''' Runs at the end of every LoadDataRacun pass, whether or not any rows were found.
        ''' </summary>
        Private Sub ScanEndRacun()
            ' The reader is closed before its connection is handed back. It is Nothing when the
            ' page started past the last row and no query ran.
            If RACUNSelect5 IsNot Nothing Then
                RACUNSelect5.Close()
                RACUNSelect5 = Nothing
            End If
            ' The connection is returned even when no reader was opened.
            dsDefault.CloseConnection(connRACUNSelect5)
        End Sub

#End Region

#Region "After Trn"

        ''' <summary>
        ''' Raises RACUNUpdating with the current row and the current Gx_mode, so handlers see the
        ''' row before it is written.
        ''' </summary>
        Private Sub AfterConfirmRacun()

            OnRACUNUpdating(New RACUNDataAdapter.RACUNEventArgs(rowRACUN, Gx_mode))

        End Sub

#End Region

#Region "Create Child Row"


        ''' <summary>
        ''' NewRACUNRow gives a row that uses the table's schema but is not yet in the table; it
        ''' joins the table only through AddRowRacun.
        ''' </summary>
        Private Sub CreateNewRowRacun()

            rowRACUN = RACUNSet.RACUN.NewRACUNRow()

        End Sub

#End Region

#Region "Row Load Detail"


        ''' <summary>
        ''' The row must exist before the scan starts, because ScanLoadRacun writes into rowRACUN as
        ''' soon as the scan finds a record.
        ''' </summary>
        Private Sub LoadChildRacun(ByVal startRow As Integer, ByVal maxRows As Integer)
            CreateNewRowRacun()
            ScanStartRacun(startRow, maxRows)
            LoadDataRacun(maxRows)
        End Sub


        ''' <summary>
        ''' Copies at most maxRows records from the open scan, then closes the scan. Because the
        ''' limit check is currRows &lt;&gt; maxRows, maxRows = 0 loads nothing (0 = 0 stops the
        ''' loop at once), and a negative maxRows such as -1 is never reached, so every remaining
        ''' row is loaded.
        ''' </summary>
        Private Sub LoadDataRacun(ByVal maxRows As Integer)
            ' BeginLoadData turns off notifications, index maintenance and constraints on both
            ' tables while rows are added; EndLoadData turns them back on and checks constraints
            ' then.
            RACUNSet.RACUN1.BeginLoadData()
            RACUNSet.RACUN.BeginLoadData()
            Dim currRows As Integer = 0
            If RcdFound60 <> 0 Then
                ' Only the first record is copied here. Each later record is reached through
                ' ScanNextRacun inside the loop.
                ScanLoadRacun()
                Do While (RcdFound60 <> 0) AndAlso (currRows <> maxRows)
                    currRows += 1
                    LoadRowRacun()
                    ' A fresh row is created before advancing, so the row just handed to
                    ' LoadRowRacun is not overwritten by the next record.
                    CreateNewRowRacun()
                    ScanNextRacun()
                Loop
            End If
            ScanEndRacun()
            RACUNSet.RACUN1.EndLoadData()
            RACUNSet.RACUN.EndLoadData()
        End Sub

#End Region

#Region "Row Load By ... "
        ''' <summary>
        ''' These keyed loaders differ only in which scan opens the reader. Unlike LoadChildRacun
        ''' they do not call CreateNewRowRacun, so they work with whatever row rowRACUN already
        ''' holds.
        ''' </summary>
        Private Sub LoadByIDRACUN(ByVal startRow As Integer, ByVal maxRows As Integer)
            ScanByIDRACUN(startRow, maxRows)
            LoadDataRacun(maxRows)
        End Sub

        Private Sub LoadByIDIRASPRANCA(ByVal startRow As Integer, ByVal maxRows As Integer)
            ScanByIDIRASPRANCA(startRow, maxRows)
            LoadDataRacun(maxRows)
        End Sub

        Private Sub LoadByPARTNERRACUNIDPARTNER(ByVal startRow As Integer, ByVal maxRows As Integer)
            ScanByPARTNERRACUNIDPARTNER(startRow, maxRows)
            LoadDataRacun(maxRows)
        End Sub


#End Region

#Region "Create Child Row1"

        ''' <summary>
        ''' The RACUN1 row takes IDRACUN and RACUNGODINA from the current rowRACUN, which links it
        ''' to that RACUN row. rowRACUN must therefore be set before this is called.
        ''' </summary>
        Private Sub CreateNewRowRacun1()

            rowRACUN1 = RACUNSet.RACUN1.NewRACUN1Row()
            rowRACUN1.IDRACUN = rowRACUN.IDRACUN
            rowRACUN1.RACUNGODINA = rowRACUN.RACUNGODINA

        End Sub

#End Region

#Region "Row Load Detail1"


        ''' <summary>
        ''' Follows the same order as LoadChildRacun: create a row, open the scan, then copy rows.
        ''' </summary>
        Private Sub LoadChildRacun1()
            CreateNewRowRacun1()
            ScanStartRacun1()
            LoadDataRacun1()
        End Sub


        ''' <summary>
        ''' Has no row limit and, unlike LoadDataRacun, no BeginLoadData or EndLoadData. It loops
        ''' until RcdFound61 drops to zero, and StandaloneModalRacun1 runs before each row is
        ''' loaded.
        ''' </summary>
        Private Sub LoadDataRacun1()

            Do While RcdFound61 <> 0
                StandaloneModalRacun1()
                LoadRowRacun1()
                CreateNewRowRacun1()
                ScanNextRacun1()
            Loop
            ScanEndRacun1()

        End Sub

#End Region

#Region "Save Child"

        ''' <summary>
        ''' A DataTable accepts a given row only once, so each call needs a row newly made by
        ''' CreateNewRowRacun.
        ''' </summary>
        Private Sub AddRowRacun()
            RACUNSet.RACUN.AddRACUNRow(rowRACUN)
        End Sub

#End Region

#Region "GetUKUPANIZNOS"
        ''' <summary>
        ''' Sets rowRACUN.ukupaniznos and rowRACUN.PDV to the sums over every RACUN1 line with this
        ''' IDRACUN and RACUNGODINA. For each line it runs two more queries, first the line's
        ''' product's IDPOREZ and then that tax's STOPA. All three readers and their connections are
        ''' closed in Finally blocks.
        ''' </summary>
        Private Sub Getukupaniznos(ByVal IDRACUN As Int32, ByVal RACUNGODINA As String)

            ' Both totals are reset first, so calling this again recomputes them instead of adding
            ' to the old sums.
            rowRACUN.ukupaniznos = 0
            rowRACUN.PDV = 0
            Dim rcRACUN1 As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()

            ' NOLOCK reads without taking shared locks, so the totals can include uncommitted
            ' lines. Columns are read later by ordinal: 3 is IDPROIZVOD, 4 is KOLICINAPROIZVODA, 5
            ' is rabat and 6 is cijenaproizvoda.
            Dim rcmd1 As ReadOnlyCommand = rcRACUN1.GetCommand("SELECT [IDRACUN], [RACUNGODINA], [idstavkaracuna], [IDPROIZVOD], [KOLICINAPROIZVODA], [rabat], [cijenaproizvoda] FROM [RACUN1] (NOLOCK) WHERE [IDRACUN] = @IDRACUN AND [RACUNGODINA] = @RACUNGODINA ORDER BY [IDRACUN], [RACUNGODINA] ", False)
            ' Parameters are added only when the list is empty, so a command that already carries
            ' them does not get a second set. Values are then set by index, so the Add order must
            ' match the SetParameter indexes.
            If rcmd1.IDbCommand.Parameters.Count = 0 Then
                rcmd1.IDbCommand.Parameters.Add(New SqlParameter("@IDRACUN", SqlDbType.Int))
                rcmd1.IDbCommand.Parameters.Add(New SqlParameter("@RACUNGODINA", SqlDbType.NVarChar, 4))
            End If
            rcmd1.SetParameter(0, IDRACUN) 'Set the PARAMETER value FOR the command
            rcmd1.SetParameter(1, RACUNGODINA) 'Set the PARAMETER value FOR the command

            Dim dr1 As IDataReader = Nothing
            Try
            dr1 = rcmd1.FetchData()
            ' The loop goes on while rows remain and the row still carries the requested key.
            ' RACUNGODINA is compared after trimming trailing spaces on both sides,
            ' case-sensitively, under the current culture.
            Do While rcmd1.HasMoreRows AndAlso (dr1.GetInt32(0) = IDRACUN) AndAlso (String.Compare(dr1.GetString(1).TrimEnd(" "c), RACUNGODINA.TrimEnd(" "c), False, System.Globalization.CultureInfo.CurrentCulture) = 0)


                ' Each line opens its own connections. rcNOvaPOREZ and both readers start as
                ' Nothing so the Finally block can tell which of them were actually opened.
                Dim rcPOREZ As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
                Dim rcNOvaPOREZ As ReadOnlyConnection = Nothing
                Dim dr3 As IDataReader = Nothing
                Dim dr As IDataReader = Nothing
                Try
                Dim rcmd3 As ReadOnlyCommand = rcPOREZ.GetCommand("SELECT [IDPOREZ] FROM [PROIZVOD] (NOLOCK) WHERE [IDPROIZVOD] = @IDPROIZVOD ", False)
                If rcmd3.IDbCommand.Parameters.Count = 0 Then
                    rcmd3.IDbCommand.Parameters.Add(New SqlParameter("@IDPROIZVOD", SqlDbType.Int))
                End If
                rcmd3.SetParameter(0, dr1.GetInt32(3)) 'Set the PARAMETER value FOR the command
                dr3 = rcmd3.FetchData()

                rcNOvaPOREZ = dsDefault.GetReadOnlyConnection()
                Dim rcmd As ReadOnlyCommand = rcNOvaPOREZ.GetCommand("SELECT [STOPA] FROM [POREZ] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)
                If rcmd.IDbCommand.Parameters.Count = 0 Then
                    rcmd.IDbCommand.Parameters.Add(New SqlParameter("@IDPOREZ", SqlDbType.Int))
                End If
                ' dr3 is read directly after FetchData, just as dr1 is, so FetchData is relied on
                ' to leave the reader on its first row.
                rcmd.SetParameter(0, dr3.GetInt32(0)) 'Set the PARAMETER value FOR the command
                dr = rcmd.FetchData()

                ' The line amount is (price - RoundUP(price * rabat / 100)) * quantity, passed
                ' through RoundUP. Before rounding, price 100, rabat 10 and quantity 3 give (100 -
                ' 10) * 3 = 270.
                m_iznos = DBFunkcije.RoundUP((dr1.GetDecimal(6) - DBFunkcije.RoundUP(dr1.GetDecimal(6) * dr1.GetDecimal(5) / 100D)) * dr1.GetDecimal(4))
                ' The tax is the same rounded line amount times STOPA / 100, rounded again. With
                ' STOPA 25, 270 gives 67.5 before the final RoundUP. m_iznos and m_pdvstavke are
                ' class fields, so they still hold the last line's values after this method
                ' returns.
                m_pdvstavke = DBFunkcije.RoundUP((DBFunkcije.RoundUP(DBFunkcije.RoundUP(dr1.GetDecimal(6) - DBFunkcije.RoundUP(dr1.GetDecimal(6) * dr1.GetDecimal(5) / 100D)) * dr1.GetDecimal(4)) * dr.GetDecimal(0)) / 100D)
                rowRACUN.ukupaniznos = rowRACUN.ukupaniznos + m_iznos
                rowRACUN.PDV = rowRACUN.PDV + m_pdvstavke


                Finally
                ' The readers are closed before their connections are handed back, and this runs
                ' even when a lookup throws.
                If dr3 IsNot Nothing Then dr3.Close()
                dsDefault.CloseConnection(rcPOREZ)
                If dr IsNot Nothing Then dr.Close()
                If rcNOvaPOREZ IsNot Nothing Then dsDefault.CloseConnection(rcNOvaPOREZ)
                End Try
                ' The loop condition reads HasMoreRows, so it must be advanced here from Read;
                ' without this the loop would never end.
                rcmd1.HasMoreRows = dr1.Read()
            Loop

            Finally
            ' Runs on success and on failure alike, so the detail reader and its connection are
            ' always released.
            If dr1 IsNot Nothing Then dr1.Close()
            dsDefault.CloseConnection(rcRACUN1)
            End Try
        End Sub
#End Region

#Region "IDataAdapter/IRACUNDataAdapter Interface Event"


        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so these wrappers are safe to call
        ''' in any state.
        ''' </summary>
        Private Sub OnRACUN1Updated(ByVal e As RACUNDataAdapter.RACUN1EventArgs)
            RaiseEvent RACUN1Updated(Me, e)
        End Sub



        Private Sub OnRACUN1Updating(ByVal e As RACUNDataAdapter.RACUN1EventArgs)
            RaiseEvent RACUN1Updating(Me, e)
        End Sub


        Private Sub OnRACUNUpdated(ByVal e As RACUNDataAdapter.RACUNEventArgs)
            RaiseEvent RACUNUpdated(Me, e)
        End Sub

        Private Sub OnRACUNUpdating(ByVal e As RACUNDataAdapter.RACUNEventArgs)
            RaiseEvent RACUNUpdating(Me, e)
        End Sub

#End Region
#Region "Utitlites"
        ''' <summary>Clean up resources</summary>
        Protected Sub Cleanup()
            ' Disposes the shared data source, so the adapter cannot load or save again after
            ' Cleanup.
            dsDefault.Dispose()
        End Sub

#End Region

#Region "Initialize"

        ''' <summary>
        ''' Resets the working state before use: the found flags go to zero and the numeric totals
        ''' go to 0. Each m__...Original field gets its own new Object instance rather than Nothing.
        ''' </summary>
        Private Sub Initialize()
            resourceManager = Vallevan.Utils.ResourceManager.Instance
            RcdFound60 = 0
            _Gxremove = False
            m__iznosPrevious = 0
            m__pdvstavkePrevious = 0
            m__cijenaproizvodaOriginal = New Object()
            m__nabavnaproizvodaOriginal = New Object()
            m__KOLICINAPROIZVODAOriginal = New Object()
            m__rabatOriginal = New Object()
            m__IDPROIZVODOriginal = New Object()
            m__TKOJEODRADIOIDDJELATNIKOriginal = New Object()
            _Gxremove73 = False
            m__ukupaniznosPrevious = 0
            m__PDVPrevious = 0
            m__IDPOREZIsNull = False
            m_IDPOREZ = 0
            _Condition = False
            RcdFound61 = 0
            m__DATUMRACUNOriginal = New Object()
            m__VALUTARACUNOriginal = New Object()
            m__ODDATUMAOriginal = New Object()
            m__DODATUMAOriginal = New Object()
            m__NAPOMENARACUNOriginal = New Object()
            m__pozivOriginal = New Object()
            m__MODELOriginal = New Object()
            m__osobamjestobrojOriginal = New Object()
            m__slovimaOriginal = New Object()
            m__IDIRASPRANCAOriginal = New Object()
            m__PARTNERRACUNIDPARTNEROriginal = New Object()
            scmdbuf = ""
            m_IDPROIZVOD = 0
            m_iznos = 0
            m_pdvstavke = 0
            m_iznos = 0
            ' A transaction already assigned is kept. Otherwise one is taken from the current
            ' thread's named data slot; GetData returns Nothing when that slot was never set, and
            ' Transaction then stays Nothing.
            If Me.Transaction Is Nothing Then
                Me.Transaction = CType(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
            End If
        End Sub
#End Region

#Region "RACUN1EventArgs Class"

        ''' <summary>
        ''' Carries the RACUN1 row and the statement type to RACUN1Updating and RACUN1Updated
        ''' handlers. Row can be replaced through its setter; the fields are public, so the
        ''' statement type can be changed through _statementType.
        ''' </summary>
        Public Class RACUN1EventArgs
            Inherits EventArgs
            Public _statementType As StatementType
            Public _dataRow As RACUNDataSet.RACUN1Row

            Public Sub New(ByVal row As RACUNDataSet.RACUN1Row, ByVal statementType As StatementType)

                Me._dataRow = row
                Me._statementType = statementType
            End Sub 'New


            Public ReadOnly Property StatementType() As StatementType
                Get
                    Return _statementType
                End Get
            End Property

            Public Property Row() As RACUNDataSet.RACUN1Row
                Get
                    Return _dataRow
                End Get
                Set(ByVal Value As RACUNDataSet.RACUN1Row)
                    Me._dataRow = Value
                End Set
            End Property
        End Class

#End Region

#Region "RACUNEventArgs Class"

        ''' <summary>
        ''' Has the same shape as RACUN1EventArgs, but for RACUNRow; AfterConfirmRacun builds one
        ''' from rowRACUN and Gx_mode.
        ''' </summary>
        Public Class RACUNEventArgs
            Inherits EventArgs
            Public _statementType As StatementType
            Public _dataRow As RACUNDataSet.RACUNRow

            Public Sub New(ByVal row As RACUNDataSet.RACUNRow, ByVal statementType As StatementType)

                Me._dataRow = row
                Me._statementType = statementType
            End Sub 'New


            Public ReadOnly Property StatementType() As StatementType
                Get
                    Return _statementType
                End Get
            End Property

            Public Property Row() As RACUNDataSet.RACUNRow
                Get
                    Return _dataRow
                End Get
                Set(ByVal Value As RACUNDataSet.RACUNRow)
                    Me._dataRow = Value
                End Set
            End Property
        End Class

#End Region

#Region "Business Exceptions"
        ''' <summary>
        ''' Marked Serializable so instances can cross the remoting boundary of this
        ''' MarshalByRefObject adapter. The protected constructor is the one the formatter calls
        ''' when it deserializes the exception.
        ''' </summary>
        <Serializable()> Public Class RACUNNotFoundException
            Inherits Vallevan.DataNotFoundException
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal message As String)
                MyBase.New(message)
            End Sub
            Public Sub New(ByVal message As String, ByVal inner As Exception)
                MyBase.New(message, inner)
            End Sub
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
            End Sub
        End Class

        ''' <summary>
        ''' Uses the same four constructors, each passing straight to ForeignKeyNotFoundException.
        ''' </summary>
        <Serializable()> Public Class PROIZVODForeignKeyNotFoundException
            Inherits Vallevan.ForeignKeyNotFoundException
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal message As String)
                MyBase.New(message)
            End Sub
            Public Sub New(ByVal message As String, ByVal inner As Exception)
                MyBase.New(message, inner)
            End Sub
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
            End Sub
        End Class

        ''' <summary>
        ''' Has the same shape as the other ForeignKeyNotFoundException subclasses, each of which
        ''' adds no members of its own.
        ''' </summary>
        <Serializable()> Public Class POREZForeignKeyNotFoundException
            Inherits Vallevan.ForeignKeyNotFoundException
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal message As String)
                MyBase.New(message)
            End Sub
            Public Sub New(ByVal message As String, ByVal inner As Exception)
                MyBase.New(message, inner)
            End Sub
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
            End Sub
        End Class

        ''' <summary>
        ''' Passes every constructor through unchanged, so the message and inner exception are those
        ''' given by the caller.
        ''' </summary>
        <Serializable()> Public Class DJELATNIKForeignKeyNotFoundException
            Inherits Vallevan.ForeignKeyNotFoundException
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal message As String)
                MyBase.New(message)
            End Sub
            Public Sub New(ByVal message As String, ByVal inner As Exception)
                MyBase.New(message, inner)
            End Sub
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
            End Sub
        End Class

        ''' <summary>
        ''' Derives from DataLockedException, so callers that catch the base type also catch this
        ''' one.
        ''' </summary>
        <Serializable()> Public Class RACUN1DataLockedException
            Inherits Vallevan.DataLockedException
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal message As String)
                MyBase.New(message)
            End Sub
            Public Sub New(ByVal message As String, ByVal inner As Exception)
                MyBase.New(message, inner)
            End Sub
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
            End Sub
        End Class

        ''' <summary>
        ''' Derives from DataChangedException and follows the same serializable constructor pattern.
        ''' </summary>
        <Serializable()> Public Class RACUN1DataChangedException
            Inherits Vallevan.DataChangedException
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal message As String)
                MyBase.New(message)
            End Sub
            Public Sub New(ByVal message As String, ByVal inner As Exception)
                MyBase.New(message, inner)
            End Sub
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
            End Sub
        End Class

        ''' <summary>
        ''' Derives from DuplicateKeyException, so a handler for the base type catches it too.
        ''' </summary>
        <Serializable()> Public Class RACUN1DuplicateKeyException
            Inherits Vallevan.DuplicateKeyException
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal message As String)
                MyBase.New(message)
            End Sub
            Public Sub New(ByVal message As String, ByVal inner As Exception)
                MyBase.New(message, inner)
            End Sub
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
            End Sub
        End Class

        ''' <summary>
        ''' Is the last of the ForeignKeyNotFoundException subclasses and follows the same
        ''' serializable pattern.
        ''' </summary>
        <Serializable()> Public Class PARTNERForeignKeyNotFoundException
            Inherits Vallevan.ForeignKeyNotFoundException
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal message As String)
                MyBase.New(message)
            End Sub
            Public Sub New(ByVal message As String, ByVal inner As Exception)
                MyBase.New(message, inner)
            End Sub
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
            End Sub
        End Class

#End Region

    End Class 'RACUNDataAdapter
