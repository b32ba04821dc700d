' A strongly typed DataSet holding one table, TIPURA, whose rows pair a unique integer key
' IDTIPURA with a required name NAZIVTIPURA of at most 100 characters. The outer class builds that
' table on construction and rebuilds it when the set is read back from XML or from runtime
' serialization. The nested table class defines the columns, the primary key and typed access to
' rows, and each row reads and writes its fields through column references cached on its table.
' Those cached references are shared state that InitVars must refresh whenever tables or columns
' are replaced, as after cloning, XML reading or deserialization. Typed row events are raised from
' the standard DataTable hooks after the base handlers have run.
Option Strict Off
Option Explicit On
<Serializable(), _
System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class TIPURADataSet
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the typed table inside Tables; it is Nothing whenever Tables holds no
    ''' table named "TIPURA" at the last InitVars call.
    ''' </summary>
    Public tableTIPURA As TIPURADataTable

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property TIPURA() As TIPURADataTable
        Get
            Return tableTIPURA
        End Get
    End Property

    ''' <summary>
    ''' The public constructor builds the schema from code through InitClass, so a new set always
    ''' starts with an empty TIPURA table.
    ''' </summary>
    Public Sub New()

        MyBase.New()
        InitClass()

    End Sub

    ''' <summary>
    ''' Builds the schema by writing this set's XML schema into a memory stream and parsing it back
    ''' into an XmlSchema object.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema

        Dim stream As New System.IO.MemoryStream
        Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
        ' The writer leaves the stream positioned at its end, so it is rewound before reading;
        ' otherwise the reader would find no content.
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)

    End Function

    ''' <summary>
    ''' Reads an XML document into a plain DataSet first, then copies its settings, schema and rows
    ''' into this typed set.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)

        ' Reset empties Tables, so the table built by InitClass is dropped and no duplicate
        ' "TIPURA" table exists when the new one is added.
        Reset()
        Dim ds As New DataSet
        ds.ReadXml(reader)
        If Not (ds.Tables("TIPURA") Is Nothing) Then
            ' The copy constructor takes over only the name and table-level settings, not columns;
            ' those arrive through the Merge below.
            Me.Tables.Add(New TIPURADataSet.TIPURADataTable(ds.Tables("TIPURA")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        ' MissingSchemaAction.Add lets Merge create the columns and key the typed table still
        ' lacks, then copy the rows into them.
        Me.Merge(ds, False, Data.MissingSchemaAction.Add)
        ' Rebinds tableTIPURA and the column fields to the objects just created; before this call
        ' they still point at the table removed by Reset.
        Me.InitVars()

    End Sub

    ''' <summary>
    ''' Runtime deserialization path: the schema is stored as an XML string under "XmlSchema", and
    ''' when it is present the table is rebuilt from it exactly as in ReadXmlSerializable.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

        MyBase.New()
        Dim schema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If Not schema Is Nothing Then
            Dim ds As DataSet = New DataSet()
            ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(schema)))
            If Not (ds.Tables("TIPURA") Is Nothing) Then
                Me.Tables.Add(New TIPURADataSet.TIPURADataTable(ds.Tables("TIPURA")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' With no stored schema, the schema is built from code as in the public constructor.
            Me.InitClass()
        End If
        ' Loads the serialized data into the tables prepared above, so the schema must already be
        ' in place before this call.
        Me.GetSerializationData(info, context)

    End Sub

    ''' <summary>
    ''' Defines the set's name, namespace and single table, then attaches descriptive string
    ''' metadata that is written out with the XML schema.
    ''' </summary>
    Private Sub InitClass()

        Me.DataSetName = "TIPURADataSet"
        Me.Namespace = "http://www.tempuri.org/TIPURA"

        Me.tableTIPURA = New TIPURADataSet.TIPURADataTable()
        Me.Tables.Add(Me.tableTIPURA)

        ' ExtendedProperties.Add throws on a key that already exists, so InitClass must run only
        ' once per instance.
        Me.ExtendedProperties.Add("DataAdapterName", "TIPURADataAdapter")
        Me.ExtendedProperties.Add("Vallevan.PermissionBaseId", "1022")
        Me.ExtendedProperties.Add("DataSetName", "TIPURADataSet")
        Me.ExtendedProperties.Add("DataAdapterInterfaceName", "ITIPURADataAdapter")
        Me.ExtendedProperties.Add("ObjectName", "TIPURA")
        Me.ExtendedProperties.Add("ObjectDescription", "Tipovi knjiga ura")
        Me.ExtendedProperties.Add("ObjectType", "BusinessComponent")
        Me.ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
        Me.ExtendedProperties.Add("NameSpace", "NorveLio")
        Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
        Me.ExtendedProperties.Add("CachePriority", "Medium")

    End Sub

    ''' <summary>
    ''' The base Clone copies only the schema, and InitVars then looks the table and its columns up
    ''' by name in the clone, so its typed fields refer to its own objects.
    ''' </summary>
    Public Overrides Function Clone() As DataSet

        Dim cln As TIPURADataSet = CType(MyBase.Clone, TIPURADataSet)
        cln.InitVars()

        Return cln

    End Function

    ''' <summary>
    ''' Re-reads the typed table by name and lets it re-read its columns; when no "TIPURA" table is
    ''' present the field becomes Nothing and the table step is skipped.
    ''' </summary>
    Friend Sub InitVars()

        Me.tableTIPURA = CType(Me.Tables("TIPURA"), TIPURADataSet.TIPURADataTable)
        If Not Me.tableTIPURA Is Nothing Then
            Me.tableTIPURA.InitVars()
        End If

    End Sub

    ''' <summary>
    ''' Returning False keeps Tables and Relations out of designer serialization, because InitClass
    ''' recreates them when the set is constructed.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean

        Return False

    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean

        Return False

    End Function

    ''' <summary>
    ''' Likewise keeps the TIPURA property out of designer serialization.
    ''' </summary>
    Private Function ShouldSerializeTIPURA() As Boolean

        Return False

    End Function

    ''' <summary>
    ''' Typed table with the fixed columns IDTIPURA and NAZIVTIPURA; it enumerates its rows directly
    ''' and exposes typed add, find and row-change members.
    ''' </summary>
    <Serializable()> _
    Public Class TIPURADataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        Public columnIDTIPURA As DataColumn
        Public columnNAZIVTIPURA As DataColumn

        ''' <summary>
        ''' Creates an empty table named "TIPURA" with its full column and key schema.
        ''' </summary>
        Friend Sub New()

            MyBase.New("TIPURA")
            Me.InitClass()

        End Sub

        ''' <summary>
        ''' The base constructor restores the columns from the serialized data, so only the cached
        ''' column fields need rebinding here.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)
            Me.InitVars()

        End Sub

        ''' <summary>
        ''' Copies table-level settings from a table read elsewhere, taking case sensitivity, locale
        ''' and namespace only where they differ from that table's DataSet; the source table must
        ''' therefore belong to a DataSet.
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

            ' Prefix, capacity and display expression are copied unconditionally; columns are not
            ' copied here.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression

        End Sub

        ''' <summary>
        ''' Rows.Count includes rows marked Deleted until AcceptChanges runs; for example, with
        ''' three accepted rows and one of them deleted, Count stays 3.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public ReadOnly Property IDTIPURAColumn() As DataColumn
            Get
                Return Me.columnIDTIPURA
            End Get
        End Property

        Public ReadOnly Property NAZIVTIPURAColumn() As DataColumn
            Get
                Return Me.columnNAZIVTIPURA
            End Get
        End Property

        ''' <summary>
        ''' Cast to the typed row by position; an index outside 0 to Count - 1 throws from Rows.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As TIPURARow
            Get
                Return CType(Me.Rows(index), TIPURARow)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterparts of the DataTable row events, raised by the OnRow overrides below with
        ''' the row already cast.
        ''' </summary>
        Public Event TIPURARowChanged As TIPURARowChangeEventHandler

        Public Event TIPURARowChanging As TIPURARowChangeEventHandler

        Public Event TIPURARowDeleted As TIPURARowChangeEventHandler

        Public Event TIPURARowDeleting As TIPURARowChangeEventHandler

        ''' <summary>
        ''' Rows.Add enforces the column rules, so a row with a duplicate IDTIPURA or a DBNull name
        ''' is rejected when constraints are enforced.
        ''' </summary>
        Public Overloads Sub AddTIPURARow(ByVal row As TIPURARow)

            Me.Rows.Add(row)

        End Sub

        ''' <summary>
        ''' Builds a typed row through NewRow, which calls NewRowFromBuilder, fills both columns by
        ''' name and adds it; a name longer than 100 characters throws when it is assigned, because
        ''' of MaxLength.
        ''' </summary>
        Public Overloads Function AddTIPURARow(ByVal iDTIPURA As Integer, ByVal nAZIVTIPURA As String) As TIPURARow

            Dim rowTIPURARow As TIPURARow = CType(Me.NewRow, TIPURARow)
            rowTIPURARow("IDTIPURA") = iDTIPURA
            rowTIPURARow("NAZIVTIPURA") = nAZIVTIPURA

            Me.Rows.Add(rowTIPURARow)

            Return rowTIPURARow

        End Function

        ''' <summary>
        ''' Looks a row up through the primary key set in InitClass and returns Nothing when no row
        ''' has that ID.
        ''' </summary>
        Public Function FindByIDTIPURA(ByVal iDTIPURA As Integer) As TIPURARow

            Return CType(Me.Rows.Find(New Object() {iDTIPURA}), TIPURARow)

        End Function

        ''' <summary>
        ''' Enumerates the raw DataRow objects in Rows, so callers cast each item to TIPURARow
        ''' themselves.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator

            Return Me.Rows.GetEnumerator

        End Function

        ''' <summary>
        ''' As with the set's Clone, the clone's column fields are rebound by name to its own
        ''' columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable

            Dim cln As TIPURADataTable = CType(MyBase.Clone, TIPURADataTable)
            cln.InitVars()

            Return cln

        End Function

        ''' <summary>
        ''' Column lookup by name returns Nothing for an absent column, and row properties would
        ''' then fail on use.
        ''' </summary>
        Friend Sub InitVars()

            Me.columnIDTIPURA = Me.Columns("IDTIPURA")
            Me.columnNAZIVTIPURA = Me.Columns("NAZIVTIPURA")

        End Sub

        ''' <summary>
        ''' Builds both columns with their constraints and string metadata, then sets the key;
        ''' Columns.Add throws if the names already exist, so this runs only once per table.
        ''' </summary>
        Public Sub InitClass()

            Me.columnIDTIPURA = New DataColumn("IDTIPURA", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnIDTIPURA.AllowDBNull = False
            Me.columnIDTIPURA.Caption = "Šifra tip ura"
            ' Unique plus AllowDBNull False makes IDTIPURA a required, non-repeating integer, and
            ' the PrimaryKey set below relies on it.
            Me.columnIDTIPURA.Unique = True
            ' The default is DBNull, so a new row without explicit values is rejected on Add
            ' because both columns disallow nulls.
            Me.columnIDTIPURA.DefaultValue = Convert.DBNull
            Me.columnIDTIPURA.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDTIPURA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDTIPURA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDTIPURA.ExtendedProperties.Add("Description", "Šifra tip ura")
            Me.columnIDTIPURA.ExtendedProperties.Add("Length", "6")
            Me.columnIDTIPURA.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDTIPURA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDTIPURA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDTIPURA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDTIPURA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDTIPURA.ExtendedProperties.Add("Vallevan.InternalName", "IDTIPURA")

            Me.Columns.Add(Me.columnIDTIPURA)

            Me.columnNAZIVTIPURA = New DataColumn("NAZIVTIPURA", GetType(String), "", System.Data.MappingType.Element)
            Me.columnNAZIVTIPURA.AllowDBNull = False
            Me.columnNAZIVTIPURA.Caption = "Naziv tip ura"
            ' MaxLength 100 makes any longer string assigned to this column throw.
            Me.columnNAZIVTIPURA.MaxLength = 100
            Me.columnNAZIVTIPURA.DefaultValue = Convert.DBNull
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("Description", "Naziv tip ura")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("Length", "100")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("RightTrim", "true")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVTIPURA")

            Me.Columns.Add(Me.columnNAZIVTIPURA)

            ' The key is needed by FindByIDTIPURA and by Merge to match rows with the same ID.
            Me.PrimaryKey = New DataColumn() {Me.columnIDTIPURA}
            Me.ExtendedProperties.Add("ParentLvl", "")
            Me.ExtendedProperties.Add("LevelName", "TIPURA")
            Me.ExtendedProperties.Add("Description", "Tipovi knjiga ura")
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")

        End Sub

        ''' <summary>
        ''' Creates a detached typed row; it joins the table only when passed to AddTIPURARow.
        ''' </summary>
        Public Function NewTIPURARow() As TIPURARow

            Return CType(Me.NewRow, TIPURARow)

        End Function

        ''' <summary>
        ''' NewRow calls this hook, which is why every row in the table is a TIPURARow and the casts
        ''' elsewhere succeed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow

            Return New TIPURARow(builder)

        End Function

        Protected Overrides Function GetRowType() As System.Type

            Return GetType(TIPURARow)

        End Function

        ''' <summary>
        ''' Each hook runs the base handling first, then builds the typed event arguments only when
        ''' a handler is attached, as the backing event field shows.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)

            MyBase.OnRowChanged(e)
            If Not Me.TIPURARowChangedEvent Is Nothing Then
                RaiseEvent TIPURARowChanged(Me, New TIPURARowChangeEvent(CType(e.Row, TIPURARow), e.Action))
            End If

        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)

            MyBase.OnRowChanging(e)
            If Not Me.TIPURARowChangingEvent Is Nothing Then
                RaiseEvent TIPURARowChanging(Me, New TIPURARowChangeEvent(CType(e.Row, TIPURARow), e.Action))
            End If

        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)

            MyBase.OnRowDeleted(e)
            If Not Me.TIPURARowDeletedEvent Is Nothing Then
                RaiseEvent TIPURARowDeleted(Me, New TIPURARowChangeEvent(CType(e.Row, TIPURARow), e.Action))
            End If

        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)

            MyBase.OnRowDeleting(e)
            If Not Me.TIPURARowDeletingEvent Is Nothing Then
                RaiseEvent TIPURARowDeleting(Me, New TIPURARowChangeEvent(CType(e.Row, TIPURARow), e.Action))
            End If

        End Sub

        ''' <summary>
        ''' Rows.Remove removes the row outright rather than marking it Deleted, so no deletion is
        ''' recorded for a later update.
        ''' </summary>
        Public Sub RemoveTIPURARow(ByVal row As TIPURARow)

            Me.Rows.Remove(row)

        End Sub

    End Class

    ''' <summary>
    ''' Typed row whose properties read and write values through the column references cached on its
    ''' owning table.
    ''' </summary>
    Public Class TIPURARow
        Inherits DataRow

        ''' <summary>
        ''' Owning table, captured once at construction, so column lookups do not repeat the cast.
        ''' </summary>
        Public tableTIPURA As TIPURADataTable

        Friend Sub New(ByVal rb As DataRowBuilder)

            MyBase.New(rb)
            Me.tableTIPURA = CType(Me.Table, TIPURADataTable)

        End Sub

        Public Property IDTIPURA() As Integer
            Get
                ' A DBNull in this column makes the Integer conversion throw InvalidCastException;
                ' IsIDTIPURANull tests for that first.
                Return CType(Me(Me.tableTIPURA.IDTIPURAColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableTIPURA.IDTIPURAColumn) = Value
            End Set
        End Property

        Public Function IsIDTIPURANull() As Boolean

            Return Me.IsNull(Me.tableTIPURA.IDTIPURAColumn)

        End Function

        Public Property NAZIVTIPURA() As String
            Get
                ' A DBNull name cannot convert to String, so that cast failure is rethrown as
                ' StrongTypingException with the original kept as the inner exception.
                Try
                    Return CType(Me(Me.tableTIPURA.NAZIVTIPURAColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVTIPURA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableTIPURA.NAZIVTIPURAColumn) = Value
            End Set
        End Property

        Public Function IsNAZIVTIPURANull() As Boolean

            Return Me.IsNull(Me.tableTIPURA.NAZIVTIPURAColumn)

        End Function

        ''' <summary>
        ''' Setting DBNull on an attached row fails, because the column disallows nulls.
        ''' </summary>
        Public Sub SetNAZIVTIPURANull()

            Me(Me.tableTIPURA.NAZIVTIPURAColumn) = Convert.DBNull

        End Sub

    End Class

    ''' <summary>
    ''' Event arguments carrying the affected typed row and the DataRowAction reported by the
    ''' underlying DataTable event.
    ''' </summary>
    Public Class TIPURARowChangeEvent
        Inherits EventArgs

        Public eventRow As TIPURARow
        Public eventAction As DataRowAction

        Public Sub New(ByVal row As TIPURARow, ByVal action As DataRowAction)

            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action

        End Sub

        Public ReadOnly Property Row() As TIPURARow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Handler signature shared by all four typed row events of TIPURADataTable.
    ''' </summary>
    Public Delegate Sub TIPURARowChangeEventHandler(ByVal sender As Object, ByVal e As TIPURARowChangeEvent)

End Class
