' Defines a typed DataSet holding one table of rows with a four-character string key column
' AKTIVNAGODINA and a Boolean column ZAKLJUCANA. The outer set builds the table in InitClass, or
' rebuilds it from XML or a serialized schema, and then calls InitVars so its table field and the
' table's column fields point at the columns actually present. The nested table class adds typed
' row creation, lookup by key and typed row events. The row class reads and writes columns through
' the column fields cached on its table, so those fields must be bound before any row is used.
Option Strict Off
Option Explicit On
Imports System
Imports System.Data
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.IO
Imports System.Xml
Imports System.Xml.Schema

<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner"), _
 Serializable()> Public Class AKTIVNEGODINEDataSet
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the typed table; InitVars refreshes it after any path that replaces the
    ''' Tables collection.
    ''' </summary>
    Public tableAKTIVNEGODINE As AKTIVNEGODINEDataTable
	
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property AKTIVNEGODINE() As AKTIVNEGODINEDataTable
        Get
            Return Me.tableAKTIVNEGODINE
        End Get
    End Property
    ''' <summary>
    ''' A new set gets the default schema straight away, so the AKTIVNEGODINE property is never
    ''' Nothing after this constructor.
    ''' </summary>
    Sub New()
        MyBase.New()
        InitClass()
    End Sub
    Protected Overrides Function GetSchemaSerializable() As XmlSchema
        ' The schema is written into memory and read back as an XmlSchema object; setting Position
        ' to 0 first is required, or the reader would start at the end of the stream and see no
        ' schema.
        Dim stream As MemoryStream = New MemoryStream
        Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
        ' Reset clears the table InitClass created in the constructor, so the schema and data come
        ' only from the incoming XML.
        Me.Reset()
        Dim ds As DataSet = New DataSet
        ds.ReadXml(reader)


        ' When the XML has no AKTIVNEGODINE table, no typed table is added and InitVars later
        ' leaves the table field as Nothing.
        If Not (ds.Tables("AKTIVNEGODINE") Is Nothing) Then
            ' The typed table starts empty and copies only name-level settings; its columns, key
            ' and rows arrive through the Merge below.
            Me.Tables.Add(New AKTIVNEGODINEDataTable(ds.Tables("AKTIVNEGODINE")))
        End If
	
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        ' MissingSchemaAction.Add copies the columns and constraints the typed table lacks, and
        ' InitVars must come after this, because before the merge there are no columns to bind.
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        Me.InitVars()
    End Sub

    ''' <summary>
    ''' Deserialization constructor: it rebuilds the schema from the stored "XmlSchema" string when
    ''' there is one, otherwise it uses the default schema, and only then loads the row data.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        Dim schema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Not (schema) Is Nothing) Then
            Dim ds As DataSet = New DataSet
            ' DTD processing is prohibited and no resolver is set, so reading the schema text
            ' cannot pull in external resources.
            ds.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(schema)) With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing})
            If Not (ds.Tables("AKTIVNEGODINE") Is Nothing) Then
                Me.Tables.Add(New AKTIVNEGODINEDataTable(ds.Tables("AKTIVNEGODINE")))
            End If
	
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' With no stored schema the default one from InitClass is used, so the column names
            ' must match whatever data GetSerializationData then loads.
            Me.InitClass()
        End If
        ' Row data is read last because rows can only be filled once the columns exist.
        Me.GetSerializationData(info, context)
    End Sub
    ''' <summary>
    ''' Builds the default schema; ExtendedProperties.Add throws on a duplicate key, so this must
    ''' run only once on a given instance.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "AKTIVNEGODINEDataSet"
        Me.Namespace = "http://www.tempuri.org/AKTIVNEGODINE"
        Me.tableAKTIVNEGODINE = New AKTIVNEGODINEDataTable
        Me.Tables.Add(Me.tableAKTIVNEGODINE)
        Me.ExtendedProperties.Add("DataAdapterName", "AKTIVNEGODINEDataAdapter")
        Me.ExtendedProperties.Add("Vallevan.PermissionBaseId", "2056")
        Me.ExtendedProperties.Add("DataSetName", "AKTIVNEGODINEDataSet")
        Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IAKTIVNEGODINEDataAdapter")
        Me.ExtendedProperties.Add("ObjectName", "AKTIVNEGODINE")
        Me.ExtendedProperties.Add("ObjectDescription", "AKTIVNEGODINE")
        Me.ExtendedProperties.Add("ObjectType", "BusinessComponent")
        Me.ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
        Me.ExtendedProperties.Add("NameSpace", "NorveLio")
        Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
        Me.ExtendedProperties.Add("CachePriority", "Medium")
    End Sub
    Public Overrides Function Clone() As DataSet
        ' The cast relies on the base Clone returning this same runtime type; InitVars then points
        ' the fields at the clone's own table instead of the original's.
        Dim newSet As AKTIVNEGODINEDataSet = CType(MyBase.Clone, AKTIVNEGODINEDataSet)
        newSet.InitVars()
        Return newSet
    End Function
    Friend Sub InitVars()

        ' The lookup is by table name and gives Nothing when no such table exists, which the check
        ' below guards against.
        Me.tableAKTIVNEGODINE = CType(MyBase.Tables("AKTIVNEGODINE"), AKTIVNEGODINEDataTable)
        If Not (Me.tableAKTIVNEGODINE) Is Nothing Then
            Me.tableAKTIVNEGODINE.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Returning False keeps the base class from persisting the Tables collection as a property of
    ''' its own.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean

        Return False

    End Function
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeAKTIVNEGODINE() As Boolean


        Return False

    End Function

    '/// <summary>
    '/// AKTIVNEGODINE DataTable
    '/// </summary>
    <Serializable()> Public Class AKTIVNEGODINEDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Bound either by InitClass, which creates the columns, or by InitVars, which finds them
        ''' by name in an existing table.
        ''' </summary>
        Public columnAKTIVNAGODINA As DataColumn
        Public columnZAKLJUCANA As DataColumn
        Friend Sub New()
            MyBase.New("AKTIVNEGODINE")
            Me.InitClass()
        End Sub
        ''' <summary>
        ''' The base constructor restores the columns from the serialized state; InitVars then binds
        ''' the column fields to them.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        ''' <summary>
        ''' Copies settings from a table read out of XML; case sensitivity, locale and namespace are
        ''' copied only when they differ from the source's DataSet, otherwise the table inherits
        ''' them from the set it joins. The source table must belong to a DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)


            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive

            End If
            ' Locales are compared through their culture names.
            If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
                Me.Locale = table.Locale

            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace

            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
        ''' <summary>
        ''' Same as Rows.Count, so rows marked deleted but not yet accepted are still counted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        Public ReadOnly Property AKTIVNAGODINAColumn() As DataColumn
            Get
                Return Me.columnAKTIVNAGODINA
            End Get
        End Property
        Public ReadOnly Property ZAKLJUCANAColumn() As DataColumn
            Get
                Return Me.columnZAKLJUCANA
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal index As Integer) As AKTIVNEGODINERow
            Get
                ' An index outside 0 to Count minus 1 makes Rows throw before the cast is reached.
                Return CType(Me.Rows(index), AKTIVNEGODINERow)
            End Get
        End Property
        Public Event AKTIVNEGODINERowChanged As AKTIVNEGODINERowChangeEventHandler
        Public Event AKTIVNEGODINERowChanging As AKTIVNEGODINERowChangeEventHandler
        Public Event AKTIVNEGODINERowDeleted As AKTIVNEGODINERowChangeEventHandler
        Public Event AKTIVNEGODINERowDeleting As AKTIVNEGODINERowChangeEventHandler
        ''' <summary>
        ''' The row should come from NewAKTIVNEGODINERow on this table; Rows.Add throws for a row
        ''' already belonging to a table.
        ''' </summary>
        Public Overloads Sub AddAKTIVNEGODINERow(ByVal row As AKTIVNEGODINERow)
            Me.Rows.Add(row)
        End Sub
        ''' <summary>
        ''' Because AKTIVNAGODINA is unique and the primary key, adding "AB" twice throws a
        ''' ConstraintException on the second call, and a five-character value such as "ABCDE" is
        ''' rejected by the four-character MaxLength when it is assigned.
        ''' </summary>
        Public Overloads Function AddAKTIVNEGODINERow(ByVal aKTIVNAGODINA As String, ByVal zAKLJUCANA As Boolean) As AKTIVNEGODINERow
            Dim rowAKTIVNEGODINERow As AKTIVNEGODINERow = CType(Me.NewRow, AKTIVNEGODINERow)
            rowAKTIVNEGODINERow("AKTIVNAGODINA") = aKTIVNAGODINA
            rowAKTIVNEGODINERow("ZAKLJUCANA") = zAKLJUCANA
            Me.Rows.Add(rowAKTIVNEGODINERow)
            Return rowAKTIVNEGODINERow
        End Function
        ''' <summary>
        ''' Uses the primary key set in InitClass and returns Nothing when no row has that key.
        ''' </summary>
        Public Function FindByAKTIVNAGODINA(ByVal aKTIVNAGODINA As String) As AKTIVNEGODINERow
            Return CType(Me.Rows.Find(New Object() {aKTIVNAGODINA}), AKTIVNEGODINERow)
        End Function
        ''' <summary>
        ''' Enumerates the untyped DataRow objects, deleted rows included.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        Public Overrides Function Clone() As DataTable
            Dim cln As AKTIVNEGODINEDataTable = CType(MyBase.Clone, AKTIVNEGODINEDataTable)
            cln.InitVars()
            Return cln
        End Function
        ''' <summary>
        ''' A column missing from the table leaves its field as Nothing, and the row properties that
        ''' use it then fail.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnAKTIVNAGODINA = MyBase.Columns("AKTIVNAGODINA")
            Me.columnZAKLJUCANA = MyBase.Columns("ZAKLJUCANA")
        End Sub
        ''' <summary>
        ''' Both columns refuse DBNull but default to DBNull, so a new row must have both values set
        ''' before Rows.Add accepts it.
        ''' </summary>
        Public Sub InitClass()
            Me.columnAKTIVNAGODINA = New DataColumn("AKTIVNAGODINA", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnAKTIVNAGODINA.AllowDBNull = False
            Me.columnAKTIVNAGODINA.Caption = "AKTIVNAGODINA"
            Me.columnAKTIVNAGODINA.MaxLength = 4
            Me.columnAKTIVNAGODINA.Unique = True
            Me.columnAKTIVNAGODINA.DefaultValue = DBNull.Value
            Me.columnAKTIVNAGODINA.ExtendedProperties.Add("IsKey", "true")
            Me.columnAKTIVNAGODINA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnAKTIVNAGODINA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnAKTIVNAGODINA.ExtendedProperties.Add("Description", "AKTIVNAGODINA")
            Me.columnAKTIVNAGODINA.ExtendedProperties.Add("Length", "4")
            Me.columnAKTIVNAGODINA.ExtendedProperties.Add("Decimals", "0")
            Me.columnAKTIVNAGODINA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnAKTIVNAGODINA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnAKTIVNAGODINA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnAKTIVNAGODINA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnAKTIVNAGODINA.ExtendedProperties.Add("Vallevan.InternalName", "AKTIVNAGODINA")
            Me.Columns.Add(Me.columnAKTIVNAGODINA)
            Me.columnZAKLJUCANA = New DataColumn("ZAKLJUCANA", GetType(System.Boolean), "", System.Data.MappingType.Element)
            Me.columnZAKLJUCANA.AllowDBNull = False
            Me.columnZAKLJUCANA.Caption = "ZAKLJUCANA"
            Me.columnZAKLJUCANA.DefaultValue = DBNull.Value
            Me.columnZAKLJUCANA.ExtendedProperties.Add("IsKey", "false")
            Me.columnZAKLJUCANA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnZAKLJUCANA.ExtendedProperties.Add("VallevanType", "boolean")
            Me.columnZAKLJUCANA.ExtendedProperties.Add("Description", "ZAKLJUCANA")
            Me.columnZAKLJUCANA.ExtendedProperties.Add("Length", "1")
            Me.columnZAKLJUCANA.ExtendedProperties.Add("Decimals", "0")
            Me.columnZAKLJUCANA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnZAKLJUCANA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnZAKLJUCANA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZAKLJUCANA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZAKLJUCANA.ExtendedProperties.Add("Vallevan.InternalName", "ZAKLJUCANA")
            ' The key column is made the primary key after both columns are added;
            ' FindByAKTIVNAGODINA depends on it.
            Me.Columns.Add(Me.columnZAKLJUCANA)

            'Create the primary key now 
            'Create the constraints now 
            Me.PrimaryKey = New DataColumn() {columnAKTIVNAGODINA}

            ' Table-level metadata entries, kept as string pairs in the table's
            ' ExtendedProperties.
            Me.ExtendedProperties.Add("ParentLvl", "")
            Me.ExtendedProperties.Add("LevelName", "AKTIVNEGODINE")
            Me.ExtendedProperties.Add("Description", "AKTIVNEGODINE")
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub
        ''' <summary>
        ''' The returned row is detached until it is added to Rows.
        ''' </summary>
        Public Function NewAKTIVNEGODINERow() As AKTIVNEGODINERow
            Return CType(Me.NewRow, AKTIVNEGODINERow)
        End Function
        ''' <summary>
        ''' This factory is what makes NewRow produce AKTIVNEGODINERow, so the casts in
        ''' NewAKTIVNEGODINERow and AddAKTIVNEGODINERow succeed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New AKTIVNEGODINERow(builder)
        End Function
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(AKTIVNEGODINERow)
        End Function
        ''' <summary>
        ''' The base handler runs first, then the typed event is raised only when it has
        ''' subscribers, so no event argument is allocated otherwise; the three handlers below
        ''' follow the same order.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AKTIVNEGODINERowChangedEvent) Is Nothing) Then
                RaiseEvent AKTIVNEGODINERowChanged(Me, New AKTIVNEGODINERowChangeEvent(CType(e.Row, AKTIVNEGODINERow), e.Action))
            End If
        End Sub
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AKTIVNEGODINERowChangingEvent) Is Nothing) Then
                RaiseEvent AKTIVNEGODINERowChanging(Me, New AKTIVNEGODINERowChangeEvent(CType(e.Row, AKTIVNEGODINERow), e.Action))
            End If
        End Sub
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AKTIVNEGODINERowDeletedEvent) Is Nothing) Then
                RaiseEvent AKTIVNEGODINERowDeleted(Me, New AKTIVNEGODINERowChangeEvent(CType(e.Row, AKTIVNEGODINERow), e.Action))
            End If
        End Sub
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AKTIVNEGODINERowDeletingEvent) Is Nothing) Then
                RaiseEvent AKTIVNEGODINERowDeleting(Me, New AKTIVNEGODINERowChangeEvent(CType(e.Row, AKTIVNEGODINERow), e.Action))
            End If
        End Sub
        ''' <summary>
        ''' Rows.Remove takes the row out of the table entirely rather than marking it deleted, so
        ''' no pending delete is left for later processing.
        ''' </summary>
        Public Sub RemoveAKTIVNEGODINERow(ByVal row As AKTIVNEGODINERow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    '''/ <summary>
    '''/ AKTIVNEGODINE Row
    '''/ </summary>
    Public Class AKTIVNEGODINERow
        Inherits DataRow

        ''' <summary>
        ''' Cached at construction so each property access reaches its column without a name lookup.
        ''' </summary>
        Public tableAKTIVNEGODINE As AKTIVNEGODINEDataTable
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableAKTIVNEGODINE = CType(Me.Table, AKTIVNEGODINEDataTable)
        End Sub
        Public Property AKTIVNAGODINA() As String
            Get
                ' Reads the current value by column object through the cached table field.
                Return CType(Me(Me.tableAKTIVNEGODINE.AKTIVNAGODINAColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableAKTIVNEGODINE.AKTIVNAGODINAColumn) = value
            End Set
        End Property
        Public Function IsAKTIVNAGODINANull() As Boolean
            Return Me.IsNull(Me.tableAKTIVNEGODINE.AKTIVNAGODINAColumn)
        End Function
        Public Property ZAKLJUCANA() As Boolean
            Get
                Try
                    ' A DBNull value makes the Boolean cast throw InvalidCastException, which is
                    ' rethrown as StrongTypingException with the original as inner exception.
                    Return CType(Me(Me.tableAKTIVNEGODINE.ZAKLJUCANAColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ZAKLJUCANA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableAKTIVNEGODINE.ZAKLJUCANAColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Lets callers test for DBNull before reading ZAKLJUCANA, since that getter throws on
        ''' DBNull.
        ''' </summary>
        Public Function IsZAKLJUCANANull() As Boolean
            Return Me.IsNull(Me.tableAKTIVNEGODINE.ZAKLJUCANAColumn)
        End Function
        Public Sub SetZAKLJUCANANull()
            Me(Me.tableAKTIVNEGODINE.ZAKLJUCANAColumn) = System.Convert.DBNull
        End Sub

    End Class

    '/// <summary>
    '/// Row event argument class
    '/// </summary>
    Public Class AKTIVNEGODINERowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' Both values are fixed by the constructor; the read-only properties below return them
        ''' unchanged.
        ''' </summary>
        Public eventRow As AKTIVNEGODINERow
        Public eventAction As DataRowAction
        Public Sub New(ByVal row As AKTIVNEGODINERow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As AKTIVNEGODINERow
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
    ''' Signature shared by all four typed row events of the table.
    ''' </summary>
    Public Delegate Sub AKTIVNEGODINERowChangeEventHandler(ByVal sender As Object, ByVal e As AKTIVNEGODINERowChangeEvent)
End Class
