' Prepares the RADNIK form control when it loads: it sets its caption, points the shared error
' provider at it, records the framework description and first-level name, registers the four level
' grids and configures combo box columns. It then wires keyboard navigation in one repeated
' pattern: each field's caption label is taken out of the tab order, and each field's editor gets
' the same KeyDown handler, PretvoriEnterUTab. The tab control that holds the grids, its four
' pages and the four grids get that handler too. All of these controls must already exist when
' Load fires, because every line uses them directly. Option Strict Off applies to this file only
' and permits late binding and implicit narrowing conversions in it.
Option Strict Off

Imports ValleVan.Win
Imports ValleVan.Win.Controls
Imports ValleVan.Win.Helper
Imports ValleVan.Windows.Forms.FrameworkEditors



Partial Public Class RADNIKFormUserControl
	Inherits System.Windows.Forms.UserControl

	'THIS FORM CONTROLS 4 DATA GRIDS

	'ARRAY OF GRIDS
	'BUSINESS FRAMEWORK

    Private Sub RADNIKFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Text = " Radnici"

        'SET THE COMMON ERROR PROVIDER CONTAINING CONTROL 
        'WHICH CONTAINS ALL VISIBLE CONTROLS
        errorProvider1.ContainerControl = Me

        ' Both values are set before the grids are registered and before
        ' SetComboBoxColumnProperties runs, so anything that call reads from them is already
        ' filled.
        m_FrameworkDescription = "Radnici"
        m_FirstLevelName = "RADNIK"

        ' The grids are added in the order 1 to 4, so a grid's position in m_DataGrids follows its
        ' number, and reordering these calls changes which grid sits at each position. m_DataGrids
        ' is not cleared here, so it receives these four grids again each time Load runs.
        m_DataGrids.Add(Me.grdLevelRADNIK1)
        m_DataGrids.Add(Me.grdLevelRADNIK2)
        m_DataGrids.Add(Me.grdLevelRADNIK3)
        m_DataGrids.Add(Me.grdLevelRADNIK4)

        ' Runs after all four grids are in m_DataGrids and before any KeyDown handler is attached.
        SetComboBoxColumnProperties()

        ' Each pair of lines below follows one rule. The field's caption label gets TabStop False,
        ' so Tab navigation skips it. The field's editor, which may be a text box, check box, date
        ' picker or display control, gets PretvoriEnterUTab on KeyDown. A new field needs both
        ' lines to behave like the others.
        label1IDRADNIK.TabStop = False
        AddHandler Me.textIDRADNIK.KeyDown, AddressOf PretvoriEnterUTab
        label1AKTIVAN.TabStop = False
        AddHandler Me.checkAKTIVAN.KeyDown, AddressOf PretvoriEnterUTab
        label1PREZIME.TabStop = False
        AddHandler Me.textPREZIME.KeyDown, AddressOf PretvoriEnterUTab
        label1IME.TabStop = False
        AddHandler Me.textIME.KeyDown, AddressOf PretvoriEnterUTab
        label1JMBG.TabStop = False
        AddHandler Me.textJMBG.KeyDown, AddressOf PretvoriEnterUTab
        label1DATUMRODJENJA.TabStop = False
        AddHandler Me.datePickerDATUMRODJENJA.KeyDown, AddressOf PretvoriEnterUTab
        label1SPOL.TabStop = False
        AddHandler Me.textSPOL.KeyDown, AddressOf PretvoriEnterUTab
        label1ulica.TabStop = False
        AddHandler Me.textulica.KeyDown, AddressOf PretvoriEnterUTab
        label1mjesto.TabStop = False
        AddHandler Me.textmjesto.KeyDown, AddressOf PretvoriEnterUTab
        label1kucnibroj.TabStop = False
        AddHandler Me.textkucnibroj.KeyDown, AddressOf PretvoriEnterUTab
        label1OPCINARADAIDOPCINE.TabStop = False
        AddHandler Me.textOPCINARADAIDOPCINE.KeyDown, AddressOf PretvoriEnterUTab
        label1OPCINARADANAZIVOPCINE.TabStop = False
        ' Controls whose names begin with label also receive the handler here. Key presses made
        ' while one of them has focus therefore pass through PretvoriEnterUTab like those on
        ' editable fields.
        AddHandler Me.labelOPCINARADANAZIVOPCINE.KeyDown, AddressOf PretvoriEnterUTab
        label1OPCINASTANOVANJAIDOPCINE.TabStop = False
        AddHandler Me.textOPCINASTANOVANJAIDOPCINE.KeyDown, AddressOf PretvoriEnterUTab
        label1OPCINASTANOVANJANAZIVOPCINE.TabStop = False
        AddHandler Me.labelOPCINASTANOVANJANAZIVOPCINE.KeyDown, AddressOf PretvoriEnterUTab
        label1OPCINASTANOVANJAPRIREZ.TabStop = False
        AddHandler Me.labelOPCINASTANOVANJAPRIREZ.KeyDown, AddressOf PretvoriEnterUTab
        label1OPCINASTANOVANJAVBDIOPCINA.TabStop = False
        AddHandler Me.labelOPCINASTANOVANJAVBDIOPCINA.KeyDown, AddressOf PretvoriEnterUTab
        label1OPCINASTANOVANJAZRNOPCINA.TabStop = False
        AddHandler Me.labelOPCINASTANOVANJAZRNOPCINA.KeyDown, AddressOf PretvoriEnterUTab
        label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.TabStop = False
        AddHandler Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.KeyDown, AddressOf PretvoriEnterUTab
        label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.TabStop = False
        AddHandler Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.KeyDown, AddressOf PretvoriEnterUTab
        label1IDBANKE.TabStop = False
        AddHandler Me.textIDBANKE.KeyDown, AddressOf PretvoriEnterUTab
        label1NAZIVBANKE1.TabStop = False
        AddHandler Me.labelNAZIVBANKE1.KeyDown, AddressOf PretvoriEnterUTab
        label1NAZIVBANKE2.TabStop = False
        AddHandler Me.labelNAZIVBANKE2.KeyDown, AddressOf PretvoriEnterUTab
        label1NAZIVBANKE3.TabStop = False
        AddHandler Me.labelNAZIVBANKE3.KeyDown, AddressOf PretvoriEnterUTab
        label1VBDIBANKE.TabStop = False
        AddHandler Me.labelVBDIBANKE.KeyDown, AddressOf PretvoriEnterUTab
        label1ZRNBANKE.TabStop = False
        AddHandler Me.labelZRNBANKE.KeyDown, AddressOf PretvoriEnterUTab
        label1TEKUCI.TabStop = False
        AddHandler Me.textTEKUCI.KeyDown, AddressOf PretvoriEnterUTab
        label1ZBIRNINETO.TabStop = False
        AddHandler Me.checkZBIRNINETO.KeyDown, AddressOf PretvoriEnterUTab
        label1SIFRAOPISAPLACANJANETO.TabStop = False
        AddHandler Me.textSIFRAOPISAPLACANJANETO.KeyDown, AddressOf PretvoriEnterUTab
        label1OPISPLACANJANETO.TabStop = False
        AddHandler Me.textOPISPLACANJANETO.KeyDown, AddressOf PretvoriEnterUTab
        label1TJEDNIFONDSATI.TabStop = False
        AddHandler Me.textTJEDNIFONDSATI.KeyDown, AddressOf PretvoriEnterUTab
        label1KOEFICIJENT.TabStop = False
        AddHandler Me.textKOEFICIJENT.KeyDown, AddressOf PretvoriEnterUTab
        label1POSTOTAKOSLOBODJENJAODPOREZA.TabStop = False
        AddHandler Me.textPOSTOTAKOSLOBODJENJAODPOREZA.KeyDown, AddressOf PretvoriEnterUTab
        label1IPIDENTIFIKATOR.TabStop = False
        AddHandler Me.textIPIDENTIFIKATOR.KeyDown, AddressOf PretvoriEnterUTab
        label1UZIMAUOBZIROSNOVICEDOPRINOSA.TabStop = False
        AddHandler Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.KeyDown, AddressOf PretvoriEnterUTab
        label1TJEDNIFONDSATISTAZ.TabStop = False
        AddHandler Me.textTJEDNIFONDSATISTAZ.KeyDown, AddressOf PretvoriEnterUTab
        label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.TabStop = False
        AddHandler Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.KeyDown, AddressOf PretvoriEnterUTab
        label1GODINESTAZA.TabStop = False
        AddHandler Me.textGODINESTAZA.KeyDown, AddressOf PretvoriEnterUTab
        label1MJESECISTAZA.TabStop = False
        AddHandler Me.textMJESECISTAZA.KeyDown, AddressOf PretvoriEnterUTab
        label1DANISTAZA.TabStop = False
        AddHandler Me.textDANISTAZA.KeyDown, AddressOf PretvoriEnterUTab
        label1IDBENEFICIRANI.TabStop = False
        AddHandler Me.textIDBENEFICIRANI.KeyDown, AddressOf PretvoriEnterUTab
        label1NAZIVBENEFICIRANI.TabStop = False
        AddHandler Me.labelNAZIVBENEFICIRANI.KeyDown, AddressOf PretvoriEnterUTab
        label1DATUMPRESTANKARADNOGODNOSA.TabStop = False
        AddHandler Me.datePickerDATUMPRESTANKARADNOGODNOSA.KeyDown, AddressOf PretvoriEnterUTab
        label1BROJMIROVINSKOG.TabStop = False
        AddHandler Me.textBROJMIROVINSKOG.KeyDown, AddressOf PretvoriEnterUTab
        label1BROJZDRAVSTVENOG.TabStop = False
        AddHandler Me.textBROJZDRAVSTVENOG.KeyDown, AddressOf PretvoriEnterUTab
        label1MBO.TabStop = False
        AddHandler Me.textMBO.KeyDown, AddressOf PretvoriEnterUTab
        label1IDTITULA.TabStop = False
        AddHandler Me.textIDTITULA.KeyDown, AddressOf PretvoriEnterUTab
        label1NAZIVTITULA.TabStop = False
        AddHandler Me.labelNAZIVTITULA.KeyDown, AddressOf PretvoriEnterUTab
        label1IDRADNOMJESTO.TabStop = False
        AddHandler Me.textIDRADNOMJESTO.KeyDown, AddressOf PretvoriEnterUTab
        label1NAZIVRADNOMJESTO.TabStop = False
        AddHandler Me.labelNAZIVRADNOMJESTO.KeyDown, AddressOf PretvoriEnterUTab
        label1IDSTRUCNASPREMA.TabStop = False
        AddHandler Me.textIDSTRUCNASPREMA.KeyDown, AddressOf PretvoriEnterUTab
        label1NAZIVSTRUCNASPREMA.TabStop = False
        AddHandler Me.labelNAZIVSTRUCNASPREMA.KeyDown, AddressOf PretvoriEnterUTab
        label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.TabStop = False
        AddHandler Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.KeyDown, AddressOf PretvoriEnterUTab
        label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.TabStop = False
        AddHandler Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.KeyDown, AddressOf PretvoriEnterUTab
        label1IDSTRUKA.TabStop = False
        AddHandler Me.textIDSTRUKA.KeyDown, AddressOf PretvoriEnterUTab
        label1NAZIVSTRUKA.TabStop = False
        AddHandler Me.labelNAZIVSTRUKA.KeyDown, AddressOf PretvoriEnterUTab
        label1IDBRACNOSTANJE.TabStop = False
        AddHandler Me.textIDBRACNOSTANJE.KeyDown, AddressOf PretvoriEnterUTab
        label1NAZIVBRACNOSTANJE.TabStop = False
        AddHandler Me.labelNAZIVBRACNOSTANJE.KeyDown, AddressOf PretvoriEnterUTab
        label1IDORGDIO.TabStop = False
        AddHandler Me.textIDORGDIO.KeyDown, AddressOf PretvoriEnterUTab
        label1ORGANIZACIJSKIDIO.TabStop = False
        AddHandler Me.labelORGANIZACIJSKIDIO.KeyDown, AddressOf PretvoriEnterUTab
        ' The handler is also attached to the tab control and to each tab page, so the same key
        ' handling applies while focus rests on the tab strip or on a page rather than inside a
        ' grid.
        AddHandler Me.tabtabGrids.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.tabPageRADNIK1.KeyDown, AddressOf PretvoriEnterUTab

        ' Each grid is wired right after its own tab page, so page 1 pairs with grdLevelRADNIK1
        ' and so on through page 4 and grdLevelRADNIK4. These are the same four grids that were
        ' registered in m_DataGrids.
        AddHandler Me.grdLevelRADNIK1.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.tabPageRADNIK2.KeyDown, AddressOf PretvoriEnterUTab

        AddHandler Me.grdLevelRADNIK2.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.tabPageRADNIK3.KeyDown, AddressOf PretvoriEnterUTab

        AddHandler Me.grdLevelRADNIK3.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.tabPageRADNIK4.KeyDown, AddressOf PretvoriEnterUTab

        ' These subscriptions use AddHandler instead of Handles clauses, so they exist only after
        ' Load has run, and nothing in this method removes them.
        AddHandler Me.grdLevelRADNIK4.KeyDown, AddressOf PretvoriEnterUTab
    End Sub


End Class
