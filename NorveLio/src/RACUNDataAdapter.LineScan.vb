' Keeps RACUN1 item rows and their RACUN header row in step for this adapter.
' OnDeleteControlsRacun1 refreshes one item from PROIZVOD, POREZ and DJELATNIK lookups, recomputes
' the item's derived amounts and moves the header PDV total by the item's change. The scan methods
' step a reader over the stored items of one header: ScanStartRacun1 opens it, ScanNextRacun1 or
' SkipNextRacun1 advance it, and ScanEndRacun1 closes it. State is shared through rowRACUN,
' rowRACUN1, Gx_mode, RcdFound61 and the open command and reader fields. ReadRowRacun captures a
' header row's original values before the header is saved.
Option Strict Off

Imports Vallevan.Data
Imports System.Text

Imports System.Data.SqlClient
Imports System.Xml.XPath
Imports Vallevan.Error
Imports Vallevan.Web
Imports VGHelper

Partial Public Class RACUNDataAdapter
   Inherits System.MarshalByRefObject
   Implements System.Data.IDataAdapter
   Implements IRACUNDataAdapter

#Region "RACUN1Select2 level detail"

#End Region


  ''' <summary>
  ''' Handles insert, update and delete alike: it refills lookup fields, then recomputes pdvstavke,
  ''' rabatiznos, netto and iznos from cijenaproizvoda, rabat and KOLICINAPROIZVODA. Example: price
  ''' 100, rabat 10, quantity 3 and STOPA 20 give a per-unit rabat of 10, netto 90, iznos 270 and
  ''' pdvstavke 54, before each RoundUP.
  ''' </summary>
  Private Sub OnDeleteControlsRacun1()

      StandaloneModalRacun1()

      ''Calculated and foreign key logic

		Dim cmProizvodTMPProizvodX As ReadOnlyCommand
		Dim connProizvodTMPProizvodX As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		cmProizvodTMPProizvodX = connProizvodTMPProizvodX.GetCommand("SELECT [IDPOREZ], [CIJENA], [NABAVNA], [NAZIVPROIZVOD] FROM [PROIZVOD] (NOLOCK) WHERE [IDPROIZVOD] = @IDPROIZVOD ", False)
		' The parameter is added only when the command has none, so a command object used again
		' never gets a second @IDPROIZVOD.
		If cmProizvodTMPProizvodX.IDbCommand.Parameters.Count = 0 Then
			cmProizvodTMPProizvodX.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPROIZVOD", SqlDbType.Int))
		End If
		cmProizvodTMPProizvodX.SetParameter(0, rowRACUN1("IDPROIZVOD"))

		Dim rdrProizvodTMPProizvodX As System.Data.IDataReader = cmProizvodTMPProizvodX.FetchData()
		' When no PROIZVOD row matches, CIJENA, NABAVNA and NAZIVPROIZVOD keep whatever the item
		' row already held.
		If cmProizvodTMPProizvodX.HasMoreRows Then
			' The flag passed with the IDPOREZ column is the one tested next, and it decides
			' whether the POREZ rate lookup runs.
			m_IDPOREZ = dsDefault.Db.GetInt32(rdrProizvodTMPProizvodX, 0, m__IDPOREZIsNull)
			rowRACUN1("CIJENA") = dsDefault.Db.GetDecimal(rdrProizvodTMPProizvodX, 1)
			rowRACUN1("NABAVNA") = dsDefault.Db.GetDecimal(rdrProizvodTMPProizvodX, 2)
			rowRACUN1("NAZIVPROIZVOD") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(rdrProizvodTMPProizvodX, 3))
		End If
		' The reader is closed before its connection is handed back.
		rdrProizvodTMPProizvodX.Close()
      dsDefault.CloseConnection(connProizvodTMPProizvodX)


		If Not m__IDPOREZIsNull Then
			Dim cmPorezTMPPorez As ReadOnlyCommand
			Dim connPorezTMPPorez As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
			cmPorezTMPPorez = connPorezTMPPorez.GetCommand("SELECT [STOPA] FROM [POREZ] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)
			If cmPorezTMPPorez.IDbCommand.Parameters.Count = 0 Then
				cmPorezTMPPorez.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
			End If
			cmPorezTMPPorez.SetParameter(0, m_IDPOREZ)

			Dim rdrPorezTMPPorez As System.Data.IDataReader = cmPorezTMPPorez.FetchData()
			If cmPorezTMPPorez.HasMoreRows Then
				rowRACUN1("STOPA") = dsDefault.Db.GetDecimal(rdrPorezTMPPorez, 0)
			End If
			rdrPorezTMPPorez.Close()
      	dsDefault.CloseConnection(connPorezTMPPorez)
		Else
			' With no IDPOREZ the rate is 0, so the pdvstavke formula below yields the rounded
			' value of 0.
			rowRACUN1("STOPA") = 0
		End If


      If Not rowRACUN1.IsSTOPANull Then
         ' Rounding is applied at every stage: the per-unit rabat, the net unit price, the net
         ' amount times quantity, and the rate share divided by 100.
         rowRACUN1.pdvstavke = DBFunkcije.RoundUP((DBFunkcije.RoundUP((DBFunkcije.RoundUP((rowRACUN1.cijenaproizvoda - DBFunkcije.RoundUP(rowRACUN1.cijenaproizvoda * rowRACUN1.rabat / 100))) * rowRACUN1.KOLICINAPROIZVODA) * rowRACUN1.STOPA) / 100))
      End If


      ' Header PDV moves by this item's change. With a previous PDV of 100, a new pdvstavke of 54
      ' and a previous pdvstavke of 40: insert gives 154, update gives 114 and delete gives 60.
      If Gx_mode = StatementType.Insert Then
         rowRACUN.PDV = Me.m__PDVPrevious + rowRACUN1.pdvstavke

      ElseIf Gx_mode = StatementType.Update Then
         rowRACUN.PDV = (Me.m__PDVPrevious + rowRACUN1.pdvstavke) - Me.m__pdvstavkePrevious

      ElseIf Gx_mode = StatementType.Delete Then
         rowRACUN.PDV = Me.m__PDVPrevious - Me.m__pdvstavkePrevious

      End If


      ' rabatiznos rounds the per-unit rabat first and multiplies it by quantity afterwards, so it
      ' matches the rabat taken out of netto, times quantity.
      rowRACUN1.rabatiznos = DBFunkcije.RoundUP((rowRACUN1.cijenaproizvoda * rowRACUN1.rabat) / 100) * rowRACUN1.KOLICINAPROIZVODA


      rowRACUN1.netto = rowRACUN1.cijenaproizvoda - DBFunkcije.RoundUP((rowRACUN1.cijenaproizvoda * rowRACUN1.rabat) / 100)


      rowRACUN1.iznos = DBFunkcije.RoundUP((rowRACUN1.cijenaproizvoda - DBFunkcije.RoundUP((rowRACUN1.cijenaproizvoda * rowRACUN1.rabat) / 100)) * rowRACUN1.KOLICINAPROIZVODA)


		' The employee lookup runs only when an employee id is set. Otherwise the three employee
		' display fields are cleared to DBNull rather than left stale.
		If Not rowRACUN1.IsTKOJEODRADIOIDDJELATNIKNull Then
			Dim cmDjelatnikTMPDjelatnikX2 As ReadOnlyCommand
			Dim connDjelatnikTMPDjelatnikX2 As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
			cmDjelatnikTMPDjelatnikX2 = connDjelatnikTMPDjelatnikX2.GetCommand("SELECT [IME] AS TKOJEODRADIOIME, [ADRESA] AS TKOJEODRADIOADRESA, [MOBITEL] AS TKOJEODRADIOMOBITEL FROM [DJELATNIK] (NOLOCK) WHERE [IDDJELATNIK] = @TKOJEODRADIOIDDJELATNIK ", False)
			If cmDjelatnikTMPDjelatnikX2.IDbCommand.Parameters.Count = 0 Then
				cmDjelatnikTMPDjelatnikX2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TKOJEODRADIOIDDJELATNIK", SqlDbType.Int))
			End If
			cmDjelatnikTMPDjelatnikX2.SetParameter(0, rowRACUN1("TKOJEODRADIOIDDJELATNIK"))

			Dim rdrDjelatnikTMPDjelatnikX2 As System.Data.IDataReader = cmDjelatnikTMPDjelatnikX2.FetchData()
			If cmDjelatnikTMPDjelatnikX2.HasMoreRows Then
				rowRACUN1("TKOJEODRADIOIME") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(rdrDjelatnikTMPDjelatnikX2, 0))
				rowRACUN1("TKOJEODRADIOADRESA") = dsDefault.Db.GetString(rdrDjelatnikTMPDjelatnikX2, 1)
				rowRACUN1("TKOJEODRADIOMOBITEL") = dsDefault.Db.GetString(rdrDjelatnikTMPDjelatnikX2, 2)
			End If
			rdrDjelatnikTMPDjelatnikX2.Close()
         dsDefault.CloseConnection(connDjelatnikTMPDjelatnikX2)

		Else
			rowRACUN1("TKOJEODRADIOIME") = System.Convert.DBNull
			rowRACUN1("TKOJEODRADIOADRESA") = System.Convert.DBNull
			rowRACUN1("TKOJEODRADIOMOBITEL") = System.Convert.DBNull
		End If
	End Sub

	Private Sub EndLevelRacun1()
		If Gx_mode <> StatementType.Insert Then
		End If
	End Sub

	''' <summary>
	''' Has to run before ScanNextRacun1, SkipNextRacun1 or ScanEndRacun1, because it opens
	''' connRACUN1Select2 and the RACUN1Select2 reader that those methods use.
	''' </summary>
	Private Sub ScanStartRacun1()

		connRACUN1Select2 = dsDefault.GetReadOnlyConnection()
		' Because of the inner joins, items whose product or POREZ row is missing are not
		' returned. The left join keeps items without an employee, whose employee columns then
		' come back null. Rows are ordered by idstavkaracuna within the header key.
		cmRACUN1Select2 = connRACUN1Select2.GetCommand("SELECT T2.[IDPOREZ], T1.[IDRACUN], T1.[RACUNGODINA], T1.[idstavkaracuna], T2.[CIJENA], T2.[NABAVNA], T2.[NAZIVPROIZVOD], T1.[cijenaproizvoda], T1.[nabavnaproizvoda], T1.[KOLICINAPROIZVODA], T1.[rabat], T4.[IME] AS TKOJEODRADIOIME, T4.[ADRESA] AS TKOJEODRADIOADRESA, T4.[MOBITEL] AS TKOJEODRADIOMOBITEL, T3.[STOPA], T1.[IDPROIZVOD], T1.[TKOJEODRADIOIDDJELATNIK] AS TKOJEODRADIOIDDJELATNIK FROM ((([RACUN1] T1 (NOLOCK) INNER JOIN [PROIZVOD] T2 (NOLOCK) ON T2.[IDPROIZVOD] = T1.[IDPROIZVOD]) INNER JOIN [POREZ] T3 (NOLOCK) ON T3.[IDPOREZ] = T2.[IDPOREZ]) LEFT JOIN [DJELATNIK] T4 (NOLOCK) ON T4.[IDDJELATNIK] = T1.[TKOJEODRADIOIDDJELATNIK]) WHERE T1.[IDRACUN] = @IDRACUN and T1.[RACUNGODINA] = @RACUNGODINA ORDER BY T1.[IDRACUN], T1.[RACUNGODINA], T1.[idstavkaracuna] ", False)
		If cmRACUN1Select2.IDbCommand.Parameters.Count = 0 Then
			cmRACUN1Select2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRACUN", SqlDbType.Int))
		cmRACUN1Select2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RACUNGODINA", SqlDbType.NVarChar, 4))
		End If
		' The scan is limited to items sharing rowRACUN1's IDRACUN and RACUNGODINA, so rowRACUN1
		' must already carry the header key.
		cmRACUN1Select2.SetParameter(0, rowRACUN1("IDRACUN"))
      cmRACUN1Select2.SetParameter(1, rowRACUN1("RACUNGODINA"))

		RACUN1Select2 = cmRACUN1Select2.FetchData()

		' RcdFound61 is reset before loading, so it stays 0 when the reader is empty.
		RcdFound61 = 0
		ScanLoadRacun1()
	End Sub

	Private Sub ScanNextRacun1()
		' Moves the reader forward and stores the result of Read in HasMoreRows, which
		' ScanLoadRacun1 checks before copying anything.
		cmRACUN1Select2.HasMoreRows = RACUN1Select2.Read()
		RcdFound61 = 0
		ScanLoadRacun1()
	End Sub

   ''' <summary>
   ''' Advances past a row without copying its columns into rowRACUN1. RcdFound61 only reports
   ''' whether a row is now current.
   ''' </summary>
   Private Sub SkipNextRacun1()
      cmRACUN1Select2.HasMoreRows = RACUN1Select2.Read()
      RcdFound61 = 0
      If cmRACUN1Select2.HasMoreRows Then
         RcdFound61 = 1
      End If
   End Sub

   ''' <summary>
   ''' Sets Gx_mode to Select even when no row is left. When a row is current, it copies the joined
   ''' columns into rowRACUN1 by ordinal, and these ordinals must match the SELECT column order in
   ''' ScanStartRacun1.
   ''' </summary>
   Private Sub ScanLoadRacun1()
      Gx_mode = StatementType.Select
      If cmRACUN1Select2.HasMoreRows Then
         RcdFound61 = 1
         ' Reads IDPOREZ into m_IDPOREZ along with its null flag, not into the row, because the
         ' SELECT does not carry IDPOREZ as an item column.
         m_IDPOREZ = dsDefault.Db.GetInt32(RACUN1Select2, 0, m__IDPOREZIsNull)
         rowRACUN1("idstavkaracuna") = dsDefault.Db.GetInt32(RACUN1Select2, 3)
			rowRACUN1("CIJENA") = dsDefault.Db.GetDecimal(RACUN1Select2, 4)
         rowRACUN1("NABAVNA") = dsDefault.Db.GetDecimal(RACUN1Select2, 5)
         rowRACUN1("NAZIVPROIZVOD") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(RACUN1Select2, 6))
         rowRACUN1("cijenaproizvoda") = dsDefault.Db.GetDecimal(RACUN1Select2, 7)
			rowRACUN1("nabavnaproizvoda") = dsDefault.Db.GetDecimal(RACUN1Select2, 8)
			rowRACUN1("KOLICINAPROIZVODA") = dsDefault.Db.GetDecimal(RACUN1Select2, 9)
			rowRACUN1("rabat") = dsDefault.Db.GetDecimal(RACUN1Select2, 10)
			rowRACUN1("TKOJEODRADIOIME") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(RACUN1Select2, 11))
			rowRACUN1("TKOJEODRADIOADRESA") = dsDefault.Db.GetString(RACUN1Select2, 12)
			rowRACUN1("TKOJEODRADIOMOBITEL") = dsDefault.Db.GetString(RACUN1Select2, 13)
			rowRACUN1("STOPA") = dsDefault.Db.GetDecimal(RACUN1Select2, 14)
			rowRACUN1("IDPROIZVOD") = dsDefault.Db.GetInt32(RACUN1Select2, 15)
         rowRACUN1("TKOJEODRADIOIDDJELATNIK") = dsDefault.Db.GetInt32(RACUN1Select2, 16)
         m_IDPOREZ = dsDefault.Db.GetInt32(RACUN1Select2, 0, m__IDPOREZIsNull)
         rowRACUN1("CIJENA") = dsDefault.Db.GetDecimal(RACUN1Select2, 4)
         rowRACUN1("NABAVNA") = dsDefault.Db.GetDecimal(RACUN1Select2, 5)
         rowRACUN1("NAZIVPROIZVOD") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(RACUN1Select2, 6))
         rowRACUN1("STOPA") = dsDefault.Db.GetDecimal(RACUN1Select2, 14)
         rowRACUN1("TKOJEODRADIOIME") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(RACUN1Select2, 11))
         rowRACUN1("TKOJEODRADIOADRESA") = dsDefault.Db.GetString(RACUN1Select2, 12)
         rowRACUN1("TKOJEODRADIOMOBITEL") = dsDefault.Db.GetString(RACUN1Select2, 13)
      End If
   End Sub

   ''' <summary>
   ''' Closes the reader before returning the connection opened by ScanStartRacun1.
   ''' </summary>
   Private Sub ScanEndRacun1()
      RACUN1Select2.Close()
      dsDefault.CloseConnection(connRACUN1Select2)
   End Sub

	Private Sub AfterConfirmRacun1()
		' Passes the current rowRACUN1 and Gx_mode to OnRACUN1Updating, so handlers see the item
		' together with the operation about to be applied.
		Me.OnRACUN1Updating(New RACUN1EventArgs(Me.rowRACUN1, Gx_mode))
	End Sub

   Private Sub AddRowRacun1()
      Me.RACUNSet.RACUN1.AddRACUN1Row(rowRACUN1)
   End Sub

   ''' <summary>
   ''' A header row and its items are added only when GetByPrimaryKey found the header, shown by
   ''' RcdFound60 = 1.
   ''' </summary>
   Private Sub LoadTableRacun()
      GetByPrimaryKey()
      If RcdFound60 = 1 Then
         AddRowRacun()
         LoadChildRacun1()
      End If
   End Sub

   ''' <summary>
   ''' Unlike LoadTableRacun, this adds the row without checking RcdFound60, after running
   ''' OnLoadActionsRacun first.
   ''' </summary>
   Private Sub LoadRowRacun()
      OnLoadActionsRacun()
      AddRowRacun()
      LoadChildRacun1()
   End Sub

	Private Sub ReadRowRacun()
		' Gx_mode is derived from the header's row state, so added, modified and deleted rows are
		' treated as insert, update and delete.
		Gx_mode = Vallevan.Utils.Mode.FromRowState(rowRACUN.RowState)
		' The date columns are stripped of their time part only for rows that are not deleted,
		' since ADO.NET does not allow reading the current version of a deleted row.
		If Me.rowRACUN.RowState <> DataRowState.Deleted Then
			rowRACUN("DATUMRACUN") = Vallevan.Utils.DateTimeUtil.ResetTimeObject(rowRACUN("DATUMRACUN"))
			rowRACUN("VALUTARACUN") = Vallevan.Utils.DateTimeUtil.ResetTimeObject(rowRACUN("VALUTARACUN"))
			rowRACUN("ODDATUMA") = Vallevan.Utils.DateTimeUtil.ResetTimeObject(rowRACUN("ODDATUMA"))
			rowRACUN("DODATUMA") = Vallevan.Utils.DateTimeUtil.ResetTimeObject(rowRACUN("DODATUMA"))
		End If

		' Only rows that are not newly added have an Original version in ADO.NET. These rows keep
		' their previous ukupaniznos and PDV, which the item logic adds to or subtracts from.
		If rowRACUN.RowState <> DataRowState.Added Then
			Me.m__ukupaniznosPrevious = CDec(rowRACUN.Item("ukupaniznos",DataRowVersion.Original))
			Me.m__PDVPrevious = CDec(rowRACUN.Item("PDV",DataRowVersion.Original))
			Me.m__DATUMRACUNOriginal = rowRACUN.Item("DATUMRACUN",DataRowVersion.Original)
			Me.m__VALUTARACUNOriginal = rowRACUN.Item("VALUTARACUN",DataRowVersion.Original)
			Me.m__ODDATUMAOriginal = rowRACUN.Item("ODDATUMA",DataRowVersion.Original)
			Me.m__DODATUMAOriginal = rowRACUN.Item("DODATUMA",DataRowVersion.Original)
			Me.m__NAPOMENARACUNOriginal = rowRACUN.Item("NAPOMENARACUN",DataRowVersion.Original)
			Me.m__pozivOriginal = rowRACUN.Item("poziv",DataRowVersion.Original)
			Me.m__MODELOriginal = rowRACUN.Item("MODEL",DataRowVersion.Original)
			Me.m__osobamjestobrojOriginal = rowRACUN.Item("osobamjestobroj",DataRowVersion.Original)
			Me.m__slovimaOriginal = rowRACUN.Item("slovima",DataRowVersion.Original)
			Me.m__IDIRASPRANCAOriginal = rowRACUN.Item("IDIRASPRANCA",DataRowVersion.Original)
			Me.m__PARTNERRACUNIDPARTNEROriginal = rowRACUN.Item("PARTNERRACUNIDPARTNER",DataRowVersion.Original)
		Else
			' For an added row the current values serve as the originals. The previous ukupaniznos
			' and PDV totals are left as they were.
			Me.m__DATUMRACUNOriginal = rowRACUN.Item("DATUMRACUN")
		  Me.m__VALUTARACUNOriginal = rowRACUN.Item("VALUTARACUN")
		  Me.m__ODDATUMAOriginal = rowRACUN.Item("ODDATUMA")
		  Me.m__DODATUMAOriginal = rowRACUN.Item("DODATUMA")
		  Me.m__NAPOMENARACUNOriginal = rowRACUN.Item("NAPOMENARACUN")
		  Me.m__pozivOriginal = rowRACUN.Item("poziv")
		  Me.m__MODELOriginal = rowRACUN.Item("MODEL")
		  Me.m__osobamjestobrojOriginal = rowRACUN.Item("osobamjestobroj")
		  Me.m__slovimaOriginal = rowRACUN.Item("slovima")
		  Me.m__IDIRASPRANCAOriginal = rowRACUN.Item("IDIRASPRANCA")
		  Me.m__PARTNERRACUNIDPARTNEROriginal = rowRACUN.Item("PARTNERRACUNIDPARTNER")
     End If
     _Gxremove = (Me.rowRACUN.RowState = System.Data.DataRowState.Deleted)
		If _Gxremove Then
			' A deleted header is swapped for a clone built from its original values, so later
			' steps can still read its fields.
			Me.rowRACUN = Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(Me.rowRACUN)
		End If
	End Sub

End Class
