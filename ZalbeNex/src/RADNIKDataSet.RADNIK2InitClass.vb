Option Strict Off
Option Explicit On

Partial Public Class RADNIKDataSet
    Inherits Global.System.Data.DataSet
	
    Partial Public Class RADNIK2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
		
		''' <summary>
		''' Builds every column of the second-level deduction table and then its composite key. Call
		''' it only once per table instance: a second call adds column names that already exist and
		''' repeats ExtendedProperties keys, and both of those throw.
		''' </summary>
		Public Sub InitClass()
			' MappingType.Element writes this column as a child XML element when the data set is
			' serialized. The same applies to every column created below.
			Me.columnIDRADNIK = New Global.System.Data.DataColumn("IDRADNIK", GetType(Integer), "", Global.System.Data.MappingType.Element)
			' AllowDBNull is set here, before the column is added to the table, so there are no
			' stored rows to check yet. If rows in a column already hold DBNull, switching
			' AllowDBNull to false throws. Moving this setting to a point after rows are loaded
			' could therefore make it fail.
			Me.columnIDRADNIK.AllowDBNull = false
			' The Caption is only a display label. ColumnName stays "IDRADNIK", so changing the
			' caption does not affect lookups by name.
			Me.columnIDRADNIK.Caption = "Šifra radnika"
			' AllowDBNull is false and the default is DBNull, so a new row gets no usable value
			' here. The value must be set before the row is added, or adding it fails. The same
			' holds for every non-nullable column below.
			Me.columnIDRADNIK.DefaultValue = Global.System.Convert.DBNull
			' Exactly three columns in this method get IsKey "true": IDRADNIK,
			' ZADOBUSTAVAIDOBUSTAVA and DATUMUGOVORA. These are the same three placed in
			' PrimaryKey at the end. The table enforces uniqueness only through PrimaryKey and
			' never reads this string. Changing the key means editing both places, or the flag and
			' the real key name different columns.
			Me.columnIDRADNIK.ExtendedProperties.Add("IsKey", "true")
			' "ReadOnly" is only an extended property. DataColumn.ReadOnly stays false, so the
			' table itself accepts writes to this column even though it is part of the key. The
			' same is true of every column marked "ReadOnly" below.
			Me.columnIDRADNIK.ExtendedProperties.Add("ReadOnly", "true")
			' VallevanType is a plain text label, and only "int", "date" and "svchar" occur in
			' this method. Storage, conversion and comparison of values follow the Type passed to
			' the DataColumn constructor. Editing this label alone changes nothing the table
			' checks when a value is assigned.
			Me.columnIDRADNIK.ExtendedProperties.Add("VallevanType", "int")
			' On every column in this method, Description holds the same text as Caption. Changing
			' the label in only one of the two leaves them showing different text to whatever
			' reads them, so both need editing together.
			Me.columnIDRADNIK.ExtendedProperties.Add("Description", "Šifra radnika")
			' "Length" and "Decimals" are stored only as extended properties. The table enforces
			' neither on numeric columns, so a value with more decimals than listed is kept as
			' written. The limit the table does enforce on text is MaxLength, which is set
			' separately on the string columns.
			Me.columnIDRADNIK.ExtendedProperties.Add("Length", "8")
			' Integer, Short, Date and String columns all list "0" here. Only the ten Decimal
			' columns list anything else: "2" on nine of them and "8" on TECAJ.
			Me.columnIDRADNIK.ExtendedProperties.Add("Decimals", "0")
			' AllowDBNulls repeats the Boolean AllowDBNull as text, and on each of the 34 columns
			' the two agree. The table checks only the Boolean property. Changing one without the
			' other leaves metadata that no longer matches what the table accepts.
			Me.columnIDRADNIK.ExtendedProperties.Add("AllowDBNulls", "false")
			' IDRADNIK is the only column in this method that receives IsInReader.
			' ExtendedProperties is a PropertyCollection, which derives from Hashtable. Looking
			' this key up on any other column therefore returns Nothing rather than the string
			' "false", and a reader has to allow for that.
			Me.columnIDRADNIK.ExtendedProperties.Add("IsInReader", "true")
			' Every column in this method receives the same pair, Vallevan.Casing "default" and
			' Vallevan.IsPassword "false". Neither value sets one column apart from another in
			' this table.
			Me.columnIDRADNIK.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnIDRADNIK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			' Vallevan.InternalName repeats the ColumnName given to the constructor, on every
			' column. A rename means changing the constructor argument and this value together. If
			' only the constructor changes, the stored internal name no longer equals the name
			' that Columns("...") lookups use.
			Me.columnIDRADNIK.ExtendedProperties.Add("Vallevan.InternalName", "IDRADNIK")
			' The order of the Columns.Add calls fixes each column's ordinal. Moving one Add
			' shifts the index of every column added after it, which affects anything that reads
			' columns by position.
			Me.Columns.Add(Me.columnIDRADNIK)
			' ZADOBUSTAVAIDOBUSTAVA is the second key column. The key compares all three key
			' values together, so one employee may hold several different deductions at once. For
			' example, rows for employee 7 with codes 1 and 2 on the same contract date coexist,
			' because they differ in this column.
			Me.columnZADOBUSTAVAIDOBUSTAVA = New Global.System.Data.DataColumn("ZADOBUSTAVAIDOBUSTAVA", GetType(Integer), "", Global.System.Data.MappingType.Element)
			' The column refuses DBNull through its own setting as well as through the key, so the
			' two agree. If PrimaryKey were later cleared, this explicit setting would still keep
			' the column non-nullable.
			Me.columnZADOBUSTAVAIDOBUSTAVA.AllowDBNull = false
			Me.columnZADOBUSTAVAIDOBUSTAVA.Caption = "Šifra obustave"
			Me.columnZADOBUSTAVAIDOBUSTAVA.DefaultValue = Global.System.Convert.DBNull
			' SuperType and SubtypeGroup tie this column to the base attribute IDOBUSTAVA inside
			' the group ZADOBUSTAVA. Every column whose name starts with ZADOBUSTAVA carries the
			' same group.
			Me.columnZADOBUSTAVAIDOBUSTAVA.ExtendedProperties.Add("SuperType", "IDOBUSTAVA")
			' SubtypeGroup holds "ZADOBUSTAVA", which is also the prefix of this column's name.
			' SuperType is the name with that prefix removed: "ZADOBUSTAVA" followed by
			' "IDOBUSTAVA" gives "ZADOBUSTAVAIDOBUSTAVA". The same split holds for each column in
			' the group, so renaming one means keeping the name, SuperType and SubtypeGroup
			' consistent.
			Me.columnZADOBUSTAVAIDOBUSTAVA.ExtendedProperties.Add("SubtypeGroup", "ZADOBUSTAVA")
			Me.columnZADOBUSTAVAIDOBUSTAVA.ExtendedProperties.Add("IsKey", "true")
			' Within the ZADOBUSTAVA group, this key column is the only one whose ReadOnly flag is
			' "false"; the twelve descriptive group columns added later all carry "true". Among
			' the key columns, IDRADNIK carries "true" while DATUMUGOVORA carries "false", so the
			' flag does not follow key membership.
			Me.columnZADOBUSTAVAIDOBUSTAVA.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnZADOBUSTAVAIDOBUSTAVA.ExtendedProperties.Add("VallevanType", "int")
			Me.columnZADOBUSTAVAIDOBUSTAVA.ExtendedProperties.Add("Description", "Šifra obustave")
			Me.columnZADOBUSTAVAIDOBUSTAVA.ExtendedProperties.Add("Length", "8")
			Me.columnZADOBUSTAVAIDOBUSTAVA.ExtendedProperties.Add("Decimals", "0")
			Me.columnZADOBUSTAVAIDOBUSTAVA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnZADOBUSTAVAIDOBUSTAVA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADOBUSTAVAIDOBUSTAVA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADOBUSTAVAIDOBUSTAVA.ExtendedProperties.Add("Vallevan.InternalName", "ZADOBUSTAVAIDOBUSTAVA")
			' This Add gives ZADOBUSTAVAIDOBUSTAVA ordinal 1, after IDRADNIK at 0, and
			' DATUMUGOVORA takes ordinal 2. The three key columns thus occupy the first three
			' positions, in the same order as the PrimaryKey array.
			Me.Columns.Add(Me.columnZADOBUSTAVAIDOBUSTAVA)
			' The key compares the full Date value, time of day included. Two contracts on the
			' same calendar day that differ only in time are therefore separate rows.
			Me.columnDATUMUGOVORA = New Global.System.Data.DataColumn("DATUMUGOVORA", GetType(Date), "", Global.System.Data.MappingType.Element)
			Me.columnDATUMUGOVORA.AllowDBNull = false
			' Unlike the other two key columns, DATUMUGOVORA uses its own column name as both
			' Caption and Description. Anything that shows the caption therefore shows
			' "DATUMUGOVORA" rather than a readable label.
			Me.columnDATUMUGOVORA.Caption = "DATUMUGOVORA"
			Me.columnDATUMUGOVORA.DefaultValue = Global.System.Convert.DBNull
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("IsKey", "true")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("ReadOnly", "false")
			' DATUMUGOVORA is the only column labelled "date". Its stored type is the Date
			' (System.DateTime) given to the constructor, so a value assigned here must convert to
			' a DateTime. A value that cannot be converted makes the assignment throw.
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("VallevanType", "date")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("Description", "DATUMUGOVORA")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("Length", "8")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("Decimals", "0")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("Vallevan.InternalName", "DATUMUGOVORA")
			Me.Columns.Add(Me.columnDATUMUGOVORA)
			Me.columnZADOBUSTAVANAZIVOBUSTAVA = New Global.System.Data.DataColumn("ZADOBUSTAVANAZIVOBUSTAVA", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnZADOBUSTAVANAZIVOBUSTAVA.AllowDBNull = true
			Me.columnZADOBUSTAVANAZIVOBUSTAVA.Caption = "Naziv obustave"
			' MaxLength counts .NET String characters, so a letter such as "Š" counts as one. A
			' 100-character name full of diacritics fits, while any 101-character name is
			' rejected. This limit equals the "Length" value stored below, and every String column
			' in this method keeps the two equal.
			Me.columnZADOBUSTAVANAZIVOBUSTAVA.MaxLength = 100
			Me.columnZADOBUSTAVANAZIVOBUSTAVA.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADOBUSTAVANAZIVOBUSTAVA.ExtendedProperties.Add("SuperType", "NAZIVOBUSTAVA")
			Me.columnZADOBUSTAVANAZIVOBUSTAVA.ExtendedProperties.Add("SubtypeGroup", "ZADOBUSTAVA")
			Me.columnZADOBUSTAVANAZIVOBUSTAVA.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADOBUSTAVANAZIVOBUSTAVA.ExtendedProperties.Add("ReadOnly", "true")
			' Every String column here is labelled "svchar", while every Integer, Short and
			' Decimal column is labelled "int". The label does not tell a Decimal from an Integer,
			' so code that needs the stored type has to read DataColumn.DataType instead.
			Me.columnZADOBUSTAVANAZIVOBUSTAVA.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnZADOBUSTAVANAZIVOBUSTAVA.ExtendedProperties.Add("Description", "Naziv obustave")
			Me.columnZADOBUSTAVANAZIVOBUSTAVA.ExtendedProperties.Add("Length", "100")
			Me.columnZADOBUSTAVANAZIVOBUSTAVA.ExtendedProperties.Add("Decimals", "0")
			Me.columnZADOBUSTAVANAZIVOBUSTAVA.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnZADOBUSTAVANAZIVOBUSTAVA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADOBUSTAVANAZIVOBUSTAVA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADOBUSTAVANAZIVOBUSTAVA.ExtendedProperties.Add("Vallevan.InternalName", "ZADOBUSTAVANAZIVOBUSTAVA")
			' With this Add, the group's first descriptive column lands at ordinal 3, directly
			' after the three key columns. The group then runs without a gap through ordinal 12.
			Me.Columns.Add(Me.columnZADOBUSTAVANAZIVOBUSTAVA)
			Me.columnZADOBUSTAVAMZOBUSTAVA = New Global.System.Data.DataColumn("ZADOBUSTAVAMZOBUSTAVA", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnZADOBUSTAVAMZOBUSTAVA.AllowDBNull = true
			Me.columnZADOBUSTAVAMZOBUSTAVA.Caption = "Model zaduženja obustave"
			' A value here can be at most two characters; a three-character model is rejected.
			' ZADOBUSTAVAMOOBUSTAVA, MOOBUSTAVAUNIQUE and MZOBUSTAVAUNIQUE also allow 2, so a
			' value that fits one of these model columns fits the others by length.
			Me.columnZADOBUSTAVAMZOBUSTAVA.MaxLength = 2
			Me.columnZADOBUSTAVAMZOBUSTAVA.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADOBUSTAVAMZOBUSTAVA.ExtendedProperties.Add("SuperType", "MZOBUSTAVA")
			Me.columnZADOBUSTAVAMZOBUSTAVA.ExtendedProperties.Add("SubtypeGroup", "ZADOBUSTAVA")
			Me.columnZADOBUSTAVAMZOBUSTAVA.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADOBUSTAVAMZOBUSTAVA.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnZADOBUSTAVAMZOBUSTAVA.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnZADOBUSTAVAMZOBUSTAVA.ExtendedProperties.Add("Description", "Model zaduženja obustave")
			Me.columnZADOBUSTAVAMZOBUSTAVA.ExtendedProperties.Add("Length", "2")
			Me.columnZADOBUSTAVAMZOBUSTAVA.ExtendedProperties.Add("Decimals", "0")
			Me.columnZADOBUSTAVAMZOBUSTAVA.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnZADOBUSTAVAMZOBUSTAVA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADOBUSTAVAMZOBUSTAVA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADOBUSTAVAMZOBUSTAVA.ExtendedProperties.Add("Vallevan.InternalName", "ZADOBUSTAVAMZOBUSTAVA")
			Me.Columns.Add(Me.columnZADOBUSTAVAMZOBUSTAVA)
			Me.columnZADOBUSTAVAPZOBUSTAVA = New Global.System.Data.DataColumn("ZADOBUSTAVAPZOBUSTAVA", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnZADOBUSTAVAPZOBUSTAVA.AllowDBNull = true
			Me.columnZADOBUSTAVAPZOBUSTAVA.Caption = "Poziv na broj zaduženja obustave"
			' The reference number is capped at 22 characters, and so are POOBUSTAVAUNIQUE,
			' PZOBUSTAVAUNIQUE and ZADOBUSTAVAPOOBUSTAVA. A 23-character reference is rejected by
			' each of them.
			Me.columnZADOBUSTAVAPZOBUSTAVA.MaxLength = 22
			Me.columnZADOBUSTAVAPZOBUSTAVA.DefaultValue = Global.System.Convert.DBNull
			' The base attribute here is PZOBUSTAVA. The approval reference added later,
			' ZADOBUSTAVAPOOBUSTAVA, has a different SuperType, POOBUSTAVA. The two reference
			' numbers are separate values that share only the 22-character limit, and nothing in
			' this table copies one into the other.
			Me.columnZADOBUSTAVAPZOBUSTAVA.ExtendedProperties.Add("SuperType", "PZOBUSTAVA")
			Me.columnZADOBUSTAVAPZOBUSTAVA.ExtendedProperties.Add("SubtypeGroup", "ZADOBUSTAVA")
			Me.columnZADOBUSTAVAPZOBUSTAVA.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADOBUSTAVAPZOBUSTAVA.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnZADOBUSTAVAPZOBUSTAVA.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnZADOBUSTAVAPZOBUSTAVA.ExtendedProperties.Add("Description", "Poziv na broj zaduženja obustave")
			Me.columnZADOBUSTAVAPZOBUSTAVA.ExtendedProperties.Add("Length", "22")
			Me.columnZADOBUSTAVAPZOBUSTAVA.ExtendedProperties.Add("Decimals", "0")
			Me.columnZADOBUSTAVAPZOBUSTAVA.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnZADOBUSTAVAPZOBUSTAVA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADOBUSTAVAPZOBUSTAVA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADOBUSTAVAPZOBUSTAVA.ExtendedProperties.Add("Vallevan.InternalName", "ZADOBUSTAVAPZOBUSTAVA")
			Me.Columns.Add(Me.columnZADOBUSTAVAPZOBUSTAVA)
			' The VBDI is held as a String, not an Integer, so leading zeros survive. A
			' seven-character value such as "0012345" keeps all seven characters, where an Integer
			' column would store 12345 and lose the two zeros.
			Me.columnZADOBUSTAVAVBDIOBUSTAVA = New Global.System.Data.DataColumn("ZADOBUSTAVAVBDIOBUSTAVA", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnZADOBUSTAVAVBDIOBUSTAVA.AllowDBNull = true
			Me.columnZADOBUSTAVAVBDIOBUSTAVA.Caption = "VBDI žiro računa obustave"
			' The VBDI column allows at most 7 characters and the account column allows at most
			' 10. Each is checked separately, so the two parts have to be stored in their own
			' columns and not joined into one value.
			Me.columnZADOBUSTAVAVBDIOBUSTAVA.MaxLength = 7
			Me.columnZADOBUSTAVAVBDIOBUSTAVA.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADOBUSTAVAVBDIOBUSTAVA.ExtendedProperties.Add("SuperType", "VBDIOBUSTAVA")
			Me.columnZADOBUSTAVAVBDIOBUSTAVA.ExtendedProperties.Add("SubtypeGroup", "ZADOBUSTAVA")
			Me.columnZADOBUSTAVAVBDIOBUSTAVA.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADOBUSTAVAVBDIOBUSTAVA.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnZADOBUSTAVAVBDIOBUSTAVA.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnZADOBUSTAVAVBDIOBUSTAVA.ExtendedProperties.Add("Description", "VBDI žiro računa obustave")
			Me.columnZADOBUSTAVAVBDIOBUSTAVA.ExtendedProperties.Add("Length", "7")
			Me.columnZADOBUSTAVAVBDIOBUSTAVA.ExtendedProperties.Add("Decimals", "0")
			Me.columnZADOBUSTAVAVBDIOBUSTAVA.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnZADOBUSTAVAVBDIOBUSTAVA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADOBUSTAVAVBDIOBUSTAVA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADOBUSTAVAVBDIOBUSTAVA.ExtendedProperties.Add("Vallevan.InternalName", "ZADOBUSTAVAVBDIOBUSTAVA")
			Me.Columns.Add(Me.columnZADOBUSTAVAVBDIOBUSTAVA)
			' The account number is also text, so it too keeps leading zeros. Its ten-character
			' limit is independent of the VBDI column, and DBNull in one of the two does not
			' require DBNull in the other.
			Me.columnZADOBUSTAVAZRNOBUSTAVA = New Global.System.Data.DataColumn("ZADOBUSTAVAZRNOBUSTAVA", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnZADOBUSTAVAZRNOBUSTAVA.AllowDBNull = true
			Me.columnZADOBUSTAVAZRNOBUSTAVA.Caption = "Broj žiro računa obustave"
			' The table enforces MaxLength. Assigning an 11-character account number here throws;
			' the value is not truncated.
			Me.columnZADOBUSTAVAZRNOBUSTAVA.MaxLength = 10
			Me.columnZADOBUSTAVAZRNOBUSTAVA.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADOBUSTAVAZRNOBUSTAVA.ExtendedProperties.Add("SuperType", "ZRNOBUSTAVA")
			Me.columnZADOBUSTAVAZRNOBUSTAVA.ExtendedProperties.Add("SubtypeGroup", "ZADOBUSTAVA")
			Me.columnZADOBUSTAVAZRNOBUSTAVA.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADOBUSTAVAZRNOBUSTAVA.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnZADOBUSTAVAZRNOBUSTAVA.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnZADOBUSTAVAZRNOBUSTAVA.ExtendedProperties.Add("Description", "Broj žiro računa obustave")
			Me.columnZADOBUSTAVAZRNOBUSTAVA.ExtendedProperties.Add("Length", "10")
			Me.columnZADOBUSTAVAZRNOBUSTAVA.ExtendedProperties.Add("Decimals", "0")
			Me.columnZADOBUSTAVAZRNOBUSTAVA.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnZADOBUSTAVAZRNOBUSTAVA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADOBUSTAVAZRNOBUSTAVA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADOBUSTAVAZRNOBUSTAVA.ExtendedProperties.Add("Vallevan.InternalName", "ZADOBUSTAVAZRNOBUSTAVA")
			Me.Columns.Add(Me.columnZADOBUSTAVAZRNOBUSTAVA)
			' The recipient is spread over three columns of 20 characters each, and each limit is
			' checked on its own. A 25-character recipient has to be split across columns by the
			' caller, because a single 25-character value in one column is rejected.
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1 = New Global.System.Data.DataColumn("ZADOBUSTAVAPRIMATELJOBUSTAVA1", GetType(String), "", Global.System.Data.MappingType.Element)
			' Each of the three recipient columns accepts DBNull on its own. A recipient that fits
			' in one column can leave the second and third as DBNull. Nothing here forces them to
			' be filled in order, so a row with only the third column set is also accepted.
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1.AllowDBNull = true
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1.Caption = "Primatelj (1)"
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1.MaxLength = 20
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1.ExtendedProperties.Add("SuperType", "PRIMATELJOBUSTAVA1")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1.ExtendedProperties.Add("SubtypeGroup", "ZADOBUSTAVA")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1.ExtendedProperties.Add("Description", "Primatelj (1)")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1.ExtendedProperties.Add("Length", "20")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1.ExtendedProperties.Add("Decimals", "0")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1.ExtendedProperties.Add("Vallevan.InternalName", "ZADOBUSTAVAPRIMATELJOBUSTAVA1")
			Me.Columns.Add(Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1)
			' Each recipient column has its own SuperType, ending in the same digit as its name.
			' The three parts therefore map to three distinct base attributes rather than to one
			' shared attribute.
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2 = New Global.System.Data.DataColumn("ZADOBUSTAVAPRIMATELJOBUSTAVA2", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2.AllowDBNull = true
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2.Caption = "Primatelj (2)"
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2.MaxLength = 20
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2.ExtendedProperties.Add("SuperType", "PRIMATELJOBUSTAVA2")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2.ExtendedProperties.Add("SubtypeGroup", "ZADOBUSTAVA")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2.ExtendedProperties.Add("Description", "Primatelj (2)")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2.ExtendedProperties.Add("Length", "20")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2.ExtendedProperties.Add("Decimals", "0")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2.ExtendedProperties.Add("Vallevan.InternalName", "ZADOBUSTAVAPRIMATELJOBUSTAVA2")
			Me.Columns.Add(Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2)
			' Three columns of 20 characters give at most 60 characters in all. A 61-character
			' recipient cannot be stored in full by any split, because whichever part passes 20
			' characters is rejected.
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3 = New Global.System.Data.DataColumn("ZADOBUSTAVAPRIMATELJOBUSTAVA3", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3.AllowDBNull = true
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3.Caption = "Primatelj (3)"
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3.MaxLength = 20
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3.ExtendedProperties.Add("SuperType", "PRIMATELJOBUSTAVA3")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3.ExtendedProperties.Add("SubtypeGroup", "ZADOBUSTAVA")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3.ExtendedProperties.Add("Description", "Primatelj (3)")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3.ExtendedProperties.Add("Length", "20")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3.ExtendedProperties.Add("Decimals", "0")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3.ExtendedProperties.Add("Vallevan.InternalName", "ZADOBUSTAVAPRIMATELJOBUSTAVA3")
			Me.Columns.Add(Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3)
			' The group's payment-description code is nullable and limited to 2 characters.
			' SIFRAOPISAPLACANJAUNIQUE has the same limit, so a value moved from this column into
			' that one always fits by length. A DBNull moved there is rejected, because that
			' column refuses DBNull.
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA = New Global.System.Data.DataColumn("ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA.AllowDBNull = true
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA.Caption = "Šifra opisa plaćanja"
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA.MaxLength = 2
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA.ExtendedProperties.Add("SuperType", "SIFRAOPISAPLACANJAOBUSTAVA")
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA.ExtendedProperties.Add("SubtypeGroup", "ZADOBUSTAVA")
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA.ExtendedProperties.Add("Description", "Šifra opisa plaćanja")
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA.ExtendedProperties.Add("Length", "2")
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA.ExtendedProperties.Add("Decimals", "0")
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA.ExtendedProperties.Add("Vallevan.InternalName", "ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA")
			Me.Columns.Add(Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA)
			' The payment description allows 36 characters, the same as OPISPLACANJAUNIQUE, so a
			' 37-character text is rejected by both. This Add places it at ordinal 12, the last of
			' the group's unbroken run.
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA = New Global.System.Data.DataColumn("ZADOBUSTAVAOPISPLACANJAOBUSTAVA", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA.AllowDBNull = true
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA.Caption = "Opis plaćanja"
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA.MaxLength = 36
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA.ExtendedProperties.Add("SuperType", "OPISPLACANJAOBUSTAVA")
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA.ExtendedProperties.Add("SubtypeGroup", "ZADOBUSTAVA")
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA.ExtendedProperties.Add("Description", "Opis plaćanja")
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA.ExtendedProperties.Add("Length", "36")
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA.ExtendedProperties.Add("Decimals", "0")
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA.ExtendedProperties.Add("Vallevan.InternalName", "ZADOBUSTAVAOPISPLACANJAOBUSTAVA")
			Me.Columns.Add(Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA)
			' VRSTAOBUSTAVE is a Short, so it holds only -32768 to 32767. Assigning a value
			' outside that range fails when the value is converted to the column type.
			Me.columnVRSTAOBUSTAVE = New Global.System.Data.DataColumn("VRSTAOBUSTAVE", GetType(Short), "", Global.System.Data.MappingType.Element)
			' The deduction kind is nullable, so a row may leave it unset. No expression here
			' derives it from ZADPOSTOTAKOBUSTAVE, ZADIZNOSOBUSTAVE or the loan columns. Those
			' columns keep their own values whatever this one holds.
			Me.columnVRSTAOBUSTAVE.AllowDBNull = true
			Me.columnVRSTAOBUSTAVE.Caption = "Vrsta obustave"
			Me.columnVRSTAOBUSTAVE.DefaultValue = Global.System.Convert.DBNull
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("IsKey", "false")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("VallevanType", "int")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("Description", "Vrsta obustave")
			' Length "2" is only text. A value such as 150 fits in a Short and is stored as given,
			' even though it has three digits.
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("Length", "2")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("Decimals", "0")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("Vallevan.InternalName", "VRSTAOBUSTAVE")
			Me.Columns.Add(Me.columnVRSTAOBUSTAVE)
			' The currency code and the currency name are both nullable, and neither is tied to
			' the other by any relation. This table does not keep the name in step with the code.
			Me.columnIDVALUTA = New Global.System.Data.DataColumn("IDVALUTA", GetType(Integer), "", Global.System.Data.MappingType.Element)
			' Unlike the three Integer key columns, IDVALUTA accepts DBNull, so a row may carry no
			' currency code. Its ReadOnly flag is "false", while the currency name and rate that
			' follow both carry "true".
			Me.columnIDVALUTA.AllowDBNull = true
			Me.columnIDVALUTA.Caption = "Šifra valute"
			Me.columnIDVALUTA.DefaultValue = Global.System.Convert.DBNull
			Me.columnIDVALUTA.ExtendedProperties.Add("IsKey", "false")
			Me.columnIDVALUTA.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnIDVALUTA.ExtendedProperties.Add("VallevanType", "int")
			Me.columnIDVALUTA.ExtendedProperties.Add("Description", "Šifra valute")
			' The stored Length is "5", but an Integer column holds values up to 2147483647, which
			' has ten digits. A six-digit currency code is therefore accepted by the table.
			Me.columnIDVALUTA.ExtendedProperties.Add("Length", "5")
			Me.columnIDVALUTA.ExtendedProperties.Add("Decimals", "0")
			Me.columnIDVALUTA.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnIDVALUTA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnIDVALUTA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnIDVALUTA.ExtendedProperties.Add("Vallevan.InternalName", "IDVALUTA")
			Me.Columns.Add(Me.columnIDVALUTA)
			Me.columnNAZIVVALUTA = New Global.System.Data.DataColumn("NAZIVVALUTA", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnNAZIVVALUTA.AllowDBNull = true
			Me.columnNAZIVVALUTA.Caption = "Naziv valute"
			' A 51-character currency name is rejected with an exception. DBNull is not subject to
			' the length check, so the column may simply stay empty.
			Me.columnNAZIVVALUTA.MaxLength = 50
			Me.columnNAZIVVALUTA.DefaultValue = Global.System.Convert.DBNull
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("IsKey", "false")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("Description", "Naziv valute")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("Length", "50")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("Decimals", "0")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVVALUTA")
			Me.Columns.Add(Me.columnNAZIVVALUTA)
			' The rate is nullable, so a row without a rate is accepted. Code that reads it has to
			' allow for DBNull before using it as a number.
			Me.columnTECAJ = New Global.System.Data.DataColumn("TECAJ", GetType(Decimal), "", Global.System.Data.MappingType.Element)
			Me.columnTECAJ.AllowDBNull = true
			Me.columnTECAJ.Caption = "Tečaj"
			Me.columnTECAJ.DefaultValue = Global.System.Convert.DBNull
			Me.columnTECAJ.ExtendedProperties.Add("IsKey", "false")
			Me.columnTECAJ.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnTECAJ.ExtendedProperties.Add("VallevanType", "int")
			Me.columnTECAJ.ExtendedProperties.Add("Description", "Tečaj")
			Me.columnTECAJ.ExtendedProperties.Add("Length", "12")
			Me.columnTECAJ.ExtendedProperties.Add("Decimals", "8")
			' Each of the ten Decimal columns, and no column of any other type, carries
			' IsDomainAttribute "true" together with a DomainType. TECAJ is the only one whose
			' DomainType is PUNODECIMALA, and the only one with "Decimals" set to "8".
			Me.columnTECAJ.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnTECAJ.ExtendedProperties.Add("DomainType", "PUNODECIMALA")
			Me.columnTECAJ.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnTECAJ.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnTECAJ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnTECAJ.ExtendedProperties.Add("Vallevan.InternalName", "TECAJ")
			Me.Columns.Add(Me.columnTECAJ)
			' The percentage, fixed amount, loan total, instalment count, instalment amount, both
			' paid-so-far columns and both cash columns all refuse DBNull. Every row must
			' therefore carry a value in each of them, including the amounts that do not apply to
			' its kind of deduction. The table does not range-check the percentage, so values such
			' as 150 or -5 are stored as given.
			Me.columnZADPOSTOTAKOBUSTAVE = New Global.System.Data.DataColumn("ZADPOSTOTAKOBUSTAVE", GetType(Decimal), "", Global.System.Data.MappingType.Element)
			Me.columnZADPOSTOTAKOBUSTAVE.AllowDBNull = false
			Me.columnZADPOSTOTAKOBUSTAVE.Caption = "Postotna - Postotak obustave"
			Me.columnZADPOSTOTAKOBUSTAVE.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADPOSTOTAKOBUSTAVE.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADPOSTOTAKOBUSTAVE.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnZADPOSTOTAKOBUSTAVE.ExtendedProperties.Add("VallevanType", "int")
			Me.columnZADPOSTOTAKOBUSTAVE.ExtendedProperties.Add("Description", "Postotna - Postotak obustave")
			Me.columnZADPOSTOTAKOBUSTAVE.ExtendedProperties.Add("Length", "5")
			Me.columnZADPOSTOTAKOBUSTAVE.ExtendedProperties.Add("Decimals", "2")
			Me.columnZADPOSTOTAKOBUSTAVE.ExtendedProperties.Add("IsDomainAttribute", "true")
			' Every Decimal column with DomainType MALIIZNOSI has Length "5", and every one with
			' VELIKIIZNOSI has Length "12". The percentage and both instalment-count columns are
			' MALIIZNOSI. The other six Decimal columns, apart from TECAJ, are VELIKIIZNOSI.
			Me.columnZADPOSTOTAKOBUSTAVE.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
			Me.columnZADPOSTOTAKOBUSTAVE.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnZADPOSTOTAKOBUSTAVE.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADPOSTOTAKOBUSTAVE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADPOSTOTAKOBUSTAVE.ExtendedProperties.Add("Vallevan.InternalName", "ZADPOSTOTAKOBUSTAVE")
			Me.Columns.Add(Me.columnZADPOSTOTAKOBUSTAVE)
			' Decimal stores values as exact base-ten numbers, so an amount such as 12.35 stays
			' 12.35. Sums of such amounts do not pick up the binary rounding that a Double column
			' would bring.
			Me.columnZADIZNOSOBUSTAVE = New Global.System.Data.DataColumn("ZADIZNOSOBUSTAVE", GetType(Decimal), "", Global.System.Data.MappingType.Element)
			Me.columnZADIZNOSOBUSTAVE.AllowDBNull = false
			Me.columnZADIZNOSOBUSTAVE.Caption = "Fiksna - Iznos"
			Me.columnZADIZNOSOBUSTAVE.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADIZNOSOBUSTAVE.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADIZNOSOBUSTAVE.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnZADIZNOSOBUSTAVE.ExtendedProperties.Add("VallevanType", "int")
			Me.columnZADIZNOSOBUSTAVE.ExtendedProperties.Add("Description", "Fiksna - Iznos")
			Me.columnZADIZNOSOBUSTAVE.ExtendedProperties.Add("Length", "12")
			Me.columnZADIZNOSOBUSTAVE.ExtendedProperties.Add("Decimals", "2")
			Me.columnZADIZNOSOBUSTAVE.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnZADIZNOSOBUSTAVE.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
			Me.columnZADIZNOSOBUSTAVE.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnZADIZNOSOBUSTAVE.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADIZNOSOBUSTAVE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADIZNOSOBUSTAVE.ExtendedProperties.Add("Vallevan.InternalName", "ZADIZNOSOBUSTAVE")
			Me.Columns.Add(Me.columnZADIZNOSOBUSTAVE)
			' Caption and Description here are UKUPNIZNOSKREDITA, without the ZAD prefix, while
			' the ColumnName is ZADUKUPNIZNOSKREDITA. A lookup using the displayed label would
			' therefore miss this column; only the full column name finds it.
			Me.columnZADUKUPNIZNOSKREDITA = New Global.System.Data.DataColumn("ZADUKUPNIZNOSKREDITA", GetType(Decimal), "", Global.System.Data.MappingType.Element)
			Me.columnZADUKUPNIZNOSKREDITA.AllowDBNull = false
			Me.columnZADUKUPNIZNOSKREDITA.Caption = "UKUPNIZNOSKREDITA"
			Me.columnZADUKUPNIZNOSKREDITA.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADUKUPNIZNOSKREDITA.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADUKUPNIZNOSKREDITA.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnZADUKUPNIZNOSKREDITA.ExtendedProperties.Add("VallevanType", "int")
			Me.columnZADUKUPNIZNOSKREDITA.ExtendedProperties.Add("Description", "UKUPNIZNOSKREDITA")
			Me.columnZADUKUPNIZNOSKREDITA.ExtendedProperties.Add("Length", "12")
			Me.columnZADUKUPNIZNOSKREDITA.ExtendedProperties.Add("Decimals", "2")
			Me.columnZADUKUPNIZNOSKREDITA.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnZADUKUPNIZNOSKREDITA.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
			Me.columnZADUKUPNIZNOSKREDITA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnZADUKUPNIZNOSKREDITA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADUKUPNIZNOSKREDITA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADUKUPNIZNOSKREDITA.ExtendedProperties.Add("Vallevan.InternalName", "ZADUKUPNIZNOSKREDITA")
			Me.Columns.Add(Me.columnZADUKUPNIZNOSKREDITA)
			' The instalment count is a Decimal column, so the table accepts fractional counts
			' such as 12.5. Nothing in this table limits it to whole numbers.
			Me.columnZADBROJRATAOBUSTAVE = New Global.System.Data.DataColumn("ZADBROJRATAOBUSTAVE", GetType(Decimal), "", Global.System.Data.MappingType.Element)
			Me.columnZADBROJRATAOBUSTAVE.AllowDBNull = false
			Me.columnZADBROJRATAOBUSTAVE.Caption = "Kreditna - Broj rata"
			Me.columnZADBROJRATAOBUSTAVE.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADBROJRATAOBUSTAVE.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADBROJRATAOBUSTAVE.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnZADBROJRATAOBUSTAVE.ExtendedProperties.Add("VallevanType", "int")
			Me.columnZADBROJRATAOBUSTAVE.ExtendedProperties.Add("Description", "Kreditna - Broj rata")
			Me.columnZADBROJRATAOBUSTAVE.ExtendedProperties.Add("Length", "5")
			Me.columnZADBROJRATAOBUSTAVE.ExtendedProperties.Add("Decimals", "2")
			Me.columnZADBROJRATAOBUSTAVE.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnZADBROJRATAOBUSTAVE.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
			Me.columnZADBROJRATAOBUSTAVE.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnZADBROJRATAOBUSTAVE.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADBROJRATAOBUSTAVE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADBROJRATAOBUSTAVE.ExtendedProperties.Add("Vallevan.InternalName", "ZADBROJRATAOBUSTAVE")
			Me.Columns.Add(Me.columnZADBROJRATAOBUSTAVE)
			' No column here checks the instalment amount against the loan total. With 12
			' instalments of 100 the product is 1200, yet a ZADUKUPNIZNOSKREDITA of 1000 is stored
			' without complaint, because each column checks only its own value.
			Me.columnZADIZNOSUVALUTI = New Global.System.Data.DataColumn("ZADIZNOSUVALUTI", GetType(Decimal), "", Global.System.Data.MappingType.Element)
			Me.columnZADIZNOSUVALUTI.AllowDBNull = false
			Me.columnZADIZNOSUVALUTI.Caption = "Kreditna - Iznos rate"
			Me.columnZADIZNOSUVALUTI.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADIZNOSUVALUTI.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADIZNOSUVALUTI.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnZADIZNOSUVALUTI.ExtendedProperties.Add("VallevanType", "int")
			Me.columnZADIZNOSUVALUTI.ExtendedProperties.Add("Description", "Kreditna - Iznos rate")
			Me.columnZADIZNOSUVALUTI.ExtendedProperties.Add("Length", "12")
			Me.columnZADIZNOSUVALUTI.ExtendedProperties.Add("Decimals", "2")
			Me.columnZADIZNOSUVALUTI.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnZADIZNOSUVALUTI.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
			Me.columnZADIZNOSUVALUTI.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnZADIZNOSUVALUTI.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADIZNOSUVALUTI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADIZNOSUVALUTI.ExtendedProperties.Add("Vallevan.InternalName", "ZADIZNOSUVALUTI")
			Me.Columns.Add(Me.columnZADIZNOSUVALUTI)
			' No constraint or expression here links the instalments already paid to the total
			' instalment count, or the amount already paid to the loan total. A row showing 15
			' instalments paid out of 12 is accepted.
			Me.columnZADVECOTPLACENOBROJRATA = New Global.System.Data.DataColumn("ZADVECOTPLACENOBROJRATA", GetType(Decimal), "", Global.System.Data.MappingType.Element)
			Me.columnZADVECOTPLACENOBROJRATA.AllowDBNull = false
			Me.columnZADVECOTPLACENOBROJRATA.Caption = "VECOTPLACENOBROJRATA"
			Me.columnZADVECOTPLACENOBROJRATA.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADVECOTPLACENOBROJRATA.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADVECOTPLACENOBROJRATA.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnZADVECOTPLACENOBROJRATA.ExtendedProperties.Add("VallevanType", "int")
			Me.columnZADVECOTPLACENOBROJRATA.ExtendedProperties.Add("Description", "VECOTPLACENOBROJRATA")
			Me.columnZADVECOTPLACENOBROJRATA.ExtendedProperties.Add("Length", "5")
			Me.columnZADVECOTPLACENOBROJRATA.ExtendedProperties.Add("Decimals", "2")
			Me.columnZADVECOTPLACENOBROJRATA.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnZADVECOTPLACENOBROJRATA.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
			Me.columnZADVECOTPLACENOBROJRATA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnZADVECOTPLACENOBROJRATA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADVECOTPLACENOBROJRATA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADVECOTPLACENOBROJRATA.ExtendedProperties.Add("Vallevan.InternalName", "ZADVECOTPLACENOBROJRATA")
			Me.Columns.Add(Me.columnZADVECOTPLACENOBROJRATA)
			Me.columnZADVECOTPLACENOUKUPNIIZNOS = New Global.System.Data.DataColumn("ZADVECOTPLACENOUKUPNIIZNOS", GetType(Decimal), "", Global.System.Data.MappingType.Element)
			Me.columnZADVECOTPLACENOUKUPNIIZNOS.AllowDBNull = false
			Me.columnZADVECOTPLACENOUKUPNIIZNOS.Caption = "VECOTPLACENOUKUPNIIZNOS"
			Me.columnZADVECOTPLACENOUKUPNIIZNOS.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnZADVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("VallevanType", "int")
			Me.columnZADVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("Description", "VECOTPLACENOUKUPNIIZNOS")
			Me.columnZADVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("Length", "12")
			Me.columnZADVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("Decimals", "2")
			Me.columnZADVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnZADVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
			Me.columnZADVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnZADVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("Vallevan.InternalName", "ZADVECOTPLACENOUKUPNIIZNOS")
			Me.Columns.Add(Me.columnZADVECOTPLACENOUKUPNIIZNOS)
			' MOOBUSTAVAUNIQUE carries no SuperType or SubtypeGroup, unlike ZADOBUSTAVAMOOBUSTAVA,
			' which is added later with the same limit of 2. No expression or relation links the
			' two, so each holds only what is written to it directly.
			Me.columnMOOBUSTAVAUNIQUE = New Global.System.Data.DataColumn("MOOBUSTAVAUNIQUE", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnMOOBUSTAVAUNIQUE.AllowDBNull = true
			Me.columnMOOBUSTAVAUNIQUE.Caption = "MOOBUSTAVAUNIQUE"
			Me.columnMOOBUSTAVAUNIQUE.MaxLength = 2
			Me.columnMOOBUSTAVAUNIQUE.DefaultValue = Global.System.Convert.DBNull
			Me.columnMOOBUSTAVAUNIQUE.ExtendedProperties.Add("IsKey", "false")
			Me.columnMOOBUSTAVAUNIQUE.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnMOOBUSTAVAUNIQUE.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnMOOBUSTAVAUNIQUE.ExtendedProperties.Add("Description", "MOOBUSTAVAUNIQUE")
			Me.columnMOOBUSTAVAUNIQUE.ExtendedProperties.Add("Length", "2")
			Me.columnMOOBUSTAVAUNIQUE.ExtendedProperties.Add("Decimals", "0")
			Me.columnMOOBUSTAVAUNIQUE.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnMOOBUSTAVAUNIQUE.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnMOOBUSTAVAUNIQUE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnMOOBUSTAVAUNIQUE.ExtendedProperties.Add("Vallevan.InternalName", "MOOBUSTAVAUNIQUE")
			Me.Columns.Add(Me.columnMOOBUSTAVAUNIQUE)
			' Like MOOBUSTAVAUNIQUE, this column stands apart from its ZADOBUSTAVA counterpart,
			' ZADOBUSTAVAPOOBUSTAVA. Both accept DBNull, but their ReadOnly flags differ: "false"
			' here and "true" on the group column.
			Me.columnPOOBUSTAVAUNIQUE = New Global.System.Data.DataColumn("POOBUSTAVAUNIQUE", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnPOOBUSTAVAUNIQUE.AllowDBNull = true
			Me.columnPOOBUSTAVAUNIQUE.Caption = "POOBUSTAVAUNIQUE"
			Me.columnPOOBUSTAVAUNIQUE.MaxLength = 22
			Me.columnPOOBUSTAVAUNIQUE.DefaultValue = Global.System.Convert.DBNull
			Me.columnPOOBUSTAVAUNIQUE.ExtendedProperties.Add("IsKey", "false")
			Me.columnPOOBUSTAVAUNIQUE.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnPOOBUSTAVAUNIQUE.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnPOOBUSTAVAUNIQUE.ExtendedProperties.Add("Description", "POOBUSTAVAUNIQUE")
			Me.columnPOOBUSTAVAUNIQUE.ExtendedProperties.Add("Length", "22")
			Me.columnPOOBUSTAVAUNIQUE.ExtendedProperties.Add("Decimals", "0")
			Me.columnPOOBUSTAVAUNIQUE.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnPOOBUSTAVAUNIQUE.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnPOOBUSTAVAUNIQUE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnPOOBUSTAVAUNIQUE.ExtendedProperties.Add("Vallevan.InternalName", "POOBUSTAVAUNIQUE")
			Me.Columns.Add(Me.columnPOOBUSTAVAUNIQUE)
			' No UniqueConstraint is created for this column or for the other columns ending in
			' UNIQUE. Only the composite key limits duplicates. This column and OPISPLACANJAUNIQUE
			' refuse DBNull, while the ZADOBUSTAVA payment-code and description columns above
			' accept it.
			Me.columnSIFRAOPISAPLACANJAUNIQUE = New Global.System.Data.DataColumn("SIFRAOPISAPLACANJAUNIQUE", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnSIFRAOPISAPLACANJAUNIQUE.AllowDBNull = false
			Me.columnSIFRAOPISAPLACANJAUNIQUE.Caption = "SIFRAOPISAPLACANJAUNIQUE"
			Me.columnSIFRAOPISAPLACANJAUNIQUE.MaxLength = 2
			Me.columnSIFRAOPISAPLACANJAUNIQUE.DefaultValue = Global.System.Convert.DBNull
			Me.columnSIFRAOPISAPLACANJAUNIQUE.ExtendedProperties.Add("IsKey", "false")
			Me.columnSIFRAOPISAPLACANJAUNIQUE.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnSIFRAOPISAPLACANJAUNIQUE.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnSIFRAOPISAPLACANJAUNIQUE.ExtendedProperties.Add("Description", "SIFRAOPISAPLACANJAUNIQUE")
			Me.columnSIFRAOPISAPLACANJAUNIQUE.ExtendedProperties.Add("Length", "2")
			Me.columnSIFRAOPISAPLACANJAUNIQUE.ExtendedProperties.Add("Decimals", "0")
			Me.columnSIFRAOPISAPLACANJAUNIQUE.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnSIFRAOPISAPLACANJAUNIQUE.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnSIFRAOPISAPLACANJAUNIQUE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnSIFRAOPISAPLACANJAUNIQUE.ExtendedProperties.Add("Vallevan.InternalName", "SIFRAOPISAPLACANJAUNIQUE")
			Me.Columns.Add(Me.columnSIFRAOPISAPLACANJAUNIQUE)
			' A new row must receive a non-DBNull description of at most 36 characters in this
			' column. This holds even when the group's own description column,
			' ZADOBUSTAVAOPISPLACANJAOBUSTAVA, is left as DBNull, because the two are filled
			' independently.
			Me.columnOPISPLACANJAUNIQUE = New Global.System.Data.DataColumn("OPISPLACANJAUNIQUE", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnOPISPLACANJAUNIQUE.AllowDBNull = false
			Me.columnOPISPLACANJAUNIQUE.Caption = "OPISPLACANJAUNIQUE"
			Me.columnOPISPLACANJAUNIQUE.MaxLength = 36
			Me.columnOPISPLACANJAUNIQUE.DefaultValue = Global.System.Convert.DBNull
			Me.columnOPISPLACANJAUNIQUE.ExtendedProperties.Add("IsKey", "false")
			Me.columnOPISPLACANJAUNIQUE.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnOPISPLACANJAUNIQUE.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnOPISPLACANJAUNIQUE.ExtendedProperties.Add("Description", "OPISPLACANJAUNIQUE")
			Me.columnOPISPLACANJAUNIQUE.ExtendedProperties.Add("Length", "36")
			Me.columnOPISPLACANJAUNIQUE.ExtendedProperties.Add("Decimals", "0")
			Me.columnOPISPLACANJAUNIQUE.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnOPISPLACANJAUNIQUE.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnOPISPLACANJAUNIQUE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnOPISPLACANJAUNIQUE.ExtendedProperties.Add("Vallevan.InternalName", "OPISPLACANJAUNIQUE")
			Me.Columns.Add(Me.columnOPISPLACANJAUNIQUE)
			' This column shares the limit of 2 with ZADOBUSTAVAMZOBUSTAVA. It has ReadOnly
			' "false" and no group attributes, and each of the six UNIQUE columns follows that
			' same pattern.
			Me.columnMZOBUSTAVAUNIQUE = New Global.System.Data.DataColumn("MZOBUSTAVAUNIQUE", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnMZOBUSTAVAUNIQUE.AllowDBNull = true
			Me.columnMZOBUSTAVAUNIQUE.Caption = "MZOBUSTAVAUNIQUE"
			Me.columnMZOBUSTAVAUNIQUE.MaxLength = 2
			Me.columnMZOBUSTAVAUNIQUE.DefaultValue = Global.System.Convert.DBNull
			Me.columnMZOBUSTAVAUNIQUE.ExtendedProperties.Add("IsKey", "false")
			Me.columnMZOBUSTAVAUNIQUE.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnMZOBUSTAVAUNIQUE.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnMZOBUSTAVAUNIQUE.ExtendedProperties.Add("Description", "MZOBUSTAVAUNIQUE")
			Me.columnMZOBUSTAVAUNIQUE.ExtendedProperties.Add("Length", "2")
			Me.columnMZOBUSTAVAUNIQUE.ExtendedProperties.Add("Decimals", "0")
			Me.columnMZOBUSTAVAUNIQUE.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnMZOBUSTAVAUNIQUE.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnMZOBUSTAVAUNIQUE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnMZOBUSTAVAUNIQUE.ExtendedProperties.Add("Vallevan.InternalName", "MZOBUSTAVAUNIQUE")
			Me.Columns.Add(Me.columnMZOBUSTAVAUNIQUE)
			' This is the last of the six UNIQUE columns, at ordinal 29. Together they occupy
			' ordinals 24 to 29 without a gap, between the paid-so-far amounts and the two group
			' columns added after them.
			Me.columnPZOBUSTAVAUNIQUE = New Global.System.Data.DataColumn("PZOBUSTAVAUNIQUE", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnPZOBUSTAVAUNIQUE.AllowDBNull = true
			Me.columnPZOBUSTAVAUNIQUE.Caption = "PZOBUSTAVAUNIQUE"
			Me.columnPZOBUSTAVAUNIQUE.MaxLength = 22
			Me.columnPZOBUSTAVAUNIQUE.DefaultValue = Global.System.Convert.DBNull
			Me.columnPZOBUSTAVAUNIQUE.ExtendedProperties.Add("IsKey", "false")
			Me.columnPZOBUSTAVAUNIQUE.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnPZOBUSTAVAUNIQUE.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnPZOBUSTAVAUNIQUE.ExtendedProperties.Add("Description", "PZOBUSTAVAUNIQUE")
			Me.columnPZOBUSTAVAUNIQUE.ExtendedProperties.Add("Length", "22")
			Me.columnPZOBUSTAVAUNIQUE.ExtendedProperties.Add("Decimals", "0")
			Me.columnPZOBUSTAVAUNIQUE.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnPZOBUSTAVAUNIQUE.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnPZOBUSTAVAUNIQUE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnPZOBUSTAVAUNIQUE.ExtendedProperties.Add("Vallevan.InternalName", "PZOBUSTAVAUNIQUE")
			Me.Columns.Add(Me.columnPZOBUSTAVAUNIQUE)
			' ZADOBUSTAVAPOOBUSTAVA belongs to the ZADOBUSTAVA group but is added after the UNIQUE
			' columns. The group is therefore not contiguous by ordinal: its members sit at 1, at
			' 3 to 12, and at 30 and 31. Code that walks the group by position has to cover all
			' three ranges.
			Me.columnZADOBUSTAVAPOOBUSTAVA = New Global.System.Data.DataColumn("ZADOBUSTAVAPOOBUSTAVA", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnZADOBUSTAVAPOOBUSTAVA.AllowDBNull = true
			Me.columnZADOBUSTAVAPOOBUSTAVA.Caption = "Poziv na broj odobrenja obustave"
			Me.columnZADOBUSTAVAPOOBUSTAVA.MaxLength = 22
			Me.columnZADOBUSTAVAPOOBUSTAVA.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADOBUSTAVAPOOBUSTAVA.ExtendedProperties.Add("SuperType", "POOBUSTAVA")
			Me.columnZADOBUSTAVAPOOBUSTAVA.ExtendedProperties.Add("SubtypeGroup", "ZADOBUSTAVA")
			Me.columnZADOBUSTAVAPOOBUSTAVA.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADOBUSTAVAPOOBUSTAVA.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnZADOBUSTAVAPOOBUSTAVA.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnZADOBUSTAVAPOOBUSTAVA.ExtendedProperties.Add("Description", "Poziv na broj odobrenja obustave")
			Me.columnZADOBUSTAVAPOOBUSTAVA.ExtendedProperties.Add("Length", "22")
			Me.columnZADOBUSTAVAPOOBUSTAVA.ExtendedProperties.Add("Decimals", "0")
			Me.columnZADOBUSTAVAPOOBUSTAVA.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnZADOBUSTAVAPOOBUSTAVA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADOBUSTAVAPOOBUSTAVA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADOBUSTAVAPOOBUSTAVA.ExtendedProperties.Add("Vallevan.InternalName", "ZADOBUSTAVAPOOBUSTAVA")
			Me.Columns.Add(Me.columnZADOBUSTAVAPOOBUSTAVA)
			' The approval model takes ordinal 31 and is the last group column added. Its limit of
			' 2 matches MOOBUSTAVAUNIQUE, which has no group attributes.
			Me.columnZADOBUSTAVAMOOBUSTAVA = New Global.System.Data.DataColumn("ZADOBUSTAVAMOOBUSTAVA", GetType(String), "", Global.System.Data.MappingType.Element)
			Me.columnZADOBUSTAVAMOOBUSTAVA.AllowDBNull = true
			Me.columnZADOBUSTAVAMOOBUSTAVA.Caption = "Model odobrenja"
			Me.columnZADOBUSTAVAMOOBUSTAVA.MaxLength = 2
			Me.columnZADOBUSTAVAMOOBUSTAVA.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADOBUSTAVAMOOBUSTAVA.ExtendedProperties.Add("SuperType", "MOOBUSTAVA")
			Me.columnZADOBUSTAVAMOOBUSTAVA.ExtendedProperties.Add("SubtypeGroup", "ZADOBUSTAVA")
			Me.columnZADOBUSTAVAMOOBUSTAVA.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADOBUSTAVAMOOBUSTAVA.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnZADOBUSTAVAMOOBUSTAVA.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnZADOBUSTAVAMOOBUSTAVA.ExtendedProperties.Add("Description", "Model odobrenja")
			Me.columnZADOBUSTAVAMOOBUSTAVA.ExtendedProperties.Add("Length", "2")
			Me.columnZADOBUSTAVAMOOBUSTAVA.ExtendedProperties.Add("Decimals", "0")
			Me.columnZADOBUSTAVAMOOBUSTAVA.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnZADOBUSTAVAMOOBUSTAVA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADOBUSTAVAMOOBUSTAVA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADOBUSTAVAMOOBUSTAVA.ExtendedProperties.Add("Vallevan.InternalName", "ZADOBUSTAVAMOOBUSTAVA")
			Me.Columns.Add(Me.columnZADOBUSTAVAMOOBUSTAVA)
			' The paid-out cash amount must be present in every row. It is not bounded by
			' ZADUKUPNIZNOSKREDITA or by any other column, so a payout larger than the loan total
			' is stored as given.
			Me.columnZADISPLACENOKASA = New Global.System.Data.DataColumn("ZADISPLACENOKASA", GetType(Decimal), "", Global.System.Data.MappingType.Element)
			Me.columnZADISPLACENOKASA.AllowDBNull = false
			Me.columnZADISPLACENOKASA.Caption = "ZADISPLACENOKASA"
			Me.columnZADISPLACENOKASA.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADISPLACENOKASA.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADISPLACENOKASA.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnZADISPLACENOKASA.ExtendedProperties.Add("VallevanType", "int")
			Me.columnZADISPLACENOKASA.ExtendedProperties.Add("Description", "ZADISPLACENOKASA")
			Me.columnZADISPLACENOKASA.ExtendedProperties.Add("Length", "12")
			Me.columnZADISPLACENOKASA.ExtendedProperties.Add("Decimals", "2")
			Me.columnZADISPLACENOKASA.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnZADISPLACENOKASA.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
			Me.columnZADISPLACENOKASA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnZADISPLACENOKASA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADISPLACENOKASA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADISPLACENOKASA.ExtendedProperties.Add("Vallevan.InternalName", "ZADISPLACENOKASA")
			Me.Columns.Add(Me.columnZADISPLACENOKASA)
			' Both cash columns have no Expression and are stored values. The balance is not
			' recomputed here when ZADISPLACENOKASA changes; it holds whatever was last written to
			' it.
			Me.columnZADSALDOKASA = New Global.System.Data.DataColumn("ZADSALDOKASA", GetType(Decimal), "", Global.System.Data.MappingType.Element)
			Me.columnZADSALDOKASA.AllowDBNull = false
			Me.columnZADSALDOKASA.Caption = "ZADSALDOKASA"
			Me.columnZADSALDOKASA.DefaultValue = Global.System.Convert.DBNull
			Me.columnZADSALDOKASA.ExtendedProperties.Add("IsKey", "false")
			Me.columnZADSALDOKASA.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnZADSALDOKASA.ExtendedProperties.Add("VallevanType", "int")
			Me.columnZADSALDOKASA.ExtendedProperties.Add("Description", "ZADSALDOKASA")
			Me.columnZADSALDOKASA.ExtendedProperties.Add("Length", "12")
			Me.columnZADSALDOKASA.ExtendedProperties.Add("Decimals", "2")
			Me.columnZADSALDOKASA.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnZADSALDOKASA.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
			Me.columnZADSALDOKASA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnZADSALDOKASA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZADSALDOKASA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZADSALDOKASA.ExtendedProperties.Add("Vallevan.InternalName", "ZADSALDOKASA")
			' After this Add the table has 34 columns, ordinals 0 to 33, with ZADSALDOKASA at 33.
			' A column appended after this line leaves every existing ordinal unchanged.
			Me.Columns.Add(Me.columnZADSALDOKASA)
			' The key is employee, deduction code and contract date taken together. One employee
			' can hold the same deduction more than once only under different contract dates, and
			' a second row with all three values equal is rejected with a ConstraintException.
			' Setting the key also makes these three columns refuse DBNull. This line must come
			' after the three Columns.Add calls, because assigning a key column that does not
			' belong to this table throws.
			Me.PrimaryKey = New Global.System.Data.DataColumn() {Me.columnIDRADNIK, Me.columnZADOBUSTAVAIDOBUSTAVA, Me.columnDATUMUGOVORA}
			' ParentLvl and LevelName only record that this level sits under RADNIK. InitClass
			' creates no DataRelation or ForeignKeyConstraint, so the table accepts a row whether
			' or not a matching employee row exists.
			Me.ExtendedProperties.Add("ParentLvl", "RADNIK")
			' These entries go into the table's own ExtendedProperties, not into any column's
			' collection. A reader that asks a column for "LevelName" or "ParentLvl" gets Nothing.
			Me.ExtendedProperties.Add("LevelName", "RADNIKLevel2")
			' The table-level "Description" key has the same name as the column-level keys but
			' lives in a different collection. Both can hold "Description" without the
			' duplicate-key exception that a second Add on the same collection would throw.
			Me.ExtendedProperties.Add("Description", "RADNIK2")
			' This value is "True" with a capital T, while every column-level flag in this method
			' is a lowercase "true". A reader comparing strings exactly has to match the case used
			' here, or parse the value as a Boolean instead.
			Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
		End Sub
		
    End Class
	
End Class
