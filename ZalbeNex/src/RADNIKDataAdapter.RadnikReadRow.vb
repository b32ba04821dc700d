' Prepares the current RADNIK row before it is written back, and records the values each column
' had when the row was last loaded or accepted. ReadRowRadnik reads rowRADNIK and sets three kinds
' of class state: Gx_mode, the m__...Original fields and _Gxremove. For deleted rows it also
' replaces rowRADNIK itself. The order of steps matters: the dates are normalized first, then the
' snapshot is taken, then deleted rows are swapped for a clone. On the Compact Framework, Option
' Strict is turned off, which allows implicit narrowing and late binding there; every other build
' keeps strict typing.
#If CompactFramework Then
Option Strict Off
#Else
Option Strict On
#End If
Option Explicit On

Imports System.Data.SqlClient
Imports Vallevan.Utils

Partial Public Class RADNIKDataAdapter
    Inherits System.MarshalByRefObject
    Implements System.Data.IDataAdapter, IRADNIKDataAdapter




    ''' <summary>
    ''' Works on whatever row rowRADNIK points to when it is called, so that field must already be
    ''' set. Traced by state: a Modified row has its three dates normalized and its snapshot taken
    ''' from Original values. An Added row has its dates normalized and its snapshot taken from
    ''' current values. A Deleted row skips normalization, takes its snapshot from Original values
    ''' and is then cloned.
    ''' </summary>
    Private Sub ReadRowRadnik()
        ' The mode is derived from the row state before anything else runs, because the later
        ' steps do not touch Gx_mode.
        Gx_mode = Mode.FromRowState(rowRADNIK.RowState)

        ' A deleted row has no current version to read or write, so changing its columns here
        ' would throw; its dates stay as they were.
        If Not rowRADNIK.RowState = DataRowState.Deleted Then
            ' Each date is read, passed through DateTimeUtil.ResetTimeObject and written back into
            ' the current version. The Original version is left as it was.
            rowRADNIK("DATUMRODJENJA") = DateTimeUtil.ResetTimeObject(rowRADNIK("DATUMRODJENJA"))
            ' Same treatment as the date above, for the second of the three date columns handled
            ' here.
            rowRADNIK("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI") = DateTimeUtil.ResetTimeObject(rowRADNIK("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"))
            ' Third and last date column to be normalized; the other columns are left as they are.
            rowRADNIK("DATUMPRESTANKARADNOGODNOSA") = DateTimeUtil.ResetTimeObject(rowRADNIK("DATUMPRESTANKARADNOGODNOSA"))
        End If

        ' Rows in the Added state have no Original version, and asking a DataRow for one would
        ' throw. So only Unchanged, Modified and Deleted rows read from DataRowVersion.Original.
        If Not rowRADNIK.RowState = DataRowState.Added Then
            m__AKTIVANOriginal = rowRADNIK("AKTIVAN", DataRowVersion.Original)
            m__PREZIMEOriginal = rowRADNIK("PREZIME", DataRowVersion.Original)
            m__IMEOriginal = rowRADNIK("IME", DataRowVersion.Original)
            m__JMBGOriginal = rowRADNIK("JMBG", DataRowVersion.Original)
            m__OIBOriginal = rowRADNIK("OIB", DataRowVersion.Original)
            ' On a Modified row this Original date has not been through the normalization above.
            ' Only the current version was changed.
            m__DATUMRODJENJAOriginal = rowRADNIK("DATUMRODJENJA", DataRowVersion.Original)
            m__SPOLOriginal = rowRADNIK("SPOL", DataRowVersion.Original)
            m__ulicaOriginal = rowRADNIK("ulica", DataRowVersion.Original)
            m__mjestoOriginal = rowRADNIK("mjesto", DataRowVersion.Original)
            m__kucnibrojOriginal = rowRADNIK("kucnibroj", DataRowVersion.Original)
            m__TEKUCIOriginal = rowRADNIK("TEKUCI", DataRowVersion.Original)
            m__TEKUCI2Original = rowRADNIK("TEKUCI2", DataRowVersion.Original)
            m__ZBIRNINETOOriginal = rowRADNIK("ZBIRNINETO", DataRowVersion.Original)
            m__SIFRAOPISAPLACANJANETOOriginal = rowRADNIK("SIFRAOPISAPLACANJANETO", DataRowVersion.Original)
            m__OPISPLACANJANETOOriginal = rowRADNIK("OPISPLACANJANETO", DataRowVersion.Original)
            m__TJEDNIFONDSATIOriginal = rowRADNIK("TJEDNIFONDSATI", DataRowVersion.Original)
            m__KOEFICIJENTOriginal = rowRADNIK("KOEFICIJENT", DataRowVersion.Original)
            m__POSTOTAKOSLOBODJENJAODPOREZAOriginal = rowRADNIK("POSTOTAKOSLOBODJENJAODPOREZA", DataRowVersion.Original)
            m__IPIDENTIFIKATOROriginal = rowRADNIK("IPIDENTIFIKATOR", DataRowVersion.Original)
            m__UZIMAUOBZIROSNOVICEDOPRINOSAOriginal = rowRADNIK("UZIMAUOBZIROSNOVICEDOPRINOSA", DataRowVersion.Original)
            m__TJEDNIFONDSATISTAZOriginal = rowRADNIK("TJEDNIFONDSATISTAZ", DataRowVersion.Original)
            ' Like DATUMRODJENJA, this snapshot holds the Original value, which did not go through
            ' ResetTimeObject.
            m__DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATIOriginal = rowRADNIK("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI", DataRowVersion.Original)
            m__GODINESTAZAOriginal = rowRADNIK("GODINESTAZA", DataRowVersion.Original)
            m__MJESECISTAZAOriginal = rowRADNIK("MJESECISTAZA", DataRowVersion.Original)
            m__DANISTAZAOriginal = rowRADNIK("DANISTAZA", DataRowVersion.Original)
            m__DATUMPRESTANKARADNOGODNOSAOriginal = rowRADNIK("DATUMPRESTANKARADNOGODNOSA", DataRowVersion.Original)
            m__BROJMIROVINSKOGOriginal = rowRADNIK("BROJMIROVINSKOG", DataRowVersion.Original)
            m__BROJZDRAVSTVENOGOriginal = rowRADNIK("BROJZDRAVSTVENOG", DataRowVersion.Original)
            m__MBOOriginal = rowRADNIK("MBO", DataRowVersion.Original)
            m__BANKADDIDBANKEOriginal = rowRADNIK("BANKADDIDBANKE", DataRowVersion.Original)
            m__ZIROOriginal = rowRADNIK("ZIRO", DataRowVersion.Original)
            m__IDBANKEOriginal = rowRADNIK("IDBANKE", DataRowVersion.Original)
            m__IDBANKE2Original = rowRADNIK("IDBANKE2", DataRowVersion.Original)
            m__IDBENEFICIRANIOriginal = rowRADNIK("IDBENEFICIRANI", DataRowVersion.Original)
            m__IDTITULAOriginal = rowRADNIK("IDTITULA", DataRowVersion.Original)
            m__IDRADNOMJESTOOriginal = rowRADNIK("IDRADNOMJESTO", DataRowVersion.Original)
            m__IDSTRUCNASPREMAOriginal = rowRADNIK("IDSTRUCNASPREMA", DataRowVersion.Original)
            m__POTREBNASTRUCNASPREMAIDSTRUCNASPREMAOriginal = rowRADNIK("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", DataRowVersion.Original)
            m__IDSTRUKAOriginal = rowRADNIK("IDSTRUKA", DataRowVersion.Original)
            m__IDBRACNOSTANJEOriginal = rowRADNIK("IDBRACNOSTANJE", DataRowVersion.Original)
            m__IDORGDIOOriginal = rowRADNIK("IDORGDIO", DataRowVersion.Original)
            m__OPCINARADAIDOPCINEOriginal = rowRADNIK("OPCINARADAIDOPCINE", DataRowVersion.Original)
            m__OPCINASTANOVANJAIDOPCINEOriginal = rowRADNIK("OPCINASTANOVANJAIDOPCINE", DataRowVersion.Original)
            ' Every column snapshotted in this branch is also set in the Added branch below, so
            ' the fields are filled whichever path runs.
            m__RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAOriginal = rowRADNIK("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", DataRowVersion.Original)
        Else

            ' A new row has no earlier values, so its current values fill the same fields.
            m__AKTIVANOriginal = rowRADNIK("AKTIVAN")
            m__PREZIMEOriginal = rowRADNIK("PREZIME")
            m__IMEOriginal = rowRADNIK("IME")
            m__JMBGOriginal = rowRADNIK("JMBG")
            m__OIBOriginal = rowRADNIK("OIB")
            m__DATUMRODJENJAOriginal = rowRADNIK("DATUMRODJENJA")
            m__SPOLOriginal = rowRADNIK("SPOL")
            m__ulicaOriginal = rowRADNIK("ulica")
            m__mjestoOriginal = rowRADNIK("mjesto")
            m__kucnibrojOriginal = rowRADNIK("kucnibroj")
            m__TEKUCIOriginal = rowRADNIK("TEKUCI")
            m__TEKUCI2Original = rowRADNIK("TEKUCI2")
            m__ZBIRNINETOOriginal = rowRADNIK("ZBIRNINETO")
            m__SIFRAOPISAPLACANJANETOOriginal = rowRADNIK("SIFRAOPISAPLACANJANETO")
            m__OPISPLACANJANETOOriginal = rowRADNIK("OPISPLACANJANETO")
            m__TJEDNIFONDSATIOriginal = rowRADNIK("TJEDNIFONDSATI")
            m__KOEFICIJENTOriginal = rowRADNIK("KOEFICIJENT")
            m__POSTOTAKOSLOBODJENJAODPOREZAOriginal = rowRADNIK("POSTOTAKOSLOBODJENJAODPOREZA")
            m__IPIDENTIFIKATOROriginal = rowRADNIK("IPIDENTIFIKATOR")
            m__UZIMAUOBZIROSNOVICEDOPRINOSAOriginal = rowRADNIK("UZIMAUOBZIROSNOVICEDOPRINOSA")
            m__TJEDNIFONDSATISTAZOriginal = rowRADNIK("TJEDNIFONDSATISTAZ")
            m__DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATIOriginal = rowRADNIK("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI")
            m__GODINESTAZAOriginal = rowRADNIK("GODINESTAZA")
            m__MJESECISTAZAOriginal = rowRADNIK("MJESECISTAZA")
            m__DANISTAZAOriginal = rowRADNIK("DANISTAZA")
            m__DATUMPRESTANKARADNOGODNOSAOriginal = rowRADNIK("DATUMPRESTANKARADNOGODNOSA")
            m__BROJMIROVINSKOGOriginal = rowRADNIK("BROJMIROVINSKOG")
            m__BROJZDRAVSTVENOGOriginal = rowRADNIK("BROJZDRAVSTVENOG")
            m__MBOOriginal = rowRADNIK("MBO")
            m__BANKADDIDBANKEOriginal = rowRADNIK("BANKADDIDBANKE")
            m__ZIROOriginal = rowRADNIK("ZIRO")
            m__IDBANKEOriginal = rowRADNIK("IDBANKE")
            m__IDBANKE2Original = rowRADNIK("IDBANKE2")
            m__IDBENEFICIRANIOriginal = rowRADNIK("IDBENEFICIRANI")
            m__IDTITULAOriginal = rowRADNIK("IDTITULA")
            m__IDRADNOMJESTOOriginal = rowRADNIK("IDRADNOMJESTO")
            m__IDSTRUCNASPREMAOriginal = rowRADNIK("IDSTRUCNASPREMA")
            m__POTREBNASTRUCNASPREMAIDSTRUCNASPREMAOriginal = rowRADNIK("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA")
            m__IDSTRUKAOriginal = rowRADNIK("IDSTRUKA")
            m__IDBRACNOSTANJEOriginal = rowRADNIK("IDBRACNOSTANJE")
            m__IDORGDIOOriginal = rowRADNIK("IDORGDIO")
            m__OPCINARADAIDOPCINEOriginal = rowRADNIK("OPCINARADAIDOPCINE")
            m__OPCINASTANOVANJAIDOPCINEOriginal = rowRADNIK("OPCINASTANOVANJAIDOPCINE")
            ' After this line every m__...Original field reflects the row as it stood when this
            ' method was entered, adjusted only by the date normalization.
            m__RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAOriginal = rowRADNIK("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA")
        End If

        ' Set from the state of the row held before the swap below. After the swap, rowRADNIK no
        ' longer reports Deleted, so this flag is what records that the row was a deletion.
        _Gxremove = rowRADNIK.RowState = DataRowState.Deleted

        If _Gxremove Then
            ' The deleted row is replaced by a detached copy built from its Original values, so
            ' later code can still read the columns without touching a deleted row. From here on,
            ' rowRADNIK refers to the copy and not to the row held in the table, so changes made
            ' through it do not reach that table row.
            rowRADNIK = CType(DataSetUtil.CloneOriginalDataRow(rowRADNIK), RADNIKDataSet.RADNIKRow)
        End If

    End Sub

End Class
