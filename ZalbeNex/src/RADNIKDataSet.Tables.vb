Imports System.Runtime.Serialization
Imports System.Xml

<Serializable(), _
 System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Partial Public Class RADNIKDataSet
    Inherits DataSet

    ''' <summary>
    ''' Typed handles to the five tables in the Tables collection. InitClass creates them, and
    ''' InitVars re-reads them by name after a Merge or Clone. A field stays Nothing when the set
    ''' holds no table of that name, for example after reading XML that lacked it.
    ''' </summary>
    Public tableRADNIK As RADNIKDataTable
    Public tableRADNIK1 As RADNIK1DataTable
    Public tableRADNIK2 As RADNIK2DataTable
    Public tableRADNIK3 As RADNIK3DataTable
    Public tableRADNIK4 As RADNIK4DataTable

    ''' <summary>
    ''' Content visibility makes the designer serialize the table's contents instead of assigning
    ''' the property. The property is read-only and only returns the cached field, so it can be
    ''' Nothing after a partial deserialization.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property RADNIK() As RADNIKDataTable
        Get
            Return Me.tableRADNIK
        End Get
    End Property

    ''' <summary>
    ''' Same pattern as RADNIK: returns the cached field that InitClass or InitVars set, and returns
    ''' Nothing if no RADNIK1 table was loaded.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property RADNIK1() As RADNIK1DataTable
        Get
            Return Me.tableRADNIK1
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property RADNIK2() As RADNIK2DataTable
        Get
            Return Me.tableRADNIK2
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property RADNIK3() As RADNIK3DataTable
        Get
            Return Me.tableRADNIK3
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property RADNIK4() As RADNIK4DataTable
        Get
            Return Me.tableRADNIK4
        End Get
    End Property

    ''' <summary>
    ''' A new instance gets the fixed schema straight from InitClass: five tables, four nested
    ''' relations and the extended properties.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Builds the XmlSchema from the set's own WriteXmlSchema output instead of from a stored
    ''' schema, so it always matches the tables and columns currently present.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As New System.IO.MemoryStream()
        Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' The writer leaves the stream positioned at its end. Rewinding to 0 lets XmlSchema.Read
        ' parse from the first byte; without it the reader would see an empty stream.
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Rebuilds the set from XML in five steps: clear everything, parse into an untyped DataSet,
    ''' create empty typed tables with matching names, merge the rows and columns into them, then
    ''' rebind the typed fields. The typed tables must exist before Merge. Otherwise Merge would add
    ''' plain DataTables, and the casts in InitVars would throw InvalidCastException.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
        ' Reset drops the tables and relations that InitClass created, so the later Merge cannot
        ' collide with, or be constrained by, the old schema.
        Me.Reset()
        Dim ds As New DataSet()
        ds.ReadXml(reader)
        Me.AddTypedTables(ds)
        ' preserveChanges False lets incoming values overwrite existing ones.
        ' MissingSchemaAction.Add copies over the columns, because the typed tables made by
        ' AddTypedTables start without any.
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        Me.InitVars()
    End Sub

    ''' <summary>
    ''' Deserialization constructor. When a schema string was stored, the set is rebuilt from that
    ''' schema alone, the same way ReadXmlSerializable does it. When the stored value is Nothing, it
    ''' falls back to the fixed InitClass schema. In both cases GetSerializationData then loads the
    ''' row data.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New()
        ' The "XmlSchema" entry is read as a string, so a schema that was saved under another key
        ' or type is not picked up here.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)), String)
        If Not (strSchema Is Nothing) Then
            Dim ds As New DataSet()
            ds.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(strSchema)))
            Me.AddTypedTables(ds)
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.InitClass()
        End If
        ' Runs last, so that rows land in tables whose typed fields are already bound.
        Me.GetSerializationData(info, context)
    End Sub

    ' Adds an empty typed table for each known table that ds holds, and takes over ds's
    ' data-set settings, so that a following Merge fills typed tables.
    Private Sub AddTypedTables(ByVal ds As DataSet)
        ' Only tables whose names appear in ds get a typed counterpart. A missing name is skipped
        ' silently and leaves the matching field Nothing after InitVars.
        If (Not ds.Tables("RADNIK") Is Nothing) Then
            Me.Tables.Add(New RADNIKDataTable(ds.Tables("RADNIK")))
        End If
        If (Not ds.Tables("RADNIK1") Is Nothing) Then
            Me.Tables.Add(New RADNIK1DataTable(ds.Tables("RADNIK1")))
        End If
        If (Not ds.Tables("RADNIK2") Is Nothing) Then
            Me.Tables.Add(New RADNIK2DataTable(ds.Tables("RADNIK2")))
        End If
        If (Not ds.Tables("RADNIK3") Is Nothing) Then
            Me.Tables.Add(New RADNIK3DataTable(ds.Tables("RADNIK3")))
        End If
        If (Not ds.Tables("RADNIK4") Is Nothing) Then
            Me.Tables.Add(New RADNIK4DataTable(ds.Tables("RADNIK4")))
        End If
        ' The set-level settings are copied after the tables are added. This way the tables' own
        ' CaseSensitive, Locale and Namespace comparisons, made in their constructors against ds,
        ' are not disturbed.
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
    End Sub

    ''' <summary>
    ''' Builds the schema in a required order. Tables are added first, then relations that look up
    ''' the tables and their IDRADNIK columns by name, then metadata. ExtendedProperties.Add throws
    ''' ArgumentException on a duplicate key, so this must run only once per instance.
    ''' </summary>
    Private Sub InitClass()
        ' These names identify the set in XML output and schema. ReadXmlSerializable and
        ' AddTypedTables replace them with the incoming set's values.
        Me.DataSetName = "RADNIKDataSet"
        Me.Namespace = "http://www.tempuri.org/RADNIK"
        Me.tableRADNIK = New RADNIKDataTable()
        Me.Tables.Add(Me.tableRADNIK)
        Me.tableRADNIK1 = New RADNIK1DataTable()
        Me.Tables.Add(Me.tableRADNIK1)
        Me.tableRADNIK2 = New RADNIK2DataTable()
        Me.Tables.Add(Me.tableRADNIK2)
        Me.tableRADNIK3 = New RADNIK3DataTable()
        Me.Tables.Add(Me.tableRADNIK3)
        Me.tableRADNIK4 = New RADNIK4DataTable()
        Me.Tables.Add(Me.tableRADNIK4)
        ' Relations.Add with column arrays also creates a unique constraint on RADNIK.IDRADNIK and
        ' a foreign-key constraint on the child's IDRADNIK. A child row whose IDRADNIK has no
        ' parent then fails while EnforceConstraints is True.
        Me.Relations.Add("RADNIK_RADNIK1", New DataColumn() {Me.Tables("RADNIK").Columns("IDRADNIK")}, New DataColumn() {Me.Tables("RADNIK1").Columns("IDRADNIK")})
        ' Nested makes WriteXml emit each RADNIK1 row inside its parent RADNIK element instead of
        ' as a sibling.
        Me.Relations("RADNIK_RADNIK1").Nested = True
        Me.Relations.Add("RADNIK_RADNIK2", New DataColumn() {Me.Tables("RADNIK").Columns("IDRADNIK")}, New DataColumn() {Me.Tables("RADNIK2").Columns("IDRADNIK")})
        Me.Relations("RADNIK_RADNIK2").Nested = True
        Me.Relations.Add("RADNIK_RADNIK3", New DataColumn() {Me.Tables("RADNIK").Columns("IDRADNIK")}, New DataColumn() {Me.Tables("RADNIK3").Columns("IDRADNIK")})
        Me.Relations("RADNIK_RADNIK3").Nested = True
        Me.Relations.Add("RADNIK_RADNIK4", New DataColumn() {Me.Tables("RADNIK").Columns("IDRADNIK")}, New DataColumn() {Me.Tables("RADNIK4").Columns("IDRADNIK")})
        Me.Relations("RADNIK_RADNIK4").Nested = True
        ' Set-level metadata as plain string pairs. Nothing in this class reads them back; they
        ' travel with the schema.
        Me.ExtendedProperties.Add("DataAdapterName", "RADNIKDataAdapter")
        Me.ExtendedProperties.Add("DataSetName", "RADNIKDataSet")
        Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IRADNIKDataAdapter")
        Me.ExtendedProperties.Add("ObjectName", "RADNIK")
        Me.ExtendedProperties.Add("ObjectDescription", "RADNIK")
        Me.ExtendedProperties.Add("ObjectType", "BusinessComponent")
        Me.ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
        Me.ExtendedProperties.Add("NameSpace", "ZalbeNex")
    End Sub

    ''' <summary>
    ''' DataSet.Clone copies only the schema into a new instance of this type. InitVars then points
    ''' the clone's typed fields at the tables the clone actually holds, so its properties do not
    ''' return tables that belong to another set.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As RADNIKDataSet = CType(MyBase.Clone, RADNIKDataSet)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Rebinds every typed field by table name and then lets each table rebind its column fields. A
    ''' table stored under one of these names as a plain DataTable makes the cast throw
    ''' InvalidCastException. A missing table leaves its field Nothing, and that table's column
    ''' binding is skipped.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableRADNIK = CType(Me.Tables("RADNIK"), RADNIKDataTable)
        If (Not Me.tableRADNIK Is Nothing) Then
            Me.tableRADNIK.InitVars()
        End If
        Me.tableRADNIK1 = CType(Me.Tables("RADNIK1"), RADNIK1DataTable)
        If (Not Me.tableRADNIK1 Is Nothing) Then
            Me.tableRADNIK1.InitVars()
        End If
        Me.tableRADNIK2 = CType(Me.Tables("RADNIK2"), RADNIK2DataTable)
        If (Not Me.tableRADNIK2 Is Nothing) Then
            Me.tableRADNIK2.InitVars()
        End If
        Me.tableRADNIK3 = CType(Me.Tables("RADNIK3"), RADNIK3DataTable)
        If (Not Me.tableRADNIK3 Is Nothing) Then
            Me.tableRADNIK3.InitVars()
        End If
        Me.tableRADNIK4 = CType(Me.Tables("RADNIK4"), RADNIK4DataTable)
        If (Not Me.tableRADNIK4 Is Nothing) Then
            Me.tableRADNIK4.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Returning False keeps the designer from writing code for the Tables collection, since
    ''' InitClass rebuilds the tables itself.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Same reasoning as ShouldSerializeTables: the relations come from InitClass, so they are not
    ''' serialized separately.
    ''' </summary>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    Partial Public Class RADNIKDataTable

        ''' <summary>
        ''' A stand-alone table is named "RADNIK", which is the name the set's relations and
        ''' InitVars use to look it up.
        ''' </summary>
        Friend Sub New()
            MyBase.New("RADNIK")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The base constructor restores columns and rows from the serialized data. InitVars then
        ''' binds the column fields to those restored columns.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Used by AddTypedTables to copy table-level settings from an untyped table. No columns
        ''' are created here; they arrive with the following Merge. table.DataSet must not be
        ''' Nothing, because the comparisons read it.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' A setting is copied only when the source table overrode its set's value. Otherwise
            ' the table keeps following whatever DataSet it is added to.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name through ToString, so two CultureInfo objects
            ' for the same culture count as equal.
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
        ''' Rows.Count includes rows in the Deleted state until AcceptChanges. For example, 3 rows
        ''' with 1 deleted still gives 3.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Returns the cached field, which is Nothing until InitClass or InitVars has set it, for
        ''' example right after the DataTable-copying constructor and before InitVars.
        ''' </summary>
        Public ReadOnly Property IDRADNIKColumn() As DataColumn
            Get
                Return Me.columnIDRADNIK
            End Get
        End Property

        Public ReadOnly Property AKTIVANColumn() As DataColumn
            Get
                Return Me.columnAKTIVAN
            End Get
        End Property

        Public ReadOnly Property PREZIMEColumn() As DataColumn
            Get
                Return Me.columnPREZIME
            End Get
        End Property

        Public ReadOnly Property IMEColumn() As DataColumn
            Get
                Return Me.columnIME
            End Get
        End Property

        Public ReadOnly Property JMBGColumn() As DataColumn
            Get
                Return Me.columnJMBG
            End Get
        End Property

        Public ReadOnly Property OIBColumn() As DataColumn
            Get
                Return Me.columnOIB
            End Get
        End Property

    End Class

    Partial Public Class RADNIK1DataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Public column fields are bound by InitClass for a new table and by InitVars for cloned,
        ''' merged or deserialized ones. Their declaration order is not the column order: InitClass
        ''' adds IDRADNIK first.
        ''' </summary>
        Public columnZADSATNICA As DataColumn

        Public columnZADPOSTOTAK As DataColumn

        Public columnZADIZNOS As DataColumn

        Public columnIDRADNIK As DataColumn

        Public columnELEMENTZADUZENJEIDELEMENT As DataColumn

        Public columnELEMENTZADUZENJENAZIVELEMENT As DataColumn

        Public columnELEMENTZADUZENJEIDVRSTAELEMENTA As DataColumn

        Public columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA As DataColumn

        Public columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA As DataColumn

        Public columnZADSATI As DataColumn

        ''' <summary>
        ''' A new RADNIK1 table gets its full column set and composite key from InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("RADNIK1")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Restores the serialized schema and rows through the base class, then binds the column
        ''' fields by name.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Copies settings only, like the RADNIK constructor; columns come later from Merge.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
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
        ''' Counts every entry in Rows, deleted rows included.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public ReadOnly Property ZADSATNICAColumn() As DataColumn
            Get
                Return Me.columnZADSATNICA
            End Get
        End Property

        Public ReadOnly Property ZADPOSTOTAKColumn() As DataColumn
            Get
                Return Me.columnZADPOSTOTAK
            End Get
        End Property

        Public ReadOnly Property ZADIZNOSColumn() As DataColumn
            Get
                Return Me.columnZADIZNOS
            End Get
        End Property

        Public ReadOnly Property IDRADNIKColumn() As DataColumn
            Get
                Return Me.columnIDRADNIK
            End Get
        End Property

        Public ReadOnly Property ELEMENTZADUZENJEIDELEMENTColumn() As DataColumn
            Get
                Return Me.columnELEMENTZADUZENJEIDELEMENT
            End Get
        End Property

        Public ReadOnly Property ELEMENTZADUZENJENAZIVELEMENTColumn() As DataColumn
            Get
                Return Me.columnELEMENTZADUZENJENAZIVELEMENT
            End Get
        End Property

        Public ReadOnly Property ELEMENTZADUZENJEIDVRSTAELEMENTAColumn() As DataColumn
            Get
                Return Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA
            End Get
        End Property

        Public ReadOnly Property ELEMENTZADUZENJEIDOSNOVAOSIGURANJAColumn() As DataColumn
            Get
                Return Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA
            End Get
        End Property

        Public ReadOnly Property ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJAColumn() As DataColumn
            Get
                Return Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA
            End Get
        End Property

        Public ReadOnly Property ZADSATIColumn() As DataColumn
            Get
                Return Me.columnZADSATI
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at index. An index outside 0 to Count - 1 throws from Rows, not from this
        ''' code.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As RADNIK1Row
            Get
                Return CType(Me.Rows(index), RADNIK1Row)
            End Get
        End Property

        ''' <summary>
        ''' Raised from OnRowChanged after the base handling, with the row already cast to
        ''' RADNIK1Row.
        ''' </summary>
        Public Event RADNIK1RowChanged As RADNIK1RowChangeEventHandler

        Public Event RADNIK1RowChanging As RADNIK1RowChangeEventHandler

        Public Event RADNIK1RowDeleted As RADNIK1RowChangeEventHandler

        Public Event RADNIK1RowDeleting As RADNIK1RowChangeEventHandler

        ''' <summary>
        ''' The row must come from NewRADNIK1Row on this table. Rows.Add rejects a row that belongs
        ''' to another table, and it throws when IDRADNIK or ELEMENTZADUZENJEIDELEMENT is null or
        ''' the key pair already exists.
        ''' </summary>
        Public Overloads Sub AddRADNIK1Row(ByVal row As RADNIK1Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Enumerates Rows directly, so a For Each over the table also visits deleted rows.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone copies the schema into a new instance of this type; InitVars then binds
        ''' that instance's column fields.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As RADNIK1DataTable = CType(MyBase.Clone, RADNIK1DataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Binds each field by column name. A name absent from Columns leaves its field Nothing
        ''' instead of throwing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnZADSATNICA = MyBase.Columns("ZADSATNICA")
            Me.columnZADPOSTOTAK = MyBase.Columns("ZADPOSTOTAK")
            Me.columnZADIZNOS = MyBase.Columns("ZADIZNOS")
            Me.columnIDRADNIK = MyBase.Columns("IDRADNIK")
            Me.columnELEMENTZADUZENJEIDELEMENT = MyBase.Columns("ELEMENTZADUZENJEIDELEMENT")
            Me.columnELEMENTZADUZENJENAZIVELEMENT = MyBase.Columns("ELEMENTZADUZENJENAZIVELEMENT")
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA = MyBase.Columns("ELEMENTZADUZENJEIDVRSTAELEMENTA")
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA = MyBase.Columns("ELEMENTZADUZENJEIDOSNOVAOSIGURANJA")
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA = MyBase.Columns("ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA")
            Me.columnZADSATI = MyBase.Columns("ZADSATI")
        End Sub

        ''' <summary>
        ''' NewRow calls NewRowFromBuilder, which builds a RADNIK1Row, so this cast always succeeds.
        ''' The row is detached until AddRADNIK1Row.
        ''' </summary>
        Public Function NewRADNIK1Row() As RADNIK1Row
            Return CType(Me.NewRow, RADNIK1Row)
        End Function

        ''' <summary>
        ''' Makes every row the table creates, including rows loaded by Merge or ReadXml, a
        ''' RADNIK1Row.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New RADNIK1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(RADNIK1Row)
        End Function

        ''' <summary>
        ''' The base runs first, so plain RowChanged handlers see the change before the typed
        ''' RADNIK1RowChanged handlers.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent RADNIK1RowChanged(Me, New RADNIK1RowChangeEvent(CType(e.Row, RADNIK1Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent RADNIK1RowChanging(Me, New RADNIK1RowChangeEvent(CType(e.Row, RADNIK1Row), e.Action))
        End Sub

        ''' <summary>
        ''' After a child row is deleted, an Unchanged parent RADNIK row is marked Modified by
        ''' writing its first column back onto itself. A change-set taken with GetChanges then
        ''' carries that parent along with the deleted child.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' The Original version is used because a deleted row has no Current version to read
            ' its IDRADNIK from. The result is Nothing when no parent matches that value.
            Dim parentRow As DataRow = e.Row.GetParentRow("RADNIK_RADNIK1", DataRowVersion.Original)
            ' A parent that is already Added, Modified or Deleted is left alone, so its own
            ' pending state is not rewritten.
            If Not (parentRow Is Nothing) AndAlso parentRow.RowState = DataRowState.Unchanged Then
                parentRow(0) = parentRow(0)
            End If
            RaiseEvent RADNIK1RowDeleted(Me, New RADNIK1RowChangeEvent(CType(e.Row, RADNIK1Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent RADNIK1RowDeleting(Me, New RADNIK1RowChangeEvent(CType(e.Row, RADNIK1Row), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove acts like Delete followed by AcceptChanges. The row is gone at once and no
        ''' pending deletion remains for GetChanges; call Delete on the row to keep one.
        ''' </summary>
        Public Sub RemoveRADNIK1Row(ByVal row As RADNIK1Row)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Defines the ten columns, in this order, with their captions, null rules and string
        ''' lengths. It then sets the composite primary key and the table metadata. The
        ''' ExtendedProperties.Add calls throw on a repeated key, so this runs once per table.
        ''' </summary>
        Public Sub InitClass()
            ' The expression argument is empty, so the column holds stored values and is not
            ' computed. MappingType.Element writes it as a child element in XML.
            Me.columnIDRADNIK = New DataColumn("IDRADNIK", GetType(System.Int32), "", MappingType.Element)
            ' With AllowDBNull False and a DBNull default, a new row must have IDRADNIK set before
            ' it is added, or the add throws NoNullAllowedException.
            Me.columnIDRADNIK.AllowDBNull = False
            Me.columnIDRADNIK.Caption = "Šifra radnika"
            Me.columnIDRADNIK.DefaultValue = Convert.DBNull
            ' These string pairs are metadata only. DataColumn does not enforce "ReadOnly",
            ' "Length" or "Decimals" from them, so an Int32 column with "Length" 8 still accepts
            ' any Int32 value.
            Me.columnIDRADNIK.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDRADNIK.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDRADNIK.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDRADNIK.ExtendedProperties.Add("Description", "Šifra radnika")
            Me.columnIDRADNIK.ExtendedProperties.Add("Length", "8")
            Me.columnIDRADNIK.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDRADNIK.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDRADNIK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDRADNIK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDRADNIK.ExtendedProperties.Add("Vallevan.InternalName", "IDRADNIK")
            ' Added first, so IDRADNIK is column 0 of RADNIK1.
            Me.Columns.Add(Me.columnIDRADNIK)
            Me.columnELEMENTZADUZENJEIDELEMENT = New DataColumn("ELEMENTZADUZENJEIDELEMENT", GetType(System.Int32), "", MappingType.Element)
            Me.columnELEMENTZADUZENJEIDELEMENT.AllowDBNull = False
            Me.columnELEMENTZADUZENJEIDELEMENT.Caption = "Šifra elementa"
            Me.columnELEMENTZADUZENJEIDELEMENT.DefaultValue = Convert.DBNull
            Me.columnELEMENTZADUZENJEIDELEMENT.ExtendedProperties.Add("SuperType", "IDELEMENT")
            Me.columnELEMENTZADUZENJEIDELEMENT.ExtendedProperties.Add("SubtypeGroup", "ELEMENTZADUZENJE")
            Me.columnELEMENTZADUZENJEIDELEMENT.ExtendedProperties.Add("IsKey", "true")
            Me.columnELEMENTZADUZENJEIDELEMENT.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnELEMENTZADUZENJEIDELEMENT.ExtendedProperties.Add("VallevanType", "int")
            Me.columnELEMENTZADUZENJEIDELEMENT.ExtendedProperties.Add("Description", "Šifra elementa")
            Me.columnELEMENTZADUZENJEIDELEMENT.ExtendedProperties.Add("Length", "5")
            Me.columnELEMENTZADUZENJEIDELEMENT.ExtendedProperties.Add("Decimals", "0")
            Me.columnELEMENTZADUZENJEIDELEMENT.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnELEMENTZADUZENJEIDELEMENT.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnELEMENTZADUZENJEIDELEMENT.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnELEMENTZADUZENJEIDELEMENT.ExtendedProperties.Add("Vallevan.InternalName", "ELEMENTZADUZENJEIDELEMENT")
            Me.Columns.Add(Me.columnELEMENTZADUZENJEIDELEMENT)
            ' Nulls are allowed here, so a row may leave this name empty while still having its
            ' key pair.
            Me.columnELEMENTZADUZENJENAZIVELEMENT = New DataColumn("ELEMENTZADUZENJENAZIVELEMENT", GetType(System.String), "", MappingType.Element)
            Me.columnELEMENTZADUZENJENAZIVELEMENT.AllowDBNull = True
            Me.columnELEMENTZADUZENJENAZIVELEMENT.Caption = "Naziv elementa"
            ' MaxLength is enforced: assigning a 51-character string throws ArgumentException. The
            ' matching "Length" property is only metadata.
            Me.columnELEMENTZADUZENJENAZIVELEMENT.MaxLength = 50
            Me.columnELEMENTZADUZENJENAZIVELEMENT.DefaultValue = Convert.DBNull
            Me.columnELEMENTZADUZENJENAZIVELEMENT.ExtendedProperties.Add("SuperType", "NAZIVELEMENT")
            Me.columnELEMENTZADUZENJENAZIVELEMENT.ExtendedProperties.Add("SubtypeGroup", "ELEMENTZADUZENJE")
            Me.columnELEMENTZADUZENJENAZIVELEMENT.ExtendedProperties.Add("IsKey", "false")
            Me.columnELEMENTZADUZENJENAZIVELEMENT.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnELEMENTZADUZENJENAZIVELEMENT.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnELEMENTZADUZENJENAZIVELEMENT.ExtendedProperties.Add("Description", "Naziv elementa")
            Me.columnELEMENTZADUZENJENAZIVELEMENT.ExtendedProperties.Add("Length", "50")
            Me.columnELEMENTZADUZENJENAZIVELEMENT.ExtendedProperties.Add("Decimals", "0")
            Me.columnELEMENTZADUZENJENAZIVELEMENT.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnELEMENTZADUZENJENAZIVELEMENT.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnELEMENTZADUZENJENAZIVELEMENT.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnELEMENTZADUZENJENAZIVELEMENT.ExtendedProperties.Add("Vallevan.InternalName", "ELEMENTZADUZENJENAZIVELEMENT")
            Me.Columns.Add(Me.columnELEMENTZADUZENJENAZIVELEMENT)
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA = New DataColumn("ELEMENTZADUZENJEIDVRSTAELEMENTA", GetType(System.Int32), "", MappingType.Element)
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA.AllowDBNull = True
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA.Caption = "Šifra vrste elementa"
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA.DefaultValue = Convert.DBNull
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA.ExtendedProperties.Add("SuperType", "IDVRSTAELEMENTA")
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA.ExtendedProperties.Add("SubtypeGroup", "ELEMENTZADUZENJE")
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA.ExtendedProperties.Add("IsKey", "false")
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA.ExtendedProperties.Add("Description", "Šifra vrste elementa")
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA.ExtendedProperties.Add("Length", "5")
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA.ExtendedProperties.Add("Decimals", "0")
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA.ExtendedProperties.Add("Vallevan.InternalName", "ELEMENTZADUZENJEIDVRSTAELEMENTA")
            Me.Columns.Add(Me.columnELEMENTZADUZENJEIDVRSTAELEMENTA)
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA = New DataColumn("ELEMENTZADUZENJEIDOSNOVAOSIGURANJA", GetType(System.String), "", MappingType.Element)
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA.AllowDBNull = True
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA.Caption = "Šifra osnove osiguranja"
            ' Holds at most 2 characters even though it is a String column; a value such as "123"
            ' is rejected.
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA.MaxLength = 2
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA.DefaultValue = Convert.DBNull
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA.ExtendedProperties.Add("SuperType", "IDOSNOVAOSIGURANJA")
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA.ExtendedProperties.Add("SubtypeGroup", "ELEMENTZADUZENJE")
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA.ExtendedProperties.Add("IsKey", "false")
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA.ExtendedProperties.Add("Description", "Šifra osnove osiguranja")
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA.ExtendedProperties.Add("Length", "2")
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA.ExtendedProperties.Add("Decimals", "0")
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA.ExtendedProperties.Add("Vallevan.InternalName", "ELEMENTZADUZENJEIDOSNOVAOSIGURANJA")
            Me.Columns.Add(Me.columnELEMENTZADUZENJEIDOSNOVAOSIGURANJA)
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA = New DataColumn("ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA", GetType(System.String), "", MappingType.Element)
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA.AllowDBNull = True
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA.Caption = "Naziv osnove osiguranja"
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA.MaxLength = 100
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA.DefaultValue = Convert.DBNull
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("SuperType", "NAZIVOSNOVAOSIGURANJA")
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("SubtypeGroup", "ELEMENTZADUZENJE")
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("IsKey", "false")
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("Description", "Naziv osnove osiguranja")
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("Length", "100")
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("Decimals", "0")
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("Vallevan.InternalName", "ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA")
            Me.Columns.Add(Me.columnELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA)
            ' The column type is Decimal. The metadata "Decimals" value of 2 does not round stored
            ' values, so 1.005 is kept as 1.005.
            Me.columnZADSATI = New DataColumn("ZADSATI", GetType(System.Decimal), "", MappingType.Element)
            Me.columnZADSATI.AllowDBNull = True
            Me.columnZADSATI.Caption = "ZADSATI"
            Me.columnZADSATI.DefaultValue = Convert.DBNull
            Me.columnZADSATI.ExtendedProperties.Add("IsKey", "false")
            Me.columnZADSATI.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnZADSATI.ExtendedProperties.Add("VallevanType", "int")
            Me.columnZADSATI.ExtendedProperties.Add("Description", "ZADSATI")
            Me.columnZADSATI.ExtendedProperties.Add("Length", "12")
            Me.columnZADSATI.ExtendedProperties.Add("Decimals", "2")
            Me.columnZADSATI.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnZADSATI.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZADSATI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZADSATI.ExtendedProperties.Add("Vallevan.InternalName", "ZADSATI")
            Me.Columns.Add(Me.columnZADSATI)
            ' The same Decimal setup as ZADSATI, except the metadata says 8 decimals. That
            ' difference does not change what the column stores.
            Me.columnZADSATNICA = New DataColumn("ZADSATNICA", GetType(System.Decimal), "", MappingType.Element)
            Me.columnZADSATNICA.AllowDBNull = True
            Me.columnZADSATNICA.Caption = "ZADSATNICA"
            Me.columnZADSATNICA.DefaultValue = Convert.DBNull
            Me.columnZADSATNICA.ExtendedProperties.Add("IsKey", "false")
            Me.columnZADSATNICA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnZADSATNICA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnZADSATNICA.ExtendedProperties.Add("Description", "ZADSATNICA")
            Me.columnZADSATNICA.ExtendedProperties.Add("Length", "12")
            Me.columnZADSATNICA.ExtendedProperties.Add("Decimals", "8")
            Me.columnZADSATNICA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnZADSATNICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZADSATNICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZADSATNICA.ExtendedProperties.Add("Vallevan.InternalName", "ZADSATNICA")
            Me.Columns.Add(Me.columnZADSATNICA)
            Me.columnZADPOSTOTAK = New DataColumn("ZADPOSTOTAK", GetType(System.Decimal), "", MappingType.Element)
            Me.columnZADPOSTOTAK.AllowDBNull = True
            Me.columnZADPOSTOTAK.Caption = "Postotak"
            Me.columnZADPOSTOTAK.DefaultValue = Convert.DBNull
            Me.columnZADPOSTOTAK.ExtendedProperties.Add("IsKey", "false")
            Me.columnZADPOSTOTAK.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnZADPOSTOTAK.ExtendedProperties.Add("VallevanType", "int")
            Me.columnZADPOSTOTAK.ExtendedProperties.Add("Description", "Postotak")
            Me.columnZADPOSTOTAK.ExtendedProperties.Add("Length", "12")
            Me.columnZADPOSTOTAK.ExtendedProperties.Add("Decimals", "2")
            Me.columnZADPOSTOTAK.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnZADPOSTOTAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZADPOSTOTAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZADPOSTOTAK.ExtendedProperties.Add("Vallevan.InternalName", "ZADPOSTOTAK")
            Me.Columns.Add(Me.columnZADPOSTOTAK)
            Me.columnZADIZNOS = New DataColumn("ZADIZNOS", GetType(System.Decimal), "", MappingType.Element)
            Me.columnZADIZNOS.AllowDBNull = True
            Me.columnZADIZNOS.Caption = "ZADIZNOS"
            Me.columnZADIZNOS.DefaultValue = Convert.DBNull
            Me.columnZADIZNOS.ExtendedProperties.Add("IsKey", "false")
            Me.columnZADIZNOS.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnZADIZNOS.ExtendedProperties.Add("VallevanType", "int")
            Me.columnZADIZNOS.ExtendedProperties.Add("Description", "ZADIZNOS")
            Me.columnZADIZNOS.ExtendedProperties.Add("Length", "12")
            Me.columnZADIZNOS.ExtendedProperties.Add("Decimals", "2")
            Me.columnZADIZNOS.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnZADIZNOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZADIZNOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZADIZNOS.ExtendedProperties.Add("Vallevan.InternalName", "ZADIZNOS")
            Me.Columns.Add(Me.columnZADIZNOS)
            ' The key pair is IDRADNIK plus ELEMENTZADUZENJEIDELEMENT, so each radnik holds each
            ' element at most once. A second row with (5, 12) throws ConstraintException while (5,
            ' 13) is accepted. Setting the key also makes both columns unique as a pair and
            ' non-null.
            Me.PrimaryKey = New DataColumn() {Me.columnIDRADNIK, Me.columnELEMENTZADUZENJEIDELEMENT}
            ' "ParentLvl" names the RADNIK table, matching the parent of the RADNIK_RADNIK1
            ' relation that the set creates.
            Me.ExtendedProperties.Add("ParentLvl", "RADNIK")
            Me.ExtendedProperties.Add("LevelName", "RADNIKLevel1")
            Me.ExtendedProperties.Add("Description", "RADNIK1")
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub

    End Class

    Partial Public Class RADNIK2DataTable

        ''' <summary>
        ''' The cast always succeeds because NewRowFromBuilder below builds RADNIK2Row instances.
        ''' The returned row is detached until it is added.
        ''' </summary>
        Public Function NewRADNIK2Row() As RADNIK2Row
            Return CType(Me.NewRow, RADNIK2Row)
        End Function

        ''' <summary>
        ''' Every row this table creates, including rows loaded by Merge, is a RADNIK2Row.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New RADNIK2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(RADNIK2Row)
        End Function

        ''' <summary>
        ''' The base handler runs first, then the typed event, which carries the row cast to
        ''' RADNIK2Row.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent RADNIK2RowChanged(Me, New RADNIK2RowChangeEvent(CType(e.Row, RADNIK2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent RADNIK2RowChanging(Me, New RADNIK2RowChangeEvent(CType(e.Row, RADNIK2Row), e.Action))
        End Sub

        ''' <summary>
        ''' Same parent touch as RADNIK1, through relation RADNIK_RADNIK2. Deleting a RADNIK2 row
        ''' marks an Unchanged parent RADNIK row Modified, so change-sets include the parent.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' Reads the Original version, since a deleted row has no Current values to match the
            ' parent by.
            Dim parentRow As DataRow = e.Row.GetParentRow("RADNIK_RADNIK2", DataRowVersion.Original)
            If Not (parentRow Is Nothing) AndAlso parentRow.RowState = DataRowState.Unchanged Then
                parentRow(0) = parentRow(0)
            End If
            RaiseEvent RADNIK2RowDeleted(Me, New RADNIK2RowChangeEvent(CType(e.Row, RADNIK2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent RADNIK2RowDeleting(Me, New RADNIK2RowChangeEvent(CType(e.Row, RADNIK2Row), e.Action))
        End Sub

        ''' <summary>
        ''' Removes the row outright, with no pending deletion left for GetChanges; row.Delete keeps
        ''' one.
        ''' </summary>
        Public Sub RemoveRADNIK2Row(ByVal row As RADNIK2Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class RADNIK4DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' A stand-alone table is named "RADNIK4", the name that InitVars and the RADNIK_RADNIK4
        ''' relation look up.
        ''' </summary>
        Friend Sub New()
            MyBase.New("RADNIK4")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The base constructor restores the serialized schema and rows, then InitVars binds the
        ''' column fields.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings from an untyped table, and only where the table differs
        ''' from its own DataSet. table.DataSet must not be Nothing.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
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
        ''' Includes deleted rows until AcceptChanges, because it reads Rows.Count.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public ReadOnly Property IDRADNIKColumn() As DataColumn
            Get
                Return Me.columnIDRADNIK
            End Get
        End Property

        Public ReadOnly Property ZADOLAKSICEIDOLAKSICEColumn() As DataColumn
            Get
                Return Me.columnZADOLAKSICEIDOLAKSICE
            End Get
        End Property

        Public ReadOnly Property ZADOLAKSICEIDGRUPEOLAKSICAColumn() As DataColumn
            Get
                Return Me.columnZADOLAKSICEIDGRUPEOLAKSICA
            End Get
        End Property

        Public ReadOnly Property ZADOLAKSICEMAXIMALNIIZNOSGRUPEColumn() As DataColumn
            Get
                Return Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE
            End Get
        End Property

        Public ReadOnly Property ZADOLAKSICENAZIVGRUPEOLAKSICAColumn() As DataColumn
            Get
                Return Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA
            End Get
        End Property

        Public ReadOnly Property ZADOLAKSICENAZIVOLAKSICEColumn() As DataColumn
            Get
                Return Me.columnZADOLAKSICENAZIVOLAKSICE
            End Get
        End Property

        Public ReadOnly Property ZADOLAKSICEIZNOSOLAKSICEColumn() As DataColumn
            Get
                Return Me.columnZADOLAKSICEIZNOSOLAKSICE
            End Get
        End Property

        Public ReadOnly Property POZIVNABROJZADISKETUColumn() As DataColumn
            Get
                Return Me.columnPOZIVNABROJZADISKETU
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at index; an out-of-range index throws from Rows.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As RADNIK4Row
            Get
                Return CType(Me.Rows(index), RADNIK4Row)
            End Get
        End Property

        Public Event RADNIK4RowChanged As RADNIK4RowChangeEventHandler

        Public Event RADNIK4RowChanging As RADNIK4RowChangeEventHandler

        Public Event RADNIK4RowDeleted As RADNIK4RowChangeEventHandler

        Public Event RADNIK4RowDeleting As RADNIK4RowChangeEventHandler

        ''' <summary>
        ''' The row must be created by this table through NewRow, or Rows.Add throws
        ''' ArgumentException.
        ''' </summary>
        Public Overloads Sub AddRADNIK4Row(ByVal row As RADNIK4Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Enumerates Rows as is, so deleted rows are visited too.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' After the base schema copy, InitVars binds the clone's own column fields.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As RADNIK4DataTable = CType(MyBase.Clone, RADNIK4DataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Binds the eight column fields by name. Any name missing from Columns leaves that field
        ''' Nothing, and the matching Column property then returns Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIDRADNIK = MyBase.Columns("IDRADNIK")
            Me.columnZADOLAKSICEIDOLAKSICE = MyBase.Columns("ZADOLAKSICEIDOLAKSICE")
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA = MyBase.Columns("ZADOLAKSICEIDGRUPEOLAKSICA")
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE = MyBase.Columns("ZADOLAKSICEMAXIMALNIIZNOSGRUPE")
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA = MyBase.Columns("ZADOLAKSICENAZIVGRUPEOLAKSICA")
            Me.columnZADOLAKSICENAZIVOLAKSICE = MyBase.Columns("ZADOLAKSICENAZIVOLAKSICE")
            Me.columnZADOLAKSICEIZNOSOLAKSICE = MyBase.Columns("ZADOLAKSICEIZNOSOLAKSICE")
            Me.columnPOZIVNABROJZADISKETU = MyBase.Columns("POZIVNABROJZADISKETU")
        End Sub

    End Class

End Class
