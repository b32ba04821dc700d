Partial Public Class RADNIKDataSet
    Inherits DataSet
    
    Partial Public Class RADNIKDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable
        
        ''' <summary>
        ''' Builds the whole schema: 69 columns added in a fixed order, then the primary key and the
        ''' table properties. Run it once per table instance. A second call fails at the first
        ''' Columns.Add with a DuplicateNameException, since IDRADNIK is already present. Ordinals
        ''' follow the order of the Add calls, from IDRADNIK at 0 to ZIRO at 68. Inserting a column
        ''' shifts every later ordinal and breaks any access by index. Of the 29 columns with
        ''' AllowDBNull = false, 28 default to DBNull. A row built by NewRow must have all 28 set
        ''' before Rows.Add, or a NoNullAllowedException is thrown.
        ''' </summary>
        Public Sub InitClass()
            ' MappingType.Element makes WriteXml write the value as a child element of the row.
            ' Every column in this table uses it, so the XML holds one element per column.
            Me.columnIDRADNIK = New DataColumn("IDRADNIK", GetType(Integer), "", System.Data.MappingType.Element)
            ' A row from NewRow is detached, so it may hold DBNull in IDRADNIK for as long as the
            ' caller keeps it outside the table. The NoNullAllowedException is raised when the row
            ' enters Rows. An attached row that is given DBNull here is also refused, once its
            ' edit ends. This means clearing the id of a stored employee fails as well.
            Me.columnIDRADNIK.AllowDBNull = false
            ' Caption is display text only. Lookups such as Columns("IDRADNIK") and
            ' row("IDRADNIK") go by ColumnName, so changing this text never breaks code that reads
            ' values. A Caption that is not set falls back to ColumnName. Characters such as Š are
            ' ordinary Unicode characters in the string.
            Me.columnIDRADNIK.Caption = "Šifra radnika"
            ' Unique = true adds a unique constraint as soon as the column is in the table. While
            ' constraints are enforced, a second row with an IDRADNIK already present raises a
            ' ConstraintException. AutoIncrement is never set, so each id must be supplied by the
            ' caller; nothing here generates one.
            Me.columnIDRADNIK.Unique = true
            ' Convert.DBNull is the same value as DBNull.Value, which a DataColumn also uses when
            ' no default is given. NewRow therefore leaves IDRADNIK empty, and the caller must
            ' store a number, for example 1042, before the row is added. Because nothing generates
            ' ids, two callers that pick the same number collide on the unique constraint, and the
            ' second Rows.Add throws.
            Me.columnIDRADNIK.DefaultValue = Convert.DBNull
            ' "IsKey" is a string entry for readers of ExtendedProperties. The key the DataTable
            ' actually enforces is set at the end of the method through PrimaryKey, and the two
            ' must be kept in agreement by hand. IDRADNIK is the only column marked "true".
            Me.columnIDRADNIK.ExtendedProperties.Add("IsKey", "true")
            ' IDRADNIK is marked writable here, and DataColumn.ReadOnly is left at false too, so
            ' nothing stops a caller from changing an existing row's id. The unique constraint
            ' then only checks that the new number is not held by another row. Extended properties
            ' with string values, like every entry in this method, are written into the XML schema
            ' by WriteXmlSchema, so they travel with a saved schema.
            Me.columnIDRADNIK.ExtendedProperties.Add("ReadOnly", "false")
            ' The label "int" is also given to the Decimal columns, such as
            ' OPCINASTANOVANJAPRIREZ, TJEDNIFONDSATI and KOEFICIJENT, and to the Short columns
            ' GODINESTAZA, MJESECISTAZA and DANISTAZA. A reader that needs the CLR type must use
            ' DataType rather than this string. For IDRADNIK the label happens to agree with
            ' GetType(Integer).
            Me.columnIDRADNIK.ExtendedProperties.Add("VallevanType", "int")
            ' Description repeats the Caption text, but the two are independent strings. Editing
            ' Caption to change a grid header leaves Description unchanged, and tools that read
            ' Description from ExtendedProperties keep showing the old wording until it is edited
            ' as well.
            Me.columnIDRADNIK.ExtendedProperties.Add("Description", "Šifra radnika")
            ' Length "8" is not enforced on an Integer column: Int32 accepts any value up to
            ' 2147483647, which has 10 digits.
            Me.columnIDRADNIK.ExtendedProperties.Add("Length", "8")
            Me.columnIDRADNIK.ExtendedProperties.Add("Decimals", "0")
            ' "AllowDBNulls" repeats the AllowDBNull setting as a string. The table enforces only
            ' the property. Changing one without the other leaves metadata readers and the
            ' DataTable disagreeing about whether the column may hold DBNull.
            Me.columnIDRADNIK.ExtendedProperties.Add("AllowDBNulls", "false")
            ' Every column in this method is added with IsInReader "true", so the flag singles out
            ' no column within this table. A reader that filters on it receives all 69 columns, in
            ' ordinal order.
            Me.columnIDRADNIK.ExtendedProperties.Add("IsInReader", "true")
            ' Vallevan.Casing is "default" on each column here, and it is only a string. The
            ' DataTable never changes the case of a stored value, so "Ivić" and "IVIĆ" are kept
            ' exactly as assigned, and comparing them is left to the caller.
            Me.columnIDRADNIK.ExtendedProperties.Add("Vallevan.Casing", "default")
            ' Vallevan.IsPassword is "false" for each column in this table. The DataTable masks
            ' and transforms nothing: every value is held as assigned and written out as ordinary
            ' data by WriteXml.
            Me.columnIDRADNIK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            ' Vallevan.InternalName repeats the ColumnName exactly, in every column. A rename must
            ' change both strings.
            Me.columnIDRADNIK.ExtendedProperties.Add("Vallevan.InternalName", "IDRADNIK")
            ' Columns.Add binds this DataColumn object to this table, and the same object cannot
            ' then be added to a second table. The columnIDRADNIK field keeps the reference to the
            ' bound column.
            Me.Columns.Add(Me.columnIDRADNIK)
            ' The empty third argument is the Expression. An empty string leaves the column as
            ' ordinary stored data rather than a computed one, so every column in this method can
            ' be assigned. A non-empty expression would make the column read-only and derive its
            ' value from other columns. AKTIVAN takes ordinal 1, directly after the key.
            Me.columnAKTIVAN = New DataColumn("AKTIVAN", GetType(Boolean), "", System.Data.MappingType.Element)
            Me.columnAKTIVAN.AllowDBNull = false
            Me.columnAKTIVAN.Caption = "Aktivan"
            ' With AllowDBNull = false and a DBNull default, this Boolean has no implicit False.
            ' Every row must receive True or False explicitly. The same applies to ZBIRNINETO and
            ' UZIMAUOBZIROSNOVICEDOPRINOSA.
            Me.columnAKTIVAN.DefaultValue = Convert.DBNull
            Me.columnAKTIVAN.ExtendedProperties.Add("IsKey", "false")
            Me.columnAKTIVAN.ExtendedProperties.Add("ReadOnly", "false")
            ' The "boolean" label is used by AKTIVAN, ZBIRNINETO and UZIMAUOBZIROSNOVICEDOPRINOSA,
            ' the three columns built with GetType(Boolean). A stored value is True, False or,
            ' before the row is added, DBNull.
            Me.columnAKTIVAN.ExtendedProperties.Add("VallevanType", "boolean")
            Me.columnAKTIVAN.ExtendedProperties.Add("Description", "Aktivan")
            ' Length "1" on a Boolean column is metadata only. DataColumn.MaxLength is not set
            ' here, and MaxLength is ignored for non-text columns in any case, so nothing about
            ' the length of this column is checked.
            Me.columnAKTIVAN.ExtendedProperties.Add("Length", "1")
            Me.columnAKTIVAN.ExtendedProperties.Add("Decimals", "0")
            Me.columnAKTIVAN.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnAKTIVAN.ExtendedProperties.Add("IsInReader", "true")
            Me.columnAKTIVAN.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnAKTIVAN.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnAKTIVAN.ExtendedProperties.Add("Vallevan.InternalName", "AKTIVAN")
            Me.Columns.Add(Me.columnAKTIVAN)
            ' PREZIME sits at ordinal 2 and IME at ordinal 3, so the surname precedes the given
            ' name in column order. A grid that lays out columns by ordinal shows them in that
            ' order unless it rearranges them.
            Me.columnPREZIME = New DataColumn("PREZIME", GetType(String), "", System.Data.MappingType.Element)
            Me.columnPREZIME.AllowDBNull = false
            Me.columnPREZIME.Caption = "Prezime"
            ' Assigning a string longer than MaxLength throws an ArgumentException at assignment
            ' time, not when the data is saved. A 50-character PREZIME passes and a 51-character
            ' one fails. The same rule applies to every string column below, each with its own
            ' cap.
            Me.columnPREZIME.MaxLength = 50
            Me.columnPREZIME.DefaultValue = Convert.DBNull
            Me.columnPREZIME.ExtendedProperties.Add("IsKey", "false")
            Me.columnPREZIME.ExtendedProperties.Add("ReadOnly", "false")
            ' svchar labels every String column in this method, whatever its cap: 1 character for
            ' SPOL, 13 for JMBG, 50 for the name columns. The cap itself lives only in MaxLength
            ' and in the Length entry, never in this label.
            Me.columnPREZIME.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnPREZIME.ExtendedProperties.Add("Description", "Prezime")
            ' Length "50" restates MaxLength 50 as a string, and only MaxLength is enforced.
            ' Raising the cap to 60 therefore takes two edits. Otherwise metadata readers keep
            ' reporting 50 while the table accepts 60 characters, or the reverse.
            Me.columnPREZIME.ExtendedProperties.Add("Length", "50")
            Me.columnPREZIME.ExtendedProperties.Add("Decimals", "0")
            Me.columnPREZIME.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnPREZIME.ExtendedProperties.Add("IsInReader", "true")
            Me.columnPREZIME.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPREZIME.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPREZIME.ExtendedProperties.Add("Vallevan.InternalName", "PREZIME")
            Me.Columns.Add(Me.columnPREZIME)
            ' IME is required like PREZIME and also has a DBNull default, so a new row needs both
            ' names before Rows.Add. The table stores them as two separate fields and builds no
            ' combined full name.
            Me.columnIME = New DataColumn("IME", GetType(String), "", System.Data.MappingType.Element)
            Me.columnIME.AllowDBNull = false
            Me.columnIME.Caption = "Ime"
            ' The 50-character cap is counted in characters, not bytes. A given name written with
            ' letters such as ć or ž uses one unit per letter, so 50 such letters still fit.
            Me.columnIME.MaxLength = 50
            Me.columnIME.DefaultValue = Convert.DBNull
            Me.columnIME.ExtendedProperties.Add("IsKey", "false")
            Me.columnIME.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIME.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnIME.ExtendedProperties.Add("Description", "Ime")
            Me.columnIME.ExtendedProperties.Add("Length", "50")
            Me.columnIME.ExtendedProperties.Add("Decimals", "0")
            Me.columnIME.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIME.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIME.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIME.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIME.ExtendedProperties.Add("Vallevan.InternalName", "IME")
            Me.Columns.Add(Me.columnIME)
            ' JMBG is capped at 13 characters. The table checks neither that they are digits nor
            ' any control digit, so a shorter string or one containing letters is accepted. The
            ' column is required and has no default.
            Me.columnJMBG = New DataColumn("JMBG", GetType(String), "", System.Data.MappingType.Element)
            Me.columnJMBG.AllowDBNull = false
            Me.columnJMBG.Caption = "JMBG"
            ' MaxLength counts characters, not digits. A 13-character value passes and a
            ' 14-character one is refused with an exception when it is assigned, long before any
            ' save.
            Me.columnJMBG.MaxLength = 13
            Me.columnJMBG.DefaultValue = Convert.DBNull
            Me.columnJMBG.ExtendedProperties.Add("IsKey", "false")
            Me.columnJMBG.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnJMBG.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnJMBG.ExtendedProperties.Add("Description", "JMBG")
            ' Length "13" mirrors MaxLength 13. Changing one without the other leaves metadata and
            ' enforcement disagreeing about the cap.
            Me.columnJMBG.ExtendedProperties.Add("Length", "13")
            Me.columnJMBG.ExtendedProperties.Add("Decimals", "0")
            Me.columnJMBG.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnJMBG.ExtendedProperties.Add("IsInReader", "true")
            Me.columnJMBG.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnJMBG.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnJMBG.ExtendedProperties.Add("Vallevan.InternalName", "JMBG")
            Me.Columns.Add(Me.columnJMBG)
            ' OIB takes ordinal 5. It is a String, so a value beginning with 0 keeps that leading
            ' zero, whereas a numeric column would drop it. Comparisons on it are text
            ' comparisons.
            Me.columnOIB = New DataColumn("OIB", GetType(String), "", System.Data.MappingType.Element)
            Me.columnOIB.AllowDBNull = false
            Me.columnOIB.Caption = "OIB"
            ' MaxLength 11 only caps OIB. The table does not verify that the characters are digits
            ' or that the control digit is correct.
            Me.columnOIB.MaxLength = 11
            ' OIB is the only column here whose DefaultValue is not DBNull. A new row therefore
            ' starts with this three-character literal. The literal fits within MaxLength 11 and
            ' satisfies AllowDBNull = false, so a row can be added without an OIB ever being
            ' entered. Code that needs to know whether OIB was really filled must compare against
            ' this literal, because a DBNull test will never fire.
            Me.columnOIB.DefaultValue = "???"
            Me.columnOIB.ExtendedProperties.Add("IsKey", "false")
            Me.columnOIB.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOIB.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOIB.ExtendedProperties.Add("Description", "OIB")
            ' Length "11" agrees with MaxLength 11, and the three-character "???" default sits
            ' well within both.
            Me.columnOIB.ExtendedProperties.Add("Length", "11")
            Me.columnOIB.ExtendedProperties.Add("Decimals", "0")
            Me.columnOIB.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOIB.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOIB.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOIB.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOIB.ExtendedProperties.Add("Vallevan.InternalName", "OIB")
            Me.Columns.Add(Me.columnOIB)
            ' A Date column stores a full DateTime. The "date" VallevanType does not strip the
            ' time of day, so a value with a time part compares unequal to the same calendar date
            ' at midnight.
            Me.columnDATUMRODJENJA = New DataColumn("DATUMRODJENJA", GetType(Date), "", System.Data.MappingType.Element)
            ' GetType(Date) makes this a System.DateTime column at ordinal 6. It is required with
            ' a DBNull default, so a birth date must be assigned before Rows.Add, and nothing in
            ' the table checks whether the date is plausible.
            Me.columnDATUMRODJENJA.AllowDBNull = false
            Me.columnDATUMRODJENJA.Caption = "Datum rođenja"
            Me.columnDATUMRODJENJA.DefaultValue = Convert.DBNull
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("IsKey", "false")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("VallevanType", "date")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("Description", "Datum rođenja")
            ' Length "8" is metadata only. A DateTime has no character length inside the
            ' DataTable, and this string has no effect on what the column stores.
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("Length", "8")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("Decimals", "0")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("Vallevan.InternalName", "DATUMRODJENJA")
            Me.Columns.Add(Me.columnDATUMRODJENJA)
            ' SPOL holds at most one character and is required; the table accepts any single
            ' character.
            Me.columnSPOL = New DataColumn("SPOL", GetType(String), "", System.Data.MappingType.Element)
            Me.columnSPOL.AllowDBNull = false
            Me.columnSPOL.Caption = "Spol"
            ' MaxLength 1 means "M" fits and a two-character value is refused when assigned.
            ' Upper- and lower-case letters are different stored values, because the table never
            ' changes case.
            Me.columnSPOL.MaxLength = 1
            Me.columnSPOL.DefaultValue = Convert.DBNull
            Me.columnSPOL.ExtendedProperties.Add("IsKey", "false")
            Me.columnSPOL.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnSPOL.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnSPOL.ExtendedProperties.Add("Description", "Spol")
            Me.columnSPOL.ExtendedProperties.Add("Length", "1")
            Me.columnSPOL.ExtendedProperties.Add("Decimals", "0")
            Me.columnSPOL.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnSPOL.ExtendedProperties.Add("IsInReader", "true")
            Me.columnSPOL.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnSPOL.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnSPOL.ExtendedProperties.Add("Vallevan.InternalName", "SPOL")
            Me.Columns.Add(Me.columnSPOL)
            ' ulica, mjesto and kucnibroj keep lower-case names, and their Vallevan.InternalName
            ' entries repeat them exactly. Columns("ULICA") still finds this column, because name
            ' lookup in DataColumnCollection falls back to a case-insensitive match. An ordinal
            ' comparison of ColumnName, however, will not match.
            Me.columnulica = New DataColumn("ulica", GetType(String), "", System.Data.MappingType.Element)
            Me.columnulica.AllowDBNull = false
            ' Caption "Ulica" differs from ColumnName "ulica" only in case. Code that maps a grid
            ' header back to a column by ordinal string comparison finds nothing, while a
            ' case-insensitive comparison matches. The Caption is never used to look up values.
            Me.columnulica.Caption = "Ulica"
            ' ulica and mjesto share the 50-character cap of the name columns, while kucnibroj
            ' further down allows only 10. A street name of 51 characters is refused when
            ' assigned.
            Me.columnulica.MaxLength = 50
            Me.columnulica.DefaultValue = Convert.DBNull
            Me.columnulica.ExtendedProperties.Add("IsKey", "false")
            Me.columnulica.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnulica.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnulica.ExtendedProperties.Add("Description", "Ulica")
            Me.columnulica.ExtendedProperties.Add("Length", "50")
            Me.columnulica.ExtendedProperties.Add("Decimals", "0")
            Me.columnulica.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnulica.ExtendedProperties.Add("IsInReader", "true")
            Me.columnulica.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnulica.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnulica.ExtendedProperties.Add("Vallevan.InternalName", "ulica")
            Me.Columns.Add(Me.columnulica)
            ' mjesto takes ordinal 9. The address is spread over three required, independent
            ' columns, ulica, mjesto and kucnibroj, and the table builds no combined address.
            Me.columnmjesto = New DataColumn("mjesto", GetType(String), "", System.Data.MappingType.Element)
            Me.columnmjesto.AllowDBNull = false
            Me.columnmjesto.Caption = "Mjesto"
            Me.columnmjesto.MaxLength = 50
            Me.columnmjesto.DefaultValue = Convert.DBNull
            Me.columnmjesto.ExtendedProperties.Add("IsKey", "false")
            Me.columnmjesto.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnmjesto.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnmjesto.ExtendedProperties.Add("Description", "Mjesto")
            Me.columnmjesto.ExtendedProperties.Add("Length", "50")
            Me.columnmjesto.ExtendedProperties.Add("Decimals", "0")
            Me.columnmjesto.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnmjesto.ExtendedProperties.Add("IsInReader", "true")
            Me.columnmjesto.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnmjesto.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnmjesto.ExtendedProperties.Add("Vallevan.InternalName", "mjesto")
            Me.Columns.Add(Me.columnmjesto)
            ' kucnibroj is text of up to 10 characters, so a value such as "12a" is stored as
            ' entered. The column is required.
            Me.columnkucnibroj = New DataColumn("kucnibroj", GetType(String), "", System.Data.MappingType.Element)
            Me.columnkucnibroj.AllowDBNull = false
            ' Caption "Kućni broj" differs from ColumnName "kucnibroj" in more than case: it has a
            ' space and the letter ć. A case-insensitive match from header to column therefore
            ' still fails for this one.
            Me.columnkucnibroj.Caption = "Kućni broj"
            ' MaxLength 10 means "12a" uses 3 of the 10 characters. An 11-character house number
            ' is refused when it is assigned.
            Me.columnkucnibroj.MaxLength = 10
            Me.columnkucnibroj.DefaultValue = Convert.DBNull
            Me.columnkucnibroj.ExtendedProperties.Add("IsKey", "false")
            Me.columnkucnibroj.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnkucnibroj.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnkucnibroj.ExtendedProperties.Add("Description", "Kućni broj")
            Me.columnkucnibroj.ExtendedProperties.Add("Length", "10")
            Me.columnkucnibroj.ExtendedProperties.Add("Decimals", "0")
            Me.columnkucnibroj.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnkucnibroj.ExtendedProperties.Add("IsInReader", "true")
            Me.columnkucnibroj.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnkucnibroj.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnkucnibroj.ExtendedProperties.Add("Vallevan.InternalName", "kucnibroj")
            Me.Columns.Add(Me.columnkucnibroj)
            ' Columns in a subtype group are named by joining the group and the supertype.
            ' "OPCINARADA" + "IDOPCINE" gives this column's name, and "OPCINARADA" + "NAZIVOPCINE"
            ' gives the name column below. Renaming the column without changing SubtypeGroup and
            ' SuperType to match breaks that pattern. This id is required and capped at 4
            ' characters.
            Me.columnOPCINARADAIDOPCINE = New DataColumn("OPCINARADAIDOPCINE", GetType(String), "", System.Data.MappingType.Element)
            ' This municipality id is required and has a DBNull default, so each new row needs it
            ' before Rows.Add. Because it is a String, ids compare as text: "10" sorts before "9",
            ' and "0012" and "12" are different ids.
            Me.columnOPCINARADAIDOPCINE.AllowDBNull = false
            Me.columnOPCINARADAIDOPCINE.Caption = "Šifra općine rada"
            ' MaxLength 4 agrees with the Length "4" entry. "1234" fits and "12345" is refused
            ' when assigned.
            Me.columnOPCINARADAIDOPCINE.MaxLength = 4
            Me.columnOPCINARADAIDOPCINE.DefaultValue = Convert.DBNull
            ' SuperType names the attribute this column is a subtype of. SubtypeGroup groups it
            ' with the other column sharing the OPCINARADA prefix. Both are plain strings, and the
            ' DataTable attaches no behaviour to them.
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("SuperType", "IDOPCINE")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("SubtypeGroup", "OPCINARADA")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("Description", "Šifra općine rada")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("Length", "4")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("Decimals", "0")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("Vallevan.InternalName", "OPCINARADAIDOPCINE")
            Me.Columns.Add(Me.columnOPCINARADAIDOPCINE)
            ' This is the name half of the OPCINARADA group. Unlike the id, it may be DBNull, and
            ' nothing here ties it to the id. Readers must test it for DBNull even when the id is
            ' set.
            Me.columnOPCINARADANAZIVOPCINE = New DataColumn("OPCINARADANAZIVOPCINE", GetType(String), "", System.Data.MappingType.Element)
            Me.columnOPCINARADANAZIVOPCINE.AllowDBNull = true
            Me.columnOPCINARADANAZIVOPCINE.Caption = "Naziv općine rada"
            ' The name may be up to 50 characters, while its id holds at most 4. MaxLength 50 and
            ' the Length "50" entry agree.
            Me.columnOPCINARADANAZIVOPCINE.MaxLength = 50
            Me.columnOPCINARADANAZIVOPCINE.DefaultValue = Convert.DBNull
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("SuperType", "NAZIVOPCINE")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("SubtypeGroup", "OPCINARADA")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("IsKey", "false")
            ' The "ReadOnly" entry is metadata only. DataColumn.ReadOnly is never set in this
            ' method, so the table still accepts writes to this column. The same holds for every
            ' column marked "ReadOnly" "true" below: the flag describes the column to readers of
            ' ExtendedProperties and does not block assignment at the DataTable level.
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("Description", "Naziv općine rada")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("Length", "50")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("Decimals", "0")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("Vallevan.InternalName", "OPCINARADANAZIVOPCINE")
            Me.Columns.Add(Me.columnOPCINARADANAZIVOPCINE)
            ' The OPCINASTANOVANJA group spans five columns: this id, plus the name, PRIREZ, VBDI
            ' and ZRN columns below. Only the id is required and marked writable in metadata. The
            ' other four are nullable and marked "ReadOnly" "true".
            Me.columnOPCINASTANOVANJAIDOPCINE = New DataColumn("OPCINASTANOVANJAIDOPCINE", GetType(String), "", System.Data.MappingType.Element)
            Me.columnOPCINASTANOVANJAIDOPCINE.AllowDBNull = false
            Me.columnOPCINASTANOVANJAIDOPCINE.Caption = "Šifra općine stanovanja"
            ' This id has the same 4-character cap and String type as OPCINARADAIDOPCINE, so any
            ' value valid in one fits the other. The table still keeps them as two separate
            ' values, which may differ within one row.
            Me.columnOPCINASTANOVANJAIDOPCINE.MaxLength = 4
            Me.columnOPCINASTANOVANJAIDOPCINE.DefaultValue = Convert.DBNull
            ' Both municipality ids name IDOPCINE as SuperType. A reader that groups columns by
            ' SuperType finds two columns for that attribute and has to tell them apart by
            ' SubtypeGroup, OPCINARADA or OPCINASTANOVANJA.
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("SuperType", "IDOPCINE")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("SubtypeGroup", "OPCINASTANOVANJA")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("Description", "Šifra općine stanovanja")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("Length", "4")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("Decimals", "0")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("Vallevan.InternalName", "OPCINASTANOVANJAIDOPCINE")
            Me.Columns.Add(Me.columnOPCINASTANOVANJAIDOPCINE)
            ' The residence municipality name takes ordinal 14. It is nullable and may stay DBNull
            ' while OPCINASTANOVANJAIDOPCINE is filled, so readers must test it for DBNull before
            ' using it as text.
            Me.columnOPCINASTANOVANJANAZIVOPCINE = New DataColumn("OPCINASTANOVANJANAZIVOPCINE", GetType(String), "", System.Data.MappingType.Element)
            Me.columnOPCINASTANOVANJANAZIVOPCINE.AllowDBNull = true
            Me.columnOPCINASTANOVANJANAZIVOPCINE.Caption = "Naziv općine stanovanja"
            Me.columnOPCINASTANOVANJANAZIVOPCINE.MaxLength = 50
            Me.columnOPCINASTANOVANJANAZIVOPCINE.DefaultValue = Convert.DBNull
            ' NAZIVOPCINE is SuperType for two columns, OPCINARADANAZIVOPCINE and this one, in the
            ' same way that IDOPCINE is shared by the two ids.
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("SuperType", "NAZIVOPCINE")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("SubtypeGroup", "OPCINASTANOVANJA")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("Description", "Naziv općine stanovanja")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("Length", "50")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("Decimals", "0")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("Vallevan.InternalName", "OPCINASTANOVANJANAZIVOPCINE")
            Me.Columns.Add(Me.columnOPCINASTANOVANJANAZIVOPCINE)
            ' The column type comes from GetType(Decimal) in the constructor. The "int"
            ' VallevanType entry is a separate string and does not change what the DataTable
            ' stores.
            Me.columnOPCINASTANOVANJAPRIREZ = New DataColumn("OPCINASTANOVANJAPRIREZ", GetType(Decimal), "", System.Data.MappingType.Element)
            ' PRIREZ is nullable, so CDec or DirectCast on a row holding DBNull throws. Test with
            ' IsDBNull, or compare with DBNull.Value, before reading it as a Decimal.
            Me.columnOPCINASTANOVANJAPRIREZ.AllowDBNull = true
            Me.columnOPCINASTANOVANJAPRIREZ.Caption = "Prirez općine stanovanja"
            Me.columnOPCINASTANOVANJAPRIREZ.DefaultValue = Convert.DBNull
            ' PRIREZ, VBDIOPCINA and ZRNOPCINA appear as SuperType only in the OPCINASTANOVANJA
            ' group. The OPCINARADA group has just its id and name, so the two groups are not
            ' symmetric, and code walking one group cannot assume the other has the same members.
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("SuperType", "PRIREZ")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("SubtypeGroup", "OPCINASTANOVANJA")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("VallevanType", "int")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("Description", "Prirez općine stanovanja")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("Length", "12")
            ' Length and Decimals are stored as strings in ExtendedProperties, and the DataTable
            ' does not apply them to a Decimal column. A value such as 12.345 keeps all three
            ' decimals, and a value wider than 12 digits is not refused. Nothing in this schema
            ' rounds or range-checks it.
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("Decimals", "2")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("Vallevan.InternalName", "OPCINASTANOVANJAPRIREZ")
            Me.Columns.Add(Me.columnOPCINASTANOVANJAPRIREZ)
            ' VBDI is capped at 7 characters here and ZRNOPCINA at 10 below; both may be DBNull.
            Me.columnOPCINASTANOVANJAVBDIOPCINA = New DataColumn("OPCINASTANOVANJAVBDIOPCINA", GetType(String), "", System.Data.MappingType.Element)
            Me.columnOPCINASTANOVANJAVBDIOPCINA.AllowDBNull = true
            Me.columnOPCINASTANOVANJAVBDIOPCINA.Caption = "VBDI žiro računa općine stanovanja"
            ' MaxLength 7 means a 7-character VBDI fits and an 8-character one is refused when
            ' assigned. Length "7" repeats the cap for metadata readers.
            Me.columnOPCINASTANOVANJAVBDIOPCINA.MaxLength = 7
            Me.columnOPCINASTANOVANJAVBDIOPCINA.DefaultValue = Convert.DBNull
            Me.columnOPCINASTANOVANJAVBDIOPCINA.ExtendedProperties.Add("SuperType", "VBDIOPCINA")
            Me.columnOPCINASTANOVANJAVBDIOPCINA.ExtendedProperties.Add("SubtypeGroup", "OPCINASTANOVANJA")
            Me.columnOPCINASTANOVANJAVBDIOPCINA.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPCINASTANOVANJAVBDIOPCINA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnOPCINASTANOVANJAVBDIOPCINA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOPCINASTANOVANJAVBDIOPCINA.ExtendedProperties.Add("Description", "VBDI žiro računa općine stanovanja")
            Me.columnOPCINASTANOVANJAVBDIOPCINA.ExtendedProperties.Add("Length", "7")
            Me.columnOPCINASTANOVANJAVBDIOPCINA.ExtendedProperties.Add("Decimals", "0")
            Me.columnOPCINASTANOVANJAVBDIOPCINA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnOPCINASTANOVANJAVBDIOPCINA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOPCINASTANOVANJAVBDIOPCINA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPCINASTANOVANJAVBDIOPCINA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPCINASTANOVANJAVBDIOPCINA.ExtendedProperties.Add("Vallevan.InternalName", "OPCINASTANOVANJAVBDIOPCINA")
            Me.Columns.Add(Me.columnOPCINASTANOVANJAVBDIOPCINA)
            ' ZRNOPCINA closes the OPCINASTANOVANJA group at ordinal 17. "OPCINASTANOVANJA" joined
            ' with its SuperType "ZRNOPCINA" again gives the column name.
            Me.columnOPCINASTANOVANJAZRNOPCINA = New DataColumn("OPCINASTANOVANJAZRNOPCINA", GetType(String), "", System.Data.MappingType.Element)
            Me.columnOPCINASTANOVANJAZRNOPCINA.AllowDBNull = true
            Me.columnOPCINASTANOVANJAZRNOPCINA.Caption = "Broj žiro računa općine stanovanja"
            Me.columnOPCINASTANOVANJAZRNOPCINA.MaxLength = 10
            Me.columnOPCINASTANOVANJAZRNOPCINA.DefaultValue = Convert.DBNull
            Me.columnOPCINASTANOVANJAZRNOPCINA.ExtendedProperties.Add("SuperType", "ZRNOPCINA")
            Me.columnOPCINASTANOVANJAZRNOPCINA.ExtendedProperties.Add("SubtypeGroup", "OPCINASTANOVANJA")
            Me.columnOPCINASTANOVANJAZRNOPCINA.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPCINASTANOVANJAZRNOPCINA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnOPCINASTANOVANJAZRNOPCINA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOPCINASTANOVANJAZRNOPCINA.ExtendedProperties.Add("Description", "Broj žiro računa općine stanovanja")
            Me.columnOPCINASTANOVANJAZRNOPCINA.ExtendedProperties.Add("Length", "10")
            Me.columnOPCINASTANOVANJAZRNOPCINA.ExtendedProperties.Add("Decimals", "0")
            Me.columnOPCINASTANOVANJAZRNOPCINA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnOPCINASTANOVANJAZRNOPCINA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOPCINASTANOVANJAZRNOPCINA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPCINASTANOVANJAZRNOPCINA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPCINASTANOVANJAZRNOPCINA.ExtendedProperties.Add("Vallevan.InternalName", "OPCINASTANOVANJAZRNOPCINA")
            Me.Columns.Add(Me.columnOPCINASTANOVANJAZRNOPCINA)
            ' "RADNIKPOREZIDOPRINOS" + "IDSKUPPOREZAIDOPRINOSA" gives this name. The id is a
            ' required Integer, while its group partner, the name column below, may be DBNull.
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA = New DataColumn("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", GetType(Integer), "", System.Data.MappingType.Element)
            ' The tax group id is a required Integer, unlike the String municipality ids. A value
            ' such as 3 is stored as a number and compares numerically.
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.AllowDBNull = false
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Caption = "Šifra skupine poreza i doprinosa"
            ' With a DBNull default on a required column, NewRow leaves the tax group id empty,
            ' and Rows.Add fails until a number is assigned. 0 or a negative number is accepted as
            ' an ordinary value, because the table has no range check.
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.DefaultValue = Convert.DBNull
            ' "RADNIKPOREZIDOPRINOS" joined with this SuperType gives the column name, following
            ' the same join rule as the municipality groups. The name column that follows names
            ' NAZIVSKUPPOREZAIDOPRINOSA as its own SuperType.
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("SuperType", "IDSKUPPOREZAIDOPRINOSA")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("SubtypeGroup", "RADNIKPOREZIDOPRINOS")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("IsKey", "false")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Description", "Šifra skupine poreza i doprinosa")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Length", "5")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Decimals", "0")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Vallevan.InternalName", "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA")
            Me.Columns.Add(Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA)
            ' The name partner of the tax group id is capped at 50 characters and is marked
            ' "ReadOnly" "true" in metadata only.
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA = New DataColumn("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA", GetType(String), "", System.Data.MappingType.Element)
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.AllowDBNull = true
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Caption = "Naziv skupine poreza i doprinosa"
            ' The tax group name allows 50 characters and may remain DBNull even when its id is
            ' set. The table never looks the name up from the id.
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.MaxLength = 50
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.DefaultValue = Convert.DBNull
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("SuperType", "NAZIVSKUPPOREZAIDOPRINOSA")
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("SubtypeGroup", "RADNIKPOREZIDOPRINOS")
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("IsKey", "false")
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Description", "Naziv skupine poreza i doprinosa")
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Length", "50")
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Decimals", "0")
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Vallevan.InternalName", "RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA")
            Me.Columns.Add(Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA)
            ' IDBANKE is the one required bank id. IDBANKE2 and BANKADDIDBANKE may both be DBNull,
            ' so code reading a second or third bank id must test for DBNull first.
            Me.columnIDBANKE = New DataColumn("IDBANKE", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnIDBANKE.AllowDBNull = false
            Me.columnIDBANKE.Caption = "Šifra banke"
            ' IDBANKE has no default, so every added row needs an explicit bank id. The table
            ' checks it neither against any list of banks nor against the bank name columns that
            ' follow.
            Me.columnIDBANKE.DefaultValue = Convert.DBNull
            Me.columnIDBANKE.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDBANKE.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDBANKE.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDBANKE.ExtendedProperties.Add("Description", "Šifra banke")
            ' Length "5" is metadata on an Int32 column, so a six-digit value such as 123456 is
            ' stored without complaint.
            Me.columnIDBANKE.ExtendedProperties.Add("Length", "5")
            Me.columnIDBANKE.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDBANKE.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDBANKE.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDBANKE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDBANKE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDBANKE.ExtendedProperties.Add("Vallevan.InternalName", "IDBANKE")
            Me.Columns.Add(Me.columnIDBANKE)
            Me.columnIDBANKE2 = New DataColumn("IDBANKE2", GetType(Integer), "", System.Data.MappingType.Element)
            ' IDBANKE2 takes ordinal 21, directly after IDBANKE. Being nullable, it may stay
            ' DBNull while IDBANKE is filled, and a row is added without it.
            Me.columnIDBANKE2.AllowDBNull = true
            ' This caption repeats the one on IDBANKE, and BANKADDIDBANKE further down uses it
            ' too, so three columns show the same header. Only Description and ColumnName tell
            ' them apart, and code that finds a column by caption will pick the wrong one.
            ' IDBANKE2 may be DBNull, while IDBANKE is required.
            Me.columnIDBANKE2.Caption = "Šifra banke"
            Me.columnIDBANKE2.DefaultValue = Convert.DBNull
            Me.columnIDBANKE2.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDBANKE2.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDBANKE2.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDBANKE2.ExtendedProperties.Add("Description", "Šifra banke (2. račun)")
            Me.columnIDBANKE2.ExtendedProperties.Add("Length", "5")
            Me.columnIDBANKE2.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDBANKE2.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDBANKE2.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDBANKE2.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDBANKE2.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDBANKE2.ExtendedProperties.Add("Vallevan.InternalName", "IDBANKE2")
            Me.Columns.Add(Me.columnIDBANKE2)
            ' Bank name columns come in pairs with matching captions: NAZIVBANKE1 and
            ' NAZIVBANKE12, NAZIVBANKE2 and NAZIVBANKE22, NAZIVBANKE3 and NAZIVBANKE32. All six
            ' are nullable and marked "ReadOnly" "true". They are capped at 20 characters, shorter
            ' than the 50 used for the other name columns, so a 21-character bank name is refused.
            Me.columnNAZIVBANKE1 = New DataColumn("NAZIVBANKE1", GetType(String), "", System.Data.MappingType.Element)
            Me.columnNAZIVBANKE1.AllowDBNull = true
            Me.columnNAZIVBANKE1.Caption = "Naziv banke"
            Me.columnNAZIVBANKE1.MaxLength = 20
            Me.columnNAZIVBANKE1.DefaultValue = Convert.DBNull
            Me.columnNAZIVBANKE1.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVBANKE1.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVBANKE1.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVBANKE1.ExtendedProperties.Add("Description", "Naziv banke")
            Me.columnNAZIVBANKE1.ExtendedProperties.Add("Length", "20")
            Me.columnNAZIVBANKE1.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVBANKE1.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVBANKE1.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVBANKE1.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVBANKE1.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVBANKE1.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVBANKE1")
            Me.Columns.Add(Me.columnNAZIVBANKE1)
            ' NAZIVBANKE12 shares its Caption and Description with NAZIVBANKE1; only ColumnName
            ' separates the two.
            Me.columnNAZIVBANKE12 = New DataColumn("NAZIVBANKE12", GetType(String), "", System.Data.MappingType.Element)
            Me.columnNAZIVBANKE12.AllowDBNull = true
            Me.columnNAZIVBANKE12.Caption = "Naziv banke"
            Me.columnNAZIVBANKE12.MaxLength = 20
            Me.columnNAZIVBANKE12.DefaultValue = Convert.DBNull
            Me.columnNAZIVBANKE12.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVBANKE12.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVBANKE12.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVBANKE12.ExtendedProperties.Add("Description", "Naziv banke")
            Me.columnNAZIVBANKE12.ExtendedProperties.Add("Length", "20")
            Me.columnNAZIVBANKE12.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVBANKE12.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVBANKE12.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVBANKE12.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVBANKE12.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVBANKE12.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVBANKE12")
            Me.Columns.Add(Me.columnNAZIVBANKE12)
            ' NAZIVBANKE2 and NAZIVBANKE22 carry "(2)" in both Caption and Description. That
            ' separates them from NAZIVBANKE1 and NAZIVBANKE12, but not from each other.
            Me.columnNAZIVBANKE2 = New DataColumn("NAZIVBANKE2", GetType(String), "", System.Data.MappingType.Element)
            Me.columnNAZIVBANKE2.AllowDBNull = true
            Me.columnNAZIVBANKE2.Caption = "Naziv banke (2)"
            Me.columnNAZIVBANKE2.MaxLength = 20
            Me.columnNAZIVBANKE2.DefaultValue = Convert.DBNull
            Me.columnNAZIVBANKE2.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVBANKE2.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVBANKE2.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVBANKE2.ExtendedProperties.Add("Description", "Naziv banke (2)")
            Me.columnNAZIVBANKE2.ExtendedProperties.Add("Length", "20")
            Me.columnNAZIVBANKE2.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVBANKE2.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVBANKE2.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVBANKE2.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVBANKE2.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVBANKE2.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVBANKE2")
            Me.Columns.Add(Me.columnNAZIVBANKE2)
            ' NAZIVBANKE22 sits at ordinal 25, right after NAZIVBANKE2. Only the trailing 2 in the
            ' ColumnName distinguishes the pair.
            Me.columnNAZIVBANKE22 = New DataColumn("NAZIVBANKE22", GetType(String), "", System.Data.MappingType.Element)
            Me.columnNAZIVBANKE22.AllowDBNull = true
            Me.columnNAZIVBANKE22.Caption = "Naziv banke (2)"
            Me.columnNAZIVBANKE22.MaxLength = 20
            Me.columnNAZIVBANKE22.DefaultValue = Convert.DBNull
            Me.columnNAZIVBANKE22.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVBANKE22.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVBANKE22.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVBANKE22.ExtendedProperties.Add("Description", "Naziv banke (2)")
            Me.columnNAZIVBANKE22.ExtendedProperties.Add("Length", "20")
            Me.columnNAZIVBANKE22.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVBANKE22.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVBANKE22.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVBANKE22.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVBANKE22.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVBANKE22.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVBANKE22")
            Me.Columns.Add(Me.columnNAZIVBANKE22)
            ' NAZIVBANKE3 and NAZIVBANKE32 likewise share "(3)" in Caption and Description, so a
            ' grid showing captions displays two identical headers for them.
            Me.columnNAZIVBANKE3 = New DataColumn("NAZIVBANKE3", GetType(String), "", System.Data.MappingType.Element)
            Me.columnNAZIVBANKE3.AllowDBNull = true
            Me.columnNAZIVBANKE3.Caption = "Naziv banke (3)"
            Me.columnNAZIVBANKE3.MaxLength = 20
            Me.columnNAZIVBANKE3.DefaultValue = Convert.DBNull
            Me.columnNAZIVBANKE3.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVBANKE3.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVBANKE3.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVBANKE3.ExtendedProperties.Add("Description", "Naziv banke (3)")
            Me.columnNAZIVBANKE3.ExtendedProperties.Add("Length", "20")
            Me.columnNAZIVBANKE3.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVBANKE3.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVBANKE3.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVBANKE3.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVBANKE3.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVBANKE3.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVBANKE3")
            Me.Columns.Add(Me.columnNAZIVBANKE3)
            ' NAZIVBANKE32 at ordinal 27 is the last of the six bank name columns. All six share
            ' the 20-character cap and allow DBNull.
            Me.columnNAZIVBANKE32 = New DataColumn("NAZIVBANKE32", GetType(String), "", System.Data.MappingType.Element)
            Me.columnNAZIVBANKE32.AllowDBNull = true
            Me.columnNAZIVBANKE32.Caption = "Naziv banke (3)"
            Me.columnNAZIVBANKE32.MaxLength = 20
            Me.columnNAZIVBANKE32.DefaultValue = Convert.DBNull
            Me.columnNAZIVBANKE32.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVBANKE32.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVBANKE32.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVBANKE32.ExtendedProperties.Add("Description", "Naziv banke (3)")
            Me.columnNAZIVBANKE32.ExtendedProperties.Add("Length", "20")
            Me.columnNAZIVBANKE32.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVBANKE32.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVBANKE32.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVBANKE32.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVBANKE32.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVBANKE32.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVBANKE32")
            Me.Columns.Add(Me.columnNAZIVBANKE32)
            ' VBDIBANKE and VBDIBANKE2 share a caption and description, and both allow DBNull.
            ' Each is capped at 7 characters, the same cap as OPCINASTANOVANJAVBDIOPCINA.
            Me.columnVBDIBANKE = New DataColumn("VBDIBANKE", GetType(String), "", System.Data.MappingType.Element)
            Me.columnVBDIBANKE.AllowDBNull = true
            Me.columnVBDIBANKE.Caption = "VBDI žiro računa banke"
            ' MaxLength 7 for the bank VBDI equals the cap of OPCINASTANOVANJAVBDIOPCINA, so a
            ' value valid in one column fits the other.
            Me.columnVBDIBANKE.MaxLength = 7
            Me.columnVBDIBANKE.DefaultValue = Convert.DBNull
            Me.columnVBDIBANKE.ExtendedProperties.Add("IsKey", "false")
            Me.columnVBDIBANKE.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnVBDIBANKE.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnVBDIBANKE.ExtendedProperties.Add("Description", "VBDI žiro računa banke")
            Me.columnVBDIBANKE.ExtendedProperties.Add("Length", "7")
            Me.columnVBDIBANKE.ExtendedProperties.Add("Decimals", "0")
            Me.columnVBDIBANKE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnVBDIBANKE.ExtendedProperties.Add("IsInReader", "true")
            Me.columnVBDIBANKE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnVBDIBANKE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnVBDIBANKE.ExtendedProperties.Add("Vallevan.InternalName", "VBDIBANKE")
            Me.Columns.Add(Me.columnVBDIBANKE)
            ' VBDIBANKE2 takes ordinal 29, directly after VBDIBANKE. Inserting a column between
            ' them would move it and every later column to a higher index.
            Me.columnVBDIBANKE2 = New DataColumn("VBDIBANKE2", GetType(String), "", System.Data.MappingType.Element)
            Me.columnVBDIBANKE2.AllowDBNull = true
            Me.columnVBDIBANKE2.Caption = "VBDI žiro računa banke"
            Me.columnVBDIBANKE2.MaxLength = 7
            Me.columnVBDIBANKE2.DefaultValue = Convert.DBNull
            Me.columnVBDIBANKE2.ExtendedProperties.Add("IsKey", "false")
            Me.columnVBDIBANKE2.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnVBDIBANKE2.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnVBDIBANKE2.ExtendedProperties.Add("Description", "VBDI žiro računa banke")
            Me.columnVBDIBANKE2.ExtendedProperties.Add("Length", "7")
            Me.columnVBDIBANKE2.ExtendedProperties.Add("Decimals", "0")
            Me.columnVBDIBANKE2.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnVBDIBANKE2.ExtendedProperties.Add("IsInReader", "true")
            Me.columnVBDIBANKE2.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnVBDIBANKE2.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnVBDIBANKE2.ExtendedProperties.Add("Vallevan.InternalName", "VBDIBANKE2")
            Me.Columns.Add(Me.columnVBDIBANKE2)
            ' ZRNBANKE and ZRNBANKE2 also share a caption and description. Each is nullable and
            ' capped at 10 characters, like OPCINASTANOVANJAZRNOPCINA.
            Me.columnZRNBANKE = New DataColumn("ZRNBANKE", GetType(String), "", System.Data.MappingType.Element)
            Me.columnZRNBANKE.AllowDBNull = true
            Me.columnZRNBANKE.Caption = "Broj žiro računa banke"
            Me.columnZRNBANKE.MaxLength = 10
            Me.columnZRNBANKE.DefaultValue = Convert.DBNull
            Me.columnZRNBANKE.ExtendedProperties.Add("IsKey", "false")
            Me.columnZRNBANKE.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnZRNBANKE.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnZRNBANKE.ExtendedProperties.Add("Description", "Broj žiro računa banke")
            Me.columnZRNBANKE.ExtendedProperties.Add("Length", "10")
            Me.columnZRNBANKE.ExtendedProperties.Add("Decimals", "0")
            Me.columnZRNBANKE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnZRNBANKE.ExtendedProperties.Add("IsInReader", "true")
            Me.columnZRNBANKE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZRNBANKE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZRNBANKE.ExtendedProperties.Add("Vallevan.InternalName", "ZRNBANKE")
            Me.Columns.Add(Me.columnZRNBANKE)
            ' ZRNBANKE2 at ordinal 31 may be DBNull independently of ZRNBANKE. Filling one never
            ' requires or fills the other.
            Me.columnZRNBANKE2 = New DataColumn("ZRNBANKE2", GetType(String), "", System.Data.MappingType.Element)
            Me.columnZRNBANKE2.AllowDBNull = true
            Me.columnZRNBANKE2.Caption = "Broj žiro računa banke"
            Me.columnZRNBANKE2.MaxLength = 10
            Me.columnZRNBANKE2.DefaultValue = Convert.DBNull
            Me.columnZRNBANKE2.ExtendedProperties.Add("IsKey", "false")
            Me.columnZRNBANKE2.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnZRNBANKE2.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnZRNBANKE2.ExtendedProperties.Add("Description", "Broj žiro računa banke")
            Me.columnZRNBANKE2.ExtendedProperties.Add("Length", "10")
            Me.columnZRNBANKE2.ExtendedProperties.Add("Decimals", "0")
            Me.columnZRNBANKE2.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnZRNBANKE2.ExtendedProperties.Add("IsInReader", "true")
            Me.columnZRNBANKE2.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZRNBANKE2.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZRNBANKE2.ExtendedProperties.Add("Vallevan.InternalName", "ZRNBANKE2")
            Me.Columns.Add(Me.columnZRNBANKE2)
            ' TEKUCI is required, while TEKUCI2 below may be DBNull. Both are capped at 10
            ' characters and, unlike ZRNBANKE, are marked writable in metadata. They share a
            ' caption, so a grid showing captions cannot tell them apart.
            Me.columnTEKUCI = New DataColumn("TEKUCI", GetType(String), "", System.Data.MappingType.Element)
            Me.columnTEKUCI.AllowDBNull = false
            Me.columnTEKUCI.Caption = "Tekući račun"
            Me.columnTEKUCI.MaxLength = 10
            Me.columnTEKUCI.DefaultValue = Convert.DBNull
            Me.columnTEKUCI.ExtendedProperties.Add("IsKey", "false")
            Me.columnTEKUCI.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnTEKUCI.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnTEKUCI.ExtendedProperties.Add("Description", "Tekući račun")
            Me.columnTEKUCI.ExtendedProperties.Add("Length", "10")
            Me.columnTEKUCI.ExtendedProperties.Add("Decimals", "0")
            Me.columnTEKUCI.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnTEKUCI.ExtendedProperties.Add("IsInReader", "true")
            Me.columnTEKUCI.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnTEKUCI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnTEKUCI.ExtendedProperties.Add("Vallevan.InternalName", "TEKUCI")
            Me.Columns.Add(Me.columnTEKUCI)
            ' TEKUCI2 takes ordinal 33 and may stay DBNull. A row can therefore be added with only
            ' TEKUCI filled, but not with only TEKUCI2.
            Me.columnTEKUCI2 = New DataColumn("TEKUCI2", GetType(String), "", System.Data.MappingType.Element)
            Me.columnTEKUCI2.AllowDBNull = true
            Me.columnTEKUCI2.Caption = "Tekući račun"
            Me.columnTEKUCI2.MaxLength = 10
            Me.columnTEKUCI2.DefaultValue = Convert.DBNull
            Me.columnTEKUCI2.ExtendedProperties.Add("IsKey", "false")
            Me.columnTEKUCI2.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnTEKUCI2.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnTEKUCI2.ExtendedProperties.Add("Description", "Tekući račun")
            Me.columnTEKUCI2.ExtendedProperties.Add("Length", "10")
            Me.columnTEKUCI2.ExtendedProperties.Add("Decimals", "0")
            Me.columnTEKUCI2.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnTEKUCI2.ExtendedProperties.Add("IsInReader", "true")
            Me.columnTEKUCI2.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnTEKUCI2.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnTEKUCI2.ExtendedProperties.Add("Vallevan.InternalName", "TEKUCI2")
            Me.Columns.Add(Me.columnTEKUCI2)
            ' ZBIRNINETO takes ordinal 34. Its caption differs from those of AKTIVAN and
            ' UZIMAUOBZIROSNOVICEDOPRINOSA, so the three Boolean columns show distinct headers.
            Me.columnZBIRNINETO = New DataColumn("ZBIRNINETO", GetType(Boolean), "", System.Data.MappingType.Element)
            Me.columnZBIRNINETO.AllowDBNull = false
            Me.columnZBIRNINETO.Caption = "Uključen u zbirni neto"
            Me.columnZBIRNINETO.DefaultValue = Convert.DBNull
            Me.columnZBIRNINETO.ExtendedProperties.Add("IsKey", "false")
            Me.columnZBIRNINETO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnZBIRNINETO.ExtendedProperties.Add("VallevanType", "boolean")
            Me.columnZBIRNINETO.ExtendedProperties.Add("Description", "Uključen u zbirni neto")
            Me.columnZBIRNINETO.ExtendedProperties.Add("Length", "1")
            Me.columnZBIRNINETO.ExtendedProperties.Add("Decimals", "0")
            Me.columnZBIRNINETO.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnZBIRNINETO.ExtendedProperties.Add("IsInReader", "true")
            Me.columnZBIRNINETO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZBIRNINETO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZBIRNINETO.ExtendedProperties.Add("Vallevan.InternalName", "ZBIRNINETO")
            Me.Columns.Add(Me.columnZBIRNINETO)
            ' This 2-character code is required, as is the 36-character text below it. Neither
            ' value is checked against any list by this table.
            Me.columnSIFRAOPISAPLACANJANETO = New DataColumn("SIFRAOPISAPLACANJANETO", GetType(String), "", System.Data.MappingType.Element)
            Me.columnSIFRAOPISAPLACANJANETO.AllowDBNull = false
            Me.columnSIFRAOPISAPLACANJANETO.Caption = "Šifra opisa plaćanja (iznos za isplatu)"
            ' MaxLength 2 means a 2-character code fits, kept as text with any leading zero, and a
            ' 3-character code is refused when assigned.
            Me.columnSIFRAOPISAPLACANJANETO.MaxLength = 2
            Me.columnSIFRAOPISAPLACANJANETO.DefaultValue = Convert.DBNull
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("IsKey", "false")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("Description", "Šifra opisa plaćanja (iznos za isplatu)")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("Length", "2")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("Decimals", "0")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("IsInReader", "true")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("Vallevan.InternalName", "SIFRAOPISAPLACANJANETO")
            Me.Columns.Add(Me.columnSIFRAOPISAPLACANJANETO)
            ' OPISPLACANJANETO takes ordinal 36, right after its code. Both are required, so a row
            ' needs the code and the description together before Rows.Add.
            Me.columnOPISPLACANJANETO = New DataColumn("OPISPLACANJANETO", GetType(String), "", System.Data.MappingType.Element)
            Me.columnOPISPLACANJANETO.AllowDBNull = false
            Me.columnOPISPLACANJANETO.Caption = "Opis plaćanja (iznos za isplatu)"
            ' MaxLength 36 means a 36-character description fits and a 37-character one is refused
            ' when assigned. This cap is smaller than the 50 used for the name columns.
            Me.columnOPISPLACANJANETO.MaxLength = 36
            Me.columnOPISPLACANJANETO.DefaultValue = Convert.DBNull
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("Description", "Opis plaćanja (iznos za isplatu)")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("Length", "36")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("Decimals", "0")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("Vallevan.InternalName", "OPISPLACANJANETO")
            Me.Columns.Add(Me.columnOPISPLACANJANETO)
            ' TJEDNIFONDSATI, POSTOTAKOSLOBODJENJAODPOREZA and TJEDNIFONDSATISTAZ carry the same
            ' "MALIIZNOSI" domain entries, with Length 5 and Decimals 2. Editing the domain
            ' metadata on one of them alone leaves the three disagreeing. All three are required
            ' Decimal columns with no default.
            Me.columnTJEDNIFONDSATI = New DataColumn("TJEDNIFONDSATI", GetType(Decimal), "", System.Data.MappingType.Element)
            Me.columnTJEDNIFONDSATI.AllowDBNull = false
            Me.columnTJEDNIFONDSATI.Caption = "Tjedni fond sati (za obračun)"
            ' No default means each row needs its weekly hours, for example 40 or 37.5, before
            ' Rows.Add. The Decimal type keeps 37.5 exactly, with no binary rounding.
            Me.columnTJEDNIFONDSATI.DefaultValue = Convert.DBNull
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("IsKey", "false")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("VallevanType", "int")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("Description", "Tjedni fond sati (za obračun)")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("Length", "5")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("Decimals", "2")
            ' Only the three MALIIZNOSI columns carry IsDomainAttribute and DomainType. On any
            ' other column, reading ExtendedProperties("DomainType") returns Nothing, so a reader
            ' must not assume the key exists.
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("IsInReader", "true")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("Vallevan.InternalName", "TJEDNIFONDSATI")
            Me.Columns.Add(Me.columnTJEDNIFONDSATI)
            ' The CLR Decimal keeps up to 28 significant digits, so the 10 places listed in
            ' "Decimals" fit without loss, e.g. 1.2345678901. The table does not cut an eleventh
            ' decimal: 1.23456789012 is stored as given.
            Me.columnKOEFICIJENT = New DataColumn("KOEFICIJENT", GetType(Decimal), "", System.Data.MappingType.Element)
            ' KOEFICIJENT is required with no default, so a row must carry a coefficient, for
            ' example 1.25, before it is added. 0 is accepted as an ordinary value.
            Me.columnKOEFICIJENT.AllowDBNull = false
            Me.columnKOEFICIJENT.Caption = "Koeficijent"
            Me.columnKOEFICIJENT.DefaultValue = Convert.DBNull
            Me.columnKOEFICIJENT.ExtendedProperties.Add("IsKey", "false")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("VallevanType", "int")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("Description", "Koeficijent")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("Length", "17")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("Decimals", "10")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("IsInReader", "true")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("Vallevan.InternalName", "KOEFICIJENT")
            Me.Columns.Add(Me.columnKOEFICIJENT)
            ' Neither the Decimal type nor the "Length" and "Decimals" entries restrict the range
            ' of this percentage. A negative value or one above 100 is accepted by the table.
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA = New DataColumn("POSTOTAKOSLOBODJENJAODPOREZA", GetType(Decimal), "", System.Data.MappingType.Element)
            ' The percentage is required, so a worker with no exemption still needs an explicit
            ' value such as 0 before Rows.Add. DBNull is not accepted as "none".
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.AllowDBNull = false
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.Caption = "Postotak oslobođenja od poreza (HRVI, ...)"
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.DefaultValue = Convert.DBNull
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("IsKey", "false")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("Description", "Postotak oslobođenja od poreza (HRVI, ...)")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("Length", "5")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("Decimals", "2")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("Vallevan.InternalName", "POSTOTAKOSLOBODJENJAODPOREZA")
            Me.Columns.Add(Me.columnPOSTOTAKOSLOBODJENJAODPOREZA)
            ' IPIDENTIFIKATOR is required text of up to 2 characters. Because it is stored as a
            ' string, a code such as "01" keeps its leading zero.
            Me.columnIPIDENTIFIKATOR = New DataColumn("IPIDENTIFIKATOR", GetType(String), "", System.Data.MappingType.Element)
            Me.columnIPIDENTIFIKATOR.AllowDBNull = false
            Me.columnIPIDENTIFIKATOR.Caption = "Identifikator IP obrasca"
            Me.columnIPIDENTIFIKATOR.MaxLength = 2
            Me.columnIPIDENTIFIKATOR.DefaultValue = Convert.DBNull
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("IsKey", "false")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("Description", "Identifikator IP obrasca")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("Length", "2")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("Decimals", "0")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("Vallevan.InternalName", "IPIDENTIFIKATOR")
            Me.Columns.Add(Me.columnIPIDENTIFIKATOR)
            ' UZIMAUOBZIROSNOVICEDOPRINOSA takes ordinal 41, between IPIDENTIFIKATOR and
            ' TJEDNIFONDSATISTAZ.
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA = New DataColumn("UZIMAUOBZIROSNOVICEDOPRINOSA", GetType(Boolean), "", System.Data.MappingType.Element)
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.AllowDBNull = false
            ' Caption and Description hold the same string. Changing the header text in one place
            ' leaves the other as it was, so both must be edited to keep them equal.
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.Caption = "Korištenje min. i maks. osnovice za obraeun doprinosa"
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.DefaultValue = Convert.DBNull
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("IsKey", "false")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("VallevanType", "boolean")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("Description", "Korištenje min. i maks. osnovice za obraeun doprinosa")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("Length", "1")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("Decimals", "0")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("Vallevan.InternalName", "UZIMAUOBZIROSNOVICEDOPRINOSA")
            Me.Columns.Add(Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA)
            ' TJEDNIFONDSATISTAZ is a required value separate from TJEDNIFONDSATI. Writing one
            ' never updates the other, so the two may differ within a row.
            Me.columnTJEDNIFONDSATISTAZ = New DataColumn("TJEDNIFONDSATISTAZ", GetType(Decimal), "", System.Data.MappingType.Element)
            Me.columnTJEDNIFONDSATISTAZ.AllowDBNull = false
            Me.columnTJEDNIFONDSATISTAZ.Caption = "Tjedni fond sati (za izračun staža)"
            ' No default means a row needs this second weekly-hours value as well. It may equal
            ' TJEDNIFONDSATI, for example 40 and 40, but it must still be assigned separately.
            Me.columnTJEDNIFONDSATISTAZ.DefaultValue = Convert.DBNull
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("VallevanType", "int")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("Description", "Tjedni fond sati (za izračun staža)")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("Length", "5")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("Decimals", "2")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("IsInReader", "true")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("Vallevan.InternalName", "TJEDNIFONDSATISTAZ")
            Me.Columns.Add(Me.columnTJEDNIFONDSATISTAZ)
            ' This is a required date with no default. As with DATUMRODJENJA, a new row must carry
            ' it before being added.
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI = New DataColumn("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI", GetType(Date), "", System.Data.MappingType.Element)
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.AllowDBNull = false
            ' The caption is the longest in this table. Grids that size headers from Caption will
            ' give this column a wide header, but the value itself is an ordinary DateTime.
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Caption = "Datum zadnjeg zaposlenja ili promjene fonda sati"
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.DefaultValue = Convert.DBNull
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("IsKey", "false")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("VallevanType", "date")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("Description", "Datum zadnjeg zaposlenja ili promjene fonda sati")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("Length", "8")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("Decimals", "0")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("IsInReader", "true")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("Vallevan.InternalName", "DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI")
            Me.Columns.Add(Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI)
            ' Short holds -32768 to 32767, so the "Length" "2" entry is not a limit the table
            ' keeps: 150 years would be stored. GODINESTAZA, MJESECISTAZA and DANISTAZA are three
            ' separate required fields with no carry between them. For example, 14 months is
            ' stored as 14, not as one year and two months.
            Me.columnGODINESTAZA = New DataColumn("GODINESTAZA", GetType(Short), "", System.Data.MappingType.Element)
            Me.columnGODINESTAZA.AllowDBNull = false
            Me.columnGODINESTAZA.Caption = "Godine staža (do datuma)"
            ' No default means a new row needs years, months and days all set, even when some are
            ' zero, for example 5, 0 and 12, before Rows.Add.
            Me.columnGODINESTAZA.DefaultValue = Convert.DBNull
            Me.columnGODINESTAZA.ExtendedProperties.Add("IsKey", "false")
            Me.columnGODINESTAZA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnGODINESTAZA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnGODINESTAZA.ExtendedProperties.Add("Description", "Godine staža (do datuma)")
            Me.columnGODINESTAZA.ExtendedProperties.Add("Length", "2")
            Me.columnGODINESTAZA.ExtendedProperties.Add("Decimals", "0")
            Me.columnGODINESTAZA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnGODINESTAZA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnGODINESTAZA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnGODINESTAZA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnGODINESTAZA.ExtendedProperties.Add("Vallevan.InternalName", "GODINESTAZA")
            Me.Columns.Add(Me.columnGODINESTAZA)
            ' MJESECISTAZA takes ordinal 45, between GODINESTAZA and DANISTAZA, so the three sit
            ' together in years, months, days order.
            Me.columnMJESECISTAZA = New DataColumn("MJESECISTAZA", GetType(Short), "", System.Data.MappingType.Element)
            Me.columnMJESECISTAZA.AllowDBNull = false
            Me.columnMJESECISTAZA.Caption = "Mjeseci staža (do datuma)"
            Me.columnMJESECISTAZA.DefaultValue = Convert.DBNull
            Me.columnMJESECISTAZA.ExtendedProperties.Add("IsKey", "false")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("Description", "Mjeseci staža (do datuma)")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("Length", "2")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("Decimals", "0")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("Vallevan.InternalName", "MJESECISTAZA")
            Me.Columns.Add(Me.columnMJESECISTAZA)
            Me.columnDANISTAZA = New DataColumn("DANISTAZA", GetType(Short), "", System.Data.MappingType.Element)
            Me.columnDANISTAZA.AllowDBNull = false
            Me.columnDANISTAZA.Caption = "Dani staža (do datuma)"
            Me.columnDANISTAZA.DefaultValue = Convert.DBNull
            Me.columnDANISTAZA.ExtendedProperties.Add("IsKey", "false")
            Me.columnDANISTAZA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnDANISTAZA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnDANISTAZA.ExtendedProperties.Add("Description", "Dani staža (do datuma)")
            ' DANISTAZA has Length "3" where the other two have "2", so metadata allows a
            ' three-digit day count. The Short type itself would hold up to 32767 in all three
            ' columns.
            Me.columnDANISTAZA.ExtendedProperties.Add("Length", "3")
            Me.columnDANISTAZA.ExtendedProperties.Add("Decimals", "0")
            Me.columnDANISTAZA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnDANISTAZA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnDANISTAZA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnDANISTAZA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnDANISTAZA.ExtendedProperties.Add("Vallevan.InternalName", "DANISTAZA")
            Me.Columns.Add(Me.columnDANISTAZA)
            ' IDBENEFICIRANI is a nullable 1-character string, not an Integer like the other id
            ' columns, so comparisons on it must use text.
            Me.columnIDBENEFICIRANI = New DataColumn("IDBENEFICIRANI", GetType(String), "", System.Data.MappingType.Element)
            Me.columnIDBENEFICIRANI.AllowDBNull = true
            Me.columnIDBENEFICIRANI.Caption = "Šifra beneficiranog radnog staža"
            Me.columnIDBENEFICIRANI.MaxLength = 1
            ' MaxLength 1 means a one-character code fits and a two-character code is refused. A
            ' code compared as the Integer 1 would not equal the string "1".
            Me.columnIDBENEFICIRANI.DefaultValue = Convert.DBNull
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("Description", "Šifra beneficiranog radnog staža")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("Length", "1")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("Vallevan.InternalName", "IDBENEFICIRANI")
            Me.Columns.Add(Me.columnIDBENEFICIRANI)
            ' NAZIVBENEFICIRANI takes ordinal 48, directly after its one-character id. It holds up
            ' to 50 characters and stays DBNull unless assigned.
            Me.columnNAZIVBENEFICIRANI = New DataColumn("NAZIVBENEFICIRANI", GetType(String), "", System.Data.MappingType.Element)
            Me.columnNAZIVBENEFICIRANI.AllowDBNull = true
            Me.columnNAZIVBENEFICIRANI.Caption = "Naziv beneficiranog radnog staža"
            Me.columnNAZIVBENEFICIRANI.MaxLength = 50
            Me.columnNAZIVBENEFICIRANI.DefaultValue = Convert.DBNull
            Me.columnNAZIVBENEFICIRANI.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVBENEFICIRANI.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVBENEFICIRANI.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVBENEFICIRANI.ExtendedProperties.Add("Description", "Naziv beneficiranog radnog staža")
            Me.columnNAZIVBENEFICIRANI.ExtendedProperties.Add("Length", "50")
            Me.columnNAZIVBENEFICIRANI.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVBENEFICIRANI.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVBENEFICIRANI.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVBENEFICIRANI.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVBENEFICIRANI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVBENEFICIRANI.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVBENEFICIRANI")
            Me.Columns.Add(Me.columnNAZIVBENEFICIRANI)
            ' DATUMPRESTANKARADNOGODNOSA is the only date column that allows DBNull. CDate or
            ' DirectCast on DBNull.Value throws, so readers must test for DBNull before
            ' converting.
            Me.columnDATUMPRESTANKARADNOGODNOSA = New DataColumn("DATUMPRESTANKARADNOGODNOSA", GetType(Date), "", System.Data.MappingType.Element)
            Me.columnDATUMPRESTANKARADNOGODNOSA.AllowDBNull = true
            Me.columnDATUMPRESTANKARADNOGODNOSA.Caption = "Datum prestanka radnog odnosa"
            ' A new row starts with no end date, and Rows.Add accepts it that way. Setting a date
            ' later and then storing DBNull again is also allowed.
            Me.columnDATUMPRESTANKARADNOGODNOSA.DefaultValue = Convert.DBNull
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("IsKey", "false")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("VallevanType", "date")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("Description", "Datum prestanka radnog odnosa")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("Length", "8")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("Decimals", "0")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("Vallevan.InternalName", "DATUMPRESTANKARADNOGODNOSA")
            Me.Columns.Add(Me.columnDATUMPRESTANKARADNOGODNOSA)
            ' BROJMIROVINSKOG, BROJZDRAVSTVENOG and MBO are nullable text up to 50 characters,
            ' with no format check at the table level.
            Me.columnBROJMIROVINSKOG = New DataColumn("BROJMIROVINSKOG", GetType(String), "", System.Data.MappingType.Element)
            Me.columnBROJMIROVINSKOG.AllowDBNull = true
            Me.columnBROJMIROVINSKOG.Caption = "Broj mirovinskog osiguranja"
            ' The 50-character cap applies to each of these three numbers, far wider than the 13
            ' allowed for JMBG or the 11 for OIB.
            Me.columnBROJMIROVINSKOG.MaxLength = 50
            Me.columnBROJMIROVINSKOG.DefaultValue = Convert.DBNull
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("IsKey", "false")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("Description", "Broj mirovinskog osiguranja")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("Length", "50")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("Decimals", "0")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("IsInReader", "true")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("Vallevan.InternalName", "BROJMIROVINSKOG")
            Me.Columns.Add(Me.columnBROJMIROVINSKOG)
            ' BROJZDRAVSTVENOG takes ordinal 51 and is independent of BROJMIROVINSKOG, so either
            ' may be filled while the other stays DBNull.
            Me.columnBROJZDRAVSTVENOG = New DataColumn("BROJZDRAVSTVENOG", GetType(String), "", System.Data.MappingType.Element)
            Me.columnBROJZDRAVSTVENOG.AllowDBNull = true
            Me.columnBROJZDRAVSTVENOG.Caption = "Broj zdravstvenog osiguranja"
            Me.columnBROJZDRAVSTVENOG.MaxLength = 50
            Me.columnBROJZDRAVSTVENOG.DefaultValue = Convert.DBNull
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("IsKey", "false")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("Description", "Broj zdravstvenog osiguranja")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("Length", "50")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("Decimals", "0")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("IsInReader", "true")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("Vallevan.InternalName", "BROJZDRAVSTVENOG")
            Me.Columns.Add(Me.columnBROJZDRAVSTVENOG)
            ' MBO takes ordinal 52. It is the last of the three nullable 50-character numbers
            ' before the id and name pairs begin.
            Me.columnMBO = New DataColumn("MBO", GetType(String), "", System.Data.MappingType.Element)
            Me.columnMBO.AllowDBNull = true
            Me.columnMBO.Caption = "Matični broj osiguranika"
            Me.columnMBO.MaxLength = 50
            Me.columnMBO.DefaultValue = Convert.DBNull
            Me.columnMBO.ExtendedProperties.Add("IsKey", "false")
            Me.columnMBO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnMBO.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnMBO.ExtendedProperties.Add("Description", "Matični broj osiguranika")
            Me.columnMBO.ExtendedProperties.Add("Length", "50")
            Me.columnMBO.ExtendedProperties.Add("Decimals", "0")
            Me.columnMBO.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnMBO.ExtendedProperties.Add("IsInReader", "true")
            Me.columnMBO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMBO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMBO.ExtendedProperties.Add("Vallevan.InternalName", "MBO")
            Me.Columns.Add(Me.columnMBO)
            ' IDTITULA and the id columns that follow (IDRADNOMJESTO, IDSTRUCNASPREMA, IDSTRUKA,
            ' IDBRACNOSTANJE, IDORGDIO) are nullable Integers, each followed directly by its name
            ' column. The table does not tie a name to its id, so either can be set alone.
            Me.columnIDTITULA = New DataColumn("IDTITULA", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnIDTITULA.AllowDBNull = true
            Me.columnIDTITULA.Caption = "Šifra titule"
            ' IDTITULA is nullable with a DBNull default, so it needs no value before Rows.Add.
            ' Reading it as Integer must be guarded by a DBNull test, or the conversion throws.
            Me.columnIDTITULA.DefaultValue = Convert.DBNull
            Me.columnIDTITULA.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDTITULA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDTITULA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDTITULA.ExtendedProperties.Add("Description", "Šifra titule")
            Me.columnIDTITULA.ExtendedProperties.Add("Length", "5")
            Me.columnIDTITULA.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDTITULA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDTITULA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDTITULA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDTITULA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDTITULA.ExtendedProperties.Add("Vallevan.InternalName", "IDTITULA")
            Me.Columns.Add(Me.columnIDTITULA)
            ' NAZIVTITULA at ordinal 54 follows IDTITULA directly, so an id sits at an even
            ' ordinal and its name at the next odd one. This holds up to IDSTRUCNASPREMA,
            ' NAZIVSTRUCNASPREMA at 57 and 58. The POTREBNA pair that follows keeps the same
            ' parity, but the numbering continues from there.
            Me.columnNAZIVTITULA = New DataColumn("NAZIVTITULA", GetType(String), "", System.Data.MappingType.Element)
            Me.columnNAZIVTITULA.AllowDBNull = true
            Me.columnNAZIVTITULA.Caption = "Naziv titule"
            Me.columnNAZIVTITULA.MaxLength = 50
            Me.columnNAZIVTITULA.DefaultValue = Convert.DBNull
            Me.columnNAZIVTITULA.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVTITULA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVTITULA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVTITULA.ExtendedProperties.Add("Description", "Naziv titule")
            Me.columnNAZIVTITULA.ExtendedProperties.Add("Length", "50")
            Me.columnNAZIVTITULA.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVTITULA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVTITULA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVTITULA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVTITULA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVTITULA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVTITULA")
            Me.Columns.Add(Me.columnNAZIVTITULA)
            ' IDRADNOMJESTO takes ordinal 55. Like IDTITULA, it is a nullable Integer with Length
            ' "5" in metadata, which Int32 does not enforce: 123456 is stored.
            Me.columnIDRADNOMJESTO = New DataColumn("IDRADNOMJESTO", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnIDRADNOMJESTO.AllowDBNull = true
            Me.columnIDRADNOMJESTO.Caption = "Šifra radnog mjesta"
            Me.columnIDRADNOMJESTO.DefaultValue = Convert.DBNull
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("Description", "Šifra radnog mjesta")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("Length", "5")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("Vallevan.InternalName", "IDRADNOMJESTO")
            Me.Columns.Add(Me.columnIDRADNOMJESTO)
            ' NAZIVRADNOMJESTO at ordinal 56 is marked "ReadOnly" "true" in metadata, while its id
            ' is marked "false". The same split holds for each id and name pair from
            ' IDBENEFICIRANI to IDORGDIO.
            Me.columnNAZIVRADNOMJESTO = New DataColumn("NAZIVRADNOMJESTO", GetType(String), "", System.Data.MappingType.Element)
            Me.columnNAZIVRADNOMJESTO.AllowDBNull = true
            Me.columnNAZIVRADNOMJESTO.Caption = "Naziv radnog mjesta"
            Me.columnNAZIVRADNOMJESTO.MaxLength = 50
            Me.columnNAZIVRADNOMJESTO.DefaultValue = Convert.DBNull
            Me.columnNAZIVRADNOMJESTO.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVRADNOMJESTO.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVRADNOMJESTO.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVRADNOMJESTO.ExtendedProperties.Add("Description", "Naziv radnog mjesta")
            Me.columnNAZIVRADNOMJESTO.ExtendedProperties.Add("Length", "50")
            Me.columnNAZIVRADNOMJESTO.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVRADNOMJESTO.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVRADNOMJESTO.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVRADNOMJESTO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVRADNOMJESTO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVRADNOMJESTO.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVRADNOMJESTO")
            Me.Columns.Add(Me.columnNAZIVRADNOMJESTO)
            ' IDSTRUCNASPREMA carries no SuperType or SubtypeGroup, although the column two places
            ' later names it as its supertype. Code that groups columns by their SuperType entry
            ' will not include this one.
            Me.columnIDSTRUCNASPREMA = New DataColumn("IDSTRUCNASPREMA", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnIDSTRUCNASPREMA.AllowDBNull = true
            Me.columnIDSTRUCNASPREMA.Caption = "Šifra stručne spreme"
            Me.columnIDSTRUCNASPREMA.DefaultValue = Convert.DBNull
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("Description", "Šifra stručne spreme")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("Length", "5")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.InternalName", "IDSTRUCNASPREMA")
            Me.Columns.Add(Me.columnIDSTRUCNASPREMA)
            ' NAZIVSTRUCNASPREMA at ordinal 58 is the name half of the plain IDSTRUCNASPREMA. The
            ' POTREBNA pair that follows holds a second, separate id and name.
            Me.columnNAZIVSTRUCNASPREMA = New DataColumn("NAZIVSTRUCNASPREMA", GetType(String), "", System.Data.MappingType.Element)
            Me.columnNAZIVSTRUCNASPREMA.AllowDBNull = true
            Me.columnNAZIVSTRUCNASPREMA.Caption = "Naziv stručne spreme"
            Me.columnNAZIVSTRUCNASPREMA.MaxLength = 50
            Me.columnNAZIVSTRUCNASPREMA.DefaultValue = Convert.DBNull
            Me.columnNAZIVSTRUCNASPREMA.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVSTRUCNASPREMA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVSTRUCNASPREMA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVSTRUCNASPREMA.ExtendedProperties.Add("Description", "Naziv stručne spreme")
            Me.columnNAZIVSTRUCNASPREMA.ExtendedProperties.Add("Length", "50")
            Me.columnNAZIVSTRUCNASPREMA.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVSTRUCNASPREMA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVSTRUCNASPREMA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVSTRUCNASPREMA")
            Me.Columns.Add(Me.columnNAZIVSTRUCNASPREMA)
            ' POTREBNASTRUCNASPREMA is a second use of the IDSTRUCNASPREMA and NAZIVSTRUCNASPREMA
            ' attributes in the same row: "POTREBNASTRUCNASPREMA" + "IDSTRUCNASPREMA" gives this
            ' name. The plain IDSTRUCNASPREMA column above holds a separate value. Setting one of
            ' the two never changes the other, and both may be DBNull.
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA = New DataColumn("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.AllowDBNull = true
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Caption = "Šifra potrebne stručne spreme"
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.DefaultValue = Convert.DBNull
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("SuperType", "IDSTRUCNASPREMA")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("SubtypeGroup", "POTREBNASTRUCNASPREMA")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("IsKey", "false")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("Description", "Šifra potrebne stručne spreme")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("Length", "5")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("Decimals", "0")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.InternalName", "POTREBNASTRUCNASPREMAIDSTRUCNASPREMA")
            Me.Columns.Add(Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA)
            ' This name column closes the POTREBNASTRUCNASPREMA group at ordinal 60. Its SuperType
            ' NAZIVSTRUCNASPREMA names the plain column two places earlier, and like that column
            ' it is nullable with a 50-character cap.
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA = New DataColumn("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA", GetType(String), "", System.Data.MappingType.Element)
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.AllowDBNull = true
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Caption = "Naziv potrebne stručne spreme"
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.MaxLength = 50
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.DefaultValue = Convert.DBNull
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ExtendedProperties.Add("SuperType", "NAZIVSTRUCNASPREMA")
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ExtendedProperties.Add("SubtypeGroup", "POTREBNASTRUCNASPREMA")
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ExtendedProperties.Add("IsKey", "false")
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ExtendedProperties.Add("Description", "Naziv potrebne stručne spreme")
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ExtendedProperties.Add("Length", "50")
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ExtendedProperties.Add("Decimals", "0")
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.InternalName", "POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA")
            Me.Columns.Add(Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA)
            ' IDSTRUKA at ordinal 61 resumes the plain id and name pairs after the POTREBNA group.
            ' It is a nullable Integer like IDTITULA.
            Me.columnIDSTRUKA = New DataColumn("IDSTRUKA", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnIDSTRUKA.AllowDBNull = true
            Me.columnIDSTRUKA.Caption = "Šifra struke"
            Me.columnIDSTRUKA.DefaultValue = Convert.DBNull
            Me.columnIDSTRUKA.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDSTRUKA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDSTRUKA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDSTRUKA.ExtendedProperties.Add("Description", "Šifra struke")
            Me.columnIDSTRUKA.ExtendedProperties.Add("Length", "5")
            Me.columnIDSTRUKA.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDSTRUKA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDSTRUKA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDSTRUKA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDSTRUKA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDSTRUKA.ExtendedProperties.Add("Vallevan.InternalName", "IDSTRUKA")
            Me.Columns.Add(Me.columnIDSTRUKA)
            ' NAZIVSTRUKA at ordinal 62 is the name half of IDSTRUKA and, like the other name
            ' columns, may hold up to 50 characters or stay DBNull.
            Me.columnNAZIVSTRUKA = New DataColumn("NAZIVSTRUKA", GetType(String), "", System.Data.MappingType.Element)
            Me.columnNAZIVSTRUKA.AllowDBNull = true
            Me.columnNAZIVSTRUKA.Caption = "Naziv struke"
            Me.columnNAZIVSTRUKA.MaxLength = 50
            Me.columnNAZIVSTRUKA.DefaultValue = Convert.DBNull
            Me.columnNAZIVSTRUKA.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVSTRUKA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVSTRUKA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVSTRUKA.ExtendedProperties.Add("Description", "Naziv struke")
            Me.columnNAZIVSTRUKA.ExtendedProperties.Add("Length", "50")
            Me.columnNAZIVSTRUKA.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVSTRUKA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVSTRUKA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVSTRUKA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVSTRUKA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVSTRUKA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVSTRUKA")
            Me.Columns.Add(Me.columnNAZIVSTRUKA)
            ' IDBRACNOSTANJE takes ordinal 63. As a nullable Integer, it may carry a value while
            ' NAZIVBRACNOSTANJE stays DBNull, because the table fills no name from an id.
            Me.columnIDBRACNOSTANJE = New DataColumn("IDBRACNOSTANJE", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnIDBRACNOSTANJE.AllowDBNull = true
            Me.columnIDBRACNOSTANJE.Caption = "Šifra bračnog stanja"
            Me.columnIDBRACNOSTANJE.DefaultValue = Convert.DBNull
            Me.columnIDBRACNOSTANJE.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDBRACNOSTANJE.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDBRACNOSTANJE.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDBRACNOSTANJE.ExtendedProperties.Add("Description", "Šifra bračnog stanja")
            Me.columnIDBRACNOSTANJE.ExtendedProperties.Add("Length", "5")
            Me.columnIDBRACNOSTANJE.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDBRACNOSTANJE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDBRACNOSTANJE.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDBRACNOSTANJE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDBRACNOSTANJE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDBRACNOSTANJE.ExtendedProperties.Add("Vallevan.InternalName", "IDBRACNOSTANJE")
            Me.Columns.Add(Me.columnIDBRACNOSTANJE)
            ' NAZIVBRACNOSTANJE at ordinal 64 follows the NAZIV plus suffix naming of its id,
            ' unlike the organisational unit pair that comes next.
            Me.columnNAZIVBRACNOSTANJE = New DataColumn("NAZIVBRACNOSTANJE", GetType(String), "", System.Data.MappingType.Element)
            Me.columnNAZIVBRACNOSTANJE.AllowDBNull = true
            Me.columnNAZIVBRACNOSTANJE.Caption = "Naziv bračnog stanja"
            Me.columnNAZIVBRACNOSTANJE.MaxLength = 50
            Me.columnNAZIVBRACNOSTANJE.DefaultValue = Convert.DBNull
            Me.columnNAZIVBRACNOSTANJE.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVBRACNOSTANJE.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVBRACNOSTANJE.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVBRACNOSTANJE.ExtendedProperties.Add("Description", "Naziv bračnog stanja")
            Me.columnNAZIVBRACNOSTANJE.ExtendedProperties.Add("Length", "50")
            Me.columnNAZIVBRACNOSTANJE.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVBRACNOSTANJE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVBRACNOSTANJE.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVBRACNOSTANJE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVBRACNOSTANJE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVBRACNOSTANJE.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVBRACNOSTANJE")
            Me.Columns.Add(Me.columnNAZIVBRACNOSTANJE)
            ' IDORGDIO at ordinal 65 ends the run of nullable id columns. Length "5" is again only
            ' metadata for an Int32.
            Me.columnIDORGDIO = New DataColumn("IDORGDIO", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnIDORGDIO.AllowDBNull = true
            Me.columnIDORGDIO.Caption = "Šifra organizacijske jedinice"
            Me.columnIDORGDIO.DefaultValue = Convert.DBNull
            Me.columnIDORGDIO.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDORGDIO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDORGDIO.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDORGDIO.ExtendedProperties.Add("Description", "Šifra organizacijske jedinice")
            Me.columnIDORGDIO.ExtendedProperties.Add("Length", "5")
            Me.columnIDORGDIO.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDORGDIO.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDORGDIO.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDORGDIO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDORGDIO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDORGDIO.ExtendedProperties.Add("Vallevan.InternalName", "IDORGDIO")
            Me.Columns.Add(Me.columnIDORGDIO)
            ' The name column for IDORGDIO is ORGANIZACIJSKIDIO, not a NAZIV-prefixed name. It
            ' therefore cannot be found by putting NAZIV in front of the id column's suffix, as
            ' NAZIVTITULA or NAZIVSTRUKA can.
            Me.columnORGANIZACIJSKIDIO = New DataColumn("ORGANIZACIJSKIDIO", GetType(String), "", System.Data.MappingType.Element)
            Me.columnORGANIZACIJSKIDIO.AllowDBNull = true
            Me.columnORGANIZACIJSKIDIO.Caption = "Naziv organizacijske jedinice"
            Me.columnORGANIZACIJSKIDIO.MaxLength = 50
            Me.columnORGANIZACIJSKIDIO.DefaultValue = Convert.DBNull
            Me.columnORGANIZACIJSKIDIO.ExtendedProperties.Add("IsKey", "false")
            Me.columnORGANIZACIJSKIDIO.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnORGANIZACIJSKIDIO.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnORGANIZACIJSKIDIO.ExtendedProperties.Add("Description", "Naziv organizacijske jedinice")
            Me.columnORGANIZACIJSKIDIO.ExtendedProperties.Add("Length", "50")
            Me.columnORGANIZACIJSKIDIO.ExtendedProperties.Add("Decimals", "0")
            Me.columnORGANIZACIJSKIDIO.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnORGANIZACIJSKIDIO.ExtendedProperties.Add("IsInReader", "true")
            Me.columnORGANIZACIJSKIDIO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnORGANIZACIJSKIDIO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnORGANIZACIJSKIDIO.ExtendedProperties.Add("Vallevan.InternalName", "ORGANIZACIJSKIDIO")
            Me.Columns.Add(Me.columnORGANIZACIJSKIDIO)
            ' BANKADDIDBANKE is a third bank id, nullable and captioned like IDBANKE. It must be
            ' tested for DBNull before being used as a number.
            Me.columnBANKADDIDBANKE = New DataColumn("BANKADDIDBANKE", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnBANKADDIDBANKE.AllowDBNull = true
            Me.columnBANKADDIDBANKE.Caption = "Šifra banke"
            Me.columnBANKADDIDBANKE.DefaultValue = Convert.DBNull
            Me.columnBANKADDIDBANKE.ExtendedProperties.Add("IsKey", "false")
            Me.columnBANKADDIDBANKE.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnBANKADDIDBANKE.ExtendedProperties.Add("VallevanType", "int")
            ' Description and Caption are both "Šifra banke", exactly as on IDBANKE, so for
            ' IDBANKE and BANKADDIDBANKE only the ColumnName differs. IDBANKE2 at least carries a
            ' distinct Description.
            Me.columnBANKADDIDBANKE.ExtendedProperties.Add("Description", "Šifra banke")
            Me.columnBANKADDIDBANKE.ExtendedProperties.Add("Length", "5")
            Me.columnBANKADDIDBANKE.ExtendedProperties.Add("Decimals", "0")
            Me.columnBANKADDIDBANKE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnBANKADDIDBANKE.ExtendedProperties.Add("IsInReader", "true")
            Me.columnBANKADDIDBANKE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnBANKADDIDBANKE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnBANKADDIDBANKE.ExtendedProperties.Add("Vallevan.InternalName", "BANKADDIDBANKE")
            Me.Columns.Add(Me.columnBANKADDIDBANKE)
            ' ZIRO uses its column name as both Caption and Description. Together with TEKUCI and
            ' TEKUCI2, it is one of the 10-character account columns marked writable in metadata,
            ' whereas ZRNBANKE and ZRNBANKE2 are marked "ReadOnly" "true".
            Me.columnZIRO = New DataColumn("ZIRO", GetType(String), "", System.Data.MappingType.Element)
            Me.columnZIRO.AllowDBNull = true
            Me.columnZIRO.Caption = "ZIRO"
            Me.columnZIRO.MaxLength = 10
            Me.columnZIRO.DefaultValue = Convert.DBNull
            Me.columnZIRO.ExtendedProperties.Add("IsKey", "false")
            Me.columnZIRO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnZIRO.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnZIRO.ExtendedProperties.Add("Description", "ZIRO")
            Me.columnZIRO.ExtendedProperties.Add("Length", "10")
            Me.columnZIRO.ExtendedProperties.Add("Decimals", "0")
            Me.columnZIRO.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnZIRO.ExtendedProperties.Add("IsInReader", "true")
            Me.columnZIRO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZIRO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZIRO.ExtendedProperties.Add("Vallevan.InternalName", "ZIRO")
            ' ZIRO lands at ordinal 68, the last column. A column appended after it would take
            ' ordinal 69 without shifting any existing index, whereas an insertion earlier in the
            ' method would move ZIRO and everything after the insertion point.
            Me.Columns.Add(Me.columnZIRO)
            ' The key is assigned only after every column has been added. A DataColumn passed to
            ' PrimaryKey must already belong to this table, or an ArgumentException is raised.
            ' Setting the key also makes Rows.Find(id) work by IDRADNIK. It keeps IDRADNIK
            ' non-null and unique even if the settings on that column above are edited.
            Me.PrimaryKey = New DataColumn() {Me.columnIDRADNIK}
            ' ExtendedProperties.Add throws an ArgumentException when the key is already present.
            ' These table entries, like the column entries above, therefore cannot be added twice;
            ' change an existing entry through the indexer instead.
            Me.ExtendedProperties.Add("ParentLvl", "")
            ' LevelName is only an ExtendedProperties string. It does not set DataTable.TableName,
            ' which this method never assigns.
            Me.ExtendedProperties.Add("LevelName", "RADNIK")
            ' The table-level Description "Radnici" lives in the table's own ExtendedProperties,
            ' so it does not clash with the Description key added to each column. The two
            ' collections are separate, and each can hold a "Description" entry.
            Me.ExtendedProperties.Add("Description", "Radnici")
            ' The value is "True" with a capital T, while every column-level flag uses lower-case
            ' "true". An ordinal string comparison against "true" would not match this entry.
            ' Readers of these properties need a case-insensitive comparison or a Boolean parse.
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub
        
    End Class
    
End Class
