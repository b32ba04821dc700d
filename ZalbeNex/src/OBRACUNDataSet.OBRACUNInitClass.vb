Option Strict Off
Option Explicit On

Imports System
Imports System.Data


Partial Public Class OBRACUNDataSet
    Inherits DataSet

    Partial Public Class OBRACUNDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Builds the whole schema, and must run exactly once per table instance. A second call
        ''' throws, since Columns.Add rejects a duplicate column name and ExtendedProperties.Add
        ''' rejects a duplicate key.
        ''' </summary>
        Public Sub InitClass()

            ' The constructor arguments give the name, the .NET type, an empty expression and
            ' Element mapping. The empty expression makes this a stored column rather than a
            ' computed one, so it accepts assigned values. Element mapping means WriteXml writes
            ' each row's value as a child element named IDOBRACUN. The column object is kept in
            ' columnIDOBRACUN, so code holding the table can reach it without looking it up by
            ' name.
            Me.columnIDOBRACUN = New DataColumn("IDOBRACUN", GetType(System.String), "", System.Data.MappingType.Element)
            ' The table checks this rule only for rows that belong to it. A detached row from
            ' NewOBRACUNRow can hold DBNull here until it reaches Rows.Add.
            Me.columnIDOBRACUN.AllowDBNull = False
            ' Caption is display text only. Lookups such as Columns("IDOBRACUN") go by ColumnName,
            ' so editing the Caption or Description strings renames nothing. The Caption and the
            ' "Description" entry below hold the same text, and nothing keeps them equal if one is
            ' edited.
            Me.columnIDOBRACUN.Caption = "Šifra obraeuna"
            ' MaxLength is checked when a value is assigned. A 12-character id throws
            ' ArgumentException instead of being truncated.
            Me.columnIDOBRACUN.MaxLength = 11
            ' A duplicate id throws ConstraintException when the row is added or changed while
            ' constraints are enabled. The primary key set at the end of InitClass imposes the
            ' same rule.
            Me.columnIDOBRACUN.Unique = True
            ' Every non-null column here defaults to DBNull, so a fresh row holds no usable
            ' values. Adding a row before IDOBRACUN and the other non-null columns are set fails
            ' with NoNullAllowedException.
            Me.columnIDOBRACUN.DefaultValue = DBNull.Value
            ' DataTable enforces none of these ExtendedProperties entries. "Length",
            ' "AllowDBNulls" and "IsKey" must be kept in step with MaxLength, AllowDBNull and
            ' PrimaryKey by hand.
            Me.columnIDOBRACUN.ExtendedProperties.Add("IsKey", "true")
            ' Every ExtendedProperties value in this method is a string, so "false" is text, not a
            ' Boolean, and a reader must compare or parse it. This entry does not touch
            ' DataColumn.ReadOnly, which stays at its default of False, so the column can still be
            ' written whatever the entry says. Keys are matched exactly as written, case included.
            Me.columnIDOBRACUN.ExtendedProperties.Add("ReadOnly", "false")
            ' Each column gets the same eleven keys in the same order, and only OSNOVNIOO and
            ' OBRACUNSKAOSNOVICA add two more. A new column that leaves a key out returns Nothing
            ' when that key is read, so readers of these entries rely on every column carrying the
            ' full set.
            Me.columnIDOBRACUN.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Description", "Šifra obraeuna")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Length", "11")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDOBRACUN.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDOBRACUN.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            ' "Vallevan.InternalName" repeats the ColumnName as a separate string. If ColumnName
            ' is changed, this entry keeps the old name, because nothing links the two.
            Me.columnIDOBRACUN.ExtendedProperties.Add("Vallevan.InternalName", "IDOBRACUN")
            ' Columns get their ordinals in the order they are added: IDOBRACUN is ordinal 0 and
            ' SVRHAOBRACUNA is ordinal 16. Reordering these blocks changes the result of any
            ' access by ordinal.
            Me.Columns.Add(Me.columnIDOBRACUN)

            ' This column follows the IDOBRACUN pattern but is not Unique, so any number of rows
            ' can share a value. With MaxLength 2, "AB" is accepted and "ABC" throws on
            ' assignment.
            Me.columnVRSTAOBRACUNA = New DataColumn("VRSTAOBRACUNA", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnVRSTAOBRACUNA.AllowDBNull = False
            Me.columnVRSTAOBRACUNA.Caption = "VRSTAOBRACUNA"
            Me.columnVRSTAOBRACUNA.MaxLength = 2
            Me.columnVRSTAOBRACUNA.DefaultValue = DBNull.Value
            ' Only IDOBRACUN carries "IsKey" = "true". Every other column, this one included, says
            ' "false", which matches the single-column PrimaryKey set at the end.
            Me.columnVRSTAOBRACUNA.ExtendedProperties.Add("IsKey", "false")
            Me.columnVRSTAOBRACUNA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnVRSTAOBRACUNA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnVRSTAOBRACUNA.ExtendedProperties.Add("Description", "VRSTAOBRACUNA")
            Me.columnVRSTAOBRACUNA.ExtendedProperties.Add("Length", "2")
            Me.columnVRSTAOBRACUNA.ExtendedProperties.Add("Decimals", "0")
            Me.columnVRSTAOBRACUNA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnVRSTAOBRACUNA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnVRSTAOBRACUNA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnVRSTAOBRACUNA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnVRSTAOBRACUNA.ExtendedProperties.Add("Vallevan.InternalName", "VRSTAOBRACUNA")
            Me.Columns.Add(Me.columnVRSTAOBRACUNA)

            ' Month and year are strings, so they compare and sort as text: "10" sorts before "9"
            ' unless months are zero-padded. MaxLength 2 admits at most two characters.
            Me.columnMJESECOBRACUNA = New DataColumn("MJESECOBRACUNA", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnMJESECOBRACUNA.AllowDBNull = False
            Me.columnMJESECOBRACUNA.Caption = "Mjesec obraeuna"
            ' MaxLength limits the number of characters, not the content. "AB" is accepted as
            ' readily as "12", because nothing here checks for digits or for the range 1 to 12.
            Me.columnMJESECOBRACUNA.MaxLength = 2
            Me.columnMJESECOBRACUNA.DefaultValue = DBNull.Value
            Me.columnMJESECOBRACUNA.ExtendedProperties.Add("IsKey", "false")
            Me.columnMJESECOBRACUNA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnMJESECOBRACUNA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnMJESECOBRACUNA.ExtendedProperties.Add("Description", "Mjesec obraeuna")
            Me.columnMJESECOBRACUNA.ExtendedProperties.Add("Length", "2")
            Me.columnMJESECOBRACUNA.ExtendedProperties.Add("Decimals", "0")
            Me.columnMJESECOBRACUNA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnMJESECOBRACUNA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnMJESECOBRACUNA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMJESECOBRACUNA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMJESECOBRACUNA.ExtendedProperties.Add("Vallevan.InternalName", "MJESECOBRACUNA")
            Me.Columns.Add(Me.columnMJESECOBRACUNA)

            Me.columnGODINAOBRACUNA = New DataColumn("GODINAOBRACUNA", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnGODINAOBRACUNA.AllowDBNull = False
            Me.columnGODINAOBRACUNA.Caption = "Godina obraeuna"
            ' Four characters fit and a fifth throws, for example "12345". As with the month, any
            ' four characters are accepted, since no check for digits is applied.
            Me.columnGODINAOBRACUNA.MaxLength = 4
            Me.columnGODINAOBRACUNA.DefaultValue = DBNull.Value
            Me.columnGODINAOBRACUNA.ExtendedProperties.Add("IsKey", "false")
            Me.columnGODINAOBRACUNA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnGODINAOBRACUNA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnGODINAOBRACUNA.ExtendedProperties.Add("Description", "Godina obraeuna")
            Me.columnGODINAOBRACUNA.ExtendedProperties.Add("Length", "4")
            Me.columnGODINAOBRACUNA.ExtendedProperties.Add("Decimals", "0")
            Me.columnGODINAOBRACUNA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnGODINAOBRACUNA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnGODINAOBRACUNA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnGODINAOBRACUNA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnGODINAOBRACUNA.ExtendedProperties.Add("Vallevan.InternalName", "GODINAOBRACUNA")
            Me.Columns.Add(Me.columnGODINAOBRACUNA)

            ' Payment month and year follow the same string rules as the calculation month and
            ' year. Nothing in this table ties them to those values or to DATUMISPLATE.
            Me.columnMJESECISPLATE = New DataColumn("MJESECISPLATE", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnMJESECISPLATE.AllowDBNull = False
            Me.columnMJESECISPLATE.Caption = "Mjesec isplate"
            Me.columnMJESECISPLATE.MaxLength = 2
            Me.columnMJESECISPLATE.DefaultValue = DBNull.Value
            Me.columnMJESECISPLATE.ExtendedProperties.Add("IsKey", "false")
            Me.columnMJESECISPLATE.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnMJESECISPLATE.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnMJESECISPLATE.ExtendedProperties.Add("Description", "Mjesec isplate")
            Me.columnMJESECISPLATE.ExtendedProperties.Add("Length", "2")
            Me.columnMJESECISPLATE.ExtendedProperties.Add("Decimals", "0")
            Me.columnMJESECISPLATE.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnMJESECISPLATE.ExtendedProperties.Add("IsInReader", "true")
            Me.columnMJESECISPLATE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMJESECISPLATE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMJESECISPLATE.ExtendedProperties.Add("Vallevan.InternalName", "MJESECISPLATE")
            ' This is ordinal 4. MJESECOBRACUNA, at ordinal 2, is the calculation month with the
            ' same width, so swapping these blocks would silently swap which value an ordinal read
            ' returns.
            Me.Columns.Add(Me.columnMJESECISPLATE)

            Me.columnGODINAISPLATE = New DataColumn("GODINAISPLATE", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnGODINAISPLATE.AllowDBNull = False
            Me.columnGODINAISPLATE.Caption = "Godina isplate"
            Me.columnGODINAISPLATE.MaxLength = 4
            Me.columnGODINAISPLATE.DefaultValue = DBNull.Value
            Me.columnGODINAISPLATE.ExtendedProperties.Add("IsKey", "false")
            Me.columnGODINAISPLATE.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnGODINAISPLATE.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnGODINAISPLATE.ExtendedProperties.Add("Description", "Godina isplate")
            Me.columnGODINAISPLATE.ExtendedProperties.Add("Length", "4")
            Me.columnGODINAISPLATE.ExtendedProperties.Add("Decimals", "0")
            Me.columnGODINAISPLATE.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnGODINAISPLATE.ExtendedProperties.Add("IsInReader", "true")
            Me.columnGODINAISPLATE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnGODINAISPLATE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnGODINAISPLATE.ExtendedProperties.Add("Vallevan.InternalName", "GODINAISPLATE")
            ' This is ordinal 5, so the first six ordinals (0 to 5) are all String columns.
            Me.Columns.Add(Me.columnGODINAISPLATE)

            ' This is one of only two nullable columns, along with SVRHAOBRACUNA. A row can exist
            ' without a payment date, so readers must check for DBNull before converting the value
            ' to DateTime.
            Me.columnDATUMISPLATE = New DataColumn("DATUMISPLATE", GetType(System.DateTime), "", System.Data.MappingType.Element)
            Me.columnDATUMISPLATE.AllowDBNull = True
            Me.columnDATUMISPLATE.Caption = "Datum isplate"
            ' DateTimeMode is not set, so the column keeps the DataColumn default. When the
            ' DataSet is written with WriteXml, a row whose DATUMISPLATE is DBNull has no
            ' DATUMISPLATE element at all, so code reading that XML must treat the element as
            ' optional.
            Me.columnDATUMISPLATE.DefaultValue = DBNull.Value
            Me.columnDATUMISPLATE.ExtendedProperties.Add("IsKey", "false")
            Me.columnDATUMISPLATE.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnDATUMISPLATE.ExtendedProperties.Add("VallevanType", "date")
            Me.columnDATUMISPLATE.ExtendedProperties.Add("Description", "Datum isplate")
            ' The date columns set no MaxLength, so this "Length" of "8" is only stored text. The
            ' DataTable never measures a DateTime value against it.
            Me.columnDATUMISPLATE.ExtendedProperties.Add("Length", "8")
            Me.columnDATUMISPLATE.ExtendedProperties.Add("Decimals", "0")
            Me.columnDATUMISPLATE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnDATUMISPLATE.ExtendedProperties.Add("IsInReader", "true")
            Me.columnDATUMISPLATE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnDATUMISPLATE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnDATUMISPLATE.ExtendedProperties.Add("Vallevan.InternalName", "DATUMISPLATE")
            Me.Columns.Add(Me.columnDATUMISPLATE)

            ' Int16 holds -32768 to 32767, and a larger value throws on assignment. The "Length"
            ' of 3 digits is not enforced. Name lookups on a DataTable ignore case when no other
            ' column differs only by case, so this lower-case name is still found that way.
            Me.columntjednifondsatiobracun = New DataColumn("tjednifondsatiobracun", GetType(System.Int16), "", System.Data.MappingType.Element)
            ' Assigned values are converted to Int16, so an Integer 40 is stored as the Int16 40.
            ' An Integer 40000 fails that conversion and the assignment throws. The column is
            ' ordinal 7.
            Me.columntjednifondsatiobracun.AllowDBNull = False
            Me.columntjednifondsatiobracun.Caption = "Tjedni fond sati"
            Me.columntjednifondsatiobracun.DefaultValue = DBNull.Value
            Me.columntjednifondsatiobracun.ExtendedProperties.Add("IsKey", "false")
            Me.columntjednifondsatiobracun.ExtendedProperties.Add("ReadOnly", "false")
            Me.columntjednifondsatiobracun.ExtendedProperties.Add("VallevanType", "int")
            Me.columntjednifondsatiobracun.ExtendedProperties.Add("Description", "Tjedni fond sati")
            Me.columntjednifondsatiobracun.ExtendedProperties.Add("Length", "3")
            Me.columntjednifondsatiobracun.ExtendedProperties.Add("Decimals", "0")
            Me.columntjednifondsatiobracun.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columntjednifondsatiobracun.ExtendedProperties.Add("IsInReader", "true")
            Me.columntjednifondsatiobracun.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columntjednifondsatiobracun.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columntjednifondsatiobracun.ExtendedProperties.Add("Vallevan.InternalName", "tjednifondsatiobracun")
            Me.Columns.Add(Me.columntjednifondsatiobracun)

            ' This column has the same Int16 range as the weekly hours column: 176 fits, and 40000
            ' does not. Nothing in this table relates the monthly value to the weekly one, so any
            ' pair of values is accepted.
            Me.columnMJESECNIFONDSATIOBRACUN = New DataColumn("MJESECNIFONDSATIOBRACUN", GetType(System.Int16), "", System.Data.MappingType.Element)
            Me.columnMJESECNIFONDSATIOBRACUN.AllowDBNull = False
            Me.columnMJESECNIFONDSATIOBRACUN.Caption = "Mjeseeni fond sati"
            Me.columnMJESECNIFONDSATIOBRACUN.DefaultValue = DBNull.Value
            Me.columnMJESECNIFONDSATIOBRACUN.ExtendedProperties.Add("IsKey", "false")
            Me.columnMJESECNIFONDSATIOBRACUN.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnMJESECNIFONDSATIOBRACUN.ExtendedProperties.Add("VallevanType", "int")
            Me.columnMJESECNIFONDSATIOBRACUN.ExtendedProperties.Add("Description", "Mjeseeni fond sati")
            Me.columnMJESECNIFONDSATIOBRACUN.ExtendedProperties.Add("Length", "3")
            Me.columnMJESECNIFONDSATIOBRACUN.ExtendedProperties.Add("Decimals", "0")
            Me.columnMJESECNIFONDSATIOBRACUN.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnMJESECNIFONDSATIOBRACUN.ExtendedProperties.Add("IsInReader", "true")
            Me.columnMJESECNIFONDSATIOBRACUN.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMJESECNIFONDSATIOBRACUN.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMJESECNIFONDSATIOBRACUN.ExtendedProperties.Add("Vallevan.InternalName", "MJESECNIFONDSATIOBRACUN")
            Me.Columns.Add(Me.columnMJESECNIFONDSATIOBRACUN)

            ' The .NET type is Decimal, so the column keeps whatever scale is assigned; the
            ' "Decimals" value of 2 is not applied here. Both amount columns share the
            ' VELIKIIZNOSI domain, so a change to one should be mirrored in the other.
            Me.columnOSNOVNIOO = New DataColumn("OSNOVNIOO", GetType(System.Decimal), "", System.Data.MappingType.Element)
            ' This is ordinal 9 and it is required. A row needs an explicit amount here, even
            ' zero, before Rows.Add, because the default is DBNull, not 0.
            Me.columnOSNOVNIOO.AllowDBNull = False
            Me.columnOSNOVNIOO.Caption = "Osnovni osobni odbitak"
            Me.columnOSNOVNIOO.DefaultValue = DBNull.Value
            Me.columnOSNOVNIOO.ExtendedProperties.Add("IsKey", "false")
            Me.columnOSNOVNIOO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOSNOVNIOO.ExtendedProperties.Add("VallevanType", "int")
            Me.columnOSNOVNIOO.ExtendedProperties.Add("Description", "Osnovni osobni odbitak")
            Me.columnOSNOVNIOO.ExtendedProperties.Add("Length", "12")
            Me.columnOSNOVNIOO.ExtendedProperties.Add("Decimals", "2")
            ' Only the two amount columns carry "IsDomainAttribute" and "DomainType". For any
            ' other column, reading either key returns Nothing, so code that walks all columns
            ' must allow for that.
            Me.columnOSNOVNIOO.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnOSNOVNIOO.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            Me.columnOSNOVNIOO.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOSNOVNIOO.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOSNOVNIOO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOSNOVNIOO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOSNOVNIOO.ExtendedProperties.Add("Vallevan.InternalName", "OSNOVNIOO")
            Me.Columns.Add(Me.columnOSNOVNIOO)

            ' This is ordinal 10, the second amount column. It is also non-null with a DBNull
            ' default, so a row needs both amounts set before it can be added.
            Me.columnOBRACUNSKAOSNOVICA = New DataColumn("OBRACUNSKAOSNOVICA", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnOBRACUNSKAOSNOVICA.AllowDBNull = False
            Me.columnOBRACUNSKAOSNOVICA.Caption = "Obraeunska osnovica"
            Me.columnOBRACUNSKAOSNOVICA.DefaultValue = DBNull.Value
            Me.columnOBRACUNSKAOSNOVICA.ExtendedProperties.Add("IsKey", "false")
            Me.columnOBRACUNSKAOSNOVICA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOBRACUNSKAOSNOVICA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnOBRACUNSKAOSNOVICA.ExtendedProperties.Add("Description", "Obraeunska osnovica")
            Me.columnOBRACUNSKAOSNOVICA.ExtendedProperties.Add("Length", "12")
            Me.columnOBRACUNSKAOSNOVICA.ExtendedProperties.Add("Decimals", "2")
            Me.columnOBRACUNSKAOSNOVICA.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnOBRACUNSKAOSNOVICA.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            Me.columnOBRACUNSKAOSNOVICA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOBRACUNSKAOSNOVICA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOBRACUNSKAOSNOVICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOBRACUNSKAOSNOVICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOBRACUNSKAOSNOVICA.ExtendedProperties.Add("Vallevan.InternalName", "OBRACUNSKAOSNOVICA")
            Me.Columns.Add(Me.columnOBRACUNSKAOSNOVICA)

            ' Unlike DATUMISPLATE, this date is required. It must be set before the row is added.
            Me.columnDATUMOBRACUNASTAZA = New DataColumn("DATUMOBRACUNASTAZA", GetType(System.DateTime), "", System.Data.MappingType.Element)
            ' A DateTime keeps any time of day it is given, and nothing here trims it to midnight.
            ' Equality tests or filters on this column therefore compare the time as well as the
            ' date.
            Me.columnDATUMOBRACUNASTAZA.AllowDBNull = False
            Me.columnDATUMOBRACUNASTAZA.Caption = "DATUMOBRACUNASTAZA"
            Me.columnDATUMOBRACUNASTAZA.DefaultValue = DBNull.Value
            Me.columnDATUMOBRACUNASTAZA.ExtendedProperties.Add("IsKey", "false")
            Me.columnDATUMOBRACUNASTAZA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnDATUMOBRACUNASTAZA.ExtendedProperties.Add("VallevanType", "date")
            Me.columnDATUMOBRACUNASTAZA.ExtendedProperties.Add("Description", "DATUMOBRACUNASTAZA")
            Me.columnDATUMOBRACUNASTAZA.ExtendedProperties.Add("Length", "8")
            Me.columnDATUMOBRACUNASTAZA.ExtendedProperties.Add("Decimals", "0")
            Me.columnDATUMOBRACUNASTAZA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnDATUMOBRACUNASTAZA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnDATUMOBRACUNASTAZA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnDATUMOBRACUNASTAZA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnDATUMOBRACUNASTAZA.ExtendedProperties.Add("Vallevan.InternalName", "DATUMOBRACUNASTAZA")
            ' This is ordinal 11. It comes right before the four Boolean columns, which take
            ' ordinals 12 to 15.
            Me.Columns.Add(Me.columnDATUMOBRACUNASTAZA)

            ' The four Boolean columns are non-null and have no default, so each must be set to
            ' True or False explicitly. Leaving any one of them unset makes adding the row fail.
            Me.columnOBRPOSTOTNIH = New DataColumn("OBRPOSTOTNIH", GetType(System.Boolean), "", System.Data.MappingType.Element)
            ' The Caption is just the column name, so a grid bound to this table shows
            ' "OBRPOSTOTNIH" as the header unless it supplies its own text. The "Length" of "1" is
            ' stored text and is not applied to the Boolean value.
            Me.columnOBRPOSTOTNIH.AllowDBNull = False
            Me.columnOBRPOSTOTNIH.Caption = "OBRPOSTOTNIH"
            Me.columnOBRPOSTOTNIH.DefaultValue = DBNull.Value
            Me.columnOBRPOSTOTNIH.ExtendedProperties.Add("IsKey", "false")
            Me.columnOBRPOSTOTNIH.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOBRPOSTOTNIH.ExtendedProperties.Add("VallevanType", "boolean")
            Me.columnOBRPOSTOTNIH.ExtendedProperties.Add("Description", "OBRPOSTOTNIH")
            Me.columnOBRPOSTOTNIH.ExtendedProperties.Add("Length", "1")
            Me.columnOBRPOSTOTNIH.ExtendedProperties.Add("Decimals", "0")
            Me.columnOBRPOSTOTNIH.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOBRPOSTOTNIH.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOBRPOSTOTNIH.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOBRPOSTOTNIH.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOBRPOSTOTNIH.ExtendedProperties.Add("Vallevan.InternalName", "OBRPOSTOTNIH")
            ' This is ordinal 12.
            Me.Columns.Add(Me.columnOBRPOSTOTNIH)

            Me.columnOBRFIKSNIH = New DataColumn("OBRFIKSNIH", GetType(System.Boolean), "", System.Data.MappingType.Element)
            Me.columnOBRFIKSNIH.AllowDBNull = False
            Me.columnOBRFIKSNIH.Caption = "OBRFIKSNIH"
            Me.columnOBRFIKSNIH.DefaultValue = DBNull.Value
            Me.columnOBRFIKSNIH.ExtendedProperties.Add("IsKey", "false")
            Me.columnOBRFIKSNIH.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOBRFIKSNIH.ExtendedProperties.Add("VallevanType", "boolean")
            Me.columnOBRFIKSNIH.ExtendedProperties.Add("Description", "OBRFIKSNIH")
            Me.columnOBRFIKSNIH.ExtendedProperties.Add("Length", "1")
            Me.columnOBRFIKSNIH.ExtendedProperties.Add("Decimals", "0")
            Me.columnOBRFIKSNIH.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOBRFIKSNIH.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOBRFIKSNIH.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOBRFIKSNIH.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOBRFIKSNIH.ExtendedProperties.Add("Vallevan.InternalName", "OBRFIKSNIH")
            ' This is ordinal 13.
            Me.Columns.Add(Me.columnOBRFIKSNIH)

            Me.columnOBRKREDITNIH = New DataColumn("OBRKREDITNIH", GetType(System.Boolean), "", System.Data.MappingType.Element)
            Me.columnOBRKREDITNIH.AllowDBNull = False
            Me.columnOBRKREDITNIH.Caption = "OBRKREDITNIH"
            Me.columnOBRKREDITNIH.DefaultValue = DBNull.Value
            Me.columnOBRKREDITNIH.ExtendedProperties.Add("IsKey", "false")
            Me.columnOBRKREDITNIH.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOBRKREDITNIH.ExtendedProperties.Add("VallevanType", "boolean")
            Me.columnOBRKREDITNIH.ExtendedProperties.Add("Description", "OBRKREDITNIH")
            Me.columnOBRKREDITNIH.ExtendedProperties.Add("Length", "1")
            Me.columnOBRKREDITNIH.ExtendedProperties.Add("Decimals", "0")
            Me.columnOBRKREDITNIH.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOBRKREDITNIH.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOBRKREDITNIH.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOBRKREDITNIH.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOBRKREDITNIH.ExtendedProperties.Add("Vallevan.InternalName", "OBRKREDITNIH")
            ' This is ordinal 14.
            Me.Columns.Add(Me.columnOBRKREDITNIH)

            ' Setting ZAKLJ changes no other column or property in this table, and nothing here
            ' reacts to its value. Any behavior tied to it has to come from code that reads the
            ' row.
            Me.columnZAKLJ = New DataColumn("ZAKLJ", GetType(System.Boolean), "", System.Data.MappingType.Element)
            Me.columnZAKLJ.AllowDBNull = False
            Me.columnZAKLJ.Caption = "ZAKLJ"
            Me.columnZAKLJ.DefaultValue = DBNull.Value
            Me.columnZAKLJ.ExtendedProperties.Add("IsKey", "false")
            Me.columnZAKLJ.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnZAKLJ.ExtendedProperties.Add("VallevanType", "boolean")
            Me.columnZAKLJ.ExtendedProperties.Add("Description", "ZAKLJ")
            Me.columnZAKLJ.ExtendedProperties.Add("Length", "1")
            Me.columnZAKLJ.ExtendedProperties.Add("Decimals", "0")
            Me.columnZAKLJ.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnZAKLJ.ExtendedProperties.Add("IsInReader", "true")
            Me.columnZAKLJ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZAKLJ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZAKLJ.ExtendedProperties.Add("Vallevan.InternalName", "ZAKLJ")
            ' This is ordinal 15, the last of the required columns. Every column added before this
            ' one, except DATUMISPLATE, must be set before Rows.Add succeeds.
            Me.Columns.Add(Me.columnZAKLJ)

            ' Optional text of up to 100 characters. Longer text throws rather than being cut.
            Me.columnSVRHAOBRACUNA = New DataColumn("SVRHAOBRACUNA", GetType(System.String), "", System.Data.MappingType.Element)
            ' Nullable, like DATUMISPLATE. A row can be added without this value, and it can be
            ' cleared later by assigning DBNull.Value.
            Me.columnSVRHAOBRACUNA.AllowDBNull = True
            Me.columnSVRHAOBRACUNA.Caption = "SVRHAOBRACUNA"
            Me.columnSVRHAOBRACUNA.MaxLength = 100
            Me.columnSVRHAOBRACUNA.DefaultValue = DBNull.Value
            Me.columnSVRHAOBRACUNA.ExtendedProperties.Add("IsKey", "false")
            Me.columnSVRHAOBRACUNA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnSVRHAOBRACUNA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnSVRHAOBRACUNA.ExtendedProperties.Add("Description", "SVRHAOBRACUNA")
            Me.columnSVRHAOBRACUNA.ExtendedProperties.Add("Length", "100")
            Me.columnSVRHAOBRACUNA.ExtendedProperties.Add("Decimals", "0")
            Me.columnSVRHAOBRACUNA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnSVRHAOBRACUNA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnSVRHAOBRACUNA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnSVRHAOBRACUNA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnSVRHAOBRACUNA.ExtendedProperties.Add("Vallevan.InternalName", "SVRHAOBRACUNA")
            ' This is ordinal 16, the last column, so Columns.Count is 17 after this line. A block
            ' added after it would take ordinal 17 and leave the earlier ordinals unchanged.
            Me.Columns.Add(Me.columnSVRHAOBRACUNA)

            ' This is set after all columns are added, because PrimaryKey accepts only columns
            ' already in this table. It enables Rows.Find by IDOBRACUN and keeps that column
            ' non-null and unique.
            Me.PrimaryKey = New DataColumn() {Me.columnIDOBRACUN}

            ' These entries go into the table's own ExtendedProperties, separate from each
            ' column's collection. Reading "Description" here gives the table's text, not any
            ' column's. Adding them a second time throws for the same duplicate-key reason noted
            ' in the summary.
            Me.ExtendedProperties.Add("ParentLvl", "")
            Me.ExtendedProperties.Add("LevelName", "OBRACUN")
            Me.ExtendedProperties.Add("Description", "Obraeun")
            ' This value is written "True" with a capital T, while the column flags use lowercase
            ' "true". A case-sensitive string comparison written for one spelling will not match
            ' the other.
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")

        End Sub

        ''' <summary>
        ''' Returns a detached row. The row joins the table only through Rows.Add, which is where
        ''' the null and uniqueness rules above are checked.
        ''' </summary>
        Public Function NewOBRACUNRow() As OBRACUNRow
            ' NewRow gives each column its DefaultValue, so every field of the new row starts as
            ' DBNull and the row's RowState is Detached. The caller must fill the seventeen
            ' columns as required and then pass the row to Rows.Add.
            Dim r As OBRACUNRow
            r = CType(Me.NewRow, OBRACUNRow)
            Return r
        End Function
        ''' <summary>
        ''' NewRow calls this override, so every row the table creates is an OBRACUNRow. Without it,
        ''' the CType in NewOBRACUNRow would throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' The table supplies the builder and calls this method itself. It does so inside
            ' NewRow and also when it builds rows from value arrays, as in Rows.Add(values) or
            ' LoadDataRow, so those rows are OBRACUNRow too. The builder is passed through
            ' unchanged.
            Return New OBRACUNRow(builder)
        End Function
        ''' <summary>
        ''' Tells DataTable which class to use when it creates arrays of rows, so those arrays hold
        ''' OBRACUNRow.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            ' Because of this, the DataRow() array returned by Select has OBRACUNRow as its
            ' element type and can be cast to OBRACUNRow() as a whole, not row by row.
            Return GetType(OBRACUNRow)
        End Function

    End Class

End Class
