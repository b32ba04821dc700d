' Two typed ADO.NET tables sit inside OBRACUNDataSet and work on top of the base DataTable
' machinery. OBRACUN1DataTable makes every row it creates an OBRACUN1Row and raises typed copies
' of each row event after the base notifications. When one of its rows is deleted, it marks an
' unchanged parent row in the OBRACUN_OBRACUN1 relation as modified. OBRACUNDataTable keeps public
' DataColumn fields that InitVars binds by name after the columns exist: on construction,
' deserialization and Clone. Callers add rows by column name, find rows by key, and read them
' through the indexer or enumerator.
Imports System.Runtime.Serialization

Partial Public Class OBRACUNDataSet
    Inherits DataSet

    Partial Public Class OBRACUN1DataTable
        Inherits DataTable

        ''' <summary>
        ''' NewRow builds its row through the NewRowFromBuilder override below, so this cast always
        ''' succeeds. The row stays detached until it is added to Rows.
        ''' </summary>
        Public Function NewOBRACUN1Row() As OBRACUN1Row
            Dim rowOBRACUN1Row As OBRACUN1Row = CType(Me.NewRow, OBRACUN1Row)
            Return rowOBRACUN1Row
        End Function

        ''' <summary>
        ''' Every row this table creates, whether from NewRow or from loading data, comes through
        ''' here, so every row in Rows is an OBRACUN1Row.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New OBRACUN1Row(builder)
        End Function

        ''' <summary>
        ''' Reports the row class to base DataTable code that needs the row type, so it matches what
        ''' NewRowFromBuilder builds.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(OBRACUN1Row)
        End Function

        ''' <summary>
        ''' The base call runs first, so handlers on the plain RowChanged event see the change
        ''' before handlers on the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent OBRACUN1RowChanged(Me, New OBRACUN1RowChangeEvent(CType(e.Row, OBRACUN1Row), e.Action))
        End Sub

        ''' <summary>
        ''' The base call runs first, and an exception thrown by any handler cancels the change
        ''' before the typed event is raised.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent OBRACUN1RowChanging(Me, New OBRACUN1RowChangeEvent(CType(e.Row, OBRACUN1Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' The Original version is used because a deleted row has no Current values, so the
            ' parent is found through the key the row held before deletion.
            Dim parentRowOBRACUN_OBRACUN1 As DataRow = e.Row.GetParentRow("OBRACUN_OBRACUN1", DataRowVersion.Original)
            If Not parentRowOBRACUN_OBRACUN1 Is Nothing AndAlso _
               parentRowOBRACUN_OBRACUN1.RowState = DataRowState.Unchanged Then
                ' Writing column 0 back to itself moves an Unchanged parent to Modified, so an
                ' update pass also sees the parent after a child is deleted. Parents that are
                ' Added or Modified are left as they are.
                parentRowOBRACUN_OBRACUN1(0) = parentRowOBRACUN_OBRACUN1(0)
            End If
            ' The typed event is raised last and carries the same row and action as the base
            ' event.
            RaiseEvent OBRACUN1RowDeleted(Me, New OBRACUN1RowChangeEvent(CType(e.Row, OBRACUN1Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent OBRACUN1RowDeleting(Me, New OBRACUN1RowChangeEvent(CType(e.Row, OBRACUN1Row), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove detaches the row outright instead of marking it Deleted, so no deletion is
        ''' left for a later update to send.
        ''' </summary>
        Public Sub RemoveOBRACUN1Row(ByVal row As OBRACUN1Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    <System.Serializable()> _
    Partial Public Class OBRACUNDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' The column fields are Nothing until InitVars runs. They are public, so outside code can
        ''' read them or replace them.
        ''' </summary>
        Public columnIDOBRACUN As DataColumn

        Public columnVRSTAOBRACUNA As DataColumn

        Public columnMJESECOBRACUNA As DataColumn

        Public columnGODINAOBRACUNA As DataColumn

        Public columnMJESECISPLATE As DataColumn

        Public columnGODINAISPLATE As DataColumn

        Public columnDATUMISPLATE As DataColumn

        Public columntjednifondsatiobracun As DataColumn

        Public columnMJESECNIFONDSATIOBRACUN As DataColumn

        Public columnOSNOVNIOO As DataColumn

        Public columnOBRACUNSKAOSNOVICA As DataColumn

        Public columnDATUMOBRACUNASTAZA As DataColumn

        Public columnOBRPOSTOTNIH As DataColumn

        Public columnOBRFIKSNIH As DataColumn

        Public columnOBRKREDITNIH As DataColumn

        Public columnZAKLJ As DataColumn

        Public columnSVRHAOBRACUNA As DataColumn

        ''' <summary>
        ''' Gives the table the name OBRACUN, and InitClass sets up the table's columns before any
        ''' rows can be added.
        ''' </summary>
        Friend Sub New()
            MyBase.New("OBRACUN")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' On deserialization the columns come from the serialized data, so InitVars must rebind
        ''' the column fields to them.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings, not columns or rows, and does not call InitVars. The
        ''' source table must belong to a DataSet, because its settings are compared with that
        ''' DataSet's.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' A setting is copied only when it differs from the DataSet's, so a table that matched
            ' its DataSet keeps this table's own value.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their name strings, so two cultures with the same name count
            ' as equal.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix, MinimumCapacity and DisplayExpression are copied whether or not they differ
            ' from the DataSet's.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Gives the same number as Rows.Count, including rows marked Deleted that are still in the
        ''' collection.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Each column property returns the field that InitVars cached, so it is Nothing until that
        ''' has run.
        ''' </summary>
        Public ReadOnly Property IDOBRACUNColumn() As DataColumn
            Get
                Return Me.columnIDOBRACUN
            End Get
        End Property

        Public ReadOnly Property VRSTAOBRACUNAColumn() As DataColumn
            Get
                Return Me.columnVRSTAOBRACUNA
            End Get
        End Property

        Public ReadOnly Property MJESECOBRACUNAColumn() As DataColumn
            Get
                Return Me.columnMJESECOBRACUNA
            End Get
        End Property

        Public ReadOnly Property GODINAOBRACUNAColumn() As DataColumn
            Get
                Return Me.columnGODINAOBRACUNA
            End Get
        End Property

        Public ReadOnly Property MJESECISPLATEColumn() As DataColumn
            Get
                Return Me.columnMJESECISPLATE
            End Get
        End Property

        Public ReadOnly Property GODINAISPLATEColumn() As DataColumn
            Get
                Return Me.columnGODINAISPLATE
            End Get
        End Property

        Public ReadOnly Property DATUMISPLATEColumn() As DataColumn
            Get
                Return Me.columnDATUMISPLATE
            End Get
        End Property

        Public ReadOnly Property tjednifondsatiobracunColumn() As DataColumn
            Get
                Return Me.columntjednifondsatiobracun
            End Get
        End Property

        Public ReadOnly Property MJESECNIFONDSATIOBRACUNColumn() As DataColumn
            Get
                Return Me.columnMJESECNIFONDSATIOBRACUN
            End Get
        End Property

        Public ReadOnly Property OSNOVNIOOColumn() As DataColumn
            Get
                Return Me.columnOSNOVNIOO
            End Get
        End Property

        Public ReadOnly Property OBRACUNSKAOSNOVICAColumn() As DataColumn
            Get
                Return Me.columnOBRACUNSKAOSNOVICA
            End Get
        End Property

        Public ReadOnly Property DATUMOBRACUNASTAZAColumn() As DataColumn
            Get
                Return Me.columnDATUMOBRACUNASTAZA
            End Get
        End Property

        Public ReadOnly Property OBRPOSTOTNIHColumn() As DataColumn
            Get
                Return Me.columnOBRPOSTOTNIH
            End Get
        End Property

        Public ReadOnly Property OBRFIKSNIHColumn() As DataColumn
            Get
                Return Me.columnOBRFIKSNIH
            End Get
        End Property

        Public ReadOnly Property OBRKREDITNIHColumn() As DataColumn
            Get
                Return Me.columnOBRKREDITNIH
            End Get
        End Property

        Public ReadOnly Property ZAKLJColumn() As DataColumn
            Get
                Return Me.columnZAKLJ
            End Get
        End Property

        Public ReadOnly Property SVRHAOBRACUNAColumn() As DataColumn
            Get
                Return Me.columnSVRHAOBRACUNA
            End Get
        End Property

        ''' <summary>
        ''' Casts the base row at that position; an index outside 0 to Count - 1 throws from the
        ''' Rows collection.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As OBRACUNRow
            Get
                Return CType(Me.Rows(index), OBRACUNRow)
            End Get
        End Property

        Public Event OBRACUNRowChanged As OBRACUNRowChangeEventHandler

        Public Event OBRACUNRowChanging As OBRACUNRowChangeEventHandler

        Public Event OBRACUNRowDeleted As OBRACUNRowChangeEventHandler

        Public Event OBRACUNRowDeleting As OBRACUNRowChangeEventHandler

        ''' <summary>
        ''' Rows.Add throws if the row already belongs to a table or breaks a constraint, such as a
        ''' duplicate key.
        ''' </summary>
        Public Overloads Sub AddOBRACUNRow(ByVal row As OBRACUNRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Sets each value by column name, so the order of the parameters does not depend on the
        ''' order of the columns. The new row is added at the end of Rows and returned.
        ''' </summary>
        Public Overloads Function AddOBRACUNRow(ByVal iDOBRACUN As String, ByVal vRSTAOBRACUNA As String, ByVal mJESECOBRACUNA As String, ByVal gODINAOBRACUNA As String, ByVal mJESECISPLATE As String, ByVal gODINAISPLATE As String, ByVal dATUMISPLATE As Date, ByVal tjednifondsatiobracun As Short, ByVal mJESECNIFONDSATIOBRACUN As Short, ByVal oSNOVNIOO As Decimal, ByVal oBRACUNSKAOSNOVICA As Decimal, ByVal dATUMOBRACUNASTAZA As Date, ByVal oBRPOSTOTNIH As Boolean, ByVal oBRFIKSNIH As Boolean, ByVal oBRKREDITNIH As Boolean, ByVal zAKLJ As Boolean, ByVal sVRHAOBRACUNA As String) As OBRACUNRow
            Dim rowOBRACUNRow As OBRACUNRow = CType(Me.NewRow, OBRACUNRow)
            rowOBRACUNRow("IDOBRACUN") = iDOBRACUN
            rowOBRACUNRow("VRSTAOBRACUNA") = vRSTAOBRACUNA
            rowOBRACUNRow("MJESECOBRACUNA") = mJESECOBRACUNA
            rowOBRACUNRow("GODINAOBRACUNA") = gODINAOBRACUNA
            rowOBRACUNRow("MJESECISPLATE") = mJESECISPLATE
            rowOBRACUNRow("GODINAISPLATE") = gODINAISPLATE
            rowOBRACUNRow("DATUMISPLATE") = dATUMISPLATE
            rowOBRACUNRow("tjednifondsatiobracun") = tjednifondsatiobracun
            rowOBRACUNRow("MJESECNIFONDSATIOBRACUN") = mJESECNIFONDSATIOBRACUN
            rowOBRACUNRow("OSNOVNIOO") = oSNOVNIOO
            rowOBRACUNRow("OBRACUNSKAOSNOVICA") = oBRACUNSKAOSNOVICA
            rowOBRACUNRow("DATUMOBRACUNASTAZA") = dATUMOBRACUNASTAZA
            rowOBRACUNRow("OBRPOSTOTNIH") = oBRPOSTOTNIH
            rowOBRACUNRow("OBRFIKSNIH") = oBRFIKSNIH
            rowOBRACUNRow("OBRKREDITNIH") = oBRKREDITNIH
            rowOBRACUNRow("ZAKLJ") = zAKLJ
            rowOBRACUNRow("SVRHAOBRACUNA") = sVRHAOBRACUNA
            ' Adding the row raises RowChanging and RowChanged with action Add and checks
            ' constraints. If that throws, the filled row stays detached and is not returned.
            Me.Rows.Add(rowOBRACUNRow)
            Return rowOBRACUNRow
        End Function

        Public Function FindByIDOBRACUN(ByVal iDOBRACUN As String) As OBRACUNRow
            ' Passes a one-element key array, so this needs a primary key of exactly one column.
            ' It returns Nothing when no row has that key.
            Return CType(Me.Rows.Find(New Object() {iDOBRACUN}), OBRACUNRow)
        End Function

        ''' <summary>
        ''' Yields rows typed as DataRow, so callers who iterate must cast each one to OBRACUNRow.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone copies the schema without the rows. InitVars then points the clone's
        ''' column fields at the clone's own columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As OBRACUNDataTable = CType(MyBase.Clone, OBRACUNDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Looks each column up by name in Columns, so a name with no matching column leaves its
        ''' field set to Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIDOBRACUN = Me.Columns("IDOBRACUN")
            Me.columnVRSTAOBRACUNA = Me.Columns("VRSTAOBRACUNA")
            Me.columnMJESECOBRACUNA = Me.Columns("MJESECOBRACUNA")
            Me.columnGODINAOBRACUNA = Me.Columns("GODINAOBRACUNA")
            Me.columnMJESECISPLATE = Me.Columns("MJESECISPLATE")
            Me.columnGODINAISPLATE = Me.Columns("GODINAISPLATE")
            Me.columnDATUMISPLATE = Me.Columns("DATUMISPLATE")
            Me.columntjednifondsatiobracun = Me.Columns("tjednifondsatiobracun")
            Me.columnMJESECNIFONDSATIOBRACUN = Me.Columns("MJESECNIFONDSATIOBRACUN")
            Me.columnOSNOVNIOO = Me.Columns("OSNOVNIOO")
            Me.columnOBRACUNSKAOSNOVICA = Me.Columns("OBRACUNSKAOSNOVICA")
            Me.columnDATUMOBRACUNASTAZA = Me.Columns("DATUMOBRACUNASTAZA")
            Me.columnOBRPOSTOTNIH = Me.Columns("OBRPOSTOTNIH")
            Me.columnOBRFIKSNIH = Me.Columns("OBRFIKSNIH")
            Me.columnOBRKREDITNIH = Me.Columns("OBRKREDITNIH")
            Me.columnZAKLJ = Me.Columns("ZAKLJ")
            Me.columnSVRHAOBRACUNA = Me.Columns("SVRHAOBRACUNA")
        End Sub

    End Class

End Class
