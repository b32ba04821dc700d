' Typed row accessors for the OBRACUN6 and OBRACUN5 tables of OBRACUNDataSet, plus an EventArgs
' type that carries an OBRACUN6Row together with its DataRowAction. Each row property reads or
' writes one column through the row's table field, which OBRACUN5Row fills in its constructor.
' Most columns come as a trio: a property, an Is...Null test and a Set...Null method that stores
' DBNull. Reading a column that holds DBNull fails in the getter, so callers test the Is...Null
' method first. OBRACUN5Row can also walk up to its OBRACUN1Row through a relation looked up by
' name.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data


Partial Public Class OBRACUNDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OBRACUN6Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Clears the column by storing DBNull rather than Nothing, because DBNull is what IsNull
        ''' and the wrapped getters treat as empty. The write goes through the DataRow indexer like
        ''' any other value, so the table's column-change events fire for it.
        ''' </summary>
        Public Sub SetPRIMATELJOLAKSICA2Null()
            Me(Me.tableOBRACUN6.PRIMATELJOLAKSICA2Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The getter only casts the stored object; it never supplies a default. An empty column
        ''' therefore surfaces as an exception, not as Nothing or an empty string.
        ''' </summary>
        Public Property PRIMATELJOLAKSICA3() As String
            Get
                Try 
                    ' When the column holds a string, the cast returns it unchanged. When it holds
                    ' DBNull, the VB conversion throws InvalidCastException, which the Catch below
                    ' handles.
                    Return CType(Me(Me.tableOBRACUN6.PRIMATELJOLAKSICA3Column),String)
                Catch e As Global.System.InvalidCastException
                    ' Wraps the cast failure so the message names the property, and keeps the
                    ' original exception as the inner one. Exceptions other than
                    ' InvalidCastException are not caught and pass through as they are.
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PRIMATELJOLAKSICA3 because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Writes the value straight into the column, so column type checks, constraints
                ' and change events all come from DataRow, not from this setter.
                Me(Me.tableOBRACUN6.PRIMATELJOLAKSICA3Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Call this before reading PRIMATELJOLAKSICA3. If it returns True, the getter throws
        ''' StrongTypingException. If it returns False, the getter returns the stored string.
        ''' </summary>
        Public Function IsPRIMATELJOLAKSICA3Null() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.PRIMATELJOLAKSICA3Column)
        End Function
        
        ''' <summary>
        ''' After this call IsPRIMATELJOLAKSICA3Null returns True until a value is assigned through
        ''' the property setter again.
        ''' </summary>
        Public Sub SetPRIMATELJOLAKSICA3Null()
            Me(Me.tableOBRACUN6.PRIMATELJOLAKSICA3Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Same get, test and clear pattern as the PRIMATELJOLAKSICA columns, bound to the
        ''' SIFRAOPISAPLACANJAOLAKSICA column of the OBRACUN6 table.
        ''' </summary>
        Public Property SIFRAOPISAPLACANJAOLAKSICA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN6.SIFRAOPISAPLACANJAOLAKSICAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value SIFRAOPISAPLACANJAOLAKSICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.SIFRAOPISAPLACANJAOLAKSICAColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Lets callers tell an empty column apart from one holding a string, which the getter
        ''' cannot do without throwing.
        ''' </summary>
        Public Function IsSIFRAOPISAPLACANJAOLAKSICANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.SIFRAOPISAPLACANJAOLAKSICAColumn)
        End Function
        
        Public Sub SetSIFRAOPISAPLACANJAOLAKSICANull()
            Me(Me.tableOBRACUN6.SIFRAOPISAPLACANJAOLAKSICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' OPISPLACANJAOLAKSICA follows the same pattern. A null column must be tested with
        ''' IsOPISPLACANJAOLAKSICANull, because the getter has no null result.
        ''' </summary>
        Public Property OPISPLACANJAOLAKSICA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN6.OPISPLACANJAOLAKSICAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPISPLACANJAOLAKSICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.OPISPLACANJAOLAKSICAColumn) = value
            End Set
        End Property
        
        Public Function IsOPISPLACANJAOLAKSICANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.OPISPLACANJAOLAKSICAColumn)
        End Function
        
        ''' <summary>
        ''' Storing DBNull here is the only way this class offers to empty the column. It is
        ''' reversed by assigning any string through the setter.
        ''' </summary>
        Public Sub SetOPISPLACANJAOLAKSICANull()
            Me(Me.tableOBRACUN6.OPISPLACANJAOLAKSICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Decimal has no null value, so emptiness is tracked only by DBNull in the column. For
        ''' example, after SetOBRACUNATAOLAKSICANull the getter throws; after assigning 250.75D, the
        ''' getter returns 250.75 and IsOBRACUNATAOLAKSICANull returns False.
        ''' </summary>
        Public Property OBRACUNATAOLAKSICA() As Decimal
            Get
                Try 
                    ' Converts the boxed column value to Decimal. DBNull cannot convert and raises
                    ' InvalidCastException, which is rethrown below with the property name.
                    Return CType(Me(Me.tableOBRACUN6.OBRACUNATAOLAKSICAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OBRACUNATAOLAKSICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.OBRACUNATAOLAKSICAColumn) = value
            End Set
        End Property
        
        Public Function IsOBRACUNATAOLAKSICANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.OBRACUNATAOLAKSICAColumn)
        End Function
        
        Public Sub SetOBRACUNATAOLAKSICANull()
            Me(Me.tableOBRACUN6.OBRACUNATAOLAKSICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' PZOLAKSICA is a plain string column using the same wrapped getter and the same Is/Set
        ''' null pair.
        ''' </summary>
        Public Property PZOLAKSICA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN6.PZOLAKSICAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PZOLAKSICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.PZOLAKSICAColumn) = value
            End Set
        End Property
        
        Public Function IsPZOLAKSICANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.PZOLAKSICAColumn)
        End Function
        
        Public Sub SetPZOLAKSICANull()
            Me(Me.tableOBRACUN6.PZOLAKSICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' An Integer property cannot return Nothing for an empty column, so IsIDTIPOLAKSICENull is
        ''' the only way to find out whether the getter will succeed. A stored 0 is a real value,
        ''' not an empty one.
        ''' </summary>
        Public Property IDTIPOLAKSICE() As Integer
            Get
                Try 
                    ' Reads the column as Integer. DBNull raises InvalidCastException and is
                    ' reported as StrongTypingException.
                    Return CType(Me(Me.tableOBRACUN6.IDTIPOLAKSICEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDTIPOLAKSICE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.IDTIPOLAKSICEColumn) = value
            End Set
        End Property
        
        Public Function IsIDTIPOLAKSICENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.IDTIPOLAKSICEColumn)
        End Function
        
        ''' <summary>
        ''' After this call, reading IDTIPOLAKSICE throws instead of returning a number, so code
        ''' that reads it must test IsIDTIPOLAKSICENull first.
        ''' </summary>
        Public Sub SetIDTIPOLAKSICENull()
            Me(Me.tableOBRACUN6.IDTIPOLAKSICEColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' NAZIVTIPOLAKSICE is stored in its own string column of this row. Nothing in this class
        ''' keeps it in step with IDTIPOLAKSICE.
        ''' </summary>
        Public Property NAZIVTIPOLAKSICE() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN6.NAZIVTIPOLAKSICEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVTIPOLAKSICE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.NAZIVTIPOLAKSICEColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVTIPOLAKSICENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.NAZIVTIPOLAKSICEColumn)
        End Function
        
        Public Sub SetNAZIVTIPOLAKSICENull()
            Me(Me.tableOBRACUN6.NAZIVTIPOLAKSICEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class OBRACUN6RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Public, writable field behind the Row property. Assigning it directly changes what Row
        ''' returns for every handler that later reads the same event object.
        ''' </summary>
        Public eventRow As OBRACUN6Row
        
        ''' <summary>
        ''' Public field behind the Action property. It holds the DataRowAction passed to the
        ''' constructor, such as Add, Change or Delete.
        ''' </summary>
        Public eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the row reference and the action exactly as given. Neither argument is checked,
        ''' so a Nothing row is kept and later returned by Row.
        ''' </summary>
        Public Sub New(ByVal row As OBRACUN6Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the same OBRACUN6Row reference that was stored. Handlers reading properties
        ''' through it see the row's current column values, not a snapshot taken when the event was
        ''' built.
        ''' </summary>
        Public ReadOnly Property Row() As OBRACUN6Row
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
    
    Partial Public Class OBRACUN5Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Friend, so only code in the same assembly can build rows, normally the table through a
        ''' DataRowBuilder. The table must be created before any accessor runs.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owning table as OBRACUN5DataTable so every accessor can reach its typed
            ' column objects. If the row belongs to another table type, this cast throws while the
            ' row is being built.
            Me.tableOBRACUN5 = CType(Me.Table,OBRACUN5DataTable)
        End Sub
        
        ''' <summary>
        ''' Follows the relation named OBRACUN1_OBRACUN5 to the parent row and casts it to
        ''' OBRACUN1Row. A row with no matching parent gives Nothing, so check the result before
        ''' using it.
        ''' </summary>
        Public Function GetOBRACUN1Row() As OBRACUN1Row
            Return CType(Me.GetParentRow("OBRACUN1_OBRACUN5"),OBRACUN1Row)
        End Function
        
        ''' <summary>
        ''' Unlike most accessors below, this getter has no Try block. Reading DBNull raises a bare
        ''' InvalidCastException rather than StrongTypingException, and there is no SetIDOBRACUNNull
        ''' to clear it.
        ''' </summary>
        Public Property IDOBRACUN() As String
            Get
                ' Converts the stored object to String. DBNull fails here with
                ' InvalidCastException, so test IsIDOBRACUNNull first when the column may be
                ' empty.
                Return CType(Me(Me.tableOBRACUN5.IDOBRACUNColumn),String)
            End Get
            Set
                Me(Me.tableOBRACUN5.IDOBRACUNColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The only null check offered for IDOBRACUN. Because its getter does not wrap the cast,
        ''' calling this first matters more than for the wrapped properties.
        ''' </summary>
        Public Function IsIDOBRACUNNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.IDOBRACUNColumn)
        End Function
        
        ''' <summary>
        ''' IDRADNIK uses the same unwrapped pattern as IDOBRACUN: an Integer getter with no Try
        ''' block and no Set...Null method.
        ''' </summary>
        Public Property IDRADNIK() As Integer
            Get
                ' Reading DBNull as Integer throws InvalidCastException, which reaches the caller
                ' unchanged.
                Return CType(Me(Me.tableOBRACUN5.IDRADNIKColumn),Integer)
            End Get
            Set
                Me(Me.tableOBRACUN5.IDRADNIKColumn) = value
            End Set
        End Property
        
        Public Function IsIDRADNIKNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.IDRADNIKColumn)
        End Function
        
        ''' <summary>
        ''' IDOBUSTAVA is read and written like IDRADNIK. Emptiness can be tested with
        ''' IsIDOBUSTAVANull but not set through this class.
        ''' </summary>
        Public Property IDOBUSTAVA() As Integer
            Get
                Return CType(Me(Me.tableOBRACUN5.IDOBUSTAVAColumn),Integer)
            End Get
            Set
                Me(Me.tableOBRACUN5.IDOBUSTAVAColumn) = value
            End Set
        End Property
        
        Public Function IsIDOBUSTAVANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.IDOBUSTAVAColumn)
        End Function
        
        ''' <summary>
        ''' Date column read with an unwrapped cast. An empty column raises InvalidCastException,
        ''' and no setter here stores DBNull for it.
        ''' </summary>
        Public Property DATUMUGOVORA() As Date
            Get
                Return CType(Me(Me.tableOBRACUN5.DATUMUGOVORAColumn),Date)
            End Get
            Set
                Me(Me.tableOBRACUN5.DATUMUGOVORAColumn) = value
            End Set
        End Property
        
        Public Function IsDATUMUGOVORANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.DATUMUGOVORAColumn)
        End Function
        
        ''' <summary>
        ''' From this property on, every OBRACUN5 column uses the wrapped getter plus an Is/Set null
        ''' pair, so reading DBNull raises StrongTypingException naming the property.
        ''' </summary>
        Public Property OBRACUNATAOBUSTAVA() As Decimal
            Get
                Try 
                    ' Converts the boxed value to Decimal. Only InvalidCastException is
                    ' translated, so any other conversion error passes through as it is.
                    Return CType(Me(Me.tableOBRACUN5.OBRACUNATAOBUSTAVAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OBRACUNATAOBUSTAVA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.OBRACUNATAOBUSTAVAColumn) = value
            End Set
        End Property
        
        Public Function IsOBRACUNATAOBUSTAVANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.OBRACUNATAOBUSTAVAColumn)
        End Function
        
        Public Sub SetOBRACUNATAOBUSTAVANull()
            Me(Me.tableOBRACUN5.OBRACUNATAOBUSTAVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' String column. For an empty row, IsNAZIVOBUSTAVANull returns True and the getter throws
        ''' instead of returning Nothing.
        ''' </summary>
        Public Property NAZIVOBUSTAVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.NAZIVOBUSTAVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVOBUSTAVA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.NAZIVOBUSTAVAColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVOBUSTAVANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.NAZIVOBUSTAVAColumn)
        End Function
        
        Public Sub SetNAZIVOBUSTAVANull()
            Me(Me.tableOBRACUN5.NAZIVOBUSTAVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' VBDIOBUSTAVA holds a string. Each such column is read and cleared on its own, and none
        ''' of these setters touch any other column.
        ''' </summary>
        Public Property VBDIOBUSTAVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.VBDIOBUSTAVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value VBDIOBUSTAVA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.VBDIOBUSTAVAColumn) = value
            End Set
        End Property
        
        Public Function IsVBDIOBUSTAVANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.VBDIOBUSTAVAColumn)
        End Function
        
        Public Sub SetVBDIOBUSTAVANull()
            Me(Me.tableOBRACUN5.VBDIOBUSTAVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' ZRNOBUSTAVA follows the same string pattern. Assigning a value makes IsZRNOBUSTAVANull
        ''' return False.
        ''' </summary>
        Public Property ZRNOBUSTAVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.ZRNOBUSTAVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZRNOBUSTAVA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.ZRNOBUSTAVAColumn) = value
            End Set
        End Property
        
        Public Function IsZRNOBUSTAVANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.ZRNOBUSTAVAColumn)
        End Function
        
        Public Sub SetZRNOBUSTAVANull()
            Me(Me.tableOBRACUN5.ZRNOBUSTAVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' PRIMATELJOBUSTAVA1 through PRIMATELJOBUSTAVA3 are three separate string columns. Each
        ''' one can be empty on its own, so each needs its own null test before reading.
        ''' </summary>
        Public Property PRIMATELJOBUSTAVA1() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.PRIMATELJOBUSTAVA1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PRIMATELJOBUSTAVA1 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.PRIMATELJOBUSTAVA1Column) = value
            End Set
        End Property
        
        Public Function IsPRIMATELJOBUSTAVA1Null() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.PRIMATELJOBUSTAVA1Column)
        End Function
        
        Public Sub SetPRIMATELJOBUSTAVA1Null()
            Me(Me.tableOBRACUN5.PRIMATELJOBUSTAVA1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property PRIMATELJOBUSTAVA2() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.PRIMATELJOBUSTAVA2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PRIMATELJOBUSTAVA2 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.PRIMATELJOBUSTAVA2Column) = value
            End Set
        End Property
        
        Public Function IsPRIMATELJOBUSTAVA2Null() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.PRIMATELJOBUSTAVA2Column)
        End Function
        
        Public Sub SetPRIMATELJOBUSTAVA2Null()
            Me(Me.tableOBRACUN5.PRIMATELJOBUSTAVA2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property PRIMATELJOBUSTAVA3() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.PRIMATELJOBUSTAVA3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PRIMATELJOBUSTAVA3 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.PRIMATELJOBUSTAVA3Column) = value
            End Set
        End Property
        
        Public Function IsPRIMATELJOBUSTAVA3Null() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.PRIMATELJOBUSTAVA3Column)
        End Function
        
        Public Sub SetPRIMATELJOBUSTAVA3Null()
            Me(Me.tableOBRACUN5.PRIMATELJOBUSTAVA3Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Integer column with an Is/Set null pair. Unlike IDRADNIK, reading an empty IDVALUTA
        ''' raises StrongTypingException, not a bare InvalidCastException.
        ''' </summary>
        Public Property IDVALUTA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.IDVALUTAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDVALUTA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.IDVALUTAColumn) = value
            End Set
        End Property
        
        Public Function IsIDVALUTANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.IDVALUTAColumn)
        End Function
        
        Public Sub SetIDVALUTANull()
            Me(Me.tableOBRACUN5.IDVALUTAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' NAZIVVALUTA is a separate string column. Setting IDVALUTA does not fill it, and clearing
        ''' one leaves the other as it was.
        ''' </summary>
        Public Property NAZIVVALUTA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.NAZIVVALUTAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVVALUTA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.NAZIVVALUTAColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVVALUTANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.NAZIVVALUTAColumn)
        End Function
        
        Public Sub SetNAZIVVALUTANull()
            Me(Me.tableOBRACUN5.NAZIVVALUTAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Decimal column read with the wrapped cast. For example, after TECAJ = 7.5D the getter
        ''' returns 7.5; after SetTECAJNull it throws until a new value is assigned.
        ''' </summary>
        Public Property TECAJ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.TECAJColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value TECAJ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.TECAJColumn) = value
            End Set
        End Property
        
        Public Function IsTECAJNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.TECAJColumn)
        End Function
        
        Public Sub SetTECAJNull()
            Me(Me.tableOBRACUN5.TECAJColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Short property. The getter converts the stored object to Short, and only a DBNull cast
        ''' failure is turned into StrongTypingException.
        ''' </summary>
        Public Property VRSTAOBUSTAVE() As Short
            Get
                Try 
                    ' Any exception from this conversion other than InvalidCastException is not
                    ' caught by the Catch below and reaches the caller unchanged.
                    Return CType(Me(Me.tableOBRACUN5.VRSTAOBUSTAVEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value VRSTAOBUSTAVE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.VRSTAOBUSTAVEColumn) = value
            End Set
        End Property
        
        Public Function IsVRSTAOBUSTAVENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.VRSTAOBUSTAVEColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull so that IsVRSTAOBUSTAVENull returns True. Short has no null value the
        ''' getter could return, so it throws instead.
        ''' </summary>
        Public Sub SetVRSTAOBUSTAVENull()
            Me(Me.tableOBRACUN5.VRSTAOBUSTAVEColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Decimal column holding a stored value only. This row class performs no calculation with
        ''' it or with IZNOSOBUSTAVE.
        ''' </summary>
        Public Property POSTOTAKOBUSTAVE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.POSTOTAKOBUSTAVEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value POSTOTAKOBUSTAVE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.POSTOTAKOBUSTAVEColumn) = value
            End Set
        End Property
        
        Public Function IsPOSTOTAKOBUSTAVENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.POSTOTAKOBUSTAVEColumn)
        End Function
        
        Public Sub SetPOSTOTAKOBUSTAVENull()
            Me(Me.tableOBRACUN5.POSTOTAKOBUSTAVEColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' IZNOSOBUSTAVE is read and written as given. Nothing here derives it from
        ''' POSTOTAKOBUSTAVE or from any other column.
        ''' </summary>
        Public Property IZNOSOBUSTAVE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.IZNOSOBUSTAVEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IZNOSOBUSTAVE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.IZNOSOBUSTAVEColumn) = value
            End Set
        End Property
        
        Public Function IsIZNOSOBUSTAVENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.IZNOSOBUSTAVEColumn)
        End Function
        
        Public Sub SetIZNOSOBUSTAVENull()
            Me(Me.tableOBRACUN5.IZNOSOBUSTAVEColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Stored as Decimal, so fractional values such as 2.5 are kept as written. The row neither
        ''' rounds nor checks them.
        ''' </summary>
        Public Property BROJRATAOBUSTAVE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.BROJRATAOBUSTAVEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value BROJRATAOBUSTAVE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.BROJRATAOBUSTAVEColumn) = value
            End Set
        End Property
        
        Public Function IsBROJRATAOBUSTAVENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.BROJRATAOBUSTAVEColumn)
        End Function
        
        Public Sub SetBROJRATAOBUSTAVENull()
            Me(Me.tableOBRACUN5.BROJRATAOBUSTAVEColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' IZNOSUVALUTI is a separate Decimal column. Nothing here converts between it and
        ''' IZNOSOBUSTAVE using TECAJ.
        ''' </summary>
        Public Property IZNOSUVALUTI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.IZNOSUVALUTIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IZNOSUVALUTI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.IZNOSUVALUTIColumn) = value
            End Set
        End Property
        
        Public Function IsIZNOSUVALUTINull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.IZNOSUVALUTIColumn)
        End Function
        
        Public Sub SetIZNOSUVALUTINull()
            Me(Me.tableOBRACUN5.IZNOSUVALUTIColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' VECOTPLACENOBROJRATA and the amount columns after it are independent fields. Updating
        ''' one does not update or check the others.
        ''' </summary>
        Public Property VECOTPLACENOBROJRATA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.VECOTPLACENOBROJRATAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value VECOTPLACENOBROJRATA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.VECOTPLACENOBROJRATAColumn) = value
            End Set
        End Property
        
        Public Function IsVECOTPLACENOBROJRATANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.VECOTPLACENOBROJRATAColumn)
        End Function
        
        Public Sub SetVECOTPLACENOBROJRATANull()
            Me(Me.tableOBRACUN5.VECOTPLACENOBROJRATAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Decimal column with the same wrapped getter. For an empty row, test
        ''' IsVECOTPLACENOUKUPNIIZNOSNull before reading it.
        ''' </summary>
        Public Property VECOTPLACENOUKUPNIIZNOS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.VECOTPLACENOUKUPNIIZNOSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value VECOTPLACENOUKUPNIIZNOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.VECOTPLACENOUKUPNIIZNOSColumn) = value
            End Set
        End Property
        
        Public Function IsVECOTPLACENOUKUPNIIZNOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.VECOTPLACENOUKUPNIIZNOSColumn)
        End Function
        
        Public Sub SetVECOTPLACENOUKUPNIIZNOSNull()
            Me(Me.tableOBRACUN5.VECOTPLACENOUKUPNIIZNOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' UKUPNIZNOSKREDITA is stored as given. Assigning a value smaller than DOSADAOBUSTAVLJENO
        ''' is not rejected here.
        ''' </summary>
        Public Property UKUPNIZNOSKREDITA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.UKUPNIZNOSKREDITAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value UKUPNIZNOSKREDITA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.UKUPNIZNOSKREDITAColumn) = value
            End Set
        End Property
        
        Public Function IsUKUPNIZNOSKREDITANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.UKUPNIZNOSKREDITAColumn)
        End Function
        
        Public Sub SetUKUPNIZNOSKREDITANull()
            Me(Me.tableOBRACUN5.UKUPNIZNOSKREDITAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Last accessor of OBRACUN5Row, with the same pattern: DBNull makes the getter throw
        ''' StrongTypingException, so test IsDOSADAOBUSTAVLJENONull first.
        ''' </summary>
        Public Property DOSADAOBUSTAVLJENO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.DOSADAOBUSTAVLJENOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value DOSADAOBUSTAVLJENO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.DOSADAOBUSTAVLJENOColumn) = value
            End Set
        End Property
        
        Public Function IsDOSADAOBUSTAVLJENONull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.DOSADAOBUSTAVLJENOColumn)
        End Function
        
        ''' <summary>
        ''' Storing DBNull here is reversed only by assigning a new Decimal through the
        ''' DOSADAOBUSTAVLJENO setter.
        ''' </summary>
        Public Sub SetDOSADAOBUSTAVLJENONull()
            Me(Me.tableOBRACUN5.DOSADAOBUSTAVLJENOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
