' Defines one nested table of the OBRACUNDataSet: a typed DataTable whose rows are OBRACUN2Row
' objects. InitClass builds the table's fifteen columns in a fixed order, attaches per-column
' metadata in ExtendedProperties, and sets a five-column composite primary key. It has to run once
' on an empty table before any row is created or read, because every column field stays Nothing
' until then. The overrides make NewRow and the framework produce OBRACUN2Row instances, and
' re-raise the standard row events as typed OBRACUN2Row events. A deleted row also marks its
' parent row, reached through the relation named "OBRACUN1_OBRACUN2", as modified.
Partial Public Class OBRACUNDataSet
    Inherits DataSet

    Partial Public Class OBRACUN2DataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Public column references are assigned only inside InitClass, so any access before
        ''' InitClass runs gets Nothing. The order in which InitClass adds them to Columns fixes
        ''' each column's ordinal position.
        ''' </summary>
        Public columnIDOBRACUN As DataColumn
        Public columnIDRADNIK As DataColumn
        Public columnIDELEMENT As DataColumn
        Public columnELEMENTRAZDOBLJEOD As DataColumn
        Public columnELEMENTRAZDOBLJEDO As DataColumn
        Public columnNAZIVELEMENT As DataColumn
        Public columnIDVRSTAELEMENTA As DataColumn
        Public columnNAZIVVRSTAELEMENT As DataColumn
        Public columnIDOSNOVAOSIGURANJA As DataColumn
        Public columnNAZIVOSNOVAOSIGURANJA As DataColumn
        Public columnRAZDOBLJESESMIJEPREKLAPATI As DataColumn
        Public columnOBRSATI As DataColumn
        Public columnOBRSATNICA As DataColumn
        Public columnOBRIZNOS As DataColumn
        Public columnOBRPOSTOTAK As DataColumn

        ''' <summary>
        ''' Builds every column the same way: construct it, set the constraints DataTable enforces
        ''' (type, AllowDBNull, MaxLength, DefaultValue), add string metadata, then add it to
        ''' Columns. It can run only once per instance, because Columns.Add rejects a duplicate
        ''' column name and ExtendedProperties.Add rejects a duplicate key.
        ''' </summary>
        Public Sub InitClass()
            ' AllowDBNull False together with a DBNull default means a new row starts with no
            ' value here. The caller must assign one before the row is added to the table, or the
            ' add fails with a NoNullAllowedException. The same holds for every other non-null
            ' column whose default is DBNull.
            columnIDOBRACUN = New DataColumn("IDOBRACUN", GetType(System.String), "", MappingType.Element)
            columnIDOBRACUN.AllowDBNull = False
            columnIDOBRACUN.Caption = "Šifra obraeuna"
            ' MaxLength is enforced on string columns: assigning a value longer than 11 characters
            ' throws, rather than truncating the value.
            columnIDOBRACUN.MaxLength = 11
            columnIDOBRACUN.DefaultValue = System.Convert.DBNull
            ' ExtendedProperties entries are only metadata for other code to read. "ReadOnly" here
            ' does not set DataColumn.ReadOnly, and "Length" or "Decimals" are not checked by the
            ' DataTable.
            columnIDOBRACUN.ExtendedProperties.Add("IsKey", "true")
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
            Me.Columns.Add(columnIDOBRACUN)

            ' For an Int32 column there is no MaxLength check, so the "Length" value of 8 is
            ' informational only and any Int32 value is accepted.
            columnIDRADNIK = New DataColumn("IDRADNIK", GetType(System.Int32), "", MappingType.Element)
            columnIDRADNIK.AllowDBNull = False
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
            Me.Columns.Add(columnIDRADNIK)

            ' IDELEMENT is part of the key like the two columns before it, but its metadata marks
            ' it editable ("ReadOnly" false), while IDOBRACUN and IDRADNIK are marked read-only.
            columnIDELEMENT = New DataColumn("IDELEMENT", GetType(System.Int32), "", MappingType.Element)
            columnIDELEMENT.AllowDBNull = False
            columnIDELEMENT.Caption = "Šifra elementa"
            columnIDELEMENT.DefaultValue = System.Convert.DBNull
            columnIDELEMENT.ExtendedProperties.Add("IsKey", "true")
            columnIDELEMENT.ExtendedProperties.Add("ReadOnly", "false")
            columnIDELEMENT.ExtendedProperties.Add("VallevanType", "int")
            columnIDELEMENT.ExtendedProperties.Add("Description", "Šifra elementa")
            columnIDELEMENT.ExtendedProperties.Add("Length", "5")
            columnIDELEMENT.ExtendedProperties.Add("Decimals", "0")
            columnIDELEMENT.ExtendedProperties.Add("AllowDBNulls", "false")

            columnIDELEMENT.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDELEMENT.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDELEMENT.ExtendedProperties.Add("Vallevan.InternalName", "IDELEMENT")
            Me.Columns.Add(columnIDELEMENT)

            ' The period start and end dates are both key columns, so one element can appear
            ' several times for the same IDOBRACUN and IDRADNIK as long as the dates differ. For
            ' example, rows for element 5 covering the 1st–15th and the 16th–30th are distinct
            ' keys. Repeating the same five values raises a ConstraintException.
            columnELEMENTRAZDOBLJEOD = New DataColumn("ELEMENTRAZDOBLJEOD", GetType(System.DateTime), "", MappingType.Element)
            columnELEMENTRAZDOBLJEOD.AllowDBNull = False
            columnELEMENTRAZDOBLJEOD.Caption = "ELEMENTRAZDOBLJEOD"
            columnELEMENTRAZDOBLJEOD.DefaultValue = System.Convert.DBNull
            columnELEMENTRAZDOBLJEOD.ExtendedProperties.Add("IsKey", "true")
            columnELEMENTRAZDOBLJEOD.ExtendedProperties.Add("ReadOnly", "false")
            columnELEMENTRAZDOBLJEOD.ExtendedProperties.Add("VallevanType", "date")
            columnELEMENTRAZDOBLJEOD.ExtendedProperties.Add("Description", "ELEMENTRAZDOBLJEOD")
            columnELEMENTRAZDOBLJEOD.ExtendedProperties.Add("Length", "8")
            columnELEMENTRAZDOBLJEOD.ExtendedProperties.Add("Decimals", "0")
            columnELEMENTRAZDOBLJEOD.ExtendedProperties.Add("AllowDBNulls", "false")

            columnELEMENTRAZDOBLJEOD.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnELEMENTRAZDOBLJEOD.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnELEMENTRAZDOBLJEOD.ExtendedProperties.Add("Vallevan.InternalName", "ELEMENTRAZDOBLJEOD")
            Me.Columns.Add(columnELEMENTRAZDOBLJEOD)

            columnELEMENTRAZDOBLJEDO = New DataColumn("ELEMENTRAZDOBLJEDO", GetType(System.DateTime), "", MappingType.Element)
            columnELEMENTRAZDOBLJEDO.AllowDBNull = False
            columnELEMENTRAZDOBLJEDO.Caption = "ELEMENTRAZDOBLJEDO"
            columnELEMENTRAZDOBLJEDO.DefaultValue = System.Convert.DBNull
            columnELEMENTRAZDOBLJEDO.ExtendedProperties.Add("IsKey", "true")
            columnELEMENTRAZDOBLJEDO.ExtendedProperties.Add("ReadOnly", "false")
            columnELEMENTRAZDOBLJEDO.ExtendedProperties.Add("VallevanType", "date")
            columnELEMENTRAZDOBLJEDO.ExtendedProperties.Add("Description", "ELEMENTRAZDOBLJEDO")
            columnELEMENTRAZDOBLJEDO.ExtendedProperties.Add("Length", "8")
            columnELEMENTRAZDOBLJEDO.ExtendedProperties.Add("Decimals", "0")
            columnELEMENTRAZDOBLJEDO.ExtendedProperties.Add("AllowDBNulls", "false")

            columnELEMENTRAZDOBLJEDO.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnELEMENTRAZDOBLJEDO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnELEMENTRAZDOBLJEDO.ExtendedProperties.Add("Vallevan.InternalName", "ELEMENTRAZDOBLJEDO")
            Me.Columns.Add(columnELEMENTRAZDOBLJEDO)

            ' Unlike the key columns, this non-null string defaults to an empty string, so a new
            ' row already satisfies the constraint without an explicit assignment. Longer than 50
            ' characters is rejected.
            columnNAZIVELEMENT = New DataColumn("NAZIVELEMENT", GetType(System.String), "", MappingType.Element)
            columnNAZIVELEMENT.AllowDBNull = False
            columnNAZIVELEMENT.Caption = "Naziv elementa"
            columnNAZIVELEMENT.MaxLength = 50
            columnNAZIVELEMENT.DefaultValue = ""
            columnNAZIVELEMENT.ExtendedProperties.Add("IsKey", "false")
            columnNAZIVELEMENT.ExtendedProperties.Add("ReadOnly", "true")
            columnNAZIVELEMENT.ExtendedProperties.Add("VallevanType", "svchar")
            columnNAZIVELEMENT.ExtendedProperties.Add("Description", "Naziv elementa")
            columnNAZIVELEMENT.ExtendedProperties.Add("Length", "50")
            columnNAZIVELEMENT.ExtendedProperties.Add("Decimals", "0")
            columnNAZIVELEMENT.ExtendedProperties.Add("AllowDBNulls", "false")

            columnNAZIVELEMENT.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnNAZIVELEMENT.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnNAZIVELEMENT.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVELEMENT")
            Me.Columns.Add(columnNAZIVELEMENT)


            ' The default 0 is converted to Int32, so a new row holds 0 rather than DBNull and
            ' passes the non-null rule untouched.
            columnIDVRSTAELEMENTA = New DataColumn("IDVRSTAELEMENTA", GetType(System.Int32), "", MappingType.Element)
            columnIDVRSTAELEMENTA.AllowDBNull = False
            columnIDVRSTAELEMENTA.Caption = "Šifra vrste elementa"
            columnIDVRSTAELEMENTA.DefaultValue = 0
            columnIDVRSTAELEMENTA.ExtendedProperties.Add("IsKey", "false")
            columnIDVRSTAELEMENTA.ExtendedProperties.Add("ReadOnly", "true")
            columnIDVRSTAELEMENTA.ExtendedProperties.Add("VallevanType", "int")
            columnIDVRSTAELEMENTA.ExtendedProperties.Add("Description", "Šifra vrste elementa")
            columnIDVRSTAELEMENTA.ExtendedProperties.Add("Length", "5")
            columnIDVRSTAELEMENTA.ExtendedProperties.Add("Decimals", "0")
            columnIDVRSTAELEMENTA.ExtendedProperties.Add("AllowDBNulls", "false")

            columnIDVRSTAELEMENTA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDVRSTAELEMENTA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDVRSTAELEMENTA.ExtendedProperties.Add("Vallevan.InternalName", "IDVRSTAELEMENTA")
            Me.Columns.Add(columnIDVRSTAELEMENTA)

            ' Non-null with an empty-string default, capped at 50 characters, mirroring
            ' NAZIVELEMENT.
            columnNAZIVVRSTAELEMENT = New DataColumn("NAZIVVRSTAELEMENT", GetType(System.String), "", MappingType.Element)
            columnNAZIVVRSTAELEMENT.AllowDBNull = False
            columnNAZIVVRSTAELEMENT.Caption = "Naziv vrste elementa"
            columnNAZIVVRSTAELEMENT.MaxLength = 50
            columnNAZIVVRSTAELEMENT.DefaultValue = ""
            columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("IsKey", "false")
            columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("ReadOnly", "true")
            columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("VallevanType", "svchar")
            columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("Description", "Naziv vrste elementa")
            columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("Length", "50")
            columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("Decimals", "0")
            columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("AllowDBNulls", "false")

            columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVVRSTAELEMENT")
            Me.Columns.Add(columnNAZIVVRSTAELEMENT)

            ' One of the nullable columns. A new row leaves it as DBNull, and when it is set, the
            ' value may be at most 2 characters.
            columnIDOSNOVAOSIGURANJA = New DataColumn("IDOSNOVAOSIGURANJA", GetType(System.String), "", MappingType.Element)
            columnIDOSNOVAOSIGURANJA.AllowDBNull = True
            columnIDOSNOVAOSIGURANJA.Caption = "Šifra osnove osiguranja"
            columnIDOSNOVAOSIGURANJA.MaxLength = 2
            columnIDOSNOVAOSIGURANJA.DefaultValue = System.Convert.DBNull
            columnIDOSNOVAOSIGURANJA.ExtendedProperties.Add("IsKey", "false")
            columnIDOSNOVAOSIGURANJA.ExtendedProperties.Add("ReadOnly", "true")
            columnIDOSNOVAOSIGURANJA.ExtendedProperties.Add("VallevanType", "svchar")
            columnIDOSNOVAOSIGURANJA.ExtendedProperties.Add("Description", "Šifra osnove osiguranja")
            columnIDOSNOVAOSIGURANJA.ExtendedProperties.Add("Length", "2")
            columnIDOSNOVAOSIGURANJA.ExtendedProperties.Add("Decimals", "0")
            columnIDOSNOVAOSIGURANJA.ExtendedProperties.Add("AllowDBNulls", "true")

            columnIDOSNOVAOSIGURANJA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDOSNOVAOSIGURANJA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDOSNOVAOSIGURANJA.ExtendedProperties.Add("Vallevan.InternalName", "IDOSNOVAOSIGURANJA")
            Me.Columns.Add(columnIDOSNOVAOSIGURANJA)

            ' Nullable text up to 100 characters. It starts as DBNull on a new row.
            columnNAZIVOSNOVAOSIGURANJA = New DataColumn("NAZIVOSNOVAOSIGURANJA", GetType(System.String), "", MappingType.Element)
            columnNAZIVOSNOVAOSIGURANJA.AllowDBNull = True
            columnNAZIVOSNOVAOSIGURANJA.Caption = "Naziv osnove osiguranja"
            columnNAZIVOSNOVAOSIGURANJA.MaxLength = 100
            columnNAZIVOSNOVAOSIGURANJA.DefaultValue = System.Convert.DBNull
            columnNAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("IsKey", "false")
            columnNAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("ReadOnly", "true")
            columnNAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("VallevanType", "svchar")
            columnNAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("Description", "Naziv osnove osiguranja")
            columnNAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("Length", "100")
            columnNAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("Decimals", "0")
            columnNAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("AllowDBNulls", "true")

            columnNAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnNAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnNAZIVOSNOVAOSIGURANJA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVOSNOVAOSIGURANJA")
            Me.Columns.Add(columnNAZIVOSNOVAOSIGURANJA)

            ' Being a nullable Boolean, this column has three possible states: True, False, or
            ' DBNull. DBNull is the starting value, so code reading it must handle the null case
            ' separately from False.
            columnRAZDOBLJESESMIJEPREKLAPATI = New DataColumn("RAZDOBLJESESMIJEPREKLAPATI", GetType(System.Boolean), "", MappingType.Element)
            columnRAZDOBLJESESMIJEPREKLAPATI.AllowDBNull = True
            columnRAZDOBLJESESMIJEPREKLAPATI.Caption = "Razdoblje se smije preklapati"
            columnRAZDOBLJESESMIJEPREKLAPATI.DefaultValue = System.Convert.DBNull
            columnRAZDOBLJESESMIJEPREKLAPATI.ExtendedProperties.Add("IsKey", "false")
            columnRAZDOBLJESESMIJEPREKLAPATI.ExtendedProperties.Add("ReadOnly", "true")
            columnRAZDOBLJESESMIJEPREKLAPATI.ExtendedProperties.Add("VallevanType", "boolean")
            columnRAZDOBLJESESMIJEPREKLAPATI.ExtendedProperties.Add("Description", "Razdoblje se smije preklapati")
            columnRAZDOBLJESESMIJEPREKLAPATI.ExtendedProperties.Add("Length", "1")
            columnRAZDOBLJESESMIJEPREKLAPATI.ExtendedProperties.Add("Decimals", "0")
            columnRAZDOBLJESESMIJEPREKLAPATI.ExtendedProperties.Add("AllowDBNulls", "true")

            columnRAZDOBLJESESMIJEPREKLAPATI.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnRAZDOBLJESESMIJEPREKLAPATI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnRAZDOBLJESESMIJEPREKLAPATI.ExtendedProperties.Add("Vallevan.InternalName", "RAZDOBLJESESMIJEPREKLAPATI")
            Me.Columns.Add(columnRAZDOBLJESESMIJEPREKLAPATI)

            ' The column stores a full System.Decimal. The "Decimals" value of 2 and the "int"
            ' type tag are metadata only, so nothing here rounds the value. It is non-null with a
            ' DBNull default and must be assigned before the row is added.
            columnOBRSATI = New DataColumn("OBRSATI", GetType(System.Decimal), "", MappingType.Element)
            columnOBRSATI.AllowDBNull = False
            columnOBRSATI.Caption = "OBRSATI"
            columnOBRSATI.DefaultValue = System.Convert.DBNull
            columnOBRSATI.ExtendedProperties.Add("IsKey", "false")
            columnOBRSATI.ExtendedProperties.Add("ReadOnly", "false")
            columnOBRSATI.ExtendedProperties.Add("VallevanType", "int")
            columnOBRSATI.ExtendedProperties.Add("Description", "OBRSATI")
            columnOBRSATI.ExtendedProperties.Add("Length", "12")
            columnOBRSATI.ExtendedProperties.Add("Decimals", "2")
            columnOBRSATI.ExtendedProperties.Add("IsDomainAttribute", "true")
            columnOBRSATI.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            columnOBRSATI.ExtendedProperties.Add("AllowDBNulls", "false")

            columnOBRSATI.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnOBRSATI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnOBRSATI.ExtendedProperties.Add("Vallevan.InternalName", "OBRSATI")
            Me.Columns.Add(columnOBRSATI)

            ' Same storage rules as OBRSATI, but its metadata declares 8 decimals and a different
            ' DomainType, so any consumer of that metadata treats it with more precision.
            columnOBRSATNICA = New DataColumn("OBRSATNICA", GetType(System.Decimal), "", MappingType.Element)
            columnOBRSATNICA.AllowDBNull = False
            columnOBRSATNICA.Caption = "OBRSATNICA"
            columnOBRSATNICA.DefaultValue = System.Convert.DBNull
            columnOBRSATNICA.ExtendedProperties.Add("IsKey", "false")
            columnOBRSATNICA.ExtendedProperties.Add("ReadOnly", "false")
            columnOBRSATNICA.ExtendedProperties.Add("VallevanType", "int")
            columnOBRSATNICA.ExtendedProperties.Add("Description", "OBRSATNICA")
            columnOBRSATNICA.ExtendedProperties.Add("Length", "12")
            columnOBRSATNICA.ExtendedProperties.Add("Decimals", "8")
            columnOBRSATNICA.ExtendedProperties.Add("IsDomainAttribute", "true")
            columnOBRSATNICA.ExtendedProperties.Add("DomainType", "PUNODECIMALA")
            columnOBRSATNICA.ExtendedProperties.Add("AllowDBNulls", "false")

            columnOBRSATNICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnOBRSATNICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnOBRSATNICA.ExtendedProperties.Add("Vallevan.InternalName", "OBRSATNICA")
            Me.Columns.Add(columnOBRSATNICA)

            ' Non-null Decimal that must be set before adding, carrying the same metadata shape as
            ' OBRSATI.
            columnOBRIZNOS = New DataColumn("OBRIZNOS", GetType(System.Decimal), "", MappingType.Element)
            columnOBRIZNOS.AllowDBNull = False
            columnOBRIZNOS.Caption = "OBRIZNOS"
            columnOBRIZNOS.DefaultValue = System.Convert.DBNull
            columnOBRIZNOS.ExtendedProperties.Add("IsKey", "false")
            columnOBRIZNOS.ExtendedProperties.Add("ReadOnly", "false")
            columnOBRIZNOS.ExtendedProperties.Add("VallevanType", "int")
            columnOBRIZNOS.ExtendedProperties.Add("Description", "OBRIZNOS")
            columnOBRIZNOS.ExtendedProperties.Add("Length", "12")
            columnOBRIZNOS.ExtendedProperties.Add("Decimals", "2")
            columnOBRIZNOS.ExtendedProperties.Add("IsDomainAttribute", "true")
            columnOBRIZNOS.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            columnOBRIZNOS.ExtendedProperties.Add("AllowDBNulls", "false")

            columnOBRIZNOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnOBRIZNOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnOBRIZNOS.ExtendedProperties.Add("Vallevan.InternalName", "OBRIZNOS")
            Me.Columns.Add(columnOBRIZNOS)

            ' Another Decimal that must be assigned before adding; only the caption and
            ' description differ from OBRIZNOS.
            columnOBRPOSTOTAK = New DataColumn("OBRPOSTOTAK", GetType(System.Decimal), "", MappingType.Element)
            columnOBRPOSTOTAK.AllowDBNull = False
            columnOBRPOSTOTAK.Caption = "Postotak"
            columnOBRPOSTOTAK.DefaultValue = System.Convert.DBNull
            columnOBRPOSTOTAK.ExtendedProperties.Add("IsKey", "false")
            columnOBRPOSTOTAK.ExtendedProperties.Add("ReadOnly", "false")
            columnOBRPOSTOTAK.ExtendedProperties.Add("VallevanType", "int")
            columnOBRPOSTOTAK.ExtendedProperties.Add("Description", "Postotak")
            columnOBRPOSTOTAK.ExtendedProperties.Add("Length", "12")
            columnOBRPOSTOTAK.ExtendedProperties.Add("Decimals", "2")
            columnOBRPOSTOTAK.ExtendedProperties.Add("IsDomainAttribute", "true")
            columnOBRPOSTOTAK.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            columnOBRPOSTOTAK.ExtendedProperties.Add("AllowDBNulls", "false")

            columnOBRPOSTOTAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnOBRPOSTOTAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnOBRPOSTOTAK.ExtendedProperties.Add("Vallevan.InternalName", "OBRPOSTOTAK")
            Me.Columns.Add(columnOBRPOSTOTAK)


            ' Setting PrimaryKey creates a unique constraint over these five columns in this
            ' order. Rows.Find must therefore receive five values in the same order, for example
            ' IDOBRACUN, IDRADNIK, IDELEMENT, and then the two dates. Setting the key after all
            ' columns are added is required, since each key column must already belong to this
            ' table.
            Me.PrimaryKey = New DataColumn() {columnIDOBRACUN, columnIDRADNIK, columnIDELEMENT, columnELEMENTRAZDOBLJEOD, columnELEMENTRAZDOBLJEDO}
            ' Table-level metadata naming the parent level and this table's level. The actual
            ' parent lookup in OnRowDeleted uses the relation name "OBRACUN1_OBRACUN2", not these
            ' values.
            Me.ExtendedProperties.Add("ParentLvl", "OBRACUN1")
            Me.ExtendedProperties.Add("LevelName", "OBRACUNLevel2")
            Me.ExtendedProperties.Add("Description", "OBRACUN2")
            ' Metadata flag read by consumers of the table, with no effect on DataTable behaviour
            ' itself.
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub

        ''' <summary>
        ''' NewRow goes through the NewRowFromBuilder override, so the cast cannot fail. The
        ''' returned row is detached and is not in Rows until it is added, and its DBNull-default
        ''' non-null columns still need values.
        ''' </summary>
        Public Function NewOBRACUN2Row() As OBRACUN2Row
            Dim r As OBRACUN2Row = CType(Me.NewRow, OBRACUN2Row)
            Return r
        End Function

        ''' <summary>
        ''' Called by NewRow and by the framework whenever it materialises a row, such as during
        ''' loading, so every row in this table is an OBRACUN2Row.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New OBRACUN2Row(builder)
        End Function

        ''' <summary>
        ''' The framework uses this type when it allocates arrays of rows, so methods such as Select
        ''' can return arrays typed as OBRACUN2Row.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(OBRACUN2Row)
        End Function

        ''' <summary>
        ''' The base call runs first, so ordinary RowChanged handlers see the change before the
        ''' typed OBRACUN2RowChanged event is raised with the same row and action.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)

            MyBase.OnRowChanged(e)
            RaiseEvent OBRACUN2RowChanged(Me, New OBRACUN2RowChangeEvent(CType(e.Row, OBRACUN2Row), e.Action))
        End Sub

        ''' <summary>
        ''' Same ordering as OnRowChanged. If a handler of either event throws, the exception
        ''' propagates and the pending change does not complete.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)

            MyBase.OnRowChanging(e)
            RaiseEvent OBRACUN2RowChanging(Me, New OBRACUN2RowChangeEvent(CType(e.Row, OBRACUN2Row), e.Action))
        End Sub

        ''' <summary>
        ''' After the base deletion logic, the parent row is looked up through the
        ''' "OBRACUN1_OBRACUN2" relation. The Original version is used because a deleted row has no
        ''' Current version to read key values from. If that relation is not in the DataSet,
        ''' GetParentRow throws.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            Dim r As DataRow = e.Row.GetParentRow("OBRACUN1_OBRACUN2", DataRowVersion.Original)
            ' A child with no parent, including one that was never linked, yields Nothing, and
            ' nothing further is done apart from raising the typed event.
            If Not r Is Nothing Then
                ' Only an Unchanged parent is touched. An Added or Modified parent already shows
                ' up among the pending changes.
                If r.RowState = DataRowState.Unchanged Then
                    ' Assigning column 0 its own value moves the parent from Unchanged to
                    ' Modified, so GetChanges or an update pass includes the parent together with
                    ' its deleted child. It also raises the parent table's change events.
                    r(0) = r(0)
                End If
            End If
            ' Raised last, after the parent row has been marked, so typed handlers see the parent
            ' already in its Modified state.
            RaiseEvent OBRACUN2RowDeleted(Me, New OBRACUN2RowChangeEvent(CType(e.Row, OBRACUN2Row), e.Action))
        End Sub

        ''' <summary>
        ''' Base handlers run before the typed OBRACUN2RowDeleting event, and both run while the row
        ''' is still in its pre-delete state.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent OBRACUN2RowDeleting(Me, New OBRACUN2RowChangeEvent(CType(e.Row, OBRACUN2Row), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the collection entirely, rather than leaving it in the
        ''' Deleted state as Delete does. An update pass will therefore not see a pending deletion
        ''' for it.
        ''' </summary>
        Public Sub RemoveOBRACUN2Row(ByVal row As OBRACUN2Row)
            Me.Rows.Remove(row)
        End Sub

    End Class


End Class
