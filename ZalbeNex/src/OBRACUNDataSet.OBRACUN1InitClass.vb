Option Strict Off
Option Explicit On

Partial Public Class OBRACUNDataSet
    Inherits DataSet

    Partial Public Class OBRACUN1DataTable
        Inherits DataTable
        Implements IEnumerable

        ''' <summary>
        ''' InitClass builds the whole schema of this table. For each column it creates the column,
        ''' sets type, caption, nullability, default and MaxLength, attaches Vallevan metadata as
        ''' extended properties and adds it to Columns. Then it sets the two-part primary key and
        ''' the table-level metadata. It must run once, on a table that has none of these columns
        ''' yet. A second call throws DuplicateNameException at the first Columns.Add, and by then
        ''' columnIDOBRACUN already points to a new column that is not in the table.
        ''' </summary>
        Public Sub InitClass()
            ' An empty expression makes this a stored column, not a computed one.
            ' MappingType.Element writes it as a child element when the table is serialised with
            ' WriteXml. Every column in this method uses the same pair.
            Me.columnIDOBRACUN = New DataColumn("IDOBRACUN", GetType(System.String), "", System.Data.MappingType.Element)
            ' Setting AllowDBNull while the column is still outside any table means no existing
            ' rows are scanned at this point. On a column that already belongs to a table holding
            ' DBNull in it, switching to False throws DataException instead. Here the rule is only
            ' checked later, as rows are added or their values change.
            Me.columnIDOBRACUN.AllowDBNull = False
            ' Caption is display text only. Lookups such as Columns("IDOBRACUN"), row("IDOBRACUN")
            ' and Select filters match ColumnName, never Caption. Editing this string changes
            ' labels and the caption written into an XML schema, but it breaks no code that finds
            ' the column by name.
            Me.columnIDOBRACUN.Caption = "Šifra obraeuna"
            ' ADO.NET enforces MaxLength on string columns. Assigning a 12-character value to this
            ' 11-character column throws ArgumentException on the assignment itself, before any
            ' database write. Shorter values, including an empty string, are accepted because
            ' MaxLength is only an upper bound.
            Me.columnIDOBRACUN.MaxLength = 11
            ' This column is non-null but its default is DBNull. A row from NewRow therefore
            ' starts with DBNull here, and adding it to Rows without assigning IDOBRACUN throws
            ' NoNullAllowedException. The same holds for IDRADNIK, SIFRAOPCINESTANOVANJA,
            ' OBRACUNSKIKOEFICIJENT, OBRACUNATIPRIREZ and faktoo: each needs an explicit value
            ' before the row is added.
            Me.columnIDOBRACUN.DefaultValue = Convert.DBNull
            ' "IsKey" only informs readers of the metadata. Uniqueness comes solely from the
            ' PrimaryKey assignment at the end of this method, so changing one without the other
            ' leaves them disagreeing.
            Me.columnIDOBRACUN.ExtendedProperties.Add("IsKey", "true")
            ' The "ReadOnly" entry is metadata only. DataColumn.ReadOnly is never set in this
            ' method, so ADO.NET lets code write every column of this table, key columns included.
            ' Anything that should honour "ReadOnly" has to read this extended property itself.
            Me.columnIDOBRACUN.ExtendedProperties.Add("ReadOnly", "true")
            ' Extended property values are plain strings ("true", "false", "11"), not Boolean or
            ' Integer, so readers compare text. PropertyCollection.Add throws ArgumentException on
            ' a duplicate key, so each key may appear once per column. WriteXmlSchema writes these
            ' entries into the saved schema, so renaming a key changes that output.
            Me.columnIDOBRACUN.ExtendedProperties.Add("VallevanType", "svchar")
            ' Caption and the "Description" entry hold the same text for this column, but they are
            ' stored separately: Caption on the DataColumn, "Description" in its
            ' ExtendedProperties. Changing one leaves the other as it was, so a reader of the
            ' metadata keeps showing the old wording until both are edited.
            Me.columnIDOBRACUN.ExtendedProperties.Add("Description", "Šifra obraeuna")
            ' On every string column in this method the "Length" entry equals MaxLength, here 11
            ' and 11, but ADO.NET enforces only MaxLength. Widening IDOBRACUN to 12 means editing
            ' both. Changing only the entry still rejects 12-character values. Changing only
            ' MaxLength leaves metadata readers believing the limit is 11.
            Me.columnIDOBRACUN.ExtendedProperties.Add("Length", "11")
            ' Every string column here sets "Decimals" to "0". A String column has no scale, so
            ' ADO.NET never reads this entry. It matters only to code that inspects the metadata,
            ' and on text columns it never varies.
            Me.columnIDOBRACUN.ExtendedProperties.Add("Decimals", "0")
            ' "AllowDBNulls" repeats the AllowDBNull setting above as a string. ADO.NET enforces
            ' only the DataColumn property, so edit the two together.
            Me.columnIDOBRACUN.ExtendedProperties.Add("AllowDBNulls", "false")
            ' Only IDOBRACUN carries "IsInReader" in this table; no other column adds this key.
            Me.columnIDOBRACUN.ExtendedProperties.Add("IsInReader", "true")
            ' All 68 columns in this method set "Vallevan.Casing" to "default" and
            ' "Vallevan.IsPassword" to "false", so neither entry singles out any column of this
            ' table. Nothing in this method changes letter case on assignment, and a value is
            ' stored exactly as written.
            Me.columnIDOBRACUN.ExtendedProperties.Add("Vallevan.Casing", "default")
            ' ExtendedProperties is a Hashtable keyed by ordinary string equality, which is
            ' case-sensitive. A lookup of "vallevan.ispassword" returns Nothing rather than this
            ' entry. Adding that lower-case key would succeed as a second, separate entry instead
            ' of throwing the duplicate-key error.
            Me.columnIDOBRACUN.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            ' DataTable.CaseSensitive is never set here and defaults to False, so string
            ' comparisons in Rows.Find, Select and the key's uniqueness check ignore case. Two
            ' rows for employee 42 with IDOBRACUN values "ab" and "AB" therefore collide on the
            ' primary key, although the stored strings differ.
            Me.columnIDOBRACUN.ExtendedProperties.Add("Vallevan.InternalName", "IDOBRACUN")
            ' Columns.Add order sets each column's ordinal. ItemArray, LoadDataRow and any access
            ' by index follow the order of the Add calls in this method, so inserting, removing or
            ' moving a block shifts the ordinal of every column after it.
            Me.Columns.Add(Me.columnIDOBRACUN)

            ' IDRADNIK has no default, and the primary key forbids DBNull. Every row must be given
            ' an employee number before Rows.Add.
            Me.columnIDRADNIK = New DataColumn("IDRADNIK", GetType(System.Int32), "", System.Data.MappingType.Element)
            ' The PrimaryKey assignment at the end also forces AllowDBNull to False on both key
            ' columns. Setting it here as well makes IDRADNIK non-null from the moment the column
            ' exists, so its rule does not depend on the key being assigned later.
            Me.columnIDRADNIK.AllowDBNull = False
            Me.columnIDRADNIK.Caption = "Šifra radnika"
            ' Because the key never holds DBNull, Rows.Find with DBNull in the employee position
            ' of the key array finds no row. Callers must supply an actual Int32 as the second
            ' element, after the IDOBRACUN value.
            Me.columnIDRADNIK.DefaultValue = Convert.DBNull
            Me.columnIDRADNIK.ExtendedProperties.Add("IsKey", "true")
            ' Of the two key columns only IDRADNIK carries "ReadOnly" "false", yet either value
            ' can still be changed on a row already in the table. Each change is checked against
            ' the key. With rows for run R and employees 42 and 43, setting 43 to 42 throws
            ' ConstraintException while constraints are enforced.
            Me.columnIDRADNIK.ExtendedProperties.Add("ReadOnly", "false")
            ' VallevanType "int" matches this Int32 column. In this method the same word also
            ' labels Int16 columns such as GODINESTAZA and Decimal columns such as KOEFICIJENT, so
            ' it does not identify the .NET type. DataColumn.DataType does.
            Me.columnIDRADNIK.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDRADNIK.ExtendedProperties.Add("Description", "Šifra radnika")
            ' IDRADNIK is Int32, so the 8-digit "Length" fits easily: Int32 reaches 2,147,483,647,
            ' which is 10 digits. The DataColumn does not check the metadata length.
            Me.columnIDRADNIK.ExtendedProperties.Add("Length", "8")
            Me.columnIDRADNIK.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDRADNIK.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDRADNIK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDRADNIK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            ' For all 68 columns "Vallevan.InternalName" repeats the ColumnName exactly, even for
            ' ADRESA, whose field is columnAdresa. Nothing keeps the two in step, so renaming a
            ' column means changing both its constructor argument and this entry.
            Me.columnIDRADNIK.ExtendedProperties.Add("Vallevan.InternalName", "IDRADNIK")
            ' Counting from an empty Columns collection, IDOBRACUN has ordinal 0 and IDRADNIK
            ' ordinal 1, the same order as the PrimaryKey array. The 68 Add calls in this method
            ' give ordinals 0 through 67, so ItemArray has 68 entries and POSTOTAKNASTAZ, added
            ' last, is ItemArray(67).
            Me.Columns.Add(Me.columnIDRADNIK)

            ' PREZIME and IME are separate 50-character columns, each nullable on its own, so a
            ' row may hold one and DBNull in the other. Nothing in this table builds a combined
            ' name from the two.
            Me.columnPREZIME = New DataColumn("PREZIME", GetType(System.String), "", System.Data.MappingType.Element)
            ' Every nullable column here returns DBNull.Value, not Nothing, when empty. Under
            ' Option Strict Off an implicit conversion of DBNull to String, Date, Decimal or
            ' Boolean compiles but throws InvalidCastException at run time. Readers must test
            ' row.IsNull first, for this column and for every other AllowDBNull = True column in
            ' this method.
            Me.columnPREZIME.AllowDBNull = True
            Me.columnPREZIME.Caption = "Prezime"
            ' MaxLength counts characters as String.Length reports them, not bytes. A 50-letter
            ' value with diacritics fits even though its UTF-8 form needs more than 50 bytes. A
            ' 51-character value throws ArgumentException when assigned.
            Me.columnPREZIME.MaxLength = 50
            Me.columnPREZIME.DefaultValue = Convert.DBNull
            Me.columnPREZIME.ExtendedProperties.Add("IsKey", "false")
            ' 62 of the 68 columns carry "ReadOnly" "true" and six carry "false". A reader that
            ' counts editable columns from this metadata therefore finds six, whatever ADO.NET
            ' itself allows.
            Me.columnPREZIME.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPREZIME.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnPREZIME.ExtendedProperties.Add("Description", "Prezime")
            Me.columnPREZIME.ExtendedProperties.Add("Length", "50")
            Me.columnPREZIME.ExtendedProperties.Add("Decimals", "0")
            Me.columnPREZIME.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPREZIME.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPREZIME.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPREZIME.ExtendedProperties.Add("Vallevan.InternalName", "PREZIME")
            Me.Columns.Add(Me.columnPREZIME)

            Me.columnIME = New DataColumn("IME", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnIME.AllowDBNull = True
            Me.columnIME.Caption = "Ime"
            Me.columnIME.MaxLength = 50
            ' Convert.DBNull and DBNull.Value are the same single instance, so either spelling
            ' gives the same default. row.IsNull("IME") returns True on a fresh row until a value
            ' is assigned.
            Me.columnIME.DefaultValue = Convert.DBNull
            Me.columnIME.ExtendedProperties.Add("IsKey", "false")
            Me.columnIME.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIME.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnIME.ExtendedProperties.Add("Description", "Ime")
            Me.columnIME.ExtendedProperties.Add("Length", "50")
            Me.columnIME.ExtendedProperties.Add("Decimals", "0")
            Me.columnIME.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIME.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIME.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIME.ExtendedProperties.Add("Vallevan.InternalName", "IME")
            ' IME sits at ordinal 3, right after PREZIME at 2. Rows.Add with a value array must
            ' pass values in this column order. A Nothing element takes the column's DefaultValue,
            ' so KOEFICIJENT gets 0, IPIDENTIFIKATOR gets "" and the DBNull-default columns stay
            ' DBNull.
            Me.Columns.Add(Me.columnIME)

            Me.columnJMBG = New DataColumn("JMBG", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnJMBG.AllowDBNull = True
            ' This Caption equals the ColumnName, which is also what Caption returns when it is
            ' never set. The assignment makes the caption explicit but shows no different text.
            ' Several columns below, such as PocetakPerioda and SIFRAOPCINESTANOVANJA, do the
            ' same.
            Me.columnJMBG.Caption = "JMBG"
            ' JMBG is capped at 13 characters and OIB, below, at 11. A longer value throws
            ' ArgumentException on assignment. The column does no digit or checksum validation, so
            ' any text up to the limit is accepted.
            Me.columnJMBG.MaxLength = 13
            Me.columnJMBG.DefaultValue = Convert.DBNull
            Me.columnJMBG.ExtendedProperties.Add("IsKey", "false")
            Me.columnJMBG.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnJMBG.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnJMBG.ExtendedProperties.Add("Description", "JMBG")
            Me.columnJMBG.ExtendedProperties.Add("Length", "13")
            Me.columnJMBG.ExtendedProperties.Add("Decimals", "0")
            Me.columnJMBG.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnJMBG.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnJMBG.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnJMBG.ExtendedProperties.Add("Vallevan.InternalName", "JMBG")
            Me.Columns.Add(Me.columnJMBG)

            ' OIB is stored as text, so a value that starts with 0 keeps that digit. Comparisons
            ' on it are string comparisons, so "01" and "1" are different values and neither
            ' matches the other in Select or Find.
            Me.columnOIB = New DataColumn("OIB", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnOIB.AllowDBNull = True
            Me.columnOIB.Caption = "OIB"
            Me.columnOIB.MaxLength = 11
            Me.columnOIB.DefaultValue = Convert.DBNull
            Me.columnOIB.ExtendedProperties.Add("IsKey", "false")
            Me.columnOIB.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnOIB.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOIB.ExtendedProperties.Add("Description", "OIB")
            Me.columnOIB.ExtendedProperties.Add("Length", "11")
            Me.columnOIB.ExtendedProperties.Add("Decimals", "0")
            Me.columnOIB.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnOIB.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOIB.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOIB.ExtendedProperties.Add("Vallevan.InternalName", "OIB")
            Me.Columns.Add(Me.columnOIB)

            ' PocetakPerioda and ZavrsetakPerioda have VallevanType "DateTime" and no "Length" or
            ' "Decimals" entries, unlike the "date" columns. All of these are System.DateTime, and
            ' the column does not strip the time of day. A "date" column keeps a time part unless
            ' the writer removes it.
            Me.columnPocetakPerioda = New DataColumn("PocetakPerioda", GetType(System.DateTime), "", System.Data.MappingType.Element)
            ' The two period bounds are nullable independently, and nothing here requires
            ' PocetakPerioda to be on or before ZavrsetakPerioda. A row may hold an end earlier
            ' than its start, a start with no end, or neither.
            Me.columnPocetakPerioda.AllowDBNull = True
            Me.columnPocetakPerioda.Caption = "PocetakPerioda"
            ' A DBNull default on a DateTime column means no date, not DateTime.MinValue. Code
            ' that wants to show MinValue or a blank for a missing date must convert explicitly,
            ' because ADO.NET substitutes nothing.
            Me.columnPocetakPerioda.DefaultValue = Convert.DBNull
            Me.columnPocetakPerioda.ExtendedProperties.Add("IsKey", "false")
            Me.columnPocetakPerioda.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPocetakPerioda.ExtendedProperties.Add("VallevanType", "DateTime")
            Me.columnPocetakPerioda.ExtendedProperties.Add("Description", "PocetakPerioda")
            ' These two period columns and ZasticeniIznos add no "Length" or "Decimals" entry.
            ' ExtendedProperties("Length") returns Nothing for them, because the collection is a
            ' Hashtable, so a reader that converts the entry to a number must allow for the
            ' missing key.
            Me.columnPocetakPerioda.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPocetakPerioda.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPocetakPerioda.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPocetakPerioda.ExtendedProperties.Add("Vallevan.InternalName", "PocetakPerioda")
            Me.Columns.Add(Me.columnPocetakPerioda)

            ' DateTimeMode stays at its default, UnspecifiedLocal, on every DateTime column here.
            ' When the DataSet is written as XML the values carry the writer's UTC offset, and a
            ' reader in another time zone gets them shifted. A midnight date can come back as
            ' 23:00 on the previous day.
            Me.columnZavrsetakPerioda = New DataColumn("ZavrsetakPerioda", GetType(System.DateTime), "", System.Data.MappingType.Element)
            Me.columnZavrsetakPerioda.AllowDBNull = True
            Me.columnZavrsetakPerioda.Caption = "ZavrsetakPerioda"
            Me.columnZavrsetakPerioda.DefaultValue = Convert.DBNull
            Me.columnZavrsetakPerioda.ExtendedProperties.Add("IsKey", "false")
            Me.columnZavrsetakPerioda.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnZavrsetakPerioda.ExtendedProperties.Add("VallevanType", "DateTime")
            Me.columnZavrsetakPerioda.ExtendedProperties.Add("Description", "ZavrsetakPerioda")
            Me.columnZavrsetakPerioda.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnZavrsetakPerioda.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZavrsetakPerioda.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZavrsetakPerioda.ExtendedProperties.Add("Vallevan.InternalName", "ZavrsetakPerioda")
            Me.Columns.Add(Me.columnZavrsetakPerioda)

            ' ZasticeniIznos is System.Double, while the other amount columns in this table are
            ' System.Decimal. Double is binary floating point, so a value such as 0.1 is stored
            ' only approximately. Mixing it with the Decimal columns needs an explicit conversion,
            ' and equality tests can differ in the last digits.
            Me.columnZasticeniIznos = New DataColumn("ZasticeniIznos", GetType(System.Double), "", System.Data.MappingType.Element)
            ' A DBNull here is distinct from 0.0. Double also admits NaN and infinity, which the
            ' Decimal columns cannot hold: Convert.ToDecimal(Double.NaN) throws OverflowException.
            ' A NaN stored here therefore fails when copied into any Decimal column of this table.
            Me.columnZasticeniIznos.AllowDBNull = True
            Me.columnZasticeniIznos.Caption = "ZasticeniIznos"
            Me.columnZasticeniIznos.DefaultValue = Convert.DBNull
            Me.columnZasticeniIznos.ExtendedProperties.Add("IsKey", "false")
            Me.columnZasticeniIznos.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnZasticeniIznos.ExtendedProperties.Add("VallevanType", "Float")
            Me.columnZasticeniIznos.ExtendedProperties.Add("Description", "ZasticeniIznos")
            Me.columnZasticeniIznos.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnZasticeniIznos.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZasticeniIznos.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZasticeniIznos.ExtendedProperties.Add("Vallevan.InternalName", "ZasticeniIznos")
            ' ZasticeniIznos sits at ordinal 8, between the period dates and ADRESA. It is the
            ' only Double column in this method, so a loop over columns that handles only Decimal
            ' by testing DataType passes over it.
            Me.Columns.Add(Me.columnZasticeniIznos)

            ' The field is columnAdresa but the column name is "ADRESA", and string lookups use
            ' the column name. Columns lookup by name ignores case only while no two column names
            ' differ just by case.
            Me.columnAdresa = New DataColumn("ADRESA", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnAdresa.AllowDBNull = True
            Me.columnAdresa.Caption = "ADRESA"
            ' 64 is the widest string limit in this method; every other text column stops at 50 or
            ' less. A 65-character address throws ArgumentException on assignment, before the row
            ' is ever added.
            Me.columnAdresa.MaxLength = 64
            Me.columnAdresa.DefaultValue = Convert.DBNull
            Me.columnAdresa.ExtendedProperties.Add("IsKey", "false")
            Me.columnAdresa.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnAdresa.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnAdresa.ExtendedProperties.Add("Description", "ADRESA")
            Me.columnAdresa.ExtendedProperties.Add("Length", "64")
            Me.columnAdresa.ExtendedProperties.Add("Decimals", "0")
            Me.columnAdresa.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnAdresa.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnAdresa.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnAdresa.ExtendedProperties.Add("Vallevan.InternalName", "ADRESA")
            Me.Columns.Add(Me.columnAdresa)

            ' VallevanType "date" with "Length" 8 is metadata only. The DataColumn stores a full
            ' DateTime and checks no length. It is nullable, so a row with no birth date holds
            ' DBNull, not DateTime.MinValue.
            Me.columnDATUMRODJENJA = New DataColumn("DATUMRODJENJA", GetType(System.DateTime), "", System.Data.MappingType.Element)
            ' No check ties the birth date to any other date column. A value later than
            ' DATUMPRESTANKARADNOGODNOSA, or one in the future, is stored as given.
            Me.columnDATUMRODJENJA.AllowDBNull = True
            Me.columnDATUMRODJENJA.Caption = "Datum rođenja"
            Me.columnDATUMRODJENJA.DefaultValue = Convert.DBNull
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("IsKey", "false")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("VallevanType", "date")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("Description", "Datum rođenja")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("Length", "8")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("Decimals", "0")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnDATUMRODJENJA.ExtendedProperties.Add("Vallevan.InternalName", "DATUMRODJENJA")
            Me.Columns.Add(Me.columnDATUMRODJENJA)

            ' SPOL holds at most one character, and a longer value throws ArgumentException.
            ' Nothing here limits which characters are allowed.
            Me.columnSPOL = New DataColumn("SPOL", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnSPOL.AllowDBNull = True
            Me.columnSPOL.Caption = "Spol"
            ' MaxLength 1 bounds the value only from above, so an empty string also fits. A
            ' non-null SPOL cell can hold "" as well as one character, so reading it with Chars(0)
            ' needs a length check first.
            Me.columnSPOL.MaxLength = 1
            Me.columnSPOL.DefaultValue = Convert.DBNull
            Me.columnSPOL.ExtendedProperties.Add("IsKey", "false")
            Me.columnSPOL.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnSPOL.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnSPOL.ExtendedProperties.Add("Description", "Spol")
            Me.columnSPOL.ExtendedProperties.Add("Length", "1")
            Me.columnSPOL.ExtendedProperties.Add("Decimals", "0")
            Me.columnSPOL.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnSPOL.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnSPOL.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnSPOL.ExtendedProperties.Add("Vallevan.InternalName", "SPOL")
            Me.Columns.Add(Me.columnSPOL)

            ' The three OPCINARADA columns (code, name, surtax) are grouped only by their
            ' "SubtypeGroup" entry. This method defines no relation or expression between them.
            ' Changing OPCINARADAIDOPCINE leaves OPCINARADANAZIVOPCINE and OPCINARADAPRIREZ as
            ' they were until something fills them again. The OPCINASTANOVANJA group below behaves
            ' the same way.
            Me.columnOPCINARADAIDOPCINE = New DataColumn("OPCINARADAIDOPCINE", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnOPCINARADAIDOPCINE.AllowDBNull = True
            Me.columnOPCINARADAIDOPCINE.Caption = "Šifra općine rada"
            ' The code is text capped at 4 characters, so "0123" keeps its leading zero, which an
            ' integer column would drop. A fifth character throws ArgumentException. Shorter codes
            ' are not padded, so "123" and "0123" are stored as different values.
            Me.columnOPCINARADAIDOPCINE.MaxLength = 4
            Me.columnOPCINARADAIDOPCINE.DefaultValue = Convert.DBNull
            ' "SuperType" IDOPCINE is shared with OPCINASTANOVANJAIDOPCINE, marking both codes as
            ' the same attribute in two roles. They are told apart only by "SubtypeGroup", and the
            ' table does not check either code against a list of municipalities.
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("SuperType", "IDOPCINE")
            ' In all ten grouped columns of this method the ColumnName is the "SubtypeGroup" value
            ' followed by the "SuperType" value: OPCINARADA plus IDOPCINE gives
            ' OPCINARADAIDOPCINE. Renaming one of these columns without editing its two entries
            ' breaks that correspondence for any code that rebuilds names from them.
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("SubtypeGroup", "OPCINARADA")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("Description", "Šifra općine rada")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("Length", "4")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("Decimals", "0")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPCINARADAIDOPCINE.ExtendedProperties.Add("Vallevan.InternalName", "OPCINARADAIDOPCINE")
            Me.Columns.Add(Me.columnOPCINARADAIDOPCINE)

            Me.columnOPCINARADANAZIVOPCINE = New DataColumn("OPCINARADANAZIVOPCINE", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnOPCINARADANAZIVOPCINE.AllowDBNull = True
            Me.columnOPCINARADANAZIVOPCINE.Caption = "Naziv općine rada"
            Me.columnOPCINARADANAZIVOPCINE.MaxLength = 50
            Me.columnOPCINARADANAZIVOPCINE.DefaultValue = Convert.DBNull
            ' SuperType NAZIVOPCINE is shared with OPCINASTANOVANJANAZIVOPCINE, just as IDOPCINE
            ' and PRIREZ are shared across the two municipality groups. Selecting columns by
            ' "SuperType" alone returns two columns for each of these three values, one per group.
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("SuperType", "NAZIVOPCINE")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("SubtypeGroup", "OPCINARADA")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("Description", "Naziv općine rada")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("Length", "50")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("Decimals", "0")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPCINARADANAZIVOPCINE.ExtendedProperties.Add("Vallevan.InternalName", "OPCINARADANAZIVOPCINE")
            Me.Columns.Add(Me.columnOPCINARADANAZIVOPCINE)

            ' The .NET type is Decimal. VallevanType, "Length" 12 and "Decimals" 2 are not checked
            ' by the DataColumn, which keeps whatever precision and scale it is given. Rounding to
            ' two places must happen where the value is written.
            Me.columnOPCINARADAPRIREZ = New DataColumn("OPCINARADAPRIREZ", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnOPCINARADAPRIREZ.AllowDBNull = True
            ' The Caption here is the bare "PRIREZ", while OPCINASTANOVANJAPRIREZ has its own
            ' longer caption. Code that must tell the two surtax columns apart should use
            ' ColumnName or "SubtypeGroup", because this caption names no group.
            Me.columnOPCINARADAPRIREZ.Caption = "PRIREZ"
            ' The surtax defaults to DBNull, not 0. A row whose surtax was never set is skipped by
            ' a Compute SUM over this column instead of adding zero to it, and a Select that
            ' compares this column with a number leaves that row out.
            Me.columnOPCINARADAPRIREZ.DefaultValue = Convert.DBNull
            Me.columnOPCINARADAPRIREZ.ExtendedProperties.Add("SuperType", "PRIREZ")
            Me.columnOPCINARADAPRIREZ.ExtendedProperties.Add("SubtypeGroup", "OPCINARADA")
            Me.columnOPCINARADAPRIREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPCINARADAPRIREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnOPCINARADAPRIREZ.ExtendedProperties.Add("VallevanType", "int")
            Me.columnOPCINARADAPRIREZ.ExtendedProperties.Add("Description", "PRIREZ")
            Me.columnOPCINARADAPRIREZ.ExtendedProperties.Add("Length", "12")
            Me.columnOPCINARADAPRIREZ.ExtendedProperties.Add("Decimals", "2")
            ' "IsDomainAttribute" and "DomainType" VELIKIIZNOSI tie this column to that domain in
            ' the metadata. OPCINASTANOVANJAPRIREZ below carries neither entry, so code that
            ' selects columns by DomainType finds this surtax column but not that one.
            Me.columnOPCINARADAPRIREZ.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnOPCINARADAPRIREZ.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            Me.columnOPCINARADAPRIREZ.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnOPCINARADAPRIREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPCINARADAPRIREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPCINARADAPRIREZ.ExtendedProperties.Add("Vallevan.InternalName", "OPCINARADAPRIREZ")
            ' OPCINARADAPRIREZ takes ordinal 14. The three OPCINASTANOVANJA columns follow at 15,
            ' 16 and 17, and SIFRAOPCINESTANOVANJA at 18, so the two municipality groups form
            ' adjacent blocks of three in ItemArray.
            Me.Columns.Add(Me.columnOPCINARADAPRIREZ)

            Me.columnOPCINASTANOVANJAIDOPCINE = New DataColumn("OPCINASTANOVANJAIDOPCINE", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnOPCINASTANOVANJAIDOPCINE.AllowDBNull = True
            Me.columnOPCINASTANOVANJAIDOPCINE.Caption = "Šifra općine stanovanja"
            ' This code and SIFRAOPCINESTANOVANJA below are both capped at 4 characters, so a
            ' value that fits one fits the other. No constraint makes the two equal.
            Me.columnOPCINASTANOVANJAIDOPCINE.MaxLength = 4
            Me.columnOPCINASTANOVANJAIDOPCINE.DefaultValue = Convert.DBNull
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("SuperType", "IDOPCINE")
            ' Filtering on "SubtypeGroup" = "OPCINASTANOVANJA" yields exactly three columns: this
            ' one, OPCINASTANOVANJANAZIVOPCINE and OPCINASTANOVANJAPRIREZ. OPCINARADA also has
            ' three members, while POTREBNASTRUCNASPREMA and RADNIKPOREZIDOPRINOS have two each.
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("SubtypeGroup", "OPCINASTANOVANJA")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("Description", "Šifra općine stanovanja")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("Length", "4")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("Decimals", "0")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPCINASTANOVANJAIDOPCINE.ExtendedProperties.Add("Vallevan.InternalName", "OPCINASTANOVANJAIDOPCINE")
            Me.Columns.Add(Me.columnOPCINASTANOVANJAIDOPCINE)

            Me.columnOPCINASTANOVANJANAZIVOPCINE = New DataColumn("OPCINASTANOVANJANAZIVOPCINE", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnOPCINASTANOVANJANAZIVOPCINE.AllowDBNull = True
            Me.columnOPCINASTANOVANJANAZIVOPCINE.Caption = "Naziv općine stanovanja"
            Me.columnOPCINASTANOVANJANAZIVOPCINE.MaxLength = 50
            Me.columnOPCINASTANOVANJANAZIVOPCINE.DefaultValue = Convert.DBNull
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("SuperType", "NAZIVOPCINE")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("SubtypeGroup", "OPCINASTANOVANJA")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("Description", "Naziv općine stanovanja")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("Length", "50")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("Decimals", "0")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPCINASTANOVANJANAZIVOPCINE.ExtendedProperties.Add("Vallevan.InternalName", "OPCINASTANOVANJANAZIVOPCINE")
            Me.Columns.Add(Me.columnOPCINASTANOVANJANAZIVOPCINE)

            ' This surtax is Decimal too, with the same two-decimal metadata, and the DataColumn
            ' again checks neither. The two surtax columns are independent, and nothing here
            ' chooses between them.
            Me.columnOPCINASTANOVANJAPRIREZ = New DataColumn("OPCINASTANOVANJAPRIREZ", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnOPCINASTANOVANJAPRIREZ.AllowDBNull = True
            Me.columnOPCINASTANOVANJAPRIREZ.Caption = "Prirez općine stanovanja"
            Me.columnOPCINASTANOVANJAPRIREZ.DefaultValue = Convert.DBNull
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("SuperType", "PRIREZ")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("SubtypeGroup", "OPCINASTANOVANJA")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("VallevanType", "int")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("Description", "Prirez općine stanovanja")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("Length", "12")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("Decimals", "2")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPCINASTANOVANJAPRIREZ.ExtendedProperties.Add("Vallevan.InternalName", "OPCINASTANOVANJAPRIREZ")
            Me.Columns.Add(Me.columnOPCINASTANOVANJAPRIREZ)

            ' SIFRAOPCINESTANOVANJA is its own non-null column beside the nullable
            ' OPCINASTANOVANJAIDOPCINE. Nothing in this table links or compares the two. Because
            ' its default is DBNull, every added row must set it or the add throws
            ' NoNullAllowedException.
            Me.columnSIFRAOPCINESTANOVANJA = New DataColumn("SIFRAOPCINESTANOVANJA", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnSIFRAOPCINESTANOVANJA.AllowDBNull = False
            Me.columnSIFRAOPCINESTANOVANJA.Caption = "SIFRAOPCINESTANOVANJA"
            ' Non-null plus MaxLength 4 gives two separate checks. DBNull is refused when the row
            ' is added, and a fifth character is refused at assignment. An empty string passes
            ' both, so "" is a storable value here.
            Me.columnSIFRAOPCINESTANOVANJA.MaxLength = 4
            Me.columnSIFRAOPCINESTANOVANJA.DefaultValue = Convert.DBNull
            Me.columnSIFRAOPCINESTANOVANJA.ExtendedProperties.Add("IsKey", "false")
            ' Only six columns here are marked "ReadOnly" false: IDRADNIK, SIFRAOPCINESTANOVANJA,
            ' OBRACUNSKIKOEFICIJENT, ISKORISTENOOO, OBRACUNATIPRIREZ and faktoo. Code that builds
            ' edit screens from this metadata treats only these as editable, though ADO.NET itself
            ' allows writes to all.
            Me.columnSIFRAOPCINESTANOVANJA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnSIFRAOPCINESTANOVANJA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnSIFRAOPCINESTANOVANJA.ExtendedProperties.Add("Description", "SIFRAOPCINESTANOVANJA")
            Me.columnSIFRAOPCINESTANOVANJA.ExtendedProperties.Add("Length", "4")
            Me.columnSIFRAOPCINESTANOVANJA.ExtendedProperties.Add("Decimals", "0")
            Me.columnSIFRAOPCINESTANOVANJA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnSIFRAOPCINESTANOVANJA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnSIFRAOPCINESTANOVANJA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnSIFRAOPCINESTANOVANJA.ExtendedProperties.Add("Vallevan.InternalName", "SIFRAOPCINESTANOVANJA")
            Me.Columns.Add(Me.columnSIFRAOPCINESTANOVANJA)

            Me.columnIDBENEFICIRANI = New DataColumn("IDBENEFICIRANI", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnIDBENEFICIRANI.AllowDBNull = True
            Me.columnIDBENEFICIRANI.Caption = "Šifra beneficiranog radnog staža"
            ' IDBENEFICIRANI is a one-character string, not a number. Under Option Strict Off,
            ' assigning the Integer 1 stores the text "1", and comparisons against the cell
            ' compare text, not numbers.
            Me.columnIDBENEFICIRANI.MaxLength = 1
            Me.columnIDBENEFICIRANI.DefaultValue = Convert.DBNull
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("Description", "Šifra beneficiranog radnog staža")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("Length", "1")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDBENEFICIRANI.ExtendedProperties.Add("Vallevan.InternalName", "IDBENEFICIRANI")
            Me.Columns.Add(Me.columnIDBENEFICIRANI)

            ' Unlike the municipality pairs, IDBENEFICIRANI and NAZIVBENEFICIRANI carry no
            ' "SuperType" or "SubtypeGroup" entries. Code that groups columns by those keys sees
            ' these two as unrelated.
            Me.columnNAZIVBENEFICIRANI = New DataColumn("NAZIVBENEFICIRANI", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVBENEFICIRANI.AllowDBNull = True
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
            Me.columnNAZIVBENEFICIRANI.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVBENEFICIRANI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVBENEFICIRANI.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVBENEFICIRANI")
            Me.Columns.Add(Me.columnNAZIVBENEFICIRANI)

            ' Int16 holds -32,768 to 32,767. A value outside that range cannot be stored, and the
            ' assignment throws ArgumentException. "Length" 2 in the metadata suggests at most 99,
            ' but the column does not enforce that.
            Me.columnBROJPRIZNATIHMJESECI = New DataColumn("BROJPRIZNATIHMJESECI", GetType(System.Int16), "", System.Data.MappingType.Element)
            Me.columnBROJPRIZNATIHMJESECI.AllowDBNull = True
            Me.columnBROJPRIZNATIHMJESECI.Caption = "Broj priznatih mjeseci za 12 mjeseci rada"
            ' A DBNull default means the count is absent rather than zero. Assigning 12 stores the
            ' Int16 12, and under Option Strict Off a whole-number Double such as 12.0 is
            ' converted to 12 on storage.
            Me.columnBROJPRIZNATIHMJESECI.DefaultValue = Convert.DBNull
            Me.columnBROJPRIZNATIHMJESECI.ExtendedProperties.Add("IsKey", "false")
            Me.columnBROJPRIZNATIHMJESECI.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnBROJPRIZNATIHMJESECI.ExtendedProperties.Add("VallevanType", "int")
            Me.columnBROJPRIZNATIHMJESECI.ExtendedProperties.Add("Description", "Broj priznatih mjeseci za 12 mjeseci rada")
            Me.columnBROJPRIZNATIHMJESECI.ExtendedProperties.Add("Length", "2")
            Me.columnBROJPRIZNATIHMJESECI.ExtendedProperties.Add("Decimals", "0")
            Me.columnBROJPRIZNATIHMJESECI.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnBROJPRIZNATIHMJESECI.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnBROJPRIZNATIHMJESECI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnBROJPRIZNATIHMJESECI.ExtendedProperties.Add("Vallevan.InternalName", "BROJPRIZNATIHMJESECI")
            Me.Columns.Add(Me.columnBROJPRIZNATIHMJESECI)

            ' IDBANKE is a nullable Int32. A row with no bank holds DBNull, and converting that to
            ' Integer throws InvalidCastException.
            Me.columnIDBANKE = New DataColumn("IDBANKE", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDBANKE.AllowDBNull = True
            Me.columnIDBANKE.Caption = "Šifra banke"
            Me.columnIDBANKE.DefaultValue = Convert.DBNull
            Me.columnIDBANKE.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDBANKE.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDBANKE.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDBANKE.ExtendedProperties.Add("Description", "Šifra banke")
            ' The "Length" entry allows five digits, yet this Int32 column stores 123456, or
            ' anything up to 2,147,483,647, without complaint. The same five-digit entry appears
            ' on the other Int32 code columns such as IDRADNOMJESTO, IDSTRUKA, IDTITULA and
            ' IDORGDIO.
            Me.columnIDBANKE.ExtendedProperties.Add("Length", "5")
            Me.columnIDBANKE.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDBANKE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDBANKE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDBANKE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDBANKE.ExtendedProperties.Add("Vallevan.InternalName", "IDBANKE")
            Me.Columns.Add(Me.columnIDBANKE)

            ' Each bank name is capped at 20 characters, and a longer one throws
            ' ArgumentException. NAZIVBANKE1, NAZIVBANKE1Zasticeni, NAZIVBANKE2 and NAZIVBANKE3
            ' are independent columns, and none is filled from another here.
            Me.columnNAZIVBANKE1 = New DataColumn("NAZIVBANKE1", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVBANKE1.AllowDBNull = True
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
            Me.columnNAZIVBANKE1.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVBANKE1.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVBANKE1.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVBANKE1")
            Me.Columns.Add(Me.columnNAZIVBANKE1)

            Me.columnNAZIVBANKE1Zasticeni = New DataColumn("NAZIVBANKE1Zasticeni", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVBANKE1Zasticeni.AllowDBNull = True
            Me.columnNAZIVBANKE1Zasticeni.Caption = "Naziv banke zaštićenog računa"
            Me.columnNAZIVBANKE1Zasticeni.MaxLength = 20
            Me.columnNAZIVBANKE1Zasticeni.DefaultValue = Convert.DBNull
            Me.columnNAZIVBANKE1Zasticeni.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVBANKE1Zasticeni.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVBANKE1Zasticeni.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVBANKE1Zasticeni.ExtendedProperties.Add("Description", "Naziv banke")
            Me.columnNAZIVBANKE1Zasticeni.ExtendedProperties.Add("Length", "20")
            Me.columnNAZIVBANKE1Zasticeni.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVBANKE1Zasticeni.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVBANKE1Zasticeni.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVBANKE1Zasticeni.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVBANKE1Zasticeni.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVBANKE1Zasticeni")
            Me.Columns.Add(Me.columnNAZIVBANKE1Zasticeni)

            ' NAZIVBANKE1, NAZIVBANKE2 and NAZIVBANKE3 share nullability and a 20-character limit,
            ' but nothing orders them. A row may hold a second or third name while the first is
            ' DBNull.
            Me.columnNAZIVBANKE2 = New DataColumn("NAZIVBANKE2", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVBANKE2.AllowDBNull = True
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
            Me.columnNAZIVBANKE2.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVBANKE2.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVBANKE2.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVBANKE2")
            Me.Columns.Add(Me.columnNAZIVBANKE2)

            Me.columnNAZIVBANKE3 = New DataColumn("NAZIVBANKE3", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVBANKE3.AllowDBNull = True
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
            Me.columnNAZIVBANKE3.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVBANKE3.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVBANKE3.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVBANKE3")
            Me.Columns.Add(Me.columnNAZIVBANKE3)

            ' VBDIBANKE (7 characters) and ZRNBANKE (10 characters, below) are stored separately.
            ' Each limit applies on its own, and this table never joins them into one string.
            Me.columnVBDIBANKE = New DataColumn("VBDIBANKE", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnVBDIBANKE.AllowDBNull = True
            Me.columnVBDIBANKE.Caption = "VBDI žiro računa banke"
            ' Code that joins VBDIBANKE and ZRNBANKE into one account string gets at most 7 + 10 =
            ' 17 characters plus any separator it adds. Both columns are nullable, so that code
            ' must also handle either part being DBNull.
            Me.columnVBDIBANKE.MaxLength = 7
            Me.columnVBDIBANKE.DefaultValue = Convert.DBNull
            Me.columnVBDIBANKE.ExtendedProperties.Add("IsKey", "false")
            Me.columnVBDIBANKE.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnVBDIBANKE.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnVBDIBANKE.ExtendedProperties.Add("Description", "VBDI žiro računa banke")
            Me.columnVBDIBANKE.ExtendedProperties.Add("Length", "7")
            Me.columnVBDIBANKE.ExtendedProperties.Add("Decimals", "0")
            Me.columnVBDIBANKE.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnVBDIBANKE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnVBDIBANKE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnVBDIBANKE.ExtendedProperties.Add("Vallevan.InternalName", "VBDIBANKE")
            Me.Columns.Add(Me.columnVBDIBANKE)

            Me.columnZRNBANKE = New DataColumn("ZRNBANKE", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnZRNBANKE.AllowDBNull = True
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
            Me.columnZRNBANKE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZRNBANKE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZRNBANKE.ExtendedProperties.Add("Vallevan.InternalName", "ZRNBANKE")
            Me.Columns.Add(Me.columnZRNBANKE)

            ' TEKUCI and TEKUCIZasticeni are both nullable and capped at 10 characters. A row may
            ' hold neither, either or both, and nothing here makes one depend on the other.
            Me.columnTEKUCI = New DataColumn("TEKUCI", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnTEKUCI.AllowDBNull = True
            Me.columnTEKUCI.Caption = "Tekući račun"
            ' TEKUCI allows 10 characters, the same as ZRNBANKE. Spaces or dashes in formatted
            ' input count toward the limit, so a value that fits as bare digits can throw
            ' ArgumentException once formatted.
            Me.columnTEKUCI.MaxLength = 10
            Me.columnTEKUCI.DefaultValue = Convert.DBNull
            Me.columnTEKUCI.ExtendedProperties.Add("IsKey", "false")
            Me.columnTEKUCI.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnTEKUCI.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnTEKUCI.ExtendedProperties.Add("Description", "Tekući račun")
            Me.columnTEKUCI.ExtendedProperties.Add("Length", "10")
            Me.columnTEKUCI.ExtendedProperties.Add("Decimals", "0")
            Me.columnTEKUCI.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnTEKUCI.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnTEKUCI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnTEKUCI.ExtendedProperties.Add("Vallevan.InternalName", "TEKUCI")
            Me.Columns.Add(Me.columnTEKUCI)

            Me.columnTEKUCIZasticeni = New DataColumn("TEKUCIZasticeni", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnTEKUCIZasticeni.AllowDBNull = True
            Me.columnTEKUCIZasticeni.Caption = "Zaštićeni tekući račun"
            Me.columnTEKUCIZasticeni.MaxLength = 10
            Me.columnTEKUCIZasticeni.DefaultValue = Convert.DBNull
            Me.columnTEKUCIZasticeni.ExtendedProperties.Add("IsKey", "false")
            Me.columnTEKUCIZasticeni.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnTEKUCIZasticeni.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnTEKUCIZasticeni.ExtendedProperties.Add("Description", "Tekući račun")
            Me.columnTEKUCIZasticeni.ExtendedProperties.Add("Length", "10")
            Me.columnTEKUCIZasticeni.ExtendedProperties.Add("Decimals", "0")
            Me.columnTEKUCIZasticeni.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnTEKUCIZasticeni.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnTEKUCIZasticeni.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnTEKUCIZasticeni.ExtendedProperties.Add("Vallevan.InternalName", "TEKUCIZasticeni")
            Me.Columns.Add(Me.columnTEKUCIZasticeni)

            ' SIFRAOPISAPLACANJANETO is at most 2 characters and OPISPLACANJANETO, below, at most
            ' 36. They are separate columns with no lookup between them, so the description is not
            ' derived from the code.
            Me.columnSIFRAOPISAPLACANJANETO = New DataColumn("SIFRAOPISAPLACANJANETO", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnSIFRAOPISAPLACANJANETO.AllowDBNull = True
            Me.columnSIFRAOPISAPLACANJANETO.Caption = "Šifra opisa plaćanja (iznos za isplatu)"
            ' The code is capped at 2 characters. Because it is text, "05" and "5" are distinct
            ' values, and a three-character code throws ArgumentException.
            Me.columnSIFRAOPISAPLACANJANETO.MaxLength = 2
            Me.columnSIFRAOPISAPLACANJANETO.DefaultValue = Convert.DBNull
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("IsKey", "false")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("Description", "Šifra opisa plaćanja (iznos za isplatu)")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("Length", "2")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("Decimals", "0")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnSIFRAOPISAPLACANJANETO.ExtendedProperties.Add("Vallevan.InternalName", "SIFRAOPISAPLACANJANETO")
            Me.Columns.Add(Me.columnSIFRAOPISAPLACANJANETO)

            Me.columnOPISPLACANJANETO = New DataColumn("OPISPLACANJANETO", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnOPISPLACANJANETO.AllowDBNull = True
            Me.columnOPISPLACANJANETO.Caption = "Opis plaćanja (iznos za isplatu)"
            ' 36 characters is the only limit of this size in the table. Longer text throws
            ' ArgumentException on assignment, so any caller copying a longer description into
            ' this column has to shorten it first.
            Me.columnOPISPLACANJANETO.MaxLength = 36
            Me.columnOPISPLACANJANETO.DefaultValue = Convert.DBNull
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("Description", "Opis plaćanja (iznos za isplatu)")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("Length", "36")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("Decimals", "0")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPISPLACANJANETO.ExtendedProperties.Add("Vallevan.InternalName", "OPISPLACANJANETO")
            Me.Columns.Add(Me.columnOPISPLACANJANETO)

            ' The insurance numbers are strings of up to 50 characters. Leading zeros are
            ' therefore kept, and no numeric format is checked.
            Me.columnBROJMIROVINSKOG = New DataColumn("BROJMIROVINSKOG", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnBROJMIROVINSKOG.AllowDBNull = True
            Me.columnBROJMIROVINSKOG.Caption = "Broj mirovinskog osiguranja"
            ' JMBG and OIB have tight limits of 13 and 11, but the three insurance-number columns
            ' share a loose 50-character limit. The column length therefore gives no hint of the
            ' expected format for these.
            Me.columnBROJMIROVINSKOG.MaxLength = 50
            Me.columnBROJMIROVINSKOG.DefaultValue = Convert.DBNull
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("IsKey", "false")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("Description", "Broj mirovinskog osiguranja")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("Length", "50")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("Decimals", "0")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnBROJMIROVINSKOG.ExtendedProperties.Add("Vallevan.InternalName", "BROJMIROVINSKOG")
            Me.Columns.Add(Me.columnBROJMIROVINSKOG)

            Me.columnBROJZDRAVSTVENOG = New DataColumn("BROJZDRAVSTVENOG", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnBROJZDRAVSTVENOG.AllowDBNull = True
            Me.columnBROJZDRAVSTVENOG.Caption = "Broj zdravstvenog osiguranja"
            Me.columnBROJZDRAVSTVENOG.MaxLength = 50
            Me.columnBROJZDRAVSTVENOG.DefaultValue = Convert.DBNull
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("IsKey", "false")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("Description", "Broj zdravstvenog osiguranja")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("Length", "50")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("Decimals", "0")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnBROJZDRAVSTVENOG.ExtendedProperties.Add("Vallevan.InternalName", "BROJZDRAVSTVENOG")
            Me.Columns.Add(Me.columnBROJZDRAVSTVENOG)

            ' MBO is the third of these 50-character text columns. All three are nullable and
            ' independent, so a row may carry any subset of them.
            Me.columnMBO = New DataColumn("MBO", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnMBO.AllowDBNull = True
            Me.columnMBO.Caption = "Matični broj osiguranika"
            Me.columnMBO.MaxLength = 50
            Me.columnMBO.DefaultValue = Convert.DBNull
            Me.columnMBO.ExtendedProperties.Add("IsKey", "false")
            Me.columnMBO.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnMBO.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnMBO.ExtendedProperties.Add("Description", "Matični broj osiguranika")
            Me.columnMBO.ExtendedProperties.Add("Length", "50")
            Me.columnMBO.ExtendedProperties.Add("Decimals", "0")
            Me.columnMBO.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnMBO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMBO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMBO.ExtendedProperties.Add("Vallevan.InternalName", "MBO")
            Me.Columns.Add(Me.columnMBO)

            ' The column is nullable, so DBNull and 0 are different states. Code that wants DBNull
            ' to mean zero must convert it explicitly. The DataColumn applies no range check,
            ' whatever the "Length" and "Decimals" entries say.
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA = New DataColumn("POSTOTAKOSLOBODJENJAODPOREZA", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.AllowDBNull = True
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.Caption = "Postotak oslobođenja od poreza (HRVI, ...)"
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.DefaultValue = Convert.DBNull
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("IsKey", "false")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("Description", "Postotak oslobođenja od poreza (HRVI, ...)")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("Length", "5")
            ' Decimal keeps the scale it is given, so 12.5 and 12.50 compare equal yet print as
            ' "12.5" and "12.50". The "Decimals" 2 entry neither pads nor rounds the stored value.
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("Decimals", "2")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("IsDomainAttribute", "true")
            ' Five columns carry "DomainType" MALIIZNOSI: this one, faktoo, TJEDNIFONDSATI,
            ' TJEDNIFONDSATISTAZ and POSTOTAKNASTAZ. Three carry VELIKIIZNOSI: OPCINARADAPRIREZ,
            ' ISKORISTENOOO and OBRACUNATIPRIREZ. All eight are Decimal, and ADO.NET checks no
            ' domain name.
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA.ExtendedProperties.Add("Vallevan.InternalName", "POSTOTAKOSLOBODJENJAODPOREZA")
            Me.Columns.Add(Me.columnPOSTOTAKOSLOBODJENJAODPOREZA)

            ' KOEFICIJENT is the only numeric column here with a default other than DBNull. The
            ' Integer 0 is converted to Decimal 0 when assigned to DefaultValue, which works
            ' because the constructor already set the column type. New rows therefore pass
            ' AllowDBNull = False without a value, and a row added without setting it carries
            ' coefficient 0, not an error.
            Me.columnKOEFICIJENT = New DataColumn("KOEFICIJENT", GetType(System.Decimal), "", System.Data.MappingType.Element)
            ' The default of 0 already satisfies AllowDBNull = False, so only an explicit DBNull
            ' assignment can raise NoNullAllowedException on this column. A row left untouched
            ' keeps 0.
            Me.columnKOEFICIJENT.AllowDBNull = False
            Me.columnKOEFICIJENT.Caption = "Koeficijent"
            Me.columnKOEFICIJENT.DefaultValue = 0
            Me.columnKOEFICIJENT.ExtendedProperties.Add("IsKey", "false")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("VallevanType", "int")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("Description", "Koeficijent")
            ' Decimal holds 28 to 29 significant digits, so a coefficient with ten decimal places
            ' such as 1.2345678901 is stored exactly. Multiplying two such values gives up to 20
            ' decimal places, still within Decimal, so trimming to ten is left to the code that
            ' stores the product.
            Me.columnKOEFICIJENT.ExtendedProperties.Add("Length", "17")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("Decimals", "10")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnKOEFICIJENT.ExtendedProperties.Add("Vallevan.InternalName", "KOEFICIJENT")
            Me.Columns.Add(Me.columnKOEFICIJENT)

            ' Unlike KOEFICIJENT above, OBRACUNSKIKOEFICIJENT has a DBNull default, so it must be
            ' set on every row before the add. "Length" 17 and "Decimals" 10 are metadata only;
            ' the Decimal column keeps the scale it is given.
            Me.columnOBRACUNSKIKOEFICIJENT = New DataColumn("OBRACUNSKIKOEFICIJENT", GetType(System.Decimal), "", System.Data.MappingType.Element)
            ' OBRACUNSKIKOEFICIJENT and KOEFICIJENT are separate columns, and nothing here copies
            ' one into the other. A row can hold KOEFICIJENT 0 from the default and any
            ' OBRACUNSKIKOEFICIJENT it was given.
            Me.columnOBRACUNSKIKOEFICIJENT.AllowDBNull = False
            Me.columnOBRACUNSKIKOEFICIJENT.Caption = "OBRACUNSKIKOEFICIJENT"
            Me.columnOBRACUNSKIKOEFICIJENT.DefaultValue = Convert.DBNull
            Me.columnOBRACUNSKIKOEFICIJENT.ExtendedProperties.Add("IsKey", "false")
            Me.columnOBRACUNSKIKOEFICIJENT.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOBRACUNSKIKOEFICIJENT.ExtendedProperties.Add("VallevanType", "int")
            Me.columnOBRACUNSKIKOEFICIJENT.ExtendedProperties.Add("Description", "OBRACUNSKIKOEFICIJENT")
            Me.columnOBRACUNSKIKOEFICIJENT.ExtendedProperties.Add("Length", "17")
            Me.columnOBRACUNSKIKOEFICIJENT.ExtendedProperties.Add("Decimals", "10")
            Me.columnOBRACUNSKIKOEFICIJENT.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOBRACUNSKIKOEFICIJENT.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOBRACUNSKIKOEFICIJENT.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOBRACUNSKIKOEFICIJENT.ExtendedProperties.Add("Vallevan.InternalName", "OBRACUNSKIKOEFICIJENT")
            Me.Columns.Add(Me.columnOBRACUNSKIKOEFICIJENT)

            ' IDRADNOMJESTO and NAZIVRADNOMJESTO form a code-and-name pair with no link inside
            ' this table. Changing the code does not refresh the name.
            Me.columnIDRADNOMJESTO = New DataColumn("IDRADNOMJESTO", GetType(System.Int32), "", System.Data.MappingType.Element)
            ' IDRADNOMJESTO, IDSTRUCNASPREMA, IDSTRUKA, IDTITULA and IDORGDIO are all nullable
            ' Int32 codes, each followed by a 50-character name column. A row can hold a code with
            ' a DBNull name, or the reverse, because the table checks neither against the other.
            Me.columnIDRADNOMJESTO.AllowDBNull = True
            Me.columnIDRADNOMJESTO.Caption = "Šifra radnog mjesta"
            Me.columnIDRADNOMJESTO.DefaultValue = Convert.DBNull
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("Description", "Šifra radnog mjesta")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("Length", "5")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDRADNOMJESTO.ExtendedProperties.Add("Vallevan.InternalName", "IDRADNOMJESTO")
            Me.Columns.Add(Me.columnIDRADNOMJESTO)

            Me.columnNAZIVRADNOMJESTO = New DataColumn("NAZIVRADNOMJESTO", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVRADNOMJESTO.AllowDBNull = True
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
            Me.columnNAZIVRADNOMJESTO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVRADNOMJESTO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVRADNOMJESTO.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVRADNOMJESTO")
            Me.Columns.Add(Me.columnNAZIVRADNOMJESTO)

            ' IDSTRUCNASPREMA and POTREBNASTRUCNASPREMAIDSTRUCNASPREMA below are separate Int32
            ' columns. Nothing here compares or relates the two.
            Me.columnIDSTRUCNASPREMA = New DataColumn("IDSTRUCNASPREMA", GetType(System.Int32), "", System.Data.MappingType.Element)
            ' IDSTRUCNASPREMA has no "SuperType" entry, although
            ' POTREBNASTRUCNASPREMAIDSTRUCNASPREMA names IDSTRUCNASPREMA as its "SuperType".
            ' Grouping columns by "SuperType" therefore finds only the POTREBNASTRUCNASPREMA
            ' column under that value, not this one.
            Me.columnIDSTRUCNASPREMA.AllowDBNull = True
            Me.columnIDSTRUCNASPREMA.Caption = "Šifra stručne spreme"
            Me.columnIDSTRUCNASPREMA.DefaultValue = Convert.DBNull
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("Description", "Šifra stručne spreme")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("Length", "5")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.InternalName", "IDSTRUCNASPREMA")
            Me.Columns.Add(Me.columnIDSTRUCNASPREMA)

            Me.columnNAZIVSTRUCNASPREMA = New DataColumn("NAZIVSTRUCNASPREMA", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVSTRUCNASPREMA.AllowDBNull = True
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
            Me.columnNAZIVSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVSTRUCNASPREMA")
            Me.Columns.Add(Me.columnNAZIVSTRUCNASPREMA)

            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA = New DataColumn("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.AllowDBNull = True
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Caption = "Šifra potrebne stručne spreme"
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.DefaultValue = Convert.DBNull
            ' "SuperType" IDSTRUCNASPREMA marks this column as the same attribute as
            ' IDSTRUCNASPREMA in another role. Only the metadata says so, and the table adds no
            ' constraint.
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("SuperType", "IDSTRUCNASPREMA")
            ' POTREBNASTRUCNASPREMA is a group of two: this code and the name column that follows.
            ' Both are nullable, so a row may hold a code with no name, a name with no code, or
            ' neither.
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("SubtypeGroup", "POTREBNASTRUCNASPREMA")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("IsKey", "false")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("Description", "Šifra potrebne stručne spreme")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("Length", "5")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("Decimals", "0")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.InternalName", "POTREBNASTRUCNASPREMAIDSTRUCNASPREMA")
            Me.Columns.Add(Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA)

            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA = New DataColumn("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.AllowDBNull = True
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
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ExtendedProperties.Add("Vallevan.InternalName", "POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA")
            Me.Columns.Add(Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA)

            Me.columnIDSTRUKA = New DataColumn("IDSTRUKA", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDSTRUKA.AllowDBNull = True
            Me.columnIDSTRUKA.Caption = "Šifra struke"
            Me.columnIDSTRUKA.DefaultValue = Convert.DBNull
            Me.columnIDSTRUKA.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDSTRUKA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDSTRUKA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDSTRUKA.ExtendedProperties.Add("Description", "Šifra struke")
            Me.columnIDSTRUKA.ExtendedProperties.Add("Length", "5")
            Me.columnIDSTRUKA.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDSTRUKA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDSTRUKA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDSTRUKA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDSTRUKA.ExtendedProperties.Add("Vallevan.InternalName", "IDSTRUKA")
            Me.Columns.Add(Me.columnIDSTRUKA)

            Me.columnNAZIVSTRUKA = New DataColumn("NAZIVSTRUKA", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVSTRUKA.AllowDBNull = True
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
            Me.columnNAZIVSTRUKA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVSTRUKA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVSTRUKA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVSTRUKA")
            Me.Columns.Add(Me.columnNAZIVSTRUKA)

            ' The RADNIKPOREZIDOPRINOS pair (code and name) is grouped by "SubtypeGroup" only. As
            ' with the other pairs, the name is stored separately and is not looked up from the
            ' code.
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA = New DataColumn("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", GetType(System.Int32), "", System.Data.MappingType.Element)
            ' The group code is a nullable Int32 and its name a 50-character string. Each holds
            ' whatever was last written to it, and writing one never touches the other.
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.AllowDBNull = True
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Caption = "Šifra skupine poreza i doprinosa"
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.DefaultValue = Convert.DBNull
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("SuperType", "IDSKUPPOREZAIDOPRINOSA")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("SubtypeGroup", "RADNIKPOREZIDOPRINOS")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("IsKey", "false")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Description", "Šifra skupine poreza i doprinosa")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Length", "5")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Decimals", "0")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Vallevan.InternalName", "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA")
            Me.Columns.Add(Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA)

            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA = New DataColumn("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.AllowDBNull = True
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Caption = "Naziv skupine poreza i doprinosa"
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
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ExtendedProperties.Add("Vallevan.InternalName", "RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA")
            Me.Columns.Add(Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA)

            ' AKTIVAN is a nullable Boolean, so it has three states: True, False and DBNull.
            ' CBool(DBNull.Value) throws InvalidCastException, so test IsNull before converting.
            ' ZBIRNINETO and UZIMAUOBZIROSNOVICEDOPRINOSA need the same care.
            Me.columnAKTIVAN = New DataColumn("AKTIVAN", GetType(System.Boolean), "", System.Data.MappingType.Element)
            Me.columnAKTIVAN.AllowDBNull = True
            Me.columnAKTIVAN.Caption = "Aktivan"
            Me.columnAKTIVAN.DefaultValue = Convert.DBNull
            Me.columnAKTIVAN.ExtendedProperties.Add("IsKey", "false")
            Me.columnAKTIVAN.ExtendedProperties.Add("ReadOnly", "true")
            ' The Boolean columns carry "Length" 1 and "Decimals" 0. A Boolean DataColumn has no
            ' length or scale, so these entries do not affect what it stores.
            Me.columnAKTIVAN.ExtendedProperties.Add("VallevanType", "boolean")
            Me.columnAKTIVAN.ExtendedProperties.Add("Description", "Aktivan")
            Me.columnAKTIVAN.ExtendedProperties.Add("Length", "1")
            Me.columnAKTIVAN.ExtendedProperties.Add("Decimals", "0")
            Me.columnAKTIVAN.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnAKTIVAN.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnAKTIVAN.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnAKTIVAN.ExtendedProperties.Add("Vallevan.InternalName", "AKTIVAN")
            Me.Columns.Add(Me.columnAKTIVAN)

            ' The column name, field and "Vallevan.InternalName" are all ISKORISTENOOO, while
            ' Caption and "Description" read "OSOBNIODBITAK". Grids bound to this table show the
            ' caption, but code must look the column up as "ISKORISTENOOO".
            Me.columnISKORISTENOOO = New DataColumn("ISKORISTENOOO", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnISKORISTENOOO.AllowDBNull = True
            Me.columnISKORISTENOOO.Caption = "OSOBNIODBITAK"
            Me.columnISKORISTENOOO.DefaultValue = Convert.DBNull
            Me.columnISKORISTENOOO.ExtendedProperties.Add("IsKey", "false")
            Me.columnISKORISTENOOO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnISKORISTENOOO.ExtendedProperties.Add("VallevanType", "int")
            Me.columnISKORISTENOOO.ExtendedProperties.Add("Description", "OSOBNIODBITAK")
            ' ISKORISTENOOO is nullable, unlike OBRACUNATIPRIREZ, which shares its VELIKIIZNOSI
            ' domain and two-decimal metadata. DataTable.Compute("SUM(ISKORISTENOOO)", "") skips
            ' DBNull cells. A total built by hand must test IsNull on this column, though
            ' OBRACUNATIPRIREZ needs no such test.
            Me.columnISKORISTENOOO.ExtendedProperties.Add("Length", "12")
            Me.columnISKORISTENOOO.ExtendedProperties.Add("Decimals", "2")
            Me.columnISKORISTENOOO.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnISKORISTENOOO.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            Me.columnISKORISTENOOO.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnISKORISTENOOO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnISKORISTENOOO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnISKORISTENOOO.ExtendedProperties.Add("Vallevan.InternalName", "ISKORISTENOOO")
            Me.Columns.Add(Me.columnISKORISTENOOO)

            ' OBRACUNATIPRIREZ is non-null with no usable default. A row where no surtax applies
            ' still needs an explicit 0 before it is added, or Rows.Add throws
            ' NoNullAllowedException.
            Me.columnOBRACUNATIPRIREZ = New DataColumn("OBRACUNATIPRIREZ", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnOBRACUNATIPRIREZ.AllowDBNull = False
            ' Because OBRACUNATIPRIREZ is non-null, every added row has a value here. Three rows
            ' holding 10.00, 0 and 5.50 give a Compute SUM of 15.50, and COUNT(OBRACUNATIPRIREZ)
            ' is 3, since the stored 0 is a value, not DBNull.
            Me.columnOBRACUNATIPRIREZ.Caption = "OBRACUNATIPRIREZ"
            Me.columnOBRACUNATIPRIREZ.DefaultValue = Convert.DBNull
            Me.columnOBRACUNATIPRIREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnOBRACUNATIPRIREZ.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOBRACUNATIPRIREZ.ExtendedProperties.Add("VallevanType", "int")
            Me.columnOBRACUNATIPRIREZ.ExtendedProperties.Add("Description", "OBRACUNATIPRIREZ")
            Me.columnOBRACUNATIPRIREZ.ExtendedProperties.Add("Length", "12")
            Me.columnOBRACUNATIPRIREZ.ExtendedProperties.Add("Decimals", "2")
            Me.columnOBRACUNATIPRIREZ.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnOBRACUNATIPRIREZ.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            Me.columnOBRACUNATIPRIREZ.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOBRACUNATIPRIREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOBRACUNATIPRIREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOBRACUNATIPRIREZ.ExtendedProperties.Add("Vallevan.InternalName", "OBRACUNATIPRIREZ")
            Me.Columns.Add(Me.columnOBRACUNATIPRIREZ)

            ' faktoo is non-null with a DBNull default, so every row must receive a value, even 0,
            ' before it is added. "Length" 5 and "Decimals" 2 are metadata only and are not
            ' checked by the Decimal column.
            Me.columnfaktoo = New DataColumn("faktoo", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnfaktoo.AllowDBNull = False
            Me.columnfaktoo.Caption = "faktoo"
            Me.columnfaktoo.DefaultValue = Convert.DBNull
            Me.columnfaktoo.ExtendedProperties.Add("IsKey", "false")
            Me.columnfaktoo.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnfaktoo.ExtendedProperties.Add("VallevanType", "int")
            Me.columnfaktoo.ExtendedProperties.Add("Description", "faktoo")
            ' All five MALIIZNOSI columns, faktoo included, carry "Length" 5 and "Decimals" 2, and
            ' all three VELIKIIZNOSI columns carry 12 and 2. Each column still states its own
            ' pair, so changing a domain's width means editing every column that uses it.
            Me.columnfaktoo.ExtendedProperties.Add("Length", "5")
            Me.columnfaktoo.ExtendedProperties.Add("Decimals", "2")
            Me.columnfaktoo.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnfaktoo.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
            Me.columnfaktoo.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnfaktoo.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnfaktoo.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnfaktoo.ExtendedProperties.Add("Vallevan.InternalName", "faktoo")
            Me.Columns.Add(Me.columnfaktoo)

            ' This is a nullable "date" column, so test it for DBNull before using it.
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI = New DataColumn("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI", GetType(System.DateTime), "", System.Data.MappingType.Element)
            ' This is one of three "date" columns, with DATUMRODJENJA and
            ' DATUMPRESTANKARADNOGODNOSA. All three are nullable DateTime with "Length" 8, and
            ' none is compared with another anywhere in this method.
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.AllowDBNull = True
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Caption = "Datum zadnjeg zaposlenja ili promjene fonda sati"
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.DefaultValue = Convert.DBNull
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("IsKey", "false")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("VallevanType", "date")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("Description", "Datum zadnjeg zaposlenja ili promjene fonda sati")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("Length", "8")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("Decimals", "0")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ExtendedProperties.Add("Vallevan.InternalName", "DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI")
            Me.Columns.Add(Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI)

            ' TJEDNIFONDSATI and TJEDNIFONDSATISTAZ are two separate nullable Decimal columns.
            ' Nothing here keeps them equal, so either can hold a different value or DBNull.
            Me.columnTJEDNIFONDSATI = New DataColumn("TJEDNIFONDSATI", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnTJEDNIFONDSATI.AllowDBNull = True
            ' Decimal stores fractional hours such as 38.3 exactly, with no binary rounding.
            ' DBNull here means no hours were recorded, which differs from 0, and a Compute SUM
            ' over this column skips DBNull rows.
            Me.columnTJEDNIFONDSATI.Caption = "Tjedni fond sati (za obračun)"
            Me.columnTJEDNIFONDSATI.DefaultValue = Convert.DBNull
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("IsKey", "false")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("VallevanType", "int")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("Description", "Tjedni fond sati (za obračun)")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("Length", "5")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("Decimals", "2")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnTJEDNIFONDSATI.ExtendedProperties.Add("Vallevan.InternalName", "TJEDNIFONDSATI")
            Me.Columns.Add(Me.columnTJEDNIFONDSATI)

            Me.columnTJEDNIFONDSATISTAZ = New DataColumn("TJEDNIFONDSATISTAZ", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnTJEDNIFONDSATISTAZ.AllowDBNull = True
            Me.columnTJEDNIFONDSATISTAZ.Caption = "Tjedni fond sati (za izračun staža)"
            Me.columnTJEDNIFONDSATISTAZ.DefaultValue = Convert.DBNull
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("VallevanType", "int")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("Description", "Tjedni fond sati (za izračun staža)")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("Length", "5")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("Decimals", "2")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnTJEDNIFONDSATISTAZ.ExtendedProperties.Add("Vallevan.InternalName", "TJEDNIFONDSATISTAZ")
            Me.Columns.Add(Me.columnTJEDNIFONDSATISTAZ)

            ' GODINESTAZA, MJESECISTAZA and DANISTAZA are three separate Int16 columns. The table
            ' does no carrying between them, so values such as 14 months or 40 days are stored as
            ' given. "Length" 2, 2 and 3 are metadata and are not checked.
            Me.columnGODINESTAZA = New DataColumn("GODINESTAZA", GetType(System.Int16), "", System.Data.MappingType.Element)
            Me.columnGODINESTAZA.AllowDBNull = True
            ' Each part is an Int16. Converting 30 years to days as 30 * 365 gives 10,950, within
            ' range, but adding four such totals as Short passes 32,767 and throws
            ' OverflowException unless integer overflow checks are off. Widen to Integer before
            ' summing.
            Me.columnGODINESTAZA.Caption = "Godine staža (do datuma)"
            Me.columnGODINESTAZA.DefaultValue = Convert.DBNull
            Me.columnGODINESTAZA.ExtendedProperties.Add("IsKey", "false")
            Me.columnGODINESTAZA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnGODINESTAZA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnGODINESTAZA.ExtendedProperties.Add("Description", "Godine staža (do datuma)")
            Me.columnGODINESTAZA.ExtendedProperties.Add("Length", "2")
            Me.columnGODINESTAZA.ExtendedProperties.Add("Decimals", "0")
            Me.columnGODINESTAZA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnGODINESTAZA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnGODINESTAZA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnGODINESTAZA.ExtendedProperties.Add("Vallevan.InternalName", "GODINESTAZA")
            Me.Columns.Add(Me.columnGODINESTAZA)

            Me.columnMJESECISTAZA = New DataColumn("MJESECISTAZA", GetType(System.Int16), "", System.Data.MappingType.Element)
            ' With no carrying, total months are GODINESTAZA * 12 + MJESECISTAZA. Three years and
            ' 14 months gives 36 + 14 = 50 months, the same as 4 years and 2 months, although the
            ' stored values differ, so compare totals rather than the parts.
            Me.columnMJESECISTAZA.AllowDBNull = True
            Me.columnMJESECISTAZA.Caption = "Mjeseci staža (do datuma)"
            Me.columnMJESECISTAZA.DefaultValue = Convert.DBNull
            Me.columnMJESECISTAZA.ExtendedProperties.Add("IsKey", "false")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("Description", "Mjeseci staža (do datuma)")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("Length", "2")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("Decimals", "0")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMJESECISTAZA.ExtendedProperties.Add("Vallevan.InternalName", "MJESECISTAZA")
            Me.Columns.Add(Me.columnMJESECISTAZA)

            ' DANISTAZA's "Length" is 3 while the other two parts have 2, so the metadata allows
            ' up to 999 days. The Int16 column itself accepts up to 32,767.
            Me.columnDANISTAZA = New DataColumn("DANISTAZA", GetType(System.Int16), "", System.Data.MappingType.Element)
            Me.columnDANISTAZA.AllowDBNull = True
            Me.columnDANISTAZA.Caption = "Dani staža (do datuma)"
            Me.columnDANISTAZA.DefaultValue = Convert.DBNull
            Me.columnDANISTAZA.ExtendedProperties.Add("IsKey", "false")
            Me.columnDANISTAZA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnDANISTAZA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnDANISTAZA.ExtendedProperties.Add("Description", "Dani staža (do datuma)")
            Me.columnDANISTAZA.ExtendedProperties.Add("Length", "3")
            Me.columnDANISTAZA.ExtendedProperties.Add("Decimals", "0")
            Me.columnDANISTAZA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnDANISTAZA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnDANISTAZA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnDANISTAZA.ExtendedProperties.Add("Vallevan.InternalName", "DANISTAZA")
            Me.Columns.Add(Me.columnDANISTAZA)

            ' The column is nullable, so a row with no end date holds DBNull. Compare dates only
            ' after testing IsNull, because converting DBNull to Date throws.
            Me.columnDATUMPRESTANKARADNOGODNOSA = New DataColumn("DATUMPRESTANKARADNOGODNOSA", GetType(System.DateTime), "", System.Data.MappingType.Element)
            Me.columnDATUMPRESTANKARADNOGODNOSA.AllowDBNull = True
            ' A Select filter that compares this column with a date leaves out DBNull rows,
            ' because a comparison with DBNull is never true. Rows with no end date are included
            ' only through an explicit IS NULL or ISNULL test in the filter.
            Me.columnDATUMPRESTANKARADNOGODNOSA.Caption = "Datum prestanka radnog odnosa"
            Me.columnDATUMPRESTANKARADNOGODNOSA.DefaultValue = Convert.DBNull
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("IsKey", "false")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("VallevanType", "date")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("Description", "Datum prestanka radnog odnosa")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("Length", "8")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("Decimals", "0")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnDATUMPRESTANKARADNOGODNOSA.ExtendedProperties.Add("Vallevan.InternalName", "DATUMPRESTANKARADNOGODNOSA")
            Me.Columns.Add(Me.columnDATUMPRESTANKARADNOGODNOSA)

            Me.columnIDTITULA = New DataColumn("IDTITULA", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDTITULA.AllowDBNull = True
            Me.columnIDTITULA.Caption = "Šifra titule"
            Me.columnIDTITULA.DefaultValue = Convert.DBNull
            Me.columnIDTITULA.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDTITULA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDTITULA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDTITULA.ExtendedProperties.Add("Description", "Šifra titule")
            Me.columnIDTITULA.ExtendedProperties.Add("Length", "5")
            Me.columnIDTITULA.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDTITULA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDTITULA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDTITULA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDTITULA.ExtendedProperties.Add("Vallevan.InternalName", "IDTITULA")
            Me.Columns.Add(Me.columnIDTITULA)

            Me.columnNAZIVTITULA = New DataColumn("NAZIVTITULA", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVTITULA.AllowDBNull = True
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
            Me.columnNAZIVTITULA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVTITULA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVTITULA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVTITULA")
            Me.Columns.Add(Me.columnNAZIVTITULA)

            ' AKTIVAN, this column and UZIMAUOBZIROSNOVICEDOPRINOSA are the three Boolean columns.
            ' A Select filter ZBIRNINETO = True leaves out DBNull rows as well as False ones, so
            ' rows where the flag was never set drop out without any error.
            Me.columnZBIRNINETO = New DataColumn("ZBIRNINETO", GetType(System.Boolean), "", System.Data.MappingType.Element)
            Me.columnZBIRNINETO.AllowDBNull = True
            Me.columnZBIRNINETO.Caption = "Uključen u zbirni neto"
            Me.columnZBIRNINETO.DefaultValue = Convert.DBNull
            Me.columnZBIRNINETO.ExtendedProperties.Add("IsKey", "false")
            Me.columnZBIRNINETO.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnZBIRNINETO.ExtendedProperties.Add("VallevanType", "boolean")
            Me.columnZBIRNINETO.ExtendedProperties.Add("Description", "Uključen u zbirni neto")
            Me.columnZBIRNINETO.ExtendedProperties.Add("Length", "1")
            Me.columnZBIRNINETO.ExtendedProperties.Add("Decimals", "0")
            Me.columnZBIRNINETO.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnZBIRNINETO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZBIRNINETO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZBIRNINETO.ExtendedProperties.Add("Vallevan.InternalName", "ZBIRNINETO")
            Me.Columns.Add(Me.columnZBIRNINETO)

            ' This column is a nullable Boolean as well, so its three states need the same IsNull
            ' test as AKTIVAN.
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA = New DataColumn("UZIMAUOBZIROSNOVICEDOPRINOSA", GetType(System.Boolean), "", System.Data.MappingType.Element)
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.AllowDBNull = True
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.Caption = "Korištenje min. i maks. osnovice za obraeun doprinosa"
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.DefaultValue = Convert.DBNull
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("IsKey", "false")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("VallevanType", "boolean")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("Description", "Korištenje min. i maks. osnovice za obraeun doprinosa")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("Length", "1")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("Decimals", "0")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA.ExtendedProperties.Add("Vallevan.InternalName", "UZIMAUOBZIROSNOVICEDOPRINOSA")
            Me.Columns.Add(Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA)

            ' IDORGDIO and ORGANIZACIJSKIDIO are a code-and-name pair stored side by side. The
            ' name is not derived from the code inside this table.
            Me.columnIDORGDIO = New DataColumn("IDORGDIO", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDORGDIO.AllowDBNull = True
            Me.columnIDORGDIO.Caption = "Šifra organizacijske jedinice"
            Me.columnIDORGDIO.DefaultValue = Convert.DBNull
            Me.columnIDORGDIO.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDORGDIO.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDORGDIO.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDORGDIO.ExtendedProperties.Add("Description", "Šifra organizacijske jedinice")
            Me.columnIDORGDIO.ExtendedProperties.Add("Length", "5")
            Me.columnIDORGDIO.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDORGDIO.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDORGDIO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDORGDIO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDORGDIO.ExtendedProperties.Add("Vallevan.InternalName", "IDORGDIO")
            ' IDORGDIO at ordinal 64 and ORGANIZACIJSKIDIO at 65 form the last code-and-name pair.
            ' Only IPIDENTIFIKATOR at 66 and POSTOTAKNASTAZ at 67 follow them.
            Me.Columns.Add(Me.columnIDORGDIO)

            Me.columnORGANIZACIJSKIDIO = New DataColumn("ORGANIZACIJSKIDIO", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnORGANIZACIJSKIDIO.AllowDBNull = True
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
            Me.columnORGANIZACIJSKIDIO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnORGANIZACIJSKIDIO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnORGANIZACIJSKIDIO.ExtendedProperties.Add("Vallevan.InternalName", "ORGANIZACIJSKIDIO")
            Me.Columns.Add(Me.columnORGANIZACIJSKIDIO)

            Me.columnIPIDENTIFIKATOR = New DataColumn("IPIDENTIFIKATOR", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnIPIDENTIFIKATOR.AllowDBNull = False
            Me.columnIPIDENTIFIKATOR.Caption = "Identifikator IP obrasca"
            ' MaxLength 2 bounds the value only from above: "", "A" and "AB" fit, and "ABC" throws
            ' ArgumentException. IPIDENTIFIKATOR is the only non-null string column in this method
            ' whose default is not DBNull.
            Me.columnIPIDENTIFIKATOR.MaxLength = 2
            ' The default is an empty string rather than DBNull, so a new row satisfies
            ' AllowDBNull = False without the caller supplying a value. A test for DBNull never
            ' fires on this column, and a row nobody filled holds a zero-length identifier.
            Me.columnIPIDENTIFIKATOR.DefaultValue = ""
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("IsKey", "false")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("Description", "Identifikator IP obrasca")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("Length", "2")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("Decimals", "0")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIPIDENTIFIKATOR.ExtendedProperties.Add("Vallevan.InternalName", "IPIDENTIFIKATOR")
            Me.Columns.Add(Me.columnIPIDENTIFIKATOR)

            ' POSTOTAKNASTAZ uses the MALIIZNOSI domain, the same as faktoo and the weekly hours
            ' columns. Unlike faktoo it is nullable, so DBNull must be handled before arithmetic.
            Me.columnPOSTOTAKNASTAZ = New DataColumn("POSTOTAKNASTAZ", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnPOSTOTAKNASTAZ.AllowDBNull = True
            ' Decimal multiplication adds scales, so a stored 7.25 times a base of 1000.00 gives
            ' 7250.0000. Nothing in the column rounds that product, so any rounding happens only
            ' where the caller applies it.
            Me.columnPOSTOTAKNASTAZ.Caption = "Postotak na staž"
            Me.columnPOSTOTAKNASTAZ.DefaultValue = Convert.DBNull
            Me.columnPOSTOTAKNASTAZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnPOSTOTAKNASTAZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPOSTOTAKNASTAZ.ExtendedProperties.Add("VallevanType", "int")
            Me.columnPOSTOTAKNASTAZ.ExtendedProperties.Add("Description", "Postotak na staž")
            Me.columnPOSTOTAKNASTAZ.ExtendedProperties.Add("Length", "5")
            Me.columnPOSTOTAKNASTAZ.ExtendedProperties.Add("Decimals", "2")
            Me.columnPOSTOTAKNASTAZ.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnPOSTOTAKNASTAZ.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
            Me.columnPOSTOTAKNASTAZ.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPOSTOTAKNASTAZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPOSTOTAKNASTAZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPOSTOTAKNASTAZ.ExtendedProperties.Add("Vallevan.InternalName", "POSTOTAKNASTAZ")
            ' Once all 68 columns exist, the key assignment can refer to both key columns.
            ' LoadDataRow and DataSet.Merge match incoming rows by that key. Loading a row whose
            ' IDOBRACUN and IDRADNIK pair already exists updates that row instead of adding a
            ' second one.
            Me.Columns.Add(Me.columnPOSTOTAKNASTAZ)

            ' The key is the pair (IDOBRACUN, IDRADNIK), so an employee appears at most once per
            ' run. Employee 42 may appear under any number of IDOBRACUN values, but a second row
            ' with the same run and employee throws ConstraintException while constraints are
            ' enforced. Rows.Find needs both values in this order: run first, then employee. This
            ' line must stay after both Columns.Add calls, because key columns must already belong
            ' to this table. The key also makes both columns unique as a pair and non-null.
            Me.PrimaryKey = New DataColumn() {Me.columnIDOBRACUN, Me.columnIDRADNIK}

            ' These table-level entries name the parent level as OBRACUN and this table's level as
            ' OBRACUNLevel1. This method creates no DataRelation or ForeignKeyConstraint, so
            ' nothing here stops a row whose IDOBRACUN has no matching parent.
            Me.ExtendedProperties.Add("ParentLvl", "OBRACUN")
            ' Clone and Copy of this table carry these table-level entries along with every
            ' column's entries, so they survive schema copies. TableName is not set in this
            ' method, so these strings and the table's own name need not agree.
            Me.ExtendedProperties.Add("LevelName", "OBRACUNLevel1")
            ' The table keeps its own PropertyCollection, separate from each column's, so this
            ' "Description" key raises no duplicate error despite appearing on every column. A
            ' second Add of "Description" to this table-level collection would throw
            ' ArgumentException.
            Me.ExtendedProperties.Add("Description", "OBRACUN1")
            ' This value is "True" with a capital T, while the column entries use lower-case
            ' "true" and "false". A reader that compares these strings case-sensitively must match
            ' each spelling exactly.
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub

    End Class

End Class
