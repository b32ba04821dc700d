' Strongly typed ADO.NET DataSet members: the OBRACUN table's row-event plumbing, plus typed row
' classes and event-argument classes for the OBRACUN8, OBRACUN7 and OBRACUN6 tables. Each row
' class keeps a reference to its owning typed table. Every property can then index the row by that
' table's DataColumn objects and convert the stored Object to String, Integer or Decimal. Most
' non-key columns come with a property, an Is…Null test and, for most of them, a Set…Null writer.
' Reading a column that holds DBNull throws, so callers test Is…Null first. Each of the three row
' classes reaches its OBRACUN1 parent through a DataRelation looked up by name in the same
' DataSet.
Option Strict Off
Option Explicit On

Partial Public Class OBRACUNDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OBRACUNDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Runs after a row in this table has been added, changed or committed. The base call comes
        ''' first, so the framework's untyped RowChanged event fires before the typed
        ''' OBRACUNRowChanged event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' OBRACUNRowChangedEvent is the hidden delegate field that VB creates for the
            ' OBRACUNRowChanged event. Testing it for Nothing skips building the argument object
            ' when no handler is attached.
            If (Not (Me.OBRACUNRowChangedEvent) Is Nothing) Then
                ' The cast assumes every row in this table is an OBRACUNRow. e.Action is passed
                ' through unchanged, so handlers can tell an Add from a Change or a Commit.
                RaiseEvent OBRACUNRowChanged(Me, New OBRACUNRowChangeEvent(CType(e.Row,OBRACUNRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Counterpart that fires before the change is applied. It follows the same order as
        ''' OnRowChanged: base event first, then the typed OBRACUNRowChanging event, and only when a
        ''' handler is attached.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.OBRACUNRowChangingEvent) Is Nothing) Then
                RaiseEvent OBRACUNRowChanging(Me, New OBRACUNRowChangeEvent(CType(e.Row,OBRACUNRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires after a row has been marked deleted. The row is still cast to OBRACUNRow, but its
        ''' current values are no longer readable through the normal accessors at this point.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.OBRACUNRowDeletedEvent) Is Nothing) Then
                RaiseEvent OBRACUNRowDeleted(Me, New OBRACUNRowChangeEvent(CType(e.Row,OBRACUNRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires before deletion, while the row's values can still be read. A handler here sees the
        ''' row as it was just before Delete takes effect.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.OBRACUNRowDeletingEvent) Is Nothing) Then
                RaiseEvent OBRACUNRowDeleting(Me, New OBRACUNRowChangeEvent(CType(e.Row,OBRACUNRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection entirely rather than marking it Deleted.
        ''' A data adapter will therefore have no pending delete to send for it; use the row's
        ''' Delete method when the removal must reach the database.
        ''' </summary>
        Public Sub RemoveOBRACUNRow(ByVal row As OBRACUNRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class OBRACUN8Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed reference to the owning table, set once in the constructor. Every property below
        ''' uses it to reach its DataColumn without recasting Me.Table on each access.
        ''' </summary>
        Public tableOBRACUN8 As OBRACUN8DataTable
        
        ''' <summary>
        ''' Friend and taking a DataRowBuilder, so rows are created by the owning table's row
        ''' factory rather than by callers. The CType fails with InvalidCastException if the builder
        ''' belongs to a table of a different type.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOBRACUN8 = CType(Me.Table,OBRACUN8DataTable)
        End Sub
        
        ''' <summary>
        ''' Follows the DataRelation named OBRACUN1_OBRACUN8 from this child row to its parent. The
        ''' result is Nothing when no OBRACUN1 row has matching key values, for example when
        ''' IDOBRACUN is unset or refers to a row not loaded into the DataSet.
        ''' </summary>
        Public Function GetOBRACUN1Row() As OBRACUN1Row
            Return CType(Me.GetParentRow("OBRACUN1_OBRACUN8"),OBRACUN1Row)
        End Function
        
        ''' <summary>
        ''' Unlike the nullable columns further down, this getter has no Try/Catch. A DBNull value
        ''' therefore surfaces as a plain InvalidCastException rather than a StrongTypingException,
        ''' and there is no SetIDOBRACUNNull to clear it.
        ''' </summary>
        Public Property IDOBRACUN() As String
            Get
                Return CType(Me(Me.tableOBRACUN8.IDOBRACUNColumn),String)
            End Get
            Set
                Me(Me.tableOBRACUN8.IDOBRACUNColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is the only way to detect a missing IDOBRACUN before reading the property, since
        ''' reading it while it holds DBNull throws.
        ''' </summary>
        Public Function IsIDOBRACUNNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN8.IDOBRACUNColumn)
        End Function
        
        ''' <summary>
        ''' Integer key column, read without a null guard. The conversion from the stored Object
        ''' runs under Option Strict Off, so a DBNull value throws InvalidCastException straight to
        ''' the caller.
        ''' </summary>
        Public Property IDRADNIK() As Integer
            Get
                Return CType(Me(Me.tableOBRACUN8.IDRADNIKColumn),Integer)
            End Get
            Set
                Me(Me.tableOBRACUN8.IDRADNIKColumn) = value
            End Set
        End Property
        
        Public Function IsIDRADNIKNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN8.IDRADNIKColumn)
        End Function
        
        ''' <summary>
        ''' Identifies the other-income deduction entry for this row and, like IDRADNIK, has no
        ''' Set…Null counterpart. It is expected to hold a value whenever the row is read.
        ''' </summary>
        Public Property IDDRUGIDOHODAKODBITAK() As Integer
            Get
                Return CType(Me(Me.tableOBRACUN8.IDDRUGIDOHODAKODBITAKColumn),Integer)
            End Get
            Set
                Me(Me.tableOBRACUN8.IDDRUGIDOHODAKODBITAKColumn) = value
            End Set
        End Property
        
        Public Function IsIDDRUGIDOHODAKODBITAKNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN8.IDDRUGIDOHODAKODBITAKColumn)
        End Function
        
        ''' <summary>
        ''' Nullable column: the InvalidCastException raised when converting DBNull is rewrapped as
        ''' StrongTypingException. The original exception is kept as the inner exception.
        ''' </summary>
        Public Property NAZIVDRUGIDOHODAKODBITAK() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN8.NAZIVDRUGIDOHODAKODBITAKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVDRUGIDOHODAKODBITAK because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN8.NAZIVDRUGIDOHODAKODBITAKColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVDRUGIDOHODAKODBITAKNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN8.NAZIVDRUGIDOHODAKODBITAKColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull through the row indexer, the same path as the setter. This raises the
        ''' table's column-change and row-change events like any other assignment.
        ''' </summary>
        Public Sub SetNAZIVDRUGIDOHODAKODBITAKNull()
            Me(Me.tableOBRACUN8.NAZIVDRUGIDOHODAKODBITAKColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Decimal value read through the same wrapper. For example, after STOPADRUGIDOHODAKODBITAK
        ''' = 12.5D the getter returns 12.5 and IsSTOPADRUGIDOHODAKODBITAKNull returns False. After
        ''' SetSTOPADRUGIDOHODAKODBITAKNull, the test returns True and the getter throws
        ''' StrongTypingException.
        ''' </summary>
        Public Property STOPADRUGIDOHODAKODBITAK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN8.STOPADRUGIDOHODAKODBITAKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value STOPADRUGIDOHODAKODBITAK because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN8.STOPADRUGIDOHODAKODBITAKColumn) = value
            End Set
        End Property
        
        Public Function IsSTOPADRUGIDOHODAKODBITAKNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN8.STOPADRUGIDOHODAKODBITAKColumn)
        End Function
        
        Public Sub SetSTOPADRUGIDOHODAKODBITAKNull()
            Me(Me.tableOBRACUN8.STOPADRUGIDOHODAKODBITAKColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Base amount, stored as Decimal so assigned values keep exact decimal digits rather than
        ''' being rounded through floating point.
        ''' </summary>
        Public Property OSNOVICADRUGIDOHODAKODBITAK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN8.OSNOVICADRUGIDOHODAKODBITAKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OSNOVICADRUGIDOHODAKODBITAK because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN8.OSNOVICADRUGIDOHODAKODBITAKColumn) = value
            End Set
        End Property
        
        Public Function IsOSNOVICADRUGIDOHODAKODBITAKNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN8.OSNOVICADRUGIDOHODAKODBITAKColumn)
        End Function
        
        Public Sub SetOSNOVICADRUGIDOHODAKODBITAKNull()
            Me(Me.tableOBRACUN8.OSNOVICADRUGIDOHODAKODBITAKColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Calculated amount column. The row only stores what callers assign and does not recompute
        ''' it from the rate or base columns.
        ''' </summary>
        Public Property OBRACUNATODRUGIDOHODAKODBITAK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN8.OBRACUNATODRUGIDOHODAKODBITAKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OBRACUNATODRUGIDOHODAKODBITAK because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN8.OBRACUNATODRUGIDOHODAKODBITAKColumn) = value
            End Set
        End Property
        
        Public Function IsOBRACUNATODRUGIDOHODAKODBITAKNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN8.OBRACUNATODRUGIDOHODAKODBITAKColumn)
        End Function
        
        ''' <summary>
        ''' Clearing this column makes the getter throw until a value is assigned again, so readers
        ''' must check IsOBRACUNATODRUGIDOHODAKODBITAKNull first.
        ''' </summary>
        Public Sub SetOBRACUNATODRUGIDOHODAKODBITAKNull()
            Me(Me.tableOBRACUN8.OBRACUNATODRUGIDOHODAKODBITAKColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class OBRACUN8RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Public field as well as the read-only Row property, so any handler can overwrite it and
        ''' later handlers will then see the replaced row.
        ''' </summary>
        Public eventRow As OBRACUN8Row
        
        ''' <summary>
        ''' Holds the DataRowAction that triggered the event, such as Add, Change, Delete or Commit.
        ''' </summary>
        Public eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Only stores the two values; building the event data has no other side effects.
        ''' </summary>
        Public Sub New(ByVal row As OBRACUN8Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns whatever eventRow currently holds, which may differ from the constructor
        ''' argument if the public field was reassigned.
        ''' </summary>
        Public ReadOnly Property Row() As OBRACUN8Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns eventAction, giving handlers a read-only view of the action alongside the public
        ''' field.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class OBRACUN7Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed owner reference for OBRACUN7 rows, filled in by the constructor below and used by
        ''' every column accessor.
        ''' </summary>
        Public tableOBRACUN7 As OBRACUN7DataTable
        
        ''' <summary>
        ''' Created only by the table's row factory through the DataRowBuilder. The cast to
        ''' OBRACUN7DataTable must succeed for the accessors to work.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOBRACUN7 = CType(Me.Table,OBRACUN7DataTable)
        End Sub
        
        ''' <summary>
        ''' Same parent lookup as the OBRACUN8 row, but through the relation named
        ''' OBRACUN1_OBRACUN7. A mismatch between this name and the relation registered in the
        ''' DataSet breaks only this navigation.
        ''' </summary>
        Public Function GetOBRACUN1Row() As OBRACUN1Row
            Return CType(Me.GetParentRow("OBRACUN1_OBRACUN7"),OBRACUN1Row)
        End Function
        
        Public Property IDOBRACUN() As String
            Get
                Return CType(Me(Me.tableOBRACUN7.IDOBRACUNColumn),String)
            End Get
            Set
                Me(Me.tableOBRACUN7.IDOBRACUNColumn) = value
            End Set
        End Property
        
        Public Function IsIDOBRACUNNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN7.IDOBRACUNColumn)
        End Function
        
        ''' <summary>
        ''' Integer column without a null guard. Reading it while it holds DBNull throws
        ''' InvalidCastException.
        ''' </summary>
        Public Property IDRADNIK() As Integer
            Get
                Return CType(Me(Me.tableOBRACUN7.IDRADNIKColumn),Integer)
            End Get
            Set
                Me(Me.tableOBRACUN7.IDRADNIKColumn) = value
            End Set
        End Property
        
        Public Function IsIDRADNIKNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN7.IDRADNIKColumn)
        End Function
        
        ''' <summary>
        ''' Third key-like Integer column of this row. Like IDOBRACUN and IDRADNIK, it has an
        ''' Is…Null test but no setter for DBNull.
        ''' </summary>
        Public Property IDPRETHODNE() As Integer
            Get
                Return CType(Me(Me.tableOBRACUN7.IDPRETHODNEColumn),Integer)
            End Get
            Set
                Me(Me.tableOBRACUN7.IDPRETHODNEColumn) = value
            End Set
        End Property
        
        Public Function IsIDPRETHODNENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN7.IDPRETHODNEColumn)
        End Function
        
        ''' <summary>
        ''' The gross, contribution, tax, surtax and OO columns that follow share one pattern: a
        ''' Decimal getter that wraps the DBNull cast failure as StrongTypingException, a plain
        ''' setter, and Is/Set…Null helpers.
        ''' </summary>
        Public Property PRETHODNEBRUTO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN7.PRETHODNEBRUTOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PRETHODNEBRUTO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN7.PRETHODNEBRUTOColumn) = value
            End Set
        End Property
        
        Public Function IsPRETHODNEBRUTONull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN7.PRETHODNEBRUTOColumn)
        End Function
        
        ''' <summary>
        ''' After this call IsPRETHODNEBRUTONull returns True, and reading PRETHODNEBRUTO throws
        ''' until a value is assigned.
        ''' </summary>
        Public Sub SetPRETHODNEBRUTONull()
            Me(Me.tableOBRACUN7.PRETHODNEBRUTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property PRETHODNEDOPRINOSIIZ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN7.PRETHODNEDOPRINOSIIZColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PRETHODNEDOPRINOSIIZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN7.PRETHODNEDOPRINOSIIZColumn) = value
            End Set
        End Property
        
        Public Function IsPRETHODNEDOPRINOSIIZNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN7.PRETHODNEDOPRINOSIIZColumn)
        End Function
        
        Public Sub SetPRETHODNEDOPRINOSIIZNull()
            Me(Me.tableOBRACUN7.PRETHODNEDOPRINOSIIZColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Setting one of these amounts does not touch the others; any totals across them are left
        ''' to the caller.
        ''' </summary>
        Public Property PRETHODNEPOREZI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN7.PRETHODNEPOREZIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PRETHODNEPOREZI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN7.PRETHODNEPOREZIColumn) = value
            End Set
        End Property
        
        Public Function IsPRETHODNEPOREZINull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN7.PRETHODNEPOREZIColumn)
        End Function
        
        Public Sub SetPRETHODNEPOREZINull()
            Me(Me.tableOBRACUN7.PRETHODNEPOREZIColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property PRETHODNEPRIREZI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN7.PRETHODNEPRIREZIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PRETHODNEPRIREZI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN7.PRETHODNEPRIREZIColumn) = value
            End Set
        End Property
        
        Public Function IsPRETHODNEPRIREZINull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN7.PRETHODNEPRIREZIColumn)
        End Function
        
        Public Sub SetPRETHODNEPRIREZINull()
            Me(Me.tableOBRACUN7.PRETHODNEPRIREZIColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Last Decimal column of OBRACUN7, with the same null handling as the columns above.
        ''' </summary>
        Public Property PRETHODNEOO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN7.PRETHODNEOOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PRETHODNEOO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN7.PRETHODNEOOColumn) = value
            End Set
        End Property
        
        Public Function IsPRETHODNEOONull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN7.PRETHODNEOOColumn)
        End Function
        
        Public Sub SetPRETHODNEOONull()
            Me(Me.tableOBRACUN7.PRETHODNEOOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class OBRACUN7RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Public field exposed through Row; reassigning it changes what later handlers receive.
        ''' </summary>
        Public eventRow As OBRACUN7Row
        
        Public eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Captures the OBRACUN7 row and action unchanged, matching the OBRACUN8 argument class.
        ''' </summary>
        Public Sub New(ByVal row As OBRACUN7Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As OBRACUN7Row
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class OBRACUN6Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed owner reference for OBRACUN6 rows. Every accessor in this class depends on it
        ''' having been set by the constructor.
        ''' </summary>
        Public tableOBRACUN6 As OBRACUN6DataTable
        
        ''' <summary>
        ''' Partial class, so more members may be declared alongside this one. The constructor still
        ''' needs a DataRowBuilder from an OBRACUN6DataTable.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOBRACUN6 = CType(Me.Table,OBRACUN6DataTable)
        End Sub
        
        ''' <summary>
        ''' Uses the relation named OBRACUN1_OBRACUN6. It returns Nothing when no parent row with a
        ''' matching key is present in the DataSet.
        ''' </summary>
        Public Function GetOBRACUN1Row() As OBRACUN1Row
            Return CType(Me.GetParentRow("OBRACUN1_OBRACUN6"),OBRACUN1Row)
        End Function
        
        Public Property IDOBRACUN() As String
            Get
                Return CType(Me(Me.tableOBRACUN6.IDOBRACUNColumn),String)
            End Get
            Set
                Me(Me.tableOBRACUN6.IDOBRACUNColumn) = value
            End Set
        End Property
        
        Public Function IsIDOBRACUNNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.IDOBRACUNColumn)
        End Function
        
        ''' <summary>
        ''' IDRADNIK has no null-safe getter here either; check IsIDRADNIKNull when the row may have
        ''' been created without it.
        ''' </summary>
        Public Property IDRADNIK() As Integer
            Get
                Return CType(Me(Me.tableOBRACUN6.IDRADNIKColumn),Integer)
            End Get
            Set
                Me(Me.tableOBRACUN6.IDRADNIKColumn) = value
            End Set
        End Property
        
        Public Function IsIDRADNIKNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.IDRADNIKColumn)
        End Function
        
        ''' <summary>
        ''' Integer key for the relief entry, read without a guard, so a DBNull value throws
        ''' InvalidCastException.
        ''' </summary>
        Public Property IDOLAKSICE() As Integer
            Get
                Return CType(Me(Me.tableOBRACUN6.IDOLAKSICEColumn),Integer)
            End Get
            Set
                Me(Me.tableOBRACUN6.IDOLAKSICEColumn) = value
            End Set
        End Property
        
        Public Function IsIDOLAKSICENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.IDOLAKSICEColumn)
        End Function
        
        ''' <summary>
        ''' Description text of the relief. When unset it throws StrongTypingException on read
        ''' rather than returning an empty string.
        ''' </summary>
        Public Property NAZIVOLAKSICE() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN6.NAZIVOLAKSICEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVOLAKSICE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.NAZIVOLAKSICEColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVOLAKSICENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.NAZIVOLAKSICEColumn)
        End Function
        
        Public Sub SetNAZIVOLAKSICENull()
            Me(Me.tableOBRACUN6.NAZIVOLAKSICEColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Unlike the key Integers above, this Integer is nullable. For example, after
        ''' SetIDGRUPEOLAKSICANull, IsIDGRUPEOLAKSICANull returns True and reading IDGRUPEOLAKSICA
        ''' throws StrongTypingException instead of returning 0.
        ''' </summary>
        Public Property IDGRUPEOLAKSICA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN6.IDGRUPEOLAKSICAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDGRUPEOLAKSICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.IDGRUPEOLAKSICAColumn) = value
            End Set
        End Property
        
        Public Function IsIDGRUPEOLAKSICANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.IDGRUPEOLAKSICAColumn)
        End Function
        
        Public Sub SetIDGRUPEOLAKSICANull()
            Me(Me.tableOBRACUN6.IDGRUPEOLAKSICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Group description stored in this row. No lookup keeps it in step with IDGRUPEOLAKSICA;
        ''' both are set independently.
        ''' </summary>
        Public Property NAZIVGRUPEOLAKSICA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN6.NAZIVGRUPEOLAKSICAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVGRUPEOLAKSICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.NAZIVGRUPEOLAKSICAColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVGRUPEOLAKSICANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.NAZIVGRUPEOLAKSICAColumn)
        End Function
        
        Public Sub SetNAZIVGRUPEOLAKSICANull()
            Me(Me.tableOBRACUN6.NAZIVGRUPEOLAKSICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Decimal ceiling for the group. Storing it here does not limit IZNOSOLAKSICE, because the
        ''' setters accept any Decimal.
        ''' </summary>
        Public Property MAXIMALNIIZNOSGRUPE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN6.MAXIMALNIIZNOSGRUPEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MAXIMALNIIZNOSGRUPE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.MAXIMALNIIZNOSGRUPEColumn) = value
            End Set
        End Property
        
        Public Function IsMAXIMALNIIZNOSGRUPENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.MAXIMALNIIZNOSGRUPEColumn)
        End Function
        
        Public Sub SetMAXIMALNIIZNOSGRUPENull()
            Me(Me.tableOBRACUN6.MAXIMALNIIZNOSGRUPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Relief amount; assignments are stored as given, with the same DBNull wrapping on read as
        ''' the other nullable columns.
        ''' </summary>
        Public Property IZNOSOLAKSICE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN6.IZNOSOLAKSICEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IZNOSOLAKSICE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.IZNOSOLAKSICEColumn) = value
            End Set
        End Property
        
        Public Function IsIZNOSOLAKSICENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.IZNOSOLAKSICEColumn)
        End Function
        
        Public Sub SetIZNOSOLAKSICENull()
            Me(Me.tableOBRACUN6.IZNOSOLAKSICEColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' MOOLAKSICA, POOLAKSICA, MZOLAKSICA, VBDIOLAKSICA and RZRNOLAKSICA are plain nullable
        ''' String columns with identical get, set, test and clear behaviour.
        ''' </summary>
        Public Property MOOLAKSICA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN6.MOOLAKSICAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MOOLAKSICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.MOOLAKSICAColumn) = value
            End Set
        End Property
        
        Public Function IsMOOLAKSICANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.MOOLAKSICAColumn)
        End Function
        
        Public Sub SetMOOLAKSICANull()
            Me(Me.tableOBRACUN6.MOOLAKSICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property POOLAKSICA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN6.POOLAKSICAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value POOLAKSICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.POOLAKSICAColumn) = value
            End Set
        End Property
        
        Public Function IsPOOLAKSICANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.POOLAKSICAColumn)
        End Function
        
        Public Sub SetPOOLAKSICANull()
            Me(Me.tableOBRACUN6.POOLAKSICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reading any of these string columns while it holds DBNull throws StrongTypingException,
        ''' so code building output from them must test each one first.
        ''' </summary>
        Public Property MZOLAKSICA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN6.MZOLAKSICAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MZOLAKSICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.MZOLAKSICAColumn) = value
            End Set
        End Property
        
        Public Function IsMZOLAKSICANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.MZOLAKSICAColumn)
        End Function
        
        Public Sub SetMZOLAKSICANull()
            Me(Me.tableOBRACUN6.MZOLAKSICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property VBDIOLAKSICA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN6.VBDIOLAKSICAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value VBDIOLAKSICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.VBDIOLAKSICAColumn) = value
            End Set
        End Property
        
        Public Function IsVBDIOLAKSICANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.VBDIOLAKSICAColumn)
        End Function
        
        Public Sub SetVBDIOLAKSICANull()
            Me(Me.tableOBRACUN6.VBDIOLAKSICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The value is kept exactly as assigned; the row applies no format or length check beyond
        ''' what the column definition enforces.
        ''' </summary>
        Public Property RZRNOLAKSICA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN6.RZRNOLAKSICAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value RZRNOLAKSICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.RZRNOLAKSICAColumn) = value
            End Set
        End Property
        
        Public Function IsRZRNOLAKSICANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.RZRNOLAKSICAColumn)
        End Function
        
        Public Sub SetRZRNOLAKSICANull()
            Me(Me.tableOBRACUN6.RZRNOLAKSICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' First of two recipient text columns; each is nulled and tested independently of the
        ''' other.
        ''' </summary>
        Public Property PRIMATELJOLAKSICA1() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN6.PRIMATELJOLAKSICA1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PRIMATELJOLAKSICA1 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.PRIMATELJOLAKSICA1Column) = value
            End Set
        End Property
        
        Public Function IsPRIMATELJOLAKSICA1Null() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.PRIMATELJOLAKSICA1Column)
        End Function
        
        Public Sub SetPRIMATELJOLAKSICA1Null()
            Me(Me.tableOBRACUN6.PRIMATELJOLAKSICA1Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Second recipient column, with the same wrapped getter as PRIMATELJOLAKSICA1.
        ''' </summary>
        Public Property PRIMATELJOLAKSICA2() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN6.PRIMATELJOLAKSICA2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PRIMATELJOLAKSICA2 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN6.PRIMATELJOLAKSICA2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns True while the column holds DBNull. Callers use it to avoid the
        ''' StrongTypingException thrown by the getter above.
        ''' </summary>
        Public Function IsPRIMATELJOLAKSICA2Null() As Boolean
            Return Me.IsNull(Me.tableOBRACUN6.PRIMATELJOLAKSICA2Column)
        End Function
        
    End Class
    
End Class
