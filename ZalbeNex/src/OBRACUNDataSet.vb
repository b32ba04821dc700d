' Defines two typed ADO.NET tables nested in the partial OBRACUNDataSet class: OBRACUN8DataTable
' and OBRACUN7DataTable. OBRACUN8DataTable builds its own schema in InitClass, adding columns with
' nullability, length and default settings plus descriptive ExtendedProperties, then a
' three-column primary key. Its row-event overrides call the base handler first and then raise
' typed events, and on delete it marks the parent row through the relation "OBRACUN1_OBRACUN8".
' OBRACUN7DataTable keeps public column fields that InitVars rebinds by name after deserialization
' or Clone, and it offers typed add, find, index and enumeration helpers over Rows.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.ComponentModel

Partial Public Class OBRACUNDataSet
    Inherits DataSet

#Region " OBRACUN8 DataTable "
    Partial Public Class OBRACUN8DataTable
        Inherits DataTable

        ''' <summary>
        ''' These fields are Nothing until InitClass assigns them, so code that reads a column
        ''' through them must run after InitClass.
        ''' </summary>
        Public columnIDOBRACUN As DataColumn
        Public columnIDRADNIK As DataColumn
        Public columnIDDRUGIDOHODAKODBITAK As DataColumn
        Public columnNAZIVDRUGIDOHODAKODBITAK As DataColumn
        Public columnSTOPADRUGIDOHODAKODBITAK As DataColumn
        Public columnOSNOVICADRUGIDOHODAKODBITAK As DataColumn
        Public columnOBRACUNATODRUGIDOHODAKODBITAK As DataColumn

        ''' <summary>
        ''' Must run once on an empty table. A second call throws, because Columns.Add rejects a
        ''' duplicate column name and ExtendedProperties.Add rejects a duplicate key. Only
        ''' AllowDBNull, MaxLength, DefaultValue and the primary key change how the DataTable
        ''' behaves. The ExtendedProperties entries are plain strings that the DataTable itself
        ''' never enforces.
        ''' </summary>
        Public Sub InitClass()
            ' The empty expression makes this a stored column rather than a computed one, and
            ' MappingType.Element writes it as an XML element when the DataSet is serialized to
            ' XML.
            columnIDOBRACUN = New DataColumn("IDOBRACUN", GetType(System.String), "", System.Data.MappingType.Element)
            columnIDOBRACUN.AllowDBNull = false
            columnIDOBRACUN.Caption = "Šifra obraeuna"
            ' The DataTable enforces MaxLength on string values, so assigning a 12-character
            ' IDOBRACUN throws an ArgumentException.
            columnIDOBRACUN.MaxLength = 11
            ' With a DBNull default and AllowDBNull false, a new row whose IDOBRACUN is never set
            ' fails with a NoNullAllowedException when it is added to Rows.
            columnIDOBRACUN.DefaultValue = System.Convert.DBNull
            columnIDOBRACUN.ExtendedProperties.Add("IsKey", "true")
            ' "ReadOnly" here is only metadata; DataColumn.ReadOnly stays False, so ADO.NET still
            ' lets the value be changed after the row is added.
            columnIDOBRACUN.ExtendedProperties.Add("ReadOnly", "true")
            columnIDOBRACUN.ExtendedProperties.Add("VallevanType", "svchar")
            columnIDOBRACUN.ExtendedProperties.Add("Description", "Šifra obraeuna")
            columnIDOBRACUN.ExtendedProperties.Add("Length", "11")
            columnIDOBRACUN.ExtendedProperties.Add("Decimals", "0")
            columnIDOBRACUN.ExtendedProperties.Add("AllowDBNulls", "false")
            columnIDOBRACUN.ExtendedProperties.Add("IsInReader", "true")
            columnIDOBRACUN.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDOBRACUN.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDOBRACUN.ExtendedProperties.Add("Vallevan.InternalName", "IDOBRACUN")
            Columns.Add(columnIDOBRACUN)

            ' Int32 columns take no MaxLength, so the "Length" value of 8 below is descriptive
            ' only and does not limit the numbers stored.
            columnIDRADNIK = New DataColumn("IDRADNIK", GetType(System.Int32), "", System.Data.MappingType.Element)
            columnIDRADNIK.AllowDBNull = false
            columnIDRADNIK.Caption = "Šifra radnika"
            columnIDRADNIK.DefaultValue = System.Convert.DBNull
            columnIDRADNIK.ExtendedProperties.Add("IsKey", "true")
            columnIDRADNIK.ExtendedProperties.Add("ReadOnly", "true")
            columnIDRADNIK.ExtendedProperties.Add("VallevanType", "int")
            columnIDRADNIK.ExtendedProperties.Add("Description", "Šifra radnika")
            columnIDRADNIK.ExtendedProperties.Add("Length", "8")
            columnIDRADNIK.ExtendedProperties.Add("Decimals", "0")
            columnIDRADNIK.ExtendedProperties.Add("AllowDBNulls", "false")
            columnIDRADNIK.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDRADNIK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDRADNIK.ExtendedProperties.Add("Vallevan.InternalName", "IDRADNIK")
            Columns.Add(columnIDRADNIK)

            columnIDDRUGIDOHODAKODBITAK = New DataColumn("IDDRUGIDOHODAKODBITAK", GetType(System.Int32), "", System.Data.MappingType.Element)
            columnIDDRUGIDOHODAKODBITAK.AllowDBNull = false
            columnIDDRUGIDOHODAKODBITAK.Caption = "IDDRUGIDOHODAKODBITAK"
            columnIDDRUGIDOHODAKODBITAK.DefaultValue = System.Convert.DBNull
            columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("IsKey", "true")
            columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("ReadOnly", "false")
            columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("VallevanType", "int")
            columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Description", "IDDRUGIDOHODAKODBITAK")
            columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Length", "5")
            columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Decimals", "0")
            columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("AllowDBNulls", "false")
            columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.InternalName", "IDDRUGIDOHODAKODBITAK")
            Columns.Add(columnIDDRUGIDOHODAKODBITAK)

            ' The name column is optional: AllowDBNull true with a DBNull default leaves it null
            ' unless a value is assigned. Values longer than 50 characters are rejected by
            ' MaxLength.
            columnNAZIVDRUGIDOHODAKODBITAK = New DataColumn("NAZIVDRUGIDOHODAKODBITAK", GetType(System.String), "", System.Data.MappingType.Element)
            columnNAZIVDRUGIDOHODAKODBITAK.AllowDBNull = true
            columnNAZIVDRUGIDOHODAKODBITAK.Caption = "NAZIVDRUGIDOHODAKODBITAK"
            columnNAZIVDRUGIDOHODAKODBITAK.MaxLength = 50
            columnNAZIVDRUGIDOHODAKODBITAK.DefaultValue = System.Convert.DBNull
            columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("IsKey", "false")
            columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("ReadOnly", "true")
            columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("VallevanType", "svchar")
            columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Description", "NAZIVDRUGIDOHODAKODBITAK")
            columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Length", "50")
            columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Decimals", "0")
            columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("AllowDBNulls", "true")
            columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVDRUGIDOHODAKODBITAK")
            Columns.Add(columnNAZIVDRUGIDOHODAKODBITAK)

            ' Stored as Decimal and nullable, so a rate can stay DBNull. The "Length" and
            ' "Decimals" entries do not round or limit it, so a value such as 12.345 keeps all
            ' three fractional digits in the table.
            columnSTOPADRUGIDOHODAKODBITAK = New DataColumn("STOPADRUGIDOHODAKODBITAK", GetType(System.Decimal), "", System.Data.MappingType.Element)
            columnSTOPADRUGIDOHODAKODBITAK.AllowDBNull = true
            columnSTOPADRUGIDOHODAKODBITAK.Caption = "STOPADRUGIDOHODAKODBITAK"
            columnSTOPADRUGIDOHODAKODBITAK.DefaultValue = System.Convert.DBNull
            columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("IsKey", "false")
            columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("ReadOnly", "true")
            columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("VallevanType", "int")
            columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Description", "STOPADRUGIDOHODAKODBITAK")
            columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Length", "5")
            columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Decimals", "2")
            columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("IsDomainAttribute", "true")
            columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
            columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("AllowDBNulls", "true")
            columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.InternalName", "STOPADRUGIDOHODAKODBITAK")
            Columns.Add(columnSTOPADRUGIDOHODAKODBITAK)

            ' Both this base amount and the computed amount below are required with a DBNull
            ' default, so every OBRACUN8 row must set them before Rows.Add accepts it.
            columnOSNOVICADRUGIDOHODAKODBITAK = New DataColumn("OSNOVICADRUGIDOHODAKODBITAK", GetType(System.Decimal), "", System.Data.MappingType.Element)
            columnOSNOVICADRUGIDOHODAKODBITAK.AllowDBNull = false
            columnOSNOVICADRUGIDOHODAKODBITAK.Caption = "OSNOVICADRUGIDOHODAKODBITAK"
            columnOSNOVICADRUGIDOHODAKODBITAK.DefaultValue = System.Convert.DBNull
            columnOSNOVICADRUGIDOHODAKODBITAK.ExtendedProperties.Add("IsKey", "false")
            columnOSNOVICADRUGIDOHODAKODBITAK.ExtendedProperties.Add("ReadOnly", "false")
            columnOSNOVICADRUGIDOHODAKODBITAK.ExtendedProperties.Add("VallevanType", "int")
            columnOSNOVICADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Description", "OSNOVICADRUGIDOHODAKODBITAK")
            columnOSNOVICADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Length", "12")
            columnOSNOVICADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Decimals", "2")
            columnOSNOVICADRUGIDOHODAKODBITAK.ExtendedProperties.Add("IsDomainAttribute", "true")
            columnOSNOVICADRUGIDOHODAKODBITAK.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            columnOSNOVICADRUGIDOHODAKODBITAK.ExtendedProperties.Add("AllowDBNulls", "false")
            columnOSNOVICADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnOSNOVICADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnOSNOVICADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.InternalName", "OSNOVICADRUGIDOHODAKODBITAK")
            Columns.Add(columnOSNOVICADRUGIDOHODAKODBITAK)

            columnOBRACUNATODRUGIDOHODAKODBITAK = New DataColumn("OBRACUNATODRUGIDOHODAKODBITAK", GetType(System.Decimal), "", System.Data.MappingType.Element)
            columnOBRACUNATODRUGIDOHODAKODBITAK.AllowDBNull = false
            columnOBRACUNATODRUGIDOHODAKODBITAK.Caption = "OBRACUNATODRUGIDOHODAKODBITAK"
            columnOBRACUNATODRUGIDOHODAKODBITAK.DefaultValue = System.Convert.DBNull
            columnOBRACUNATODRUGIDOHODAKODBITAK.ExtendedProperties.Add("IsKey", "false")
            columnOBRACUNATODRUGIDOHODAKODBITAK.ExtendedProperties.Add("ReadOnly", "false")
            columnOBRACUNATODRUGIDOHODAKODBITAK.ExtendedProperties.Add("VallevanType", "int")
            columnOBRACUNATODRUGIDOHODAKODBITAK.ExtendedProperties.Add("Description", "OBRACUNATODRUGIDOHODAKODBITAK")
            columnOBRACUNATODRUGIDOHODAKODBITAK.ExtendedProperties.Add("Length", "12")
            columnOBRACUNATODRUGIDOHODAKODBITAK.ExtendedProperties.Add("Decimals", "2")
            columnOBRACUNATODRUGIDOHODAKODBITAK.ExtendedProperties.Add("IsDomainAttribute", "true")
            columnOBRACUNATODRUGIDOHODAKODBITAK.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            columnOBRACUNATODRUGIDOHODAKODBITAK.ExtendedProperties.Add("AllowDBNulls", "false")
            columnOBRACUNATODRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnOBRACUNATODRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnOBRACUNATODRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.InternalName", "OBRACUNATODRUGIDOHODAKODBITAK")
            Columns.Add(columnOBRACUNATODRUGIDOHODAKODBITAK)
            ' Set after all columns are in Columns, because key columns must belong to this table.
            ' The key adds a unique constraint, so a second row with the same IDOBRACUN, IDRADNIK
            ' and IDDRUGIDOHODAKODBITAK throws a ConstraintException. Rows.Find then expects these
            ' three values in this order.
            PrimaryKey = New DataColumn() { columnIDOBRACUN, columnIDRADNIK, columnIDDRUGIDOHODAKODBITAK}
            ' Table-level metadata only. "ParentLvl" names OBRACUN1, the same parent that the
            ' relation used in OnRowDeleted points to.
            ExtendedProperties.Add("ParentLvl", "OBRACUN1")
            ExtendedProperties.Add("LevelName", "OBRACUNLevel15")
            ExtendedProperties.Add("Description", "OBRACUN8")
            ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder, so the cast always succeeds. The row stays
        ''' detached and counts toward no key until it is added to Rows.
        ''' </summary>
        Public Function NewOBRACUN8Row() As OBRACUN8Row
            Dim rowOBRACUN8Row As OBRACUN8Row
            rowOBRACUN8Row = CType(NewRow(),OBRACUN8Row)

            Return rowOBRACUN8Row
        End Function

        ''' <summary>
        ''' The DataTable calls this for every row it creates, including rows loaded or merged in.
        ''' That keeps every row in the table an OBRACUN8Row and lets the event overrides cast e.Row
        ''' safely.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            return new OBRACUN8Row(builder)
        End Function

        ''' <summary>
        ''' Tells the DataTable which row class this table produces, matching the type built in
        ''' NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(OBRACUN8Row)
        End Function

        ''' <summary>
        ''' The base call runs first, so handlers of the untyped RowChanged event see the change
        ''' before handlers of the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent OBRACUN8RowChanged(Me, New OBRACUN8RowChangeEvent(CType(e.Row,OBRACUN8Row), e.Action))
        End Sub

        ''' <summary>
        ''' Raised before a change is committed, so a handler that throws here cancels the change
        ''' and the exception reaches the caller that set the value.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent OBRACUN8RowChanging(Me, New OBRACUN8RowChangeEvent(CType(e.Row,OBRACUN8Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' The deleted row has no Current version, so the parent must be looked up with the
            ' Original version. If the DataSet has no relation named "OBRACUN1_OBRACUN8",
            ' GetParentRow throws an ArgumentException.
            Dim drParent as DataRow=e.Row.GetParentRow("OBRACUN1_OBRACUN8", DataRowVersion.Original)
            ' Only an Unchanged parent is touched. Added or Modified parents already count as
            ' changed, and Nothing means the deleted row had no parent.
            If (Not (drParent) Is nothing) AndAlso drParent.RowState=DataRowState.Unchanged Then
                ' Assigning the first column to itself moves the parent's RowState from Unchanged
                ' to Modified without changing any data, so the parent appears in GetChanges
                ' together with its deleted child.
                drParent(0) = drParent(0)
                End If
            RaiseEvent OBRACUN8RowDeleted(Me, New OBRACUN8RowChangeEvent(CType(e.Row,OBRACUN8Row), e.Action))
        End Sub

        ''' <summary>
        ''' Runs before the row is marked Deleted, so handlers can still read the row's current
        ''' values.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent OBRACUN8RowDeleting(Me, New OBRACUN8RowChangeEvent(CType(e.Row,OBRACUN8Row), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove works like Delete followed by AcceptChanges. The row becomes Detached and
        ''' leaves no Deleted entry for GetChanges, unlike calling Delete on the row.
        ''' </summary>
        Public Sub RemoveOBRACUN8Row(row As OBRACUN8Row)
            Rows.Remove(row)
        End Sub

    End Class

#End Region

#Region " OBRACUN7 DataTable "
    <Serializable()> _
    Partial Public Class OBRACUN7DataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Filled by name in InitVars. After Clone or deserialization they point at the wrong
        ''' columns, or none, until InitVars runs again.
        ''' </summary>
        Public columnIDOBRACUN As DataColumn
        Public columnIDRADNIK As DataColumn
        Public columnIDPRETHODNE As DataColumn
        Public columnPRETHODNEBRUTO As DataColumn
        Public columnPRETHODNEDOPRINOSIIZ As DataColumn
        Public columnPRETHODNEPOREZI As DataColumn
        Public columnPRETHODNEPRIREZI As DataColumn
        Public columnPRETHODNEOO As DataColumn

        ''' <summary>
        ''' Gives the table its fixed name and builds its schema through InitClass. Callers outside
        ''' the assembly cannot create the table this way.
        ''' </summary>
        Friend Sub New()
            MyBase.New("OBRACUN7")
            InitClass()
        End Sub

        ''' <summary>
        ''' The base constructor restores the columns from the serialized data, so only InitVars is
        ''' needed to rebind the fields. Running InitClass here would add duplicate columns.
        ''' </summary>
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
            InitVars()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from another table without columns or rows. It only
        ''' overrides a setting where the source table differs from its own DataSet, so otherwise
        ''' the new table takes its DataSet's values. The source table must belong to a DataSet, or
        ''' table.DataSet is Nothing and the comparisons throw.
        ''' </summary>
        Friend Sub New(table As DataTable)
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
        ''' A shortcut to Rows.Count, so the table can be used like a collection together with the
        ''' indexer and GetEnumerator.
        ''' </summary>
        Public ReadOnly Property Count As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public ReadOnly Property IDOBRACUNColumn As DataColumn
            Get
                Return columnIDOBRACUN
            End Get
        End Property

        Public ReadOnly Property IDRADNIKColumn As DataColumn
            Get
                Return columnIDRADNIK
            End Get
        End Property

        Public ReadOnly Property IDPRETHODNEColumn As DataColumn
            Get
                Return columnIDPRETHODNE
            End Get
        End Property

        Public ReadOnly Property PRETHODNEBRUTOColumn As DataColumn
            Get
                Return columnPRETHODNEBRUTO
            End Get
        End Property

        Public ReadOnly Property PRETHODNEDOPRINOSIIZColumn As DataColumn
            Get
                Return columnPRETHODNEDOPRINOSIIZ
            End Get
        End Property

        Public ReadOnly Property PRETHODNEPOREZIColumn As DataColumn
            Get
                Return columnPRETHODNEPOREZI
            End Get
        End Property

        Public ReadOnly Property PRETHODNEPRIREZIColumn As DataColumn
            Get
                Return columnPRETHODNEPRIREZI
            End Get
        End Property

        Public ReadOnly Property PRETHODNEOOColumn As DataColumn
            Get
                Return columnPRETHODNEOO
            End Get
        End Property

        ''' <summary>
        ''' Looks rows up by position in Rows, not by key. An index below 0 or at or above Count
        ''' throws an IndexOutOfRangeException.
        ''' </summary>
        Public Default ReadOnly Property Item(index As Integer) As OBRACUN7Row
            Get
                Return CType(Me.Rows(index),OBRACUN7Row)
            End Get
        End Property

        Public Event OBRACUN7RowChanged As OBRACUN7RowChangeEventHandler

        Public Event OBRACUN7RowChanging As OBRACUN7RowChangeEventHandler

        Public Event OBRACUN7RowDeleted As OBRACUN7RowChangeEventHandler

        Public Event OBRACUN7RowDeleting As OBRACUN7RowChangeEventHandler

        ''' <summary>
        ''' The row must come from this table's NewRow and must not already be in Rows, or Rows.Add
        ''' throws.
        ''' </summary>
        Public Overloads Sub AddOBRACUN7Row(row As OBRACUN7Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Values are assigned by column name before the row is added, so key and constraint checks
        ''' happen only at Rows.Add. With non-nullable parameter types, none of the eight columns
        ''' can be left DBNull this way. For example, AddOBRACUN7Row("1", 5, 2, 1000D, 200D, 80D,
        ''' 10D, 0D) returns the new row already in the Added state.
        ''' </summary>
        Public Overloads Function AddOBRACUN7Row(iDOBRACUN As String, iDRADNIK As Integer, iDPRETHODNE As Integer, pRETHODNEBRUTO As Decimal, pRETHODNEDOPRINOSIIZ As Decimal, pRETHODNEPOREZI As Decimal, pRETHODNEPRIREZI As Decimal, pRETHODNEOO As Decimal) As OBRACUN7Row
            Dim rowOBRACUN7Row As OBRACUN7Row = CType(Me.NewRow,OBRACUN7Row)
            rowOBRACUN7Row("IDOBRACUN") = iDOBRACUN
            rowOBRACUN7Row("IDRADNIK") = iDRADNIK
            rowOBRACUN7Row("IDPRETHODNE") = iDPRETHODNE
            rowOBRACUN7Row("PRETHODNEBRUTO") = pRETHODNEBRUTO
            rowOBRACUN7Row("PRETHODNEDOPRINOSIIZ") = pRETHODNEDOPRINOSIIZ
            rowOBRACUN7Row("PRETHODNEPOREZI") = pRETHODNEPOREZI
            rowOBRACUN7Row("PRETHODNEPRIREZI") = pRETHODNEPRIREZI
            rowOBRACUN7Row("PRETHODNEOO") = pRETHODNEOO
            Me.Rows.Add(rowOBRACUN7Row)
            Return rowOBRACUN7Row
        End Function

        ''' <summary>
        ''' Rows.Find matches the values against the table's primary key columns in key order. It
        ''' returns Nothing when no row matches and throws a MissingPrimaryKeyException if the table
        ''' has no primary key.
        ''' </summary>
        Public Function FindByIDOBRACUNIDRADNIKIDPRETHODNE(iDOBRACUN As String, iDRADNIK As Integer, iDPRETHODNE As Integer) As OBRACUN7Row
            Return CType(Me.Rows.Find( New Object () {iDOBRACUN, iDRADNIK, iDPRETHODNE}),OBRACUN7Row)
        End Function

        ''' <summary>
        ''' For Each over the table yields the rows of Rows in order, typed as Object, so callers
        ''' cast each one to OBRACUN7Row.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        ''' <summary>
        ''' The base Clone copies the schema without data into a new instance of the same type.
        ''' InitVars then points the clone's fields at the clone's own columns instead of stale
        ''' ones.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As OBRACUN7DataTable = CType(MyBase.Clone(),OBRACUN7DataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The string indexer on Columns returns Nothing for a name it cannot find, so a missing
        ''' column leaves its field Nothing instead of raising an error here.
        ''' </summary>
        Friend Sub InitVars()
            columnIDOBRACUN = MyBase.Columns("IDOBRACUN")
            columnIDRADNIK = MyBase.Columns("IDRADNIK")
            columnIDPRETHODNE = MyBase.Columns("IDPRETHODNE")
            columnPRETHODNEBRUTO = MyBase.Columns("PRETHODNEBRUTO")
            columnPRETHODNEDOPRINOSIIZ = MyBase.Columns("PRETHODNEDOPRINOSIIZ")
            columnPRETHODNEPOREZI = MyBase.Columns("PRETHODNEPOREZI")
            columnPRETHODNEPRIREZI = MyBase.Columns("PRETHODNEPRIREZI")
            columnPRETHODNEOO = MyBase.Columns("PRETHODNEOO")
        End Sub

    End Class

#End Region

End Class
