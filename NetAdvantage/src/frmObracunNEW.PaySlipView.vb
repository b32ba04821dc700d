' Builds and lays out a payslip view: it loads calculation data, stacks the section grids and
' total labels top to bottom, and fills the labels with computed amounts. Each section's grid
' height depends on a row limit held in an m_nMaxRows field. The plus/minus pictures switch that
' limit through ExpandCollapsePlatnaListaSection, and every switch re-runs UrediPlatnuListu, which
' reads those fields together with the data-view row counts. ProracunajPlatnuListu sums columns
' from the filtered views and from the current OBRACUN1 row, so data must be loaded before it
' runs. A separate employee grid toggles check cells, and SrediExplorerBar sizes the panels on
' load and on resize.
Imports VGHelper

Partial Public Class frmObracunNEW
  Inherits System.Windows.Forms.Form

#Region " Var - Win Form "

  ''' <summary>
  ''' The order matters here: the data sets are filled first, because both the layout and the totals
  ''' read the views' row counts and sums. Layout runs before the explorer bar is sized.
  ''' </summary>
  Private Sub frmObracunNEW_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim da As New ZalbeNex.OBRACUNDataAdapter
    Dim db As New ZalbeNex.RSVRSTEOBRACUNADataAdapter

    db.Fill(RsvrsteobracunaDataSet1)

    ' The calculation rows are loaded only when the user answers Yes. On No, the views stay empty
    ' and every section falls back to its minimum grid height and zero totals.
    If MsgBox("puni?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
      da.FillByIDOBRACUN(ObracunDataSet1, "2006-08-001")
    End If

    ' Each ExpandCollapse call already re-runs UrediPlatnuListu, so the layout is rebuilt several
    ' times. The explicit call that follows keeps the layout correct if the defaults change.
    PostaviDefaultECSectionsPlatneListe()
    UrediPlatnuListu()

    ProracunajPlatnuListu()
    SrediExplorerBar()

  End Sub

#End Region

#Region " Var - UrediPlatnuListu "

  ''' <summary>
  ''' Sets the initial row limits. Presetting Tag to "+" makes the toggle expand a section to the
  ''' given limit. The last section is preset to "-", so its toggle collapses it and its limit
  ''' becomes 0. The limits used here (5, 2, 5, 4, 5, 5, 1) are repeated in the click handlers and
  ''' in the two bulk methods, and must stay in step with them.
  ''' </summary>
  Private Sub PostaviDefaultECSectionsPlatneListe()
    upicECBrutoPlaca.Tag = "+"
    ExpandCollapsePlatnaListaSection(upicECBrutoPlaca, m_nMaxRowsBrutoPlaca, 5)

    upicECDoprinosiIz.Tag = "+"
    ExpandCollapsePlatnaListaSection(upicECDoprinosiIz, m_nMaxRowsDoprinosiIz, 2)

    upicECOlaksice.Tag = "+"
    ExpandCollapsePlatnaListaSection(upicECOlaksice, m_nMaxRowsOlaksice, 5)

    upicECPorez.Tag = "+"
    ExpandCollapsePlatnaListaSection(upicECPorez, m_nMaxRowsPorez, 4)

    upicECNetoNaknade.Tag = "+"
    ExpandCollapsePlatnaListaSection(upicECNetoNaknade, m_nMaxRowsNetoNaknade, 5)

    upicECObustave.Tag = "+"
    ExpandCollapsePlatnaListaSection(upicECObustave, m_nMaxRowsObustave, 5)

    upicECUkupnoZaIsplatu.Tag = "-"
    ExpandCollapsePlatnaListaSection(upicECUkupnoZaIsplatu, m_nMaxRowsUkupnoZaIsplatu, 1)

  End Sub

  ''' <summary>
  ''' Positions every control from the top down. Each block starts at the bottom edge of the one
  ''' before it, so changing one grid's height shifts everything below it. Buttons sit 1 pixel and
  ''' labels/pictures 2 pixels below their block's top.
  ''' </summary>
  Private Sub UrediPlatnuListu()
    Dim nGridMinHeight As Integer
    Dim nLablesHeight As Integer
    Dim nRows As Integer
    Dim nGridHeight As Integer
    Dim nTop As Integer = 0

    nLablesHeight = 20
    nGridMinHeight = 20

    'ulblObracunHeader
    ulblObracunHeader.Top = nTop
    nTop = ulblObracunHeader.Top + ulblObracunHeader.Height

    'pnlObracunZaglavlje
    pnlObracunZaglavlje.Top = nTop
    nTop = pnlObracunZaglavlje.Top + pnlObracunZaglavlje.Height

    'ugrdBruto
    ugrdBruto.Top = nTop
    upicECBrutoPlaca.Top = nTop + 2
    ubtnBrutoUnesi.Top = nTop + 1
    ubtnBrutoIzmjeni.Top = nTop + 1
    ubtnBrutoBrisi.Top = nTop + 1
    ulblBrutoPlaca.Top = nTop + 2

    ' The height is 20 for an empty view. Otherwise it is 20, plus 20 for the header when any rows
    ' show, plus one row height per shown row, with shown rows capped at the section limit.
    ' Example with 8 rows, limit 5 and a row height of 18: 20 + 20 + 5*18 = 130. With the section
    ' collapsed (limit 0) the rows are 0, so the height is 20.
    If dvBruto.Count = 0 Then
      nGridHeight = nGridMinHeight
    Else
      ' IIf returns Object, hence the CInt. Both branches are plain reads, so evaluating both has
      ' no side effects.
      nRows = CInt(IIf(dvBruto.Count > m_nMaxRowsBrutoPlaca, m_nMaxRowsBrutoPlaca, dvBruto.Count))
      nGridHeight = CInt(nGridMinHeight + IIf(nRows > 0, nLablesHeight, 0) + (nRows * m_nGridRowHeight))
    End If
    ugrdBruto.Height = nGridHeight

    'ugrdDoprinosiIz
    nTop = ugrdBruto.Top + ugrdBruto.Height
    ugrdDoprinosiIz.Top = nTop
    upicECDoprinosiIz.Top = nTop + 2
    ulblDoprinosiIz.Top = nTop + 2

    If dvDoprinosiIz.Count = 0 Then
      nGridHeight = nGridMinHeight
    Else
      nRows = CInt(IIf(dvDoprinosiIz.Count > m_nMaxRowsDoprinosiIz, m_nMaxRowsDoprinosiIz, dvDoprinosiIz.Count))
      nGridHeight = CInt(nGridMinHeight + IIf(nRows > 0, nLablesHeight, 0) + (nRows * m_nGridRowHeight))
    End If
    ugrdDoprinosiIz.Height = nGridHeight

    'ulblOsobniOdbitakHeader
    nTop = ugrdDoprinosiIz.Top + ugrdDoprinosiIz.Height

    ulblOsobniOdbitakHeader.Top = nTop

    'ulblOsobniOdbitak
    ulblOsobniOdbitak.Top = nTop + 2

    'ugrdOlaksice
    nTop = ulblOsobniOdbitakHeader.Top + ulblOsobniOdbitakHeader.Height

    ugrdOlaksice.Top = nTop
    upicECOlaksice.Top = nTop + 2

    ubtnOlaksiceUnesi.Top = nTop + 1
    ubtnOlaksiceIzmjeni.Top = nTop + 1
    ubtnOlaksiceBrisi.Top = nTop + 1

    ulblOlaksice.Top = nTop + 2

    If dvOlaksice.Count = 0 Then
      nGridHeight = nGridMinHeight
    Else
      nRows = CInt(IIf(dvOlaksice.Count > m_nMaxRowsOlaksice, m_nMaxRowsOlaksice, dvOlaksice.Count))
      nGridHeight = CInt(nGridMinHeight + IIf(nRows > 0, nLablesHeight, 0) + (nRows * m_nGridRowHeight))
    End If
    ugrdOlaksice.Height = nGridHeight

    'ulblPoreznaOsnovicaHeader
    nTop = ugrdOlaksice.Top + ugrdOlaksice.Height
    ulblPoreznaOsnovicaHeader.Top = nTop
    'ulblPoreznaOsnovica
    ulblPoreznaOsnovica.Top = nTop + 2

    'ugrdPorez
    nTop = ulblPoreznaOsnovicaHeader.Top + ulblPoreznaOsnovicaHeader.Height
    ugrdPorez.Top = nTop
    upicECPorez.Top = nTop + 2
    ulblPorez.Top = nTop + 2

    If dvPorez.Count = 0 Then
      nGridHeight = nGridMinHeight
    Else
      nRows = CInt(IIf(dvPorez.Count > m_nMaxRowsPorez, m_nMaxRowsPorez, dvPorez.Count))
      nGridHeight = CInt(nGridMinHeight + IIf(nRows > 0, nLablesHeight, 0) + (nRows * m_nGridRowHeight))
    End If
    ugrdPorez.Height = nGridHeight

    'ulblPrirezHeader
    nTop = ugrdPorez.Top + ugrdPorez.Height
    ulblPrirezHeader.Top = nTop
    'ulblPrirez
    ulblPrirez.Top = nTop + 2

    'ulblPorezIPrirez
    nTop = ulblPrirezHeader.Top + ulblPrirezHeader.Height
    ulblPorezIPrirezHeader.Top = nTop
    ulblPorezIPrirez.Top = nTop + 2

    'ulblNetoPlacaHeader
    nTop = ulblPorezIPrirezHeader.Top + ulblPorezIPrirezHeader.Height
    ulblNetoPlacaHeader.Top = nTop
    'ulblNetoPlaca
    ulblNetoPlaca.Top = nTop + 2

    'ugrdNeto
    nTop = ulblNetoPlacaHeader.Top + ulblNetoPlacaHeader.Height
    ugrdNeto.Top = nTop
    upicECNetoNaknade.Top = nTop + 2

    ubtnNetoUnesi.Top = nTop + 1
    ubtnNetoIzmjeni.Top = nTop + 1
    ubtnNetoBrisi.Top = nTop + 1

    ulblNetoNaknade.Top = nTop + 2

    If dvNeto.Count = 0 Then
      nGridHeight = nGridMinHeight
    Else
      nRows = CInt(IIf(dvNeto.Count > m_nMaxRowsNetoNaknade, m_nMaxRowsNetoNaknade, dvNeto.Count))
      nGridHeight = CInt(nGridMinHeight + IIf(nRows > 0, nLablesHeight, 0) + (nRows * m_nGridRowHeight))
    End If
    ugrdNeto.Height = nGridHeight

    'ulblNetoPrimanjaHeader
    nTop = ugrdNeto.Top + ugrdNeto.Height
    ulblNetoPrimanjaHeader.Top = nTop
    'ulblNetoPrimanja
    ulblNetoPrimanja.Top = nTop + 2

    'ugrdObustave
    nTop = ulblNetoPrimanjaHeader.Top + ulblNetoPrimanjaHeader.Height
    ugrdObustave.Top = nTop
    upicECObustave.Top = nTop + 2

    ubtnObustaveUnesi.Top = nTop + 1
    ubtnObustaveIzmjeni.Top = nTop + 1
    ubtnObustaveBrisi.Top = nTop + 1

    ulblObustave.Top = nTop + 2

    If dvObustave.Count = 0 Then
      nGridHeight = nGridMinHeight
    Else
      nRows = CInt(IIf(dvObustave.Count > m_nMaxRowsObustave, m_nMaxRowsObustave, dvObustave.Count))
      nGridHeight = CInt(nGridMinHeight + IIf(nRows > 0, nLablesHeight, 0) + (nRows * m_nGridRowHeight))
    End If
    ugrdObustave.Height = nGridHeight

    'ugrdUkupnoZaIsplatu
    nTop = ugrdObustave.Top + ugrdObustave.Height
    ugrdUkupnoZaIsplatu.Top = nTop
    upicECUkupnoZaIsplatu.Top = nTop + 2
    ulblUkupnoZaIsplatu.Top = nTop + 2

    ' This grid always keeps the minimum height, whatever its row limit is.
    nGridHeight = nGridMinHeight
    ugrdUkupnoZaIsplatu.Height = nGridHeight
    nTop = ugrdUkupnoZaIsplatu.Top + ugrdUkupnoZaIsplatu.Height

  End Sub

  ''' <summary>
  ''' Works out the payslip chain from the section sums and the current calculation row, and writes
  ''' each step to its label in "#,##0.00" format.
  ''' </summary>
  Private Sub ProracunajPlatnuListu()
    Dim decBruto As Decimal
    Dim decDoprinosiIz As Decimal
    Dim decPoreznaOsnovica As Decimal
    Dim decPorez As Decimal
    Dim decNetoPlaca As Decimal
    Dim decNetoPrimanja As Decimal
    Dim decObustave As Decimal
    Dim decOlaksice As Decimal
    Dim decOsobniOdbitak As Decimal
    Dim decPrirez As Decimal
    Dim decPorezIPrirez As Decimal
    Dim decUkupnoZaIsplatu As Decimal

    ' DataTable.Compute is given the view's RowFilter, so the sum covers only the rows the view
    ' shows, not the whole table.
    decBruto = DBFunkcije.N20(dvBruto.Table.Compute("SUM(OBRIZNOS)", dvBruto.RowFilter))
    ulblBrutoPlaca.Text = String.Format("{0:#,##0.00}", decBruto)

    decDoprinosiIz = DBFunkcije.N20(dvDoprinosiIz.Table.Compute("SUM(OBRACUNATIDOPRINOS)", dvDoprinosiIz.RowFilter))
    ulblDoprinosiIz.Text = String.Format("{0:#,##0.00}", decDoprinosiIz)

    ' Guards the Current lookup, which has no row to return when the binding list is empty. In
    ' that case the value keeps its default of 0.
    If Me.BindingContext(ObracunDataSet1.OBRACUN1).Count > 0 Then
      decOsobniOdbitak = DBFunkcije.N20(Me.BindingContext(ObracunDataSet1.OBRACUN1).Current("ISKORISTENOOO"))
    End If
    ulblOsobniOdbitak.Text = String.Format("{0:#,##0.00}", decOsobniOdbitak)

    decOlaksice = DBFunkcije.N20(dvOlaksice.Table.Compute("SUM(OBRACUNATAOLAKSICA)", dvOlaksice.RowFilter))
    decObustave = decOlaksice
    ulblOlaksice.Text = String.Format("{0:#,##0.00}", decOlaksice)

    decPoreznaOsnovica = decBruto - decDoprinosiIz - decOsobniOdbitak - decObustave
    ulblPoreznaOsnovica.Text = String.Format("{0:#,##0.00}", decPoreznaOsnovica)

    decPorez = DBFunkcije.N20(dvPorez.Table.Compute("SUM(OBRACUNATIPOREZ)", dvPorez.RowFilter))
    ulblPorez.Text = String.Format("{0:#,##0.00}", decPorez)
    If Me.BindingContext(ObracunDataSet1.OBRACUN1).Count > 0 Then
      decPrirez = DBFunkcije.N20(Me.BindingContext(ObracunDataSet1.OBRACUN1).Current("OBRACUNATIPRIREZ"))
    End If
    ulblPrirez.Text = String.Format("{0:#,##0.00}", decPrirez)
    ' The surcharge percentage from the current row goes into the header text, e.g. 15 gives
    ' "(15.00%)". With no row, the header keeps its previous text.
    If Me.BindingContext(ObracunDataSet1.OBRACUN1).Count > 0 Then
      ulblPrirezHeader.Text = "        7. Prirez (" & DBFunkcije.N20(Me.BindingContext(ObracunDataSet1.OBRACUN1).Current("OPCINASTANOVANJAPRIREZ")).ToString("0.00") & "%)"
    End If

    decPorezIPrirez = decPorez + decPrirez
    ulblPorezIPrirez.Text = String.Format("{0:#,##0.00}", decPorezIPrirez)

    ' Net pay is gross minus contributions minus tax and surcharge, e.g. 10,000.00 - 2,000.00 -
    ' 1,200.00 = 6,800.00.
    decNetoPlaca = decBruto - decDoprinosiIz - decPorezIPrirez
    ulblNetoPlaca.Text = String.Format("{0:#,##0.00}", decNetoPlaca)

    decNetoPrimanja = DBFunkcije.N20(dvNeto.Table.Compute("SUM(OBRIZNOS)", dvNeto.RowFilter))
    ulblNetoNaknade.Text = String.Format("{0:#,##0.00}", decNetoPrimanja)

    ' The net-payments section total is added on top of net pay. The variable is reused, so from
    ' here on it holds the combined amount.
    decNetoPrimanja = decNetoPlaca + decNetoPrimanja
    ulblNetoPrimanja.Text = String.Format("{0:#,##0.00}", decNetoPrimanja)

    decObustave = DBFunkcije.N20(dvObustave.Table.Compute("SUM(OBRACUNATAOBUSTAVA)", dvObustave.RowFilter))
    ulblObustave.Text = String.Format("{0:#,##0.00}", decObustave)

    decUkupnoZaIsplatu = decNetoPrimanja - decObustave - decOlaksice
    ulblUkupnoZaIsplatu.Text = String.Format("{0:#,##0.00}", decUkupnoZaIsplatu)

  End Sub

#End Region

#Region "Var - Sections - Platna lista - Brut placa"

  ''' <summary>
  ''' Fixes each row at m_nGridRowHeight. UrediPlatnuListu sizes the grids with that same value, so
  ''' the two must agree or rows will be clipped or leave gaps.
  ''' </summary>
  Private Sub ugrdBruto_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ugrdBruto.InitializeRow
    e.Row.Height = m_nGridRowHeight
    e.Row.FixedHeight = Infragistics.Win.DefaultableBoolean.True
  End Sub

  Private Sub ugrdDoprinosiIz_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ugrdDoprinosiIz.InitializeRow
    e.Row.Height = m_nGridRowHeight
    e.Row.FixedHeight = Infragistics.Win.DefaultableBoolean.True
  End Sub

  Private Sub ugrdOlaksice_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ugrdOlaksice.InitializeRow
    e.Row.Height = m_nGridRowHeight
    e.Row.FixedHeight = Infragistics.Win.DefaultableBoolean.True
  End Sub

  Private Sub ugrdPorez_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ugrdPorez.InitializeRow
    e.Row.Height = m_nGridRowHeight
    e.Row.FixedHeight = Infragistics.Win.DefaultableBoolean.True
  End Sub

  Private Sub ugrdNeto_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ugrdNeto.InitializeRow
    e.Row.Height = m_nGridRowHeight
    e.Row.FixedHeight = Infragistics.Win.DefaultableBoolean.True
  End Sub

  Private Sub ugrdObustave_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ugrdObustave.InitializeRow
    e.Row.Height = m_nGridRowHeight
    e.Row.FixedHeight = Infragistics.Win.DefaultableBoolean.True
  End Sub

  ''' <summary>
  ''' A two-state toggle. Tag "+" means collapsed: the row limit is set to nMaxRows and the picture
  ''' switches to image 1. Any other tag sets the limit to 0 and shows image 0. The limit field is
  ''' passed ByRef, so the caller's m_nMaxRows field itself changes before the layout is redone.
  ''' </summary>
  Private Sub ExpandCollapsePlatnaListaSection(ByVal upicPM As Infragistics.Win.UltraWinEditors.UltraPictureBox, ByRef nSetMaxRows As Integer, ByVal nMaxRows As Integer)
    If upicPM.Tag = "+" Then
      nSetMaxRows = nMaxRows
      upicPM.Tag = "-"
      upicPM.Image = imlPlusMinus.Images(1)
    Else
      nSetMaxRows = 0
      upicPM.Tag = "+"
      upicPM.Image = imlPlusMinus.Images(0)
    End If
    UrediPlatnuListu()
  End Sub

  ''' <summary>
  ''' Each click flips only this section, using the same limit as the defaults.
  ''' </summary>
  Private Sub upicECBrutoPlaca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upicECBrutoPlaca.Click
    ExpandCollapsePlatnaListaSection(upicECBrutoPlaca, m_nMaxRowsBrutoPlaca, 5)
  End Sub

  Private Sub upicECDoprinosiIz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upicECDoprinosiIz.Click
    ExpandCollapsePlatnaListaSection(upicECDoprinosiIz, m_nMaxRowsDoprinosiIz, 2)
  End Sub

  Private Sub upicECOlaksice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upicECOlaksice.Click
    ExpandCollapsePlatnaListaSection(upicECOlaksice, m_nMaxRowsOlaksice, 5)
  End Sub

  Private Sub upicECPorez_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upicECPorez.Click
    ExpandCollapsePlatnaListaSection(upicECPorez, m_nMaxRowsPorez, 4)
  End Sub

  Private Sub upicECNetoNaknade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upicECNetoNaknade.Click
    ExpandCollapsePlatnaListaSection(upicECNetoNaknade, m_nMaxRowsNetoNaknade, 5)
  End Sub

  Private Sub upicECObustave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upicECObustave.Click
    ExpandCollapsePlatnaListaSection(upicECObustave, m_nMaxRowsObustave, 5)
  End Sub

  Private Sub upicECUkupnoZaIsplatu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upicECUkupnoZaIsplatu.Click
    ExpandCollapsePlatnaListaSection(upicECUkupnoZaIsplatu, m_nMaxRowsUkupnoZaIsplatu, 1)
  End Sub

  ''' <summary>
  ''' Presets every Tag to "+" so that each toggle expands its section, including the total,
  ''' whatever state it was in.
  ''' </summary>
  Private Sub PlatnaListaSviDetalji()
    upicECBrutoPlaca.Tag = "+"
    ExpandCollapsePlatnaListaSection(upicECBrutoPlaca, m_nMaxRowsBrutoPlaca, 5)

    upicECDoprinosiIz.Tag = "+"
    ExpandCollapsePlatnaListaSection(upicECDoprinosiIz, m_nMaxRowsDoprinosiIz, 2)

    upicECOlaksice.Tag = "+"
    ExpandCollapsePlatnaListaSection(upicECOlaksice, m_nMaxRowsOlaksice, 5)

    upicECPorez.Tag = "+"
    ExpandCollapsePlatnaListaSection(upicECPorez, m_nMaxRowsPorez, 4)

    upicECNetoNaknade.Tag = "+"
    ExpandCollapsePlatnaListaSection(upicECNetoNaknade, m_nMaxRowsNetoNaknade, 5)

    upicECObustave.Tag = "+"
    ExpandCollapsePlatnaListaSection(upicECObustave, m_nMaxRowsObustave, 5)

    upicECUkupnoZaIsplatu.Tag = "+"
    ExpandCollapsePlatnaListaSection(upicECUkupnoZaIsplatu, m_nMaxRowsUkupnoZaIsplatu, 1)

  End Sub

  ''' <summary>
  ''' Presets every Tag to "-" so that each toggle collapses its section to limit 0, leaving only
  ''' the header and amount lines.
  ''' </summary>
  Private Sub PlatnaListaSamoIznosi()
    upicECBrutoPlaca.Tag = "-"
    ExpandCollapsePlatnaListaSection(upicECBrutoPlaca, m_nMaxRowsBrutoPlaca, 5)

    upicECDoprinosiIz.Tag = "-"
    ExpandCollapsePlatnaListaSection(upicECDoprinosiIz, m_nMaxRowsDoprinosiIz, 2)

    upicECOlaksice.Tag = "-"
    ExpandCollapsePlatnaListaSection(upicECOlaksice, m_nMaxRowsOlaksice, 5)

    upicECPorez.Tag = "-"
    ExpandCollapsePlatnaListaSection(upicECPorez, m_nMaxRowsPorez, 4)

    upicECNetoNaknade.Tag = "-"
    ExpandCollapsePlatnaListaSection(upicECNetoNaknade, m_nMaxRowsNetoNaknade, 5)

    upicECObustave.Tag = "-"
    ExpandCollapsePlatnaListaSection(upicECObustave, m_nMaxRowsObustave, 5)

    upicECUkupnoZaIsplatu.Tag = "-"
    ExpandCollapsePlatnaListaSection(upicECUkupnoZaIsplatu, m_nMaxRowsUkupnoZaIsplatu, 1)

  End Sub

  Private Sub ubtnSviDetalji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnPlatnaSviDetalji.Click
    PlatnaListaSviDetalji()
  End Sub

  Private Sub ubtnSamoIznosi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnPlatnaSamoIznosi.Click
    PlatnaListaSamoIznosi()
  End Sub

#End Region 'Section 'Platna lista - Brut placa'

#Region "Var - Radnici u obračunu"

  ''' <summary>
  ''' Fills the combined name column as surname, a space, then first name. It runs on each row's
  ''' initialization and again when that row's data changes.
  ''' </summary>
  Private Sub ugrdRadSRadnicima_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ugrdRadSRadnicima.InitializeRow
    e.Row.Cells("prezimeiime").Value = e.Row.Cells("prezime").Value & " " & e.Row.Cells("ime").Value
  End Sub

  ''' <summary>
  ''' Hit-tests the mouse point to find the cell under it. A point on a header or on empty space
  ''' gives no cell context, and nothing happens.
  ''' </summary>
  Private Sub ugrdRadSRadnicima_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Dim endLayoutUIElement As Infragistics.Win.UltraWinGrid.UltraGridUIElement
    Dim elemIEnumerable As Infragistics.Win.UIElement
    Dim ugcCell As Infragistics.Win.UltraWinGrid.UltraGridCell
    Dim pt As System.Drawing.Point

    endLayoutUIElement = ugrdRadSRadnicima.DisplayLayout.UIElement
    pt = New System.Drawing.Point(e.X, e.Y)
    elemIEnumerable = CType(endLayoutUIElement.ElementFromPoint(pt), Infragistics.Win.UIElement)

    If Not elemIEnumerable Is Nothing Then

      ugcCell = CType(elemIEnumerable.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell)), Infragistics.Win.UltraWinGrid.UltraGridCell)

      If Not ugcCell Is Nothing Then
        ' Only the two check columns are flipped. Update is still called for a cell in any column,
        ' committing that row's pending edits to the data source.
        Select Case ugcCell.Column.Key
          Case "oznacen"
            ugcCell.Value = Not ugcCell.Value
          Case "automatski"
            ugcCell.Value = Not ugcCell.Value
        End Select
        ugcCell.Row.Update()
      End If

    End If
  End Sub

  ''' <summary>
  ''' Sets the mark on every row and commits each row right away, so the data source matches the
  ''' grid even if the loop is stopped partway.
  ''' </summary>
  Private Sub RadniciUObracunuOznake(ByVal bOznaka As Boolean)
    For nRowIndex As Integer = 0 To ugrdRadSRadnicima.Rows.Count - 1
      ugrdRadSRadnicima.Rows(nRowIndex).Cells("oznacen").Value = bOznaka
      ugrdRadSRadnicima.Rows(nRowIndex).Update()
    Next
  End Sub

  Private Sub ubtnRadniciOznaciSve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    RadniciUObracunuOznake(True)
  End Sub

  Private Sub ubtnRadniciMakniOznake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    RadniciUObracunuOznake(False)
  End Sub

#End Region

#Region " Var - explorer bar "

  ''' <summary>
  ''' The obracun group gets whatever height is left after the other two groups and a fixed 35
  ''' margin. Expanded groups take 136 and 333, collapsed ones 20. Example: 800 with both groups
  ''' expanded gives 800 - 136 - 333 - 35 = 296, and with both collapsed 725. The result is never
  ''' less than 100.
  ''' </summary>
  Private Sub SrediExplorerBar()
    Dim nHeight As Integer

    nHeight = uebPodloga.Height - _
              CInt(IIf(uebPodloga.Groups("parametri").Expanded, 116 + 20, 20)) - _
              CInt(IIf(uebPodloga.Groups("lista").Expanded, 135 + 20 + 178, 20)) - _
              35
    If nHeight <= 100 Then
      nHeight = 100
    End If

    uebPodloga.Groups("obracun").Settings.ContainerHeight = nHeight

    pnlPlatna.Height = nHeight
    pnlRadniciUObracunu.Height = nHeight

    ' The grid is kept 20 pixels shorter than its panel.
    ugrdRadSRadnicima.Height = nHeight - 20
  End Sub

  ''' <summary>
  ''' This assumes the form is shown as an MDI child of frmMain. The flag is cleared so that the
  ''' parent knows this view is no longer open.
  ''' </summary>
  Private Sub frmObracunNEW_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    CType(Me.MdiParent, frmMain).m_bPrikazanoObracunNEWCONCEPT = False
  End Sub

  ''' <summary>
  ''' Re-runs the height split whenever the form size changes, since the split depends on
  ''' uebPodloga's current height.
  ''' </summary>
  Private Sub frmObracunNEW_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    SrediExplorerBar()
  End Sub

#End Region

End Class
