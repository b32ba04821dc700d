' Windows form class for entering a record: it declares Infragistics labels, text and numeric
' editors, combos, a date editor, radio buttons and a toolbars manager, plus public data fields
' that outside code can set. The constructor builds the controls through InitializeComponent, and
' Dispose releases the component container before the base form cleans up.
Partial Public Class frmRadnikObustaveUnos
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents on each control lets handler methods bind through Handles clauses; Protected
    ''' members stay reachable from derived forms, while Friend ones are visible across the
    ''' assembly.
    ''' </summary>
    Protected WithEvents label1NAZIVELEMENT As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents imageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Works with the four dock areas below, one for each form edge, which host its toolbars.
    ''' </summary>
    Friend WithEvents ultraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Form_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Protected WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ucboSifra As Infragistics.Win.UltraWinGrid.UltraCombo
    Protected WithEvents label1MOOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1POOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1MZOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1PZOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1VBDIOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textVBDIOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1ZRNOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textZRNOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRIMATELJOBUSTAVA1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRIMATELJOBUSTAVA1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRIMATELJOBUSTAVA2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRIMATELJOBUSTAVA2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRIMATELJOBUSTAVA3 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRIMATELJOBUSTAVA3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1SIFRAOPISAPLACANJAOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1OPISPLACANJAOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1POSTOTAKOBUSTAVE As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Numeric editors hold the percentage, amounts and instalment count, unlike the plain text
    ''' editors above.
    ''' </summary>
    Protected WithEvents textPOSTOTAKOBUSTAVE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1IZNOSOBUSTAVE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIZNOSOBUSTAVE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1IZNOSUVALUTI As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIZNOSUVALUTI As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1BROJRATAOBUSTAVE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textBROJRATAOBUSTAVE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents btnFocus As System.Windows.Forms.Button
    Protected WithEvents lblNaziv As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents txtZADUKUPNIZNOSKREDITA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents txtZADVECOTPLACENOBROJRATA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents txtZADVECOTPLACENOUKUPNIIZNOS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ucboValute As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblNazivValute As System.Windows.Forms.LabelWithDivider
    ''' <summary>
    ''' With default AutoCheck, checking one of these three radio buttons clears the others in the
    ''' same container, so at most one is selected.
    ''' </summary>
    Friend WithEvents optPostotna As System.Windows.Forms.RadioButton
    Friend WithEvents optFiksna As System.Windows.Forms.RadioButton
    Friend WithEvents optKreditna As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents datumugovora As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents pozivNaBrojZaDisketu As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Apart from the two fields with initializers, none of these public fields is assigned here,
    ''' so code outside the constructor must set them before they are read.
    ''' </summary>
    Public _vrsta As String
    Public _dv As System.Data.DataView
    Public _drv As System.Data.DataRowView
    Public _CallerForm As NetAdvantage.cfrmRADNIKWorkWith
    Public valutedataset1 As ZalbeNex.VALUTEDataSet
    Public obustavadataset1 As ZalbeNex.OBUSTAVADataSet
    ''' <summary>
    ''' Starts False until other code sets it.
    ''' </summary>
    Public _bDisableRedundancyUpdate As Boolean = False
    ''' <summary>
    ''' Private, so only this class reads or writes it.
    ''' </summary>
    Private _sSifra As String = ""

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field is Nothing until
    ''' it is created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not from the finalizer, so managed
        ' components are released only in that case.
        If disposing Then
            ' The check avoids a NullReferenceException when the container was never created.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Base disposal runs in both cases so the form's window handle and child controls are
        ' still released.
        MyBase.Dispose(disposing)
    End Sub
End Class
