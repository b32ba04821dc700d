' Writes single RADNIK1 rows, keyed by IDRADNIK plus ELEMENTZADUZENJEIDELEMENT, to SQL Server and
' reads a worker's RADNIK1 rows back into the typed dataset. Update and delete follow one order:
' pre-checks, the Updating event via AfterConfirmRadnik1, the parameterized statement, the Updated
' event, then EndLevelRadnik1. The scan methods keep a reader and its connection in fields between
' ScanStartRadnik1 and ScanEndRadnik1, copy each row into rowRADNIK1 and flag a found row in
' RcdFound24. All methods share rowRADNIK1 and Gx_mode, so both must be set before any of them is
' called.
Option Strict Off
Option Explicit On


Imports System
Imports Vallevan.Data
Imports Vallevan.Update
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public Class RADNIKDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IRADNIKDataAdapter

#Region " Table RADNIK "
' Level RADNIK is not used for data return
' Level RADNIK1 is not used for data return
#Region " Variables used for fetching data "
#End Region
' Level RADNIK1 is not used for info return
' Level OsnovaOsig is not used for info return
' Level VrstaElem is not used for info return
#Region " UpdateTable - Uses level RADNIK1"
   ''' <summary>
   ''' Expects rowRADNIK1 to hold the row being saved. The WHERE clause uses only the two key
   ''' columns, so only the four ZAD columns can change.
   ''' </summary>
   Private Sub UpdateRadnik1()
' Use RADNIK1 table
   CheckExtendedTableRadnik1()

   ' The checks and the Updating event run before the UPDATE, so an exception from any of them
   ' leaves the database untouched.
   CheckOptimisticConcurrencyRadnik1()
      
   AfterConfirmRadnik1()
      
   Dim updCMDRADNIK1 As ReadWriteCommand = connDefault.GetCommand("UPDATE [RADNIK1] SET [ZADSATI]=@ZADSATI, [ZADSATNICA]=@ZADSATNICA, [ZADPOSTOTAK]=@ZADPOSTOTAK, [ZADIZNOS]=@ZADIZNOS  WHERE [IDRADNIK] = @IDRADNIK AND [ELEMENTZADUZENJEIDELEMENT] = @ELEMENTZADUZENJEIDELEMENT", False)
   ' Parameters are added only to an empty collection, so a command that already carries them does
   ' not get a second set. The Add order fixes the indexes used below: 0 to 3 are SET values, 4
   ' and 5 are the key.
   If updCMDRADNIK1.IDbCommand.Parameters.Count = 0 Then
   updCMDRADNIK1.IDbCommand.Parameters.Add(new SqlParameter("@ZADSATI", SqlDbType.Decimal))
   updCMDRADNIK1.IDbCommand.Parameters.Add(new SqlParameter("@ZADSATNICA", SqlDbType.Decimal))
   updCMDRADNIK1.IDbCommand.Parameters.Add(new SqlParameter("@ZADPOSTOTAK", SqlDbType.Decimal))
   updCMDRADNIK1.IDbCommand.Parameters.Add(new SqlParameter("@ZADIZNOS", SqlDbType.Decimal))
   updCMDRADNIK1.IDbCommand.Parameters.Add(new SqlParameter("@IDRADNIK", SqlDbType.Int))
   updCMDRADNIK1.IDbCommand.Parameters.Add(new SqlParameter("@ELEMENTZADUZENJEIDELEMENT", SqlDbType.Int))
   End If

   ' Indexes must match the Add order above; swapping them would bind values to the wrong
   ' placeholders.
   updCMDRADNIK1.SetParameter(0, rowRADNIK1("ZADSATI"))
   updCMDRADNIK1.SetParameter(1, rowRADNIK1("ZADSATNICA"))
   updCMDRADNIK1.SetParameter(2, rowRADNIK1("ZADPOSTOTAK"))
   updCMDRADNIK1.SetParameter(3, rowRADNIK1("ZADIZNOS"))
   updCMDRADNIK1.SetParameter(4, rowRADNIK1("IDRADNIK"))
   updCMDRADNIK1.SetParameter(5, rowRADNIK1("ELEMENTZADUZENJEIDELEMENT"))
   updCMDRADNIK1.ExecuteStmt()
   
   ' retroakcija promjena na tabelu radnik
   Dim AzurirajRadnik As new radnikupdateredundancy( dsDefault )
   ' Runs only after the UPDATE has executed, for the same IDRADNIK as the saved row.
   AzurirajRadnik.execute( rowRADNIK1.IDRADNIK )
   
   ' Reached only if the statement and the follow-up call both complete; an exception in either
   ' skips the Updated event.
   OnRADNIK1Updated(new RADNIK1EventArgs(rowRADNIK1, StatementType.Update))
            
      EndLevelRadnik1()

   End Sub
