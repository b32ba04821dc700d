' Gives typed access to the columns of two RADNIKDataSet tables and defines an event-argument type
' that carries a RADNIK2Row together with a DataRowAction. Each property reads or writes one cell
' through the row's default indexer, using a DataColumn taken from the row's typed table field.
' Getters convert the boxed cell with CType. Where a Try block is present, the
' InvalidCastException raised for DBNull becomes a StrongTypingException, so callers test the
' matching Is...Null function before reading a column that can be null. Set...Null writes DBNull
' back. RADNIK1Row also reaches its parent through the relation named RADNIK_RADNIK1.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data


Partial Public Class RADNIKDataSet
    Inherits DataSet
    
    Partial Public Class RADNIK2Row
        Inherits DataRow
        
        ''' <summary>
        ''' CType on an Object uses VB's runtime conversion, which raises InvalidCastException when
        ''' the cell holds DBNull. That is the only failure the Catch turns into
        ''' StrongTypingException. Any other exception, such as an OverflowException from a stored
        ''' value outside the Short range, reaches the caller unchanged.
        ''' </summary>
        Public Property VRSTAOBUSTAVE() As Short
            Get
                ' The indexer returns the Proposed value while the row is inside BeginEdit and the
                ' Current value otherwise. On a Deleted row it throws
                ' DeletedRowInaccessibleException, which this Try does not catch.
                Try 
                    Return CType(Me(Me.tableRADNIK2.VRSTAOBUSTAVEColumn),Short)
                Catch e As InvalidCastException
                    ' Wrapping keeps the cast failure as the InnerException, so a caller can catch
                    ' StrongTypingException alone to detect a read of a null cell.
                    Throw New StrongTypingException("Cannot get value VRSTAOBUSTAVE because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing through the indexer raises the table's column and row change events and
                ' moves an attached Unchanged row to Modified. A ReadOnly column would refuse the
                ' write with ReadOnlyException before anything is stored.
                Me(Me.tableRADNIK2.VRSTAOBUSTAVEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tests the same version the getter reads, so it is the check to call first. For example,
        ''' on a row made with NewRow where this column was never set and has no default value, the
        ''' cell is DBNull, this returns True, and reading VRSTAOBUSTAVE would throw.
        ''' </summary>
        Public Function IsVRSTAOBUSTAVENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.VRSTAOBUSTAVEColumn)
        End Function
        
        Public Sub SetVRSTAOBUSTAVENull()
            ' Convert.DBNull is the DBNull.Value singleton. If the column had AllowDBNull set to
            ' False, the cleared cell would be refused with NoNullAllowedException once the row is
            ' validated.
            Me(Me.tableRADNIK2.VRSTAOBUSTAVEColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Uses the same read, convert and wrap steps with Integer as the target. A cell holding 42
        ''' comes back as 42, while a DBNull cell produces StrongTypingException with the cast
        ''' failure inside.
        ''' </summary>
        Public Property IDVALUTA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.IDVALUTAColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value IDVALUTA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.IDVALUTAColumn) = value
            End Set
        End Property
        
        Public Function IsIDVALUTANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.IDVALUTAColumn)
        End Function
        
        Public Sub SetIDVALUTANull()
            ' After this runs, IsIDVALUTANull returns True and the IDVALUTA getter throws until a
            ' new Integer is written back.
            Me(Me.tableRADNIK2.IDVALUTAColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' For a String target, the runtime conversion raises InvalidCastException on DBNull, so a
        ''' null cell is reported by the exception rather than by a Nothing result.
        ''' </summary>
        Public Property NAZIVVALUTA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.NAZIVVALUTAColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVVALUTA because it is DBNull.", e)
                End Try
            End Get
            Set
                ' If the column has a MaxLength, a longer string is refused with an
                ' ArgumentException. No trimming or padding happens here.
                Me(Me.tableRADNIK2.NAZIVVALUTAColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVVALUTANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.NAZIVVALUTAColumn)
        End Function
        
        Public Sub SetNAZIVVALUTANull()
            Me(Me.tableRADNIK2.NAZIVVALUTAColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' CType to Decimal from Object also accepts other boxed numeric types and numeric strings,
        ''' so the read succeeds for any stored value the conversion can handle. For example, a cell
        ''' of 7.5345 returns 7.5345D with no rounding.
        ''' </summary>
        Public Property TECAJ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.TECAJColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value TECAJ because it is DBNull.", e)
                End Try
            End Get
            Set
                ' The Decimal is stored as given, scale included, so 2.50D written here reads back
                ' as 2.50D.
                Me(Me.tableRADNIK2.TECAJColumn) = value
            End Set
        End Property
        
        Public Function IsTECAJNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.TECAJColumn)
        End Function
        
        Public Sub SetTECAJNull()
            Me(Me.tableRADNIK2.TECAJColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Neither accessor checks the range, so zero, negative and very large Decimal values are
        ''' written and returned as they are unless a constraint on the column rejects them.
        ''' </summary>
        Public Property ZADPOSTOTAKOBUSTAVE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADPOSTOTAKOBUSTAVEColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ZADPOSTOTAKOBUSTAVE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADPOSTOTAKOBUSTAVEColumn) = value
            End Set
        End Property
        
        Public Function IsZADPOSTOTAKOBUSTAVENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADPOSTOTAKOBUSTAVEColumn)
        End Function
        
        Public Sub SetZADPOSTOTAKOBUSTAVENull()
            Me(Me.tableRADNIK2.ZADPOSTOTAKOBUSTAVEColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Each setter writes only its own cell, so changing this amount never updates any other
        ''' Decimal column of the row.
        ''' </summary>
        Public Property ZADIZNOSOBUSTAVE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADIZNOSOBUSTAVEColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ZADIZNOSOBUSTAVE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADIZNOSOBUSTAVEColumn) = value
            End Set
        End Property
        
        Public Function IsZADIZNOSOBUSTAVENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADIZNOSOBUSTAVEColumn)
        End Function
        
        Public Sub SetZADIZNOSOBUSTAVENull()
            Me(Me.tableRADNIK2.ZADIZNOSOBUSTAVEColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reads and writes are symmetric: after setting 1200.50D, with no CancelEdit or
        ''' RejectChanges in between, the getter returns 1200.50D.
        ''' </summary>
        Public Property ZADUKUPNIZNOSKREDITA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADUKUPNIZNOSKREDITAColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ZADUKUPNIZNOSKREDITA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADUKUPNIZNOSKREDITAColumn) = value
            End Set
        End Property
        
        Public Function IsZADUKUPNIZNOSKREDITANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADUKUPNIZNOSKREDITAColumn)
        End Function
        
        Public Sub SetZADUKUPNIZNOSKREDITANull()
            Me(Me.tableRADNIK2.ZADUKUPNIZNOSKREDITAColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Typed as Decimal rather than Integer, so a fractional value such as 2.5 passes through
        ''' both accessors unrounded.
        ''' </summary>
        Public Property ZADBROJRATAOBUSTAVE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADBROJRATAOBUSTAVEColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ZADBROJRATAOBUSTAVE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADBROJRATAOBUSTAVEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNull checks the Default version, so inside BeginEdit it reflects the proposed value.
        ''' Calling SetZADBROJRATAOBUSTAVENull during an edit makes this True before EndEdit, and
        ''' CancelEdit makes it False again if the cell held a value before.
        ''' </summary>
        Public Function IsZADBROJRATAOBUSTAVENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADBROJRATAOBUSTAVEColumn)
        End Function
        
        Public Sub SetZADBROJRATAOBUSTAVENull()
            Me(Me.tableRADNIK2.ZADBROJRATAOBUSTAVEColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns the stored amount as it is; no conversion using TECAJ or IDVALUTA from the same
        ''' row takes place.
        ''' </summary>
        Public Property ZADIZNOSUVALUTI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADIZNOSUVALUTIColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ZADIZNOSUVALUTI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADIZNOSUVALUTIColumn) = value
            End Set
        End Property
        
        Public Function IsZADIZNOSUVALUTINull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADIZNOSUVALUTIColumn)
        End Function
        
        Public Sub SetZADIZNOSUVALUTINull()
            Me(Me.tableRADNIK2.ZADIZNOSUVALUTIColumn) = System.Convert.DBNull
        End Sub
        
        Public Property ZADVECOTPLACENOBROJRATA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADVECOTPLACENOBROJRATAColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ZADVECOTPLACENOBROJRATA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADVECOTPLACENOBROJRATAColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DBNull and zero are distinct: a cell holding 0 makes this return False and the getter
        ''' return 0D.
        ''' </summary>
        Public Function IsZADVECOTPLACENOBROJRATANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADVECOTPLACENOBROJRATAColumn)
        End Function
        
        Public Sub SetZADVECOTPLACENOBROJRATANull()
            Me(Me.tableRADNIK2.ZADVECOTPLACENOBROJRATAColumn) = System.Convert.DBNull
        End Sub
        
        Public Property ZADVECOTPLACENOUKUPNIIZNOS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADVECOTPLACENOUKUPNIIZNOSColumn),Decimal)
                Catch e As InvalidCastException
                    ' The message is split with & only to shorten the source line; the two
                    ' literals join into one sentence of the same form as the other messages.
                    Throw New StrongTypingException("Cannot get value ZADVECOTPLACENOUKUPNIIZNOS because it is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADVECOTPLACENOUKUPNIIZNOSColumn) = value
            End Set
        End Property
        
        Public Function IsZADVECOTPLACENOUKUPNIIZNOSNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADVECOTPLACENOUKUPNIIZNOSColumn)
        End Function
        
        Public Sub SetZADVECOTPLACENOUKUPNIIZNOSNull()
            Me(Me.tableRADNIK2.ZADVECOTPLACENOUKUPNIIZNOSColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The setter makes no check against other rows. A duplicate is refused only if the table
        ''' has a UniqueConstraint on this column, and then with ConstraintException.
        ''' </summary>
        Public Property MOOBUSTAVAUNIQUE() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.MOOBUSTAVAUNIQUEColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value MOOBUSTAVAUNIQUE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.MOOBUSTAVAUNIQUEColumn) = value
            End Set
        End Property
        
        Public Function IsMOOBUSTAVAUNIQUENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.MOOBUSTAVAUNIQUEColumn)
        End Function
        
        ''' <summary>
        ''' Clearing the cell on an attached row counts as a change like any other write, so an
        ''' Unchanged row becomes Modified.
        ''' </summary>
        Public Sub SetMOOBUSTAVAUNIQUENull()
            Me(Me.tableRADNIK2.MOOBUSTAVAUNIQUEColumn) = System.Convert.DBNull
        End Sub
        
        Public Property POOBUSTAVAUNIQUE() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.POOBUSTAVAUNIQUEColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value POOBUSTAVAUNIQUE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.POOBUSTAVAUNIQUEColumn) = value
            End Set
        End Property
        
        Public Function IsPOOBUSTAVAUNIQUENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.POOBUSTAVAUNIQUEColumn)
        End Function
        
        Public Sub SetPOOBUSTAVAUNIQUENull()
            Me(Me.tableRADNIK2.POOBUSTAVAUNIQUEColumn) = System.Convert.DBNull
        End Sub
        
        Public Property SIFRAOPISAPLACANJAUNIQUE() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.SIFRAOPISAPLACANJAUNIQUEColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value SIFRAOPISAPLACANJAUNIQUE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.SIFRAOPISAPLACANJAUNIQUEColumn) = value
            End Set
        End Property
        
        Public Function IsSIFRAOPISAPLACANJAUNIQUENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.SIFRAOPISAPLACANJAUNIQUEColumn)
        End Function
        
        Public Sub SetSIFRAOPISAPLACANJAUNIQUENull()
            Me(Me.tableRADNIK2.SIFRAOPISAPLACANJAUNIQUEColumn) = System.Convert.DBNull
        End Sub
        
        Public Property OPISPLACANJAUNIQUE() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.OPISPLACANJAUNIQUEColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value OPISPLACANJAUNIQUE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.OPISPLACANJAUNIQUEColumn) = value
            End Set
        End Property
        
        Public Function IsOPISPLACANJAUNIQUENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.OPISPLACANJAUNIQUEColumn)
        End Function
        
        Public Sub SetOPISPLACANJAUNIQUENull()
            Me(Me.tableRADNIK2.OPISPLACANJAUNIQUEColumn) = System.Convert.DBNull
        End Sub
        
        Public Property MZOBUSTAVAUNIQUE() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.MZOBUSTAVAUNIQUEColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value MZOBUSTAVAUNIQUE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.MZOBUSTAVAUNIQUEColumn) = value
            End Set
        End Property
        
        Public Function IsMZOBUSTAVAUNIQUENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.MZOBUSTAVAUNIQUEColumn)
        End Function
        
        Public Sub SetMZOBUSTAVAUNIQUENull()
            Me(Me.tableRADNIK2.MZOBUSTAVAUNIQUEColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Nothing is cached in the row object; each read goes back to the row's storage. A value
        ''' written through the untyped indexer with the same DataColumn is therefore seen here at
        ''' once.
        ''' </summary>
        Public Property PZOBUSTAVAUNIQUE() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.PZOBUSTAVAUNIQUEColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value PZOBUSTAVAUNIQUE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.PZOBUSTAVAUNIQUEColumn) = value
            End Set
        End Property
        
        Public Function IsPZOBUSTAVAUNIQUENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.PZOBUSTAVAUNIQUEColumn)
        End Function
        
        Public Sub SetPZOBUSTAVAUNIQUENull()
            Me(Me.tableRADNIK2.PZOBUSTAVAUNIQUEColumn) = System.Convert.DBNull
        End Sub
        
        Public Property ZADOBUSTAVAPOOBUSTAVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADOBUSTAVAPOOBUSTAVAColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ZADOBUSTAVAPOOBUSTAVA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADOBUSTAVAPOOBUSTAVAColumn) = value
            End Set
        End Property
        
        Public Function IsZADOBUSTAVAPOOBUSTAVANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADOBUSTAVAPOOBUSTAVAColumn)
        End Function
        
        Public Sub SetZADOBUSTAVAPOOBUSTAVANull()
            Me(Me.tableRADNIK2.ZADOBUSTAVAPOOBUSTAVAColumn) = System.Convert.DBNull
        End Sub
        
        Public Property ZADOBUSTAVAMOOBUSTAVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADOBUSTAVAMOOBUSTAVAColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ZADOBUSTAVAMOOBUSTAVA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADOBUSTAVAMOOBUSTAVAColumn) = value
            End Set
        End Property
        
        Public Function IsZADOBUSTAVAMOOBUSTAVANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADOBUSTAVAMOOBUSTAVAColumn)
        End Function
        
        Public Sub SetZADOBUSTAVAMOOBUSTAVANull()
            Me(Me.tableRADNIK2.ZADOBUSTAVAMOOBUSTAVAColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' This value and ZADSALDOKASA below are stored separately and neither is computed from the
        ''' other, so both have to be written explicitly.
        ''' </summary>
        Public Property ZADISPLACENOKASA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADISPLACENOKASAColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ZADISPLACENOKASA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADISPLACENOKASAColumn) = value
            End Set
        End Property
        
        Public Function IsZADISPLACENOKASANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADISPLACENOKASAColumn)
        End Function
        
        Public Sub SetZADISPLACENOKASANull()
            Me(Me.tableRADNIK2.ZADISPLACENOKASAColumn) = System.Convert.DBNull
        End Sub
        
        Public Property ZADSALDOKASA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADSALDOKASAColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ZADSALDOKASA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADSALDOKASAColumn) = value
            End Set
        End Property
        
        Public Function IsZADSALDOKASANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADSALDOKASAColumn)
        End Function
        
        Public Sub SetZADSALDOKASANull()
            Me(Me.tableRADNIK2.ZADSALDOKASAColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class RADNIK2RowChangeEvent
        Inherits EventArgs
        
        ''' <summary>
        ''' Public field behind Row. The constructor sets it, but because the field is writable it
        ''' can be replaced later, and Row then returns the replacement.
        ''' </summary>
        Public eventRow As RADNIK2Row
        
        ''' <summary>
        ''' Holds what was done to the row: for example, DataRowAction.Add when a new row joins its
        ''' table, Change after a value is edited, or Delete when the row is deleted.
        ''' </summary>
        Public eventAction As DataRowAction
        
        ''' <summary>
        ''' Stores both arguments exactly as given. A Nothing row is accepted without a check, so
        ''' Row can be Nothing.
        ''' </summary>
        Public Sub New(ByVal row As RADNIK2Row, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As RADNIK2Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class RADNIK1Row
        Inherits DataRow
        
        ''' <summary>
        ''' Friend, so only code in this assembly can construct a row, and only with a
        ''' DataRowBuilder. The cast caches the owning table as RADNIK1DataTable for the accessors
        ''' below and throws InvalidCastException if the builder belongs to a table of another type.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableRADNIK1 = CType(Me.Table,RADNIK1DataTable)
        End Sub
        
        ''' <summary>
        ''' Follows the relation named RADNIK_RADNIK1 from this child row to its parent, matching
        ''' key values in the Default version. It returns Nothing when no parent row has matching
        ''' key values, and casts the result to RADNIKRow.
        ''' </summary>
        Public Function GetRADNIKRow() As RADNIKRow
            Return CType(Me.GetParentRow("RADNIK_RADNIK1"),RADNIKRow)
        End Function
        
        ''' <summary>
        ''' This getter has no Try, so a DBNull cell surfaces as a bare InvalidCastException instead
        ''' of StrongTypingException. There is also no Set...Null method for this column, which
        ''' leaves IsIDRADNIKNull as the only null check.
        ''' </summary>
        Public Property IDRADNIK() As Integer
            Get
                Return CType(Me(Me.tableRADNIK1.IDRADNIKColumn),Integer)
            End Get
            Set
                Me(Me.tableRADNIK1.IDRADNIKColumn) = value
            End Set
        End Property
        
        Public Function IsIDRADNIKNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK1.IDRADNIKColumn)
        End Function
        
        ''' <summary>
        ''' Reads without wrapping, like IDRADNIK, so a caller that catches only
        ''' StrongTypingException will not catch a null failure from this column.
        ''' </summary>
        Public Property ELEMENTZADUZENJEIDELEMENT() As Integer
            Get
                Return CType(Me(Me.tableRADNIK1.ELEMENTZADUZENJEIDELEMENTColumn),Integer)
            End Get
            Set
                Me(Me.tableRADNIK1.ELEMENTZADUZENJEIDELEMENTColumn) = value
            End Set
        End Property
        
        Public Function IsELEMENTZADUZENJEIDELEMENTNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK1.ELEMENTZADUZENJEIDELEMENTColumn)
        End Function
        
        ''' <summary>
        ''' The getters from here to the end of the class wrap DBNull failures again, and each of
        ''' their columns comes with an Is...Null and a Set...Null method.
        ''' </summary>
        Public Property ELEMENTZADUZENJENAZIVELEMENT() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK1.ELEMENTZADUZENJENAZIVELEMENTColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ELEMENTZADUZENJENAZIVELEMENT because it is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK1.ELEMENTZADUZENJENAZIVELEMENTColumn) = value
            End Set
        End Property
        
        Public Function IsELEMENTZADUZENJENAZIVELEMENTNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK1.ELEMENTZADUZENJENAZIVELEMENTColumn)
        End Function
        
        Public Sub SetELEMENTZADUZENJENAZIVELEMENTNull()
            Me(Me.tableRADNIK1.ELEMENTZADUZENJENAZIVELEMENTColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' A cell holding 3 returns 3. A cell holding DBNull makes
        ''' IsELEMENTZADUZENJEIDVRSTAELEMENTANull return True and this getter throw
        ''' StrongTypingException.
        ''' </summary>
        Public Property ELEMENTZADUZENJEIDVRSTAELEMENTA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK1.ELEMENTZADUZENJEIDVRSTAELEMENTAColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ELEMENTZADUZENJEIDVRSTAELEMENTA because it is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK1.ELEMENTZADUZENJEIDVRSTAELEMENTAColumn) = value
            End Set
        End Property
        
        Public Function IsELEMENTZADUZENJEIDVRSTAELEMENTANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK1.ELEMENTZADUZENJEIDVRSTAELEMENTAColumn)
        End Function
        
        Public Sub SetELEMENTZADUZENJEIDVRSTAELEMENTANull()
            Me(Me.tableRADNIK1.ELEMENTZADUZENJEIDVRSTAELEMENTAColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Exposed as String, so values are stored and compared as text. A written "007" keeps its
        ''' leading zeros when read back.
        ''' </summary>
        Public Property ELEMENTZADUZENJEIDOSNOVAOSIGURANJA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK1.ELEMENTZADUZENJEIDOSNOVAOSIGURANJAColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ELEMENTZADUZENJEIDOSNOVAOSIGURANJA because it "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK1.ELEMENTZADUZENJEIDOSNOVAOSIGURANJAColumn) = value
            End Set
        End Property
        
        Public Function IsELEMENTZADUZENJEIDOSNOVAOSIGURANJANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK1.ELEMENTZADUZENJEIDOSNOVAOSIGURANJAColumn)
        End Function
        
        Public Sub SetELEMENTZADUZENJEIDOSNOVAOSIGURANJANull()
            Me(Me.tableRADNIK1.ELEMENTZADUZENJEIDOSNOVAOSIGURANJAColumn) = System.Convert.DBNull
        End Sub
        
        Public Property ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK1.ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJAColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA because "& _ 
                            "it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK1.ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJAColumn) = value
            End Set
        End Property
        
        Public Function IsELEMENTZADUZENJENAZIVOSNOVAOSIGURANJANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK1.ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJAColumn)
        End Function
        
        Public Sub SetELEMENTZADUZENJENAZIVOSNOVAOSIGURANJANull()
            Me(Me.tableRADNIK1.ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJAColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Decimal like the RADNIK2Row amounts: a value such as 7.5 is stored and returned
        ''' unrounded, and a cell of 0 is not reported as null.
        ''' </summary>
        Public Property ZADSATI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK1.ZADSATIColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ZADSATI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK1.ZADSATIColumn) = value
            End Set
        End Property
        
        Public Function IsZADSATINull() As Boolean
            Return Me.IsNull(Me.tableRADNIK1.ZADSATIColumn)
        End Function
        
        Public Sub SetZADSATINull()
            Me(Me.tableRADNIK1.ZADSATIColumn) = System.Convert.DBNull
        End Sub
    End Class
    
End Class
