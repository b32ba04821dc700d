' The parts of dsTotaliUstanove that its two designer files refer to but do not hold: the row class,
' events and columns of V_OD_OBRACUN_RADNIK_TOTALI, the rest of OLAKSICE, BRUTO's event class, and the
' recap tables the report forms fill (columns as the forms' grids and reports show them).
Partial Public Class dsTotaliUstanove

    Public Delegate Sub V_OD_OBRACUN_RADNIK_TOTALIRowChangeEventHandler(ByVal sender As Object, ByVal e As V_OD_OBRACUN_RADNIK_TOTALIRowChangeEvent)
    Public Delegate Sub OLAKSICERowChangeEventHandler(ByVal sender As Object, ByVal e As OLAKSICERowChangeEvent)
    Public Delegate Sub BRUTORowChangeEventHandler(ByVal sender As Object, ByVal e As BRUTORowChangeEvent)

    Partial Public Class V_OD_OBRACUN_RADNIK_TOTALIDataTable

        Private Sub InitClass()
            Me.columnIDOBRACUN = New Global.System.Data.DataColumn("IDOBRACUN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDOBRACUN)
            Me.columnUKUPNOBRUTO = New Global.System.Data.DataColumn("UKUPNOBRUTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNOBRUTO)
            Me.columnUKUPNOOSNOVICAZADOPRINOS = New Global.System.Data.DataColumn("UKUPNOOSNOVICAZADOPRINOS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNOOSNOVICAZADOPRINOS)
            Me.columnUKUPNODOPRINOSI = New Global.System.Data.DataColumn("UKUPNODOPRINOSI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNODOPRINOSI)
            Me.columnUKUPNOOO = New Global.System.Data.DataColumn("UKUPNOOO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNOOO)
            Me.columnUKUPNOOLAKSICE = New Global.System.Data.DataColumn("UKUPNOOLAKSICE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNOOLAKSICE)
            Me.columnUKUPNOPOREZNOPRIZNATEOLAKSICE = New Global.System.Data.DataColumn("UKUPNOPOREZNOPRIZNATEOLAKSICE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNOPOREZNOPRIZNATEOLAKSICE)
            Me.columnPOREZNAOSNOVICA = New Global.System.Data.DataColumn("POREZNAOSNOVICA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOREZNAOSNOVICA)
            Me.columnUKUPNOPOREZ = New Global.System.Data.DataColumn("UKUPNOPOREZ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNOPOREZ)
            Me.columnUKUPNOPRIREZ = New Global.System.Data.DataColumn("UKUPNOPRIREZ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNOPRIREZ)
            Me.columnUKUPNOPOREZIPRIREZ = New Global.System.Data.DataColumn("UKUPNOPOREZIPRIREZ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNOPOREZIPRIREZ)
            Me.columnNETOPLACA = New Global.System.Data.DataColumn("NETOPLACA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNETOPLACA)
            Me.columnUKUPNONETONAKNADE = New Global.System.Data.DataColumn("UKUPNONETONAKNADE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNONETONAKNADE)
            Me.columnNETOPRIMANJA = New Global.System.Data.DataColumn("NETOPRIMANJA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNETOPRIMANJA)
            Me.columnUKUPNOOBUSTAVE = New Global.System.Data.DataColumn("UKUPNOOBUSTAVE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNOOBUSTAVE)
            Me.columnUKUPNOZAISPLATU = New Global.System.Data.DataColumn("UKUPNOZAISPLATU", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNOZAISPLATU)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New V_OD_OBRACUN_RADNIK_TOTALIRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(V_OD_OBRACUN_RADNIK_TOTALIRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent V_OD_OBRACUN_RADNIK_TOTALIRowChanged(Me, New V_OD_OBRACUN_RADNIK_TOTALIRowChangeEvent(CType(e.Row, V_OD_OBRACUN_RADNIK_TOTALIRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent V_OD_OBRACUN_RADNIK_TOTALIRowChanging(Me, New V_OD_OBRACUN_RADNIK_TOTALIRowChangeEvent(CType(e.Row, V_OD_OBRACUN_RADNIK_TOTALIRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent V_OD_OBRACUN_RADNIK_TOTALIRowDeleted(Me, New V_OD_OBRACUN_RADNIK_TOTALIRowChangeEvent(CType(e.Row, V_OD_OBRACUN_RADNIK_TOTALIRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent V_OD_OBRACUN_RADNIK_TOTALIRowDeleting(Me, New V_OD_OBRACUN_RADNIK_TOTALIRowChangeEvent(CType(e.Row, V_OD_OBRACUN_RADNIK_TOTALIRow), e.Action))
        End Sub
    End Class

    Public Class V_OD_OBRACUN_RADNIK_TOTALIRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class V_OD_OBRACUN_RADNIK_TOTALIRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As V_OD_OBRACUN_RADNIK_TOTALIRow
        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As V_OD_OBRACUN_RADNIK_TOTALIRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As V_OD_OBRACUN_RADNIK_TOTALIRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class BRUTORowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As BRUTORow
        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As BRUTORow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As BRUTORow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class OLAKSICEDataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDOLAKSICE As Global.System.Data.DataColumn
        Private columnOBRACUNATAOLAKSICA As Global.System.Data.DataColumn
        Private columnIZNOSPOREZNOPRIZNATEOLAKSICE As Global.System.Data.DataColumn
        Private columnNAZIVOLAKSICE As Global.System.Data.DataColumn
        Private columnPRIMATELJOLAKSICA1 As Global.System.Data.DataColumn
        Private columnPRIMATELJOLAKSICA2 As Global.System.Data.DataColumn
        Private columnNAZIVGRUPEOLAKSICA As Global.System.Data.DataColumn
        Private columnPREZIME As Global.System.Data.DataColumn
        Private columnIME As Global.System.Data.DataColumn
        Private columnJMBG As Global.System.Data.DataColumn
        Private columnIDRADNIK As Global.System.Data.DataColumn
        Private columnIZNOSOLAKSICE As Global.System.Data.DataColumn
        Private columnIDTIPOLAKSICE As Global.System.Data.DataColumn
        Private columnNAZIVTIPOLAKSICE As Global.System.Data.DataColumn
        Private columnPOZIVNABROJZADISKETU As Global.System.Data.DataColumn

        Public Event OLAKSICERowChanged As OLAKSICERowChangeEventHandler
        Public Event OLAKSICERowChanging As OLAKSICERowChangeEventHandler
        Public Event OLAKSICERowDeleted As OLAKSICERowChangeEventHandler
        Public Event OLAKSICERowDeleting As OLAKSICERowChangeEventHandler

        Friend Sub New()
            MyBase.New("OLAKSICE")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property IDOLAKSICEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDOLAKSICE
            End Get
        End Property

        Friend ReadOnly Property OBRACUNATAOLAKSICAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBRACUNATAOLAKSICA
            End Get
        End Property

        Friend ReadOnly Property IZNOSPOREZNOPRIZNATEOLAKSICEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIZNOSPOREZNOPRIZNATEOLAKSICE
            End Get
        End Property

        Friend ReadOnly Property NAZIVOLAKSICEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVOLAKSICE
            End Get
        End Property

        Friend ReadOnly Property PRIMATELJOLAKSICA1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRIMATELJOLAKSICA1
            End Get
        End Property

        Friend ReadOnly Property PRIMATELJOLAKSICA2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRIMATELJOLAKSICA2
            End Get
        End Property

        Friend ReadOnly Property NAZIVGRUPEOLAKSICAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVGRUPEOLAKSICA
            End Get
        End Property

        Friend ReadOnly Property PREZIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPREZIME
            End Get
        End Property

        Friend ReadOnly Property IMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIME
            End Get
        End Property

        Friend ReadOnly Property JMBGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJMBG
            End Get
        End Property

        Friend ReadOnly Property IDRADNIKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDRADNIK
            End Get
        End Property

        Friend ReadOnly Property IZNOSOLAKSICEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIZNOSOLAKSICE
            End Get
        End Property

        Friend ReadOnly Property IDTIPOLAKSICEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDTIPOLAKSICE
            End Get
        End Property

        Friend ReadOnly Property NAZIVTIPOLAKSICEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVTIPOLAKSICE
            End Get
        End Property

        Friend ReadOnly Property POZIVNABROJZADISKETUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOZIVNABROJZADISKETU
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As OLAKSICERow
            Get
                Return CType(Me.Rows(index), OLAKSICERow)
            End Get
        End Property

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New OLAKSICEDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnIDOLAKSICE = MyBase.Columns("IDOLAKSICE")
            Me.columnOBRACUNATAOLAKSICA = MyBase.Columns("OBRACUNATAOLAKSICA")
            Me.columnIZNOSPOREZNOPRIZNATEOLAKSICE = MyBase.Columns("IZNOSPOREZNOPRIZNATEOLAKSICE")
            Me.columnNAZIVOLAKSICE = MyBase.Columns("NAZIVOLAKSICE")
            Me.columnPRIMATELJOLAKSICA1 = MyBase.Columns("PRIMATELJOLAKSICA1")
            Me.columnPRIMATELJOLAKSICA2 = MyBase.Columns("PRIMATELJOLAKSICA2")
            Me.columnNAZIVGRUPEOLAKSICA = MyBase.Columns("NAZIVGRUPEOLAKSICA")
            Me.columnPREZIME = MyBase.Columns("PREZIME")
            Me.columnIME = MyBase.Columns("IME")
            Me.columnJMBG = MyBase.Columns("JMBG")
            Me.columnIDRADNIK = MyBase.Columns("IDRADNIK")
            Me.columnIZNOSOLAKSICE = MyBase.Columns("IZNOSOLAKSICE")
            Me.columnIDTIPOLAKSICE = MyBase.Columns("IDTIPOLAKSICE")
            Me.columnNAZIVTIPOLAKSICE = MyBase.Columns("NAZIVTIPOLAKSICE")
            Me.columnPOZIVNABROJZADISKETU = MyBase.Columns("POZIVNABROJZADISKETU")
        End Sub

        Private Sub InitClass()
            Me.columnIDOLAKSICE = New Global.System.Data.DataColumn("IDOLAKSICE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDOLAKSICE)
            Me.columnOBRACUNATAOLAKSICA = New Global.System.Data.DataColumn("OBRACUNATAOLAKSICA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBRACUNATAOLAKSICA)
            Me.columnIZNOSPOREZNOPRIZNATEOLAKSICE = New Global.System.Data.DataColumn("IZNOSPOREZNOPRIZNATEOLAKSICE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIZNOSPOREZNOPRIZNATEOLAKSICE)
            Me.columnNAZIVOLAKSICE = New Global.System.Data.DataColumn("NAZIVOLAKSICE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAZIVOLAKSICE)
            Me.columnPRIMATELJOLAKSICA1 = New Global.System.Data.DataColumn("PRIMATELJOLAKSICA1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRIMATELJOLAKSICA1)
            Me.columnPRIMATELJOLAKSICA2 = New Global.System.Data.DataColumn("PRIMATELJOLAKSICA2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRIMATELJOLAKSICA2)
            Me.columnNAZIVGRUPEOLAKSICA = New Global.System.Data.DataColumn("NAZIVGRUPEOLAKSICA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAZIVGRUPEOLAKSICA)
            Me.columnPREZIME = New Global.System.Data.DataColumn("PREZIME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPREZIME)
            Me.columnIME = New Global.System.Data.DataColumn("IME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIME)
            Me.columnJMBG = New Global.System.Data.DataColumn("JMBG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJMBG)
            Me.columnIDRADNIK = New Global.System.Data.DataColumn("IDRADNIK", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDRADNIK)
            Me.columnIZNOSOLAKSICE = New Global.System.Data.DataColumn("IZNOSOLAKSICE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIZNOSOLAKSICE)
            Me.columnIDTIPOLAKSICE = New Global.System.Data.DataColumn("IDTIPOLAKSICE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTIPOLAKSICE)
            Me.columnNAZIVTIPOLAKSICE = New Global.System.Data.DataColumn("NAZIVTIPOLAKSICE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAZIVTIPOLAKSICE)
            Me.columnPOZIVNABROJZADISKETU = New Global.System.Data.DataColumn("POZIVNABROJZADISKETU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOZIVNABROJZADISKETU)
        End Sub

        Public Function NewOLAKSICERow() As OLAKSICERow
            Return CType(Me.NewRow(), OLAKSICERow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New OLAKSICERow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(OLAKSICERow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent OLAKSICERowChanged(Me, New OLAKSICERowChangeEvent(CType(e.Row, OLAKSICERow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent OLAKSICERowChanging(Me, New OLAKSICERowChangeEvent(CType(e.Row, OLAKSICERow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent OLAKSICERowDeleted(Me, New OLAKSICERowChangeEvent(CType(e.Row, OLAKSICERow), e.Action))
        End Sub

    End Class

    Public Class DOPRINOSDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("DOPRINOS")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("IZNOS", GetType(Decimal))
            MyBase.Columns.Add("SIFRA", GetType(String))
            MyBase.Columns.Add("VRSTA", GetType(String))
            MyBase.Columns.Add("DOPIRNOS", GetType(String))
            MyBase.Columns.Add("OSNOVICA", GetType(Decimal))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DOPRINOSDataTable()
        End Function
    End Class

    Public Class POREZDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("POREZ")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("OBRACUNATO", GetType(Decimal))
            MyBase.Columns.Add("SIFRA", GetType(String))
            MyBase.Columns.Add("POREZ", GetType(String))
            MyBase.Columns.Add("STOPA", GetType(Decimal))
            MyBase.Columns.Add("OSNOVICA", GetType(Decimal))
            MyBase.Columns.Add("SIFRAOPCINESTANOVANJA", GetType(String))
            MyBase.Columns.Add("NAZIVOPCINE", GetType(String))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New POREZDataTable()
        End Function
    End Class

    Public Class KREDITNEDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("KREDITNE")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("OBRACUNATO", GetType(Decimal))
            MyBase.Columns.Add("NAZIVOBUSTAVA", GetType(String))
            MyBase.Columns.Add("IDOBUSTAVA", GetType(Long))
            MyBase.Columns.Add("PRIMATELJOBUSTAVA1", GetType(String))
            MyBase.Columns.Add("PRIMATELJOBUSTAVA2", GetType(String))
            MyBase.Columns.Add("IZNOSUVALUTI", GetType(Decimal))
            MyBase.Columns.Add("PREZIME", GetType(String))
            MyBase.Columns.Add("IME", GetType(String))
            MyBase.Columns.Add("JMBG", GetType(String))
            MyBase.Columns.Add("IDRADNIK", GetType(Long))
            MyBase.Columns.Add("NAZIVVALUTA", GetType(String))
            MyBase.Columns.Add("TECAJ", GetType(Decimal))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New KREDITNEDataTable()
        End Function
    End Class

    Public Class POSTOTNEDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("POSTOTNE")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("OBRACUNATO", GetType(Decimal))
            MyBase.Columns.Add("NAZIVOBUSTAVA", GetType(String))
            MyBase.Columns.Add("IDOBUSTAVA", GetType(Long))
            MyBase.Columns.Add("PRIMATELJOBUSTAVA1", GetType(String))
            MyBase.Columns.Add("PRIMATELJOBUSTAVA2", GetType(String))
            MyBase.Columns.Add("POSTOTAK", GetType(Decimal))
            MyBase.Columns.Add("PREZIME", GetType(String))
            MyBase.Columns.Add("IME", GetType(String))
            MyBase.Columns.Add("JMBG", GetType(String))
            MyBase.Columns.Add("IDRADNIK", GetType(Long))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New POSTOTNEDataTable()
        End Function
    End Class

    Public Class NETODataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("NETO")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("SATI", GetType(Decimal))
            MyBase.Columns.Add("IZNOS", GetType(Decimal))
            MyBase.Columns.Add("NAZIVELEMENT", GetType(String))
            MyBase.Columns.Add("PREZIME", GetType(String))
            MyBase.Columns.Add("IME", GetType(String))
            MyBase.Columns.Add("NAZIVVRSTAELEMENT", GetType(String))
            MyBase.Columns.Add("IDVRSTAELEMENTA", GetType(Long))
            MyBase.Columns.Add("IDRADNIK", GetType(Long))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New NETODataTable()
        End Function
    End Class

    Public Class ISPLATEDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("ISPLATE")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("IDRADNIK", GetType(Long))
            MyBase.Columns.Add("PREZIME", GetType(String))
            MyBase.Columns.Add("IME", GetType(String))
            MyBase.Columns.Add("JMBG", GetType(String))
            MyBase.Columns.Add("TEKUCI", GetType(String))
            MyBase.Columns.Add("VBDIBANKE", GetType(String))
            MyBase.Columns.Add("ZRNBANKE", GetType(String))
            MyBase.Columns.Add("IDBANKE", GetType(Long))
            MyBase.Columns.Add("NAZIVBANKE1", GetType(String))
            MyBase.Columns.Add("NAZIVBANKE2", GetType(String))
            MyBase.Columns.Add("UKUPNOZAISPLATU", GetType(Decimal))
            MyBase.Columns.Add("ZBIRNINETO", GetType(Boolean))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ISPLATEDataTable()
        End Function
    End Class

    Public Class FIKSNEDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("FIKSNE")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("OBRACUNATO", GetType(Decimal))
            MyBase.Columns.Add("NAZIVOBUSTAVA", GetType(String))
            MyBase.Columns.Add("IDOBUSTAVA", GetType(Long))
            MyBase.Columns.Add("PRIMATELJOBUSTAVA1", GetType(String))
            MyBase.Columns.Add("PRIMATELJOBUSTAVA2", GetType(String))
            MyBase.Columns.Add("IZNOSOBUSTAVE", GetType(Decimal))
            MyBase.Columns.Add("PREZIME", GetType(String))
            MyBase.Columns.Add("IME", GetType(String))
            MyBase.Columns.Add("JMBG", GetType(String))
            MyBase.Columns.Add("IDRADNIK", GetType(Long))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FIKSNEDataTable()
        End Function
    End Class

    Public Class TOTALSATIDataTable
        Inherits Global.System.Data.DataTable

        Friend Sub New()
            MyBase.New("TOTALSATI")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("SATI", GetType(Decimal))
            MyBase.Columns.Add("IZNOS", GetType(Decimal))
            MyBase.Columns.Add("NAZIVELEMENT", GetType(String))
            MyBase.Columns.Add("NAZIVVRSTAELEMENT", GetType(String))
            MyBase.Columns.Add("IDVRSTAELEMENTA", GetType(Long))
            MyBase.Columns.Add("IDELEMENT", GetType(Long))
            MyBase.Columns.Add("IDOBRACUN", GetType(String))
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TOTALSATIDataTable()
        End Function
    End Class

End Class
