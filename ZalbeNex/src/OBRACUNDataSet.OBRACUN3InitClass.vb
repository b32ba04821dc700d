' Builds the schema of the OBRACUN3 typed table. InitClass creates twenty-one columns one after
' another. For each it sets the .NET type, null rule, caption, length limit and default, attaches
' a fixed set of string metadata entries, and adds it to Columns. It then declares a three-column
' primary key and table-level metadata. Each column object is stored in its columnX field as it is
' created, and those same instances are passed to PrimaryKey at the end, so the key line must stay
' after every Columns.Add. ADO.NET itself enforces only AllowDBNull, MaxLength, DefaultValue and
' the key; entries such as ReadOnly, Length, Decimals or DomainType do nothing unless other code
' reads them.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data


Imports ValleVanLibrary.DataObjects
Imports ValleVanLibrary.BusinessClasses
Imports ValleVanLibrary.Utility


Partial Public Class OBRACUNDataSet
    Inherits DataSet

#Region "Strongly typed data tables"

    ' strongly typed collection of OBRACUN3
    Partial Public Class OBRACUN3DataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

#Region "OBRACUN3 row class"
        ''' <summary>
        ''' Runs as a single pass and is meant to run once per table instance: a second call fails
        ''' at the first Columns.Add with a DuplicateNameException, and a repeated key in
        ''' ExtendedProperties.Add would raise an ArgumentException. Columns get ordinals 0 to 20 in
        ''' the order they are added here, so inserting or moving a block shifts the position of
        ''' every later column for code that reads by ordinal. Each block has the same shape:
        ''' construct, set ADO.NET constraints, add metadata strings, then add to Columns.
        ''' </summary>
        Public Sub InitClass()
            ' The empty expression argument makes this a stored column rather than a computed one,
            ' and MappingType.Element writes it as a child element when the DataSet is serialized
            ' to XML.
            columnIDOBRACUN = New DataColumn("IDOBRACUN", GetType(System.String), "", MappingType.Element)
            columnIDOBRACUN.AllowDBNull = False
            columnIDOBRACUN.Caption = "Šifra obraeuna"
            ' ADO.NET enforces MaxLength on string columns: an 11-character value is accepted,
            ' while a 12-character one raises an ArgumentException on assignment. The Length entry
            ' further down only mirrors this limit.
            columnIDOBRACUN.MaxLength = 11
            ' With AllowDBNull False and a DBNull default, a new row starts with no valid value
            ' here, so IDOBRACUN must be assigned before the row is added to the table, or ADO.NET
            ' raises a NoNullAllowedException.
            columnIDOBRACUN.DefaultValue = Convert.DBNull
            ' IsKey is "true" only here, on IDRADNIK and on IDDOPRINOS, the same three columns
            ' given to PrimaryKey at the end, so changing the key means changing both places.
            columnIDOBRACUN.ExtendedProperties.Add("IsKey", "true")
            ' This entry is metadata only; DataColumn.ReadOnly is never set in this method, so
            ' ADO.NET still accepts writes to the column, and any read-only behaviour depends on
            ' code that reads this string.
            columnIDOBRACUN.ExtendedProperties.Add("ReadOnly", "true")
            columnIDOBRACUN.ExtendedProperties.Add("VallevanType", "svchar")
            ' Description repeats the Caption text in every block, so a caption change needs the
            ' same change in the Description entry.
            columnIDOBRACUN.ExtendedProperties.Add("Description", "Šifra obraeuna")
            columnIDOBRACUN.ExtendedProperties.Add("Length", "11")
            columnIDOBRACUN.ExtendedProperties.Add("Decimals", "0")
            columnIDOBRACUN.ExtendedProperties.Add("AllowDBNulls", "false")
            ' IsInReader is added only to IDOBRACUN; no other column in this table carries the
            ' entry at all.
            columnIDOBRACUN.ExtendedProperties.Add("IsInReader", "true")
            columnIDOBRACUN.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDOBRACUN.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            ' InternalName repeats the name passed to the DataColumn constructor in every block,
            ' so renaming a column means updating both strings.
            columnIDOBRACUN.ExtendedProperties.Add("Vallevan.InternalName", "IDOBRACUN")
            Me.Columns.Add(columnIDOBRACUN)
            ' An Int32 column with no MaxLength; its Length entry of 8 is descriptive and not
            ' checked by ADO.NET.
            columnIDRADNIK = New DataColumn("IDRADNIK", GetType(System.Int32), "", MappingType.Element)
            columnIDRADNIK.AllowDBNull = False
            columnIDRADNIK.Caption = "Šifra radnika"
            ' Same rule as IDOBRACUN: the DBNull default plus AllowDBNull False means a row must
            ' get an IDRADNIK before it is added.
            columnIDRADNIK.DefaultValue = Convert.DBNull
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
            Me.Columns.Add(columnIDRADNIK)
            ' The third key column. Unlike the other two keys, its ReadOnly entry is "false". It
            ' is one of only three columns marked that way, alongside OBRACUNATIDOPRINOS and
            ' OSNOVICADOPRINOS.
            columnIDDOPRINOS = New DataColumn("IDDOPRINOS", GetType(System.Int32), "", MappingType.Element)
            columnIDDOPRINOS.AllowDBNull = False
            columnIDDOPRINOS.Caption = "Šifra doprinosa"
            ' A DBNull default again, so each row must state which contribution it belongs to
            ' before it is added.
            columnIDDOPRINOS.DefaultValue = Convert.DBNull
            columnIDDOPRINOS.ExtendedProperties.Add("IsKey", "true")
            columnIDDOPRINOS.ExtendedProperties.Add("ReadOnly", "false")
            columnIDDOPRINOS.ExtendedProperties.Add("VallevanType", "int")
            columnIDDOPRINOS.ExtendedProperties.Add("Description", "Šifra doprinosa")
            columnIDDOPRINOS.ExtendedProperties.Add("Length", "5")
            columnIDDOPRINOS.ExtendedProperties.Add("Decimals", "0")
            columnIDDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "false")
            columnIDDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "IDDOPRINOS")
            Me.Columns.Add(columnIDDOPRINOS)
            ' Every string column after IDOBRACUN defaults to an empty string. Although they all
            ' disallow DBNull, a freshly created row therefore passes the null rule without any
            ' assignment to them.
            columnVBDIDOPRINOS = New DataColumn("VBDIDOPRINOS", GetType(System.String), "", MappingType.Element)
            columnVBDIDOPRINOS.AllowDBNull = False
            columnVBDIDOPRINOS.Caption = "VBDI za doprinos"
            ' A 7-character limit: a 7-character value is stored, while an 8-character one is
            ' rejected when assigned.
            columnVBDIDOPRINOS.MaxLength = 7
            columnVBDIDOPRINOS.DefaultValue = ""
            columnVBDIDOPRINOS.ExtendedProperties.Add("IsKey", "false")
            columnVBDIDOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            columnVBDIDOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            columnVBDIDOPRINOS.ExtendedProperties.Add("Description", "VBDI za doprinos")
            columnVBDIDOPRINOS.ExtendedProperties.Add("Length", "7")
            columnVBDIDOPRINOS.ExtendedProperties.Add("Decimals", "0")
            columnVBDIDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "false")
            columnVBDIDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnVBDIDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnVBDIDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "VBDIDOPRINOS")
            Me.Columns.Add(columnVBDIDOPRINOS)
            ' The 10-character limit here and the Length entry of "10" must be changed together,
            ' because ADO.NET checks only MaxLength.
            columnZRNDOPRINOS = New DataColumn("ZRNDOPRINOS", GetType(System.String), "", MappingType.Element)
            columnZRNDOPRINOS.AllowDBNull = False
            columnZRNDOPRINOS.Caption = "Žiro račun za doprinos"
            columnZRNDOPRINOS.MaxLength = 10
            columnZRNDOPRINOS.DefaultValue = ""
            columnZRNDOPRINOS.ExtendedProperties.Add("IsKey", "false")
            columnZRNDOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            columnZRNDOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            columnZRNDOPRINOS.ExtendedProperties.Add("Description", "Žiro račun za doprinos")
            columnZRNDOPRINOS.ExtendedProperties.Add("Length", "10")
            columnZRNDOPRINOS.ExtendedProperties.Add("Decimals", "0")
            columnZRNDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "false")
            columnZRNDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnZRNDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnZRNDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "ZRNDOPRINOS")
            Me.Columns.Add(columnZRNDOPRINOS)
            ' Name columns such as this one and NAZIVVRSTADOPRINOS share a 50-character limit;
            ' longer text is rejected on assignment rather than truncated.
            columnNAZIVDOPRINOS = New DataColumn("NAZIVDOPRINOS", GetType(System.String), "", MappingType.Element)
            columnNAZIVDOPRINOS.AllowDBNull = False
            columnNAZIVDOPRINOS.Caption = "Naziv doprinosa"
            columnNAZIVDOPRINOS.MaxLength = 50
            columnNAZIVDOPRINOS.DefaultValue = ""
            columnNAZIVDOPRINOS.ExtendedProperties.Add("IsKey", "false")
            columnNAZIVDOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            columnNAZIVDOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            columnNAZIVDOPRINOS.ExtendedProperties.Add("Description", "Naziv doprinosa")
            columnNAZIVDOPRINOS.ExtendedProperties.Add("Length", "50")
            columnNAZIVDOPRINOS.ExtendedProperties.Add("Decimals", "0")
            columnNAZIVDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "false")
            columnNAZIVDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnNAZIVDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnNAZIVDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVDOPRINOS")
            Me.Columns.Add(columnNAZIVDOPRINOS)
            ' Defaults to 0 rather than DBNull, so a new row passes the null rule with 0 in this
            ' column until a real value is written.
            columnIDVRSTADOPRINOS = New DataColumn("IDVRSTADOPRINOS", GetType(System.Int32), "", MappingType.Element)
            columnIDVRSTADOPRINOS.AllowDBNull = False
            columnIDVRSTADOPRINOS.Caption = "Šifra vrste doprinosa"
            ' The boxed Integer 0 is converted by ADO.NET to the column's Int32 type when it is
            ' stored as the default.
            columnIDVRSTADOPRINOS.DefaultValue = 0
            columnIDVRSTADOPRINOS.ExtendedProperties.Add("IsKey", "false")
            columnIDVRSTADOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            columnIDVRSTADOPRINOS.ExtendedProperties.Add("VallevanType", "int")
            columnIDVRSTADOPRINOS.ExtendedProperties.Add("Description", "Šifra vrste doprinosa")
            columnIDVRSTADOPRINOS.ExtendedProperties.Add("Length", "5")
            columnIDVRSTADOPRINOS.ExtendedProperties.Add("Decimals", "0")
            columnIDVRSTADOPRINOS.ExtendedProperties.Add("AllowDBNulls", "false")
            columnIDVRSTADOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDVRSTADOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDVRSTADOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "IDVRSTADOPRINOS")
            Me.Columns.Add(columnIDVRSTADOPRINOS)
            ' Same limits and empty default as NAZIVDOPRINOS.
            columnNAZIVVRSTADOPRINOS = New DataColumn("NAZIVVRSTADOPRINOS", GetType(System.String), "", MappingType.Element)
            columnNAZIVVRSTADOPRINOS.AllowDBNull = False
            columnNAZIVVRSTADOPRINOS.Caption = "Naziv vrste doprinosa"
            columnNAZIVVRSTADOPRINOS.MaxLength = 50
            columnNAZIVVRSTADOPRINOS.DefaultValue = ""
            columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("IsKey", "false")
            columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("Description", "Naziv vrste doprinosa")
            columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("Length", "50")
            columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("Decimals", "0")
            columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("AllowDBNulls", "false")
            columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVVRSTADOPRINOS")
            Me.Columns.Add(columnNAZIVVRSTADOPRINOS)
            ' STOPA is Decimal even though its VallevanType entry reads "int". The four amount
            ' columns below carry the same tag, so in this table the tag does not identify the
            ' .NET type; DataType and the Decimals entry do.
            columnSTOPA = New DataColumn("STOPA", GetType(System.Decimal), "", MappingType.Element)
            columnSTOPA.AllowDBNull = False
            columnSTOPA.Caption = "Stopa doprinosa"
            ' Integer 0 is converted to Decimal 0 for this column's default, so a new row holds a
            ' rate of zero rather than DBNull.
            columnSTOPA.DefaultValue = 0
            columnSTOPA.ExtendedProperties.Add("IsKey", "false")
            columnSTOPA.ExtendedProperties.Add("ReadOnly", "true")
            columnSTOPA.ExtendedProperties.Add("VallevanType", "int")
            columnSTOPA.ExtendedProperties.Add("Description", "Stopa doprinosa")
            ' Length "4" with Decimals "2" is stored as text metadata only; ADO.NET puts no
            ' precision or scale limit on a Decimal column.
            columnSTOPA.ExtendedProperties.Add("Length", "4")
            columnSTOPA.ExtendedProperties.Add("Decimals", "2")
            columnSTOPA.ExtendedProperties.Add("AllowDBNulls", "false")
            columnSTOPA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnSTOPA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnSTOPA.ExtendedProperties.Add("Vallevan.InternalName", "STOPA")
            Me.Columns.Add(columnSTOPA)
            ' MODOPRINOS/PODOPRINOS and MZDOPRINOS/PZDOPRINOS form two parallel pairs with
            ' identical limits of 2 and 22 characters. When one side's limit is changed, the
            ' matching column of the other pair keeps its own value.
            columnMODOPRINOS = New DataColumn("MODOPRINOS", GetType(System.String), "", MappingType.Element)
            columnMODOPRINOS.AllowDBNull = False
            columnMODOPRINOS.Caption = "Model odobrenja doprinosa"
            columnMODOPRINOS.MaxLength = 2
            columnMODOPRINOS.DefaultValue = ""
            columnMODOPRINOS.ExtendedProperties.Add("IsKey", "false")
            columnMODOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            columnMODOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            columnMODOPRINOS.ExtendedProperties.Add("Description", "Model odobrenja doprinosa")
            columnMODOPRINOS.ExtendedProperties.Add("Length", "2")
            columnMODOPRINOS.ExtendedProperties.Add("Decimals", "0")
            columnMODOPRINOS.ExtendedProperties.Add("AllowDBNulls", "false")
            columnMODOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnMODOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnMODOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "MODOPRINOS")
            Me.Columns.Add(columnMODOPRINOS)
            ' A 22-character limit; a 23-character value raises an ArgumentException when it is
            ' assigned.
            columnPODOPRINOS = New DataColumn("PODOPRINOS", GetType(System.String), "", MappingType.Element)
            columnPODOPRINOS.AllowDBNull = False
            columnPODOPRINOS.Caption = "Poziv odobrenja doprinosa"
            columnPODOPRINOS.MaxLength = 22
            columnPODOPRINOS.DefaultValue = ""
            columnPODOPRINOS.ExtendedProperties.Add("IsKey", "false")
            columnPODOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            columnPODOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            columnPODOPRINOS.ExtendedProperties.Add("Description", "Poziv odobrenja doprinosa")
            columnPODOPRINOS.ExtendedProperties.Add("Length", "22")
            columnPODOPRINOS.ExtendedProperties.Add("Decimals", "0")
            columnPODOPRINOS.ExtendedProperties.Add("AllowDBNulls", "false")
            columnPODOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnPODOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnPODOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "PODOPRINOS")
            Me.Columns.Add(columnPODOPRINOS)
            ' Mirrors MODOPRINOS: 2 characters and an empty default.
            columnMZDOPRINOS = New DataColumn("MZDOPRINOS", GetType(System.String), "", MappingType.Element)
            columnMZDOPRINOS.AllowDBNull = False
            columnMZDOPRINOS.Caption = "Model zaduženja doprinosa"
            columnMZDOPRINOS.MaxLength = 2
            columnMZDOPRINOS.DefaultValue = ""
            columnMZDOPRINOS.ExtendedProperties.Add("IsKey", "false")
            columnMZDOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            columnMZDOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            columnMZDOPRINOS.ExtendedProperties.Add("Description", "Model zaduženja doprinosa")
            columnMZDOPRINOS.ExtendedProperties.Add("Length", "2")
            columnMZDOPRINOS.ExtendedProperties.Add("Decimals", "0")
            columnMZDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "false")
            columnMZDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnMZDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnMZDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "MZDOPRINOS")
            Me.Columns.Add(columnMZDOPRINOS)
            ' Mirrors PODOPRINOS: 22 characters and an empty default.
            columnPZDOPRINOS = New DataColumn("PZDOPRINOS", GetType(System.String), "", MappingType.Element)
            columnPZDOPRINOS.AllowDBNull = False
            columnPZDOPRINOS.Caption = "Poziv zaduženja doprinosa"
            columnPZDOPRINOS.MaxLength = 22
            columnPZDOPRINOS.DefaultValue = ""
            columnPZDOPRINOS.ExtendedProperties.Add("IsKey", "false")
            columnPZDOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            columnPZDOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            columnPZDOPRINOS.ExtendedProperties.Add("Description", "Poziv zaduženja doprinosa")
            columnPZDOPRINOS.ExtendedProperties.Add("Length", "22")
            columnPZDOPRINOS.ExtendedProperties.Add("Decimals", "0")
            columnPZDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "false")
            columnPZDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnPZDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnPZDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "PZDOPRINOS")
            Me.Columns.Add(columnPZDOPRINOS)
            ' PRIMATELJDOPRINOS1 and PRIMATELJDOPRINOS2 are separate 20-character columns. A value
            ' longer than 20 is not split between them by anything in this method, and each is
            ' checked on its own.
            columnPRIMATELJDOPRINOS1 = New DataColumn("PRIMATELJDOPRINOS1", GetType(System.String), "", MappingType.Element)
            columnPRIMATELJDOPRINOS1.AllowDBNull = False
            columnPRIMATELJDOPRINOS1.Caption = "Primatelj doprinosa"
            columnPRIMATELJDOPRINOS1.MaxLength = 20
            columnPRIMATELJDOPRINOS1.DefaultValue = ""
            columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("IsKey", "false")
            columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("ReadOnly", "true")
            columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("VallevanType", "svchar")
            columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("Description", "Primatelj doprinosa")
            columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("Length", "20")
            columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("Decimals", "0")
            columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("AllowDBNulls", "false")
            columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("Vallevan.InternalName", "PRIMATELJDOPRINOS1")
            Me.Columns.Add(columnPRIMATELJDOPRINOS1)
            ' Identical to PRIMATELJDOPRINOS1 apart from the name and the "(2)" suffix in Caption
            ' and Description.
            columnPRIMATELJDOPRINOS2 = New DataColumn("PRIMATELJDOPRINOS2", GetType(System.String), "", MappingType.Element)
            columnPRIMATELJDOPRINOS2.AllowDBNull = False
            columnPRIMATELJDOPRINOS2.Caption = "Primatelj doprinosa (2)"
            columnPRIMATELJDOPRINOS2.MaxLength = 20
            columnPRIMATELJDOPRINOS2.DefaultValue = ""
            columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("IsKey", "false")
            columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("ReadOnly", "true")
            columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("VallevanType", "svchar")
            columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("Description", "Primatelj doprinosa (2)")
            columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("Length", "20")
            columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("Decimals", "0")
            columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("AllowDBNulls", "false")
            columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("Vallevan.InternalName", "PRIMATELJDOPRINOS2")
            Me.Columns.Add(columnPRIMATELJDOPRINOS2)
            ' A 2-character limit with an empty default, like the model columns above.
            columnSIFRAOPISAPLACANJADOPRINOS = New DataColumn("SIFRAOPISAPLACANJADOPRINOS", GetType(System.String), "", MappingType.Element)
            columnSIFRAOPISAPLACANJADOPRINOS.AllowDBNull = False
            columnSIFRAOPISAPLACANJADOPRINOS.Caption = "Šifra opisa plaćanja doprinosa"
            columnSIFRAOPISAPLACANJADOPRINOS.MaxLength = 2
            columnSIFRAOPISAPLACANJADOPRINOS.DefaultValue = ""
            columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("IsKey", "false")
            columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("Description", "Šifra opisa plaćanja doprinosa")
            columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("Length", "2")
            columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("Decimals", "0")
            columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("AllowDBNulls", "false")
            columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "SIFRAOPISAPLACANJADOPRINOS")
            Me.Columns.Add(columnSIFRAOPISAPLACANJADOPRINOS)
            ' A 36-character limit, the only string column in the table with that length.
            columnOPISPLACANJADOPRINOS = New DataColumn("OPISPLACANJADOPRINOS", GetType(System.String), "", MappingType.Element)
            columnOPISPLACANJADOPRINOS.AllowDBNull = False
            columnOPISPLACANJADOPRINOS.Caption = "Opis plaćanja doprinosa"
            columnOPISPLACANJADOPRINOS.MaxLength = 36
            columnOPISPLACANJADOPRINOS.DefaultValue = ""
            columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("IsKey", "false")
            columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("Description", "Opis plaćanja doprinosa")
            columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("Length", "36")
            columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("Decimals", "0")
            columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("AllowDBNulls", "false")
            columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "OPISPLACANJADOPRINOS")
            Me.Columns.Add(columnOPISPLACANJADOPRINOS)
            ' OBRACUNATIDOPRINOS and OSNOVICADOPRINOS are the only non-key columns that disallow
            ' DBNull while defaulting to it, so every row must receive both amounts before it is
            ' added to the table.
            columnOBRACUNATIDOPRINOS = New DataColumn("OBRACUNATIDOPRINOS", GetType(System.Decimal), "", MappingType.Element)
            columnOBRACUNATIDOPRINOS.AllowDBNull = False
            ' Caption is the raw column name here and for OSNOVICADOPRINOS, unlike the descriptive
            ' captions on the other columns, so anything that shows Caption shows this identifier.
            columnOBRACUNATIDOPRINOS.Caption = "OBRACUNATIDOPRINOS"
            columnOBRACUNATIDOPRINOS.DefaultValue = Convert.DBNull
            columnOBRACUNATIDOPRINOS.ExtendedProperties.Add("IsKey", "false")
            ' ReadOnly "false" marks this as one of the editable columns, together with
            ' OSNOVICADOPRINOS and the key IDDOPRINOS.
            columnOBRACUNATIDOPRINOS.ExtendedProperties.Add("ReadOnly", "false")
            columnOBRACUNATIDOPRINOS.ExtendedProperties.Add("VallevanType", "int")
            columnOBRACUNATIDOPRINOS.ExtendedProperties.Add("Description", "OBRACUNATIDOPRINOS")
            columnOBRACUNATIDOPRINOS.ExtendedProperties.Add("Length", "12")
            columnOBRACUNATIDOPRINOS.ExtendedProperties.Add("Decimals", "2")
            ' IsDomainAttribute and DomainType appear only on the four Decimal amount columns. All
            ' four use DomainType "VELIKIIZNOSI" with Length 12 and Decimals 2; STOPA, though
            ' Decimal, carries neither entry.
            columnOBRACUNATIDOPRINOS.ExtendedProperties.Add("IsDomainAttribute", "true")
            columnOBRACUNATIDOPRINOS.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            columnOBRACUNATIDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "false")
            columnOBRACUNATIDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnOBRACUNATIDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnOBRACUNATIDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "OBRACUNATIDOPRINOS")
            Me.Columns.Add(columnOBRACUNATIDOPRINOS)
            ' Same configuration as OBRACUNATIDOPRINOS: Decimal, required, DBNull default,
            ' editable per its ReadOnly entry.
            columnOSNOVICADOPRINOS = New DataColumn("OSNOVICADOPRINOS", GetType(System.Decimal), "", MappingType.Element)
            columnOSNOVICADOPRINOS.AllowDBNull = False
            columnOSNOVICADOPRINOS.Caption = "OSNOVICADOPRINOS"
            columnOSNOVICADOPRINOS.DefaultValue = Convert.DBNull
            columnOSNOVICADOPRINOS.ExtendedProperties.Add("IsKey", "false")
            columnOSNOVICADOPRINOS.ExtendedProperties.Add("ReadOnly", "false")
            columnOSNOVICADOPRINOS.ExtendedProperties.Add("VallevanType", "int")
            columnOSNOVICADOPRINOS.ExtendedProperties.Add("Description", "OSNOVICADOPRINOS")
            columnOSNOVICADOPRINOS.ExtendedProperties.Add("Length", "12")
            columnOSNOVICADOPRINOS.ExtendedProperties.Add("Decimals", "2")
            columnOSNOVICADOPRINOS.ExtendedProperties.Add("IsDomainAttribute", "true")
            columnOSNOVICADOPRINOS.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            columnOSNOVICADOPRINOS.ExtendedProperties.Add("AllowDBNulls", "false")
            columnOSNOVICADOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnOSNOVICADOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnOSNOVICADOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "OSNOVICADOPRINOS")
            Me.Columns.Add(columnOSNOVICADOPRINOS)
            columnMINDOPRINOS = New DataColumn("MINDOPRINOS", GetType(System.Decimal), "", MappingType.Element)
            ' MINDOPRINOS and MAXDOPRINOS are the only columns that accept DBNull. With a DBNull
            ' default, a row leaves them empty unless filled, so readers must test for DBNull
            ' before converting to Decimal, or the cast raises an InvalidCastException.
            columnMINDOPRINOS.AllowDBNull = True
            columnMINDOPRINOS.Caption = "Minimalna osnovica za obračun doprinosa"
            columnMINDOPRINOS.DefaultValue = Convert.DBNull
            columnMINDOPRINOS.ExtendedProperties.Add("IsKey", "false")
            columnMINDOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            columnMINDOPRINOS.ExtendedProperties.Add("VallevanType", "int")
            columnMINDOPRINOS.ExtendedProperties.Add("Description", "Minimalna osnovica za obračun doprinosa")
            columnMINDOPRINOS.ExtendedProperties.Add("Length", "12")
            columnMINDOPRINOS.ExtendedProperties.Add("Decimals", "2")
            columnMINDOPRINOS.ExtendedProperties.Add("IsDomainAttribute", "true")
            columnMINDOPRINOS.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            ' The AllowDBNulls entry mirrors the real AllowDBNull setting in every block of this
            ' method ("true" only here and on MAXDOPRINOS), so both must change together.
            columnMINDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "true")
            columnMINDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnMINDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnMINDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "MINDOPRINOS")
            Me.Columns.Add(columnMINDOPRINOS)
            ' Same configuration as MINDOPRINOS, including the nullable Decimal type and the
            ' VELIKIIZNOSI domain entries.
            columnMAXDOPRINOS = New DataColumn("MAXDOPRINOS", GetType(System.Decimal), "", MappingType.Element)
            columnMAXDOPRINOS.AllowDBNull = True
            columnMAXDOPRINOS.Caption = "Maksimalna osnovica za obračun doprinosa"
            columnMAXDOPRINOS.DefaultValue = Convert.DBNull
            columnMAXDOPRINOS.ExtendedProperties.Add("IsKey", "false")
            columnMAXDOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            columnMAXDOPRINOS.ExtendedProperties.Add("VallevanType", "int")
            columnMAXDOPRINOS.ExtendedProperties.Add("Description", "Maksimalna osnovica za obračun doprinosa")
            columnMAXDOPRINOS.ExtendedProperties.Add("Length", "12")
            columnMAXDOPRINOS.ExtendedProperties.Add("Decimals", "2")
            columnMAXDOPRINOS.ExtendedProperties.Add("IsDomainAttribute", "true")
            columnMAXDOPRINOS.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            columnMAXDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "true")
            columnMAXDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnMAXDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnMAXDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "MAXDOPRINOS")
            Me.Columns.Add(columnMAXDOPRINOS)
            ' Must follow the Columns.Add calls, because a primary key can only use columns that
            ' already belong to this table. It creates a unique constraint over the three values
            ' in this order. With constraints enforced, rows ("A", 5, 1) and ("A", 5, 2) coexist,
            ' but a second ("A", 5, 1) raises a ConstraintException. Rows.Find expects the key
            ' values in the same order.
            Me.PrimaryKey = New DataColumn() {columnIDOBRACUN, columnIDRADNIK, columnIDDOPRINOS}

            ' These entries go on the table's own ExtendedProperties rather than on a column.
            ' ParentLvl names OBRACUN1 as a string only; no DataRelation is created in this
            ' method.
            ExtendedProperties.Add("ParentLvl", "OBRACUN1")
            ' LevelName and Description are plain strings here, and nothing in this method checks
            ' that they match the table's name.
            ExtendedProperties.Add("LevelName", "OBRACUNLevel3")
            ExtendedProperties.Add("Description", "OBRACUN3")
            ' The value is "True" with a capital T, while the column entries use lowercase "true",
            ' so code that compares these strings case-sensitively will treat them as different
            ' values.
            ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub
#End Region 'OBRACUN3 row class
    End Class
#End Region 'Strongly typed data tables
End Class
