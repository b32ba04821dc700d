Option Explicit On 
Option Strict Off 

Partial Public Class URAUserDataGrid
    Inherits System.Windows.Forms.UserControl

#Region " Visual Studio.NET generated code "

    'UserControl overrides dispose to clean up the component list.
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

    Private URADataGrid1 As URADataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.URADataGrid1 = New TalvaVio.Components.URADataGrid()
        CType(Me.URADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim BAND_URA As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("URA", -1)
        Dim IDURA1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDURA")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim URAGODINA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("URAGODINA")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UKUPNO1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UKUPNO")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim IDDOKUMENT As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDDOKUMENT")
        Dim IDTIPDOKUMENTA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPDOKUMENTA")
        Dim IDTIPURA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPURA")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim BROJRACUNADOBAVLJACA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJRACUNADOBAVLJACA")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim IDPARTNER As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPARTNER")
        Dim NAZIVPARTNER As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVPARTNER")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim NAPOMENA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAPOMENA")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DVO As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DVO")
        Dim VALUTA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VALUTA")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim NAZIVTIPURA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTIPURA")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'IDURA1
        '
        Appearance13.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDURA1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        IDURA1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDURA1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDURA1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDURA1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        IDURA1.Header.Caption = "IDURA"
        IDURA1.Width = 46
        Appearance13.TextHAlign = Infragistics.Win.HAlign.Right
        IDURA1.MaskInput = "{LOC}-nnnnnn"
        IDURA1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDURA1.Format = ""
        IDURA1.CellAppearance = Appearance13
        '
        'URAGODINA
        '
        Appearance14.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        URAGODINA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        URAGODINA.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        URAGODINA.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        URAGODINA.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        URAGODINA.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        URAGODINA.Header.Caption = "URAGODINA"
        URAGODINA.Width = 99
        URAGODINA.Format = ""
        URAGODINA.CellAppearance = Appearance14
        '
        'IDDOKUMENT
        '
        Appearance2.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDDOKUMENT.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        IDDOKUMENT.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDDOKUMENT.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDDOKUMENT.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDDOKUMENT.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        IDDOKUMENT.Header.Caption = "Šifra dokumenta"
        IDDOKUMENT.Width = 101
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        IDDOKUMENT.MaskInput = "{LOC}-nnnnnn"
        IDDOKUMENT.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDDOKUMENT.Format = ""
        IDDOKUMENT.CellAppearance = Appearance2
        '
        'IDTIPDOKUMENTA
        '
        Appearance9.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDTIPDOKUMENTA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        IDTIPDOKUMENTA.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDTIPDOKUMENTA.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDTIPDOKUMENTA.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDTIPDOKUMENTA.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        IDTIPDOKUMENTA.Header.Caption = "IDTIPDOKUMENTA"
        IDTIPDOKUMENTA.Width = 95
        Appearance9.TextHAlign = Infragistics.Win.HAlign.Right
        IDTIPDOKUMENTA.MaskInput = "{LOC}-nnnnn"
        IDTIPDOKUMENTA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDTIPDOKUMENTA.Format = ""
        IDTIPDOKUMENTA.CellAppearance = Appearance9
        '
        'IDTIPURA
        '
        Appearance5.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDTIPURA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        IDTIPURA.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDTIPURA.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDTIPURA.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDTIPURA.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        IDTIPURA.Header.Caption = "Šifra tip ura"
        IDTIPURA.Width = 89
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        IDTIPURA.MaskInput = "{LOC}-nnnnnn"
        IDTIPURA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDTIPURA.Format = ""
        IDTIPURA.CellAppearance = Appearance5
        '
        'NAZIVTIPURA
        '
        Appearance15.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        NAZIVTIPURA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        NAZIVTIPURA.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        NAZIVTIPURA.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        NAZIVTIPURA.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        NAZIVTIPURA.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        NAZIVTIPURA.Header.Caption = "Naziv tip ura"
        NAZIVTIPURA.Width = 421
        NAZIVTIPURA.Format = ""
        NAZIVTIPURA.CellAppearance = Appearance15
        '
        'BROJRACUNADOBAVLJACA
        '
        Appearance16.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        BROJRACUNADOBAVLJACA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        BROJRACUNADOBAVLJACA.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        BROJRACUNADOBAVLJACA.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        BROJRACUNADOBAVLJACA.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        BROJRACUNADOBAVLJACA.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        BROJRACUNADOBAVLJACA.Header.Caption = "BROJRACUNADOBAVLJACA"
        BROJRACUNADOBAVLJACA.Width = 421
        BROJRACUNADOBAVLJACA.Format = ""
        BROJRACUNADOBAVLJACA.CellAppearance = Appearance16
        '
        'IDPARTNER
        '
        Appearance3.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDPARTNER.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        IDPARTNER.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDPARTNER.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDPARTNER.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDPARTNER.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        IDPARTNER.Header.Caption = "Šifra partnera"
        IDPARTNER.Width = 95
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
        IDPARTNER.MaskInput = "{LOC}-nnnnnnnnn"
        IDPARTNER.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDPARTNER.Format = ""
        IDPARTNER.CellAppearance = Appearance3
        '
        'NAZIVPARTNER
        '
        Appearance4.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        NAZIVPARTNER.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        NAZIVPARTNER.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        NAZIVPARTNER.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        NAZIVPARTNER.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        NAZIVPARTNER.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        NAZIVPARTNER.Header.Caption = "Naziv partnera"
        NAZIVPARTNER.Width = 421
        NAZIVPARTNER.Format = ""
        NAZIVPARTNER.CellAppearance = Appearance4
        '
        'NAPOMENA
        '
        Appearance17.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        NAPOMENA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        NAPOMENA.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        NAPOMENA.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        NAPOMENA.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        NAPOMENA.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        NAPOMENA.Header.Caption = "NAPOMENA"
        NAPOMENA.Width = 421
        NAPOMENA.Format = ""
        NAPOMENA.CellAppearance = Appearance17
        '
        'DVO
        '
        Appearance18.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        DVO.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        DVO.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        DVO.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        DVO.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        DVO.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        DVO.Header.Caption = "DVO"
        DVO.Width = 130
        DVO.Format = "d"
        DVO.CellAppearance = Appearance18
        '
        'VALUTA
        '
        Appearance6.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        VALUTA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        VALUTA.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VALUTA.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        VALUTA.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        VALUTA.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        VALUTA.Header.Caption = "VALUTA"
        VALUTA.Width = 130
        VALUTA.Format = "d"
        VALUTA.CellAppearance = Appearance6
        '
        'UKUPNO1
        '
        Appearance11.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UKUPNO1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UKUPNO1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UKUPNO1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UKUPNO1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UKUPNO1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UKUPNO1.Header.Caption = "UKUPNO"
        UKUPNO1.Width = 62
        Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
        UKUPNO1.MaskInput = "{LOC}-nnnnnn.nn"
        UKUPNO1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UKUPNO1.Format = "#,##0.00"
        UKUPNO1.CellAppearance = Appearance11
        '
        'OSNOVICa
        '
        Dim OSNOVICA1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OSNOVICa")
        Appearance1.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        OSNOVICA1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        OSNOVICA1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        OSNOVICA1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        OSNOVICA1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        OSNOVICA1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        OSNOVICA1.Header.Caption = "OSNOVICAMOZE"
        OSNOVICA1.Width = 86
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        OSNOVICA1.MaskInput = "{LOC}-nnnnnn.nn"
        OSNOVICA1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        OSNOVICA1.Format = "#,##0.00"
        OSNOVICA1.CellAppearance = Appearance1
        '
        'osnovicaneodbija
        '
        Dim osnovicaneodbija1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("osnovicaneodbija")
        Appearance12.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        osnovicaneodbija1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        osnovicaneodbija1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        osnovicaneodbija1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        osnovicaneodbija1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        osnovicaneodbija1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        osnovicaneodbija1.Header.Caption = "osnovicaneodbija"
        osnovicaneodbija1.Width = 111
        Appearance12.TextHAlign = Infragistics.Win.HAlign.Right
        osnovicaneodbija1.MaskInput = "{LOC}-nnnnnn.nn"
        osnovicaneodbija1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        osnovicaneodbija1.Format = "#,##0.00"
        osnovicaneodbija1.CellAppearance = Appearance12
        '
        'PDVMOZE
        '
        Dim PDVMOZE1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PDVMOZE")
        Appearance26.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        PDVMOZE1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        PDVMOZE1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        PDVMOZE1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        PDVMOZE1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        PDVMOZE1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        PDVMOZE1.Header.Caption = "PDVMOZE"
        PDVMOZE1.Width = 62
        Appearance26.TextHAlign = Infragistics.Win.HAlign.Right
        PDVMOZE1.MaskInput = "{LOC}-nnnnnn.nn"
        PDVMOZE1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        PDVMOZE1.Format = "#,##0.00"
        PDVMOZE1.CellAppearance = Appearance26
        '
        'PDVNEMOZE
        '
        Dim PDVNEMOZE1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PDVNEMOZE")
        Appearance20.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        PDVNEMOZE1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        PDVNEMOZE1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        PDVNEMOZE1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        PDVNEMOZE1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        PDVNEMOZE1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        PDVNEMOZE1.Header.Caption = "PDVNEMOZE"
        PDVNEMOZE1.Width = 68
        Appearance20.TextHAlign = Infragistics.Win.HAlign.Right
        PDVNEMOZE1.MaskInput = "{LOC}-nnnnnn.nn"
        PDVNEMOZE1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        PDVNEMOZE1.Format = "#,##0.00"
        PDVNEMOZE1.CellAppearance = Appearance20
        '
        'datumura
        '
        Dim datumura1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("datumura")
        Appearance21.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        datumura1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        datumura1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        datumura1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        datumura1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        datumura1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        datumura1.Header.Caption = "datumura"
        datumura1.Width = 130
        datumura1.Format = "d"
        datumura1.CellAppearance = Appearance21
        '
        'OSNOVICA10
        '
        Dim OSNOVICA101 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OSNOVICA10")
        Appearance25.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        OSNOVICA101.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        OSNOVICA101.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        OSNOVICA101.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        OSNOVICA101.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        OSNOVICA101.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        OSNOVICA101.Header.Caption = "Osnovica 10%"
        OSNOVICA101.Width = 86
        Appearance25.TextHAlign = Infragistics.Win.HAlign.Right
        OSNOVICA101.MaskInput = "{LOC}-nnnnnn.nn"
        OSNOVICA101.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        OSNOVICA101.Format = "#,##0.00"
        OSNOVICA101.CellAppearance = Appearance25
        '
        'OSNOVICA0
        '
        Dim OSNOVICA3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OSNOVICA0")
        Appearance8.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        OSNOVICA3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        OSNOVICA3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        OSNOVICA3.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        OSNOVICA3.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        OSNOVICA3.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        OSNOVICA3.Header.Caption = "Osnovica 0%"
        OSNOVICA3.Width = 80
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
        OSNOVICA3.MaskInput = "{LOC}-nnnnnn.nn"
        OSNOVICA3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        OSNOVICA3.Format = "#,##0.00"
        OSNOVICA3.CellAppearance = Appearance8
        '
        'odbija10
        '
        Dim odbija101 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("odbija10")
        Appearance24.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        odbija101.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        odbija101.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        odbija101.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        odbija101.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        odbija101.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        odbija101.Header.Caption = "Odbija se 10%"
        odbija101.Width = 92
        Appearance24.TextHAlign = Infragistics.Win.HAlign.Right
        odbija101.MaskInput = "{LOC}-nnnnnn.nn"
        odbija101.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        odbija101.Format = "#,##0.00"
        odbija101.CellAppearance = Appearance24
        '
        'neodbija10
        '
        Dim neodbija101 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("neodbija10")
        Appearance22.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        neodbija101.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        neodbija101.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        neodbija101.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        neodbija101.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        neodbija101.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        neodbija101.Header.Caption = "Ne odbija se 10%"
        neodbija101.Width = 111
        Appearance22.TextHAlign = Infragistics.Win.HAlign.Right
        neodbija101.MaskInput = "{LOC}-nnnnnn.nn"
        neodbija101.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        neodbija101.Format = "#,##0.00"
        neodbija101.CellAppearance = Appearance22
        '
        'BAND_URA
        '
        BAND_URA.Columns.Add(IDURA1)
        BAND_URA.Columns.Add(URAGODINA)
        BAND_URA.Columns.Add(IDDOKUMENT)
        BAND_URA.Columns.Add(IDTIPDOKUMENTA)
        BAND_URA.Columns.Add(IDTIPURA)
        BAND_URA.Columns.Add(NAZIVTIPURA)
        BAND_URA.Columns.Add(BROJRACUNADOBAVLJACA)
        BAND_URA.Columns.Add(IDPARTNER)
        BAND_URA.Columns.Add(NAPOMENA)
        BAND_URA.Columns.Add(DVO)
        BAND_URA.Columns.Add(VALUTA)
        BAND_URA.Columns.Add(UKUPNO1)
        BAND_URA.Columns.Add(OSNOVICA1)
        BAND_URA.Columns.Add(osnovicaneodbija1)
        BAND_URA.Columns.Add(PDVMOZE1)
        BAND_URA.Columns.Add(PDVNEMOZE1)
        BAND_URA.Columns.Add(NAZIVPARTNER)
        BAND_URA.Columns.Add(datumura1)
        BAND_URA.Columns.Add(OSNOVICA101)
        BAND_URA.Columns.Add(OSNOVICA3)
        BAND_URA.Columns.Add(odbija101)
        BAND_URA.Columns.Add(neodbija101)
        BAND_URA.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        BAND_URA.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        BAND_URA.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        BAND_URA.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        BAND_URA.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        BAND_URA.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        BAND_URA.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        BAND_URA.Header.Appearance.FontData.Name = "Tahoma"
        BAND_URA.Header.Appearance.FontData.SizeInPoints = 9.0!
        BAND_URA.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        '
        'URADataGrid1
        '
        Me.URADataGrid1.Visible = True
        Me.URADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.URADataGrid1.Name = "URADataGrid1"
        Me.URADataGrid1.Tag = "URA"
        Me.URADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.URADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.URADataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.URADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.URADataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.URADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.URADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.URADataGrid1.FillAtStartup = False
        Me.URADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.URADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.URADataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.URADataGrid1.DisplayLayout.BandsSerializer.Add(BAND_URA)
        '
        'URAUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.URADataGrid1})
        Me.Name = "URAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf URAUserDataGrid_Load
        CType(Me.URADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
