' Builds the schema of the OBRACUN6 table inside the OBRACUNDataSet typed dataset. InitClass
' creates 22 DataColumns, stores each one in its matching column field, sets its type,
' nullability, length and default, and adds it to the table in a fixed order. Each column and the
' table also get string entries in ExtendedProperties such as key flags, lengths and descriptions.
' The DataTable keeps these entries but does not enforce them. The method ends by setting a
' three-column primary key and table-level entries. It adds columns and properties without
' checking what already exists, so it must run only once on a table instance.
Option Strict Off
Option Explicit On

Partial Public Class OBRACUNDataSet
    Inherits DataSet

    Partial Public Class OBRACUN6DataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Creates and registers every column in a fixed order, so each ordinal position is set
        ''' here: IDOBRACUN is 0, IDRADNIK is 1, and so on down to NAZIVTIPOLAKSICE at 21. A second
        ''' call on the same table throws a DuplicateNameException from Columns.Add, and duplicate
        ''' keys in ExtendedProperties.Add throw an ArgumentException. The column fields must be
        ''' assigned before the PrimaryKey line at the end reads them.
        ''' </summary>
        Public Sub InitClass()
            ' An empty expression makes this a plain stored column, not a computed one.
            ' MappingType.Element means that when the table is written as XML, the value goes out
            ' as a child element, not as an attribute.
            columnIDOBRACUN = New DataColumn("IDOBRACUN", GetType(System.String), "", MappingType.Element)
            ' With AllowDBNull False, a row whose IDOBRACUN is still DBNull is rejected with a
            ' NoNullAllowedException when it is added to the table or when its edit ends.
            columnIDOBRACUN.AllowDBNull = False
            columnIDOBRACUN.Caption = "Šifra obraeuna"
            ' Only string columns honour MaxLength. Assigning a value of 12 or more characters
            ' here throws an ArgumentException instead of cutting the value short.
            columnIDOBRACUN.MaxLength = 11
            columnIDOBRACUN.DefaultValue = DBNull.Value
            ' These ExtendedProperties entries are only string metadata. "ReadOnly" = "true" does
            ' not set DataColumn.ReadOnly, so the column stays writable through the DataTable API.
            ' Key uniqueness comes only from the PrimaryKey set at the end of the method.
            columnIDOBRACUN.ExtendedProperties.Add("IsKey", "true")
            columnIDOBRACUN.ExtendedProperties.Add("ReadOnly", "true")
            ' Every value in these entries is a string, including numbers like "11" and flags like
            ' "false". Anything that reads them has to parse or compare text, not typed values.
            columnIDOBRACUN.ExtendedProperties.Add("VallevanType", "svchar")
            columnIDOBRACUN.ExtendedProperties.Add("Description", "Šifra obraeuna")
            columnIDOBRACUN.ExtendedProperties.Add("Length", "11")
            columnIDOBRACUN.ExtendedProperties.Add("Decimals", "0")
            columnIDOBRACUN.ExtendedProperties.Add("AllowDBNulls", "false")
            ' IDOBRACUN is the only column in this table that gets an "IsInReader" entry. A lookup
            ' of that key on any other column finds nothing.
            columnIDOBRACUN.ExtendedProperties.Add("IsInReader", "true")

            ' Each column ends with the same three "Vallevan." entries. "Vallevan.InternalName"
            ' repeats the column name exactly, so a column can be matched through its metadata
            ' even if its Caption differs.
            columnIDOBRACUN.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDOBRACUN.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDOBRACUN.ExtendedProperties.Add("Vallevan.InternalName", "IDOBRACUN")
            ' Adding the column here fixes its ordinal. Moving this block would shift the position
            ' of every column added after it.
            Me.Columns.Add(columnIDOBRACUN)

            ' IDRADNIK is the second part of the composite key. It is an Int32 with no default
            ' value, so like IDOBRACUN it must be set before a row is added.
            columnIDRADNIK = New DataColumn("IDRADNIK", GetType(System.Int32), "", MappingType.Element)
            columnIDRADNIK.AllowDBNull = False
            columnIDRADNIK.Caption = "Šifra radnika"
            columnIDRADNIK.DefaultValue = DBNull.Value
            columnIDRADNIK.ExtendedProperties.Add("IsKey", "true")
            columnIDRADNIK.ExtendedProperties.Add("ReadOnly", "true")
            columnIDRADNIK.ExtendedProperties.Add("VallevanType", "int")
            columnIDRADNIK.ExtendedProperties.Add("Description", "Šifra radnika")
            ' MaxLength is not set because it has no effect on non-string columns. The "Length" of
            ' "8" is metadata only and does not limit the Int32 range; a value such as 123456789
            ' with nine digits is accepted.
            columnIDRADNIK.ExtendedProperties.Add("Length", "8")
            columnIDRADNIK.ExtendedProperties.Add("Decimals", "0")
            columnIDRADNIK.ExtendedProperties.Add("AllowDBNulls", "false")

            columnIDRADNIK.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDRADNIK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDRADNIK.ExtendedProperties.Add("Vallevan.InternalName", "IDRADNIK")
            Me.Columns.Add(columnIDRADNIK)

            ' IDOLAKSICE is the third key part. The key therefore allows several rows per
            ' IDOBRACUN and IDRADNIK pair, one for each distinct IDOLAKSICE.
            columnIDOLAKSICE = New DataColumn("IDOLAKSICE", GetType(System.Int32), "", MappingType.Element)
            columnIDOLAKSICE.AllowDBNull = False
            columnIDOLAKSICE.Caption = "Šifra olakšice"
            columnIDOLAKSICE.DefaultValue = DBNull.Value
            columnIDOLAKSICE.ExtendedProperties.Add("IsKey", "true")
            ' IDOLAKSICE is one of only two columns whose "ReadOnly" entry is "false"; the other
            ' is OBRACUNATAOLAKSICA. Every other column, including the other two key columns,
            ' carries "true".
            columnIDOLAKSICE.ExtendedProperties.Add("ReadOnly", "false")
            columnIDOLAKSICE.ExtendedProperties.Add("VallevanType", "int")
            columnIDOLAKSICE.ExtendedProperties.Add("Description", "Šifra olakšice")
            columnIDOLAKSICE.ExtendedProperties.Add("Length", "5")
            columnIDOLAKSICE.ExtendedProperties.Add("Decimals", "0")
            columnIDOLAKSICE.ExtendedProperties.Add("AllowDBNulls", "false")

            columnIDOLAKSICE.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDOLAKSICE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDOLAKSICE.ExtendedProperties.Add("Vallevan.InternalName", "IDOLAKSICE")
            Me.Columns.Add(columnIDOLAKSICE)

            ' NAZIVOLAKSICE is the first non-key column. Like the other non-key columns, it has a
            ' non-null default, so a new row passes the null check without this column being set.
            columnNAZIVOLAKSICE = New DataColumn("NAZIVOLAKSICE", GetType(System.String), "", MappingType.Element)
            columnNAZIVOLAKSICE.AllowDBNull = False
            columnNAZIVOLAKSICE.Caption = "Naziv olakšice"
            columnNAZIVOLAKSICE.MaxLength = 100
            columnNAZIVOLAKSICE.DefaultValue = ""
            columnNAZIVOLAKSICE.ExtendedProperties.Add("IsKey", "false")
            columnNAZIVOLAKSICE.ExtendedProperties.Add("ReadOnly", "true")
            columnNAZIVOLAKSICE.ExtendedProperties.Add("VallevanType", "svchar")
            columnNAZIVOLAKSICE.ExtendedProperties.Add("Description", "Naziv olakšice")
            columnNAZIVOLAKSICE.ExtendedProperties.Add("Length", "100")
            columnNAZIVOLAKSICE.ExtendedProperties.Add("Decimals", "0")
            columnNAZIVOLAKSICE.ExtendedProperties.Add("AllowDBNulls", "false")

            columnNAZIVOLAKSICE.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnNAZIVOLAKSICE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnNAZIVOLAKSICE.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVOLAKSICE")
            Me.Columns.Add(columnNAZIVOLAKSICE)

            ' IDGRUPEOLAKSICA is an Int32 that is not part of the key and must not be null. Its
            ' default of 0 lets rows be added without a group value.
            columnIDGRUPEOLAKSICA = New DataColumn("IDGRUPEOLAKSICA", GetType(System.Int32), "", MappingType.Element)
            columnIDGRUPEOLAKSICA.AllowDBNull = False
            columnIDGRUPEOLAKSICA.Caption = "Šifra grupe olakšica"
            ' The default is cast explicitly to Int32, so it already matches the column type. The
            ' Decimal columns below instead pass a plain Integer literal.
            columnIDGRUPEOLAKSICA.DefaultValue = CType(0, System.Int32)
            columnIDGRUPEOLAKSICA.ExtendedProperties.Add("IsKey", "false")
            columnIDGRUPEOLAKSICA.ExtendedProperties.Add("ReadOnly", "true")
            columnIDGRUPEOLAKSICA.ExtendedProperties.Add("VallevanType", "int")
            columnIDGRUPEOLAKSICA.ExtendedProperties.Add("Description", "Šifra grupe olakšica")
            columnIDGRUPEOLAKSICA.ExtendedProperties.Add("Length", "5")
            columnIDGRUPEOLAKSICA.ExtendedProperties.Add("Decimals", "0")
            columnIDGRUPEOLAKSICA.ExtendedProperties.Add("AllowDBNulls", "false")

            columnIDGRUPEOLAKSICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDGRUPEOLAKSICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDGRUPEOLAKSICA.ExtendedProperties.Add("Vallevan.InternalName", "IDGRUPEOLAKSICA")
            Me.Columns.Add(columnIDGRUPEOLAKSICA)

            columnNAZIVGRUPEOLAKSICA = New DataColumn("NAZIVGRUPEOLAKSICA", GetType(System.String), "", MappingType.Element)
            columnNAZIVGRUPEOLAKSICA.AllowDBNull = False
            columnNAZIVGRUPEOLAKSICA.Caption = "Naziv grupe olakšice"
            columnNAZIVGRUPEOLAKSICA.MaxLength = 100
            columnNAZIVGRUPEOLAKSICA.DefaultValue = ""
            columnNAZIVGRUPEOLAKSICA.ExtendedProperties.Add("IsKey", "false")
            columnNAZIVGRUPEOLAKSICA.ExtendedProperties.Add("ReadOnly", "true")
            columnNAZIVGRUPEOLAKSICA.ExtendedProperties.Add("VallevanType", "svchar")
            columnNAZIVGRUPEOLAKSICA.ExtendedProperties.Add("Description", "Naziv grupe olakšice")
            columnNAZIVGRUPEOLAKSICA.ExtendedProperties.Add("Length", "100")
            columnNAZIVGRUPEOLAKSICA.ExtendedProperties.Add("Decimals", "0")
            columnNAZIVGRUPEOLAKSICA.ExtendedProperties.Add("AllowDBNulls", "false")

            columnNAZIVGRUPEOLAKSICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnNAZIVGRUPEOLAKSICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnNAZIVGRUPEOLAKSICA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVGRUPEOLAKSICA")
            Me.Columns.Add(columnNAZIVGRUPEOLAKSICA)

            ' MAXIMALNIIZNOSGRUPE is held as a System.Decimal, so amounts keep exact decimal
            ' fractions instead of binary floating-point ones.
            columnMAXIMALNIIZNOSGRUPE = New DataColumn("MAXIMALNIIZNOSGRUPE", GetType(System.Decimal), "", MappingType.Element)
            columnMAXIMALNIIZNOSGRUPE.AllowDBNull = False
            columnMAXIMALNIIZNOSGRUPE.Caption = "Maks. iznos olakšica u grupi"
            ' An Integer 0 is assigned as the default of a Decimal column. DataColumn converts a
            ' default value to the column's DataType when it is assigned, so new rows hold Decimal
            ' 0.
            columnMAXIMALNIIZNOSGRUPE.DefaultValue = 0
            columnMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("IsKey", "false")
            columnMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("ReadOnly", "true")
            columnMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("VallevanType", "int")
            columnMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("Description", "Maks. iznos olakšica u grupi")
            ' "Length" "12" and "Decimals" "2" are not enforced by the DataTable. For example,
            ' 1234.567 is stored with three fraction digits unless some other code rounds it.
            columnMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("Length", "12")
            columnMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("Decimals", "2")
            ' Only three columns carry "IsDomainAttribute" and the "DomainType" of "VELIKIIZNOSI":
            ' MAXIMALNIIZNOSGRUPE, IZNOSOLAKSICE and OBRACUNATAOLAKSICA.
            columnMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("IsDomainAttribute", "true")
            columnMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            columnMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("AllowDBNulls", "false")

            columnMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnMAXIMALNIIZNOSGRUPE.ExtendedProperties.Add("Vallevan.InternalName", "MAXIMALNIIZNOSGRUPE")
            Me.Columns.Add(columnMAXIMALNIIZNOSGRUPE)

            ' IZNOSOLAKSICE is set up the same way as MAXIMALNIIZNOSGRUPE: Decimal, not null,
            ' default 0 and the same domain entries. A change to one of them may need to be made
            ' to the other as well.
            columnIZNOSOLAKSICE = New DataColumn("IZNOSOLAKSICE", GetType(System.Decimal), "", MappingType.Element)
            columnIZNOSOLAKSICE.AllowDBNull = False
            columnIZNOSOLAKSICE.Caption = "Iznos olakšice"
            ' The Integer 0 is converted to Decimal 0 here too, so a newly created row shows a
            ' zero amount, not null.
            columnIZNOSOLAKSICE.DefaultValue = 0
            columnIZNOSOLAKSICE.ExtendedProperties.Add("IsKey", "false")
            columnIZNOSOLAKSICE.ExtendedProperties.Add("ReadOnly", "true")
            columnIZNOSOLAKSICE.ExtendedProperties.Add("VallevanType", "int")
            columnIZNOSOLAKSICE.ExtendedProperties.Add("Description", "Iznos olakšice")
            columnIZNOSOLAKSICE.ExtendedProperties.Add("Length", "12")
            columnIZNOSOLAKSICE.ExtendedProperties.Add("Decimals", "2")
            columnIZNOSOLAKSICE.ExtendedProperties.Add("IsDomainAttribute", "true")
            columnIZNOSOLAKSICE.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            columnIZNOSOLAKSICE.ExtendedProperties.Add("AllowDBNulls", "false")

            columnIZNOSOLAKSICE.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIZNOSOLAKSICE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIZNOSOLAKSICE.ExtendedProperties.Add("Vallevan.InternalName", "IZNOSOLAKSICE")
            Me.Columns.Add(columnIZNOSOLAKSICE)

            ' MOOLAKSICA is the first column that allows nulls. In this group, AllowDBNull and the
            ' "AllowDBNulls" entry agree column by column, so a change to one should be made to
            ' the other.
            columnMOOLAKSICA = New DataColumn("MOOLAKSICA", GetType(System.String), "", MappingType.Element)
            columnMOOLAKSICA.AllowDBNull = True
            columnMOOLAKSICA.Caption = "Model odobrenja olakšice"
            columnMOOLAKSICA.MaxLength = 2
            ' The length limit of 2 still applies when the value is not null. Assigning "123"
            ' throws, while "" and DBNull are both accepted.
            columnMOOLAKSICA.DefaultValue = ""
            columnMOOLAKSICA.ExtendedProperties.Add("IsKey", "false")
            columnMOOLAKSICA.ExtendedProperties.Add("ReadOnly", "true")
            columnMOOLAKSICA.ExtendedProperties.Add("VallevanType", "svchar")
            columnMOOLAKSICA.ExtendedProperties.Add("Description", "Model odobrenja olakšice")
            columnMOOLAKSICA.ExtendedProperties.Add("Length", "2")
            columnMOOLAKSICA.ExtendedProperties.Add("Decimals", "0")
            columnMOOLAKSICA.ExtendedProperties.Add("AllowDBNulls", "true")

            columnMOOLAKSICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnMOOLAKSICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnMOOLAKSICA.ExtendedProperties.Add("Vallevan.InternalName", "MOOLAKSICA")
            Me.Columns.Add(columnMOOLAKSICA)

            ' POOLAKSICA is nullable with a 22-character limit. Its settings match PZOLAKSICA,
            ' which is added later in the method.
            columnPOOLAKSICA = New DataColumn("POOLAKSICA", GetType(System.String), "", MappingType.Element)
            columnPOOLAKSICA.AllowDBNull = True
            columnPOOLAKSICA.Caption = "Poziv na broj odobrenja olakšice"
            columnPOOLAKSICA.MaxLength = 22
            columnPOOLAKSICA.DefaultValue = ""
            columnPOOLAKSICA.ExtendedProperties.Add("IsKey", "false")
            columnPOOLAKSICA.ExtendedProperties.Add("ReadOnly", "true")
            columnPOOLAKSICA.ExtendedProperties.Add("VallevanType", "svchar")
            columnPOOLAKSICA.ExtendedProperties.Add("Description", "Poziv na broj odobrenja olakšice")
            columnPOOLAKSICA.ExtendedProperties.Add("Length", "22")
            columnPOOLAKSICA.ExtendedProperties.Add("Decimals", "0")
            columnPOOLAKSICA.ExtendedProperties.Add("AllowDBNulls", "true")

            columnPOOLAKSICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnPOOLAKSICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnPOOLAKSICA.ExtendedProperties.Add("Vallevan.InternalName", "POOLAKSICA")
            Me.Columns.Add(columnPOOLAKSICA)

            ' MZOLAKSICA has the same settings as MOOLAKSICA: a nullable 2-character string with
            ' an empty default.
            columnMZOLAKSICA = New DataColumn("MZOLAKSICA", GetType(System.String), "", MappingType.Element)
            columnMZOLAKSICA.AllowDBNull = True
            columnMZOLAKSICA.Caption = "Model zaduženja"
            columnMZOLAKSICA.MaxLength = 2
            columnMZOLAKSICA.DefaultValue = ""
            columnMZOLAKSICA.ExtendedProperties.Add("IsKey", "false")
            columnMZOLAKSICA.ExtendedProperties.Add("ReadOnly", "true")
            columnMZOLAKSICA.ExtendedProperties.Add("VallevanType", "svchar")
            columnMZOLAKSICA.ExtendedProperties.Add("Description", "Model zaduženja")
            columnMZOLAKSICA.ExtendedProperties.Add("Length", "2")
            columnMZOLAKSICA.ExtendedProperties.Add("Decimals", "0")
            columnMZOLAKSICA.ExtendedProperties.Add("AllowDBNulls", "true")

            columnMZOLAKSICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnMZOLAKSICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnMZOLAKSICA.ExtendedProperties.Add("Vallevan.InternalName", "MZOLAKSICA")
            Me.Columns.Add(columnMZOLAKSICA)

            ' VBDIOLAKSICA must not be null, but its default is "", so a row added without this
            ' value holds an empty string instead of failing.
            columnVBDIOLAKSICA = New DataColumn("VBDIOLAKSICA", GetType(System.String), "", MappingType.Element)
            columnVBDIOLAKSICA.AllowDBNull = False
            columnVBDIOLAKSICA.Caption = "VBDI žiro računa olakšice"
            ' The limit of 7 is checked only on length. Digits and letters are accepted alike,
            ' because no format check is made here.
            columnVBDIOLAKSICA.MaxLength = 7
            columnVBDIOLAKSICA.DefaultValue = ""
            columnVBDIOLAKSICA.ExtendedProperties.Add("IsKey", "false")
            columnVBDIOLAKSICA.ExtendedProperties.Add("ReadOnly", "true")
            columnVBDIOLAKSICA.ExtendedProperties.Add("VallevanType", "svchar")
            columnVBDIOLAKSICA.ExtendedProperties.Add("Description", "VBDI žiro računa olakšice")
            columnVBDIOLAKSICA.ExtendedProperties.Add("Length", "7")
            columnVBDIOLAKSICA.ExtendedProperties.Add("Decimals", "0")
            columnVBDIOLAKSICA.ExtendedProperties.Add("AllowDBNulls", "false")

            columnVBDIOLAKSICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnVBDIOLAKSICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnVBDIOLAKSICA.ExtendedProperties.Add("Vallevan.InternalName", "VBDIOLAKSICA")
            Me.Columns.Add(columnVBDIOLAKSICA)

            ' RZRNOLAKSICA follows the same pattern with a limit of 10 characters. An 11-character
            ' value throws when it is assigned.
            columnRZRNOLAKSICA = New DataColumn("RZRNOLAKSICA", GetType(System.String), "", MappingType.Element)
            columnRZRNOLAKSICA.AllowDBNull = False
            columnRZRNOLAKSICA.Caption = "Broj žiro računa olakšice"
            columnRZRNOLAKSICA.MaxLength = 10
            columnRZRNOLAKSICA.DefaultValue = ""
            columnRZRNOLAKSICA.ExtendedProperties.Add("IsKey", "false")
            columnRZRNOLAKSICA.ExtendedProperties.Add("ReadOnly", "true")
            columnRZRNOLAKSICA.ExtendedProperties.Add("VallevanType", "svchar")
            columnRZRNOLAKSICA.ExtendedProperties.Add("Description", "Broj žiro računa olakšice")
            columnRZRNOLAKSICA.ExtendedProperties.Add("Length", "10")
            columnRZRNOLAKSICA.ExtendedProperties.Add("Decimals", "0")
            columnRZRNOLAKSICA.ExtendedProperties.Add("AllowDBNulls", "false")

            columnRZRNOLAKSICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnRZRNOLAKSICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnRZRNOLAKSICA.ExtendedProperties.Add("Vallevan.InternalName", "RZRNOLAKSICA")
            Me.Columns.Add(columnRZRNOLAKSICA)

            ' Of the three PRIMATELJOLAKSICA columns, only the first disallows nulls. The second
            ' and third allow DBNull, and all three are limited to 20 characters.
            columnPRIMATELJOLAKSICA1 = New DataColumn("PRIMATELJOLAKSICA1", GetType(System.String), "", MappingType.Element)
            columnPRIMATELJOLAKSICA1.AllowDBNull = False
            columnPRIMATELJOLAKSICA1.Caption = "Primatelj olakšice (1)"
            columnPRIMATELJOLAKSICA1.MaxLength = 20
            columnPRIMATELJOLAKSICA1.DefaultValue = ""
            columnPRIMATELJOLAKSICA1.ExtendedProperties.Add("IsKey", "false")
            columnPRIMATELJOLAKSICA1.ExtendedProperties.Add("ReadOnly", "true")
            columnPRIMATELJOLAKSICA1.ExtendedProperties.Add("VallevanType", "svchar")
            columnPRIMATELJOLAKSICA1.ExtendedProperties.Add("Description", "Primatelj olakšice (1)")
            columnPRIMATELJOLAKSICA1.ExtendedProperties.Add("Length", "20")
            columnPRIMATELJOLAKSICA1.ExtendedProperties.Add("Decimals", "0")
            columnPRIMATELJOLAKSICA1.ExtendedProperties.Add("AllowDBNulls", "false")

            columnPRIMATELJOLAKSICA1.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnPRIMATELJOLAKSICA1.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnPRIMATELJOLAKSICA1.ExtendedProperties.Add("Vallevan.InternalName", "PRIMATELJOLAKSICA1")
            Me.Columns.Add(columnPRIMATELJOLAKSICA1)

            ' PRIMATELJOLAKSICA2 allows nulls but still defaults to "", so an unset second line
            ' reads as empty, not null.
            columnPRIMATELJOLAKSICA2 = New DataColumn("PRIMATELJOLAKSICA2", GetType(System.String), "", MappingType.Element)
            columnPRIMATELJOLAKSICA2.AllowDBNull = True
            columnPRIMATELJOLAKSICA2.Caption = "Primatelj olakšice (2)"
            columnPRIMATELJOLAKSICA2.MaxLength = 20
            columnPRIMATELJOLAKSICA2.DefaultValue = ""
            columnPRIMATELJOLAKSICA2.ExtendedProperties.Add("IsKey", "false")
            columnPRIMATELJOLAKSICA2.ExtendedProperties.Add("ReadOnly", "true")
            columnPRIMATELJOLAKSICA2.ExtendedProperties.Add("VallevanType", "svchar")
            columnPRIMATELJOLAKSICA2.ExtendedProperties.Add("Description", "Primatelj olakšice (2)")
            columnPRIMATELJOLAKSICA2.ExtendedProperties.Add("Length", "20")
            columnPRIMATELJOLAKSICA2.ExtendedProperties.Add("Decimals", "0")
            columnPRIMATELJOLAKSICA2.ExtendedProperties.Add("AllowDBNulls", "true")

            columnPRIMATELJOLAKSICA2.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnPRIMATELJOLAKSICA2.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnPRIMATELJOLAKSICA2.ExtendedProperties.Add("Vallevan.InternalName", "PRIMATELJOLAKSICA2")
            Me.Columns.Add(columnPRIMATELJOLAKSICA2)

            columnPRIMATELJOLAKSICA3 = New DataColumn("PRIMATELJOLAKSICA3", GetType(System.String), "", MappingType.Element)
            columnPRIMATELJOLAKSICA3.AllowDBNull = True
            columnPRIMATELJOLAKSICA3.Caption = "Primatelj olakšice (3)"
            columnPRIMATELJOLAKSICA3.MaxLength = 20
            columnPRIMATELJOLAKSICA3.DefaultValue = ""
            columnPRIMATELJOLAKSICA3.ExtendedProperties.Add("IsKey", "false")
            columnPRIMATELJOLAKSICA3.ExtendedProperties.Add("ReadOnly", "true")
            columnPRIMATELJOLAKSICA3.ExtendedProperties.Add("VallevanType", "svchar")
            columnPRIMATELJOLAKSICA3.ExtendedProperties.Add("Description", "Primatelj olakšice (3)")
            columnPRIMATELJOLAKSICA3.ExtendedProperties.Add("Length", "20")
            columnPRIMATELJOLAKSICA3.ExtendedProperties.Add("Decimals", "0")
            columnPRIMATELJOLAKSICA3.ExtendedProperties.Add("AllowDBNulls", "true")

            columnPRIMATELJOLAKSICA3.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnPRIMATELJOLAKSICA3.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnPRIMATELJOLAKSICA3.ExtendedProperties.Add("Vallevan.InternalName", "PRIMATELJOLAKSICA3")
            Me.Columns.Add(columnPRIMATELJOLAKSICA3)

            ' SIFRAOPISAPLACANJAOLAKSICA must not be null and is limited to 2 characters. Its
            ' empty default lets rows be added without it.
            columnSIFRAOPISAPLACANJAOLAKSICA = New DataColumn("SIFRAOPISAPLACANJAOLAKSICA", GetType(System.String), "", MappingType.Element)
            columnSIFRAOPISAPLACANJAOLAKSICA.AllowDBNull = False
            columnSIFRAOPISAPLACANJAOLAKSICA.Caption = "Šifra opisa plaćanja olakšice"
            columnSIFRAOPISAPLACANJAOLAKSICA.MaxLength = 2
            columnSIFRAOPISAPLACANJAOLAKSICA.DefaultValue = ""
            columnSIFRAOPISAPLACANJAOLAKSICA.ExtendedProperties.Add("IsKey", "false")
            columnSIFRAOPISAPLACANJAOLAKSICA.ExtendedProperties.Add("ReadOnly", "true")
            columnSIFRAOPISAPLACANJAOLAKSICA.ExtendedProperties.Add("VallevanType", "svchar")
            columnSIFRAOPISAPLACANJAOLAKSICA.ExtendedProperties.Add("Description", "Šifra opisa plaćanja olakšice")
            columnSIFRAOPISAPLACANJAOLAKSICA.ExtendedProperties.Add("Length", "2")
            columnSIFRAOPISAPLACANJAOLAKSICA.ExtendedProperties.Add("Decimals", "0")
            columnSIFRAOPISAPLACANJAOLAKSICA.ExtendedProperties.Add("AllowDBNulls", "false")

            columnSIFRAOPISAPLACANJAOLAKSICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnSIFRAOPISAPLACANJAOLAKSICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnSIFRAOPISAPLACANJAOLAKSICA.ExtendedProperties.Add("Vallevan.InternalName", "SIFRAOPISAPLACANJAOLAKSICA")
            Me.Columns.Add(columnSIFRAOPISAPLACANJAOLAKSICA)

            ' OPISPLACANJAOLAKSICA allows at most 36 characters. A 37-character value throws
            ' instead of being shortened.
            columnOPISPLACANJAOLAKSICA = New DataColumn("OPISPLACANJAOLAKSICA", GetType(System.String), "", MappingType.Element)
            columnOPISPLACANJAOLAKSICA.AllowDBNull = False
            columnOPISPLACANJAOLAKSICA.Caption = "Opis plaćanja olakšice"
            columnOPISPLACANJAOLAKSICA.MaxLength = 36
            columnOPISPLACANJAOLAKSICA.DefaultValue = ""
            columnOPISPLACANJAOLAKSICA.ExtendedProperties.Add("IsKey", "false")
            columnOPISPLACANJAOLAKSICA.ExtendedProperties.Add("ReadOnly", "true")
            columnOPISPLACANJAOLAKSICA.ExtendedProperties.Add("VallevanType", "svchar")
            columnOPISPLACANJAOLAKSICA.ExtendedProperties.Add("Description", "Opis plaćanja olakšice")
            columnOPISPLACANJAOLAKSICA.ExtendedProperties.Add("Length", "36")
            columnOPISPLACANJAOLAKSICA.ExtendedProperties.Add("Decimals", "0")
            columnOPISPLACANJAOLAKSICA.ExtendedProperties.Add("AllowDBNulls", "false")

            columnOPISPLACANJAOLAKSICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnOPISPLACANJAOLAKSICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnOPISPLACANJAOLAKSICA.ExtendedProperties.Add("Vallevan.InternalName", "OPISPLACANJAOLAKSICA")
            Me.Columns.Add(columnOPISPLACANJAOLAKSICA)

            ' The Caption and "Description" of OBRACUNATAOLAKSICA repeat its column name, unlike
            ' the other columns, whose captions are separate text.
            columnOBRACUNATAOLAKSICA = New DataColumn("OBRACUNATAOLAKSICA", GetType(System.Decimal), "", MappingType.Element)
            columnOBRACUNATAOLAKSICA.AllowDBNull = False
            columnOBRACUNATAOLAKSICA.Caption = "OBRACUNATAOLAKSICA"
            ' This is the only non-key column whose default is DBNull while nulls are disallowed.
            ' Every row must have OBRACUNATAOLAKSICA assigned before it is added, or a
            ' NoNullAllowedException follows.
            columnOBRACUNATAOLAKSICA.DefaultValue = DBNull.Value
            columnOBRACUNATAOLAKSICA.ExtendedProperties.Add("IsKey", "false")
            ' With "ReadOnly" = "false", this and IDOLAKSICE are the only columns not flagged as
            ' read-only in their metadata.
            columnOBRACUNATAOLAKSICA.ExtendedProperties.Add("ReadOnly", "false")
            columnOBRACUNATAOLAKSICA.ExtendedProperties.Add("VallevanType", "int")
            columnOBRACUNATAOLAKSICA.ExtendedProperties.Add("Description", "OBRACUNATAOLAKSICA")
            columnOBRACUNATAOLAKSICA.ExtendedProperties.Add("Length", "12")
            columnOBRACUNATAOLAKSICA.ExtendedProperties.Add("Decimals", "2")
            columnOBRACUNATAOLAKSICA.ExtendedProperties.Add("IsDomainAttribute", "true")
            columnOBRACUNATAOLAKSICA.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            columnOBRACUNATAOLAKSICA.ExtendedProperties.Add("AllowDBNulls", "false")

            columnOBRACUNATAOLAKSICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnOBRACUNATAOLAKSICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnOBRACUNATAOLAKSICA.ExtendedProperties.Add("Vallevan.InternalName", "OBRACUNATAOLAKSICA")
            Me.Columns.Add(columnOBRACUNATAOLAKSICA)

            ' PZOLAKSICA is added after OBRACUNATAOLAKSICA, so its ordinal comes after that column
            ' and not next to the other nullable payment-reference columns.
            columnPZOLAKSICA = New DataColumn("PZOLAKSICA", GetType(System.String), "", MappingType.Element)
            columnPZOLAKSICA.AllowDBNull = True
            columnPZOLAKSICA.Caption = "Poziv na broj zaduženja"
            columnPZOLAKSICA.MaxLength = 22
            columnPZOLAKSICA.DefaultValue = ""
            columnPZOLAKSICA.ExtendedProperties.Add("IsKey", "false")
            columnPZOLAKSICA.ExtendedProperties.Add("ReadOnly", "true")
            columnPZOLAKSICA.ExtendedProperties.Add("VallevanType", "svchar")
            columnPZOLAKSICA.ExtendedProperties.Add("Description", "Poziv na broj zaduženja")
            columnPZOLAKSICA.ExtendedProperties.Add("Length", "22")
            columnPZOLAKSICA.ExtendedProperties.Add("Decimals", "0")
            columnPZOLAKSICA.ExtendedProperties.Add("AllowDBNulls", "true")

            columnPZOLAKSICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnPZOLAKSICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnPZOLAKSICA.ExtendedProperties.Add("Vallevan.InternalName", "PZOLAKSICA")
            Me.Columns.Add(columnPZOLAKSICA)

            ' IDTIPOLAKSICE uses an explicit Int32 zero default, like IDGRUPEOLAKSICA, so rows
            ' added without a type hold 0.
            columnIDTIPOLAKSICE = New DataColumn("IDTIPOLAKSICE", GetType(System.Int32), "", MappingType.Element)
            columnIDTIPOLAKSICE.AllowDBNull = False
            columnIDTIPOLAKSICE.Caption = "Tip olakšice"
            columnIDTIPOLAKSICE.DefaultValue = CType(0, System.Int32)
            columnIDTIPOLAKSICE.ExtendedProperties.Add("IsKey", "false")
            columnIDTIPOLAKSICE.ExtendedProperties.Add("ReadOnly", "true")
            columnIDTIPOLAKSICE.ExtendedProperties.Add("VallevanType", "int")
            columnIDTIPOLAKSICE.ExtendedProperties.Add("Description", "Tip olakšice")
            columnIDTIPOLAKSICE.ExtendedProperties.Add("Length", "5")
            columnIDTIPOLAKSICE.ExtendedProperties.Add("Decimals", "0")
            columnIDTIPOLAKSICE.ExtendedProperties.Add("AllowDBNulls", "false")

            columnIDTIPOLAKSICE.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDTIPOLAKSICE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDTIPOLAKSICE.ExtendedProperties.Add("Vallevan.InternalName", "IDTIPOLAKSICE")
            Me.Columns.Add(columnIDTIPOLAKSICE)

            ' NAZIVTIPOLAKSICE is the last column, at ordinal 21, with a 50-character limit. Any
            ' new column added after it would take ordinal 22.
            columnNAZIVTIPOLAKSICE = New DataColumn("NAZIVTIPOLAKSICE", GetType(System.String), "", MappingType.Element)
            columnNAZIVTIPOLAKSICE.AllowDBNull = False
            columnNAZIVTIPOLAKSICE.Caption = "Naziv tipa olakšice"
            columnNAZIVTIPOLAKSICE.MaxLength = 50
            columnNAZIVTIPOLAKSICE.DefaultValue = ""
            columnNAZIVTIPOLAKSICE.ExtendedProperties.Add("IsKey", "false")
            columnNAZIVTIPOLAKSICE.ExtendedProperties.Add("ReadOnly", "true")
            columnNAZIVTIPOLAKSICE.ExtendedProperties.Add("VallevanType", "svchar")
            columnNAZIVTIPOLAKSICE.ExtendedProperties.Add("Description", "Naziv tipa olakšice")
            columnNAZIVTIPOLAKSICE.ExtendedProperties.Add("Length", "50")
            columnNAZIVTIPOLAKSICE.ExtendedProperties.Add("Decimals", "0")
            columnNAZIVTIPOLAKSICE.ExtendedProperties.Add("AllowDBNulls", "false")

            columnNAZIVTIPOLAKSICE.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnNAZIVTIPOLAKSICE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnNAZIVTIPOLAKSICE.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVTIPOLAKSICE")
            Me.Columns.Add(columnNAZIVTIPOLAKSICE)
            ' The key must be set after all three columns are in Columns, because key columns must
            ' belong to this table. Setting it creates a unique constraint on the three values.
            ' For example, adding a second row with the same IDOBRACUN, IDRADNIK and IDOLAKSICE
            ' throws a ConstraintException. Rows.Find then takes the three values in this order.
            Me.PrimaryKey = New DataColumn() {columnIDOBRACUN, columnIDRADNIK, columnIDOLAKSICE}
            ' "ParentLvl" names OBRACUN1 only as a string. No DataRelation or ForeignKeyConstraint
            ' is created here, so rows can be added without a matching parent row.
            Me.ExtendedProperties.Add("ParentLvl", "OBRACUN1")
            Me.ExtendedProperties.Add("LevelName", "OBRACUNLevel6")
            Me.ExtendedProperties.Add("Description", "OBRACUN6")
            ' This value is "True" with a capital T, while the column entries use lowercase "true"
            ' and "false". A case-sensitive comparison tells the two spellings apart.
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")

        End Sub

    End Class

End Class
