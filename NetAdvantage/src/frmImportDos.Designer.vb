Partial Class frmImportDos
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents OdbcDataAdapter1 As System.Data.Odbc.OdbcDataAdapter
    Friend WithEvents OdbcConnection1 As System.Data.Odbc.OdbcConnection
    Friend WithEvents DataSet11 As DataSet1
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents krediti As System.Data.Odbc.OdbcDataAdapter
    Friend WithEvents postotne As System.Data.Odbc.OdbcDataAdapter
    Friend WithEvents fiksne As System.Data.Odbc.OdbcDataAdapter
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents daKrediti As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OdbcSelectCommand2 As System.Data.Odbc.OdbcCommand
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents daPostotne As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daFiksne As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OdbcSelectCommand4 As System.Data.Odbc.OdbcCommand
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents sifarnikoo As System.Data.Odbc.OdbcDataAdapter
    Friend WithEvents daSifarnikOO As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents oo As System.Data.Odbc.OdbcDataAdapter
    Friend WithEvents daOO As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand20 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents OdbcSelectCommand6 As System.Data.Odbc.OdbcCommand
    Friend WithEvents OdbcInsertCommand2 As System.Data.Odbc.OdbcCommand
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents OdbcSelectCommand3 As System.Data.Odbc.OdbcCommand
    Friend WithEvents OdbcSelectCommand5 As System.Data.Odbc.OdbcCommand
    Friend WithEvents OdbcInsertCommand1 As System.Data.Odbc.OdbcCommand
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents MIROVINSKO As System.Data.Odbc.OdbcDataAdapter
    Friend WithEvents ZDRAVSTVENO As System.Data.Odbc.OdbcDataAdapter
    Friend WithEvents OdbcSelectCommand8 As System.Data.Odbc.OdbcCommand
    Friend WithEvents OdbcSelectCommand7 As System.Data.Odbc.OdbcCommand
    Friend WithEvents ZIVOTNO As System.Data.Odbc.OdbcDataAdapter
    Friend WithEvents OdbcSelectCommand9 As System.Data.Odbc.OdbcCommand
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents daMirovinsko As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand21 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand22 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand24 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daZdravstveno As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand25 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand26 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand27 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand28 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daZivotno As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand29 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand30 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand31 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand32 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OdbcConnection2 As System.Data.Odbc.OdbcConnection
    Friend WithEvents OdbcSelectCommand1 As System.Data.Odbc.OdbcCommand
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.OdbcDataAdapter1 = New System.Data.Odbc.OdbcDataAdapter()
        Me.OdbcConnection1 = New System.Data.Odbc.OdbcConnection()
        Me.OdbcConnection2 = New System.Data.Odbc.OdbcConnection()
        Me.DataSet11 = New DataSet1()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.krediti = New System.Data.Odbc.OdbcDataAdapter()
        Me.OdbcSelectCommand2 = New System.Data.Odbc.OdbcCommand()
        Me.postotne = New System.Data.Odbc.OdbcDataAdapter()
        Me.OdbcSelectCommand3 = New System.Data.Odbc.OdbcCommand()
        Me.fiksne = New System.Data.Odbc.OdbcDataAdapter()
        Me.OdbcSelectCommand4 = New System.Data.Odbc.OdbcCommand()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.daKrediti = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.daPostotne = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.daFiksne = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand12 = New System.Data.OleDb.OleDbCommand()
        Me.sifarnikoo = New System.Data.Odbc.OdbcDataAdapter()
        Me.OdbcInsertCommand1 = New System.Data.Odbc.OdbcCommand()
        Me.OdbcSelectCommand5 = New System.Data.Odbc.OdbcCommand()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.daSifarnikOO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand13 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand15 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand16 = New System.Data.OleDb.OleDbCommand()
        Me.oo = New System.Data.Odbc.OdbcDataAdapter()
        Me.OdbcInsertCommand2 = New System.Data.Odbc.OdbcCommand()
        Me.OdbcSelectCommand6 = New System.Data.Odbc.OdbcCommand()
        Me.daOO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand17 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand18 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand19 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand20 = New System.Data.OleDb.OleDbCommand()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.MIROVINSKO = New System.Data.Odbc.OdbcDataAdapter()
        Me.OdbcSelectCommand7 = New System.Data.Odbc.OdbcCommand()
        Me.ZDRAVSTVENO = New System.Data.Odbc.OdbcDataAdapter()
        Me.OdbcSelectCommand8 = New System.Data.Odbc.OdbcCommand()
        Me.ZIVOTNO = New System.Data.Odbc.OdbcDataAdapter()
        Me.OdbcSelectCommand9 = New System.Data.Odbc.OdbcCommand()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.daMirovinsko = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand21 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand22 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand23 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand24 = New System.Data.OleDb.OleDbCommand()
        Me.daZdravstveno = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand25 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand26 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand27 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand28 = New System.Data.OleDb.OleDbCommand()
        Me.daZivotno = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand29 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand30 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand31 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand32 = New System.Data.OleDb.OleDbCommand()
        Me.OdbcSelectCommand1 = New System.Data.Odbc.OdbcCommand()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OdbcDataAdapter1
        '
        Me.OdbcDataAdapter1.SelectCommand = Me.OdbcSelectCommand1
        Me.OdbcDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "DJELAT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PK2", "PK2"), New System.Data.Common.DataColumnMapping("SIFRA", "SIFRA"), New System.Data.Common.DataColumnMapping("NAZIV", "NAZIV"), New System.Data.Common.DataColumnMapping("SPOL", "SPOL"), New System.Data.Common.DataColumnMapping("RAD_RADI", "RAD_RADI"), New System.Data.Common.DataColumnMapping("MJESTO_D", "MJESTO_D"), New System.Data.Common.DataColumnMapping("ULICA1_D", "ULICA1_D"), New System.Data.Common.DataColumnMapping("ULICA2_D", "ULICA2_D"), New System.Data.Common.DataColumnMapping("KBR_D", "KBR_D"), New System.Data.Common.DataColumnMapping("GODINA_1", "GODINA_1"), New System.Data.Common.DataColumnMapping("MJESEC_1", "MJESEC_1"), New System.Data.Common.DataColumnMapping("DANI_1", "DANI_1"), New System.Data.Common.DataColumnMapping("JMBG", "JMBG"), New System.Data.Common.DataColumnMapping("FOND_SATI", "FOND_SATI"), New System.Data.Common.DataColumnMapping("KOEF", "KOEF"), New System.Data.Common.DataColumnMapping("BROJ_ZR", "BROJ_ZR"), New System.Data.Common.DataColumnMapping("POZ_BR_O", "POZ_BR_O"), New System.Data.Common.DataColumnMapping("SIFRA_1", "SIFRA_1"), New System.Data.Common.DataColumnMapping("OPCINARADA", "OPCINARADA"), New System.Data.Common.DataColumnMapping("OPCINASTANOVANJA", "OPCINASTANOVANJA"), New System.Data.Common.DataColumnMapping("PRIMALAC_O", "PRIMALAC_O"), New System.Data.Common.DataColumnMapping("MIO", "MIO"), New System.Data.Common.DataColumnMapping("DAT_STAZ", "DAT_STAZ"), New System.Data.Common.DataColumnMapping("DAT_PREST", "DAT_PREST")})})
        '
        'OdbcConnection1
        '
        Me.OdbcConnection1.ConnectionString = "CollatingSequence=ASCII;SafeTransactions=0;MaxScanRows=8;DefaultDir=C:\Program Files\Common Files\ODBC\Data Sources;Threads=3;DriverId=277;DBQ=C:\lanbeto\placa;Deleted=0;UserCommitSync=Yes;FIL=dBase IV;PageTimeout=5;Driver={Driver do Microsoft dBase (*.dbf)};MaxBufferSize=2048;UID=admin;Statistics=0;FILEDSN=C:\Program Files\Common Files\ODBC\Data Sources\ddd.dsn"
        '
        'OdbcConnection2
        '
        Me.OdbcConnection2.ConnectionString = "PageTimeout=5;FIL=dBase 5.0;MaxBufferSize=2048;DSN=DDSD;DefaultDir=D:\VUGERDOS\DORRETRA;DriverId=533"
        '
        'DataSet11
        '
        Me.DataSet11.DataSetName = "DataSet1"
        Me.DataSet11.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT DJELAT.PK2,DJELAT.SIFRA, DJELAT.NAZIV, DJELAT.SPOL, DJELAT.RAD_RADI, DJELAT.MJESTO_D, DJELAT.ULICA1_D, DJELAT.ULICA2_D, DJELAT.KBR_D, DJELAT.GODINA_1, DJELAT.MJESEC_1, DJELAT.DANI_1, DJELAT.JMBG, DJELAT.FOND_SATI, DJELAT.KOEF, PARTNERI.BROJ_ZR, ISPLATE.POZ_BR_O, PARTNERI.SIFRA_1, RS_OSOBA.OPCINA AS OPCINARADA, ID_OBR.SIFRA_OP AS OPCINASTANOVANJA, ISPLATE.PRIMALAC_O, DOPRINOS_TIP.MIO, DJELAT.DAT_STAZ, DJELAT.DAT_PREST, DJELAT.C_OIB FROM DJELAT, ISPLATE, PARTNERI, RS_OSOBA, ID_OBR, (SELECT SIFRA , COUNT(*) AS MIO FROM DOPRINOS WHERE (VRSTA = '2' AND SIFRA_ = '01' AND POSTOTAK = 20) OR (VRSTA = '2' AND SIFRA_ = '01' AND POSTOTAK = 15) OR (VRSTA = '2' AND SIFRA_ = '03' AND POSTOTAK = 5) GROUP BY SIFRA) DOPRINOS_TIP WHERE DJELAT.SIFRA = ISPLATE.SIFRA_D AND ISPLATE.SIFRA_O = PARTNERI.SIFRA AND DJELAT.SIFRA = RS_OSOBA.SIFRA AND DJELAT.OPCINA_1 = ID_OBR.SIFRA AND DJELAT.OPCINA_2 = DOPRINOS_TIP.SIFRA ORDER BY DJELAT.SIFRA"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=D:\lanbetoDOS\DORRETRA;Extended Properties=dBase IV;"
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'krediti
        '
        Me.krediti.SelectCommand = Me.OdbcSelectCommand2
        Me.krediti.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "OB_KRE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TER_RA_1", "TER_RA_1"), New System.Data.Common.DataColumnMapping("TER_RA_2", "TER_RA_2"), New System.Data.Common.DataColumnMapping("POZ_BR_1", "POZ_BR_1"), New System.Data.Common.DataColumnMapping("POZ_BR_2", "POZ_BR_2"), New System.Data.Common.DataColumnMapping("SVRHA", "SVRHA"), New System.Data.Common.DataColumnMapping("SVRHA2", "SVRHA2"), New System.Data.Common.DataColumnMapping("SIFRA_1", "SIFRA_1"), New System.Data.Common.DataColumnMapping("SIFRA_D", "SIFRA_D"), New System.Data.Common.DataColumnMapping("NAZIV_D", "NAZIV_D"), New System.Data.Common.DataColumnMapping("SIFRA_O", "SIFRA_O"), New System.Data.Common.DataColumnMapping("PRIMALAC_O", "PRIMALAC_O"), New System.Data.Common.DataColumnMapping("IZNOS_RATE", "IZNOS_RATE"), New System.Data.Common.DataColumnMapping("IZNOS_KRED", "IZNOS_KRED"), New System.Data.Common.DataColumnMapping("UPLACENO", "UPLACENO"), New System.Data.Common.DataColumnMapping("POZ_NA_BR", "POZ_NA_BR"), New System.Data.Common.DataColumnMapping("MJESEC", "MJESEC"), New System.Data.Common.DataColumnMapping("BROJ_ZR", "BROJ_ZR")})})
        '
        'OdbcSelectCommand2
        '
        Me.OdbcSelectCommand2.CommandText = "SELECT PARTNERI.TER_RA_1, PARTNERI.TER_RA_2, PARTNERI.POZ_BR_1, PARTNERI.POZ_BR_2, PARTNERI.SVRHA, PARTNERI.SVRHA2, PARTNERI.SIFRA_1, OB_KRE.SIFRA_D, OB_KRE.NAZIV_D, OB_KRE.SIFRA_O, OB_KRE.PRIMALAC_O, OB_KRE.IZNOS_RATE, OB_KRE.IZNOS_KRED, OB_KRE.UPLACENO, OB_KRE.POZ_NA_BR, OB_KRE.MJESEC, PARTNERI.BROJ_ZR, PARTNERI.POZ_BR_11, PARTNERI.POZ_BR_22 FROM OB_KRE, PARTNERI WHERE OB_KRE.SIFRA_O = PARTNERI.SIFRA AND (OB_KRE.IZNOS_RATE > 0)"
        Me.OdbcSelectCommand2.Connection = Me.OdbcConnection1
        '
        'postotne
        '
        Me.postotne.SelectCommand = Me.OdbcSelectCommand3
        Me.postotne.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "PARTNERI", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TER_RA_1", "TER_RA_1"), New System.Data.Common.DataColumnMapping("TER_RA_2", "TER_RA_2"), New System.Data.Common.DataColumnMapping("POZ_BR_1", "POZ_BR_1"), New System.Data.Common.DataColumnMapping("POZ_BR_2", "POZ_BR_2"), New System.Data.Common.DataColumnMapping("SVRHA", "SVRHA"), New System.Data.Common.DataColumnMapping("SVRHA2", "SVRHA2"), New System.Data.Common.DataColumnMapping("SIFRA_1", "SIFRA_1"), New System.Data.Common.DataColumnMapping("SIFRA_D", "SIFRA_D"), New System.Data.Common.DataColumnMapping("NAZIV_D", "NAZIV_D"), New System.Data.Common.DataColumnMapping("SIFRA_O", "SIFRA_O"), New System.Data.Common.DataColumnMapping("PRIMALAC_O", "PRIMALAC_O"), New System.Data.Common.DataColumnMapping("POSTOTAK_O", "POSTOTAK_O"), New System.Data.Common.DataColumnMapping("UPLACENO", "UPLACENO"), New System.Data.Common.DataColumnMapping("MJESEC", "MJESEC"), New System.Data.Common.DataColumnMapping("BR_OBR", "BR_OBR"), New System.Data.Common.DataColumnMapping("BROJ_ZR", "BROJ_ZR")})})
        '
        'OdbcSelectCommand3
        '
        Me.OdbcSelectCommand3.CommandText = "SELECT PARTNERI.TER_RA_1, PARTNERI.TER_RA_2, PARTNERI.POZ_BR_1, PARTNERI.POZ_BR_2, PARTNERI.SVRHA, PARTNERI.SVRHA2, PARTNERI.SIFRA_1, OB_POS.SIFRA_D, OB_POS.NAZIV_D, OB_POS.SIFRA_O, OB_POS.PRIMALAC_O, OB_POS.POSTOTAK_O, OB_POS.UPLACENO, OB_POS.MJESEC, OB_POS.BR_OBR, PARTNERI.BROJ_ZR, PARTNERI.POZ_BR_11, PARTNERI.POZ_BR_22 FROM PARTNERI, OB_POS WHERE PARTNERI.SIFRA = OB_POS.SIFRA_O AND (OB_POS.POSTOTAK_O > 0)"
        Me.OdbcSelectCommand3.Connection = Me.OdbcConnection1
        '
        'fiksne
        '
        Me.fiksne.SelectCommand = Me.OdbcSelectCommand4
        Me.fiksne.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "PARTNERI", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TER_RA_1", "TER_RA_1"), New System.Data.Common.DataColumnMapping("TER_RA_2", "TER_RA_2"), New System.Data.Common.DataColumnMapping("POZ_BR_1", "POZ_BR_1"), New System.Data.Common.DataColumnMapping("POZ_BR_2", "POZ_BR_2"), New System.Data.Common.DataColumnMapping("SVRHA", "SVRHA"), New System.Data.Common.DataColumnMapping("SVRHA2", "SVRHA2"), New System.Data.Common.DataColumnMapping("SIFRA_1", "SIFRA_1"), New System.Data.Common.DataColumnMapping("SIFRA_D", "SIFRA_D"), New System.Data.Common.DataColumnMapping("NAZIV_D", "NAZIV_D"), New System.Data.Common.DataColumnMapping("SIFRA_O", "SIFRA_O"), New System.Data.Common.DataColumnMapping("PRIMALAC_O", "PRIMALAC_O"), New System.Data.Common.DataColumnMapping("IZNOS_O", "IZNOS_O"), New System.Data.Common.DataColumnMapping("UPLACENO", "UPLACENO"), New System.Data.Common.DataColumnMapping("POZ_NA_BR", "POZ_NA_BR"), New System.Data.Common.DataColumnMapping("MJESEC", "MJESEC"), New System.Data.Common.DataColumnMapping("BROJ_ZR", "BROJ_ZR")})})
        '
        'OdbcSelectCommand4
        '
        Me.OdbcSelectCommand4.CommandText = "SELECT PARTNERI.TER_RA_1, PARTNERI.TER_RA_2, PARTNERI.POZ_BR_1, PARTNERI.POZ_BR_2, PARTNERI.SVRHA, PARTNERI.SVRHA2, PARTNERI.SIFRA_1, OB_FIX.SIFRA_D, OB_FIX.NAZIV_D, OB_FIX.SIFRA_O, OB_FIX.PRIMALAC_O, OB_FIX.IZNOS_O, OB_FIX.UPLACENO, OB_FIX.POZ_NA_BR, OB_FIX.MJESEC, PARTNERI.BROJ_ZR, PARTNERI.POZ_BR_11, PARTNERI.POZ_BR_22 FROM PARTNERI, OB_FIX WHERE PARTNERI.SIFRA = OB_FIX.SIFRA_O AND (OB_FIX.IZNOS_O > 0)"
        Me.OdbcSelectCommand4.Connection = Me.OdbcConnection1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(40, 64)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(248, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Djelatnici"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(40, 96)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(248, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Kreditne obustave"
        '
        'daKrediti
        '
        Me.daKrediti.DeleteCommand = Me.OleDbCommand1
        Me.daKrediti.InsertCommand = Me.OleDbCommand2
        Me.daKrediti.SelectCommand = Me.OleDbCommand3
        Me.daKrediti.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT PARTNERI.TER_RA_1, PARTNERI.TER_RA_2, PARTNERI.POZ_BR_1, PARTNERI.POZ_BR_2, PARTNERI.SVRHA, PARTNERI.SVRHA2, PARTNERI.SIFRA_1, OB_KRE.SIFRA_D, OB_KRE.NAZIV_D, OB_KRE.SIFRA_O, OB_KRE.PRIMALAC_O, OB_KRE.IZNOS_RATE, OB_KRE.IZNOS_KRED, OB_KRE.UPLACENO, OB_KRE.POZ_NA_BR, OB_KRE.MJESEC, PARTNERI.BROJ_ZR, PARTNERI.POZ_BR_11, PARTNERI.POZ_BR_22 FROM OB_KRE, PARTNERI WHERE OB_KRE.SIFRA_O = PARTNERI.SIFRA AND (OB_KRE.IZNOS_RATE > 0)"
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(40, 128)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(248, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Postotne obustave"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(40, 160)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(248, 23)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Fiksne obustave"
        '
        'daPostotne
        '
        Me.daPostotne.DeleteCommand = Me.OleDbCommand5
        Me.daPostotne.InsertCommand = Me.OleDbCommand6
        Me.daPostotne.SelectCommand = Me.OleDbCommand7
        Me.daPostotne.UpdateCommand = Me.OleDbCommand8
        '
        'OleDbCommand7
        '
        Me.OleDbCommand7.CommandText = "SELECT PARTNERI.TER_RA_1, PARTNERI.TER_RA_2, PARTNERI.POZ_BR_1, PARTNERI.POZ_BR_2, PARTNERI.SVRHA, PARTNERI.SVRHA2, PARTNERI.SIFRA_1, OB_POS.SIFRA_D, OB_POS.NAZIV_D, OB_POS.SIFRA_O, OB_POS.PRIMALAC_O, OB_POS.POSTOTAK_O, OB_POS.UPLACENO, OB_POS.MJESEC, OB_POS.BR_OBR, PARTNERI.BROJ_ZR, PARTNERI.POZ_BR_11, PARTNERI.POZ_BR_22 FROM PARTNERI, OB_POS WHERE PARTNERI.SIFRA = OB_POS.SIFRA_O AND (OB_POS.POSTOTAK_O > 0)"
        Me.OleDbCommand7.Connection = Me.OleDbConnection1
        '
        'daFiksne
        '
        Me.daFiksne.DeleteCommand = Me.OleDbCommand9
        Me.daFiksne.InsertCommand = Me.OleDbCommand10
        Me.daFiksne.SelectCommand = Me.OleDbCommand11
        Me.daFiksne.UpdateCommand = Me.OleDbCommand12
        '
        'OleDbCommand11
        '
        Me.OleDbCommand11.CommandText = "SELECT PARTNERI.TER_RA_1, PARTNERI.TER_RA_2, PARTNERI.POZ_BR_1, PARTNERI.POZ_BR_2, PARTNERI.SVRHA, PARTNERI.SVRHA2, PARTNERI.SIFRA_1, OB_FIX.SIFRA_D, OB_FIX.NAZIV_D, OB_FIX.SIFRA_O, OB_FIX.PRIMALAC_O, OB_FIX.IZNOS_O, OB_FIX.UPLACENO, OB_FIX.POZ_NA_BR, OB_FIX.MJESEC, PARTNERI.BROJ_ZR, PARTNERI.POZ_BR_11, PARTNERI.POZ_BR_22 FROM PARTNERI, OB_FIX WHERE PARTNERI.SIFRA = OB_FIX.SIFRA_O AND (OB_FIX.IZNOS_O > 0)"
        Me.OleDbCommand11.Connection = Me.OleDbConnection1
        '
        'sifarnikoo
        '
        Me.sifarnikoo.InsertCommand = Me.OdbcInsertCommand1
        Me.sifarnikoo.SelectCommand = Me.OdbcSelectCommand5
        Me.sifarnikoo.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "PO_OLA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PRIMALAC_O", "PRIMALAC_O"), New System.Data.Common.DataColumnMapping("POSTOTAK_O", "POSTOTAK_O"), New System.Data.Common.DataColumnMapping("SIFRA_O", "SIFRA_O")})})
        '
        'OdbcInsertCommand1
        '
        Me.OdbcInsertCommand1.CommandText = "INSERT INTO PO_OLA(PRIMALAC_O, POSTOTAK_O, SIFRA_O) VALUES (?, ?, ?)"
        Me.OdbcInsertCommand1.Connection = Me.OdbcConnection1
        Me.OdbcInsertCommand1.Parameters.Add(New System.Data.Odbc.OdbcParameter("PRIMALAC_O", System.Data.Odbc.OdbcType.VarChar, 32, "PRIMALAC_O"))
        Me.OdbcInsertCommand1.Parameters.Add(New System.Data.Odbc.OdbcParameter("POSTOTAK_O", System.Data.Odbc.OdbcType.Double, 0, "POSTOTAK_O"))
        Me.OdbcInsertCommand1.Parameters.Add(New System.Data.Odbc.OdbcParameter("SIFRA_O", System.Data.Odbc.OdbcType.VarChar, 2, "SIFRA_O"))
        '
        'OdbcSelectCommand5
        '
        Me.OdbcSelectCommand5.CommandText = "SELECT PRIMALAC_O, POSTOTAK_O, SIFRA_O FROM PO_OLA WHERE (SIFRA_O IS NOT NULL)"
        Me.OdbcSelectCommand5.Connection = Me.OdbcConnection1
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(40, 192)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(248, 23)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "Faktori osobnog odbitka"
        '
        'daSifarnikOO
        '
        Me.daSifarnikOO.DeleteCommand = Me.OleDbCommand13
        Me.daSifarnikOO.InsertCommand = Me.OleDbCommand14
        Me.daSifarnikOO.SelectCommand = Me.OleDbCommand15
        Me.daSifarnikOO.UpdateCommand = Me.OleDbCommand16
        '
        'OleDbCommand15
        '
        Me.OleDbCommand15.CommandText = "SELECT PRIMALAC_O, POSTOTAK_O, SIFRA_O FROM PO_OLA WHERE (SIFRA_O IS NOT NULL)"
        Me.OleDbCommand15.Connection = Me.OleDbConnection1
        '
        'oo
        '
        Me.oo.InsertCommand = Me.OdbcInsertCommand2
        Me.oo.SelectCommand = Me.OdbcSelectCommand6
        Me.oo.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "PO_POD", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SIFRA_D", "SIFRA_D"), New System.Data.Common.DataColumnMapping("SIFRA_O", "SIFRA_O")})})
        '
        'OdbcInsertCommand2
        '
        Me.OdbcInsertCommand2.CommandText = "INSERT INTO PO_POD(SIFRA_D, SIFRA_O) VALUES (?, ?)"
        Me.OdbcInsertCommand2.Connection = Me.OdbcConnection1
        Me.OdbcInsertCommand2.Parameters.Add(New System.Data.Odbc.OdbcParameter("SIFRA_D", System.Data.Odbc.OdbcType.VarChar, 6, "SIFRA_D"))
        Me.OdbcInsertCommand2.Parameters.Add(New System.Data.Odbc.OdbcParameter("SIFRA_O", System.Data.Odbc.OdbcType.VarChar, 2, "SIFRA_O"))
        '
        'OdbcSelectCommand6
        '
        Me.OdbcSelectCommand6.CommandText = "SELECT SIFRA_D, SIFRA_O FROM PO_POD WHERE (SIFRA_D IS NOT NULL) AND (SIFRA_O IS NOT NULL)"
        Me.OdbcSelectCommand6.Connection = Me.OdbcConnection1
        '
        'daOO
        '
        Me.daOO.DeleteCommand = Me.OleDbCommand17
        Me.daOO.InsertCommand = Me.OleDbCommand18
        Me.daOO.SelectCommand = Me.OleDbCommand19
        Me.daOO.UpdateCommand = Me.OleDbCommand20
        '
        'OleDbCommand19
        '
        Me.OleDbCommand19.CommandText = "SELECT SIFRA_D, SIFRA_O FROM PO_POD WHERE (SIFRA_D IS NOT NULL) AND (SIFRA_O IS NOT NULL)"
        Me.OleDbCommand19.Connection = Me.OleDbConnection1
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(40, 224)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(248, 23)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "Osobni odbici po djelatnicima"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(40, 24)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(248, 23)
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "Pronađi djelat.dbf"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(40, 408)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(248, 23)
        Me.Button9.TabIndex = 9
        Me.Button9.Text = "Brisanje podataka iz baze (radnici, obustave...)"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(40, 256)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(248, 23)
        Me.Button8.TabIndex = 10
        Me.Button8.Text = "Olakšice mirovinsko"
        '
        'MIROVINSKO
        '
        Me.MIROVINSKO.SelectCommand = Me.OdbcSelectCommand7
        Me.MIROVINSKO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "PARTNERI", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TER_RA_1", "TER_RA_1"), New System.Data.Common.DataColumnMapping("TER_RA_2", "TER_RA_2"), New System.Data.Common.DataColumnMapping("POZ_BR_1", "POZ_BR_1"), New System.Data.Common.DataColumnMapping("POZ_BR_2", "POZ_BR_2"), New System.Data.Common.DataColumnMapping("SVRHA", "SVRHA"), New System.Data.Common.DataColumnMapping("SVRHA2", "SVRHA2"), New System.Data.Common.DataColumnMapping("SIFRA_1", "SIFRA_1"), New System.Data.Common.DataColumnMapping("BROJ_ZR", "BROJ_ZR"), New System.Data.Common.DataColumnMapping("PRIMALAC_O", "PRIMALAC_O"), New System.Data.Common.DataColumnMapping("SIFRA_O", "SIFRA_O"), New System.Data.Common.DataColumnMapping("IZNOS_O", "IZNOS_O"), New System.Data.Common.DataColumnMapping("SIFRA_D", "SIFRA_D")})})
        '
        'OdbcSelectCommand7
        '
        Me.OdbcSelectCommand7.CommandText = "SELECT PARTNERI.TER_RA_1, PARTNERI.TER_RA_2, PARTNERI.POZ_BR_1, PARTNERI.POZ_BR_2, PARTNERI.SVRHA, PARTNERI.SVRHA2, PARTNERI.SIFRA_1, PARTNERI.BROJ_ZR, OB_MIR.PRIMALAC_O, OB_MIR.SIFRA_O, OB_MIR.IZNOS_O, OB_MIR.SIFRA_D FROM PARTNERI, OB_MIR WHERE PARTNERI.SIFRA = OB_MIR.SIFRA_O AND (OB_MIR.IZNOS_O > 0)"
        Me.OdbcSelectCommand7.Connection = Me.OdbcConnection1
        '
        'ZDRAVSTVENO
        '
        Me.ZDRAVSTVENO.SelectCommand = Me.OdbcSelectCommand8
        Me.ZDRAVSTVENO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "PARTNERI", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TER_RA_1", "TER_RA_1"), New System.Data.Common.DataColumnMapping("TER_RA_2", "TER_RA_2"), New System.Data.Common.DataColumnMapping("POZ_BR_1", "POZ_BR_1"), New System.Data.Common.DataColumnMapping("POZ_BR_2", "POZ_BR_2"), New System.Data.Common.DataColumnMapping("SVRHA", "SVRHA"), New System.Data.Common.DataColumnMapping("SVRHA2", "SVRHA2"), New System.Data.Common.DataColumnMapping("SIFRA_1", "SIFRA_1"), New System.Data.Common.DataColumnMapping("BROJ_ZR", "BROJ_ZR"), New System.Data.Common.DataColumnMapping("SIFRA_D", "SIFRA_D"), New System.Data.Common.DataColumnMapping("SIFRA_O", "SIFRA_O"), New System.Data.Common.DataColumnMapping("PRIMALAC_O", "PRIMALAC_O"), New System.Data.Common.DataColumnMapping("IZNOS_O", "IZNOS_O")})})
        '
        'OdbcSelectCommand8
        '
        Me.OdbcSelectCommand8.CommandText = "SELECT PARTNERI.TER_RA_1, PARTNERI.TER_RA_2, PARTNERI.POZ_BR_1, PARTNERI.POZ_BR_2, PARTNERI.SVRHA, PARTNERI.SVRHA2, PARTNERI.SIFRA_1, PARTNERI.BROJ_ZR, OB_ZDR.SIFRA_D, OB_ZDR.SIFRA_O, OB_ZDR.PRIMALAC_O, OB_ZDR.IZNOS_O FROM PARTNERI, OB_ZDR WHERE PARTNERI.SIFRA = OB_ZDR.SIFRA_O AND (OB_ZDR.IZNOS_O > 0)"
        Me.OdbcSelectCommand8.Connection = Me.OdbcConnection1
        '
        'ZIVOTNO
        '
        Me.ZIVOTNO.SelectCommand = Me.OdbcSelectCommand9
        Me.ZIVOTNO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "PARTNERI", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TER_RA_1", "TER_RA_1"), New System.Data.Common.DataColumnMapping("TER_RA_2", "TER_RA_2"), New System.Data.Common.DataColumnMapping("POZ_BR_1", "POZ_BR_1"), New System.Data.Common.DataColumnMapping("POZ_BR_2", "POZ_BR_2"), New System.Data.Common.DataColumnMapping("SVRHA", "SVRHA"), New System.Data.Common.DataColumnMapping("SVRHA2", "SVRHA2"), New System.Data.Common.DataColumnMapping("SIFRA_1", "SIFRA_1"), New System.Data.Common.DataColumnMapping("BROJ_ZR", "BROJ_ZR"), New System.Data.Common.DataColumnMapping("SIFRA_D", "SIFRA_D"), New System.Data.Common.DataColumnMapping("SIFRA_O", "SIFRA_O"), New System.Data.Common.DataColumnMapping("PRIMALAC_O", "PRIMALAC_O"), New System.Data.Common.DataColumnMapping("IZNOS_O", "IZNOS_O")})})
        '
        'OdbcSelectCommand9
        '
        Me.OdbcSelectCommand9.CommandText = "SELECT PARTNERI.TER_RA_1, PARTNERI.TER_RA_2, PARTNERI.POZ_BR_1, PARTNERI.POZ_BR_2, PARTNERI.SVRHA, PARTNERI.SVRHA2, PARTNERI.SIFRA_1, PARTNERI.BROJ_ZR, OB_ZIV.SIFRA_D, OB_ZIV.SIFRA_O, OB_ZIV.PRIMALAC_O, OB_ZIV.IZNOS_O FROM PARTNERI, OB_ZIV WHERE PARTNERI.SIFRA = OB_ZIV.SIFRA_O AND (OB_ZIV.IZNOS_O > 0)"
        Me.OdbcSelectCommand9.Connection = Me.OdbcConnection1
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(40, 288)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(248, 23)
        Me.Button10.TabIndex = 11
        Me.Button10.Text = "Olakšice zdravstveno"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(40, 320)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(248, 23)
        Me.Button11.TabIndex = 12
        Me.Button11.Text = "Olakšice životno"
        '
        'daMirovinsko
        '
        Me.daMirovinsko.DeleteCommand = Me.OleDbCommand21
        Me.daMirovinsko.InsertCommand = Me.OleDbCommand22
        Me.daMirovinsko.SelectCommand = Me.OleDbCommand23
        Me.daMirovinsko.UpdateCommand = Me.OleDbCommand24
        '
        'OleDbCommand23
        '
        Me.OleDbCommand23.CommandText = "SELECT PARTNERI.TER_RA_1, PARTNERI.TER_RA_2, PARTNERI.POZ_BR_1, PARTNERI.POZ_BR_2, PARTNERI.SVRHA, PARTNERI.SVRHA2, PARTNERI.SIFRA_1, PARTNERI.BROJ_ZR, OB_MIR.PRIMALAC_O, OB_MIR.SIFRA_O, OB_MIR.IZNOS_O, OB_MIR.SIFRA_D FROM PARTNERI, OB_MIR WHERE PARTNERI.SIFRA = OB_MIR.SIFRA_O AND (OB_MIR.IZNOS_O > 0)"
        Me.OleDbCommand23.Connection = Me.OleDbConnection1
        '
        'daZdravstveno
        '
        Me.daZdravstveno.DeleteCommand = Me.OleDbCommand25
        Me.daZdravstveno.InsertCommand = Me.OleDbCommand26
        Me.daZdravstveno.SelectCommand = Me.OleDbCommand27
        Me.daZdravstveno.UpdateCommand = Me.OleDbCommand28
        '
        'OleDbCommand27
        '
        Me.OleDbCommand27.CommandText = "SELECT PARTNERI.TER_RA_1, PARTNERI.TER_RA_2, PARTNERI.POZ_BR_1, PARTNERI.POZ_BR_2, PARTNERI.SVRHA, PARTNERI.SVRHA2, PARTNERI.SIFRA_1, PARTNERI.BROJ_ZR, OB_ZDR.SIFRA_D, OB_ZDR.SIFRA_O, OB_ZDR.PRIMALAC_O, OB_ZDR.IZNOS_O FROM PARTNERI, OB_ZDR WHERE PARTNERI.SIFRA = OB_ZDR.SIFRA_O AND (OB_ZDR.IZNOS_O > 0)"
        Me.OleDbCommand27.Connection = Me.OleDbConnection1
        '
        'daZivotno
        '
        Me.daZivotno.DeleteCommand = Me.OleDbCommand29
        Me.daZivotno.InsertCommand = Me.OleDbCommand30
        Me.daZivotno.SelectCommand = Me.OleDbCommand31
        Me.daZivotno.UpdateCommand = Me.OleDbCommand32
        '
        'OleDbCommand31
        '
        Me.OleDbCommand31.CommandText = "SELECT PARTNERI.TER_RA_1, PARTNERI.TER_RA_2, PARTNERI.POZ_BR_1, PARTNERI.POZ_BR_2, PARTNERI.SVRHA, PARTNERI.SVRHA2, PARTNERI.SIFRA_1, PARTNERI.BROJ_ZR, OB_ZIV.SIFRA_D, OB_ZIV.SIFRA_O, OB_ZIV.PRIMALAC_O, OB_ZIV.IZNOS_O FROM PARTNERI, OB_ZIV WHERE PARTNERI.SIFRA = OB_ZIV.SIFRA_O AND (OB_ZIV.IZNOS_O > 0)"
        Me.OleDbCommand31.Connection = Me.OleDbConnection1
        '
        'OdbcSelectCommand1
        '
        Me.OdbcSelectCommand1.CommandText = "SELECT DJELAT.PK2, DJELAT.SIFRA, DJELAT.NAZIV, DJELAT.SPOL, DJELAT.RAD_RADI, DJELAT.MJESTO_D, DJELAT.ULICA1_D, DJELAT.ULICA2_D, DJELAT.KBR_D, DJELAT.GODINA_1, DJELAT.MJESEC_1, DJELAT.DANI_1, DJELAT.JMBG, DJELAT.FOND_SATI, DJELAT.KOEF, PARTNERI.BROJ_ZR, ISPLATE.POZ_BR_O, PARTNERI.SIFRA_1, RS_OSOBA.OPCINA AS OPCINARADA, ID_OBR.SIFRA_OP AS OPCINASTANOVANJA, ISPLATE.PRIMALAC_O, DOPRINOS_TIP.MIO, DJELAT.DAT_STAZ, DJELAT.DAT_PREST FROM DJELAT, ISPLATE, PARTNERI, RS_OSOBA, ID_OBR, (SELECT SIFRA , COUNT(*) AS MIO FROM DOPRINOS WHERE (VRSTA = '2' AND SIFRA_ = '01' AND POSTOTAK = 20) OR (VRSTA = '2' AND SIFRA_ = '01' AND POSTOTAK = 15) OR (VRSTA = '2' AND SIFRA_ = '03' AND POSTOTAK = 5) GROUP BY SIFRA) DOPRINOS_TIP WHERE DJELAT.SIFRA = ISPLATE.SIFRA_D AND ISPLATE.SIFRA_O = PARTNERI.SIFRA AND DJELAT.SIFRA = RS_OSOBA.SIFRA AND DJELAT.OPCINA_1 = ID_OBR.SIFRA AND DJELAT.OPCINA_2 = DOPRINOS_TIP.SIFRA ORDER BY DJELAT.SIFRA"
        Me.OdbcSelectCommand1.Connection = Me.OdbcConnection1
        '
        'frmImportDos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(328, 510)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Name = "frmImportDos"
        Me.Text = "  Import podataka iz DOS aplikacije plaća"
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