#End Region
#Region " Delete - uses the RADNIK1 level"
   Private Sub DeleteRadnik1()
   ' Setting the mode first makes AfterConfirmRadnik1 raise the Updating event as a Delete.
   Gx_mode = StatementType.Delete
' Use RADNIK1 table
   CheckOptimisticConcurrencyRadnik1()
      
      ' Fills the row's element and insurance-basis name columns before the events fire, so
      ' handlers see current lookup text.
      OnDeleteControlsRadnik1()
      
   AfterConfirmRadnik1()
      
   Dim delCMDRADNIK1 As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [RADNIK1]  WHERE [IDRADNIK] = @IDRADNIK AND [ELEMENTZADUZENJEIDELEMENT] = @ELEMENTZADUZENJEIDELEMENT", False)
   If delCMDRADNIK1.IDbCommand.Parameters.Count = 0 Then
   delCMDRADNIK1.IDbCommand.Parameters.Add(new SqlParameter("@IDRADNIK", SqlDbType.Int))
   delCMDRADNIK1.IDbCommand.Parameters.Add(new SqlParameter("@ELEMENTZADUZENJEIDELEMENT", SqlDbType.Int))
   End If

   delCMDRADNIK1.ErrorMask = ErrorMask.NoRecordDeleted
   delCMDRADNIK1.SetParameter(0, rowRADNIK1("IDRADNIK"))
   delCMDRADNIK1.SetParameter(1, rowRADNIK1("ELEMENTZADUZENJEIDELEMENT"))
   delCMDRADNIK1.ExecuteStmt()
   
            OnRADNIK1Updated(new RADNIK1EventArgs(rowRADNIK1, StatementType.Delete))
         
   ' The DataRow is deleted only after the database delete and the Updated event, because ADO.NET
   ' throws when current values of a deleted row are read.
   rowRADNIK1.Delete()
            
   ' Gx_mode is saved, forced to Delete for EndLevelRadnik1, then restored from sMode24.
   sMode24 = Gx_mode
   Gx_mode = StatementType.Delete
   EndLevelRadnik1()
Gx_mode = sMode24

   End Sub
#End Region
#Region " Table Element "
#Region " Table OsnovaOsig "
#End Region
#End Region
#Region " Table VrstaElem "
#End Region
#Region " Table OnDeleteControls - Table RADNIK1 "
   ''' <summary>
   ''' Runs two lookups, each on its own read-only connection that is closed before the next one
   ''' opens. If ELEMENT has no row for the id, the three element columns keep their old values.
   ''' </summary>
   Private Sub OnDeleteControlsRadnik1()
Dim connELEMENT As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
Dim selCMDELEMENT As ReadOnlyCommand = connELEMENT.GetCommand("SELECT [NAZIVELEMENT] AS ELEMENTZADUZENJENAZIVELEMENT, [IDVRSTAELEMENTA] AS ELEMENTZADUZENJEIDVRSTAELEMENTA, [IDOSNOVAOSIGURANJA] AS ELEMENTZADUZENJEIDOSNOVAOSIGURANJA FROM [ELEMENT] (NOLOCK) WHERE [IDELEMENT] = @ELEMENTZADUZENJEIDELEMENT ", False)
If selCMDELEMENT.IDbCommand.Parameters.Count = 0 Then
selCMDELEMENT.IDbCommand.Parameters.Add(new SqlParameter("@ELEMENTZADUZENJEIDELEMENT", SqlDbType.Int))
End If
selCMDELEMENT.SetParameter(0, rowRADNIK1("ELEMENTZADUZENJEIDELEMENT"))
Dim IELEMENT As IDataReader = selCMDELEMENT.FetchData()
If selCMDELEMENT.HasMoreRows Then
rowRADNIK1("ELEMENTZADUZENJENAZIVELEMENT")=dsDefault.Db.GetString(IELEMENT, 0)
rowRADNIK1("ELEMENTZADUZENJEIDVRSTAELEMENTA")=dsDefault.Db.GetInt32(IELEMENT, 1)
rowRADNIK1("ELEMENTZADUZENJEIDOSNOVAOSIGURANJA")=dsDefault.Db.GetString(IELEMENT, 2)
End If
IELEMENT.Close()
dsDefault.CloseConnection( connELEMENT )
' When the basis id is null, for example an element without one, no query runs and the basis name
' is set to DBNull so a stale name is not kept.
If rowRADNIK1.IsELEMENTZADUZENJEIDOSNOVAOSIGURANJANull() = False Then
Dim connOsnovaOsig As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
Dim selCMDOsnovaOsig As ReadOnlyCommand = connOsnovaOsig.GetCommand("SELECT [NAZIVOSNOVAOSIGURANJA] AS ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA FROM [OSNOVAOSIGURANJA] (NOLOCK) WHERE [IDOSNOVAOSIGURANJA] = @ELEMENTZADUZENJEIDOSNOVAOSIGURANJA ", False)
If selCMDOsnovaOsig.IDbCommand.Parameters.Count = 0 Then
' Bound as NVarChar of length 2, matching a two-character basis code.
selCMDOsnovaOsig.IDbCommand.Parameters.Add(new SqlParameter("@ELEMENTZADUZENJEIDOSNOVAOSIGURANJA", SqlDbType.NVarChar, 2))
End If
selCMDOsnovaOsig.SetParameter(0, rowRADNIK1("ELEMENTZADUZENJEIDOSNOVAOSIGURANJA"))
Dim IOsnovaOsig As IDataReader = selCMDOsnovaOsig.FetchData()
If selCMDOsnovaOsig.HasMoreRows Then
rowRADNIK1("ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA")=dsDefault.Db.GetString(IOsnovaOsig, 0)
End If
IOsnovaOsig.Close()
dsDefault.CloseConnection( connOsnovaOsig )
Else
rowRADNIK1("ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA")=System.Convert.DBNull
End If
   End Sub
