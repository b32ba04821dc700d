' Wraps one database transaction on a connection that this object opens itself. It also places
' that transaction in a named thread-local slot, so other code on the same thread can find it.
' Construction opens the connection through Connection, begins the transaction, then fills the
' slot; Dispose empties the slot and releases both objects.
Imports System.Threading
Imports System.Data

Imports Vallevan.Data
Imports Vallevan.Configuration

Public Class VallevanTransaction
    Implements IVallevanTransaction

    Private m_Transaction As IDbTransaction
    Private m_Connection As IDbConnection

    Public Sub New(ByVal il As System.Data.IsolationLevel)
        Try
            ' Reading Connection here is what opens the connection; if BeginTransaction fails,
            ' that connection is disposed, the error rethrown, and the slot left unset.
            m_Transaction = Connection.BeginTransaction(il)
        Catch
            If m_Connection IsNot Nothing Then m_Connection.Dispose()
            Throw
        End Try
        Thread.SetData(Thread.GetNamedDataSlot("_Vallevan_Transaction"), m_Transaction)
    End Sub

    Public Sub New()
        Try
            ' Same steps as the other constructor, without passing an isolation level.
            m_Transaction = Connection.BeginTransaction
        Catch
            If m_Connection IsNot Nothing Then m_Connection.Dispose()
            Throw
        End Try
        Thread.SetData(Thread.GetNamedDataSlot("_Vallevan_Transaction"), m_Transaction)
    End Sub

    Public Sub Dispose() Implements Vallevan.Data.IVallevanTransaction.Dispose
        ' The slot is cleared on this thread first, then the transaction is disposed before the connection
        ' it runs on.
        Thread.SetData(Thread.GetNamedDataSlot("_Vallevan_Transaction"), Nothing)
        m_Transaction.Dispose()
        m_Connection.Dispose()
    End Sub

    Public ReadOnly Property IsolationLevel() As System.Data.IsolationLevel Implements Vallevan.Data.IVallevanTransaction.IsolationLevel
        Get
            Return m_Transaction.IsolationLevel
        End Get
    End Property

    Public Sub Commit() Implements Vallevan.Data.IVallevanTransaction.Commit
        m_Transaction.Commit()
    End Sub

    Public Sub Rollback() Implements Vallevan.Data.IVallevanTransaction.Rollback
        m_Transaction.Rollback()
    End Sub

    Public ReadOnly Property Connection() As System.Data.IDbConnection Implements Vallevan.Data.IVallevanTransaction.Connection
        Get
            ' Created and opened on first read only, so every later read returns the same open
            ' connection.
            If m_Connection Is Nothing Then
                m_Connection = Configuration.GetConnection
                m_Connection.Open()
            End If
            Return m_Connection
        End Get
    End Property
End Class
