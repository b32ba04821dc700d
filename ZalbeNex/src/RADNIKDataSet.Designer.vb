Option Strict Off
Option Explicit On

Partial Public Class RADNIKDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RADNIK2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public columnIDRADNIK As Global.System.Data.DataColumn
        
        Public columnZADOBUSTAVAIDOBUSTAVA As Global.System.Data.DataColumn
        
        Public columnDATUMUGOVORA As Global.System.Data.DataColumn
        
        Public columnZADOBUSTAVANAZIVOBUSTAVA As Global.System.Data.DataColumn
        
        Public columnZADOBUSTAVAMZOBUSTAVA As Global.System.Data.DataColumn
        
        Public columnZADOBUSTAVAPZOBUSTAVA As Global.System.Data.DataColumn
        
        Public columnZADOBUSTAVAVBDIOBUSTAVA As Global.System.Data.DataColumn
        
        Public columnZADOBUSTAVAZRNOBUSTAVA As Global.System.Data.DataColumn
        
        Public columnZADOBUSTAVAPRIMATELJOBUSTAVA1 As Global.System.Data.DataColumn
        
        Public columnZADOBUSTAVAPRIMATELJOBUSTAVA2 As Global.System.Data.DataColumn
        
        Public columnZADOBUSTAVAPRIMATELJOBUSTAVA3 As Global.System.Data.DataColumn
        
        Public columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA As Global.System.Data.DataColumn
        
        Public columnZADOBUSTAVAOPISPLACANJAOBUSTAVA As Global.System.Data.DataColumn
        
        Public columnVRSTAOBUSTAVE As Global.System.Data.DataColumn
        
        Public columnIDVALUTA As Global.System.Data.DataColumn
        
        Public columnNAZIVVALUTA As Global.System.Data.DataColumn
        
        Public columnTECAJ As Global.System.Data.DataColumn
        
        Public columnZADPOSTOTAKOBUSTAVE As Global.System.Data.DataColumn
        
        Public columnZADIZNOSOBUSTAVE As Global.System.Data.DataColumn
        
        Public columnZADUKUPNIZNOSKREDITA As Global.System.Data.DataColumn
        
        Public columnZADBROJRATAOBUSTAVE As Global.System.Data.DataColumn
        
        Public columnZADIZNOSUVALUTI As Global.System.Data.DataColumn
        
        Public columnZADVECOTPLACENOBROJRATA As Global.System.Data.DataColumn
        
        Public columnZADVECOTPLACENOUKUPNIIZNOS As Global.System.Data.DataColumn
        
        Public columnMOOBUSTAVAUNIQUE As Global.System.Data.DataColumn
        
        Public columnPOOBUSTAVAUNIQUE As Global.System.Data.DataColumn
        
        Public columnSIFRAOPISAPLACANJAUNIQUE As Global.System.Data.DataColumn
        
        Public columnOPISPLACANJAUNIQUE As Global.System.Data.DataColumn
        
        Public columnMZOBUSTAVAUNIQUE As Global.System.Data.DataColumn
        
        Public columnPZOBUSTAVAUNIQUE As Global.System.Data.DataColumn
        
        Public columnZADOBUSTAVAPOOBUSTAVA As Global.System.Data.DataColumn
        
        Public columnZADOBUSTAVAMOOBUSTAVA As Global.System.Data.DataColumn
        
        Public columnZADISPLACENOKASA As Global.System.Data.DataColumn
        
        Public columnZADSALDOKASA As Global.System.Data.DataColumn
        
        Friend Sub InitVars()
            Me.columnIDRADNIK = MyBase.Columns("IDRADNIK")
            Me.columnZADOBUSTAVAIDOBUSTAVA = MyBase.Columns("ZADOBUSTAVAIDOBUSTAVA")
            Me.columnDATUMUGOVORA = MyBase.Columns("DATUMUGOVORA")
            Me.columnZADOBUSTAVANAZIVOBUSTAVA = MyBase.Columns("ZADOBUSTAVANAZIVOBUSTAVA")
            Me.columnZADOBUSTAVAMZOBUSTAVA = MyBase.Columns("ZADOBUSTAVAMZOBUSTAVA")
            Me.columnZADOBUSTAVAPZOBUSTAVA = MyBase.Columns("ZADOBUSTAVAPZOBUSTAVA")
            Me.columnZADOBUSTAVAVBDIOBUSTAVA = MyBase.Columns("ZADOBUSTAVAVBDIOBUSTAVA")
            Me.columnZADOBUSTAVAZRNOBUSTAVA = MyBase.Columns("ZADOBUSTAVAZRNOBUSTAVA")
            Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA1 = MyBase.Columns("ZADOBUSTAVAPRIMATELJOBUSTAVA1")
            Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA2 = MyBase.Columns("ZADOBUSTAVAPRIMATELJOBUSTAVA2")
            Me.columnZADOBUSTAVAPRIMATELJOBUSTAVA3 = MyBase.Columns("ZADOBUSTAVAPRIMATELJOBUSTAVA3")
            Me.columnZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA = MyBase.Columns("ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA")
            Me.columnZADOBUSTAVAOPISPLACANJAOBUSTAVA = MyBase.Columns("ZADOBUSTAVAOPISPLACANJAOBUSTAVA")
            Me.columnVRSTAOBUSTAVE = MyBase.Columns("VRSTAOBUSTAVE")
            Me.columnIDVALUTA = MyBase.Columns("IDVALUTA")
            Me.columnNAZIVVALUTA = MyBase.Columns("NAZIVVALUTA")
            Me.columnTECAJ = MyBase.Columns("TECAJ")
            Me.columnZADPOSTOTAKOBUSTAVE = MyBase.Columns("ZADPOSTOTAKOBUSTAVE")
            Me.columnZADIZNOSOBUSTAVE = MyBase.Columns("ZADIZNOSOBUSTAVE")
            Me.columnZADUKUPNIZNOSKREDITA = MyBase.Columns("ZADUKUPNIZNOSKREDITA")
            Me.columnZADBROJRATAOBUSTAVE = MyBase.Columns("ZADBROJRATAOBUSTAVE")
            Me.columnZADIZNOSUVALUTI = MyBase.Columns("ZADIZNOSUVALUTI")
            Me.columnZADVECOTPLACENOBROJRATA = MyBase.Columns("ZADVECOTPLACENOBROJRATA")
            Me.columnZADVECOTPLACENOUKUPNIIZNOS = MyBase.Columns("ZADVECOTPLACENOUKUPNIIZNOS")
            Me.columnMOOBUSTAVAUNIQUE = MyBase.Columns("MOOBUSTAVAUNIQUE")
            Me.columnPOOBUSTAVAUNIQUE = MyBase.Columns("POOBUSTAVAUNIQUE")
            Me.columnSIFRAOPISAPLACANJAUNIQUE = MyBase.Columns("SIFRAOPISAPLACANJAUNIQUE")
            Me.columnOPISPLACANJAUNIQUE = MyBase.Columns("OPISPLACANJAUNIQUE")
            Me.columnMZOBUSTAVAUNIQUE = MyBase.Columns("MZOBUSTAVAUNIQUE")
            Me.columnPZOBUSTAVAUNIQUE = MyBase.Columns("PZOBUSTAVAUNIQUE")
            Me.columnZADOBUSTAVAPOOBUSTAVA = MyBase.Columns("ZADOBUSTAVAPOOBUSTAVA")
            Me.columnZADOBUSTAVAMOOBUSTAVA = MyBase.Columns("ZADOBUSTAVAMOOBUSTAVA")
            Me.columnZADISPLACENOKASA = MyBase.Columns("ZADISPLACENOKASA")
            Me.columnZADSALDOKASA = MyBase.Columns("ZADSALDOKASA")
        End Sub
        
    End Class
    
End Class
