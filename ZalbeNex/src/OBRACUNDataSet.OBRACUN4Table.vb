' Defines two typed tables nested in OBRACUNDataSet. The first, OBRACUN4DataTable, builds sixteen
' typed columns in InitClass and sets a three-column primary key. It makes sure every row it
' creates is an OBRACUN4Row, and it passes each row change and delete on to matching typed events.
' When a row is deleted, it edits that row's parent row, found through the OBRACUN1_OBRACUN4
' relation. The second, OBRACUN3DataTable, declares column fields and four row events.
Option Strict Off
Option Explicit On


Partial Public Class OBRACUNDataSet
    Inherits DataSet
    
    Partial Public Class OBRACUN4DataTable
        Inherits DataTable
        Implements IEnumerable
        
        ''' <summary>
        ''' Each public column field is Nothing until InitClass assigns it. The primary key and any
        ''' code that reads these fields need InitClass to have run first.
        ''' </summary>
        Public columnIDOBRACUN As DataColumn
        
        Public columnIDRADNIK As DataColumn
        
        Public columnIDPOREZ As DataColumn
        
        Public columnNAZIVPOREZ As DataColumn
        
        Public columnSTOPAPOREZA As DataColumn
        
        Public columnPOREZMJESECNO As DataColumn
        
        Public columnMOPOREZ As DataColumn
        
        Public columnPOPOREZ As DataColumn
        
        Public columnMZPOREZ As DataColumn
        
        Public columnPZPOREZ As DataColumn
        
        Public columnPRIMATELJPOREZ1 As DataColumn
        
        Public columnPRIMATELJPOREZ2 As DataColumn
        
        Public columnSIFRAOPISAPLACANJAPOREZ As DataColumn
        
        Public columnOPISPLACANJAPOREZ As DataColumn
        
        Public columnOBRACUNATIPOREZ As DataColumn
        
        Public columnOSNOVICAPOREZ As DataColumn
        
        ''' <summary>
        ''' Columns get their ordinals in the order they are added, so IDOBRACUN is index 0 and
        ''' OSNOVICAPOREZ is index 15. PrimaryKey is set only after all three key columns are in
        ''' Columns, because a key may only use columns of this table. Calling InitClass a second
        ''' time on the same table throws: Columns.Add rejects a duplicate column name, and
        ''' ExtendedProperties.Add rejects a duplicate key.
        ''' </summary>
        Public Sub InitClass()
            ' The CLR type given here decides what the DataTable stores. The Vallevan extended
            ' properties that follow are only strings for tooling, and the DataTable does not
            ' check them.
            Me.columnIDOBRACUN = New DataColumn("IDOBRACUN", GetType(System.String), "", System.Data.MappingType.Element)
            ' AllowDBNull false with a DBNull default means a row from NewOBRACUN4Row holds DBNull
            ' here. Adding that row to Rows before IDOBRACUN is set throws NoNullAllowedException.
            ' The same rule holds for IDRADNIK, IDPOREZ, OBRACUNATIPOREZ and OSNOVICAPOREZ.
            Me.columnIDOBRACUN.AllowDBNull = false
            Me.columnIDOBRACUN.Caption = "Šifra obraeuna"
            ' DataColumn enforces MaxLength for string columns. Assigning a 12-character value
            ' throws an ArgumentException, while an 11-character value is stored. An empty string
            ' is accepted because it is not DBNull.
            Me.columnIDOBRACUN.MaxLength = 11
            Me.columnIDOBRACUN.DefaultValue = System.Convert.DBNull
            Me.columnIDOBRACUN.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDOBRACUN.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDOBRACUN.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Description", "Šifra obraeuna")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Length", "11")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDOBRACUN.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDOBRACUN.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDOBRACUN.ExtendedProperties.Add("Vallevan.InternalName", "IDOBRACUN")
            Me.Columns.Add(Me.columnIDOBRACUN)
            ' The row indexer takes Object, so DataColumn converts each assigned value to Int32.
            ' The string "42" is stored as 42, while "abc" fails to convert and the assignment
            ' throws an ArgumentException.
            Me.columnIDRADNIK = New DataColumn("IDRADNIK", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDRADNIK.AllowDBNull = false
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
            Me.columnIDPOREZ = New DataColumn("IDPOREZ", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDPOREZ.AllowDBNull = false
            Me.columnIDPOREZ.Caption = "Šifra poreza"
            Me.columnIDPOREZ.DefaultValue = System.Convert.DBNull
            Me.columnIDPOREZ.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDPOREZ.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDPOREZ.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDPOREZ.ExtendedProperties.Add("Description", "Šifra poreza")
            Me.columnIDPOREZ.ExtendedProperties.Add("Length", "5")
            Me.columnIDPOREZ.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDPOREZ.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "IDPOREZ")
            Me.Columns.Add(Me.columnIDPOREZ)
            Me.columnNAZIVPOREZ = New DataColumn("NAZIVPOREZ", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVPOREZ.AllowDBNull = false
            Me.columnNAZIVPOREZ.Caption = "Naziv poreza"
            Me.columnNAZIVPOREZ.MaxLength = 50
            ' With an empty-string default, a new row passes the not-null check on this column
            ' without an assignment. Explicitly setting DBNull is still rejected. The same pattern
            ' applies to every string column below except IDOBRACUN.
            Me.columnNAZIVPOREZ.DefaultValue = ""
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("Description", "Naziv poreza")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("Length", "50")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVPOREZ")
            Me.Columns.Add(Me.columnNAZIVPOREZ)
            ' VallevanType says "int", but the column holds System.Decimal. The Decimals entry of
            ' 2 gives the real scale.
            Me.columnSTOPAPOREZA = New DataColumn("STOPAPOREZA", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnSTOPAPOREZA.AllowDBNull = false
            Me.columnSTOPAPOREZA.Caption = "Stopa poreza"
            ' The default is written as an Integer 0, but DataColumn converts a default to the
            ' column type. An unassigned STOPAPOREZA therefore reads back as Decimal 0, and this
            ' column never blocks adding a row.
            Me.columnSTOPAPOREZA.DefaultValue = 0
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("IsKey", "false")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("Description", "Stopa poreza")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("Length", "4")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("Decimals", "2")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("Vallevan.InternalName", "STOPAPOREZA")
            Me.Columns.Add(Me.columnSTOPAPOREZA)
            ' A Decimal column has no length or scale limit of its own. The Length "12" and
            ' Decimals "2" entries leave a value such as 1234.567 stored unrounded, and any
            ' rounding must happen before assignment. An unassigned value reads as 0, as in
            ' STOPAPOREZA.
            Me.columnPOREZMJESECNO = New DataColumn("POREZMJESECNO", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnPOREZMJESECNO.AllowDBNull = false
            Me.columnPOREZMJESECNO.Caption = "Maks. mjesečni iznos osnovice"
            Me.columnPOREZMJESECNO.DefaultValue = 0
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("IsKey", "false")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("VallevanType", "int")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("Description", "Maks. mjesečni iznos osnovice")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("Length", "12")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("Decimals", "2")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("Vallevan.InternalName", "POREZMJESECNO")
            Me.Columns.Add(Me.columnPOREZMJESECNO)
            ' MOPOREZ and MZPOREZ allow 2 characters each, and POPOREZ and PZPOREZ allow 22 each.
            ' So the two paired fields share the same limits, and a longer value throws on
            ' assignment.
            Me.columnMOPOREZ = New DataColumn("MOPOREZ", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnMOPOREZ.AllowDBNull = false
            Me.columnMOPOREZ.Caption = "Model odobrenja poreza"
            Me.columnMOPOREZ.MaxLength = 2
            Me.columnMOPOREZ.DefaultValue = ""
            Me.columnMOPOREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnMOPOREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnMOPOREZ.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnMOPOREZ.ExtendedProperties.Add("Description", "Model odobrenja poreza")
            Me.columnMOPOREZ.ExtendedProperties.Add("Length", "2")
            Me.columnMOPOREZ.ExtendedProperties.Add("Decimals", "0")
            Me.columnMOPOREZ.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnMOPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMOPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMOPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "MOPOREZ")
            Me.Columns.Add(Me.columnMOPOREZ)
            Me.columnPOPOREZ = New DataColumn("POPOREZ", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnPOPOREZ.AllowDBNull = false
            Me.columnPOPOREZ.Caption = "Poziv na broj odobrenja poreza"
            Me.columnPOPOREZ.MaxLength = 22
            Me.columnPOPOREZ.DefaultValue = ""
            Me.columnPOPOREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnPOPOREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPOPOREZ.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnPOPOREZ.ExtendedProperties.Add("Description", "Poziv na broj odobrenja poreza")
            Me.columnPOPOREZ.ExtendedProperties.Add("Length", "22")
            Me.columnPOPOREZ.ExtendedProperties.Add("Decimals", "0")
            Me.columnPOPOREZ.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnPOPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPOPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPOPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "POPOREZ")
            Me.Columns.Add(Me.columnPOPOREZ)
            Me.columnMZPOREZ = New DataColumn("MZPOREZ", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnMZPOREZ.AllowDBNull = false
            Me.columnMZPOREZ.Caption = "Model zaduženja poreza"
            Me.columnMZPOREZ.MaxLength = 2
            Me.columnMZPOREZ.DefaultValue = ""
            Me.columnMZPOREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnMZPOREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnMZPOREZ.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnMZPOREZ.ExtendedProperties.Add("Description", "Model zaduženja poreza")
            Me.columnMZPOREZ.ExtendedProperties.Add("Length", "2")
            Me.columnMZPOREZ.ExtendedProperties.Add("Decimals", "0")
            Me.columnMZPOREZ.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnMZPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMZPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMZPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "MZPOREZ")
            Me.Columns.Add(Me.columnMZPOREZ)
            Me.columnPZPOREZ = New DataColumn("PZPOREZ", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnPZPOREZ.AllowDBNull = false
            Me.columnPZPOREZ.Caption = "Poziv na broj zaduženja poreza"
            Me.columnPZPOREZ.MaxLength = 22
            Me.columnPZPOREZ.DefaultValue = ""
            Me.columnPZPOREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnPZPOREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPZPOREZ.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnPZPOREZ.ExtendedProperties.Add("Description", "Poziv na broj zaduženja poreza")
            Me.columnPZPOREZ.ExtendedProperties.Add("Length", "22")
            Me.columnPZPOREZ.ExtendedProperties.Add("Decimals", "0")
            Me.columnPZPOREZ.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnPZPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPZPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPZPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "PZPOREZ")
            Me.Columns.Add(Me.columnPZPOREZ)
            ' Both PRIMATELJPOREZ columns are capped at 20 characters each. A 35-character value
            ' can only be stored by splitting it across the two, for example 20 + 15, since
            ' neither column accepts more.
            Me.columnPRIMATELJPOREZ1 = New DataColumn("PRIMATELJPOREZ1", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnPRIMATELJPOREZ1.AllowDBNull = false
            Me.columnPRIMATELJPOREZ1.Caption = "Primatelj poreza (1)"
            Me.columnPRIMATELJPOREZ1.MaxLength = 20
            Me.columnPRIMATELJPOREZ1.DefaultValue = ""
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("IsKey", "false")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("Description", "Primatelj poreza (1)")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("Length", "20")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("Decimals", "0")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("Vallevan.InternalName", "PRIMATELJPOREZ1")
            Me.Columns.Add(Me.columnPRIMATELJPOREZ1)
            Me.columnPRIMATELJPOREZ2 = New DataColumn("PRIMATELJPOREZ2", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnPRIMATELJPOREZ2.AllowDBNull = false
            Me.columnPRIMATELJPOREZ2.Caption = "Primatelj poreza (2)"
            Me.columnPRIMATELJPOREZ2.MaxLength = 20
            Me.columnPRIMATELJPOREZ2.DefaultValue = ""
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("IsKey", "false")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("Description", "Primatelj poreza (2)")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("Length", "20")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("Decimals", "0")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("Vallevan.InternalName", "PRIMATELJPOREZ2")
            Me.Columns.Add(Me.columnPRIMATELJPOREZ2)
            Me.columnSIFRAOPISAPLACANJAPOREZ = New DataColumn("SIFRAOPISAPLACANJAPOREZ", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnSIFRAOPISAPLACANJAPOREZ.AllowDBNull = false
            Me.columnSIFRAOPISAPLACANJAPOREZ.Caption = "Šifra opisa plaćanja poreza"
            Me.columnSIFRAOPISAPLACANJAPOREZ.MaxLength = 2
            Me.columnSIFRAOPISAPLACANJAPOREZ.DefaultValue = ""
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("Description", "Šifra opisa plaćanja poreza")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("Length", "2")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("Decimals", "0")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "SIFRAOPISAPLACANJAPOREZ")
            Me.Columns.Add(Me.columnSIFRAOPISAPLACANJAPOREZ)
            Me.columnOPISPLACANJAPOREZ = New DataColumn("OPISPLACANJAPOREZ", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnOPISPLACANJAPOREZ.AllowDBNull = false
            Me.columnOPISPLACANJAPOREZ.Caption = "Opis plaćanja poreza"
            Me.columnOPISPLACANJAPOREZ.MaxLength = 36
            Me.columnOPISPLACANJAPOREZ.DefaultValue = ""
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("Description", "Opis plaćanja poreza")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("Length", "36")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("Decimals", "0")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "OPISPLACANJAPOREZ")
            Me.Columns.Add(Me.columnOPISPLACANJAPOREZ)
            ' Unlike STOPAPOREZA and POREZMJESECNO, which default to 0, this column and
            ' OSNOVICAPOREZ default to DBNull and reject it. So both amounts must be set on a new
            ' row before Rows.Add, or the add throws NoNullAllowedException.
            Me.columnOBRACUNATIPOREZ = New DataColumn("OBRACUNATIPOREZ", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnOBRACUNATIPOREZ.AllowDBNull = false
            Me.columnOBRACUNATIPOREZ.Caption = "OBRACUNATIPOREZ"
            Me.columnOBRACUNATIPOREZ.DefaultValue = System.Convert.DBNull
            Me.columnOBRACUNATIPOREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnOBRACUNATIPOREZ.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOBRACUNATIPOREZ.ExtendedProperties.Add("VallevanType", "int")
            Me.columnOBRACUNATIPOREZ.ExtendedProperties.Add("Description", "OBRACUNATIPOREZ")
            Me.columnOBRACUNATIPOREZ.ExtendedProperties.Add("Length", "12")
            Me.columnOBRACUNATIPOREZ.ExtendedProperties.Add("Decimals", "2")
            Me.columnOBRACUNATIPOREZ.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnOBRACUNATIPOREZ.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            Me.columnOBRACUNATIPOREZ.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOBRACUNATIPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOBRACUNATIPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOBRACUNATIPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "OBRACUNATIPOREZ")
            Me.Columns.Add(Me.columnOBRACUNATIPOREZ)
            Me.columnOSNOVICAPOREZ = New DataColumn("OSNOVICAPOREZ", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnOSNOVICAPOREZ.AllowDBNull = false
            Me.columnOSNOVICAPOREZ.Caption = "OSNOVICAPOREZ"
            Me.columnOSNOVICAPOREZ.DefaultValue = System.Convert.DBNull
            Me.columnOSNOVICAPOREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnOSNOVICAPOREZ.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOSNOVICAPOREZ.ExtendedProperties.Add("VallevanType", "int")
            Me.columnOSNOVICAPOREZ.ExtendedProperties.Add("Description", "OSNOVICAPOREZ")
            Me.columnOSNOVICAPOREZ.ExtendedProperties.Add("Length", "12")
            Me.columnOSNOVICAPOREZ.ExtendedProperties.Add("Decimals", "2")
            Me.columnOSNOVICAPOREZ.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnOSNOVICAPOREZ.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            Me.columnOSNOVICAPOREZ.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOSNOVICAPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOSNOVICAPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOSNOVICAPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "OSNOVICAPOREZ")
            Me.Columns.Add(Me.columnOSNOVICAPOREZ)
            ' Setting the key adds a unique constraint over the triple (IDOBRACUN, IDRADNIK,
            ' IDPOREZ). Adding a second row with the same three values, for example "A", 1, 5
            ' twice, throws ConstraintException, while "A", 1, 6 is allowed. Rows.Find on this
            ' table takes the three values in this order.
            Me.PrimaryKey = New DataColumn() {Me.columnIDOBRACUN, Me.columnIDRADNIK, Me.columnIDPOREZ}
            ' These table-level entries are plain strings that DataTable itself ignores. ParentLvl
            ' names OBRACUN1, the same table that prefixes the relation name OnRowDeleted looks
            ' up.
            Me.ExtendedProperties.Add("ParentLvl", "OBRACUN1")
            Me.ExtendedProperties.Add("LevelName", "OBRACUNLevel4")
            Me.ExtendedProperties.Add("Description", "OBRACUN4")
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub
        
        ''' <summary>
        ''' NewRow builds the row through NewRowFromBuilder, so the CType to OBRACUN4Row always
        ''' succeeds. The returned row is detached, holds the column defaults from InitClass, and
        ''' becomes part of the table only when passed to Rows.Add.
        ''' </summary>
        Public Function NewOBRACUN4Row() As OBRACUN4Row
            Dim rowOBRACUN4Row As OBRACUN4Row = CType(Me.NewRow,OBRACUN4Row)
            Return rowOBRACUN4Row
        End Function
        
        ''' <summary>
        ''' DataTable calls this each time it creates a row, including rows made while loading data.
        ''' This is why every row in the table is an OBRACUN4Row, and why the casts in the event
        ''' overrides below cannot fail for rows of this table.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New OBRACUN4Row(builder)
        End Function
        
        ''' <summary>
        ''' DataTable uses this type when it creates typed row arrays, for example from Select. So
        ''' those arrays can be cast to OBRACUN4Row().
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(OBRACUN4Row)
        End Function
        
        ''' <summary>
        ''' The base method runs first, so handlers of the untyped RowChanged event see the change
        ''' before handlers of the typed OBRACUN4RowChanged event. Both receive the same row and
        ''' action.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent OBRACUN4RowChanged(Me, New OBRACUN4RowChangeEvent(CType(e.Row,OBRACUN4Row), e.Action))
        End Sub
        
        ''' <summary>
        ''' The base RowChanging handlers run before the typed ones. An exception thrown by either
        ''' propagates to the code that is making the change and stops that change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent OBRACUN4RowChanging(Me, New OBRACUN4RowChangeEvent(CType(e.Row,OBRACUN4Row), e.Action))
        End Sub
        
        ''' <summary>
        ''' At this point the row is in the Deleted state, so it still has its Original values but
        ''' no Current version.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' The Original version is required because a deleted row has no Current values to
            ' follow the relation by. The lookup throws if the DataSet has no relation named
            ' OBRACUN1_OBRACUN4. It returns Nothing when the child row has no matching parent.
            Dim p As DataRow = e.Row.GetParentRow("OBRACUN1_OBRACUN4", DataRowVersion.Original)
            ' Only an existing parent in the Unchanged state is touched. A parent that is already
            ' Added, Modified or Deleted, or a missing parent, is left alone.
            If ((Not (p) Is Nothing)  _
                        AndAlso (p.RowState = DataRowState.Unchanged)) Then
                ' Writing the first column back to itself goes through the DataRow indexer. For an
                ' Unchanged row this is an edit, so the parent becomes Modified and its
                ' column-change events fire, although its stored value stays the same. As a
                ' result, deleting any child leaves its parent among the changed rows.
                p.Item(0) = p.Item(0)
            End If
            ' The typed event is raised last, after the parent has been edited. So its handlers
            ' already see the parent in its new state.
            RaiseEvent OBRACUN4RowDeleted(Me, New OBRACUN4RowChangeEvent(CType(e.Row,OBRACUN4Row), e.Action))
        End Sub
        
        ''' <summary>
        ''' As with the other overrides, the base handlers run before the typed ones, with the row
        ''' not yet deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent OBRACUN4RowDeleting(Me, New OBRACUN4RowChangeEvent(CType(e.Row,OBRACUN4Row), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection instead of leaving it marked Deleted.
        ''' Afterward the row is Detached, and no pending delete remains in the table for it.
        ''' Passing a row that is not in this table throws.
        ''' </summary>
        Public Sub RemoveOBRACUN4Row(ByVal row As OBRACUN4Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <System.Serializable()>  _
    Partial Public Class OBRACUN3DataTable
        Inherits DataTable
        Implements IEnumerable
        
        ''' <summary>
        ''' These column fields mirror the OBRACUN4 pattern, and each stays Nothing until assigned.
        ''' Any code that reads them, such as a key definition, must run after they are set.
        ''' </summary>
        Public columnIDOBRACUN As DataColumn
        
        Public columnIDRADNIK As DataColumn
        
        Public columnIDDOPRINOS As DataColumn
        
        Public columnVBDIDOPRINOS As DataColumn
        
        Public columnZRNDOPRINOS As DataColumn
        
        Public columnNAZIVDOPRINOS As DataColumn
        
        Public columnIDVRSTADOPRINOS As DataColumn
        
        Public columnNAZIVVRSTADOPRINOS As DataColumn
        
        Public columnSTOPA As DataColumn
        
        Public columnMODOPRINOS As DataColumn
        
        Public columnPODOPRINOS As DataColumn
        
        Public columnMZDOPRINOS As DataColumn
        
        Public columnPZDOPRINOS As DataColumn
        
        Public columnPRIMATELJDOPRINOS1 As DataColumn
        
        Public columnPRIMATELJDOPRINOS2 As DataColumn
        
        Public columnSIFRAOPISAPLACANJADOPRINOS As DataColumn
        
        Public columnOPISPLACANJADOPRINOS As DataColumn
        
        Public columnOBRACUNATIDOPRINOS As DataColumn
        
        Public columnOSNOVICADOPRINOS As DataColumn
        
        Public columnMINDOPRINOS As DataColumn
        
        Public columnMAXDOPRINOS As DataColumn
        
        ''' <summary>
        ''' The four events take the typed handler delegate, so subscribers receive the row already
        ''' cast, as with the OBRACUN4 events above.
        ''' </summary>
        Public Event OBRACUN3RowChanged As OBRACUN3RowChangeEventHandler
        
        Public Event OBRACUN3RowChanging As OBRACUN3RowChangeEventHandler
        
        Public Event OBRACUN3RowDeleted As OBRACUN3RowChangeEventHandler
        
        Public Event OBRACUN3RowDeleting As OBRACUN3RowChangeEventHandler
        
    End Class
    
End Class
