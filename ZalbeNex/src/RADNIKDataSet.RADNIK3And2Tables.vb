' Defines two typed tables nested in RADNIKDataSet: RADNIK3DataTable builds its four-column schema
' in code and turns the generic DataTable row events into typed events, and RADNIK2DataTable
' offers column accessors, typed row creation, keyed lookup, enumeration and cloning. Rows come
' into being through NewRow, which calls the NewRowFromBuilder override, so every row these tables
' hand out can be cast to its typed row class. The many ExtendedProperties entries are plain
' string metadata; the DataTable itself enforces only what is set on DataColumn and PrimaryKey
' (types, null rules, MaxLength and key uniqueness).
Imports System.Runtime.Serialization

Partial Public Class RADNIKDataSet
    Inherits DataSet

    Partial Public Class RADNIK3DataTable
        Inherits DataTable

        ''' <summary>
        ''' Builds the whole RADNIK3 schema. The order of Columns.Add fixes ordinals, so IDRADNIK is
        ''' column 0, which OnRowDeleted relies on when it touches a row by index. It must run only
        ''' once per table: a second call would add a column name that already exists, and
        ''' ExtendedProperties.Add with an existing key throws ArgumentException.
        ''' </summary>
        Public Sub InitClass()
            ' An empty expression makes this a stored column, not a computed one;
            ' MappingType.Element writes it as an XML element when the DataSet is serialized to
            ' XML.
            Me.columnIDRADNIK = New DataColumn("IDRADNIK", GetType(System.Int32), "", MappingType.Element)
            ' With AllowDBNull False and a DBNull default, a new row has no usable value here, so
            ' Rows.Add throws NoNullAllowedException unless the caller sets IDRADNIK first.
            Me.columnIDRADNIK.AllowDBNull = False
            Me.columnIDRADNIK.Caption = "Šifra radnika"
            Me.columnIDRADNIK.DefaultValue = System.Convert.DBNull
            ' These entries are metadata only: the "ReadOnly" entry here does not set
            ' DataColumn.ReadOnly, so code can still assign the column.
            Me.columnIDRADNIK.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDRADNIK.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDRADNIK.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDRADNIK.ExtendedProperties.Add("Description", "Šifra radnika")
            Me.columnIDRADNIK.ExtendedProperties.Add("Length", "8")
            Me.columnIDRADNIK.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDRADNIK.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDRADNIK.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDRADNIK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDRADNIK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDRADNIK.ExtendedProperties.Add("Vallevan.InternalName", "IDRADNIK")
            Me.Columns.Add(Me.columnIDRADNIK)
            ' Second part of the composite key. Unlike IDRADNIK, its metadata entry for "ReadOnly"
            ' is "false", and it carries SuperType and SubtypeGroup entries that the DataTable
            ' ignores.
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK = New DataColumn("OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK", GetType(System.Int32), "", MappingType.Element)
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.AllowDBNull = False
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.Caption = "Šifra osobnog odbitka"
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.DefaultValue = System.Convert.DBNull
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.ExtendedProperties.Add("SuperType", "IDOSOBNIODBITAK")
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.ExtendedProperties.Add("SubtypeGroup", "OSOBNIODBITAKZADUZENJE")
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.ExtendedProperties.Add("IsKey", "true")
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.ExtendedProperties.Add("VallevanType", "int")
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.ExtendedProperties.Add("Description", "Šifra osobnog odbitka")
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.ExtendedProperties.Add("Length", "5")
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.ExtendedProperties.Add("Decimals", "0")
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.ExtendedProperties.Add("Vallevan.InternalName", "OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK")
            Me.Columns.Add(Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK)
            ' Unlike the other three columns, this one defaults to an empty string, so a fresh row
            ' holds "" rather than DBNull. The TreatEmptyAsNull entry does not change that,
            ' because the DataTable does not read it.
            Me.columnNAZIVOSOBNIODBITAK = New DataColumn("NAZIVOSOBNIODBITAK", GetType(System.String), "", MappingType.Element)
            Me.columnNAZIVOSOBNIODBITAK.AllowDBNull = True
            Me.columnNAZIVOSOBNIODBITAK.Caption = "Naziv osobnog odbitka"
            ' MaxLength is enforced: assigning a 101-character string throws ArgumentException,
            ' while 100 characters are accepted.
            Me.columnNAZIVOSOBNIODBITAK.MaxLength = 100
            Me.columnNAZIVOSOBNIODBITAK.DefaultValue = ""
            Me.columnNAZIVOSOBNIODBITAK.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVOSOBNIODBITAK.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVOSOBNIODBITAK.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVOSOBNIODBITAK.ExtendedProperties.Add("Description", "Naziv osobnog odbitka")
            Me.columnNAZIVOSOBNIODBITAK.ExtendedProperties.Add("Length", "100")
            Me.columnNAZIVOSOBNIODBITAK.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVOSOBNIODBITAK.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVOSOBNIODBITAK.ExtendedProperties.Add("TreatEmptyAsNull", "true")
            Me.columnNAZIVOSOBNIODBITAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVOSOBNIODBITAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVOSOBNIODBITAK.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVOSOBNIODBITAK")
            Me.Columns.Add(Me.columnNAZIVOSOBNIODBITAK)
            ' Storage follows the DataColumn type, Decimal, whatever the metadata says, so a value
            ' such as 0.5 is kept exactly. DBNull is allowed and is the default, so readers must
            ' check for null before converting.
            Me.columnFAKTOROSOBNOGODBITKA = New DataColumn("FAKTOROSOBNOGODBITKA", GetType(System.Decimal), "", MappingType.Element)
            Me.columnFAKTOROSOBNOGODBITKA.AllowDBNull = True
            Me.columnFAKTOROSOBNOGODBITKA.Caption = "Faktor osobnog odbitka"
            Me.columnFAKTOROSOBNOGODBITKA.DefaultValue = System.Convert.DBNull
            Me.columnFAKTOROSOBNOGODBITKA.ExtendedProperties.Add("IsKey", "false")
            Me.columnFAKTOROSOBNOGODBITKA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnFAKTOROSOBNOGODBITKA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnFAKTOROSOBNOGODBITKA.ExtendedProperties.Add("Description", "Faktor osobnog odbitka")
            Me.columnFAKTOROSOBNOGODBITKA.ExtendedProperties.Add("Length", "5")
            Me.columnFAKTOROSOBNOGODBITKA.ExtendedProperties.Add("Decimals", "2")
            Me.columnFAKTOROSOBNOGODBITKA.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnFAKTOROSOBNOGODBITKA.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
            Me.columnFAKTOROSOBNOGODBITKA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnFAKTOROSOBNOGODBITKA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnFAKTOROSOBNOGODBITKA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnFAKTOROSOBNOGODBITKA.ExtendedProperties.Add("Vallevan.InternalName", "FAKTOROSOBNOGODBITKA")
            Me.Columns.Add(Me.columnFAKTOROSOBNOGODBITKA)
            ' Columns must already be in Columns before they can form the key. The pair must be
            ' unique: adding (5, 3) twice throws ConstraintException, while (5, 3) and (5, 4) can
            ' coexist.
            Me.PrimaryKey = New DataColumn() {Me.columnIDRADNIK, Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK}


            ' Table-level entries naming the parent level and display hints; like the column
            ' entries, they are read by other code, not by DataTable.
            Me.ExtendedProperties.Add("ParentLvl", "RADNIK")
            Me.ExtendedProperties.Add("LevelName", "RADNIKLevel3")
            Me.ExtendedProperties.Add("Description", "RADNIK3")
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub

        ''' <summary>
        ''' The row is created detached, with column defaults applied, and does not count in Rows
        ''' until it is passed to Rows.Add. The CType succeeds because NewRow goes through
        ''' NewRowFromBuilder.
        ''' </summary>
        Public Function NewRADNIK3Row() As RADNIK3Row
            Dim rowRADNIK3Row As RADNIK3Row
            rowRADNIK3Row = CType(Me.NewRow, RADNIK3Row)
            Return rowRADNIK3Row
        End Function
        ''' <summary>
        ''' This override makes every row of the table a RADNIK3Row. Without it NewRow would return
        ''' a plain DataRow, and the casts in NewRADNIK3Row and in the event overrides would throw
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New RADNIK3Row(builder)
        End Function
        ''' <summary>
        ''' Tells DataTable which row class to use when it builds arrays of rows, keeping such
        ''' arrays consistent with NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(RADNIK3Row)
        End Function
        ''' <summary>
        ''' The base call comes first, so handlers of the generic RowChanged event run before
        ''' handlers of the typed event, and both receive the same Action.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent RADNIK3RowChanged(Me, New RADNIK3RowChangeEvent(CType(e.Row, RADNIK3Row), e.Action))
        End Sub
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent RADNIK3RowChanging(Me, New RADNIK3RowChangeEvent(CType(e.Row, RADNIK3Row), e.Action))
        End Sub
        ''' <summary>
        ''' After a row is deleted, its parent in the RADNIK_RADNIK3 relation is found through the
        ''' Original version, because a deleted row has no Current version to read. If the parent is
        ''' Unchanged, assigning column 0 to itself marks it Modified, so a change set taken from
        ''' the DataSet also carries the parent of the removed child. A parent that is already Added
        ''' or Modified is left as it is. If no relation with that name exists in the DataSet,
        ''' GetParentRow throws ArgumentException.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            Dim relatedRow As DataRow
            relatedRow = e.Row.GetParentRow("RADNIK_RADNIK3", DataRowVersion.Original)
            If relatedRow IsNot Nothing AndAlso relatedRow.RowState = DataRowState.Unchanged Then
                relatedRow(0) = relatedRow(0)
            End If

            RaiseEvent RADNIK3RowDeleted(Me, New RADNIK3RowChangeEvent(CType(e.Row, RADNIK3Row), e.Action))
        End Sub
        ''' <summary>
        ''' Raised before the row is marked deleted; the generic handlers again run before the typed
        ''' ones.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent RADNIK3RowDeleting(Me, New RADNIK3RowChangeEvent(CType(e.Row, RADNIK3Row), e.Action))
        End Sub
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection, unlike DataRow.Delete, which only marks
        ''' it. No pending delete remains in the change tracking for a later save.
        ''' </summary>
        Public Sub RemoveRADNIK3Row(ByVal row As RADNIK3Row)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Serializable()> _
    Partial Public Class RADNIK2DataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' The table name is fixed as "RADNIK2", and the schema is built at once, so the accessor
        ''' properties are usable straight after construction.
        ''' </summary>
        Friend Sub New()
            MyBase.New("RADNIK2")
            Me.InitClass()
        End Sub
        ''' <summary>
        ''' The serialization constructor: the base constructor restores the table from the stream,
        ''' which is why this path calls InitVars instead of InitClass.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        ''' <summary>
        ''' Copies table settings from an existing table but not its columns or rows, and calls no
        ''' schema setup. CaseSensitive, Locale and Namespace are copied only when they differ from
        ''' the owning DataSet, so a table that inherits those values keeps inheriting them.
        ''' table.DataSet must not be Nothing, or the comparisons throw NullReferenceException.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name, so two different CultureInfo objects with the
            ' same name count as equal and are not copied.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
        ''' <summary>
        ''' Rows.Count includes rows marked Deleted until AcceptChanges runs, so Count can be larger
        ''' than the number of rows a user sees.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        ''' <summary>
        ''' Each column property returns the field assigned during schema setup, which lets callers
        ''' index a row by the column object instead of by its name string.
        ''' </summary>
        Public ReadOnly Property IDRADNIKColumn() As DataColumn
            Get
                Return Me.columnIDRADNIK
            End Get
        End Property
        Public ReadOnly Property ZADOBUSTAVAIDOBUSTAVAColumn() As DataColumn
            Get
                Return Me.columnZADOBUSTAVAIDOBUSTAVA
            End Get
        End Property
        Public ReadOnly Property DATUMUGOVORAColumn() As DataColumn
            Get
                Return Me.columnDATUMUGOVORA
            End Get
        End Property
        Public ReadOnly Property ZADOBUSTAVANAZIVOBUSTAVAColumn() As DataColumn
            Get
                Return Me.columnZADOBUSTAVANAZIVOBUSTAVA
            End Get
        End Property
        Public ReadOnly Property ZADOBUSTAVAMZOBUSTAVAColumn() As DataColumn
            Get
                Return Me.columnZADOBUSTAVAMZOBUSTAVA
            End Get
        End Property
        Public ReadOnly Property ZADOBUSTAVAPZOBUSTAVAColumn() As DataColumn
            Get
                Return Me.columnZADOBUSTAVAPZOBUSTAVA
            End Get
        End Property
        Public ReadOnly Property ZADOBUSTAVAVBDIOBUSTAVAColumn() As DataColumn
            Get
                Return Me.columnZADOBUSTAVAVBDIOBUSTAVA
            End Get
        End Property
        Public ReadOnly Property ZADOBUSTAVAZRNOBUSTAVAColumn() As DataColumn
            Get
                Return Me.columnZADOBUSTAVAZRNOBUSTAVA
            End Get
        End Property
        Public ReadOnly Property ZADOBUSTAVAPRIMATELJOBUSTAVA1Column() As DataColumn
            Get
                Return Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1
            End Get
        End Property
        Public ReadOnly Property ZADOBUSTAVAPRIMATELJOBUSTAVA2Column() As DataColumn
            Get
                Return Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2
            End Get
        End Property
        Public ReadOnly Property ZADOBUSTAVAPRIMATELJOBUSTAVA3Column() As DataColumn
            Get
                Return Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3
            End Get
        End Property
        Public ReadOnly Property ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVAColumn() As DataColumn
            Get
                Return Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA
            End Get
        End Property
        Public ReadOnly Property ZADOBUSTAVAOPISPLACANJAOBUSTAVAColumn() As DataColumn
            Get
                Return Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA
            End Get
        End Property
        Public ReadOnly Property VRSTAOBUSTAVEColumn() As DataColumn
            Get
                Return Me.columnVRSTAOBUSTAVE
            End Get
        End Property
        Public ReadOnly Property IDVALUTAColumn() As DataColumn
            Get
                Return Me.columnIDVALUTA
            End Get
        End Property
        Public ReadOnly Property NAZIVVALUTAColumn() As DataColumn
            Get
                Return Me.columnNAZIVVALUTA
            End Get
        End Property
        Public ReadOnly Property TECAJColumn() As DataColumn
            Get
                Return Me.columnTECAJ
            End Get
        End Property
        Public ReadOnly Property ZADPOSTOTAKOBUSTAVEColumn() As DataColumn
            Get
                Return Me.columnZADPOSTOTAKOBUSTAVE
            End Get
        End Property
        Public ReadOnly Property ZADIZNOSOBUSTAVEColumn() As DataColumn
            Get
                Return Me.columnZADIZNOSOBUSTAVE
            End Get
        End Property
        Public ReadOnly Property ZADUKUPNIZNOSKREDITAColumn() As DataColumn
            Get
                Return Me.columnZADUKUPNIZNOSKREDITA
            End Get
        End Property
        Public ReadOnly Property ZADBROJRATAOBUSTAVEColumn() As DataColumn
            Get
                Return Me.columnZADBROJRATAOBUSTAVE
            End Get
        End Property
        Public ReadOnly Property ZADIZNOSUVALUTIColumn() As DataColumn
            Get
                Return Me.columnZADIZNOSUVALUTI
            End Get
        End Property
        Public ReadOnly Property ZADVECOTPLACENOBROJRATAColumn() As DataColumn
            Get
                Return Me.columnZADVECOTPLACENOBROJRATA
            End Get
        End Property
        Public ReadOnly Property ZADVECOTPLACENOUKUPNIIZNOSColumn() As DataColumn
            Get
                Return Me.columnZADVECOTPLACENOUKUPNIIZNOS
            End Get
        End Property
        Public ReadOnly Property MOOBUSTAVAUNIQUEColumn() As DataColumn
            Get
                Return Me.columnMOOBUSTAVAUNIQUE
            End Get
        End Property
        Public ReadOnly Property POOBUSTAVAUNIQUEColumn() As DataColumn
            Get
                Return Me.columnPOOBUSTAVAUNIQUE
            End Get
        End Property
        Public ReadOnly Property SIFRAOPISAPLACANJAUNIQUEColumn() As DataColumn
            Get
                Return Me.columnSIFRAOPISAPLACANJAUNIQUE
            End Get
        End Property
        Public ReadOnly Property OPISPLACANJAUNIQUEColumn() As DataColumn
            Get
                Return Me.columnOPISPLACANJAUNIQUE
            End Get
        End Property
        Public ReadOnly Property MZOBUSTAVAUNIQUEColumn() As DataColumn
            Get
                Return Me.columnMZOBUSTAVAUNIQUE
            End Get
        End Property
        Public ReadOnly Property PZOBUSTAVAUNIQUEColumn() As DataColumn
            Get
                Return Me.columnPZOBUSTAVAUNIQUE
            End Get
        End Property
        Public ReadOnly Property ZADOBUSTAVAPOOBUSTAVAColumn() As DataColumn
            Get
                Return Me.columnZADOBUSTAVAPOOBUSTAVA
            End Get
        End Property
        Public ReadOnly Property ZADOBUSTAVAMOOBUSTAVAColumn() As DataColumn
            Get
                Return Me.columnZADOBUSTAVAMOOBUSTAVA
            End Get
        End Property
        Public ReadOnly Property ZADISPLACENOKASAColumn() As DataColumn
            Get
                Return Me.columnZADISPLACENOKASA
            End Get
        End Property
        Public ReadOnly Property ZADSALDOKASAColumn() As DataColumn
            Get
                Return Me.columnZADSALDOKASA
            End Get
        End Property
        ''' <summary>
        ''' Indexes straight into Rows, so an out-of-range index throws IndexOutOfRangeException. A
        ''' row marked Deleted is returned too, and reading its current values throws
        ''' DeletedRowInaccessibleException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As RADNIK2Row
            Get
                Return CType(Me.Rows(index), RADNIK2Row)
            End Get
        End Property
        ''' <summary>
        ''' Typed versions of the DataTable row events; each handler receives a RADNIK2Row instead
        ''' of a plain DataRow.
        ''' </summary>
        Public Event RADNIK2RowChanged As RADNIK2RowChangeEventHandler
        Public Event RADNIK2RowChanging As RADNIK2RowChangeEventHandler
        Public Event RADNIK2RowDeleted As RADNIK2RowChangeEventHandler
        Public Event RADNIK2RowDeleting As RADNIK2RowChangeEventHandler
        ''' <summary>
        ''' The row must have been made by this table's NewRow and not be attached yet; a row that
        ''' already belongs to another table throws ArgumentException.
        ''' </summary>
        Public Sub AddRADNIK2Row(ByVal row As RADNIK2Row)
            Me.Rows.Add(row)
        End Sub
        ''' <summary>
        ''' Sets 19 columns by name and leaves the rest at their column defaults: the ZADOBUSTAVA
        ''' name, account and recipient fields, VRSTAOBUSTAVE, NAZIVVALUTA and TECAJ among them. The
        ''' dates and numbers are stored as passed, with no checks here.
        ''' </summary>
        Public Function AddRADNIK2Row(ByVal iDRADNIK As Integer, ByVal zADOBUSTAVAIDOBUSTAVA As Integer, ByVal dATUMUGOVORA As Date, ByVal iDVALUTA As Integer, ByVal zADPOSTOTAKOBUSTAVE As Decimal, ByVal zADIZNOSOBUSTAVE As Decimal, ByVal zADUKUPNIZNOSKREDITA As Decimal, ByVal zADBROJRATAOBUSTAVE As Decimal, ByVal zADIZNOSUVALUTI As Decimal, ByVal zADVECOTPLACENOBROJRATA As Decimal, ByVal zADVECOTPLACENOUKUPNIIZNOS As Decimal, ByVal mOOBUSTAVAUNIQUE As String, ByVal pOOBUSTAVAUNIQUE As String, ByVal sIFRAOPISAPLACANJAUNIQUE As String, ByVal oPISPLACANJAUNIQUE As String, ByVal mZOBUSTAVAUNIQUE As String, ByVal pZOBUSTAVAUNIQUE As String, ByVal zADISPLACENOKASA As Decimal, ByVal zADSALDOKASA As Decimal) As RADNIK2Row
            Dim rowRADNIK2Row As RADNIK2Row
            ' NewRow only creates the row; constraints are checked later, when it is added.
            rowRADNIK2Row = CType(Me.NewRow, RADNIK2Row)
            rowRADNIK2Row("IDRADNIK") = iDRADNIK
            rowRADNIK2Row("ZADOBUSTAVAIDOBUSTAVA") = zADOBUSTAVAIDOBUSTAVA
            rowRADNIK2Row("DATUMUGOVORA") = dATUMUGOVORA
            rowRADNIK2Row("IDVALUTA") = iDVALUTA
            rowRADNIK2Row("ZADPOSTOTAKOBUSTAVE") = zADPOSTOTAKOBUSTAVE
            rowRADNIK2Row("ZADIZNOSOBUSTAVE") = zADIZNOSOBUSTAVE
            rowRADNIK2Row("ZADUKUPNIZNOSKREDITA") = zADUKUPNIZNOSKREDITA
            rowRADNIK2Row("ZADBROJRATAOBUSTAVE") = zADBROJRATAOBUSTAVE
            rowRADNIK2Row("ZADIZNOSUVALUTI") = zADIZNOSUVALUTI
            rowRADNIK2Row("ZADVECOTPLACENOBROJRATA") = zADVECOTPLACENOBROJRATA
            rowRADNIK2Row("ZADVECOTPLACENOUKUPNIIZNOS") = zADVECOTPLACENOUKUPNIIZNOS
            rowRADNIK2Row("MOOBUSTAVAUNIQUE") = mOOBUSTAVAUNIQUE
            rowRADNIK2Row("POOBUSTAVAUNIQUE") = pOOBUSTAVAUNIQUE
            rowRADNIK2Row("SIFRAOPISAPLACANJAUNIQUE") = sIFRAOPISAPLACANJAUNIQUE
            rowRADNIK2Row("OPISPLACANJAUNIQUE") = oPISPLACANJAUNIQUE
            rowRADNIK2Row("MZOBUSTAVAUNIQUE") = mZOBUSTAVAUNIQUE
            rowRADNIK2Row("PZOBUSTAVAUNIQUE") = pZOBUSTAVAUNIQUE
            rowRADNIK2Row("ZADISPLACENOKASA") = zADISPLACENOKASA
            rowRADNIK2Row("ZADSALDOKASA") = zADSALDOKASA
            ' Constraints are checked at this point, so a duplicate key throws ConstraintException
            ' and the row is not added; on success, row-changed events fire with the Add action.
            Me.Rows.Add(rowRADNIK2Row)
            Return rowRADNIK2Row
        End Function

        ''' <summary>
        ''' Rows.Find matches the three values in order against the table's primary key and returns
        ''' Nothing when no row matches. The date is compared in full, so a stored value that
        ''' includes a time of day does not match the same calendar date at midnight. If the table
        ''' has no primary key, Find throws MissingPrimaryKeyException.
        ''' </summary>
        Public Function FindByIDRADNIKZADOBUSTAVAIDOBUSTAVADATUMUGOVORA(ByVal iDRADNIK As Integer, ByVal zADOBUSTAVAIDOBUSTAVA As Integer, ByVal dATUMUGOVORA As Date) As RADNIK2Row
            Return CType(Me.Rows.Find(New Object() {iDRADNIK, zADOBUSTAVAIDOBUSTAVA, dATUMUGOVORA}), RADNIK2Row)
        End Function

        ''' <summary>
        ''' Enumerates Rows directly, which lets For Each run over the table itself. Items come back
        ''' as Object, including rows marked Deleted, so loops that read values should check
        ''' RowState.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone copies the structure but not the rows, so the clone starts with a Count
        ''' of 0. InitVars is then run on the copy before it is returned as a RADNIK2DataTable.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As RADNIK2DataTable
            cln = CType(MyBase.Clone, RADNIK2DataTable)
            cln.InitVars()
            Return cln
        End Function
    End Class

End Class
