Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient

Imports System.ComponentModel
Imports System.Resources

Imports Microsoft.ApplicationBlocks.Data

Imports ValleVan.Resources

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinEditors

Imports ValleVan.Win.Helper

Imports System.Collections.Generic


'  MODUL:       frmObracun
'
Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form

#Region " Designer "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()

        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.OlaksiceDataSet1.Namespace = "http://www.tempuri.org/OLAKSICE"
        Me.SqlDataAdapter1.DeleteCommand = Me.SqlDeleteCommand1
        Me.SqlDataAdapter1.InsertCommand = Me.SqlInsertCommand1
        Me.SqlDataAdapter1.SelectCommand = Me.SqlSelectCommand1
        Me.SqlDataAdapter1.UpdateCommand = Me.SqlUpdateCommand1
        Me.SqlDataAdapter2.DeleteCommand = Me.SqlDeleteCommand2
        Me.SqlDataAdapter2.InsertCommand = Me.SqlInsertCommand2
        Me.SqlDataAdapter2.SelectCommand = Me.SqlSelectCommand2
        Me.SqlDataAdapter2.UpdateCommand = Me.SqlUpdateCommand2
        Me.ObracunDataSet2.DataSetName = "OBRACUNDataSet"
        Me.ObracunDataSet2.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.ObracunDataSet2.Namespace = "http://www.tempuri.org/OBRACUN"
        Me.frmObracun_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.frmObracun_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmObracun_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmObracun_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.frmObracun_Fill_Panel.Name = "frmObracun_Fill_Panel"
        Me.frmObracun_Fill_Panel.Size = New System.Drawing.Size(1174, 610)
        Me.frmObracun_Fill_Panel.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 300000
        '
        'daKrizniPorezStavke
        '
        Me.daKrizniPorezStavke.DeleteCommand = Me.SqlDeleteCommand3
        Me.daKrizniPorezStavke.InsertCommand = Me.SqlInsertCommand3
        Me.daKrizniPorezStavke.SelectCommand = Me.SqlSelectCommand3
        Me.daKrizniPorezStavke.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "KrizniPorezStavke", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("KrizniPorezStavkaID", "KrizniPorezStavkaID"), New System.Data.Common.DataColumnMapping("KrizniPorezID", "KrizniPorezID"), New System.Data.Common.DataColumnMapping("RadnikID", "RadnikID"), New System.Data.Common.DataColumnMapping("ObracunID", "ObracunID"), New System.Data.Common.DataColumnMapping("KrizniPorezStavkaNeto", "KrizniPorezStavkaNeto"), New System.Data.Common.DataColumnMapping("KrizniPorezStavkaIznos", "KrizniPorezStavkaIznos"), New System.Data.Common.DataColumnMapping("DatumIsplate", "DatumIsplate")})})
        Me.daKrizniPorezStavke.UpdateCommand = Me.SqlUpdateCommand3
        '
        'SqlDeleteCommand3
        '
        Me.SqlDeleteCommand3.CommandText = "DELETE FROM KrizniPorezStavke WHERE (KrizniPorezStavkaID = @Original_KrizniPorez" & _
        "StavkaID) AND (DatumIsplate = @Original_DatumIsplate OR @Original_DatumIsplate I" & _
        "S NULL AND DatumIsplate IS NULL) AND (KrizniPorezID = @Original_KrizniPorezID OR" & _
        " @Original_KrizniPorezID IS NULL AND KrizniPorezID IS NULL) AND (KrizniPorezStav" & _
        "kaIznos = @Original_KrizniPorezStavkaIznos) AND (KrizniPorezStavkaNeto = @Origin" & _
        "al_KrizniPorezStavkaNeto) AND (ObracunID = @Original_ObracunID) AND (RadnikID = " & _
        "@Original_RadnikID)"
        Me.SqlDeleteCommand3.Connection = Me.SqlConn
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezStavkaID", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezStavkaID", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DatumIsplate", System.Data.SqlDbType.DateTime, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DatumIsplate", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezID", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezID", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezStavkaIznos", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "KrizniPorezStavkaIznos", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezStavkaNeto", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "KrizniPorezStavkaNeto", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_ObracunID", System.Data.SqlDbType.NVarChar, 11, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ObracunID", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_RadnikID", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RadnikID", System.Data.DataRowVersion.Original, Nothing))
        '
        'SqlInsertCommand3
        '
        Me.SqlInsertCommand3.CommandText = "INSERT INTO KrizniPorezStavke(KrizniPorezID, RadnikID, ObracunID, KrizniPorezSta" & _
        "vkaNeto, KrizniPorezStavkaIznos, DatumIsplate) VALUES (@KrizniPorezID, @RadnikID" & _
        ", @ObracunID, @KrizniPorezStavkaNeto, @KrizniPorezStavkaIznos, @DatumIsplate); S" & _
        "ELECT KrizniPorezStavkaID, KrizniPorezID, RadnikID, ObracunID, KrizniPorezStavka" & _
        "Neto, KrizniPorezStavkaIznos, DatumIsplate FROM KrizniPorezStavke WHERE (KrizniP" & _
        "orezStavkaID = @@IDENTITY)"
        Me.SqlInsertCommand3.Connection = Me.SqlConn
        Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezID", System.Data.SqlDbType.Int, 4, "KrizniPorezID"))
        Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RadnikID", System.Data.SqlDbType.Int, 4, "RadnikID"))
        Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ObracunID", System.Data.SqlDbType.NVarChar, 11, "ObracunID"))
        Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezStavkaNeto", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "KrizniPorezStavkaNeto", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezStavkaIznos", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "KrizniPorezStavkaIznos", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DatumIsplate", System.Data.SqlDbType.DateTime, 8, "DatumIsplate"))
        '
        'SqlSelectCommand3
        '
        Me.SqlSelectCommand3.CommandText = "SELECT KrizniPorezStavkaID, KrizniPorezID, RadnikID, ObracunID, KrizniPorezStavk" & _
        "aNeto, KrizniPorezStavkaIznos, DatumIsplate FROM KrizniPorezStavke"
        Me.SqlSelectCommand3.Connection = Me.SqlConn
        '
        'SqlUpdateCommand3
        '
        Me.SqlUpdateCommand3.CommandText = "UPDATE KrizniPorezStavke SET KrizniPorezID = @KrizniPorezID, RadnikID = @RadnikID" & _
        ", ObracunID = @ObracunID, KrizniPorezStavkaNeto = @KrizniPorezStavkaNeto, KrizniP" & _
        "orezStavkaIznos = @KrizniPorezStavkaIznos, DatumIsplate = @DatumIsplate WHERE (K" & _
        "rizniPorezStavkaID = @Original_KrizniPorezStavkaID) AND (DatumIsplate = @Origina" & _
        "l_DatumIsplate OR @Original_DatumIsplate IS NULL AND DatumIsplate IS NULL) AND (" & _
        "KrizniPorezID = @Original_KrizniPorezID OR @Original_KrizniPorezID IS NULL AND K" & _
        "rizniPorezID IS NULL) AND (KrizniPorezStavkaIznos = @Original_KrizniPorezStavkaI" & _
        "znos) AND (KrizniPorezStavkaNeto = @Original_KrizniPorezStavkaNeto) AND (ObracunI" & _
        "D = @Original_ObracunID) AND (RadnikID = @Original_RadnikID); SELECT KrizniPorez" & _
        "StavkaID, KrizniPorezID, RadnikID, ObracunID, KrizniPorezStavkaNeto, KrizniPorez" & _
        "StavkaIznos, DatumIsplate FROM KrizniPorezStavke WHERE (KrizniPorezStavkaID = @K" & _
        "rizniPorezStavkaID)"
        Me.SqlUpdateCommand3.Connection = Me.SqlConn
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezID", System.Data.SqlDbType.Int, 4, "KrizniPorezID"))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RadnikID", System.Data.SqlDbType.Int, 4, "RadnikID"))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ObracunID", System.Data.SqlDbType.NVarChar, 11, "ObracunID"))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezStavkaNeto", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "KrizniPorezStavkaNeto", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezStavkaIznos", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "KrizniPorezStavkaIznos", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DatumIsplate", System.Data.SqlDbType.DateTime, 8, "DatumIsplate"))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezStavkaID", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezStavkaID", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DatumIsplate", System.Data.SqlDbType.DateTime, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DatumIsplate", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezID", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezID", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezStavkaIznos", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "KrizniPorezStavkaIznos", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezStavkaNeto", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "KrizniPorezStavkaNeto", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_ObracunID", System.Data.SqlDbType.NVarChar, 11, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ObracunID", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_RadnikID", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RadnikID", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezStavkaID", System.Data.SqlDbType.Int, 4, "KrizniPorezStavkaID"))
        '
        'daKrizniPorez
        '
        Me.daKrizniPorez.DeleteCommand = Me.SqlCommand1
        Me.daKrizniPorez.InsertCommand = Me.SqlCommand2
        Me.daKrizniPorez.SelectCommand = Me.SqlCommand3
        Me.daKrizniPorez.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "KrizniPorez", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("KrizniPorezID", "KrizniPorezID"), New System.Data.Common.DataColumnMapping("KrizniPorezStopa", "KrizniPorezStopa"), New System.Data.Common.DataColumnMapping("KrizniPorezIznos", "KrizniPorezIznos"), New System.Data.Common.DataColumnMapping("KrizniPorezNaRazliku", "KrizniPorezNaRazliku"), New System.Data.Common.DataColumnMapping("KrizniPorezModelOdobrenja", "KrizniPorezModelOdobrenja"), New System.Data.Common.DataColumnMapping("KrizniPorezPozivOdobrenja", "KrizniPorezPozivOdobrenja"), New System.Data.Common.DataColumnMapping("KrizniPorezModelZaduzenja", "KrizniPorezModelZaduzenja"), New System.Data.Common.DataColumnMapping("KrizniPorezPozivZaduzenja", "KrizniPorezPozivZaduzenja"), New System.Data.Common.DataColumnMapping("KrizniPorezPrimatelj1", "KrizniPorezPrimatelj1"), New System.Data.Common.DataColumnMapping("KrizniPorezPrimatelj2", "KrizniPorezPrimatelj2"), New System.Data.Common.DataColumnMapping("KrizniPorezSifraOpisaPlacanja", "KrizniPorezSifraOpisaPlacanja"), New System.Data.Common.DataColumnMapping("KrizniPorezOpisPlacanja", "KrizniPorezOpisPlacanja"), New System.Data.Common.DataColumnMapping("KrizniPorezPrimateljVBDI", "KrizniPorezPrimateljVBDI"), New System.Data.Common.DataColumnMapping("KrizniPorezPrimateljRacun", "KrizniPorezPrimateljRacun")})})
        Me.daKrizniPorez.UpdateCommand = Me.SqlCommand4
        '
        'SqlCommand1
        '
        Me.SqlCommand1.CommandText = "DELETE FROM KrizniPorez WHERE (KrizniPorezID = @Original_KrizniPorezID) AND (Kriz" & _
        "niPorezIznos = @Original_KrizniPorezIznos) AND (KrizniPorezModelOdobrenja = @Orig" & _
        "inal_KrizniPorezModelOdobrenja OR @Original_KrizniPorezModelOdobrenja IS NULL AN" & _
        "D KrizniPorezModelOdobrenja IS NULL) AND (KrizniPorezModelZaduzenja = @Original_K" & _
        "rizniPorezModelZaduzenja OR @Original_KrizniPorezModelZaduzenja IS NULL AND Kriz" & _
        "niPorezModelZaduzenja IS NULL) AND (KrizniPorezNaRazliku = @Original_KrizniPorez" & _
        "NaRazliku) AND (KrizniPorezOpisPlacanja = @Original_KrizniPorezOpisPlacanja OR @O" & _
        "riginal_KrizniPorezOpisPlacanja IS NULL AND KrizniPorezOpisPlacanja IS NULL) AND " & _
        "(KrizniPorezPozivOdobrenja = @Original_KrizniPorezPozivOdobrenja OR @Original_Kri" & _
        "zniPorezPozivOdobrenja IS NULL AND KrizniPorezPozivOdobrenja IS NULL) AND (Krizni" & _
        "PorezPozivZaduzenja = @Original_KrizniPorezPozivZaduzenja OR @Original_KrizniPore" & _
        "zPozivZaduzenja IS NULL AND KrizniPorezPozivZaduzenja IS NULL) AND (KrizniPorezPr" & _
        "imatelj1 = @Original_KrizniPorezPrimatelj1 OR @Original_KrizniPorezPrimatelj1 IS " & _
        "NULL AND KrizniPorezPrimatelj1 IS NULL) AND (KrizniPorezPrimatelj2 = @Original_Kr" & _
        "izniPorezPrimatelj2 OR @Original_KrizniPorezPrimatelj2 IS NULL AND KrizniPorezPri" & _
        "matelj2 IS NULL) AND (KrizniPorezPrimateljRacun = @Original_KrizniPorezPrimateljRa" & _
        "cun OR @Original_KrizniPorezPrimateljRacun IS NULL AND KrizniPorezPrimateljRacun " & _
        "IS NULL) AND (KrizniPorezPrimateljVBDI = @Original_KrizniPorezPrimateljVBDI OR @O" & _
        "riginal_KrizniPorezPrimateljVBDI IS NULL AND KrizniPorezPrimateljVBDI IS NULL) AN" & _
        "D (KrizniPorezSifraOpisaPlacanja = @Original_KrizniPorezSifraOpisaPlacanja OR @Or" & _
        "iginal_KrizniPorezSifraOpisaPlacanja IS NULL AND KrizniPorezSifraOpisaPlacanja IS" & _
        " NULL) AND (KrizniPorezStopa = @Original_KrizniPorezStopa)"
        Me.SqlCommand1.Connection = Me.SqlConn
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezID", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezID", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezIznos", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "KrizniPorezIznos", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezModelOdobrenja", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezModelOdobrenja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezModelZaduzenja", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezModelZaduzenja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezNaRazliku", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezNaRazliku", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezOpisPlacanja", System.Data.SqlDbType.NVarChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezOpisPlacanja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPozivOdobrenja", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPozivOdobrenja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPozivZaduzenja", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPozivZaduzenja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPrimatelj1", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPrimatelj1", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPrimatelj2", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPrimatelj2", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPrimateljRacun", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPrimateljRacun", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPrimateljVBDI", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPrimateljVBDI", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezSifraOpisaPlacanja", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezSifraOpisaPlacanja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezStopa", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "KrizniPorezStopa", System.Data.DataRowVersion.Original, Nothing))
        '
        'SqlCommand2
        '
        Me.SqlCommand2.CommandText = "INSERT INTO KrizniPorez(KrizniPorezID, KrizniPorezStopa, KrizniPorezIznos, Krizni" & _
        "PorezNaRazliku, KrizniPorezModelOdobrenja, KrizniPorezPozivOdobrenja, KrizniPorez" & _
        "ModelZaduzenja, KrizniPorezPozivZaduzenja, KrizniPorezPrimatelj1, KrizniPorezPri" & _
        "matelj2, KrizniPorezSifraOpisaPlacanja, KrizniPorezOpisPlacanja, KrizniPorezPrim" & _
        "ateljVBDI, KrizniPorezPrimateljRacun) VALUES (@KrizniPorezID, @KrizniPorezStopa," & _
        " @KrizniPorezIznos, @KrizniPorezNaRazliku, @KrizniPorezModelOdobrenja, @KrizniPo" & _
        "rezPozivOdobrenja, @KrizniPorezModelZaduzenja, @KrizniPorezPozivZaduzenja, @Kriz" & _
        "niPorezPrimatelj1, @KrizniPorezPrimatelj2, @KrizniPorezSifraOpisaPlacanja, @Kriz" & _
        "niPorezOpisPlacanja, @KrizniPorezPrimateljVBDI, @KrizniPorezPrimateljRacun); SEL" & _
        "ECT KrizniPorezID, KrizniPorezStopa, KrizniPorezIznos, KrizniPorezNaRazliku, Kri" & _
        "zniPorezModelOdobrenja, KrizniPorezPozivOdobrenja, KrizniPorezModelZaduzenja, Kr" & _
        "izniPorezPozivZaduzenja, KrizniPorezPrimatelj1, KrizniPorezPrimatelj2, KrizniPor" & _
        "ezSifraOpisaPlacanja, KrizniPorezOpisPlacanja, KrizniPorezPrimateljVBDI, KrizniP" & _
        "orezPrimateljRacun FROM KrizniPorez WHERE (KrizniPorezID = @KrizniPorezID)"
        Me.SqlCommand2.Connection = Me.SqlConn
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezID", System.Data.SqlDbType.Int, 4, "KrizniPorezID"))
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezStopa", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "KrizniPorezStopa", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezIznos", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "KrizniPorezIznos", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezNaRazliku", System.Data.SqlDbType.Bit, 1, "KrizniPorezNaRazliku"))
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezModelOdobrenja", System.Data.SqlDbType.Int, 4, "KrizniPorezModelOdobrenja"))
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPozivOdobrenja", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPozivOdobrenja"))
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezModelZaduzenja", System.Data.SqlDbType.Int, 4, "KrizniPorezModelZaduzenja"))
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPozivZaduzenja", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPozivZaduzenja"))
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPrimatelj1", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPrimatelj1"))
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPrimatelj2", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPrimatelj2"))
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezSifraOpisaPlacanja", System.Data.SqlDbType.Int, 4, "KrizniPorezSifraOpisaPlacanja"))
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezOpisPlacanja", System.Data.SqlDbType.NVarChar, 100, "KrizniPorezOpisPlacanja"))
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPrimateljVBDI", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPrimateljVBDI"))
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPrimateljRacun", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPrimateljRacun"))
        '
        'SqlCommand3
        '
        Me.SqlCommand3.CommandText = "SELECT KrizniPorezID, KrizniPorezStopa, KrizniPorezIznos, KrizniPorezNaRazliku, K" & _
        "rizniPorezModelOdobrenja, KrizniPorezPozivOdobrenja, KrizniPorezModelZaduzenja, " & _
        "KrizniPorezPozivZaduzenja, KrizniPorezPrimatelj1, KrizniPorezPrimatelj2, KrizniP" & _
        "orezSifraOpisaPlacanja, KrizniPorezOpisPlacanja, KrizniPorezPrimateljVBDI, Krizni" & _
        "PorezPrimateljRacun FROM KrizniPorez ORDER BY KrizniPorezIznos ASC"
        Me.SqlCommand3.Connection = Me.SqlConn
        '
        'SqlCommand4
        '
        Me.SqlCommand4.CommandText = "UPDATE KrizniPorez SET KrizniPorezID = @KrizniPorezID, KrizniPorezStopa = @KrizniP" & _
        "orezStopa, KrizniPorezIznos = @KrizniPorezIznos, KrizniPorezNaRazliku = @KrizniP" & _
        "orezNaRazliku, KrizniPorezModelOdobrenja = @KrizniPorezModelOdobrenja, KrizniPor" & _
        "ezPozivOdobrenja = @KrizniPorezPozivOdobrenja, KrizniPorezModelZaduzenja = @Kriz" & _
        "niPorezModelZaduzenja, KrizniPorezPozivZaduzenja = @KrizniPorezPozivZaduzenja, K" & _
        "rizniPorezPrimatelj1 = @KrizniPorezPrimatelj1, KrizniPorezPrimatelj2 = @KrizniPo" & _
        "rezPrimatelj2, KrizniPorezSifraOpisaPlacanja = @KrizniPorezSifraOpisaPlacanja, K" & _
        "rizniPorezOpisPlacanja = @KrizniPorezOpisPlacanja, KrizniPorezPrimateljVBDI = @Kr" & _
        "izniPorezPrimateljVBDI, KrizniPorezPrimateljRacun = @KrizniPorezPrimateljRacun W" & _
        "HERE (KrizniPorezID = @Original_KrizniPorezID) AND (KrizniPorezIznos = @Original" & _
        "_KrizniPorezIznos) AND (KrizniPorezModelOdobrenja = @Original_KrizniPorezModelOd" & _
        "obrenja OR @Original_KrizniPorezModelOdobrenja IS NULL AND KrizniPorezModelOdobre" & _
        "nja IS NULL) AND (KrizniPorezModelZaduzenja = @Original_KrizniPorezModelZaduzenj" & _
        "a OR @Original_KrizniPorezModelZaduzenja IS NULL AND KrizniPorezModelZaduzenja IS" & _
        " NULL) AND (KrizniPorezNaRazliku = @Original_KrizniPorezNaRazliku) AND (KrizniPor" & _
        "ezOpisPlacanja = @Original_KrizniPorezOpisPlacanja OR @Original_KrizniPorezOpisP" & _
        "lacanja IS NULL AND KrizniPorezOpisPlacanja IS NULL) AND (KrizniPorezPozivOdobren" & _
        "ja = @Original_KrizniPorezPozivOdobrenja OR @Original_KrizniPorezPozivOdobrenja I" & _
        "S NULL AND KrizniPorezPozivOdobrenja IS NULL) AND (KrizniPorezPozivZaduzenja = @O" & _
        "riginal_KrizniPorezPozivZaduzenja OR @Original_KrizniPorezPozivZaduzenja IS NULL " & _
        "AND KrizniPorezPozivZaduzenja IS NULL) AND (KrizniPorezPrimatelj1 = @Original_Kri" & _
        "zniPorezPrimatelj1 OR @Original_KrizniPorezPrimatelj1 IS NULL AND KrizniPorezPrim" & _
        "atelj1 IS NULL) AND (KrizniPorezPrimatelj2 = @Original_KrizniPorezPrimatelj2 OR @" & _
        "Original_KrizniPorezPrimatelj2 IS NULL AND KrizniPorezPrimatelj2 IS NULL) AND (Kri" & _
        "zniPorezPrimateljRacun = @Original_KrizniPorezPrimateljRacun OR @Original_Krizni" & _
        "PorezPrimateljRacun IS NULL AND KrizniPorezPrimateljRacun IS NULL) AND (KrizniPor" & _
        "ezPrimateljVBDI = @Original_KrizniPorezPrimateljVBDI OR @Original_KrizniPorezPrim" & _
        "ateljVBDI IS NULL AND KrizniPorezPrimateljVBDI IS NULL) AND (KrizniPorezSifraOpis" & _
        "aPlacanja = @Original_KrizniPorezSifraOpisaPlacanja OR @Original_KrizniPorezSifra" & _
        "OpisaPlacanja IS NULL AND KrizniPorezSifraOpisaPlacanja IS NULL) AND (KrizniPorez" & _
        "Stopa = @Original_KrizniPorezStopa); SELECT KrizniPorezID, KrizniPorezStopa, Kriz" & _
        "niPorezIznos, KrizniPorezNaRazliku, KrizniPorezModelOdobrenja, KrizniPorezPozivO" & _
        "dobrenja, KrizniPorezModelZaduzenja, KrizniPorezPozivZaduzenja, KrizniPorezPrimat" & _
        "elj1, KrizniPorezPrimatelj2, KrizniPorezSifraOpisaPlacanja, KrizniPorezOpisPlacan" & _
        "ja, KrizniPorezPrimateljVBDI, KrizniPorezPrimateljRacun FROM KrizniPorez WHERE (K" & _
        "rizniPorezID = @KrizniPorezID)"
        Me.SqlCommand4.Connection = Me.SqlConn
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezID", System.Data.SqlDbType.Int, 4, "KrizniPorezID"))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezStopa", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "KrizniPorezStopa", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezIznos", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "KrizniPorezIznos", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezNaRazliku", System.Data.SqlDbType.Bit, 1, "KrizniPorezNaRazliku"))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezModelOdobrenja", System.Data.SqlDbType.Int, 4, "KrizniPorezModelOdobrenja"))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPozivOdobrenja", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPozivOdobrenja"))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezModelZaduzenja", System.Data.SqlDbType.Int, 4, "KrizniPorezModelZaduzenja"))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPozivZaduzenja", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPozivZaduzenja"))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPrimatelj1", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPrimatelj1"))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPrimatelj2", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPrimatelj2"))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezSifraOpisaPlacanja", System.Data.SqlDbType.Int, 4, "KrizniPorezSifraOpisaPlacanja"))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezOpisPlacanja", System.Data.SqlDbType.NVarChar, 100, "KrizniPorezOpisPlacanja"))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPrimateljVBDI", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPrimateljVBDI"))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPrimateljRacun", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPrimateljRacun"))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezID", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezID", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezIznos", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "KrizniPorezIznos", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezModelOdobrenja", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezModelOdobrenja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezModelZaduzenja", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezModelZaduzenja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezNaRazliku", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezNaRazliku", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezOpisPlacanja", System.Data.SqlDbType.NVarChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezOpisPlacanja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPozivOdobrenja", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPozivOdobrenja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPozivZaduzenja", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPozivZaduzenja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPrimatelj1", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPrimatelj1", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPrimatelj2", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPrimatelj2", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPrimateljRacun", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPrimateljRacun", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPrimateljVBDI", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPrimateljVBDI", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezSifraOpisaPlacanja", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezSifraOpisaPlacanja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezStopa", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "KrizniPorezStopa", System.Data.DataRowVersion.Original, Nothing))
        '
        'dsKrizniPorez
        '
        Me.dsKrizniPorez.DataSetName = "KrizniPorezDS"
        Me.dsKrizniPorez.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'UltraButton1
        '
        Appearance56.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance56.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance56.FontData.UnderlineAsString = "True"
        Appearance56.ForeColor = System.Drawing.Color.Black
        Appearance56.Image = 7
        Appearance56.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.UltraButton1.Appearance = Appearance56
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.UltraButton1.ImageList = Me.imlOznake
        Me.UltraButton1.ImageSize = New System.Drawing.Size(11, 11)
        Me.UltraButton1.Location = New System.Drawing.Point(284, 2)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.ShowFocusRect = False
        Me.UltraButton1.Size = New System.Drawing.Size(152, 18)
        Me.UltraButton1.TabIndex = 213
        Me.UltraButton1.Text = "Rekapitulacija doprinosa"
        Me.UltraButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmObracun
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1174, 610)
        Me.ControlBox = False
        Me.Controls.Add(Me.frmObracun_Fill_Panel)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.KeyPreview = True
        Me.Name = "frmObracun"
        Me.Text = "  Obračun plaće  "
        Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRekapitulacija1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.ugrdBruto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvBruto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ObracunDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.ugrdNeto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvNeto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unePostotak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneIznosi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.ugrdObustave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvObustave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        CType(Me.ugrdOlaksice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvOlaksice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.obracunPorezaWarningPanel.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadnikDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.sifraobracuna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DATUMOBRACUNASTAZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OBRACUNSKAOSNOVICA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.osnovnioo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.ucboNetoElementi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NetoElementDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucboBrutoElementi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrutoElementDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uebRadniciUObracunu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uebRadniciUObracunu.ResumeLayout(False)
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utabRadnikZaduzenja, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utabRadnikZaduzenja.ResumeLayout(False)
        CType(Me.ElementDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ObustavaDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.dvSumiraniPorez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ElementDataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OlaksiceDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ObracunDataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmObracun_Fill_Panel.ResumeLayout(False)
        CType(Me.dsKrizniPorez, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
