' Initialises the worker data-entry user control when it loads. It sets the control caption, the
' error provider container and two framework fields, and calls SetComboBoxColumnProperties. It
' then goes through the input fields in form order, hooking each to PretvoriEnterUTab and removing
' its caption from the Tab order. Five fields are tied to IzracunajDanasnjiRadniStaz through
' Validating. Last, it pumps pending messages, focuses the first editable field and runs
' IzracunajDanasnjiRadniStaz once so the figures match the loaded values.
Imports System.Data.Common
Imports System.Windows.Forms

Imports ValleVan.Win.Helper

Imports VGHelper.Utilities
Imports ZalbeNexBusinessFramework

Partial Public Class cctlRADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private Sub cctlRADNIKFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = " Radnici"

        ' Makes this control the ErrorProvider's container, which it needs in order to show errors
        ' raised through data bindings on the child controls.
        errorProvider1.ContainerControl = Me

        ' Both framework fields are set before SetComboBoxColumnProperties runs, so anything that
        ' call reads from them already sees these values.
        m_FrameworkDescription = "Radnici"
        m_FirstLevelName = "RADNIK"
        SetComboBoxColumnProperties()
        ' Each caption is taken out of the Tab order so keyboard navigation lands only on input
        ' controls. The paired input control gets the shared KeyDown handler PretvoriEnterUTab,
        ' and the same pattern repeats for every field below.
        label1IDRADNIK.TabStop = False
        AddHandler textIDRADNIK.KeyDown, AddressOf PretvoriEnterUTab

        label1AKTIVAN.TabStop = False
        AddHandler checkAKTIVAN.KeyDown, AddressOf PretvoriEnterUTab

        label1PREZIME.TabStop = False
        AddHandler textPREZIME.KeyDown, AddressOf PretvoriEnterUTab

        label1IME.TabStop = False
        AddHandler textIME.KeyDown, AddressOf PretvoriEnterUTab

        label1JMBG.TabStop = False
        AddHandler textJMBG.KeyDown, AddressOf PretvoriEnterUTab

        labelOIB.TabStop = False
        AddHandler textOIB.KeyDown, AddressOf PretvoriEnterUTab

        label1DATUMRODJENJA.TabStop = False
        AddHandler datePickerDATUMRODJENJA.KeyDown, AddressOf PretvoriEnterUTab

        label1SPOL.TabStop = False
        AddHandler textSPOL.KeyDown, AddressOf PretvoriEnterUTab

        label1ulica.TabStop = False
        AddHandler textulica.KeyDown, AddressOf PretvoriEnterUTab

        label1kucnibroj.TabStop = False
        AddHandler textkucnibroj.KeyDown, AddressOf PretvoriEnterUTab

        label1mjesto.TabStop = False
        AddHandler textmjesto.KeyDown, AddressOf PretvoriEnterUTab

        label1OPCINARADAIDOPCINE.TabStop = False
        AddHandler textOPCINARADAIDOPCINE.KeyDown, AddressOf PretvoriEnterUTab

        ' Name-display controls next to a code field, such as this one, get the same KeyDown
        ' handler but keep their own TabStop setting, unlike the captions.
        AddHandler labelOPCINARADANAZIVOPCINE.KeyDown, AddressOf PretvoriEnterUTab

        label1OPCINASTANOVANJAIDOPCINE.TabStop = False
        AddHandler textOPCINASTANOVANJAIDOPCINE.KeyDown, AddressOf PretvoriEnterUTab

        AddHandler labelOPCINASTANOVANJANAZIVOPCINE.KeyDown, AddressOf PretvoriEnterUTab

        label1OPCINASTANOVANJAPRIREZ.TabStop = False
        ' Here the KeyDown handler goes on the display control itself rather than a text input,
        ' because this field has no editable box.
        AddHandler labelOPCINASTANOVANJAPRIREZ.KeyDown, AddressOf PretvoriEnterUTab

        label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.TabStop = False
        AddHandler textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.KeyDown, AddressOf PretvoriEnterUTab

        AddHandler labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.KeyDown, AddressOf PretvoriEnterUTab

        label1IDBANKE.TabStop = False
        AddHandler textIDBANKE.KeyDown, AddressOf PretvoriEnterUTab

        AddHandler labelNAZIVBANKE1.KeyDown, AddressOf PretvoriEnterUTab

        label1TEKUCI.TabStop = False
        AddHandler textTEKUCI.KeyDown, AddressOf PretvoriEnterUTab

        label1ZBIRNINETO.TabStop = False
        AddHandler checkZBIRNINETO.KeyDown, AddressOf PretvoriEnterUTab

        label1SIFRAOPISAPLACANJANETO.TabStop = False
        AddHandler textSIFRAOPISAPLACANJANETO.KeyDown, AddressOf PretvoriEnterUTab

        AddHandler textOPISPLACANJANETO.KeyDown, AddressOf PretvoriEnterUTab

        label1TJEDNIFONDSATI.TabStop = False
        AddHandler textTJEDNIFONDSATI.KeyDown, AddressOf PretvoriEnterUTab

        label1KOEFICIJENT.TabStop = False
        AddHandler textKOEFICIJENT.KeyDown, AddressOf PretvoriEnterUTab

        label1POSTOTAKOSLOBODJENJAODPOREZA.TabStop = False
        AddHandler textPOSTOTAKOSLOBODJENJAODPOREZA.KeyDown, AddressOf PretvoriEnterUTab

        label1IPIDENTIFIKATOR.TabStop = False
        AddHandler textIPIDENTIFIKATOR.KeyDown, AddressOf PretvoriEnterUTab

        label1UZIMAUOBZIROSNOVICEDOPRINOSA.TabStop = False
        AddHandler checkUZIMAUOBZIROSNOVICEDOPRINOSA.KeyDown, AddressOf PretvoriEnterUTab

        label1TJEDNIFONDSATISTAZ.TabStop = False
        AddHandler textTJEDNIFONDSATISTAZ.KeyDown, AddressOf PretvoriEnterUTab

        label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.TabStop = False
        AddHandler datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.KeyDown, AddressOf PretvoriEnterUTab

        label1GODINESTAZA.TabStop = False
        AddHandler textGODINESTAZA.KeyDown, AddressOf PretvoriEnterUTab

        label1MJESECISTAZA.TabStop = False
        AddHandler textMJESECISTAZA.KeyDown, AddressOf PretvoriEnterUTab

        label1DANISTAZA.TabStop = False
        AddHandler textDANISTAZA.KeyDown, AddressOf PretvoriEnterUTab

        label1IDBENEFICIRANI.TabStop = False
        AddHandler textIDBENEFICIRANI.KeyDown, AddressOf PretvoriEnterUTab

        AddHandler labelNAZIVBENEFICIRANI.KeyDown, AddressOf PretvoriEnterUTab

        label1DATUMPRESTANKARADNOGODNOSA.TabStop = False
        AddHandler datePickerDATUMPRESTANKARADNOGODNOSA.KeyDown, AddressOf PretvoriEnterUTab

        label1BROJMIROVINSKOG.TabStop = False
        AddHandler textBROJMIROVINSKOG.KeyDown, AddressOf PretvoriEnterUTab

        label1BROJZDRAVSTVENOG.TabStop = False
        AddHandler textBROJZDRAVSTVENOG.KeyDown, AddressOf PretvoriEnterUTab

        label1MBO.TabStop = False
        AddHandler textMBO.KeyDown, AddressOf PretvoriEnterUTab

        label1IDTITULA.TabStop = False
        AddHandler textIDTITULA.KeyDown, AddressOf PretvoriEnterUTab

        AddHandler labelNAZIVTITULA.KeyDown, AddressOf PretvoriEnterUTab

        label1IDORGDIO.TabStop = False
        AddHandler textIDORGDIO.KeyDown, AddressOf PretvoriEnterUTab

        AddHandler labelORGANIZACIJSKIDIO.KeyDown, AddressOf PretvoriEnterUTab

        label1IDRADNOMJESTO.TabStop = False
        AddHandler textIDRADNOMJESTO.KeyDown, AddressOf PretvoriEnterUTab

        AddHandler labelNAZIVRADNOMJESTO.KeyDown, AddressOf PretvoriEnterUTab

        label1IDSTRUCNASPREMA.TabStop = False
        AddHandler textIDSTRUCNASPREMA.KeyDown, AddressOf PretvoriEnterUTab

        AddHandler labelNAZIVSTRUCNASPREMA.KeyDown, AddressOf PretvoriEnterUTab

        label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.TabStop = False
        AddHandler textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.KeyDown, AddressOf PretvoriEnterUTab

        AddHandler labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.KeyDown, AddressOf PretvoriEnterUTab

        label1IDSTRUKA.TabStop = False
        AddHandler textIDSTRUKA.KeyDown, AddressOf PretvoriEnterUTab

        AddHandler labelNAZIVSTRUKA.KeyDown, AddressOf PretvoriEnterUTab

        label1IDBRACNOSTANJE.TabStop = False
        AddHandler textIDBRACNOSTANJE.KeyDown, AddressOf PretvoriEnterUTab

        AddHandler labelNAZIVBRACNOSTANJE.KeyDown, AddressOf PretvoriEnterUTab


        ' Validating fires when focus leaves one of these five controls, provided it causes
        ' validation. Editing the hours, the date or any of the three year/month/day fields
        ' therefore reruns IzracunajDanasnjiRadniStaz before focus moves on.
        AddHandler textTJEDNIFONDSATISTAZ.Validating, AddressOf IzracunajDanasnjiRadniStaz

        AddHandler datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Validating, AddressOf IzracunajDanasnjiRadniStaz

        AddHandler textGODINESTAZA.Validating, AddressOf IzracunajDanasnjiRadniStaz

        AddHandler textMJESECISTAZA.Validating, AddressOf IzracunajDanasnjiRadniStaz

        AddHandler textDANISTAZA.Validating, AddressOf IzracunajDanasnjiRadniStaz

        ' Processes the window messages already queued so layout and painting have happened before
        ' focus is requested. Focus on a control that cannot yet take it simply returns False.
        Application.DoEvents()

        ' textIDRADNIK may be disabled, and a disabled control cannot take focus, so the cursor
        ' goes to textPREZIME instead.
        If Me.textIDRADNIK.Enabled Then
            Me.textIDRADNIK.Focus()
        Else
            Me.textPREZIME.Focus()
        End If

        ' Called directly with Nothing for both sender and e, so IzracunajDanasnjiRadniStaz must
        ' not rely on its arguments. It runs after the handlers and focus are set, giving the
        ' computed fields a value before the user edits anything.
        IzracunajDanasnjiRadniStaz(Nothing, Nothing)

    End Sub

End Class
