' Writes one OBRACUN5 row, held in the shared field rowOBRACUN5, to the database as either an
' INSERT or an UPDATE keyed on four columns. Both routines run in the same order. First they call
' CheckExtendedTableObracun5, CheckOptimisticConcurrencyObracun5 and AfterConfirmObracun5. Then
' they fetch a parameterised command from connDefault, bind the row's columns by position and
' execute it. Last, they raise OnOBRACUN5Updated with the matching StatementType and call
' EndLevelObracun5. Only the insert can skip the three checks through an application setting, and
' only the insert turns a duplicate key into an exception; rowOBRACUN5 must be set before either
' routine runs, since every bound value is read from it.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Configuration
Imports System.Resources
Imports Vallevan.Data
Imports Vallevan.Enterprise.BusinessServices
Imports Vallevan.Enterprise.BusinessServices.Security


Partial Public Class OBRACUNDataAdapter
  Inherits MarshalByRefObject
  Implements IDataAdapter
  Implements IOBRACUNDataAdapter


#Region "Public variables for every table"
  ' ---------- OBRACUN5 ------------------	
#End Region

#Region "OBRACUN5 dataadapter"
  ' *************************************************************************************************
  ' OBRACUN5 dataadapter
  ' *************************************************************************************************

  Private Sub InsertObracun5()
    ' The three pre-insert checks depend on the "ObustaveWorkaround" application setting and are
    ' skipped only when it reads as an empty string or "0". Any other text runs them inside the
    ' Try. A missing key makes the reader throw, and a Nothing value throws as well, so both reach
    ' the Catch, which runs the same three checks; leaving the setting out therefore keeps the
    ' checks on.
    Try
      Dim config As New AppSettingsReader()
      Dim sWorkaround As String = CType(config.GetValue("ObustaveWorkaround", GetType(String)), String)
      ' VB's And evaluates every operand, so when sWorkaround is Nothing the Length read still
      ' runs and throws, sending control to the Catch instead of skipping the checks. Examples:
      ' "1" or "yes" run the checks here, while "0" or "" leaves them out.
      If ((Not sWorkaround Is Nothing) And _
        (sWorkaround.Length > 0) And (Not (sWorkaround = "0"))) Then
        ' Same order as in UpdateObracun5: extended-table check, concurrency check, then
        ' AfterConfirmObracun5, so both write paths prepare the row alike before any SQL runs.
        CheckExtendedTableObracun5()
        CheckOptimisticConcurrencyObracun5()
        AfterConfirmObracun5()
      End If
    Catch configEx As Exception
      ' Fallback when the setting could not be read as a usable string; it behaves as if the
      ' workaround were switched on.
      CheckExtendedTableObracun5()
      CheckOptimisticConcurrencyObracun5()
      AfterConfirmObracun5()
    End Try
    ' The column list, the VALUES list and the parameter collection below all follow one order,
    ' and SetParameter binds by index, so a column added or moved in one place must be moved in
    ' all three.
    Dim cmd As ReadWriteCommand = connDefault.GetCommand( _
        "INSERT INTO [OBRACUN5] ([NAZIVOBUSTAVA], [VBDIOBUSTAVA], [ZRNOBUSTAVA], " _
        & "[PRIMATELJOBUSTAVA1], [PRIMATELJOBUSTAVA2], [PRIMATELJOBUSTAVA3], " _
        & "[NAZIVVALUTA], [TECAJ], [VRSTAOBUSTAVE], " _
        & "[IDOBRACUN], [IDRADNIK], [DATUMUGOVORA], [OBRACUNATAOBUSTAVA], " _
        & "[POSTOTAKOBUSTAVE], [IZNOSOBUSTAVE], [BROJRATAOBUSTAVE], [IZNOSUVALUTI], " _
        & "[VECOTPLACENOBROJRATA], [VECOTPLACENOUKUPNIIZNOS], [UKUPNIZNOSKREDITA], " _
        & "[MOOBUSTAVAUNIQUEOBR], [POOBUSTAVAUNIQUEOBR], [MZOBUSTAVAUNIQUEOBR], [PZOBUSTAVAUNIQUEOBR], [SIFRAOPISAPLACANJAUNIQUEOBR], [OPISPLACANJAUNIQUEOBR], [ISPLACENOKASA], [SALDOKASA], " _
        & "[IDOBUSTAVA], [IDVALUTA]) VALUES " _
        & "(@NAZIVOBUSTAVA, @VBDIOBUSTAVA, @ZRNOBUSTAVA, @PRIMATELJOBUSTAVA1, @PRIMATELJOBUSTAVA2, @PRIMATELJOBUSTAVA3, @NAZIVVALUTA, @TECAJ, @VRSTAOBUSTAVE, " _
        & "@IDOBRACUN, @IDRADNIK, @DATUMUGOVORA, @OBRACUNATAOBUSTAVA, @POSTOTAKOBUSTAVE, " _
        & "@IZNOSOBUSTAVE, @BROJRATAOBUSTAVE, @IZNOSUVALUTI, @VECOTPLACENOBROJRATA, @VECOTPLACENOUKUPNIIZNOS, @UKUPNIZNOSKREDITA, " _
        & "@MOOBUSTAVAUNIQUEOBR, @POOBUSTAVAUNIQUEOBR, @MZOBUSTAVAUNIQUEOBR, @PZOBUSTAVAUNIQUEOBR, @SIFRAOPISAPLACANJAUNIQUEOBR, @OPISPLACANJAUNIQUEOBR, @ISPLACENOKASA, @SALDOKASA, " _
        & "@IDOBUSTAVA, @IDVALUTA)", False)

    ' Parameters are created only when the command arrives with none, so a command that GetCommand
    ' returns again keeps its first set and only its values are rebound below. String sizes follow
    ' the column widths, e.g. @IDOBRACUN is NVarChar(11).
    If cmd.IDbCommand.Parameters.Count = 0 Then
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVOBUSTAVA", SqlDbType.NVarChar, 100))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@VBDIOBUSTAVA", SqlDbType.NVarChar, 7))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@ZRNOBUSTAVA", SqlDbType.NVarChar, 10))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOBUSTAVA1", SqlDbType.NVarChar, 20))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOBUSTAVA2", SqlDbType.NVarChar, 20))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOBUSTAVA3", SqlDbType.NVarChar, 20))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVVALUTA", SqlDbType.NVarChar, 50))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@TECAJ", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@VRSTAOBUSTAVE", SqlDbType.SmallInt))
      ' IDOBRACUN and IDRADNIK, together with IDOBUSTAVA and DATUMUGOVORA, are the four columns
      ' the update's WHERE clause matches on; here they are plain inserted values.
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@DATUMUGOVORA", SqlDbType.DateTime))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@OBRACUNATAOBUSTAVA", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@POSTOTAKOBUSTAVE", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSOBUSTAVE", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@BROJRATAOBUSTAVE", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSUVALUTI", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@VECOTPLACENOBROJRATA", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@VECOTPLACENOUKUPNIIZNOS", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@UKUPNIZNOSKREDITA", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@MOOBUSTAVAUNIQUEOBR", SqlDbType.NVarChar, 2))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@POOBUSTAVAUNIQUEOBR", SqlDbType.NVarChar, 22))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@MZOBUSTAVAUNIQUEOBR", SqlDbType.NVarChar, 2))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@PZOBUSTAVAUNIQUEOBR", SqlDbType.NVarChar, 22))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJAUNIQUEOBR", SqlDbType.NVarChar, 2))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJAUNIQUEOBR", SqlDbType.NVarChar, 36))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@ISPLACENOKASA", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@SALDOKASA", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@IDOBUSTAVA", SqlDbType.Int))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@IDVALUTA", SqlDbType.Int))
    End If

    ' Index n refers to the n-th parameter added above, counted from zero: 9 is @IDOBRACUN, 11 is
    ' @DATUMUGOVORA, 29 is @IDVALUTA. Each value comes straight from the rowOBRACUN5 column of the
    ' same name.
    cmd.SetParameter(0, rowOBRACUN5("NAZIVOBUSTAVA"))
    cmd.SetParameter(1, rowOBRACUN5("VBDIOBUSTAVA"))
    cmd.SetParameter(2, rowOBRACUN5("ZRNOBUSTAVA"))
    cmd.SetParameter(3, rowOBRACUN5("PRIMATELJOBUSTAVA1"))
    cmd.SetParameter(4, rowOBRACUN5("PRIMATELJOBUSTAVA2"))
    cmd.SetParameter(5, rowOBRACUN5("PRIMATELJOBUSTAVA3"))
    cmd.SetParameter(6, rowOBRACUN5("NAZIVVALUTA"))
    cmd.SetParameter(7, rowOBRACUN5("TECAJ"))
    cmd.SetParameter(8, rowOBRACUN5("VRSTAOBUSTAVE"))
    cmd.SetParameter(9, rowOBRACUN5("IDOBRACUN"))
    cmd.SetParameter(10, rowOBRACUN5("IDRADNIK"))
    ' The contract date goes through SetParameterDateObject instead of SetParameter, matching its
    ' DateTime parameter; the update does the same for index 29.
    cmd.SetParameterDateObject(11, rowOBRACUN5("DATUMUGOVORA"))
    cmd.SetParameter(12, rowOBRACUN5("OBRACUNATAOBUSTAVA"))
    cmd.SetParameter(13, rowOBRACUN5("POSTOTAKOBUSTAVE"))
    cmd.SetParameter(14, rowOBRACUN5("IZNOSOBUSTAVE"))
    cmd.SetParameter(15, rowOBRACUN5("BROJRATAOBUSTAVE"))
    cmd.SetParameter(16, rowOBRACUN5("IZNOSUVALUTI"))
    cmd.SetParameter(17, rowOBRACUN5("VECOTPLACENOBROJRATA"))
    cmd.SetParameter(18, rowOBRACUN5("VECOTPLACENOUKUPNIIZNOS"))
    cmd.SetParameter(19, rowOBRACUN5("UKUPNIZNOSKREDITA"))
    cmd.SetParameter(20, rowOBRACUN5("MOOBUSTAVAUNIQUEOBR"))
    cmd.SetParameter(21, rowOBRACUN5("POOBUSTAVAUNIQUEOBR"))
    cmd.SetParameter(22, rowOBRACUN5("MZOBUSTAVAUNIQUEOBR"))
    cmd.SetParameter(23, rowOBRACUN5("PZOBUSTAVAUNIQUEOBR"))
    cmd.SetParameter(24, rowOBRACUN5("SIFRAOPISAPLACANJAUNIQUEOBR"))
    cmd.SetParameter(25, rowOBRACUN5("OPISPLACANJAUNIQUEOBR"))
    cmd.SetParameter(26, rowOBRACUN5("ISPLACENOKASA"))
    cmd.SetParameter(27, rowOBRACUN5("SALDOKASA"))
    cmd.SetParameter(28, rowOBRACUN5("IDOBUSTAVA"))
    cmd.SetParameter(29, rowOBRACUN5("IDVALUTA"))
    cmd.ExecuteStmt()

    ' A duplicate key shows up as the command's DupKey flag after execution and becomes
    ' OBRACUN5DuplicateKeyException with the "noupdate" resource text. The throw comes before the
    ' event and EndLevelObracun5, so listeners hear only of inserts that went through.
    If cmd.DupKey Then
      Throw New OBRACUN5DuplicateKeyException(resourceManager.GetString("noupdate"))
    End If

    ' Listeners receive the row object itself with StatementType.Insert; EndLevelObracun5 runs
    ' only after they have been notified.
    OnOBRACUN5Updated(New OBRACUN5EventArgs(rowOBRACUN5, StatementType.Insert))
    EndLevelObracun5()
  End Sub

  ''' <summary>
  ''' Rewrites the stored row that matches IDOBRACUN, IDRADNIK, IDOBUSTAVA and DATUMUGOVORA taken
  ''' from rowOBRACUN5. Unlike the insert, the three checks always run, with no configuration
  ''' switch. The key columns appear only in the WHERE clause, so this statement never changes a
  ''' key; if one of those four values in rowOBRACUN5 differs from the stored row, the WHERE looks
  ''' for a different row.
  ''' </summary>
  Private Sub UpdateObracun5()
    CheckExtendedTableObracun5()
    CheckOptimisticConcurrencyObracun5()
    AfterConfirmObracun5()
    Dim cmd As ReadWriteCommand = connDefault.GetCommand( _
        "UPDATE [OBRACUN5] SET [NAZIVOBUSTAVA]=@NAZIVOBUSTAVA, " _
        & "[VBDIOBUSTAVA]=@VBDIOBUSTAVA, [ZRNOBUSTAVA]=@ZRNOBUSTAVA, [PRIMATELJOBUSTAVA1]=@PRIMATELJOBUSTAVA1, " _
        & "[PRIMATELJOBUSTAVA2]=@PRIMATELJOBUSTAVA2, [PRIMATELJOBUSTAVA3]=@PRIMATELJOBUSTAVA3, [NAZIVVALUTA]=@NAZIVVALUTA, " _
        & "[TECAJ]=@TECAJ, [VRSTAOBUSTAVE]=@VRSTAOBUSTAVE, " _
        & "[OBRACUNATAOBUSTAVA]=@OBRACUNATAOBUSTAVA, [POSTOTAKOBUSTAVE]=@POSTOTAKOBUSTAVE, " _
        & "[IZNOSOBUSTAVE]=@IZNOSOBUSTAVE, [BROJRATAOBUSTAVE]=@BROJRATAOBUSTAVE, " _
        & "[IZNOSUVALUTI]=@IZNOSUVALUTI, [VECOTPLACENOBROJRATA]=@VECOTPLACENOBROJRATA, " _
        & "[VECOTPLACENOUKUPNIIZNOS]=@VECOTPLACENOUKUPNIIZNOS, [UKUPNIZNOSKREDITA]=@UKUPNIZNOSKREDITA, " _
        & "[MOOBUSTAVAUNIQUEOBR]=@MOOBUSTAVAUNIQUEOBR, [POOBUSTAVAUNIQUEOBR]=@POOBUSTAVAUNIQUEOBR, [MZOBUSTAVAUNIQUEOBR]=@MZOBUSTAVAUNIQUEOBR, [PZOBUSTAVAUNIQUEOBR]=@PZOBUSTAVAUNIQUEOBR, " _
        & "[SIFRAOPISAPLACANJAUNIQUEOBR]=@SIFRAOPISAPLACANJAUNIQUEOBR, [OPISPLACANJAUNIQUEOBR]=@OPISPLACANJAUNIQUEOBR, " _
        & "[ISPLACENOKASA]=@ISPLACENOKASA, [SALDOKASA]=@SALDOKASA, " _
        & "[IDVALUTA]=@IDVALUTA  WHERE [IDOBRACUN] = @IDOBRACUN " _
        & "AND [IDRADNIK] = @IDRADNIK AND [IDOBUSTAVA] = @IDOBUSTAVA AND [DATUMUGOVORA] = @DATUMUGOVORA", False)

    ' Parameter order differs from the insert: the twenty-six SET parameters come first and the
    ' four key parameters last. The same column therefore has a different index here, e.g.
    ' @IDOBRACUN is 9 in the insert but 26 in this command, and @DATUMUGOVORA is 11 there but 29
    ' here.
    If cmd.IDbCommand.Parameters.Count = 0 Then
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVOBUSTAVA", SqlDbType.NVarChar, 100))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@VBDIOBUSTAVA", SqlDbType.NVarChar, 7))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@ZRNOBUSTAVA", SqlDbType.NVarChar, 10))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOBUSTAVA1", SqlDbType.NVarChar, 20))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOBUSTAVA2", SqlDbType.NVarChar, 20))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOBUSTAVA3", SqlDbType.NVarChar, 20))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVVALUTA", SqlDbType.NVarChar, 50))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@TECAJ", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@VRSTAOBUSTAVE", SqlDbType.SmallInt))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@OBRACUNATAOBUSTAVA", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@POSTOTAKOBUSTAVE", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSOBUSTAVE", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@BROJRATAOBUSTAVE", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSUVALUTI", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@VECOTPLACENOBROJRATA", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@VECOTPLACENOUKUPNIIZNOS", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@UKUPNIZNOSKREDITA", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@MOOBUSTAVAUNIQUEOBR", SqlDbType.NVarChar, 2))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@POOBUSTAVAUNIQUEOBR", SqlDbType.NVarChar, 22))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@MZOBUSTAVAUNIQUEOBR", SqlDbType.NVarChar, 2))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@PZOBUSTAVAUNIQUEOBR", SqlDbType.NVarChar, 22))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJAUNIQUEOBR", SqlDbType.NVarChar, 2))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJAUNIQUEOBR", SqlDbType.NVarChar, 36))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@ISPLACENOKASA", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@SALDOKASA", SqlDbType.Decimal))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@IDVALUTA", SqlDbType.Int))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@IDOBUSTAVA", SqlDbType.Int))
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@DATUMUGOVORA", SqlDbType.DateTime))
    End If

    ' Indexes 0 to 25 feed the SET list and 26 to 29 feed the WHERE key, matching the order in
    ' which the parameters were added above.
    cmd.SetParameter(0, rowOBRACUN5("NAZIVOBUSTAVA"))
    cmd.SetParameter(1, rowOBRACUN5("VBDIOBUSTAVA"))
    cmd.SetParameter(2, rowOBRACUN5("ZRNOBUSTAVA"))
    cmd.SetParameter(3, rowOBRACUN5("PRIMATELJOBUSTAVA1"))
    cmd.SetParameter(4, rowOBRACUN5("PRIMATELJOBUSTAVA2"))
    cmd.SetParameter(5, rowOBRACUN5("PRIMATELJOBUSTAVA3"))
    cmd.SetParameter(6, rowOBRACUN5("NAZIVVALUTA"))
    cmd.SetParameter(7, rowOBRACUN5("TECAJ"))
    cmd.SetParameter(8, rowOBRACUN5("VRSTAOBUSTAVE"))
    cmd.SetParameter(9, rowOBRACUN5("OBRACUNATAOBUSTAVA"))
    cmd.SetParameter(10, rowOBRACUN5("POSTOTAKOBUSTAVE"))
    cmd.SetParameter(11, rowOBRACUN5("IZNOSOBUSTAVE"))
    cmd.SetParameter(12, rowOBRACUN5("BROJRATAOBUSTAVE"))
    cmd.SetParameter(13, rowOBRACUN5("IZNOSUVALUTI"))
    cmd.SetParameter(14, rowOBRACUN5("VECOTPLACENOBROJRATA"))
    cmd.SetParameter(15, rowOBRACUN5("VECOTPLACENOUKUPNIIZNOS"))
    cmd.SetParameter(16, rowOBRACUN5("UKUPNIZNOSKREDITA"))
    cmd.SetParameter(17, rowOBRACUN5("MOOBUSTAVAUNIQUEOBR"))
    cmd.SetParameter(18, rowOBRACUN5("POOBUSTAVAUNIQUEOBR"))
    cmd.SetParameter(19, rowOBRACUN5("MZOBUSTAVAUNIQUEOBR"))
    cmd.SetParameter(20, rowOBRACUN5("PZOBUSTAVAUNIQUEOBR"))
    cmd.SetParameter(21, rowOBRACUN5("SIFRAOPISAPLACANJAUNIQUEOBR"))
    cmd.SetParameter(22, rowOBRACUN5("OPISPLACANJAUNIQUEOBR"))
    cmd.SetParameter(23, rowOBRACUN5("ISPLACENOKASA"))
    cmd.SetParameter(24, rowOBRACUN5("SALDOKASA"))
    cmd.SetParameter(25, rowOBRACUN5("IDVALUTA"))
    cmd.SetParameter(26, rowOBRACUN5("IDOBRACUN"))
    cmd.SetParameter(27, rowOBRACUN5("IDRADNIK"))
    cmd.SetParameter(28, rowOBRACUN5("IDOBUSTAVA"))
    cmd.SetParameterDateObject(29, rowOBRACUN5("DATUMUGOVORA"))

    ' Unlike the insert, the command's DupKey flag is not consulted afterwards; the SET list
    ' leaves the four key columns untouched.
    cmd.ExecuteStmt()

    ' Same tail as the insert, with StatementType.Update: listeners get the row first, then
    ' EndLevelObracun5 runs.
    OnOBRACUN5Updated(New OBRACUN5EventArgs(rowOBRACUN5, StatementType.Update))
    EndLevelObracun5()
  End Sub

#End Region


End Class
