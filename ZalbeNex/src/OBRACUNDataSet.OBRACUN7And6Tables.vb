' Defines two typed tables of OBRACUNDataSet. OBRACUN7DataTable builds its own eight-column schema
' in InitClass, with a three-part primary key, and wraps row creation and the four row events.
' OBRACUN6DataTable keeps one public field per column (22 in all) and offers typed accessors, add
' and find helpers. Fresh OBRACUN6 tables build their columns through InitClass, while
' deserialized and cloned tables already have columns and only rebind the fields through InitVars.
' Deleting an OBRACUN7 row also marks its unchanged parent row in the "OBRACUN1_OBRACUN7" relation
' as modified, so the parent is seen as changed together with the delete.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization

Partial Public Class OBRACUNDataSet
    Inherits DataSet

    Partial Public Class OBRACUN7DataTable
        Inherits DataTable
        Implements IEnumerable

        ''' <summary>
        ''' Builds the OBRACUN7 schema from nothing, so it must run once on an empty table:
        ''' Columns.Add rejects a second column with the same name and ExtendedProperties.Add
        ''' rejects a repeated key. Every column pairs AllowDBNull False with DefaultValue DBNull,
        ''' so a fresh row has no usable values until each of the eight columns is assigned.
        ''' Rows.Add on a row with any of them left unset raises a NoNullAllowedException.
        ''' </summary>
        Public Sub InitClass()
            ' ExtendedProperties are plain string pairs that ADO.NET does not act on, so
            ' "ReadOnly" "true" does not stop edits and "Length" does not limit values; only the
            ' DataColumn properties such as MaxLength are enforced by the table.
            Me.columnIDOBRACUN = New DataColumn("IDOBRACUN", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnIDOBRACUN.AllowDBNull = False
            Me.columnIDOBRACUN.Caption = "Šifra obraeuna"
            ' MaxLength is the real limit here: assigning a 12-character string raises an
            ' ArgumentException. Keep it in step with the "Length" extended property below if
            ' either changes.
            Me.columnIDOBRACUN.MaxLength = 11
            Me.columnIDOBRACUN.DefaultValue = System.Convert.DBNull
            Me.columnIDOBRACUN.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDOBRACUN.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDOBRACUN.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Description", "Šifra obraeuna")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Length", "11")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDOBRACUN.ExtendedProperties.Add("AllowDBNulls", "false")
            ' IsInReader is set on IDOBRACUN and on none of the other seven columns.
            Me.columnIDOBRACUN.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Vallevan.InternalName", "IDOBRACUN")
            Me.Columns.Add(Me.columnIDOBRACUN)
            ' The DataTable enforces the Int32 range, not the "Length" 8 metadata, so any Int32
            ' value is accepted.
            Me.columnIDRADNIK = New DataColumn("IDRADNIK", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDRADNIK.AllowDBNull = False
            Me.columnIDRADNIK.Caption = "Šifra radnika"
            Me.columnIDRADNIK.DefaultValue = System.Convert.DBNull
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
            Me.Columns.Add(Me.columnIDRADNIK)
            ' Third part of the composite key. Unlike the first two key columns, its "ReadOnly"
            ' metadata is "false".
            Me.columnIDPRETHODNE = New DataColumn("IDPRETHODNE", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDPRETHODNE.AllowDBNull = False
            Me.columnIDPRETHODNE.Caption = "IDPRETHODNE"
            Me.columnIDPRETHODNE.DefaultValue = System.Convert.DBNull
            Me.columnIDPRETHODNE.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDPRETHODNE.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDPRETHODNE.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDPRETHODNE.ExtendedProperties.Add("Description", "IDPRETHODNE")
            Me.columnIDPRETHODNE.ExtendedProperties.Add("Length", "5")
            Me.columnIDPRETHODNE.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDPRETHODNE.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDPRETHODNE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDPRETHODNE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDPRETHODNE.ExtendedProperties.Add("Vallevan.InternalName", "IDPRETHODNE")
            Me.Columns.Add(Me.columnIDPRETHODNE)
            ' Values are stored as System.Decimal. The "Length" 12 and "Decimals" 2 pairs are
            ' metadata only, so 1234.567 is kept with all three fractional digits and is not
            ' rounded by the table.
            Me.columnPRETHODNEBRUTO = New DataColumn("PRETHODNEBRUTO", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnPRETHODNEBRUTO.AllowDBNull = False
            Me.columnPRETHODNEBRUTO.Caption = "PRETHODNEBRUTO"
            Me.columnPRETHODNEBRUTO.DefaultValue = System.Convert.DBNull
            Me.columnPRETHODNEBRUTO.ExtendedProperties.Add("IsKey", "false")
            Me.columnPRETHODNEBRUTO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnPRETHODNEBRUTO.ExtendedProperties.Add("VallevanType", "int")
            Me.columnPRETHODNEBRUTO.ExtendedProperties.Add("Description", "PRETHODNEBRUTO")
            Me.columnPRETHODNEBRUTO.ExtendedProperties.Add("Length", "12")
            Me.columnPRETHODNEBRUTO.ExtendedProperties.Add("Decimals", "2")
            ' The IsDomainAttribute and DomainType "VELIKIIZNOSI" pair appears on all five amount
            ' columns, PRETHODNEBRUTO through PRETHODNEOO.
            Me.columnPRETHODNEBRUTO.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnPRETHODNEBRUTO.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            Me.columnPRETHODNEBRUTO.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnPRETHODNEBRUTO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPRETHODNEBRUTO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPRETHODNEBRUTO.ExtendedProperties.Add("Vallevan.InternalName", "PRETHODNEBRUTO")
            Me.Columns.Add(Me.columnPRETHODNEBRUTO)
            ' Same settings as PRETHODNEBRUTO except the name, caption and descriptive metadata,
            ' so a change to one amount column usually has to be repeated on the other four.
            Me.columnPRETHODNEDOPRINOSIIZ = New DataColumn("PRETHODNEDOPRINOSIIZ", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnPRETHODNEDOPRINOSIIZ.AllowDBNull = False
            Me.columnPRETHODNEDOPRINOSIIZ.Caption = "PRETHODNEDOPRINOSIIZ"
            Me.columnPRETHODNEDOPRINOSIIZ.DefaultValue = System.Convert.DBNull
            Me.columnPRETHODNEDOPRINOSIIZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnPRETHODNEDOPRINOSIIZ.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnPRETHODNEDOPRINOSIIZ.ExtendedProperties.Add("VallevanType", "int")
            Me.columnPRETHODNEDOPRINOSIIZ.ExtendedProperties.Add("Description", "PRETHODNEDOPRINOSIIZ")
            Me.columnPRETHODNEDOPRINOSIIZ.ExtendedProperties.Add("Length", "12")
            Me.columnPRETHODNEDOPRINOSIIZ.ExtendedProperties.Add("Decimals", "2")
            Me.columnPRETHODNEDOPRINOSIIZ.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnPRETHODNEDOPRINOSIIZ.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            Me.columnPRETHODNEDOPRINOSIIZ.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnPRETHODNEDOPRINOSIIZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPRETHODNEDOPRINOSIIZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPRETHODNEDOPRINOSIIZ.ExtendedProperties.Add("Vallevan.InternalName", "PRETHODNEDOPRINOSIIZ")
            Me.Columns.Add(Me.columnPRETHODNEDOPRINOSIIZ)
            ' Same layout as the other amount columns. It is non-null with no default, so it must
            ' be set before the row is added.
            Me.columnPRETHODNEPOREZI = New DataColumn("PRETHODNEPOREZI", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnPRETHODNEPOREZI.AllowDBNull = False
            Me.columnPRETHODNEPOREZI.Caption = "PRETHODNEPOREZI"
            Me.columnPRETHODNEPOREZI.DefaultValue = System.Convert.DBNull
            Me.columnPRETHODNEPOREZI.ExtendedProperties.Add("IsKey", "false")
            Me.columnPRETHODNEPOREZI.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnPRETHODNEPOREZI.ExtendedProperties.Add("VallevanType", "int")
            Me.columnPRETHODNEPOREZI.ExtendedProperties.Add("Description", "PRETHODNEPOREZI")
            Me.columnPRETHODNEPOREZI.ExtendedProperties.Add("Length", "12")
            Me.columnPRETHODNEPOREZI.ExtendedProperties.Add("Decimals", "2")
            Me.columnPRETHODNEPOREZI.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnPRETHODNEPOREZI.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            Me.columnPRETHODNEPOREZI.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnPRETHODNEPOREZI.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPRETHODNEPOREZI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPRETHODNEPOREZI.ExtendedProperties.Add("Vallevan.InternalName", "PRETHODNEPOREZI")
            Me.Columns.Add(Me.columnPRETHODNEPOREZI)
            ' Same layout as the other amount columns.
            Me.columnPRETHODNEPRIREZI = New DataColumn("PRETHODNEPRIREZI", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnPRETHODNEPRIREZI.AllowDBNull = False
            Me.columnPRETHODNEPRIREZI.Caption = "PRETHODNEPRIREZI"
            Me.columnPRETHODNEPRIREZI.DefaultValue = System.Convert.DBNull
            Me.columnPRETHODNEPRIREZI.ExtendedProperties.Add("IsKey", "false")
            Me.columnPRETHODNEPRIREZI.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnPRETHODNEPRIREZI.ExtendedProperties.Add("VallevanType", "int")
            Me.columnPRETHODNEPRIREZI.ExtendedProperties.Add("Description", "PRETHODNEPRIREZI")
            Me.columnPRETHODNEPRIREZI.ExtendedProperties.Add("Length", "12")
            Me.columnPRETHODNEPRIREZI.ExtendedProperties.Add("Decimals", "2")
            Me.columnPRETHODNEPRIREZI.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnPRETHODNEPRIREZI.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            Me.columnPRETHODNEPRIREZI.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnPRETHODNEPRIREZI.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPRETHODNEPRIREZI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPRETHODNEPRIREZI.ExtendedProperties.Add("Vallevan.InternalName", "PRETHODNEPRIREZI")
            Me.Columns.Add(Me.columnPRETHODNEPRIREZI)
            ' Last column added, so it sits at ordinal 7. Code that reads columns by position
            ' depends on this order.
            Me.columnPRETHODNEOO = New DataColumn("PRETHODNEOO", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnPRETHODNEOO.AllowDBNull = False
            Me.columnPRETHODNEOO.Caption = "PRETHODNEOO"
            Me.columnPRETHODNEOO.DefaultValue = System.Convert.DBNull
            Me.columnPRETHODNEOO.ExtendedProperties.Add("IsKey", "false")
            Me.columnPRETHODNEOO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnPRETHODNEOO.ExtendedProperties.Add("VallevanType", "int")
            Me.columnPRETHODNEOO.ExtendedProperties.Add("Description", "PRETHODNEOO")
            Me.columnPRETHODNEOO.ExtendedProperties.Add("Length", "12")
            Me.columnPRETHODNEOO.ExtendedProperties.Add("Decimals", "2")
            Me.columnPRETHODNEOO.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnPRETHODNEOO.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            Me.columnPRETHODNEOO.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnPRETHODNEOO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPRETHODNEOO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPRETHODNEOO.ExtendedProperties.Add("Vallevan.InternalName", "PRETHODNEOO")
            Me.Columns.Add(Me.columnPRETHODNEOO)

            ' Setting PrimaryKey adds a unique constraint over the three columns in this order.
            ' Rows ("X",5,1) and ("X",5,2) can coexist, but a second ("X",5,1) raises a
            ' ConstraintException. Rows.Find values must follow the same order.
            Me.PrimaryKey = New DataColumn() {columnIDOBRACUN, columnIDRADNIK, columnIDPRETHODNE}
            ' The "ParentLvl" value matches the first half of the relation name
            ' "OBRACUN1_OBRACUN7" that OnRowDeleted looks up.
            Me.ExtendedProperties.Add("ParentLvl", "OBRACUN1")
            Me.ExtendedProperties.Add("LevelName", "OBRACUNLevel7")
            Me.ExtendedProperties.Add("Description", "OBRACUN7")
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub

        ''' <summary>
        ''' NewRow produces its rows through NewRowFromBuilder, so the cast holds. The row is
        ''' detached until passed to Rows.Add.
        ''' </summary>
        Public Function NewOBRACUN7Row() As OBRACUN7Row
            Return CType(Me.NewRow, OBRACUN7Row)
        End Function

        ''' <summary>
        ''' DataTable calls this for every row it creates, including rows from Load, Merge and
        ''' ImportRow. That is what makes the casts to OBRACUN7Row in this class valid.
        ''' </summary>
        Protected Overloads Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New OBRACUN7Row(builder)
        End Function

        ''' <summary>
        ''' DataTable uses this type when it creates row arrays, for example for Select results.
        ''' </summary>
        Protected Overloads Overrides Function GetRowType() As System.Type
            Return GetType(OBRACUN7Row)
        End Function

        ''' <summary>
        ''' The base call raises the standard RowChanged event first, then the typed event is raised
        ''' with the same action.
        ''' </summary>
        Protected Overloads Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent OBRACUN7RowChanged(Me, New OBRACUN7RowChangeEvent(CType(e.Row, OBRACUN7Row), e.Action))
        End Sub

        ''' <summary>
        ''' Runs before the proposed change is committed. An exception from a handler of either
        ''' event reaches the code that made the edit.
        ''' </summary>
        Protected Overloads Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent OBRACUN7RowChanging(Me, New OBRACUN7RowChangeEvent(CType(e.Row, OBRACUN7Row), e.Action))
        End Sub

        ''' <summary>
        ''' Overrides the deletion hook to raise the typed event and to flag the parent row as
        ''' changed.
        ''' </summary>
        Protected Overloads Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            Dim parentRow As DataRow
            ' A deleted row has no Current version, and reading it would raise a
            ' DeletedRowInaccessibleException, so the parent is looked up through the Original
            ' values. GetParentRow raises an ArgumentException if the DataSet has no relation with
            ' this name, and returns Nothing when the row has no parent.
            parentRow = e.Row.GetParentRow("OBRACUN1_OBRACUN7", DataRowVersion.Original)
            ' Only an Unchanged parent is touched. An Added or Modified parent already counts as
            ' changed and is left as it is.
            If Not (parentRow Is Nothing) AndAlso parentRow.RowState = DataRowState.Unchanged Then
                ' Assigning a column its own value still moves an Unchanged row to Modified. The
                ' parent therefore appears in GetChanges and update passes together with the
                ' deleted child, even though no value differs.
                parentRow(0) = parentRow(0)
            End If
            RaiseEvent OBRACUN7RowDeleted(Me, New OBRACUN7RowChangeEvent(CType(e.Row, OBRACUN7Row), e.Action))
        End Sub

        ''' <summary>
        ''' The base handler runs first, then the typed event. At this point the row has not yet
        ''' been marked deleted.
        ''' </summary>
        Protected Overloads Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent OBRACUN7RowDeleting(Me, New OBRACUN7RowChangeEvent(CType(e.Row, OBRACUN7Row), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the table instead of leaving it in the Deleted state.
        ''' An adapter update afterwards will not send a delete for it, unlike DataRow.Delete.
        ''' </summary>
        Public Sub RemoveOBRACUN7Row(ByVal row As OBRACUN7Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    <Serializable()> _
    Partial Public Class OBRACUN6DataTable
        Inherits DataTable
        Implements IEnumerable

        ''' <summary>
        ''' The 22 public column fields are filled either by InitClass on fresh construction or by
        ''' InitVars after deserialization or Clone. Until one of these runs, they are Nothing.
        ''' </summary>
        Public columnIDOBRACUN As DataColumn

        Public columnIDRADNIK As DataColumn

        Public columnIDOLAKSICE As DataColumn

        Public columnNAZIVOLAKSICE As DataColumn

        Public columnIDGRUPEOLAKSICA As DataColumn

        Public columnNAZIVGRUPEOLAKSICA As DataColumn

        Public columnMAXIMALNIIZNOSGRUPE As DataColumn

        Public columnIZNOSOLAKSICE As DataColumn

        Public columnMOOLAKSICA As DataColumn

        Public columnPOOLAKSICA As DataColumn

        Public columnMZOLAKSICA As DataColumn

        Public columnVBDIOLAKSICA As DataColumn

        Public columnRZRNOLAKSICA As DataColumn

        Public columnPRIMATELJOLAKSICA1 As DataColumn

        Public columnPRIMATELJOLAKSICA2 As DataColumn

        Public columnPRIMATELJOLAKSICA3 As DataColumn

        Public columnSIFRAOPISAPLACANJAOLAKSICA As DataColumn

        Public columnOPISPLACANJAOLAKSICA As DataColumn

        Public columnOBRACUNATAOLAKSICA As DataColumn

        Public columnPZOLAKSICA As DataColumn

        Public columnIDTIPOLAKSICE As DataColumn

        Public columnNAZIVTIPOLAKSICE As DataColumn

        ''' <summary>
        ''' Names the table "OBRACUN6", the name the DataSet uses to find it, then builds the
        ''' columns.
        ''' </summary>
        Friend Sub New()
            MyBase.New("OBRACUN6")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The base constructor restores the columns from the serialized data, so InitClass must
        ''' not run here because it would add duplicates. InitVars only binds the fields to the
        ''' restored columns.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from an existing table. Columns are not copied and InitVars
        ''' is not called, so the column fields stay Nothing. table.DataSet must not be Nothing, or
        ''' the comparison below raises a NullReferenceException.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' CaseSensitive, Locale and Namespace are copied only when the source table overrides
            ' its DataSet's value. Otherwise the new table keeps inheriting from the DataSet it
            ' joins.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name, so "hr-HR" against "hr-HR" counts as equal
            ' even if the CultureInfo objects differ.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix, MinimumCapacity and DisplayExpression are copied regardless of the DataSet's
            ' values.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Same as Rows.Count, and it includes rows in the Deleted state. After two AddOBRACUN6Row
        ''' calls on an empty table it returns 2.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' This accessor and the ones below return the bound fields, so they return Nothing on a
        ''' table whose fields were never bound.
        ''' </summary>
        Public ReadOnly Property IDOBRACUNColumn() As DataColumn
            Get
                Return Me.columnIDOBRACUN
            End Get
        End Property

        Public ReadOnly Property IDRADNIKColumn() As DataColumn
            Get
                Return Me.columnIDRADNIK
            End Get
        End Property

        Public ReadOnly Property IDOLAKSICEColumn() As DataColumn
            Get
                Return Me.columnIDOLAKSICE
            End Get
        End Property

        Public ReadOnly Property NAZIVOLAKSICEColumn() As DataColumn
            Get
                Return Me.columnNAZIVOLAKSICE
            End Get
        End Property

        Public ReadOnly Property IDGRUPEOLAKSICAColumn() As DataColumn
            Get
                Return Me.columnIDGRUPEOLAKSICA
            End Get
        End Property

        Public ReadOnly Property NAZIVGRUPEOLAKSICAColumn() As DataColumn
            Get
                Return Me.columnNAZIVGRUPEOLAKSICA
            End Get
        End Property

        Public ReadOnly Property MAXIMALNIIZNOSGRUPEColumn() As DataColumn
            Get
                Return Me.columnMAXIMALNIIZNOSGRUPE
            End Get
        End Property

        Public ReadOnly Property IZNOSOLAKSICEColumn() As DataColumn
            Get
                Return Me.columnIZNOSOLAKSICE
            End Get
        End Property

        Public ReadOnly Property MOOLAKSICAColumn() As DataColumn
            Get
                Return Me.columnMOOLAKSICA
            End Get
        End Property

        Public ReadOnly Property POOLAKSICAColumn() As DataColumn
            Get
                Return Me.columnPOOLAKSICA
            End Get
        End Property

        Public ReadOnly Property MZOLAKSICAColumn() As DataColumn
            Get
                Return Me.columnMZOLAKSICA
            End Get
        End Property

        Public ReadOnly Property VBDIOLAKSICAColumn() As DataColumn
            Get
                Return Me.columnVBDIOLAKSICA
            End Get
        End Property

        Public ReadOnly Property RZRNOLAKSICAColumn() As DataColumn
            Get
                Return Me.columnRZRNOLAKSICA
            End Get
        End Property

        Public ReadOnly Property PRIMATELJOLAKSICA1Column() As DataColumn
            Get
                Return Me.columnPRIMATELJOLAKSICA1
            End Get
        End Property

        Public ReadOnly Property PRIMATELJOLAKSICA2Column() As DataColumn
            Get
                Return Me.columnPRIMATELJOLAKSICA2
            End Get
        End Property

        Public ReadOnly Property PRIMATELJOLAKSICA3Column() As DataColumn
            Get
                Return Me.columnPRIMATELJOLAKSICA3
            End Get
        End Property

        Public ReadOnly Property SIFRAOPISAPLACANJAOLAKSICAColumn() As DataColumn
            Get
                Return Me.columnSIFRAOPISAPLACANJAOLAKSICA
            End Get
        End Property

        Public ReadOnly Property OPISPLACANJAOLAKSICAColumn() As DataColumn
            Get
                Return Me.columnOPISPLACANJAOLAKSICA
            End Get
        End Property

        Public ReadOnly Property OBRACUNATAOLAKSICAColumn() As DataColumn
            Get
                Return Me.columnOBRACUNATAOLAKSICA
            End Get
        End Property

        Public ReadOnly Property PZOLAKSICAColumn() As DataColumn
            Get
                Return Me.columnPZOLAKSICA
            End Get
        End Property

        Public ReadOnly Property IDTIPOLAKSICEColumn() As DataColumn
            Get
                Return Me.columnIDTIPOLAKSICE
            End Get
        End Property

        Public ReadOnly Property NAZIVTIPOLAKSICEColumn() As DataColumn
            Get
                Return Me.columnNAZIVTIPOLAKSICE
            End Get
        End Property

        ''' <summary>
        ''' A bad index raises an IndexOutOfRangeException from Rows, and a row that is not an
        ''' OBRACUN6Row raises an InvalidCastException from the cast.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As OBRACUN6Row
            Get
                Return CType(Me.Rows(index), OBRACUN6Row)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterparts of the DataTable row events, with handlers of
        ''' OBRACUN6RowChangeEventHandler shape.
        ''' </summary>
        Public Event OBRACUN6RowChanged As OBRACUN6RowChangeEventHandler

        Public Event OBRACUN6RowChanging As OBRACUN6RowChangeEventHandler

        Public Event OBRACUN6RowDeleted As OBRACUN6RowChangeEventHandler

        Public Event OBRACUN6RowDeleting As OBRACUN6RowChangeEventHandler

        ''' <summary>
        ''' The row must come from this table's NewRow and still be detached. A row already in a
        ''' table raises an ArgumentException.
        ''' </summary>
        Public Overloads Sub AddOBRACUN6Row(ByVal row As OBRACUN6Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Sets only the three lookup columns used by the find method plus OBRACUNATAOLAKSICA, and
        ''' leaves the other 18 columns at their defaults. If any of those disallow null without a
        ''' default, Rows.Add raises an exception and the row is not added.
        ''' </summary>
        Public Overloads Function AddOBRACUN6Row(ByVal iDOBRACUN As String, ByVal iDRADNIK As Integer, ByVal iDOLAKSICE As Integer, ByVal oBRACUNATAOLAKSICA As Decimal) As OBRACUN6Row
            Dim rowOBRACUN6Row As OBRACUN6Row = CType(Me.NewRow, OBRACUN6Row)
            rowOBRACUN6Row("IDOBRACUN") = iDOBRACUN
            rowOBRACUN6Row("IDRADNIK") = iDRADNIK
            rowOBRACUN6Row("IDOLAKSICE") = iDOLAKSICE
            rowOBRACUN6Row("OBRACUNATAOLAKSICA") = oBRACUNATAOLAKSICA
            Me.Rows.Add(rowOBRACUN6Row)
            Return rowOBRACUN6Row
        End Function

        ''' <summary>
        ''' Rows.Find matches the values against the table's PrimaryKey columns in order, so they
        ''' must be IDOBRACUN, IDRADNIK, IDOLAKSICE. It raises a MissingPrimaryKeyException if no
        ''' key is set. With no match it returns Nothing, and the cast passes Nothing through.
        ''' </summary>
        Public Function FindByIDOBRACUNIDRADNIKIDOLAKSICE(ByVal iDOBRACUN As String, ByVal iDRADNIK As Integer, ByVal iDOLAKSICE As Integer) As OBRACUN6Row
            Return CType(Me.Rows.Find(New Object() {iDOBRACUN, iDRADNIK, iDOLAKSICE}), OBRACUN6Row)
        End Function

        ''' <summary>
        ''' Yields untyped DataRow objects, including deleted ones. A For Each loop declared As
        ''' OBRACUN6Row casts each item.
        ''' </summary>
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone copies the schema without rows. The copy's fields would otherwise be
        ''' unbound, so InitVars points them at the copy's own columns.
        ''' </summary>
        Public Overloads Overrides Function Clone() As DataTable
            Dim cln As OBRACUN6DataTable = CType(MyBase.Clone, OBRACUN6DataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Each lookup is by column name, and the string indexer returns Nothing for an unknown
        ''' name. If a column is renamed in the schema, the matching string here must change too, or
        ''' its field silently stays Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIDOBRACUN = MyBase.Columns("IDOBRACUN")
            Me.columnIDRADNIK = MyBase.Columns("IDRADNIK")
            Me.columnIDOLAKSICE = MyBase.Columns("IDOLAKSICE")
            Me.columnNAZIVOLAKSICE = MyBase.Columns("NAZIVOLAKSICE")
            Me.columnIDGRUPEOLAKSICA = MyBase.Columns("IDGRUPEOLAKSICA")
            Me.columnNAZIVGRUPEOLAKSICA = MyBase.Columns("NAZIVGRUPEOLAKSICA")
            Me.columnMAXIMALNIIZNOSGRUPE = MyBase.Columns("MAXIMALNIIZNOSGRUPE")
            Me.columnIZNOSOLAKSICE = MyBase.Columns("IZNOSOLAKSICE")
            Me.columnMOOLAKSICA = MyBase.Columns("MOOLAKSICA")
            Me.columnPOOLAKSICA = MyBase.Columns("POOLAKSICA")
            Me.columnMZOLAKSICA = MyBase.Columns("MZOLAKSICA")
            Me.columnVBDIOLAKSICA = MyBase.Columns("VBDIOLAKSICA")
            Me.columnRZRNOLAKSICA = MyBase.Columns("RZRNOLAKSICA")
            Me.columnPRIMATELJOLAKSICA1 = MyBase.Columns("PRIMATELJOLAKSICA1")
            Me.columnPRIMATELJOLAKSICA2 = MyBase.Columns("PRIMATELJOLAKSICA2")
            Me.columnPRIMATELJOLAKSICA3 = MyBase.Columns("PRIMATELJOLAKSICA3")
            Me.columnSIFRAOPISAPLACANJAOLAKSICA = MyBase.Columns("SIFRAOPISAPLACANJAOLAKSICA")
            Me.columnOPISPLACANJAOLAKSICA = MyBase.Columns("OPISPLACANJAOLAKSICA")
            Me.columnOBRACUNATAOLAKSICA = MyBase.Columns("OBRACUNATAOLAKSICA")
            Me.columnPZOLAKSICA = MyBase.Columns("PZOLAKSICA")
            Me.columnIDTIPOLAKSICE = MyBase.Columns("IDTIPOLAKSICE")
            Me.columnNAZIVTIPOLAKSICE = MyBase.Columns("NAZIVTIPOLAKSICE")
        End Sub

    End Class
End Class