#End Region
#Region " Table EndLevel - Table RADNIK1"
   Private Sub EndLevelRadnik1()
   If Gx_mode <> StatementType.Insert Then
' Save - table RADNIK1


' End of table Save
   End If
   End Sub
#End Region
#Region " Table ScanStart - sequential read for table RADNIK1"
   ''' <summary>
   ''' The connection and reader stay open in fields after this returns, so ScanEndRadnik1 must
   ''' follow. The INNER JOIN drops RADNIK1 rows without a matching ELEMENT. The LEFT JOIN keeps
   ''' elements without a basis and yields a null basis name.
   ''' </summary>
   Private Sub ScanStartRadnik1()
      connRADNIK1Select2 = dsDefault.GetReadOnlyConnection()
      cmRADNIK1Select2 = connRADNIK1Select2.GetCommand("SELECT T1.[IDRADNIK], T2.[NAZIVELEMENT] AS ELEMENTZADUZENJENAZIVELEMENT, T3.[NAZIVOSNOVAOSIGURANJA] AS ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA, T1.[ZADSATI], T1.[ZADSATNICA], T1.[ZADPOSTOTAK], T1.[ZADIZNOS], T1.[ELEMENTZADUZENJEIDELEMENT] AS ELEMENTZADUZENJEIDELEMENT, T2.[IDVRSTAELEMENTA] AS ELEMENTZADUZENJEIDVRSTAELEMENTA, T2.[IDOSNOVAOSIGURANJA] AS ELEMENTZADUZENJEIDOSNOVAOSIGURANJA FROM (([RADNIK1] T1 (NOLOCK) INNER JOIN [ELEMENT] T2 (NOLOCK) ON T2.[IDELEMENT] = T1.[ELEMENTZADUZENJEIDELEMENT]) LEFT JOIN [OSNOVAOSIGURANJA] T3 (NOLOCK) ON T3.[IDOSNOVAOSIGURANJA] = T2.[IDOSNOVAOSIGURANJA]) WHERE T1.[IDRADNIK] = @IDRADNIK ORDER BY T1.[IDRADNIK], T1.[ELEMENTZADUZENJEIDELEMENT] ", False)
If cmRADNIK1Select2.IDbCommand.Parameters.Count = 0 Then
cmRADNIK1Select2.IDbCommand.Parameters.Add(new SqlParameter("@IDRADNIK", SqlDbType.Int))
End If
cmRADNIK1Select2.SetParameter(0, rowRADNIK1("IDRADNIK"))
      RADNIK1Select2 = cmRADNIK1Select2.FetchData()
      RcdFound24 = 0      
      ' ScanLoadRadnik1 relies on HasMoreRows as set by FetchData to decide whether a first row
      ' exists.
      ScanLoadRadnik1()
   End Sub
   ''' <summary>
   ''' The result of Read goes into HasMoreRows, which ScanLoadRadnik1 tests. RcdFound24 is cleared
   ''' first so it is 1 only when a row was actually read.
   ''' </summary>
   Private Sub ScanNextRadnik1()
      cmRADNIK1Select2.HasMoreRows = RADNIK1Select2.Read()
      RcdFound24 = 0
      ScanLoadRadnik1()
   End Sub
   ''' <summary>
   ''' Advances the reader without copying anything into rowRADNIK1; only RcdFound24 reports whether
   ''' a row is there.
   ''' </summary>
   Private Sub SkipNextRadnik1()
      cmRADNIK1Select2.HasMoreRows = RADNIK1Select2.Read()
      RcdFound24 = 0
      If cmRADNIK1Select2.HasMoreRows Then
         RcdFound24 = 1
      End If
   End Sub
   ''' <summary>
   ''' Gx_mode becomes Select even when no row is read. Reader indexes follow the SELECT list; index
   ''' 0, IDRADNIK, is not copied because it is already the filter value in the row. Columns 1, 2, 8
   ''' and 9 are written twice with the same values.
   ''' </summary>
   Private Sub ScanLoadRadnik1()
   Gx_mode = StatementType.Select
      If cmRADNIK1Select2.HasMoreRows Then
      RcdFound24 = 1
