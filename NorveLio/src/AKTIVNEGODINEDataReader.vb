Option Strict Off
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports Vallevan

'''<summary>
''' The AKTIVNEGODINEDataReader enables forward-only retrieval of data from the AKTIVNEGODINE table.
''' </summary>
Public Class AKTIVNEGODINEDataReader
    Implements IDisposable
    ''' <summary>
    ''' Set back to False on each open, so Dispose runs again for the reader opened most recently; a
    ''' second Dispose or Close after that does nothing.
    ''' </summary>
    Private m_Disposed As Boolean
    Private dsDefault As Vallevan.Data.DataStore
    Private connDefault As Vallevan.Data.ReadWriteConnection
    Private cmAKTIVNEGODINESelect5 As Vallevan.Data.ReadWriteCommand
    Private AKTIVNEGODINESelect5 As IDataReader
	Public Sub New()
	End Sub
    Private Sub init_reader()
	    Dispose()
	    Initialize()
	    dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler, NorveLio.Configuration.ConnectionString)
	    m_Disposed = False
    End Sub
    '''<summary>
    '''Opens the <see cref="AKTIVNEGODINEDataReader"/> for forward-only retrieval of all data from the AKTIVNEGODINE table
    '''</summary>
    '''<returns>The opened IDataReader</returns>
    Public Function Open() As IDataReader
	init_reader()
        connDefault = dsDefault.GetReadWriteConnection
        ' Years sort as text; four-character values such as "2019" and "2020" still come out in
        ' numeric order.
        cmAKTIVNEGODINESelect5 = connDefault.GetCommand("SELECT [AKTIVNAGODINA], [ZAKLJUCANA] FROM [AKTIVNEGODINE] ORDER BY [AKTIVNAGODINA] ", False)
        ' CloseConnection ties the connection to the returned reader, so closing that reader also
        ' closes the connection.
        AKTIVNEGODINESelect5 = cmAKTIVNEGODINESelect5.ExecuteReader(CommandBehavior.CloseConnection)
        Return AKTIVNEGODINESelect5
    End Function
    '''<summary>
    '''Opens the <see cref="AKTIVNEGODINEDataReader"/> for forward-only retrieval of data that satisfy the given conditions
    '''</summary>
    '''<param name="aKTIVNAGODINA">Criterion mapped to field AKTIVNAGODINA, which has following description: AKTIVNAGODINA</param>
    '''<returns>The opened IDataReader</returns>
    Public Function OpenByAKTIVNAGODINA(ByVal aKTIVNAGODINA As String) As IDataReader
	init_reader()
        connDefault = dsDefault.GetReadWriteConnection
        cmAKTIVNEGODINESelect5 = connDefault.GetCommand("SELECT [AKTIVNAGODINA], [ZAKLJUCANA] FROM [AKTIVNEGODINE] WHERE [AKTIVNAGODINA] = @AKTIVNAGODINA ORDER BY [AKTIVNAGODINA] ", False)
        ' The parameter is added only when the command has none, so it never holds two.
        If cmAKTIVNEGODINESelect5.IDbCommand.Parameters.Count = 0 Then
            ' Size 4 matches the four-character limit that the data set puts on the year column.
            cmAKTIVNEGODINESelect5.IDbCommand.Parameters.Add(New SqlParameter("@AKTIVNAGODINA", System.Data.SqlDbType.NVarChar, 4))

        End If
        cmAKTIVNEGODINESelect5.SetParameter(0, aKTIVNAGODINA)
        AKTIVNEGODINESelect5 = cmAKTIVNEGODINESelect5.ExecuteReader(CommandBehavior.CloseConnection)
        Return AKTIVNEGODINESelect5
    End Function
    Public Sub Dispose() Implements IDisposable.Dispose
        If Not m_Disposed Then
            m_Disposed = True
            ' The nested Finally blocks make the connection close and the store dispose even when
            ' closing the reader throws.
            Try
                If AKTIVNEGODINESelect5 IsNot Nothing Then AKTIVNEGODINESelect5.Close()
            Finally
                Try
                    If connDefault IsNot Nothing Then connDefault.Close()
                Finally
                    Cleanup()
                End Try
            End Try
        End If
    End Sub
    Public Sub Close()
        Me.Dispose()
    End Sub
    Protected Sub Cleanup()
        If dsDefault IsNot Nothing Then dsDefault.Dispose()
    End Sub
    Private Sub Initialize()
        m_Disposed = False
    End Sub
End Class
