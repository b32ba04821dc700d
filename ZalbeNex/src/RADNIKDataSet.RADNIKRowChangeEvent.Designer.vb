Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.ComponentModel.Design

Partial Public Class RADNIKDataSet
    Inherits DataSet
    
    Partial Public Class RADNIKRow
        Inherits DataRow
        
        Public Function IsIDSTRUCNASPREMANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.IDSTRUCNASPREMAColumn)
        End Function
        
        Public Sub SetIDSTRUCNASPREMANull()
            Me(Me.tableRADNIK.IDSTRUCNASPREMAColumn) = System.Convert.DBNull
        End Sub
        
        Public Property NAZIVSTRUCNASPREMA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.NAZIVSTRUCNASPREMAColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVSTRUCNASPREMA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.NAZIVSTRUCNASPREMAColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVSTRUCNASPREMANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.NAZIVSTRUCNASPREMAColumn)
        End Function
        
        Public Sub SetNAZIVSTRUCNASPREMANull()
            Me(Me.tableRADNIK.NAZIVSTRUCNASPREMAColumn) = System.Convert.DBNull
        End Sub
        
        Public Property POTREBNASTRUCNASPREMAIDSTRUCNASPREMA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.POTREBNASTRUCNASPREMAIDSTRUCNASPREMAColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value POTREBNASTRUCNASPREMAIDSTRUCNASPREMA because it is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.POTREBNASTRUCNASPREMAIDSTRUCNASPREMAColumn) = value
            End Set
        End Property
        
        Public Function IsPOTREBNASTRUCNASPREMAIDSTRUCNASPREMANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.POTREBNASTRUCNASPREMAIDSTRUCNASPREMAColumn)
        End Function
        
        Public Sub SetPOTREBNASTRUCNASPREMAIDSTRUCNASPREMANull()
            Me(Me.tableRADNIK.POTREBNASTRUCNASPREMAIDSTRUCNASPREMAColumn) = System.Convert.DBNull
        End Sub
        
        Public Property POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMAColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA because it is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMAColumn) = value
            End Set
        End Property
        
        Public Function IsPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMAColumn)
        End Function
        
        Public Sub SetPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMANull()
            Me(Me.tableRADNIK.POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMAColumn) = System.Convert.DBNull
        End Sub
        
        Public Property IDSTRUKA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.IDSTRUKAColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value IDSTRUKA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.IDSTRUKAColumn) = value
            End Set
        End Property
        
        Public Function IsIDSTRUKANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.IDSTRUKAColumn)
        End Function
        
        Public Sub SetIDSTRUKANull()
            Me(Me.tableRADNIK.IDSTRUKAColumn) = System.Convert.DBNull
        End Sub
        
        Public Property NAZIVSTRUKA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.NAZIVSTRUKAColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVSTRUKA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.NAZIVSTRUKAColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVSTRUKANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.NAZIVSTRUKAColumn)
        End Function
        
        Public Sub SetNAZIVSTRUKANull()
            Me(Me.tableRADNIK.NAZIVSTRUKAColumn) = System.Convert.DBNull
        End Sub
        
        Public Property IDBRACNOSTANJE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.IDBRACNOSTANJEColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value IDBRACNOSTANJE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.IDBRACNOSTANJEColumn) = value
            End Set
        End Property
        
        Public Function IsIDBRACNOSTANJENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.IDBRACNOSTANJEColumn)
        End Function
        
        Public Sub SetIDBRACNOSTANJENull()
            Me(Me.tableRADNIK.IDBRACNOSTANJEColumn) = System.Convert.DBNull
        End Sub
        
        Public Property NAZIVBRACNOSTANJE() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.NAZIVBRACNOSTANJEColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVBRACNOSTANJE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.NAZIVBRACNOSTANJEColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVBRACNOSTANJENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.NAZIVBRACNOSTANJEColumn)
        End Function
        
        Public Sub SetNAZIVBRACNOSTANJENull()
            Me(Me.tableRADNIK.NAZIVBRACNOSTANJEColumn) = System.Convert.DBNull
        End Sub
        
        Public Property IDORGDIO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.IDORGDIOColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value IDORGDIO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.IDORGDIOColumn) = value
            End Set
        End Property
        
        Public Function IsIDORGDIONull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.IDORGDIOColumn)
        End Function
        
        Public Sub SetIDORGDIONull()
            Me(Me.tableRADNIK.IDORGDIOColumn) = System.Convert.DBNull
        End Sub
        
        Public Property ORGANIZACIJSKIDIO() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.ORGANIZACIJSKIDIOColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ORGANIZACIJSKIDIO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.ORGANIZACIJSKIDIOColumn) = value
            End Set
        End Property
        
        Public Function IsORGANIZACIJSKIDIONull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.ORGANIZACIJSKIDIOColumn)
        End Function
        
        Public Sub SetORGANIZACIJSKIDIONull()
            Me(Me.tableRADNIK.ORGANIZACIJSKIDIOColumn) = System.Convert.DBNull
        End Sub
        
        Public Property BANKADDIDBANKE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.BANKADDIDBANKEColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value BANKADDIDBANKE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.BANKADDIDBANKEColumn) = value
            End Set
        End Property
        
        Public Function IsBANKADDIDBANKENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.BANKADDIDBANKEColumn)
        End Function
        
        Public Sub SetBANKADDIDBANKENull()
            Me(Me.tableRADNIK.BANKADDIDBANKEColumn) = System.Convert.DBNull
        End Sub
        
        Public Property ZIRO() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.ZIROColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ZIRO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.ZIROColumn) = value
            End Set
        End Property
        
        Public Function IsZIRONull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.ZIROColumn)
        End Function
        
        Public Sub SetZIRONull()
            Me(Me.tableRADNIK.ZIROColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    Public Class RADNIKRowChangeEvent
        Inherits EventArgs
        
        Public eventRow As RADNIKRow
        
        Public eventAction As DataRowAction
        
        Public Sub New(ByVal row As RADNIKRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As RADNIKRow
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
    
    Public Delegate Sub RADNIK1RowChangeEventHandler(ByVal sender As Object, ByVal e As RADNIK1RowChangeEvent)
    
    Public Delegate Sub RADNIK2RowChangeEventHandler(ByVal sender As Object, ByVal e As RADNIK2RowChangeEvent)
    
    Public Delegate Sub RADNIK3RowChangeEventHandler(ByVal sender As Object, ByVal e As RADNIK3RowChangeEvent)
    
    Public Delegate Sub RADNIK4RowChangeEventHandler(ByVal sender As Object, ByVal e As RADNIK4RowChangeEvent)
    
    Public Delegate Sub RADNIKRowChangeEventHandler(ByVal sender As Object, ByVal e As RADNIKRowChangeEvent)
End Class