Me.rowRADNIK1("ELEMENTZADUZENJENAZIVELEMENT") = dsDefault.Db.GetString( RADNIK1Select2, 1 )
   
Me.rowRADNIK1("ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA") = dsDefault.Db.GetString( RADNIK1Select2, 2 )
   
Me.rowRADNIK1("ZADSATI") = dsDefault.Db.GetDecimal( RADNIK1Select2, 3 )
   
Me.rowRADNIK1("ZADSATNICA") = dsDefault.Db.GetDecimal( RADNIK1Select2, 4 )
   
Me.rowRADNIK1("ZADPOSTOTAK") = dsDefault.Db.GetDecimal( RADNIK1Select2, 5 )
   
Me.rowRADNIK1("ZADIZNOS") = dsDefault.Db.GetDecimal( RADNIK1Select2, 6 )
   
Me.rowRADNIK1("ELEMENTZADUZENJEIDELEMENT") = dsDefault.Db.GetInt32( RADNIK1Select2, 7 )
   
Me.rowRADNIK1("ELEMENTZADUZENJEIDVRSTAELEMENTA") = dsDefault.Db.GetInt32( RADNIK1Select2, 8 )
   
Me.rowRADNIK1("ELEMENTZADUZENJEIDOSNOVAOSIGURANJA") = dsDefault.Db.GetString( RADNIK1Select2, 9 )
   
Me.rowRADNIK1("ELEMENTZADUZENJENAZIVELEMENT") = dsDefault.Db.GetString( RADNIK1Select2, 1 )
   
Me.rowRADNIK1("ELEMENTZADUZENJEIDVRSTAELEMENTA") = dsDefault.Db.GetInt32( RADNIK1Select2, 8 )
   
Me.rowRADNIK1("ELEMENTZADUZENJEIDOSNOVAOSIGURANJA") = dsDefault.Db.GetString( RADNIK1Select2, 9 )
   
Me.rowRADNIK1("ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA") = dsDefault.Db.GetString( RADNIK1Select2, 2 )
   
      End If
   End Sub
   ''' <summary>
   ''' Closes the reader before returning its connection; calling this without ScanStartRadnik1
   ''' leaves both fields unset.
   ''' </summary>
   Private Sub ScanEndRadnik1()
      RADNIK1Select2.Close()
      dsDefault.CloseConnection(connRADNIK1Select2)

   End Sub
#End Region
#Region " Table AfterConfirm - for table RADNIK1"
   ''' <summary>
   ''' Passes the current Gx_mode, so the caller must set the mode first. UpdateRadnik1 does not set
   ''' it itself.
   ''' </summary>
   Private Sub AfterConfirmRadnik1()
   OnRADNIK1Updating(new RADNIK1EventArgs(rowRADNIK1, Gx_mode))
   End Sub
#End Region
#Region " AddRow - Table RADNIK1"
   Private Sub AddRowRadnik1()
   ' Under ADO.NET rules a row that already belongs to a table cannot be added again, so
   ' rowRADNIK1 must be a fresh row.
   Me.RADNIKSet.RADNIK1.AddRADNIK1Row(Me.rowRADNIK1)
   End Sub
#End Region
#Region " AddRow - Table RADNIK"
#End Region
#Region " LoadTable - Table RADNIK"
   ''' <summary>
   ''' The parent row and its four child levels are loaded only when GetByPrimaryKey sets RcdFound23
   ''' to 1. Otherwise nothing is added.
   ''' </summary>
   Private Sub LoadTableRadnik()
      GetByPrimaryKey()
      If RcdFound23 =  1 Then
         AddRowRadnik()
         LoadChildRadnik1()
      LoadChildRadnik2()
         LoadChildRadnik3()
      LoadChildRadnik4()
         End If
   End Sub
#End Region
#Region " LoadRow - Table RADNIK"
   ''' <summary>
   ''' Unlike LoadTableRadnik, this method does no lookup or found check, so the caller must already
   ''' hold the parent row's data.
   ''' </summary>
   Private Sub LoadRowRadnik()
   AddRowRadnik()
   LoadChildRadnik1()
   LoadChildRadnik2()
   LoadChildRadnik3()
   LoadChildRadnik4()
   End Sub

#End Region
#End Region
End Class
