' Copies one employee's coefficient and IP identifier from the RADNIK table into every OBRACUN1
' row that has the same IDRADNIK. The constructor takes a read-write connection from the data
' store, and execute takes the employee id. Execute then resets the per-call state through
' Initialize before executePrivate runs the read and the update. A column that reads as null
' leaves its target at the Initialize default.
Option Explicit On
Option Strict Off

Imports Vallevan.Data
Imports Vallevan.Reorganization
Imports Vallevan.Configuration
Imports System.Resources
Imports Vallevan.Utils
Imports System.Data.SqlClient
Imports System.Data

Public Class radnikupdateredundancy
#Region "Declarations"
	''' <summary>
	''' Raised only through AddMsg, which wraps the text in reorganization message event arguments.
	''' </summary>
	Public Event messageHandler As Vallevan.Reorganization.ReorganizationMessageEventHandler
	Private  Gx_err As Short
	Private  m_IDRADNIK As Integer
	Private  m_KOEFICIJENT As Decimal
	Private  newKOEFICIJENT As Decimal
	''' <summary>
	''' Set by Db.GetDecimal and Db.GetString to tell whether the column just read was null.
	''' </summary>
	Private  m__KOEFICIJENTIsNull As Boolean
	Private  m__IPIDENTIFIKATORIsNull As Boolean
	Private  m_IPIDENTIFIKATOR As String
	''' <summary>
	''' These values are written to OBRACUN1; each stays at its Initialize default unless the
	''' matching source column is non-null.
	''' </summary>
	Private  newIPIDENTIFIKATOR As String
    Private dsDefault As Vallevan.Data.DataStore
    Private resourceManager As System.Resources.ResourceManager
    Private connDefault As Vallevan.Data.ReadWriteConnection
    Private connRADNIKUpda2 As Vallevan.Data.ReadOnlyConnection
    Private cmRADNIKUpda2 As Vallevan.Data.ReadOnlyCommand
    Private RADNIKUpda2 As IDataReader
    Private cmRADNIKUpda3 As Vallevan.Data.ReadWriteCommand

#End Region

#Region "Constructors"
    Public Sub New ( ByRef ds As DataStore )
        dsDefault = ds
        connDefault  = dsDefault.GetReadWriteConnection()
        Call Initialize()
    End Sub

#End Region

#Region "Event functions"
    Public Sub AddMsg(ByVal message As String)
        RaiseEvent messageHandler(Me, New Vallevan.Reorganization.ReorganizationMessageEventArgs(message))
    End Sub

#End Region

#Region "Procedure Execute"
	''' <summary>
	''' Re-running Initialize here keeps values from an earlier execute call from leaking into this
	''' one.
	''' </summary>
	Public Sub execute(ByVal aP0_IDRADNIK As Integer)
		m_IDRADNIK = aP0_IDRADNIK
		Call Initialize()
		Call executePrivate()
	End Sub

	Public Sub executePrivate()

          connRADNIKUpda2 = dsDefault.GetReadOnlyConnection()
          cmRADNIKUpda2 = connRADNIKUpda2.GetCommand("SELECT [IDRADNIK], [KOEFICIJENT], [IPIDENTIFIKATOR] FROM [RADNIK] (NOLOCK) WHER" & _ 
                "E [IDRADNIK] = @IDRADNIK ORDER BY [IDRADNIK] ", False)
          ' The parameter is added only when the command has none, so a command that already holds
          ' it only gets its value set.
          If (cmRADNIKUpda2.IDbCommand.Parameters.Count() = 0) Then
              cmRADNIKUpda2.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
          End If
          cmRADNIKUpda2.SetParameter(0, m_IDRADNIK)
          cmRADNIKUpda2.ErrorMask = Vallevan.Data.ErrorMask.CONTINUE_ON_ERROR
          RADNIKUpda2 = cmRADNIKUpda2.FetchData()
          Try
          Do While ((cmRADNIKUpda2.HasMoreRows()))
			m_KOEFICIJENT = dsDefault.Db.GetDecimal(RADNIKUpda2, 1, m__KOEFICIJENTIsNull)
			m_IPIDENTIFIKATOR = dsDefault.Db.GetString(RADNIKUpda2, 2, m__IPIDENTIFIKATORIsNull)
			' Example: a null KOEFICIJENT leaves newKOEFICIJENT at Nothing, which is 0 for
			' Decimal, so the update writes 0 and not null.
			If (Not m__KOEFICIJENTIsNull) Then
				newKOEFICIJENT = m_KOEFICIJENT
			End If
			If (Not m__IPIDENTIFIKATORIsNull) Then
				newIPIDENTIFIKATOR = m_IPIDENTIFIKATOR
			End If

                  ' Every OBRACUN1 row for this employee is updated, however many there are.
                  cmRADNIKUpda3 = connDefault.GetCommand("UPDATE [OBRACUN1] SET [KOEFICIJENT]=@KOEFICIJENT, [IPIDENTIFIKATOR]=@IPIDENTIF" & _ 
                        "IKATOR  WHERE [IDRADNIK] = @IDRADNIK", False)
                  If (cmRADNIKUpda3.IDbCommand.Parameters.Count() = 0) Then
                      cmRADNIKUpda3.IDbCommand.Parameters.Add(New SqlParameter("@KOEFICIJENT", SqlDbType.Decimal))
                      cmRADNIKUpda3.IDbCommand.Parameters.Add(New SqlParameter("@IPIDENTIFIKATOR", SqlDbType.NVarChar, 2))
                      cmRADNIKUpda3.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
                  End If
                  cmRADNIKUpda3.SetParameter(0, newKOEFICIJENT)
                  cmRADNIKUpda3.SetParameter(1, newIPIDENTIFIKATOR)
                  cmRADNIKUpda3.SetParameter(2, m_IDRADNIK)
                  cmRADNIKUpda3.ExecuteStmt()

			' At most the first fetched row is used; if no RADNIK row matches, nothing is updated.
			Exit Do
		  Loop
          Finally
		  ' The reader and the read-only connection are released even when the update throws;
		  ' connDefault stays open for reuse.
		  RADNIKUpda2.Close()
          dsDefault.CloseConnection(connRADNIKUpda2)
          End Try
		Call Cleanup()
	End Sub

#End Region

#Region "Helper functions"
	Protected Sub Cleanup()
	End Sub

    ''' <summary>
    ''' Also called by the constructor, so the fields hold their defaults before the first execute.
    ''' </summary>
    Public Sub Initialize()
        resourceManager = Vallevan.Utils.ResourceManager.Instance
        m__KOEFICIJENTIsNull = False
        m_KOEFICIJENT = Nothing
        m__IPIDENTIFIKATORIsNull = False
        m_IPIDENTIFIKATOR = ""
        newKOEFICIJENT = Nothing
        newIPIDENTIFIKATOR = ""
        Gx_err = 0
    End Sub

#End Region

End Class
