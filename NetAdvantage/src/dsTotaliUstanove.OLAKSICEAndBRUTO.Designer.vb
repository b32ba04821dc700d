Partial Public Class dsTotaliUstanove
    Inherits Global.System.Data.DataSet

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class OLAKSICEDataTable
        Inherits Global.System.Data.DataTable

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent OLAKSICERowDeleting(Me, New OLAKSICERowChangeEvent(CType(e.Row, OLAKSICERow), e.Action))
        End Sub

        Public Sub RemoveOLAKSICERow(ByVal row As OLAKSICERow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class OLAKSICERow
        Inherits Global.System.Data.DataRow

        Private tableOLAKSICE As OLAKSICEDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOLAKSICE = CType(Me.Table, OLAKSICEDataTable)
        End Sub

        Public Property IDOLAKSICE() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableOLAKSICE.IDOLAKSICEColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableOLAKSICE.IDOLAKSICEColumn) = value
            End Set
        End Property

        Public Property OBRACUNATAOLAKSICA() As String
            Get
                Try
                    Return CType(Me(Me.tableOLAKSICE.OBRACUNATAOLAKSICAColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOLAKSICE.OBRACUNATAOLAKSICAColumn) = value
            End Set
        End Property

        Public Property IZNOSPOREZNOPRIZNATEOLAKSICE() As String
            Get
                Try
                    Return CType(Me(Me.tableOLAKSICE.IZNOSPOREZNOPRIZNATEOLAKSICEColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOLAKSICE.IZNOSPOREZNOPRIZNATEOLAKSICEColumn) = value
            End Set
        End Property

        Public Property NAZIVOLAKSICE() As String
            Get
                Try
                    Return CType(Me(Me.tableOLAKSICE.NAZIVOLAKSICEColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOLAKSICE.NAZIVOLAKSICEColumn) = value
            End Set
        End Property

        Public Property PRIMATELJOLAKSICA1() As String
            Get
                Try
                    Return CType(Me(Me.tableOLAKSICE.PRIMATELJOLAKSICA1Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOLAKSICE.PRIMATELJOLAKSICA1Column) = value
            End Set
        End Property

        Public Property PRIMATELJOLAKSICA2() As String
            Get
                Try
                    Return CType(Me(Me.tableOLAKSICE.PRIMATELJOLAKSICA2Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOLAKSICE.PRIMATELJOLAKSICA2Column) = value
            End Set
        End Property

        Public Property NAZIVGRUPEOLAKSICA() As String
            Get
                Try
                    Return CType(Me(Me.tableOLAKSICE.NAZIVGRUPEOLAKSICAColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOLAKSICE.NAZIVGRUPEOLAKSICAColumn) = value
            End Set
        End Property

        Public Property PREZIME() As String
            Get
                Try
                    Return CType(Me(Me.tableOLAKSICE.PREZIMEColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOLAKSICE.PREZIMEColumn) = value
            End Set
        End Property

        Public Property IME() As String
            Get
                Try
                    Return CType(Me(Me.tableOLAKSICE.IMEColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOLAKSICE.IMEColumn) = value
            End Set
        End Property

        Public Property JMBG() As String
            Get
                Try
                    Return CType(Me(Me.tableOLAKSICE.JMBGColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOLAKSICE.JMBGColumn) = value
            End Set
        End Property

        Public Property IDRADNIK() As Long
            Get
                Try
                    Return CType(Me(Me.tableOLAKSICE.IDRADNIKColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableOLAKSICE.IDRADNIKColumn) = value
            End Set
        End Property

        Public Property IZNOSOLAKSICE() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableOLAKSICE.IZNOSOLAKSICEColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableOLAKSICE.IZNOSOLAKSICEColumn) = value
            End Set
        End Property

        Public Property IDTIPOLAKSICE() As String
            Get
                Try
                    Return CType(Me(Me.tableOLAKSICE.IDTIPOLAKSICEColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOLAKSICE.IDTIPOLAKSICEColumn) = value
            End Set
        End Property

        Public Property NAZIVTIPOLAKSICE() As String
            Get
                Try
                    Return CType(Me(Me.tableOLAKSICE.NAZIVTIPOLAKSICEColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOLAKSICE.NAZIVTIPOLAKSICEColumn) = value
            End Set
        End Property

        Public Property POZIVNABROJZADISKETU() As String
            Get
                Try
                    Return CType(Me(Me.tableOLAKSICE.POZIVNABROJZADISKETUColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOLAKSICE.POZIVNABROJZADISKETUColumn) = value
            End Set
        End Property

        Public Function IsIDOLAKSICENull() As Boolean
            Return Me.IsNull(Me.tableOLAKSICE.IDOLAKSICEColumn)
        End Function

        Public Sub SetIDOLAKSICENull()
            Me(Me.tableOLAKSICE.IDOLAKSICEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsOBRACUNATAOLAKSICANull() As Boolean
            Return Me.IsNull(Me.tableOLAKSICE.OBRACUNATAOLAKSICAColumn)
        End Function

        Public Sub SetOBRACUNATAOLAKSICANull()
            Me(Me.tableOLAKSICE.OBRACUNATAOLAKSICAColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsIZNOSPOREZNOPRIZNATEOLAKSICENull() As Boolean
            Return Me.IsNull(Me.tableOLAKSICE.IZNOSPOREZNOPRIZNATEOLAKSICEColumn)
        End Function

        Public Sub SetIZNOSPOREZNOPRIZNATEOLAKSICENull()
            Me(Me.tableOLAKSICE.IZNOSPOREZNOPRIZNATEOLAKSICEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNAZIVOLAKSICENull() As Boolean
            Return Me.IsNull(Me.tableOLAKSICE.NAZIVOLAKSICEColumn)
        End Function

        Public Sub SetNAZIVOLAKSICENull()
            Me(Me.tableOLAKSICE.NAZIVOLAKSICEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPRIMATELJOLAKSICA1Null() As Boolean
            Return Me.IsNull(Me.tableOLAKSICE.PRIMATELJOLAKSICA1Column)
        End Function

        Public Sub SetPRIMATELJOLAKSICA1Null()
            Me(Me.tableOLAKSICE.PRIMATELJOLAKSICA1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPRIMATELJOLAKSICA2Null() As Boolean
            Return Me.IsNull(Me.tableOLAKSICE.PRIMATELJOLAKSICA2Column)
        End Function

        Public Sub SetPRIMATELJOLAKSICA2Null()
            Me(Me.tableOLAKSICE.PRIMATELJOLAKSICA2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNAZIVGRUPEOLAKSICANull() As Boolean
            Return Me.IsNull(Me.tableOLAKSICE.NAZIVGRUPEOLAKSICAColumn)
        End Function

        Public Sub SetNAZIVGRUPEOLAKSICANull()
            Me(Me.tableOLAKSICE.NAZIVGRUPEOLAKSICAColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPREZIMENull() As Boolean
            Return Me.IsNull(Me.tableOLAKSICE.PREZIMEColumn)
        End Function

        Public Sub SetPREZIMENull()
            Me(Me.tableOLAKSICE.PREZIMEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsIMENull() As Boolean
            Return Me.IsNull(Me.tableOLAKSICE.IMEColumn)
        End Function

        Public Sub SetIMENull()
            Me(Me.tableOLAKSICE.IMEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJMBGNull() As Boolean
            Return Me.IsNull(Me.tableOLAKSICE.JMBGColumn)
        End Function

        Public Sub SetJMBGNull()
            Me(Me.tableOLAKSICE.JMBGColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsIDRADNIKNull() As Boolean
            Return Me.IsNull(Me.tableOLAKSICE.IDRADNIKColumn)
        End Function

        Public Sub SetIDRADNIKNull()
            Me(Me.tableOLAKSICE.IDRADNIKColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsIZNOSOLAKSICENull() As Boolean
            Return Me.IsNull(Me.tableOLAKSICE.IZNOSOLAKSICEColumn)
        End Function

        Public Sub SetIZNOSOLAKSICENull()
            Me(Me.tableOLAKSICE.IZNOSOLAKSICEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsIDTIPOLAKSICENull() As Boolean
            Return Me.IsNull(Me.tableOLAKSICE.IDTIPOLAKSICEColumn)
        End Function

        Public Sub SetIDTIPOLAKSICENull()
            Me(Me.tableOLAKSICE.IDTIPOLAKSICEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNAZIVTIPOLAKSICENull() As Boolean
            Return Me.IsNull(Me.tableOLAKSICE.NAZIVTIPOLAKSICEColumn)
        End Function

        Public Function IsPOZIVNABROJZADISKETUNull() As Boolean
            Return Me.IsNull(Me.tableOLAKSICE.POZIVNABROJZADISKETUColumn)
        End Function

        Public Sub SetNAZIVTIPOLAKSICENull()
            Me(Me.tableOLAKSICE.NAZIVTIPOLAKSICEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPOZIVNABROJZADISKETUNull()
            Me(Me.tableOLAKSICE.POZIVNABROJZADISKETUColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class OLAKSICERowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As OLAKSICERow
        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As OLAKSICERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As OLAKSICERow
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

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class BRUTODataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnSATI As Global.System.Data.DataColumn

        Private columnIZNOS As Global.System.Data.DataColumn

        Private columnNAZIVELEMENT As Global.System.Data.DataColumn

        Private columnPREZIME As Global.System.Data.DataColumn

        Private columnIME As Global.System.Data.DataColumn

        Private columnNAZIVVRSTAELEMENT As Global.System.Data.DataColumn

        Private columnIDVRSTAELEMENTA As Global.System.Data.DataColumn

        Private columnIDRADNIK As Global.System.Data.DataColumn

        Private columnJMBG As Global.System.Data.DataColumn

        Friend Sub New()
            MyBase.New("BRUTO")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        <Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property SATIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSATI
            End Get
        End Property

        Friend ReadOnly Property IZNOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIZNOS
            End Get
        End Property

        Friend ReadOnly Property NAZIVELEMENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVELEMENT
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

        Friend ReadOnly Property NAZIVVRSTAELEMENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVVRSTAELEMENT
            End Get
        End Property

        Friend ReadOnly Property IDVRSTAELEMENTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDVRSTAELEMENTA
            End Get
        End Property

        Friend ReadOnly Property IDRADNIKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDRADNIK
            End Get
        End Property

        Friend ReadOnly Property JMBGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJMBG
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As BRUTORow
            Get
                Return CType(Me.Rows(index), BRUTORow)
            End Get
        End Property

        Public Event BRUTORowChanged As BRUTORowChangeEventHandler

        Public Event BRUTORowChanging As BRUTORowChangeEventHandler

        Public Event BRUTORowDeleted As BRUTORowChangeEventHandler

        Public Event BRUTORowDeleting As BRUTORowChangeEventHandler

        Public Overloads Sub AddBRUTORow(ByVal row As BRUTORow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddBRUTORow(ByVal SATI As Decimal, ByVal IZNOS As Decimal, ByVal NAZIVELEMENT As String, ByVal PREZIME As String, ByVal IME As String, ByVal NAZIVVRSTAELEMENT As String, ByVal IDVRSTAELEMENTA As Long, ByVal IDRADNIK As Long, ByVal JMBG As String) As BRUTORow
            Dim rowBRUTORow As BRUTORow = CType(Me.NewRow, BRUTORow)
            Dim columnValuesArray() As Object = New Object() {SATI, IZNOS, NAZIVELEMENT, PREZIME, IME, NAZIVVRSTAELEMENT, IDVRSTAELEMENTA, IDRADNIK, JMBG}
            rowBRUTORow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBRUTORow)
            Return rowBRUTORow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BRUTODataTable = CType(MyBase.Clone, BRUTODataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BRUTODataTable
        End Function

        Friend Sub InitVars()
            Me.columnSATI = MyBase.Columns("SATI")
            Me.columnIZNOS = MyBase.Columns("IZNOS")
            Me.columnNAZIVELEMENT = MyBase.Columns("NAZIVELEMENT")
            Me.columnPREZIME = MyBase.Columns("PREZIME")
            Me.columnIME = MyBase.Columns("IME")
            Me.columnNAZIVVRSTAELEMENT = MyBase.Columns("NAZIVVRSTAELEMENT")
            Me.columnIDVRSTAELEMENTA = MyBase.Columns("IDVRSTAELEMENTA")
            Me.columnIDRADNIK = MyBase.Columns("IDRADNIK")
            Me.columnJMBG = MyBase.Columns("JMBG")
        End Sub

        Private Sub InitClass()
            Me.columnSATI = New Global.System.Data.DataColumn("SATI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSATI)
            Me.columnIZNOS = New Global.System.Data.DataColumn("IZNOS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIZNOS)
            Me.columnNAZIVELEMENT = New Global.System.Data.DataColumn("NAZIVELEMENT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAZIVELEMENT)
            Me.columnPREZIME = New Global.System.Data.DataColumn("PREZIME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPREZIME)
            Me.columnIME = New Global.System.Data.DataColumn("IME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIME)
            Me.columnNAZIVVRSTAELEMENT = New Global.System.Data.DataColumn("NAZIVVRSTAELEMENT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAZIVVRSTAELEMENT)
            Me.columnIDVRSTAELEMENTA = New Global.System.Data.DataColumn("IDVRSTAELEMENTA", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDVRSTAELEMENTA)
            Me.columnIDRADNIK = New Global.System.Data.DataColumn("IDRADNIK", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDRADNIK)
            Me.columnJMBG = New Global.System.Data.DataColumn("JMBG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJMBG)
        End Sub

        Public Function NewBRUTORow() As BRUTORow
            Return CType(Me.NewRow, BRUTORow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BRUTORow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BRUTORow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent BRUTORowChanged(Me, New BRUTORowChangeEvent(CType(e.Row, BRUTORow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent BRUTORowChanging(Me, New BRUTORowChangeEvent(CType(e.Row, BRUTORow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent BRUTORowDeleted(Me, New BRUTORowChangeEvent(CType(e.Row, BRUTORow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent BRUTORowDeleting(Me, New BRUTORowChangeEvent(CType(e.Row, BRUTORow), e.Action))
        End Sub

        Public Sub RemoveBRUTORow(ByVal row As BRUTORow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Partial Public Class BRUTORow
        Inherits Global.System.Data.DataRow

        Private tableBRUTO As BRUTODataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBRUTO = CType(Me.Table, BRUTODataTable)
        End Sub

        Public Property SATI() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableBRUTO.SATIColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableBRUTO.SATIColumn) = value
            End Set
        End Property

        Public Property IZNOS() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableBRUTO.IZNOSColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableBRUTO.IZNOSColumn) = value
            End Set
        End Property

        Public Property NAZIVELEMENT() As String
            Get
                Try
                    Return CType(Me(Me.tableBRUTO.NAZIVELEMENTColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableBRUTO.NAZIVELEMENTColumn) = value
            End Set
        End Property

        Public Property PREZIME() As String
            Get
                Try
                    Return CType(Me(Me.tableBRUTO.PREZIMEColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableBRUTO.PREZIMEColumn) = value
            End Set
        End Property

        Public Property IME() As String
            Get
                Try
                    Return CType(Me(Me.tableBRUTO.IMEColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableBRUTO.IMEColumn) = value
            End Set
        End Property

    End Class

End Class
