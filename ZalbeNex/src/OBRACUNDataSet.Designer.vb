Partial Public Class OBRACUNDataSet
    Inherits System.Data.DataSet
	
	Partial Public Class OBRACUN5DataTable
		Inherits System.Data.DataTable
		Implements System.Collections.IEnumerable
		
		Public Sub InitClass()
			Me.columnIDOBRACUN = New System.Data.DataColumn("IDOBRACUN", GetType(System.String), "", System.Data.MappingType.Element)
			Me.columnIDOBRACUN.AllowDBNull = false
			Me.columnIDOBRACUN.Caption = "Šifra obraeuna"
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
			Me.columnIDRADNIK = New System.Data.DataColumn("IDRADNIK", GetType(System.Int32), "", System.Data.MappingType.Element)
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
			Me.columnIDOBUSTAVA = New System.Data.DataColumn("IDOBUSTAVA", GetType(System.Int32), "", System.Data.MappingType.Element)
			Me.columnIDOBUSTAVA.AllowDBNull = false
			Me.columnIDOBUSTAVA.Caption = "Šifra obustave"
			Me.columnIDOBUSTAVA.DefaultValue = System.Convert.DBNull
			Me.columnIDOBUSTAVA.ExtendedProperties.Add("IsKey", "true")
			Me.columnIDOBUSTAVA.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnIDOBUSTAVA.ExtendedProperties.Add("VallevanType", "int")
			Me.columnIDOBUSTAVA.ExtendedProperties.Add("Description", "Šifra obustave")
			Me.columnIDOBUSTAVA.ExtendedProperties.Add("Length", "8")
			Me.columnIDOBUSTAVA.ExtendedProperties.Add("Decimals", "0")
			Me.columnIDOBUSTAVA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnIDOBUSTAVA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnIDOBUSTAVA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnIDOBUSTAVA.ExtendedProperties.Add("Vallevan.InternalName", "IDOBUSTAVA")
			Me.Columns.Add(Me.columnIDOBUSTAVA)
			Me.columnDATUMUGOVORA = New System.Data.DataColumn("DATUMUGOVORA", GetType(System.DateTime), "", System.Data.MappingType.Element)
			Me.columnDATUMUGOVORA.AllowDBNull = false
			Me.columnDATUMUGOVORA.Caption = "DATUMUGOVORA"
			Me.columnDATUMUGOVORA.DefaultValue = System.Convert.DBNull
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("IsKey", "true")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("VallevanType", "date")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("Description", "DATUMUGOVORA")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("Length", "8")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("Decimals", "0")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnDATUMUGOVORA.ExtendedProperties.Add("Vallevan.InternalName", "DATUMUGOVORA")
			Me.Columns.Add(Me.columnDATUMUGOVORA)
			Me.columnOBRACUNATAOBUSTAVA = New System.Data.DataColumn("OBRACUNATAOBUSTAVA", GetType(System.Decimal), "", System.Data.MappingType.Element)
			Me.columnOBRACUNATAOBUSTAVA.AllowDBNull = false
			Me.columnOBRACUNATAOBUSTAVA.Caption = "OBRACUNATAOBUSTAVA"
			Me.columnOBRACUNATAOBUSTAVA.DefaultValue = System.Convert.DBNull
			Me.columnOBRACUNATAOBUSTAVA.ExtendedProperties.Add("IsKey", "false")
			Me.columnOBRACUNATAOBUSTAVA.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnOBRACUNATAOBUSTAVA.ExtendedProperties.Add("VallevanType", "int")
			Me.columnOBRACUNATAOBUSTAVA.ExtendedProperties.Add("Description", "OBRACUNATAOBUSTAVA")
			Me.columnOBRACUNATAOBUSTAVA.ExtendedProperties.Add("Length", "12")
			Me.columnOBRACUNATAOBUSTAVA.ExtendedProperties.Add("Decimals", "2")
			Me.columnOBRACUNATAOBUSTAVA.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnOBRACUNATAOBUSTAVA.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
			Me.columnOBRACUNATAOBUSTAVA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnOBRACUNATAOBUSTAVA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnOBRACUNATAOBUSTAVA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnOBRACUNATAOBUSTAVA.ExtendedProperties.Add("Vallevan.InternalName", "OBRACUNATAOBUSTAVA")
			Me.Columns.Add(Me.columnOBRACUNATAOBUSTAVA)
			Me.columnNAZIVOBUSTAVA = New System.Data.DataColumn("NAZIVOBUSTAVA", GetType(System.String), "", System.Data.MappingType.Element)
			Me.columnNAZIVOBUSTAVA.AllowDBNull = false
			Me.columnNAZIVOBUSTAVA.Caption = "Naziv obustave"
			Me.columnNAZIVOBUSTAVA.MaxLength = 100
			Me.columnNAZIVOBUSTAVA.DefaultValue = ""
			Me.columnNAZIVOBUSTAVA.ExtendedProperties.Add("IsKey", "false")
			Me.columnNAZIVOBUSTAVA.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnNAZIVOBUSTAVA.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnNAZIVOBUSTAVA.ExtendedProperties.Add("Description", "Naziv obustave")
			Me.columnNAZIVOBUSTAVA.ExtendedProperties.Add("Length", "100")
			Me.columnNAZIVOBUSTAVA.ExtendedProperties.Add("Decimals", "0")
			Me.columnNAZIVOBUSTAVA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnNAZIVOBUSTAVA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnNAZIVOBUSTAVA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnNAZIVOBUSTAVA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVOBUSTAVA")
			Me.Columns.Add(Me.columnNAZIVOBUSTAVA)
			Me.columnVBDIOBUSTAVA = New System.Data.DataColumn("VBDIOBUSTAVA", GetType(System.String), "", System.Data.MappingType.Element)
			Me.columnVBDIOBUSTAVA.AllowDBNull = false
			Me.columnVBDIOBUSTAVA.Caption = "VBDI žiro računa obustave"
			Me.columnVBDIOBUSTAVA.MaxLength = 7
			Me.columnVBDIOBUSTAVA.DefaultValue = ""
			Me.columnVBDIOBUSTAVA.ExtendedProperties.Add("IsKey", "false")
			Me.columnVBDIOBUSTAVA.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnVBDIOBUSTAVA.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnVBDIOBUSTAVA.ExtendedProperties.Add("Description", "VBDI žiro računa obustave")
			Me.columnVBDIOBUSTAVA.ExtendedProperties.Add("Length", "7")
			Me.columnVBDIOBUSTAVA.ExtendedProperties.Add("Decimals", "0")
			Me.columnVBDIOBUSTAVA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnVBDIOBUSTAVA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnVBDIOBUSTAVA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnVBDIOBUSTAVA.ExtendedProperties.Add("Vallevan.InternalName", "VBDIOBUSTAVA")
			Me.Columns.Add(Me.columnVBDIOBUSTAVA)
			Me.columnZRNOBUSTAVA = New System.Data.DataColumn("ZRNOBUSTAVA", GetType(System.String), "", System.Data.MappingType.Element)
			Me.columnZRNOBUSTAVA.AllowDBNull = false
			Me.columnZRNOBUSTAVA.Caption = "Broj žiro računa obustave"
			Me.columnZRNOBUSTAVA.MaxLength = 10
			Me.columnZRNOBUSTAVA.DefaultValue = ""
			Me.columnZRNOBUSTAVA.ExtendedProperties.Add("IsKey", "false")
			Me.columnZRNOBUSTAVA.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnZRNOBUSTAVA.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnZRNOBUSTAVA.ExtendedProperties.Add("Description", "Broj žiro računa obustave")
			Me.columnZRNOBUSTAVA.ExtendedProperties.Add("Length", "10")
			Me.columnZRNOBUSTAVA.ExtendedProperties.Add("Decimals", "0")
			Me.columnZRNOBUSTAVA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnZRNOBUSTAVA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnZRNOBUSTAVA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnZRNOBUSTAVA.ExtendedProperties.Add("Vallevan.InternalName", "ZRNOBUSTAVA")
			Me.Columns.Add(Me.columnZRNOBUSTAVA)
			Me.columnPRIMATELJOBUSTAVA1 = New System.Data.DataColumn("PRIMATELJOBUSTAVA1", GetType(System.String), "", System.Data.MappingType.Element)
			Me.columnPRIMATELJOBUSTAVA1.AllowDBNull = false
			Me.columnPRIMATELJOBUSTAVA1.Caption = "Primatelj (1)"
			Me.columnPRIMATELJOBUSTAVA1.MaxLength = 20
			Me.columnPRIMATELJOBUSTAVA1.DefaultValue = ""
			Me.columnPRIMATELJOBUSTAVA1.ExtendedProperties.Add("IsKey", "false")
			Me.columnPRIMATELJOBUSTAVA1.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnPRIMATELJOBUSTAVA1.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnPRIMATELJOBUSTAVA1.ExtendedProperties.Add("Description", "Primatelj (1)")
			Me.columnPRIMATELJOBUSTAVA1.ExtendedProperties.Add("Length", "20")
			Me.columnPRIMATELJOBUSTAVA1.ExtendedProperties.Add("Decimals", "0")
			Me.columnPRIMATELJOBUSTAVA1.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnPRIMATELJOBUSTAVA1.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnPRIMATELJOBUSTAVA1.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnPRIMATELJOBUSTAVA1.ExtendedProperties.Add("Vallevan.InternalName", "PRIMATELJOBUSTAVA1")
			Me.Columns.Add(Me.columnPRIMATELJOBUSTAVA1)
			Me.columnPRIMATELJOBUSTAVA2 = New System.Data.DataColumn("PRIMATELJOBUSTAVA2", GetType(System.String), "", System.Data.MappingType.Element)
			Me.columnPRIMATELJOBUSTAVA2.AllowDBNull = true
			Me.columnPRIMATELJOBUSTAVA2.Caption = "Primatelj (2)"
			Me.columnPRIMATELJOBUSTAVA2.MaxLength = 20
			Me.columnPRIMATELJOBUSTAVA2.DefaultValue = ""
			Me.columnPRIMATELJOBUSTAVA2.ExtendedProperties.Add("IsKey", "false")
			Me.columnPRIMATELJOBUSTAVA2.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnPRIMATELJOBUSTAVA2.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnPRIMATELJOBUSTAVA2.ExtendedProperties.Add("Description", "Primatelj (2)")
			Me.columnPRIMATELJOBUSTAVA2.ExtendedProperties.Add("Length", "20")
			Me.columnPRIMATELJOBUSTAVA2.ExtendedProperties.Add("Decimals", "0")
			Me.columnPRIMATELJOBUSTAVA2.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnPRIMATELJOBUSTAVA2.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnPRIMATELJOBUSTAVA2.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnPRIMATELJOBUSTAVA2.ExtendedProperties.Add("Vallevan.InternalName", "PRIMATELJOBUSTAVA2")
			Me.Columns.Add(Me.columnPRIMATELJOBUSTAVA2)
			Me.columnPRIMATELJOBUSTAVA3 = New System.Data.DataColumn("PRIMATELJOBUSTAVA3", GetType(System.String), "", System.Data.MappingType.Element)
			Me.columnPRIMATELJOBUSTAVA3.AllowDBNull = true
			Me.columnPRIMATELJOBUSTAVA3.Caption = "Primatelj (3)"
			Me.columnPRIMATELJOBUSTAVA3.MaxLength = 20
			Me.columnPRIMATELJOBUSTAVA3.DefaultValue = ""
			Me.columnPRIMATELJOBUSTAVA3.ExtendedProperties.Add("IsKey", "false")
			Me.columnPRIMATELJOBUSTAVA3.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnPRIMATELJOBUSTAVA3.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnPRIMATELJOBUSTAVA3.ExtendedProperties.Add("Description", "Primatelj (3)")
			Me.columnPRIMATELJOBUSTAVA3.ExtendedProperties.Add("Length", "20")
			Me.columnPRIMATELJOBUSTAVA3.ExtendedProperties.Add("Decimals", "0")
			Me.columnPRIMATELJOBUSTAVA3.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnPRIMATELJOBUSTAVA3.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnPRIMATELJOBUSTAVA3.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnPRIMATELJOBUSTAVA3.ExtendedProperties.Add("Vallevan.InternalName", "PRIMATELJOBUSTAVA3")
			Me.Columns.Add(Me.columnPRIMATELJOBUSTAVA3)
			Me.columnIDVALUTA = New System.Data.DataColumn("IDVALUTA", GetType(System.Int32), "", System.Data.MappingType.Element)
			Me.columnIDVALUTA.AllowDBNull = true
			Me.columnIDVALUTA.Caption = "Šifra valute"
			Me.columnIDVALUTA.DefaultValue = System.Convert.DBNull
			Me.columnIDVALUTA.ExtendedProperties.Add("IsKey", "false")
			Me.columnIDVALUTA.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnIDVALUTA.ExtendedProperties.Add("VallevanType", "int")
			Me.columnIDVALUTA.ExtendedProperties.Add("Description", "Šifra valute")
			Me.columnIDVALUTA.ExtendedProperties.Add("Length", "5")
			Me.columnIDVALUTA.ExtendedProperties.Add("Decimals", "0")
			Me.columnIDVALUTA.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnIDVALUTA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnIDVALUTA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnIDVALUTA.ExtendedProperties.Add("Vallevan.InternalName", "IDVALUTA")
			Me.Columns.Add(Me.columnIDVALUTA)
			Me.columnNAZIVVALUTA = New System.Data.DataColumn("NAZIVVALUTA", GetType(System.String), "", System.Data.MappingType.Element)
			Me.columnNAZIVVALUTA.AllowDBNull = false
			Me.columnNAZIVVALUTA.Caption = "Naziv valute"
			Me.columnNAZIVVALUTA.MaxLength = 50
			Me.columnNAZIVVALUTA.DefaultValue = ""
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("IsKey", "false")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("Description", "Naziv valute")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("Length", "50")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("Decimals", "0")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnNAZIVVALUTA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVVALUTA")
			Me.Columns.Add(Me.columnNAZIVVALUTA)
			Me.columnTECAJ = New System.Data.DataColumn("TECAJ", GetType(System.Decimal), "", System.Data.MappingType.Element)
			Me.columnTECAJ.AllowDBNull = false
			Me.columnTECAJ.Caption = "Tečaj"
			Me.columnTECAJ.DefaultValue = CType(0,Object)
			Me.columnTECAJ.ExtendedProperties.Add("IsKey", "false")
			Me.columnTECAJ.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnTECAJ.ExtendedProperties.Add("VallevanType", "int")
			Me.columnTECAJ.ExtendedProperties.Add("Description", "Tečaj")
			Me.columnTECAJ.ExtendedProperties.Add("Length", "12")
			Me.columnTECAJ.ExtendedProperties.Add("Decimals", "8")
			Me.columnTECAJ.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnTECAJ.ExtendedProperties.Add("DomainType", "PUNODECIMALA")
			Me.columnTECAJ.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnTECAJ.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnTECAJ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnTECAJ.ExtendedProperties.Add("Vallevan.InternalName", "TECAJ")
			Me.Columns.Add(Me.columnTECAJ)
			Me.columnVRSTAOBUSTAVE = New System.Data.DataColumn("VRSTAOBUSTAVE", GetType(System.Int16), "", System.Data.MappingType.Element)
			Me.columnVRSTAOBUSTAVE.AllowDBNull = false
			Me.columnVRSTAOBUSTAVE.Caption = "Vrsta obustave"
			Me.columnVRSTAOBUSTAVE.DefaultValue = CType(0,Object)
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("IsKey", "false")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("VallevanType", "int")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("Description", "Vrsta obustave")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("Length", "2")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("Decimals", "0")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnVRSTAOBUSTAVE.ExtendedProperties.Add("Vallevan.InternalName", "VRSTAOBUSTAVE")
			Me.Columns.Add(Me.columnVRSTAOBUSTAVE)
			Me.columnPOSTOTAKOBUSTAVE = New System.Data.DataColumn("POSTOTAKOBUSTAVE", GetType(System.Decimal), "", System.Data.MappingType.Element)
			Me.columnPOSTOTAKOBUSTAVE.AllowDBNull = false
			Me.columnPOSTOTAKOBUSTAVE.Caption = "Postotna - Postotak obustave"
			Me.columnPOSTOTAKOBUSTAVE.DefaultValue = System.Convert.DBNull
			Me.columnPOSTOTAKOBUSTAVE.ExtendedProperties.Add("IsKey", "false")
			Me.columnPOSTOTAKOBUSTAVE.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnPOSTOTAKOBUSTAVE.ExtendedProperties.Add("VallevanType", "int")
			Me.columnPOSTOTAKOBUSTAVE.ExtendedProperties.Add("Description", "Postotna - Postotak obustave")
			Me.columnPOSTOTAKOBUSTAVE.ExtendedProperties.Add("Length", "5")
			Me.columnPOSTOTAKOBUSTAVE.ExtendedProperties.Add("Decimals", "2")
			Me.columnPOSTOTAKOBUSTAVE.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnPOSTOTAKOBUSTAVE.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
			Me.columnPOSTOTAKOBUSTAVE.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnPOSTOTAKOBUSTAVE.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnPOSTOTAKOBUSTAVE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnPOSTOTAKOBUSTAVE.ExtendedProperties.Add("Vallevan.InternalName", "POSTOTAKOBUSTAVE")
			Me.Columns.Add(Me.columnPOSTOTAKOBUSTAVE)
			Me.columnIZNOSOBUSTAVE = New System.Data.DataColumn("IZNOSOBUSTAVE", GetType(System.Decimal), "", System.Data.MappingType.Element)
			Me.columnIZNOSOBUSTAVE.AllowDBNull = false
			Me.columnIZNOSOBUSTAVE.Caption = "Fiksna - Iznos"
			Me.columnIZNOSOBUSTAVE.DefaultValue = System.Convert.DBNull
			Me.columnIZNOSOBUSTAVE.ExtendedProperties.Add("IsKey", "false")
			Me.columnIZNOSOBUSTAVE.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnIZNOSOBUSTAVE.ExtendedProperties.Add("VallevanType", "int")
			Me.columnIZNOSOBUSTAVE.ExtendedProperties.Add("Description", "Fiksna - Iznos")
			Me.columnIZNOSOBUSTAVE.ExtendedProperties.Add("Length", "12")
			Me.columnIZNOSOBUSTAVE.ExtendedProperties.Add("Decimals", "2")
			Me.columnIZNOSOBUSTAVE.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnIZNOSOBUSTAVE.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
			Me.columnIZNOSOBUSTAVE.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnIZNOSOBUSTAVE.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnIZNOSOBUSTAVE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnIZNOSOBUSTAVE.ExtendedProperties.Add("Vallevan.InternalName", "IZNOSOBUSTAVE")
			Me.Columns.Add(Me.columnIZNOSOBUSTAVE)
			Me.columnBROJRATAOBUSTAVE = New System.Data.DataColumn("BROJRATAOBUSTAVE", GetType(System.Decimal), "", System.Data.MappingType.Element)
			Me.columnBROJRATAOBUSTAVE.AllowDBNull = false
			Me.columnBROJRATAOBUSTAVE.Caption = "Kreditna - Broj rata"
			Me.columnBROJRATAOBUSTAVE.DefaultValue = System.Convert.DBNull
			Me.columnBROJRATAOBUSTAVE.ExtendedProperties.Add("IsKey", "false")
			Me.columnBROJRATAOBUSTAVE.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnBROJRATAOBUSTAVE.ExtendedProperties.Add("VallevanType", "int")
			Me.columnBROJRATAOBUSTAVE.ExtendedProperties.Add("Description", "Kreditna - Broj rata")
			Me.columnBROJRATAOBUSTAVE.ExtendedProperties.Add("Length", "5")
			Me.columnBROJRATAOBUSTAVE.ExtendedProperties.Add("Decimals", "2")
			Me.columnBROJRATAOBUSTAVE.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnBROJRATAOBUSTAVE.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
			Me.columnBROJRATAOBUSTAVE.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnBROJRATAOBUSTAVE.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnBROJRATAOBUSTAVE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnBROJRATAOBUSTAVE.ExtendedProperties.Add("Vallevan.InternalName", "BROJRATAOBUSTAVE")
			Me.Columns.Add(Me.columnBROJRATAOBUSTAVE)
			Me.columnIZNOSUVALUTI = New System.Data.DataColumn("IZNOSUVALUTI", GetType(System.Decimal), "", System.Data.MappingType.Element)
			Me.columnIZNOSUVALUTI.AllowDBNull = false
			Me.columnIZNOSUVALUTI.Caption = "Kreditna - Iznos rate"
			Me.columnIZNOSUVALUTI.DefaultValue = System.Convert.DBNull
			Me.columnIZNOSUVALUTI.ExtendedProperties.Add("IsKey", "false")
			Me.columnIZNOSUVALUTI.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnIZNOSUVALUTI.ExtendedProperties.Add("VallevanType", "int")
			Me.columnIZNOSUVALUTI.ExtendedProperties.Add("Description", "Kreditna - Iznos rate")
			Me.columnIZNOSUVALUTI.ExtendedProperties.Add("Length", "12")
			Me.columnIZNOSUVALUTI.ExtendedProperties.Add("Decimals", "2")
			Me.columnIZNOSUVALUTI.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnIZNOSUVALUTI.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
			Me.columnIZNOSUVALUTI.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnIZNOSUVALUTI.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnIZNOSUVALUTI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnIZNOSUVALUTI.ExtendedProperties.Add("Vallevan.InternalName", "IZNOSUVALUTI")
			Me.Columns.Add(Me.columnIZNOSUVALUTI)
			Me.columnVECOTPLACENOBROJRATA = New System.Data.DataColumn("VECOTPLACENOBROJRATA", GetType(System.Decimal), "", System.Data.MappingType.Element)
			Me.columnVECOTPLACENOBROJRATA.AllowDBNull = false
			Me.columnVECOTPLACENOBROJRATA.Caption = "VECOTPLACENOBROJRATA"
			Me.columnVECOTPLACENOBROJRATA.DefaultValue = System.Convert.DBNull
			Me.columnVECOTPLACENOBROJRATA.ExtendedProperties.Add("IsKey", "false")
			Me.columnVECOTPLACENOBROJRATA.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnVECOTPLACENOBROJRATA.ExtendedProperties.Add("VallevanType", "int")
			Me.columnVECOTPLACENOBROJRATA.ExtendedProperties.Add("Description", "VECOTPLACENOBROJRATA")
			Me.columnVECOTPLACENOBROJRATA.ExtendedProperties.Add("Length", "5")
			Me.columnVECOTPLACENOBROJRATA.ExtendedProperties.Add("Decimals", "2")
			Me.columnVECOTPLACENOBROJRATA.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnVECOTPLACENOBROJRATA.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
			Me.columnVECOTPLACENOBROJRATA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnVECOTPLACENOBROJRATA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnVECOTPLACENOBROJRATA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnVECOTPLACENOBROJRATA.ExtendedProperties.Add("Vallevan.InternalName", "VECOTPLACENOBROJRATA")
			Me.Columns.Add(Me.columnVECOTPLACENOBROJRATA)
			Me.columnVECOTPLACENOUKUPNIIZNOS = New System.Data.DataColumn("VECOTPLACENOUKUPNIIZNOS", GetType(System.Decimal), "", System.Data.MappingType.Element)
			Me.columnVECOTPLACENOUKUPNIIZNOS.AllowDBNull = false
			Me.columnVECOTPLACENOUKUPNIIZNOS.Caption = "VECOTPLACENOUKUPNIIZNOS"
			Me.columnVECOTPLACENOUKUPNIIZNOS.DefaultValue = System.Convert.DBNull
			Me.columnVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("IsKey", "false")
			Me.columnVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("VallevanType", "int")
			Me.columnVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("Description", "VECOTPLACENOUKUPNIIZNOS")
			Me.columnVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("Length", "12")
			Me.columnVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("Decimals", "2")
			Me.columnVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
			Me.columnVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnVECOTPLACENOUKUPNIIZNOS.ExtendedProperties.Add("Vallevan.InternalName", "VECOTPLACENOUKUPNIIZNOS")
			Me.Columns.Add(Me.columnVECOTPLACENOUKUPNIIZNOS)
			Me.columnUKUPNIZNOSKREDITA = New System.Data.DataColumn("UKUPNIZNOSKREDITA", GetType(System.Decimal), "", System.Data.MappingType.Element)
			Me.columnUKUPNIZNOSKREDITA.AllowDBNull = false
			Me.columnUKUPNIZNOSKREDITA.Caption = "UKUPNIZNOSKREDITA"
			Me.columnUKUPNIZNOSKREDITA.DefaultValue = System.Convert.DBNull
			Me.columnUKUPNIZNOSKREDITA.ExtendedProperties.Add("IsKey", "false")
			Me.columnUKUPNIZNOSKREDITA.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnUKUPNIZNOSKREDITA.ExtendedProperties.Add("VallevanType", "int")
			Me.columnUKUPNIZNOSKREDITA.ExtendedProperties.Add("Description", "UKUPNIZNOSKREDITA")
			Me.columnUKUPNIZNOSKREDITA.ExtendedProperties.Add("Length", "12")
			Me.columnUKUPNIZNOSKREDITA.ExtendedProperties.Add("Decimals", "2")
			Me.columnUKUPNIZNOSKREDITA.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnUKUPNIZNOSKREDITA.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
			Me.columnUKUPNIZNOSKREDITA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnUKUPNIZNOSKREDITA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnUKUPNIZNOSKREDITA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnUKUPNIZNOSKREDITA.ExtendedProperties.Add("Vallevan.InternalName", "UKUPNIZNOSKREDITA")
			Me.Columns.Add(Me.columnUKUPNIZNOSKREDITA)
			Me.columnDOSADAOBUSTAVLJENO = New System.Data.DataColumn("DOSADAOBUSTAVLJENO", GetType(System.Decimal), "", System.Data.MappingType.Element)
			Me.columnDOSADAOBUSTAVLJENO.AllowDBNull = true
			Me.columnDOSADAOBUSTAVLJENO.Caption = "test"
			Me.columnDOSADAOBUSTAVLJENO.DefaultValue = System.Convert.DBNull
			Me.columnDOSADAOBUSTAVLJENO.ExtendedProperties.Add("IsKey", "false")
			Me.columnDOSADAOBUSTAVLJENO.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnDOSADAOBUSTAVLJENO.ExtendedProperties.Add("VallevanType", "int")
			Me.columnDOSADAOBUSTAVLJENO.ExtendedProperties.Add("Description", "test")
			Me.columnDOSADAOBUSTAVLJENO.ExtendedProperties.Add("Length", "12")
			Me.columnDOSADAOBUSTAVLJENO.ExtendedProperties.Add("Decimals", "2")
			Me.columnDOSADAOBUSTAVLJENO.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnDOSADAOBUSTAVLJENO.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
			Me.columnDOSADAOBUSTAVLJENO.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnDOSADAOBUSTAVLJENO.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnDOSADAOBUSTAVLJENO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnDOSADAOBUSTAVLJENO.ExtendedProperties.Add("Vallevan.InternalName", "DOSADAOBUSTAVLJENO")
			Me.Columns.Add(Me.columnDOSADAOBUSTAVLJENO)
			Me.columnBRRATADOSADA = New System.Data.DataColumn("BRRATADOSADA", GetType(System.Decimal), "", System.Data.MappingType.Element)
			Me.columnBRRATADOSADA.AllowDBNull = true
			Me.columnBRRATADOSADA.Caption = "BRRATADOSADA"
			Me.columnBRRATADOSADA.DefaultValue = System.Convert.DBNull
			Me.columnBRRATADOSADA.ExtendedProperties.Add("IsKey", "false")
			Me.columnBRRATADOSADA.ExtendedProperties.Add("ReadOnly", "true")
			Me.columnBRRATADOSADA.ExtendedProperties.Add("VallevanType", "int")
			Me.columnBRRATADOSADA.ExtendedProperties.Add("Description", "BRRATADOSADA")
			Me.columnBRRATADOSADA.ExtendedProperties.Add("Length", "5")
			Me.columnBRRATADOSADA.ExtendedProperties.Add("Decimals", "2")
			Me.columnBRRATADOSADA.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnBRRATADOSADA.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
			Me.columnBRRATADOSADA.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnBRRATADOSADA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnBRRATADOSADA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnBRRATADOSADA.ExtendedProperties.Add("Vallevan.InternalName", "BRRATADOSADA")
			Me.Columns.Add(Me.columnBRRATADOSADA)
			Me.columnMOOBUSTAVAUNIQUEOBR = New System.Data.DataColumn("MOOBUSTAVAUNIQUEOBR", GetType(System.String), "", System.Data.MappingType.Element)
			Me.columnMOOBUSTAVAUNIQUEOBR.AllowDBNull = true
			Me.columnMOOBUSTAVAUNIQUEOBR.Caption = "MOOBUSTAVAUNIQUEOBR"
			Me.columnMOOBUSTAVAUNIQUEOBR.MaxLength = 2
			Me.columnMOOBUSTAVAUNIQUEOBR.DefaultValue = System.Convert.DBNull
			Me.columnMOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("IsKey", "false")
			Me.columnMOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnMOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnMOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Description", "MOOBUSTAVAUNIQUEOBR")
			Me.columnMOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Length", "2")
			Me.columnMOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Decimals", "0")
			Me.columnMOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnMOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnMOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnMOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Vallevan.InternalName", "MOOBUSTAVAUNIQUEOBR")
			Me.Columns.Add(Me.columnMOOBUSTAVAUNIQUEOBR)
			Me.columnPOOBUSTAVAUNIQUEOBR = New System.Data.DataColumn("POOBUSTAVAUNIQUEOBR", GetType(System.String), "", System.Data.MappingType.Element)
			Me.columnPOOBUSTAVAUNIQUEOBR.AllowDBNull = true
			Me.columnPOOBUSTAVAUNIQUEOBR.Caption = "POOBUSTAVAUNIQUEOBR"
			Me.columnPOOBUSTAVAUNIQUEOBR.MaxLength = 22
			Me.columnPOOBUSTAVAUNIQUEOBR.DefaultValue = System.Convert.DBNull
			Me.columnPOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("IsKey", "false")
			Me.columnPOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnPOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnPOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Description", "POOBUSTAVAUNIQUEOBR")
			Me.columnPOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Length", "22")
			Me.columnPOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Decimals", "0")
			Me.columnPOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnPOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnPOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnPOOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Vallevan.InternalName", "POOBUSTAVAUNIQUEOBR")
			Me.Columns.Add(Me.columnPOOBUSTAVAUNIQUEOBR)
			Me.columnMZOBUSTAVAUNIQUEOBR = New System.Data.DataColumn("MZOBUSTAVAUNIQUEOBR", GetType(System.String), "", System.Data.MappingType.Element)
			Me.columnMZOBUSTAVAUNIQUEOBR.AllowDBNull = true
			Me.columnMZOBUSTAVAUNIQUEOBR.Caption = "MZOBUSTAVAUNIQUEOBR"
			Me.columnMZOBUSTAVAUNIQUEOBR.MaxLength = 2
			Me.columnMZOBUSTAVAUNIQUEOBR.DefaultValue = System.Convert.DBNull
			Me.columnMZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("IsKey", "false")
			Me.columnMZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnMZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnMZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Description", "MZOBUSTAVAUNIQUEOBR")
			Me.columnMZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Length", "2")
			Me.columnMZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Decimals", "0")
			Me.columnMZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnMZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnMZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnMZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Vallevan.InternalName", "MZOBUSTAVAUNIQUEOBR")
			Me.Columns.Add(Me.columnMZOBUSTAVAUNIQUEOBR)
			Me.columnPZOBUSTAVAUNIQUEOBR = New System.Data.DataColumn("PZOBUSTAVAUNIQUEOBR", GetType(System.String), "", System.Data.MappingType.Element)
			Me.columnPZOBUSTAVAUNIQUEOBR.AllowDBNull = true
			Me.columnPZOBUSTAVAUNIQUEOBR.Caption = "PZOBUSTAVAUNIQUEOBR"
			Me.columnPZOBUSTAVAUNIQUEOBR.MaxLength = 22
			Me.columnPZOBUSTAVAUNIQUEOBR.DefaultValue = System.Convert.DBNull
			Me.columnPZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("IsKey", "false")
			Me.columnPZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnPZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnPZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Description", "PZOBUSTAVAUNIQUEOBR")
			Me.columnPZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Length", "22")
			Me.columnPZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Decimals", "0")
			Me.columnPZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("AllowDBNulls", "true")
			Me.columnPZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnPZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnPZOBUSTAVAUNIQUEOBR.ExtendedProperties.Add("Vallevan.InternalName", "PZOBUSTAVAUNIQUEOBR")
			Me.Columns.Add(Me.columnPZOBUSTAVAUNIQUEOBR)
			Me.columnSIFRAOPISAPLACANJAUNIQUEOBR = New System.Data.DataColumn("SIFRAOPISAPLACANJAUNIQUEOBR", GetType(System.String), "", System.Data.MappingType.Element)
			Me.columnSIFRAOPISAPLACANJAUNIQUEOBR.AllowDBNull = false
			Me.columnSIFRAOPISAPLACANJAUNIQUEOBR.Caption = "SIFRAOPISAPLACANJAUNIQUEOBR"
			Me.columnSIFRAOPISAPLACANJAUNIQUEOBR.MaxLength = 2
			Me.columnSIFRAOPISAPLACANJAUNIQUEOBR.DefaultValue = System.Convert.DBNull
			Me.columnSIFRAOPISAPLACANJAUNIQUEOBR.ExtendedProperties.Add("IsKey", "false")
			Me.columnSIFRAOPISAPLACANJAUNIQUEOBR.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnSIFRAOPISAPLACANJAUNIQUEOBR.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnSIFRAOPISAPLACANJAUNIQUEOBR.ExtendedProperties.Add("Description", "SIFRAOPISAPLACANJAUNIQUEOBR")
			Me.columnSIFRAOPISAPLACANJAUNIQUEOBR.ExtendedProperties.Add("Length", "2")
			Me.columnSIFRAOPISAPLACANJAUNIQUEOBR.ExtendedProperties.Add("Decimals", "0")
			Me.columnSIFRAOPISAPLACANJAUNIQUEOBR.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnSIFRAOPISAPLACANJAUNIQUEOBR.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnSIFRAOPISAPLACANJAUNIQUEOBR.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnSIFRAOPISAPLACANJAUNIQUEOBR.ExtendedProperties.Add("Vallevan.InternalName", "SIFRAOPISAPLACANJAUNIQUEOBR")
			Me.Columns.Add(Me.columnSIFRAOPISAPLACANJAUNIQUEOBR)
			Me.columnOPISPLACANJAUNIQUEOBR = New System.Data.DataColumn("OPISPLACANJAUNIQUEOBR", GetType(System.String), "", System.Data.MappingType.Element)
			Me.columnOPISPLACANJAUNIQUEOBR.AllowDBNull = false
			Me.columnOPISPLACANJAUNIQUEOBR.Caption = "OPISPLACANJAUNIQUEOBR"
			Me.columnOPISPLACANJAUNIQUEOBR.MaxLength = 36
			Me.columnOPISPLACANJAUNIQUEOBR.DefaultValue = System.Convert.DBNull
			Me.columnOPISPLACANJAUNIQUEOBR.ExtendedProperties.Add("IsKey", "false")
			Me.columnOPISPLACANJAUNIQUEOBR.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnOPISPLACANJAUNIQUEOBR.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnOPISPLACANJAUNIQUEOBR.ExtendedProperties.Add("Description", "OPISPLACANJAUNIQUEOBR")
			Me.columnOPISPLACANJAUNIQUEOBR.ExtendedProperties.Add("Length", "36")
			Me.columnOPISPLACANJAUNIQUEOBR.ExtendedProperties.Add("Decimals", "0")
			Me.columnOPISPLACANJAUNIQUEOBR.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnOPISPLACANJAUNIQUEOBR.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnOPISPLACANJAUNIQUEOBR.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnOPISPLACANJAUNIQUEOBR.ExtendedProperties.Add("Vallevan.InternalName", "OPISPLACANJAUNIQUEOBR")
			Me.Columns.Add(Me.columnOPISPLACANJAUNIQUEOBR)
			Me.columnISPLACENOKASA = New System.Data.DataColumn("ISPLACENOKASA", GetType(System.Decimal), "", System.Data.MappingType.Element)
			Me.columnISPLACENOKASA.AllowDBNull = false
			Me.columnISPLACENOKASA.Caption = "ISPLACENOKASA"
			Me.columnISPLACENOKASA.DefaultValue = System.Convert.DBNull
			Me.columnISPLACENOKASA.ExtendedProperties.Add("IsKey", "false")
			Me.columnISPLACENOKASA.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnISPLACENOKASA.ExtendedProperties.Add("VallevanType", "int")
			Me.columnISPLACENOKASA.ExtendedProperties.Add("Description", "ISPLACENOKASA")
			Me.columnISPLACENOKASA.ExtendedProperties.Add("Length", "12")
			Me.columnISPLACENOKASA.ExtendedProperties.Add("Decimals", "2")
			Me.columnISPLACENOKASA.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnISPLACENOKASA.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
			Me.columnISPLACENOKASA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnISPLACENOKASA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnISPLACENOKASA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnISPLACENOKASA.ExtendedProperties.Add("Vallevan.InternalName", "ISPLACENOKASA")
			Me.Columns.Add(Me.columnISPLACENOKASA)
			Me.columnSALDOKASA = New System.Data.DataColumn("SALDOKASA", GetType(System.Decimal), "", System.Data.MappingType.Element)
			Me.columnSALDOKASA.AllowDBNull = false
			Me.columnSALDOKASA.Caption = "SALDOKASA"
			Me.columnSALDOKASA.DefaultValue = System.Convert.DBNull
			Me.columnSALDOKASA.ExtendedProperties.Add("IsKey", "false")
			Me.columnSALDOKASA.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnSALDOKASA.ExtendedProperties.Add("VallevanType", "int")
			Me.columnSALDOKASA.ExtendedProperties.Add("Description", "SALDOKASA")
			Me.columnSALDOKASA.ExtendedProperties.Add("Length", "12")
			Me.columnSALDOKASA.ExtendedProperties.Add("Decimals", "2")
			Me.columnSALDOKASA.ExtendedProperties.Add("IsDomainAttribute", "true")
			Me.columnSALDOKASA.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
			Me.columnSALDOKASA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnSALDOKASA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnSALDOKASA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnSALDOKASA.ExtendedProperties.Add("Vallevan.InternalName", "SALDOKASA")
			Me.Columns.Add(Me.columnSALDOKASA)
			Me.PrimaryKey = New System.Data.DataColumn() {Me.columnIDOBRACUN, Me.columnIDRADNIK, Me.columnIDOBUSTAVA, Me.columnDATUMUGOVORA}
			Me.ExtendedProperties.Add("ParentLvl", "OBRACUN1")
			Me.ExtendedProperties.Add("LevelName", "OBRACUNLevel5")
			Me.ExtendedProperties.Add("Description", "OBRACUN5")
			Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
		End Sub
		
	End Class
	
End Class
