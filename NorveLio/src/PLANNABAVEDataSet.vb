' Defines a typed DataSet holding one PLANNABAVE table, with an integer key IDPLANNABAVE, a
' required name of up to 100 characters and a decimal amount, plus typed rows and typed row-change
' events. A new instance builds the table and its columns through InitClass. XML reading, binary
' deserialization and Clone build their tables by other routes and then call InitVars, which
' rebinds the typed table and column fields to the objects actually held in Tables and Columns.
' Every typed accessor reads those fields, so any code that replaces tables or columns must finish
' with InitVars.
Option Strict On
Option Explicit On 

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.Schema


<Serializable(), _
DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class PLANNABAVEDataSet
    Inherits DataSet

    ''' <summary>
    ''' Must refer to the instance stored in Tables. After XML reading, deserialization or Clone it
    ''' is reassigned by InitVars, and it is Nothing when no PLANNABAVE table was loaded.
    ''' </summary>
    Public tablePLANNABAVE As PLANNABAVEDataTable

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property [PLANNABAVE]() As PLANNABAVEDataTable
        Get
            Return tablePLANNABAVE
        End Get
    End Property

    Public Sub New()

        InitClass()

    End Sub

    Protected Overrides Function GetSchemaSerializable() As XmlSchema


        ' The schema is written to memory and rewound to position 0 so that XmlSchema.Read starts
        ' at the beginning rather than at the end of the written stream.
        Dim stream As New System.IO.MemoryStream()
        WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        stream.Position = 0

        Return XmlSchema.Read(New XmlTextReader(stream), Nothing)

    End Function

    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)

        ' Reset empties the set first, so the loaded content replaces the current content instead
        ' of adding to it.
        Reset()

        Dim ds As New DataSet()
        ds.ReadXml(reader)

        If ds.Tables("PLANNABAVE") IsNot Nothing Then
            ' The typed shell copies only table-level settings and has no columns. The Merge below
            ' with MissingSchemaAction.Add supplies the columns and rows from the XML.
            Tables.Add(New PLANNABAVEDataTable(ds.Tables("PLANNABAVE")))
        End If

        DataSetName = ds.DataSetName
        Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Locale = ds.Locale
        CaseSensitive = ds.CaseSensitive
        EnforceConstraints = ds.EnforceConstraints
        Merge(ds, False, MissingSchemaAction.Add)
        ' Rebinds the typed fields to the merged table; without this, the column properties would
        ' return Nothing.
        InitVars()

    End Sub

    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)


        ' With a stored schema, only the structure is rebuilt here from the schema, with no rows.
        ' Without one, the default table is built. In both cases GetSerializationData then
        ' restores the data from info.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If strSchema IsNot Nothing Then
            Dim ds As New DataSet()
            ds.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(strSchema)))

            If ds.Tables("PLANNABAVE") IsNot Nothing Then
                Tables.Add(New PLANNABAVEDataTable(ds.Tables("PLANNABAVE")))
            End If

            DataSetName = ds.DataSetName
            Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Locale = ds.Locale
            CaseSensitive = ds.CaseSensitive
            EnforceConstraints = ds.EnforceConstraints
            Merge(ds, False, MissingSchemaAction.Add)
            InitVars()
        Else
            InitClass()
        End If

        GetSerializationData(info, context)

    End Sub

    ''' <summary>
    ''' Each ExtendedProperties.Add throws on a key that already exists. Both callers run it once on
    ''' a new instance.
    ''' </summary>
    Private Sub InitClass()


        DataSetName = "PLANNABAVEDataSet"
        Me.Namespace = "http://www.tempuri.org/PLANNABAVE"

        tablePLANNABAVE = New PLANNABAVEDataTable()
        Tables.Add(tablePLANNABAVE)

        ExtendedProperties.Add("DataAdapterName", "PLANNABAVEDataAdapter")
        ExtendedProperties.Add("Vallevan.PermissionBaseId", "1014")
        ExtendedProperties.Add("DataSetName", "PLANNABAVEDataSet")
        ExtendedProperties.Add("DataAdapterInterfaceName", "IPLANNABAVEDataAdapter")
        ExtendedProperties.Add("ObjectName", "PLANNABAVE")
        ExtendedProperties.Add("ObjectDescription", "Plan nabave")
        ExtendedProperties.Add("ObjectType", "BusinessComponent")
        ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
        ExtendedProperties.Add("NameSpace", "NorveLio")
        ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
        ExtendedProperties.Add("CachePriority", "Medium")
    End Sub

    Public Overrides Function Clone() As DataSet

        Dim cln As PLANNABAVEDataSet = CType(MyBase.Clone(), PLANNABAVEDataSet)

        ' Points the copy's typed table and column fields at the copy's own table and columns.
        cln.InitVars()

        Return cln
    End Function

    Friend Sub InitVars()

        ' Looks up the table by name, which gives Nothing when it is absent. The CType throws
        ' InvalidCastException if a table with that name is a plain DataTable rather than the
        ' typed one.
        Me.tablePLANNABAVE = CType(Tables("PLANNABAVE"), PLANNABAVEDataTable)

        If tablePLANNABAVE IsNot Nothing Then
            tablePLANNABAVE.InitVars()
        End If

    End Sub

    ''' <summary>
    ''' Tells designer serialization not to persist the Tables and Relations properties; the private
    ''' method below does the same for the PLANNABAVE property.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    Private Function ShouldSerializePLANNABAVE() As Boolean
        Return False
    End Function
    <Serializable()> _
    Public Class PLANNABAVEDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable


        ''' <summary>
        ''' These are set by InitClass for a new table, or by InitVars when the columns come from
        ''' elsewhere. All the typed row accessors index through them.
        ''' </summary>
        Public columnIDPLANNABAVE As DataColumn

        Public columnNAZIVPLANNABAVE As DataColumn

        Public columnIZNOSPLANNABAVE As DataColumn


        Friend Sub New()
            MyBase.New("PLANNABAVE")
            InitClass()
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            ' The base constructor restores the columns from info; InitVars then binds the column
            ' fields to them.
            InitVars()
        End Sub

        Friend Sub New(ByVal table As DataTable)
            ' Builds an empty typed table named like the source. Callers add it to a DataSet and
            ' then merge in the columns and rows. The source must belong to a DataSet, because its
            ' settings are compared with that set's.
            MyBase.New(table.TableName)


            ' CaseSensitive, Locale and Namespace are copied only when the source overrides its
            ' DataSet's value; otherwise the new table takes them from the set it joins. Locales
            ' are compared by culture name.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
                Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If

            Prefix = table.Prefix
            MinimumCapacity = table.MinimumCapacity
            DisplayExpression = table.DisplayExpression
        End Sub

        Public ReadOnly Property Count() As Int32
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public ReadOnly Property IDPLANNABAVEColumn() As DataColumn
            Get
                Return columnIDPLANNABAVE
            End Get
        End Property

        Public ReadOnly Property NAZIVPLANNABAVEColumn() As DataColumn
            Get
                Return columnNAZIVPLANNABAVE
            End Get
        End Property

        Public ReadOnly Property IZNOSPLANNABAVEColumn() As DataColumn
            Get
                Return columnIZNOSPLANNABAVE
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Int32) As PLANNABAVERow
            Get
                ' An index outside 0 to Count - 1 throws from Rows. The cast holds because
                ' NewRowFromBuilder creates every row as PLANNABAVERow.
                Return CType(Rows(index), PLANNABAVERow)
            End Get
        End Property

        ''' <summary>
        ''' Raised from the On… overrides below, after the standard DataTable events, with the row
        ''' already cast to PLANNABAVERow.
        ''' </summary>
        Public Event PLANNABAVERowChanged As PLANNABAVERowChangeEventHandler
        Public Event PLANNABAVERowChanging As PLANNABAVERowChangeEventHandler
        Public Event PLANNABAVERowDeleted As PLANNABAVERowChangeEventHandler
        Public Event PLANNABAVERowDeleting As PLANNABAVERowChangeEventHandler

        Public Overloads Sub AddPLANNABAVERow(ByVal row As PLANNABAVERow)
            Rows.Add(row)
        End Sub


        Public Overloads Function AddPLANNABAVERow(ByVal iDPLANNABAVE As Int32, ByVal nAZIVPLANNABAVE As String, ByVal iZNOSPLANNABAVE As Decimal) As PLANNABAVERow

            ' NewRow goes through NewRowFromBuilder, so the cast to PLANNABAVERow succeeds.
            Dim rowPLANNABAVERow As PLANNABAVERow = CType(NewRow(), PLANNABAVERow)


            rowPLANNABAVERow("IDPLANNABAVE") = iDPLANNABAVE
            rowPLANNABAVERow("NAZIVPLANNABAVE") = nAZIVPLANNABAVE
            rowPLANNABAVERow("IZNOSPLANNABAVE") = iZNOSPLANNABAVE

            ' With constraints enforced, adding an IDPLANNABAVE that already exists throws
            ' ConstraintException. For example, adding ID 5 twice fails on the second call.
            Rows.Add(rowPLANNABAVERow)

            Return rowPLANNABAVERow
        End Function

        Public Function FindByIDPLANNABAVE(ByVal iDPLANNABAVE As Int32) As PLANNABAVERow
            ' Searches the primary key and returns Nothing when no row has that ID. Rows.Find
            ' throws MissingPrimaryKeyException if the table has no primary key.
            Return CType(Rows.Find(New Object() {iDPLANNABAVE}), PLANNABAVERow)
        End Function


#Region "IEnumerable"

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator

            ' Yields DataRow objects in collection order, including rows marked Deleted that have
            ' not yet been accepted.
            Return Rows.GetEnumerator()

        End Function


#End Region

        Public Overrides Function Clone() As DataTable
            Dim cln As PLANNABAVEDataTable = CType(MyBase.Clone(), PLANNABAVEDataTable)
            ' Rebinds the copy's column fields to the copy's own columns.
            cln.InitVars()
            Return cln
        End Function

        Friend Sub InitVars()

            ' Each lookup gives Nothing when the table has no column of that name.
            columnIDPLANNABAVE = Columns("IDPLANNABAVE")
            columnNAZIVPLANNABAVE = Columns("NAZIVPLANNABAVE")
            columnIZNOSPLANNABAVE = Columns("IZNOSPLANNABAVE")

        End Sub


        Public Sub InitClass()

            ' All three columns disallow DBNull and default to it. A row from NewPLANNABAVERow
            ' must therefore have every column set before it is added; for example, adding one
            ' with only the ID set throws NoNullAllowedException.
            columnIDPLANNABAVE = New DataColumn("IDPLANNABAVE", GetType(Int32), "", MappingType.Element)
            columnIDPLANNABAVE.AllowDBNull = False
            columnIDPLANNABAVE.Caption = "Redni broj"
            columnIDPLANNABAVE.Unique = True
            columnIDPLANNABAVE.DefaultValue = DBNull.Value
            columnIDPLANNABAVE.ExtendedProperties.Add("IsKey", "true")
            columnIDPLANNABAVE.ExtendedProperties.Add("ReadOnly", "false")
            columnIDPLANNABAVE.ExtendedProperties.Add("VallevanType", "int")
            columnIDPLANNABAVE.ExtendedProperties.Add("Description", "Redni broj")
            columnIDPLANNABAVE.ExtendedProperties.Add("Length", "6")
            columnIDPLANNABAVE.ExtendedProperties.Add("Decimals", "0")
            columnIDPLANNABAVE.ExtendedProperties.Add("AllowDBNulls", "false")
            columnIDPLANNABAVE.ExtendedProperties.Add("IsInReader", "true")
            columnIDPLANNABAVE.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDPLANNABAVE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDPLANNABAVE.ExtendedProperties.Add("Vallevan.InternalName", "IDPLANNABAVE")

            Columns.Add(columnIDPLANNABAVE)

            columnNAZIVPLANNABAVE = New DataColumn("NAZIVPLANNABAVE", GetType(String), "", MappingType.Element)
            columnNAZIVPLANNABAVE.AllowDBNull = False
            columnNAZIVPLANNABAVE.Caption = "Opis"
            ' Assigning a longer string to this column throws ArgumentException.
            columnNAZIVPLANNABAVE.MaxLength = 100
            columnNAZIVPLANNABAVE.DefaultValue = DBNull.Value
            columnNAZIVPLANNABAVE.ExtendedProperties.Add("IsKey", "false")
            columnNAZIVPLANNABAVE.ExtendedProperties.Add("ReadOnly", "false")
            columnNAZIVPLANNABAVE.ExtendedProperties.Add("VallevanType", "svchar")
            columnNAZIVPLANNABAVE.ExtendedProperties.Add("Description", "Opis")
            columnNAZIVPLANNABAVE.ExtendedProperties.Add("Length", "100")
            columnNAZIVPLANNABAVE.ExtendedProperties.Add("Decimals", "0")
            columnNAZIVPLANNABAVE.ExtendedProperties.Add("AllowDBNulls", "false")
            columnNAZIVPLANNABAVE.ExtendedProperties.Add("IsInReader", "true")
            columnNAZIVPLANNABAVE.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnNAZIVPLANNABAVE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnNAZIVPLANNABAVE.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVPLANNABAVE")

            Columns.Add(columnNAZIVPLANNABAVE)

            columnIZNOSPLANNABAVE = New DataColumn("IZNOSPLANNABAVE", GetType(Decimal), "", MappingType.Element)
            columnIZNOSPLANNABAVE.AllowDBNull = False
            columnIZNOSPLANNABAVE.Caption = "Neto iznos"
            columnIZNOSPLANNABAVE.DefaultValue = DBNull.Value
            columnIZNOSPLANNABAVE.ExtendedProperties.Add("IsKey", "false")
            columnIZNOSPLANNABAVE.ExtendedProperties.Add("ReadOnly", "false")
            columnIZNOSPLANNABAVE.ExtendedProperties.Add("VallevanType", "int")
            columnIZNOSPLANNABAVE.ExtendedProperties.Add("Description", "Neto iznos")
            columnIZNOSPLANNABAVE.ExtendedProperties.Add("Length", "17")
            columnIZNOSPLANNABAVE.ExtendedProperties.Add("Decimals", "2")
            columnIZNOSPLANNABAVE.ExtendedProperties.Add("AllowDBNulls", "false")
            columnIZNOSPLANNABAVE.ExtendedProperties.Add("IsInReader", "true")
            columnIZNOSPLANNABAVE.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIZNOSPLANNABAVE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIZNOSPLANNABAVE.ExtendedProperties.Add("Vallevan.InternalName", "IZNOSPLANNABAVE")

            Columns.Add(columnIZNOSPLANNABAVE)

            ' Set after the key column is in Columns, because PrimaryKey accepts only columns that
            ' belong to this table. It is what Rows.Find in FindByIDPLANNABAVE uses.
            Me.PrimaryKey = New DataColumn() {columnIDPLANNABAVE}


            ExtendedProperties.Add("ParentLvl", "")
            ExtendedProperties.Add("LevelName", "PLANNABAVE")
            ExtendedProperties.Add("Description", "Plan nabave")
            ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub

        Public Function NewPLANNABAVERow() As PLANNABAVERow
            ' Returns a detached row; it joins the table only through AddPLANNABAVERow(row) or
            ' Rows.Add.
            Return CType(NewRow(), PLANNABAVERow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Makes the base table create PLANNABAVERow instances. This is what every CType to
            ' PLANNABAVERow in this class depends on.
            Return New PLANNABAVERow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(PLANNABAVERow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)

            ' The base handler runs first, so subscribers to the standard RowChanged event are
            ' notified before the typed event. The null check on the hidden backing field skips
            ' building event arguments when nobody subscribes.
            MyBase.OnRowChanged(e)
            If Not (PLANNABAVERowChangedEvent) Is Nothing Then
                RaiseEvent PLANNABAVERowChanged(Me, New PLANNABAVERowChangeEvent(CType(e.Row, PLANNABAVERow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)

            MyBase.OnRowChanging(e)
            If Not (PLANNABAVERowChangingEvent) Is Nothing Then
                RaiseEvent PLANNABAVERowChanging(Me, New PLANNABAVERowChangeEvent(CType(e.Row, PLANNABAVERow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)

            MyBase.OnRowDeleted(e)
            If Not (PLANNABAVERowDeletedEvent) Is Nothing Then
                RaiseEvent PLANNABAVERowDeleted(Me, New PLANNABAVERowChangeEvent(CType(e.Row, PLANNABAVERow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)

            MyBase.OnRowDeleting(e)
            If Not (PLANNABAVERowDeletingEvent) Is Nothing Then
                RaiseEvent PLANNABAVERowDeleting(Me, New PLANNABAVERowChangeEvent(CType(e.Row, PLANNABAVERow), e.Action))
            End If
        End Sub

        Public Sub RemovePLANNABAVERow(ByVal row As PLANNABAVERow)
            ' Removes the row from the collection at once rather than marking it Deleted, so the
            ' row no longer appears in Rows afterwards.
            Rows.Remove(row)
        End Sub

    End Class

    Public Class PLANNABAVERow
        Inherits DataRow

        Public tablePLANNABAVE As PLANNABAVEDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)

            ' Caches the owning typed table so that the property accessors can reach its column
            ' fields.
            tablePLANNABAVE = CType(Table, PLANNABAVEDataTable)
        End Sub

        Public Property [IDPLANNABAVE]() As Int32
            Get
                ' A DBNull value makes this CType throw InvalidCastException directly; the other
                ' getters wrap that exception in StrongTypingException.
                Return CType(Me(tablePLANNABAVE.IDPLANNABAVEColumn), Int32)
            End Get
            Set(ByVal Value As Int32)
                Me(tablePLANNABAVE.IDPLANNABAVEColumn) = Value
            End Set
        End Property

        Public Function IsIDPLANNABAVENull() As Boolean
            Return IsNull(tablePLANNABAVE.IDPLANNABAVEColumn)
        End Function


        Public Property [NAZIVPLANNABAVE]() As String
            Get
                ' A DBNull value fails the conversion and is rethrown as StrongTypingException.
                ' Check IsNAZIVPLANNABAVENull first when the value may be missing.
                Try
                    Return CType(Me(tablePLANNABAVE.NAZIVPLANNABAVEColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVPLANNABAVE because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(tablePLANNABAVE.NAZIVPLANNABAVEColumn) = Value
            End Set
        End Property

        Public Function IsNAZIVPLANNABAVENull() As Boolean
            Return IsNull(tablePLANNABAVE.NAZIVPLANNABAVEColumn)
        End Function

        Public Sub SetNAZIVPLANNABAVENull()
            Me(tablePLANNABAVE.NAZIVPLANNABAVEColumn) = DBNull.Value
        End Sub


        Public Property [IZNOSPLANNABAVE]() As Decimal
            Get
                ' Same as NAZIVPLANNABAVE: a DBNull amount surfaces as StrongTypingException.
                ' Check IsIZNOSPLANNABAVENull first when the amount may be missing.
                Try
                    Return CType(Me(tablePLANNABAVE.IZNOSPLANNABAVEColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value IZNOSPLANNABAVE because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(tablePLANNABAVE.IZNOSPLANNABAVEColumn) = Value
            End Set
        End Property

        Public Function IsIZNOSPLANNABAVENull() As Boolean
            Return IsNull(tablePLANNABAVE.IZNOSPLANNABAVEColumn)
        End Function

        Public Sub SetIZNOSPLANNABAVENull()
            Me(tablePLANNABAVE.IZNOSPLANNABAVEColumn) = DBNull.Value
        End Sub

    End Class

    Public Class PLANNABAVERowChangeEvent
        Inherits EventArgs
        ''' <summary>
        ''' Holds the typed row and the change action. Both are fixed by the constructor and exposed
        ''' through the read-only properties below.
        ''' </summary>
        Public eventRow As PLANNABAVERow
        Public eventAction As DataRowAction

        Public Sub New(ByVal row As PLANNABAVERow, ByVal action As DataRowAction)
            MyBase.New()
            eventRow = row
            eventAction = action
        End Sub

        Public ReadOnly Property Row() As PLANNABAVERow
            Get
                Return eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As DataRowAction
            Get
                Return eventAction
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Signature shared by all four typed row events of PLANNABAVEDataTable.
    ''' </summary>
    Public Delegate Sub PLANNABAVERowChangeEventHandler(ByVal sender As Object, ByVal e As PLANNABAVERowChangeEvent)


End Class
