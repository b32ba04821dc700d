' Loads a payroll calculation record and its child levels into the typed OBRACUNSet, copying
' reader columns into typed rows. Each child level 2 to 8 follows the same pattern: a blank row
' carrying the parent keys is created, a scan starts, and rows are loaded while that level's
' RcdFound flag is nonzero, after which the scan is closed. The current rows, the RcdFound flags,
' Gx_mode and the cached original column values are class fields shared by these methods, so calls
' must follow the order the loaders use. ReadRowObracun captures original values and removal state
' for a row being written, and CheckExtendedTableObracun limits the calculation kind to two codes.
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports Vallevan.Data
Imports Vallevan.Utils
Imports Vallevan.Utils.Constants

Partial Public Class OBRACUNDataAdapter
    Inherits System.MarshalByRefObject
    Implements Global.System.Data.IDataAdapter, Global.ZalbeNex.IOBRACUNDataAdapter

    ' record exists flag

    ' Data store object. We need it to initialize the connection at runtime.

    ' Connection object.

    ' Command object.

    ' Reader object. We reassign this to the actual reader object retrieved from the command.

    ' Mode is set by all level Select functions, that is the ones who start with "ScanStart"...
    ' ...and that usually position a FOR cursor to search some rows


    Private Sub ScanLoadObracun1()
      ' Set before any column is read, so that AfterConfirmObracun1 passes Select as the mode in
      ' its event args after a load.
      Gx_mode = Global.System.Data.StatementType.Select
      ' When the reader has no further row, neither RcdFound80 nor rowOBRACUN1 is touched here, so
      ' both keep whatever values they held before.
      If cmOBRACUN1Select2.HasMoreRows Then
        RcdFound80 = 1
        ' Columns are read by ordinal starting at 1, and ordinal 0 is not read here. The order
        ' must match the select's column list exactly, because one added or moved column would
        ' shift every later assignment into the wrong field.
        rowOBRACUN1("PREZIME") = dsDefault.Db.GetString(OBRACUN1Select2, 1)
        rowOBRACUN1("IME") = dsDefault.Db.GetString(OBRACUN1Select2, 2)
        rowOBRACUN1("JMBG") = dsDefault.Db.GetString(OBRACUN1Select2, 3)
        rowOBRACUN1("OIB") = dsDefault.Db.GetString(OBRACUN1Select2, 4)
        ' The period dates, like the other dated columns below, go through GetDateTime, while
        ' amounts are read as Double or Decimal depending on the column.
        rowOBRACUN1("PocetakPerioda") = dsDefault.Db.GetDateTime(OBRACUN1Select2, 5)
        rowOBRACUN1("ZavrsetakPerioda") = dsDefault.Db.GetDateTime(OBRACUN1Select2, 6)
        rowOBRACUN1("ZasticeniIznos") = dsDefault.Db.GetDouble(OBRACUN1Select2, 7)
        rowOBRACUN1("ADRESA") = dsDefault.Db.GetString(OBRACUN1Select2, 8)
        rowOBRACUN1("DATUMRODJENJA") = dsDefault.Db.GetDateTime(OBRACUN1Select2, 9)
        rowOBRACUN1("SPOL") = dsDefault.Db.GetString(OBRACUN1Select2, 10)
        rowOBRACUN1("OPCINARADANAZIVOPCINE") = dsDefault.Db.GetString(OBRACUN1Select2, 11)
        rowOBRACUN1("OPCINARADAPRIREZ") = dsDefault.Db.GetDecimal(OBRACUN1Select2, 12)
        rowOBRACUN1("OPCINASTANOVANJANAZIVOPCINE") = dsDefault.Db.GetString(OBRACUN1Select2, 13)
        rowOBRACUN1("OPCINASTANOVANJAPRIREZ") = dsDefault.Db.GetDecimal(OBRACUN1Select2, 14)
        rowOBRACUN1("SIFRAOPCINESTANOVANJA") = dsDefault.Db.GetString(OBRACUN1Select2, 15)
        rowOBRACUN1("NAZIVBENEFICIRANI") = dsDefault.Db.GetString(OBRACUN1Select2, 16)
        rowOBRACUN1("BROJPRIZNATIHMJESECI") = dsDefault.Db.GetInt16(OBRACUN1Select2, 17)
        rowOBRACUN1("NAZIVBANKE1") = dsDefault.Db.GetString(OBRACUN1Select2, 18)
        rowOBRACUN1("NAZIVBANKE2") = dsDefault.Db.GetString(OBRACUN1Select2, 19)
        rowOBRACUN1("NAZIVBANKE3") = dsDefault.Db.GetString(OBRACUN1Select2, 20)
        rowOBRACUN1("VBDIBANKE") = dsDefault.Db.GetString(OBRACUN1Select2, 21)
        rowOBRACUN1("ZRNBANKE") = dsDefault.Db.GetString(OBRACUN1Select2, 22)
        rowOBRACUN1("TEKUCI") = dsDefault.Db.GetString(OBRACUN1Select2, 23)
        ' Ordinals 24 and 25 hold the net payment description code and its text; both are stored
        ' as strings.
        rowOBRACUN1("SIFRAOPISAPLACANJANETO") = dsDefault.Db.GetString(OBRACUN1Select2, 24)
        rowOBRACUN1("OPISPLACANJANETO") = dsDefault.Db.GetString(OBRACUN1Select2, 25)
        rowOBRACUN1("BROJMIROVINSKOG") = dsDefault.Db.GetString(OBRACUN1Select2, 26)
        rowOBRACUN1("BROJZDRAVSTVENOG") = dsDefault.Db.GetString(OBRACUN1Select2, 27)
        rowOBRACUN1("MBO") = dsDefault.Db.GetString(OBRACUN1Select2, 28)
        rowOBRACUN1("POSTOTAKOSLOBODJENJAODPOREZA") = dsDefault.Db.GetDecimal(OBRACUN1Select2, 29)
        rowOBRACUN1("KOEFICIJENT") = dsDefault.Db.GetDecimal(OBRACUN1Select2, 30)
        rowOBRACUN1("OBRACUNSKIKOEFICIJENT") = dsDefault.Db.GetDecimal(OBRACUN1Select2, 31)
        rowOBRACUN1("NAZIVRADNOMJESTO") = dsDefault.Db.GetString(OBRACUN1Select2, 32)
        rowOBRACUN1("NAZIVSTRUCNASPREMA") = dsDefault.Db.GetString(OBRACUN1Select2, 33)
        rowOBRACUN1("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = dsDefault.Db.GetString(OBRACUN1Select2, 34)
        rowOBRACUN1("NAZIVSTRUKA") = dsDefault.Db.GetString(OBRACUN1Select2, 35)
        rowOBRACUN1("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = dsDefault.Db.GetString(OBRACUN1Select2, 36)
        rowOBRACUN1("AKTIVAN") = dsDefault.Db.GetBoolean(OBRACUN1Select2, 37)
        rowOBRACUN1("ISKORISTENOOO") = dsDefault.Db.GetDecimal(OBRACUN1Select2, 38)
        rowOBRACUN1("OBRACUNATIPRIREZ") = dsDefault.Db.GetDecimal(OBRACUN1Select2, 39)
        rowOBRACUN1("faktoo") = dsDefault.Db.GetDecimal(OBRACUN1Select2, 40)
        rowOBRACUN1("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI") = dsDefault.Db.GetDateTime(OBRACUN1Select2, 41)
        rowOBRACUN1("TJEDNIFONDSATI") = dsDefault.Db.GetDecimal(OBRACUN1Select2, 42)
        rowOBRACUN1("TJEDNIFONDSATISTAZ") = dsDefault.Db.GetDecimal(OBRACUN1Select2, 43)
        rowOBRACUN1("GODINESTAZA") = dsDefault.Db.GetInt16(OBRACUN1Select2, 44)
        rowOBRACUN1("MJESECISTAZA") = dsDefault.Db.GetInt16(OBRACUN1Select2, 45)
        rowOBRACUN1("DANISTAZA") = dsDefault.Db.GetInt16(OBRACUN1Select2, 46)
        rowOBRACUN1("DATUMPRESTANKARADNOGODNOSA") = dsDefault.Db.GetDateTime(OBRACUN1Select2, 47)
        rowOBRACUN1("NAZIVTITULA") = dsDefault.Db.GetString(OBRACUN1Select2, 48)
        rowOBRACUN1("ZBIRNINETO") = dsDefault.Db.GetBoolean(OBRACUN1Select2, 49)
        rowOBRACUN1("UZIMAUOBZIROSNOVICEDOPRINOSA") = dsDefault.Db.GetBoolean(OBRACUN1Select2, 50)
        rowOBRACUN1("ORGANIZACIJSKIDIO") = dsDefault.Db.GetString(OBRACUN1Select2, 51)
        rowOBRACUN1("IPIDENTIFIKATOR") = dsDefault.Db.GetString(OBRACUN1Select2, 52)
        ' From ordinal 53 onward the reader yields the foreign key IDs behind the names read
        ' above, such as the employee, bank and benefit category.
        rowOBRACUN1("IDRADNIK") = dsDefault.Db.GetInt32(OBRACUN1Select2, 53)
        rowOBRACUN1("IDBANKE") = dsDefault.Db.GetInt32(OBRACUN1Select2, 54)
        rowOBRACUN1("IDBENEFICIRANI") = dsDefault.Db.GetString(OBRACUN1Select2, 55)
        ' Without a benefit category the recognised months are 0, as the other loaders set them.
        If rowOBRACUN1.IsIDBENEFICIRANINull Then rowOBRACUN1("BROJPRIZNATIHMJESECI") = 0
        rowOBRACUN1("IDTITULA") = dsDefault.Db.GetInt32(OBRACUN1Select2, 56)
        rowOBRACUN1("IDRADNOMJESTO") = dsDefault.Db.GetInt32(OBRACUN1Select2, 57)
        rowOBRACUN1("IDSTRUCNASPREMA") = dsDefault.Db.GetInt32(OBRACUN1Select2, 58)
        rowOBRACUN1("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA") = dsDefault.Db.GetInt32(OBRACUN1Select2, 59)
        rowOBRACUN1("IDSTRUKA") = dsDefault.Db.GetInt32(OBRACUN1Select2, 60)
        rowOBRACUN1("IDORGDIO") = dsDefault.Db.GetInt32(OBRACUN1Select2, 61)
        rowOBRACUN1("OPCINARADAIDOPCINE") = dsDefault.Db.GetString(OBRACUN1Select2, 62)
        rowOBRACUN1("OPCINASTANOVANJAIDOPCINE") = dsDefault.Db.GetString(OBRACUN1Select2, 63)
        rowOBRACUN1("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") = dsDefault.Db.GetInt32(OBRACUN1Select2, 64)
      End If
    End Sub
    ''' <summary>
    ''' The reader is closed before its connection is released, because a connection cannot be
    ''' closed cleanly while its reader is still open on it.
    ''' </summary>
    Private Sub ScanEndObracun1()
      OBRACUN1Select2.Close()
      dsDefault.CloseConnection(connOBRACUN1Select2)
    End Sub
    ''' <summary>
    ''' Raises the level-1 updating event with the current row and whatever Gx_mode holds, so
    ''' handlers see the mode last set by a scan or by ReadRowObracun.
    ''' </summary>
    Private Sub AfterConfirmObracun1()
      OnOBRACUN1Updating(New OBRACUN1EventArgs(rowOBRACUN1, Gx_mode))
    End Sub

    ''' <summary>
    ''' The new row is only created, not added to its table. It copies IDOBRACUN and IDRADNIK from
    ''' rowOBRACUN1, so rowOBRACUN1 must already point at the parent row before this is called.
    ''' </summary>
    Private Sub CreateNewRowObracun2()
      rowOBRACUN2 = OBRACUNSet.OBRACUN2.NewOBRACUN2Row()
      rowOBRACUN2.IDOBRACUN = rowOBRACUN1.IDOBRACUN
      rowOBRACUN2.IDRADNIK = rowOBRACUN1.IDRADNIK
    End Sub
    ''' <summary>
    ''' The blank keyed row must exist before the scan starts, because the load step fills that row
    ''' from the first record the scan finds.
    ''' </summary>
    Private Sub LoadChildObracun2()
      CreateNewRowObracun2()
      ScanStartObracun2()
      LoadDataObracun2()
    End Sub
    Private Sub LoadDataObracun2()
      ' The loop body never changes RcdFound81 itself, so the loop ends only when a scan call sets
      ' the flag to 0. When the scan finds no rows, the body never runs.
      While RcdFound81 <> 0
        LoadRowObracun2()

        ' A fresh keyed row is made after each load and before advancing, so the next record fills
        ' its own row object instead of overwriting the one just loaded.
        CreateNewRowObracun2()
        ScanNextObracun2()
      End While

      ' Reached after the last row and also when no row was found, so the scan is closed in both
      ' cases.
      ScanEndObracun2()
    End Sub
    Private Sub CreateNewRowObracun3()
      rowOBRACUN3 = OBRACUNSet.OBRACUN3.NewOBRACUN3Row()
      rowOBRACUN3.IDOBRACUN = rowOBRACUN1.IDOBRACUN
      rowOBRACUN3.IDRADNIK = rowOBRACUN1.IDRADNIK
    End Sub
    ''' <summary>
    ''' Level 3 repeats the level-2 sequence, using RcdFound82 as its found flag and rowOBRACUN3 as
    ''' its working row.
    ''' </summary>
    Private Sub LoadChildObracun3()
      CreateNewRowObracun3()
      ScanStartObracun3()
      LoadDataObracun3()
    End Sub
    Private Sub LoadDataObracun3()
      ' This loop runs until a scan call clears RcdFound82.
      While RcdFound82 <> 0
        LoadRowObracun3()

        CreateNewRowObracun3()
        ScanNextObracun3()
      End While

      ScanEndObracun3()
    End Sub
    Private Sub CreateNewRowObracun4()
      rowOBRACUN4 = OBRACUNSet.OBRACUN4.NewOBRACUN4Row()
      rowOBRACUN4.IDOBRACUN = rowOBRACUN1.IDOBRACUN
      rowOBRACUN4.IDRADNIK = rowOBRACUN1.IDRADNIK
    End Sub
    ''' <summary>
    ''' Level 4 repeats the level-2 sequence, using RcdFound83 as its found flag and rowOBRACUN4 as
    ''' its working row.
    ''' </summary>
    Private Sub LoadChildObracun4()
      CreateNewRowObracun4()
      ScanStartObracun4()
      LoadDataObracun4()
    End Sub
    Private Sub LoadDataObracun4()
      While RcdFound83 <> 0
        LoadRowObracun4()

        CreateNewRowObracun4()
        ScanNextObracun4()
      End While

      ScanEndObracun4()
    End Sub
    Private Sub CreateNewRowObracun5()
      rowOBRACUN5 = OBRACUNSet.OBRACUN5.NewOBRACUN5Row()
      rowOBRACUN5.IDOBRACUN = rowOBRACUN1.IDOBRACUN
      rowOBRACUN5.IDRADNIK = rowOBRACUN1.IDRADNIK
    End Sub
    ''' <summary>
    ''' Level 5 repeats the level-2 sequence, using RcdFound84 as its found flag.
    ''' </summary>
    Private Sub LoadChildObracun5()
      CreateNewRowObracun5()
      ScanStartObracun5()
      LoadDataObracun5()
    End Sub
    Private Sub LoadDataObracun5()
      While RcdFound84 <> 0
        LoadRowObracun5()

        CreateNewRowObracun5()
        ScanNextObracun5()
      End While

      ScanEndObracun5()
    End Sub
    Private Sub CreateNewRowObracun6()
      rowOBRACUN6 = OBRACUNSet.OBRACUN6.NewOBRACUN6Row()
      rowOBRACUN6.IDOBRACUN = rowOBRACUN1.IDOBRACUN
      rowOBRACUN6.IDRADNIK = rowOBRACUN1.IDRADNIK
    End Sub
    ''' <summary>
    ''' Level 6 repeats the level-2 sequence, using RcdFound85 as its found flag.
    ''' </summary>
    Private Sub LoadChildObracun6()
      CreateNewRowObracun6()
      ScanStartObracun6()
      LoadDataObracun6()
    End Sub
    Private Sub LoadDataObracun6()
      While RcdFound85 <> 0
        LoadRowObracun6()

        CreateNewRowObracun6()
        ScanNextObracun6()
      End While

      ScanEndObracun6()
    End Sub
    Private Sub CreateNewRowObracun7()
      rowOBRACUN7 = OBRACUNSet.OBRACUN7.NewOBRACUN7Row()
      rowOBRACUN7.IDOBRACUN = rowOBRACUN1.IDOBRACUN
      rowOBRACUN7.IDRADNIK = rowOBRACUN1.IDRADNIK
    End Sub
    ''' <summary>
    ''' Level 7 repeats the level-2 sequence, using RcdFound86 as its found flag.
    ''' </summary>
    Private Sub LoadChildObracun7()
      CreateNewRowObracun7()
      ScanStartObracun7()
      LoadDataObracun7()
    End Sub
    Private Sub LoadDataObracun7()
      While RcdFound86 <> 0
        LoadRowObracun7()

        CreateNewRowObracun7()
        ScanNextObracun7()
      End While

      ScanEndObracun7()
    End Sub
    Private Sub CreateNewRowObracun8()
      rowOBRACUN8 = OBRACUNSet.OBRACUN8.NewOBRACUN8Row()
      rowOBRACUN8.IDOBRACUN = rowOBRACUN1.IDOBRACUN
      rowOBRACUN8.IDRADNIK = rowOBRACUN1.IDRADNIK
    End Sub
    ''' <summary>
    ''' Level 8 repeats the level-2 sequence, using RcdFound87 as its found flag.
    ''' </summary>
    Private Sub LoadChildObracun8()
      CreateNewRowObracun8()
      ScanStartObracun8()
      LoadDataObracun8()
    End Sub
    Private Sub LoadDataObracun8()
      While RcdFound87 <> 0
        LoadRowObracun8()

        CreateNewRowObracun8()
        ScanNextObracun8()
      End While

      ScanEndObracun8()
    End Sub

    ''' <summary>
    ''' Only this call attaches rowOBRACUN1 to the OBRACUN1 table; the child-level row builders
    ''' never add their rows themselves.
    ''' </summary>
    Private Sub AddRowObracun1()
      OBRACUNSet.OBRACUN1.AddOBRACUN1Row(rowOBRACUN1)
    End Sub
    ''' <summary>
    ''' Looks up the record by primary key first. The record and its children are loaded only when
    ''' RcdFound79 is exactly 1; otherwise the dataset stays unchanged.
    ''' </summary>
    Private Sub LoadTableObracun()
      GetByPrimaryKey()
      If RcdFound79 = 1 Then
        AddRowObracun()
        LoadChildObracun1()
      End If
    End Sub
    ''' <summary>
    ''' Skips the key lookup and assumes rowOBRACUN already holds a record to add, then loads its
    ''' children.
    ''' </summary>
    Private Sub LoadRowObracun()
      AddRowObracun()
      LoadChildObracun1()
    End Sub
    Private Sub ReadRowObracun()
      ' The mode follows the row state, so a Deleted, Added or Modified row is processed in the
      ' matching mode.
      Gx_mode = Vallevan.Utils.Mode.FromRowState(rowOBRACUN.RowState)
      ' Reading the current version of a deleted DataRow throws, so the time parts of the date
      ' columns are reset only on rows that are not deleted.
      If rowOBRACUN.RowState <> System.Data.DataRowState.Deleted Then
        rowOBRACUN("DATUMISPLATE") = Vallevan.Utils.DateTimeUtil.ResetTimeObject(rowOBRACUN("DATUMISPLATE"))
        rowOBRACUN("DATUMOBRACUNASTAZA") = Vallevan.Utils.DateTimeUtil.ResetTimeObject(rowOBRACUN("DATUMOBRACUNASTAZA"))
      End If
      ' An Added row has no Original version, and asking for one throws. For example, a new row
      ' with MJESECOBRACUNA = 3 stores 3 as its "original", while a modified row stores the value
      ' it had before the edit.
      If rowOBRACUN.RowState <> System.Data.DataRowState.Added Then
        m__VRSTAOBRACUNAOriginal = rowOBRACUN("VRSTAOBRACUNA", System.Data.DataRowVersion.Original)
        m__MJESECOBRACUNAOriginal = rowOBRACUN("MJESECOBRACUNA", System.Data.DataRowVersion.Original)
        m__GODINAOBRACUNAOriginal = rowOBRACUN("GODINAOBRACUNA", System.Data.DataRowVersion.Original)
        m__MJESECISPLATEOriginal = rowOBRACUN("MJESECISPLATE", System.Data.DataRowVersion.Original)
        m__GODINAISPLATEOriginal = rowOBRACUN("GODINAISPLATE", System.Data.DataRowVersion.Original)
        m__DATUMISPLATEOriginal = rowOBRACUN("DATUMISPLATE", System.Data.DataRowVersion.Original)
        m__tjednifondsatiobracunOriginal = rowOBRACUN("tjednifondsatiobracun", System.Data.DataRowVersion.Original)
        m__MJESECNIFONDSATIOBRACUNOriginal = rowOBRACUN("MJESECNIFONDSATIOBRACUN", System.Data.DataRowVersion.Original)
        m__OSNOVNIOOOriginal = rowOBRACUN("OSNOVNIOO", System.Data.DataRowVersion.Original)
        m__OBRACUNSKAOSNOVICAOriginal = rowOBRACUN("OBRACUNSKAOSNOVICA", System.Data.DataRowVersion.Original)
        m__DATUMOBRACUNASTAZAOriginal = rowOBRACUN("DATUMOBRACUNASTAZA", System.Data.DataRowVersion.Original)
        m__OBRPOSTOTNIHOriginal = rowOBRACUN("OBRPOSTOTNIH", System.Data.DataRowVersion.Original)
        m__OBRFIKSNIHOriginal = rowOBRACUN("OBRFIKSNIH", System.Data.DataRowVersion.Original)
        m__OBRKREDITNIHOriginal = rowOBRACUN("OBRKREDITNIH", System.Data.DataRowVersion.Original)
        m__ZAKLJOriginal = rowOBRACUN("ZAKLJ", System.Data.DataRowVersion.Original)
        m__SVRHAOBRACUNAOriginal = rowOBRACUN("SVRHAOBRACUNA", System.Data.DataRowVersion.Original)
      Else
        m__VRSTAOBRACUNAOriginal = rowOBRACUN("VRSTAOBRACUNA")
        m__MJESECOBRACUNAOriginal = rowOBRACUN("MJESECOBRACUNA")
        m__GODINAOBRACUNAOriginal = rowOBRACUN("GODINAOBRACUNA")
        m__MJESECISPLATEOriginal = rowOBRACUN("MJESECISPLATE")
        m__GODINAISPLATEOriginal = rowOBRACUN("GODINAISPLATE")
        m__DATUMISPLATEOriginal = rowOBRACUN("DATUMISPLATE")
        m__tjednifondsatiobracunOriginal = rowOBRACUN("tjednifondsatiobracun")
        m__MJESECNIFONDSATIOBRACUNOriginal = rowOBRACUN("MJESECNIFONDSATIOBRACUN")
        m__OSNOVNIOOOriginal = rowOBRACUN("OSNOVNIOO")
        m__OBRACUNSKAOSNOVICAOriginal = rowOBRACUN("OBRACUNSKAOSNOVICA")
        m__DATUMOBRACUNASTAZAOriginal = rowOBRACUN("DATUMOBRACUNASTAZA")
        m__OBRPOSTOTNIHOriginal = rowOBRACUN("OBRPOSTOTNIH")
        m__OBRFIKSNIHOriginal = rowOBRACUN("OBRFIKSNIH")
        m__OBRKREDITNIHOriginal = rowOBRACUN("OBRKREDITNIH")
        m__ZAKLJOriginal = rowOBRACUN("ZAKLJ")
        m__SVRHAOBRACUNAOriginal = rowOBRACUN("SVRHAOBRACUNA")
      End If
      ' save the remove flag now. in after delete this flag can be changed
      ' so the outer adapter doesn't know wheter to call the row's delete method.
      _Gxremove = rowOBRACUN.RowState = System.Data.DataRowState.Deleted
      ' in before/after delete the row to be removed must be given a chance to change.
      If _Gxremove Then
        ' rowOBRACUN is repointed to the row returned by CloneOriginalDataRow, so later steps on a
        ' removal use that row. _Gxremove was already set from the deleted state before this
        ' point.
        rowOBRACUN = CType(DataSetUtil.CloneOriginalDataRow(rowOBRACUN), OBRACUNDataSet.OBRACUNRow)
      End If
    End Sub
    ''' <summary>
    ''' Accepts only PL or DD after trimming trailing spaces, and the comparison is case-sensitive
    ''' because ignoreCase is False. For example, "PL  " passes, while "pl" or "XX" throws
    ''' VRSTAOBRACUNAOutOfRangeException.
    ''' </summary>
    Private Sub CheckExtendedTableObracun()
      If Not ((String.Compare(rowOBRACUN.VRSTAOBRACUNA.TrimEnd(" "c), _
        ("PL").TrimEnd(" "c), False, System.Globalization.CultureInfo.CurrentCulture) = 0) OrElse _
        (String.Compare(rowOBRACUN.VRSTAOBRACUNA.TrimEnd(" "c), _
        ("DD").TrimEnd(" "c), False, System.Globalization.CultureInfo.CurrentCulture) = 0)) Then
        Throw New VRSTAOBRACUNAOutOfRangeException("Field VRSTAOBRACUNA is out of range")
      End If

    End Sub


  End Class
