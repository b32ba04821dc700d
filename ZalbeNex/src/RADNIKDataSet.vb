' Defines two typed DataTables nested in a DataSet partial class. RADNIK4DataTable builds its
' schema in InitClass: eight columns, each with a caption, a null rule and string metadata in
' ExtendedProperties, and a composite primary key of IDRADNIK plus ZADOLAKSICEIDOLAKSICE. Its
' row-event overrides pass each base DataTable notification on as a typed event, and deleting a
' row also marks its parent row, reached through relation "RADNIK_RADNIK4", as modified.
' RADNIK3DataTable exposes its columns through properties and adds or finds rows by a two-part
' key. After deserialization or Clone, it calls InitVars to point its column fields at columns
' looked up by name.
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Collections
Imports System.ComponentModel
Partial Public Class RADNIKDataSet
    Inherits DataSet

    Partial Public Class RADNIK4DataTable
        Inherits DataTable

        ''' <summary>
        ''' Public fields are assigned in InitClass and hold the same DataColumn objects that sit in
        ''' Columns, so code reading them gets the live column and not a copy of its settings.
        ''' </summary>
        Public columnIDRADNIK As DataColumn

        Public columnZADOLAKSICEIDOLAKSICE As DataColumn

        Public columnZADOLAKSICEIDGRUPEOLAKSICA As DataColumn

        Public columnZADOLAKSICEMAXIMALNIIZNOSGRUPE As DataColumn

        Public columnZADOLAKSICENAZIVGRUPEOLAKSICA As DataColumn

        Public columnZADOLAKSICENAZIVOLAKSICE As DataColumn

        Public columnZADOLAKSICEIZNOSOLAKSICE As DataColumn

        Public columnPOZIVNABROJZADISKETU As DataColumn

        ''' <summary>
        ''' Creates each column, sets its rules and metadata, then adds it to Columns. Add order
        ''' fixes the ordinals, so IDRADNIK is ordinal 0 and POZIVNABROJZADISKETU is ordinal 7.
        ''' Running this twice on one table fails: Columns.Add throws DuplicateNameException, and
        ''' ExtendedProperties.Add throws on a repeated key.
        ''' </summary>
        Public Sub InitClass()
            Me.columnIDRADNIK = New DataColumn("IDRADNIK", GetType(System.Int32), "", MappingType.Element)
            Me.columnIDRADNIK.AllowDBNull = False
            Me.columnIDRADNIK.Caption = "Šifra radnika"
            ' AllowDBNull False combined with a DBNull default means a new row whose IDRADNIK is
            ' never assigned is rejected with NoNullAllowedException when it is added to Rows.
            Me.columnIDRADNIK.DefaultValue = Convert.DBNull
            ' ExtendedProperties is plain string metadata that DataTable does not act on.
            ' "ReadOnly" "true" here leaves DataColumn.ReadOnly False, so the column can still be
            ' written in code.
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
            ' Second half of the primary key; like IDRADNIK, it must be given a value before the
            ' row is added.
            Me.columnZADOLAKSICEIDOLAKSICE = New DataColumn("ZADOLAKSICEIDOLAKSICE", GetType(System.Int32), "", MappingType.Element)
            Me.columnZADOLAKSICEIDOLAKSICE.AllowDBNull = False
            Me.columnZADOLAKSICEIDOLAKSICE.Caption = "Šifra olakšice"
            Me.columnZADOLAKSICEIDOLAKSICE.DefaultValue = Convert.DBNull
            Me.columnZADOLAKSICEIDOLAKSICE.ExtendedProperties.Add("SuperType", "IDOLAKSICE")
            Me.columnZADOLAKSICEIDOLAKSICE.ExtendedProperties.Add("SubtypeGroup", "ZADOLAKSICE")
            Me.columnZADOLAKSICEIDOLAKSICE.ExtendedProperties.Add("IsKey", "true")
            Me.columnZADOLAKSICEIDOLAKSICE.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnZADOLAKSICEIDOLAKSICE.ExtendedProperties.Add("VallevanType", "int")
            Me.columnZADOLAKSICEIDOLAKSICE.ExtendedProperties.Add("Description", "Šifra olakšice")
            Me.columnZADOLAKSICEIDOLAKSICE.ExtendedProperties.Add("Length", "5")
            Me.columnZADOLAKSICEIDOLAKSICE.ExtendedProperties.Add("Decimals", "0")
            Me.columnZADOLAKSICEIDOLAKSICE.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnZADOLAKSICEIDOLAKSICE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZADOLAKSICEIDOLAKSICE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZADOLAKSICEIDOLAKSICE.ExtendedProperties.Add("Vallevan.InternalName", "ZADOLAKSICEIDOLAKSICE")
            Me.Columns.Add(Me.columnZADOLAKSICEIDOLAKSICE)
            ' Nullable, non-key column that shares SubtypeGroup "ZADOLAKSICE" with the other group
            ' columns; its "SuperType" entry repeats the name without the group prefix.
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA = New DataColumn("ZADOLAKSICEIDGRUPEOLAKSICA", GetType(System.Int32), "", MappingType.Element)
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA.AllowDBNull = True
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA.Caption = "Šifra grupe olakšica"
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA.DefaultValue = Convert.DBNull
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA.ExtendedProperties.Add("SuperType", "IDGRUPEOLAKSICA")
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA.ExtendedProperties.Add("SubtypeGroup", "ZADOLAKSICE")
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA.ExtendedProperties.Add("IsKey", "false")
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA.ExtendedProperties.Add("Description", "Šifra grupe olakšica")
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA.ExtendedProperties.Add("Length", "5")
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA.ExtendedProperties.Add("Decimals", "0")
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZADOLAKSICEIDGRUPEOLAKSICA.ExtendedProperties.Add("Vallevan.InternalName", "ZADOLAKSICEIDGRUPEOLAKSICA")
            Me.Columns.Add(Me.columnZADOLAKSICEIDGRUPEOLAKSICA)
            ' The stored type is System.Decimal, whatever the "VallevanType" string says; only the
            ' DataColumn type decides what values the column accepts.
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE = New DataColumn("ZADOLAKSICEMAXIMALNIIZNOSGRUPE", GetType(System.Decimal), "", MappingType.Element)
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE.AllowDBNull = True
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE.Caption = "Maks. iznos olakšica u grupi"
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE.DefaultValue = Convert.DBNull
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("SuperType", "MAXIMALNIIZNOSGRUPE")
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("SubtypeGroup", "ZADOLAKSICE")
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("IsKey", "false")
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("VallevanType", "int")
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("Description", "Maks. iznos olakšica u grupi")
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("Length", "12")
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("Decimals", "2")
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("Vallevan.InternalName", "ZADOLAKSICEMAXIMALNIIZNOSGRUPE")
            Me.Columns.Add(Me.columnZADOLAKSICEMAXIMALNIIZNOSGRUPE)
            ' MaxLength is enforced by DataColumn for string columns, so assigning a value longer
            ' than 100 characters throws ArgumentException.
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA = New DataColumn("ZADOLAKSICENAZIVGRUPEOLAKSICA", GetType(System.String), "", MappingType.Element)
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA.AllowDBNull = True
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA.Caption = "Naziv grupe olakšice"
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA.MaxLength = 100
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA.DefaultValue = Convert.DBNull
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA.ExtendedProperties.Add("SuperType", "NAZIVGRUPEOLAKSICA")
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA.ExtendedProperties.Add("SubtypeGroup", "ZADOLAKSICE")
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA.ExtendedProperties.Add("IsKey", "false")
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA.ExtendedProperties.Add("Description", "Naziv grupe olakšice")
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA.ExtendedProperties.Add("Length", "100")
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA.ExtendedProperties.Add("Decimals", "0")
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA.ExtendedProperties.Add("Vallevan.InternalName", "ZADOLAKSICENAZIVGRUPEOLAKSICA")
            Me.Columns.Add(Me.columnZADOLAKSICENAZIVGRUPEOLAKSICA)
            Me.columnZADOLAKSICENAZIVOLAKSICE = New DataColumn("ZADOLAKSICENAZIVOLAKSICE", GetType(System.String), "", MappingType.Element)
            Me.columnZADOLAKSICENAZIVOLAKSICE.AllowDBNull = True
            Me.columnZADOLAKSICENAZIVOLAKSICE.Caption = "Naziv olakšice"
            Me.columnZADOLAKSICENAZIVOLAKSICE.MaxLength = 100
            Me.columnZADOLAKSICENAZIVOLAKSICE.DefaultValue = Convert.DBNull
            Me.columnZADOLAKSICENAZIVOLAKSICE.ExtendedProperties.Add("SuperType", "NAZIVOLAKSICE")
            Me.columnZADOLAKSICENAZIVOLAKSICE.ExtendedProperties.Add("SubtypeGroup", "ZADOLAKSICE")
            Me.columnZADOLAKSICENAZIVOLAKSICE.ExtendedProperties.Add("IsKey", "false")
            Me.columnZADOLAKSICENAZIVOLAKSICE.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnZADOLAKSICENAZIVOLAKSICE.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnZADOLAKSICENAZIVOLAKSICE.ExtendedProperties.Add("Description", "Naziv olakšice")
            Me.columnZADOLAKSICENAZIVOLAKSICE.ExtendedProperties.Add("Length", "100")
            Me.columnZADOLAKSICENAZIVOLAKSICE.ExtendedProperties.Add("Decimals", "0")
            Me.columnZADOLAKSICENAZIVOLAKSICE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnZADOLAKSICENAZIVOLAKSICE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZADOLAKSICENAZIVOLAKSICE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZADOLAKSICENAZIVOLAKSICE.ExtendedProperties.Add("Vallevan.InternalName", "ZADOLAKSICENAZIVOLAKSICE")
            Me.Columns.Add(Me.columnZADOLAKSICENAZIVOLAKSICE)
            Me.columnZADOLAKSICEIZNOSOLAKSICE = New DataColumn("ZADOLAKSICEIZNOSOLAKSICE", GetType(System.Decimal), "", MappingType.Element)
            Me.columnZADOLAKSICEIZNOSOLAKSICE.AllowDBNull = True
            Me.columnZADOLAKSICEIZNOSOLAKSICE.Caption = "Iznos olakšice"
            Me.columnZADOLAKSICEIZNOSOLAKSICE.DefaultValue = Convert.DBNull
            Me.columnZADOLAKSICEIZNOSOLAKSICE.ExtendedProperties.Add("SuperType", "IZNOSOLAKSICE")
            Me.columnZADOLAKSICEIZNOSOLAKSICE.ExtendedProperties.Add("SubtypeGroup", "ZADOLAKSICE")
            Me.columnZADOLAKSICEIZNOSOLAKSICE.ExtendedProperties.Add("IsKey", "false")
            Me.columnZADOLAKSICEIZNOSOLAKSICE.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnZADOLAKSICEIZNOSOLAKSICE.ExtendedProperties.Add("VallevanType", "int")
            Me.columnZADOLAKSICEIZNOSOLAKSICE.ExtendedProperties.Add("Description", "Iznos olakšice")
            Me.columnZADOLAKSICEIZNOSOLAKSICE.ExtendedProperties.Add("Length", "12")
            Me.columnZADOLAKSICEIZNOSOLAKSICE.ExtendedProperties.Add("Decimals", "2")
            Me.columnZADOLAKSICEIZNOSOLAKSICE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnZADOLAKSICEIZNOSOLAKSICE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZADOLAKSICEIZNOSOLAKSICE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZADOLAKSICEIZNOSOLAKSICE.ExtendedProperties.Add("Vallevan.InternalName", "ZADOLAKSICEIZNOSOLAKSICE")
            Me.Columns.Add(Me.columnZADOLAKSICEIZNOSOLAKSICE)
            ' Unlike the other non-key columns, this one has no SuperType or SubtypeGroup metadata
            ' and is marked "ReadOnly" "false". Strings longer than 10 characters are rejected.
            Me.columnPOZIVNABROJZADISKETU = New DataColumn("POZIVNABROJZADISKETU", GetType(System.String), "", MappingType.Element)
            Me.columnPOZIVNABROJZADISKETU.AllowDBNull = True
            Me.columnPOZIVNABROJZADISKETU.Caption = "POZIVNABROJZADISKETU"
            Me.columnPOZIVNABROJZADISKETU.MaxLength = 10
            Me.columnPOZIVNABROJZADISKETU.DefaultValue = Convert.DBNull
            Me.columnPOZIVNABROJZADISKETU.ExtendedProperties.Add("IsKey", "false")
            Me.columnPOZIVNABROJZADISKETU.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnPOZIVNABROJZADISKETU.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnPOZIVNABROJZADISKETU.ExtendedProperties.Add("Description", "POZIVNABROJZADISKETU")
            Me.columnPOZIVNABROJZADISKETU.ExtendedProperties.Add("Length", "10")
            Me.columnPOZIVNABROJZADISKETU.ExtendedProperties.Add("Decimals", "0")
            Me.columnPOZIVNABROJZADISKETU.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPOZIVNABROJZADISKETU.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPOZIVNABROJZADISKETU.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPOZIVNABROJZADISKETU.ExtendedProperties.Add("Vallevan.InternalName", "POZIVNABROJZADISKETU")
            Me.Columns.Add(Me.columnPOZIVNABROJZADISKETU)
            ' The composite key adds a unique constraint, so adding a second row with the same
            ' pair, for example (5, 3) twice, throws ConstraintException. Rows.Find on this table
            ' must then be given both values, IDRADNIK first.
            Me.PrimaryKey = New DataColumn() {Me.columnIDRADNIK, Me.columnZADOLAKSICEIDOLAKSICE}
            ' Table-level metadata; the "RADNIK" parent level matches the parent side of relation
            ' "RADNIK_RADNIK4" used in OnRowDeleted.
            Me.ExtendedProperties.Add("ParentLvl", "RADNIK")
            Me.ExtendedProperties.Add("LevelName", "RADNIKLevel4")
            Me.ExtendedProperties.Add("Description", "RADNIK4")
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub

        ''' <summary>
        ''' NewRow goes through the NewRowFromBuilder override, so the cast always succeeds. The
        ''' returned row stays detached until it is added to Rows.
        ''' </summary>
        Public Function NewRADNIK4Row() As RADNIK4Row
            Dim r As RADNIK4Row = CType(Me.NewRow, RADNIK4Row)
            Return r
        End Function

        ''' <summary>
        ''' Every row this table creates, whether through NewRow, Rows.Add with values, or loading,
        ''' is built here as a RADNIK4Row, which is what lets the typed casts in the event overrides
        ''' succeed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New RADNIK4Row(builder)
        End Function

        ''' <summary>
        ''' DataTable uses this type when it builds row arrays, so arrays returned for this table
        ''' hold RADNIK4Row elements.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(RADNIK4Row)
        End Function

        ''' <summary>
        ''' The base call comes first so handlers on the plain RowChanged event run before the typed
        ''' one. The Nothing test on the hidden event field only avoids building event args when no
        ''' handler is attached.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RADNIK4RowChangedEvent) Is Nothing) Then
                RaiseEvent RADNIK4RowChanged(Me, New RADNIK4RowChangeEvent(CType(e.Row, RADNIK4Row), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before the change is committed; exceptions from handlers of the base and typed
        ''' events propagate out of the edit that triggered them.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RADNIK4RowChangingEvent) Is Nothing) Then
                RaiseEvent RADNIK4RowChanging(Me, New RADNIK4RowChangeEvent(CType(e.Row, RADNIK4Row), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' The deleted row has no Current version, so its parent is looked up through its Original
        ''' values. Assigning the parent's first column to itself moves an Unchanged parent to
        ''' Modified. A change-driven save, such as one using GetChanges, then sends the parent
        ''' along with the deleted child. A parent already Added or Modified, or no parent at all,
        ''' is left alone.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            Dim Row As DataRow
            Row = e.Row.GetParentRow("RADNIK_RADNIK4", DataRowVersion.Original)
            If Not (Row Is Nothing) AndAlso (Row.RowState = DataRowState.Unchanged) Then
                Row(0) = Row(0)
            End If
            If (Not (Me.RADNIK4RowDeletedEvent) Is Nothing) Then
                RaiseEvent RADNIK4RowDeleted(Me, New RADNIK4RowChangeEvent(CType(e.Row, RADNIK4Row), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Runs while the row is still undeleted, so handlers can read its current values before it
        ''' becomes Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RADNIK4RowDeletingEvent) Is Nothing) Then
                RaiseEvent RADNIK4RowDeleting(Me, New RADNIK4RowChangeEvent(CType(e.Row, RADNIK4Row), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove deletes the row and then accepts the change. The row leaves the table
        ''' without staying in the Deleted state, so GetChanges will not report it for a later save.
        ''' </summary>
        Public Sub RemoveRADNIK4Row(ByVal row As RADNIK4Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    <System.Serializable()> _
    Partial Public Class RADNIK3DataTable
        Inherits DataTable
        Implements IEnumerable

        ''' <summary>
        ''' Column fields are filled by InitVars from the names in Columns, so each field is Nothing
        ''' if its column is absent.
        ''' </summary>
        Public columnIDRADNIK As DataColumn

        Public columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK As DataColumn

        Public columnNAZIVOSOBNIODBITAK As DataColumn

        Public columnFAKTOROSOBNOGODBITKA As DataColumn

        ''' <summary>
        ''' Names the table "RADNIK3" and builds its columns immediately through InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("RADNIK3")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Deserialization constructor: the base rebuilds the columns from the serialized schema,
        ''' so only InitVars runs to rebind the fields. Building the columns again here would
        ''' duplicate them.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Copies case sensitivity, locale and namespace only where the source differs from its own
        ''' DataSet, so the source table must belong to a DataSet. Locales are compared by culture
        ''' name. No columns or rows are copied and no column fields are set.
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
        ''' Same value as Rows.Count, including rows in the Deleted state.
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

        Public ReadOnly Property OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAKColumn() As DataColumn
            Get
                Return Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK
            End Get
        End Property

        Public ReadOnly Property NAZIVOSOBNIODBITAKColumn() As DataColumn
            Get
                Return Me.columnNAZIVOSOBNIODBITAK
            End Get
        End Property

        Public ReadOnly Property FAKTOROSOBNOGODBITKAColumn() As DataColumn
            Get
                Return Me.columnFAKTOROSOBNOGODBITKA
            End Get
        End Property

        ''' <summary>
        ''' Index-based access with a typed cast; an index outside 0 to Count - 1 throws from the
        ''' Rows indexer.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As RADNIK3Row
            Get
                Return CType(Me.Rows(index), RADNIK3Row)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterparts of the DataTable row events, declared so handlers receive RADNIK3Row
        ''' arguments.
        ''' </summary>
        Public Event RADNIK3RowChanged As RADNIK3RowChangeEventHandler

        Public Event RADNIK3RowChanging As RADNIK3RowChangeEventHandler

        Public Event RADNIK3RowDeleted As RADNIK3RowChangeEventHandler

        Public Event RADNIK3RowDeleting As RADNIK3RowChangeEventHandler

        ''' <summary>
        ''' Rows.Add throws if the row already belongs to a table, or if it breaks a constraint such
        ''' as a duplicate key.
        ''' </summary>
        Public Sub AddRADNIK3Row(ByVal row As RADNIK3Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Sets only the two identifying columns; NAZIVOSOBNIODBITAK and FAKTOROSOBNOGODBITKA keep
        ''' their defaults. The row is added at once, so add-time checks run before it is returned.
        ''' </summary>
        Public Function AddRADNIK3Row(ByVal iDRADNIK As Integer, ByVal oSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK As Integer) As RADNIK3Row
            Dim rowRADNIK3Row As RADNIK3Row = CType(Me.NewRow, RADNIK3Row)
            rowRADNIK3Row("IDRADNIK") = iDRADNIK
            rowRADNIK3Row("OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK") = oSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK
            Me.Rows.Add(rowRADNIK3Row)
            Return rowRADNIK3Row
        End Function

        ''' <summary>
        ''' Rows.Find needs a primary key of exactly two columns matching this argument order. For
        ''' example, (5, 2) returns the row whose IDRADNIK is 5 and whose
        ''' OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK is 2, or Nothing if no such row exists.
        ''' </summary>
        Public Function FindByIDRADNIKOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK(ByVal iDRADNIK As Integer, ByVal oSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK As Integer) As RADNIK3Row
            Return CType(Me.Rows.Find(New Object() {iDRADNIK, oSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK}), RADNIK3Row)
        End Function

        ''' <summary>
        ''' Enumerates the underlying DataRow objects, so For Each over the table yields items that
        ''' must be cast to RADNIK3Row for typed access.
        ''' </summary>
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base clone copies the schema without rows. InitVars then repoints the clone's column
        ''' fields at its own columns, so its column properties do not return columns owned by this
        ''' table.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As RADNIK3DataTable = CType(MyBase.Clone, RADNIK3DataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Lookups are by column name through the Columns indexer, which returns Nothing for a
        ''' missing name instead of throwing. Renaming a column elsewhere leaves its field Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIDRADNIK = MyBase.Columns("IDRADNIK")
            Me.columnOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK = MyBase.Columns("OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK")
            Me.columnNAZIVOSOBNIODBITAK = MyBase.Columns("NAZIVOSOBNIODBITAK")
            Me.columnFAKTOROSOBNOGODBITKA = MyBase.Columns("FAKTOROSOBNOGODBITKA")
        End Sub

    End Class

End Class
