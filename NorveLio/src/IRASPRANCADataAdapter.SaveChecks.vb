' Private routines of the IRASPRANCA adapter, all working on the shared row rowIRASPRANCA and on
' class state such as Gx_mode, RcdFound8, sMode8, _Condition and the m__*Original fields.
' CheckExtendedTableIraspranca checks each foreign key in the row against its lookup table and
' copies the matching description into the row, throwing a table-specific ForeignKeyNotFound
' exception for the first key with no match. GetByPrimaryKey reads the stored record for the row's
' IDIRASPRANCA, records whether it was found in RcdFound8, and on a hit calls LoadIraspranca with
' Gx_mode temporarily set to Select. CheckOptimisticConcurrencyIraspranca does nothing for
' inserts; otherwise it re-reads the record under UPDLOCK on connDefault and compares it with the
' original values, throwing if the row is locked, missing or changed.
#Region " Imports "
Imports System
Imports System.ComponentModel.Design
Imports System.Data
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Resources
Imports System.Threading
Imports Vallevan
Imports Vallevan.Data
Imports Vallevan.Utils
#End Region

Partial Public Class IRASPRANCADataAdapter
  Inherits System.MarshalByRefObject
  Implements System.Data.IDataAdapter, _
             IIRASPRANCADataAdapter

#Region " Declarations "
#End Region

#Region " Extended "

  ''' <summary>
  ''' Runs nine lookups in a fixed order: three KONTO accounts, three STRANAKNJIZENJA sides, then
  ''' ORGJED, MJESTOTROSKA and TIPIRA. Each lookup opens its own read-only connection and closes it
  ''' before the next one starts. The first missing key throws and stops the method, so description
  ''' columns from earlier lookups stay filled in the row while later ones are left untouched.
  ''' </summary>
  Private Sub CheckExtendedTableIraspranca()
    Dim connIDKONTAPDVNAZIVKONTO As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    ' The description is aliased to the row column name it will fill. The key is bound as the
    ' command's only parameter, which SetParameter addresses by index 0.
    Dim cmdIDKONTAPDVNAZIVKONTO As Vallevan.Data.ReadOnlyCommand = connIDKONTAPDVNAZIVKONTO.GetCommand("SELECT [NAZIVKONTO] AS IDKONTAPDVNAZIVKONTO FROM [KONTO] (NOLOCK) WHERE [IDKONTO] = @IDKONTAPDVIDKONTO ", False)
    ' The parameter is added only when the command has none, so a command that already carries it
    ' does not get a second one. Index 0 in SetParameter therefore always refers to this
    ' parameter.
    If cmdIDKONTAPDVNAZIVKONTO.IDbCommand.Parameters.Count = 0 Then
      ' Account keys are bound as NVarChar of length 14. The STRANAKNJIZENJA, ORGJED, MJESTOTROSKA
      ' and TIPIRA keys further down are bound as Int.
      cmdIDKONTAPDVNAZIVKONTO.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKONTAPDVIDKONTO", SqlDbType.NVarChar, 14))
    End If
    cmdIDKONTAPDVNAZIVKONTO.SetParameter(0, rowIRASPRANCA("IDKONTAPDVIDKONTO"))
    Dim readerIDKONTAPDVNAZIVKONTO As IDataReader = cmdIDKONTAPDVNAZIVKONTO.FetchData
    ' HasMoreRows is False when no KONTO row has this IDKONTO. The reader and connection are
    ' closed before the throw because the exception leaves the method without reaching the normal
    ' Close calls below.
    If Not cmdIDKONTAPDVNAZIVKONTO.HasMoreRows Then
      readerIDKONTAPDVNAZIVKONTO.Close()
      dsDefault.CloseConnection(connIDKONTAPDVNAZIVKONTO)
      ' The message comes from the "inex" resource, formatted with invariant culture and the table
      ' name as argument {0}.
      Throw New KONTOForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "KONTO"))
    End If
    ' Only column 0 of the first returned row is read; any further rows with the same key are
    ' ignored.
    rowIRASPRANCA("IDKONTAPDVNAZIVKONTO") = dsDefault.Db.GetString(readerIDKONTAPDVNAZIVKONTO, 0)
    readerIDKONTAPDVNAZIVKONTO.Close()
    dsDefault.CloseConnection(connIDKONTAPDVNAZIVKONTO)

    ' Same pattern as the account lookup, but against STRANAKNJIZENJA with an integer key. A
    ' missing side throws STRANAKNJIZENJAForeignKeyNotFoundException instead of the KONTO
    ' exception.
    Dim connSTRANAPDVNAZIVSTRANE As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    Dim cmdSTRANAPDVNAZIVSTRANE As Vallevan.Data.ReadOnlyCommand = connSTRANAPDVNAZIVSTRANE.GetCommand("SELECT [NAZIVSTRANE] AS STRANAPDVNAZIVSTRANE FROM [STRANAKNJIZENJA] (NOLOCK) WHERE [IDSTRANA] = @STRANAPDVIDSTRANA ", False)
    If cmdSTRANAPDVNAZIVSTRANE.IDbCommand.Parameters.Count = 0 Then
      cmdSTRANAPDVNAZIVSTRANE.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STRANAPDVIDSTRANA", SqlDbType.Int))
    End If
    cmdSTRANAPDVNAZIVSTRANE.SetParameter(0, rowIRASPRANCA("STRANAPDVIDSTRANA"))
    Dim readerSTRANAPDVNAZIVSTRANE As IDataReader = cmdSTRANAPDVNAZIVSTRANE.FetchData
    If Not cmdSTRANAPDVNAZIVSTRANE.HasMoreRows Then
      readerSTRANAPDVNAZIVSTRANE.Close()
      dsDefault.CloseConnection(connSTRANAPDVNAZIVSTRANE)
      Throw New STRANAKNJIZENJAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "STRANAKNJIZENJA"))
    End If
    rowIRASPRANCA("STRANAPDVNAZIVSTRANE") = dsDefault.Db.GetString(readerSTRANAPDVNAZIVSTRANE, 0)
    readerSTRANAPDVNAZIVSTRANE.Close()
    dsDefault.CloseConnection(connSTRANAPDVNAZIVSTRANE)

    ' Second KONTO lookup, this time for the account held in IDKONTAPOTRAZIVANJAIDKONTO. A miss
    ' raises the same KONTO exception and message as the first account lookup, so the message
    ' alone does not say which account failed.
    Dim connIDKONTAPOTRAZIVANJANAZIVKONTO As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    Dim cmdIDKONTAPOTRAZIVANJANAZIVKONTO As Vallevan.Data.ReadOnlyCommand = connIDKONTAPOTRAZIVANJANAZIVKONTO.GetCommand("SELECT [NAZIVKONTO] AS IDKONTAPOTRAZIVANJANAZIVKONTO FROM [KONTO] (NOLOCK) WHERE [IDKONTO] = @IDKONTAPOTRAZIVANJAIDKONTO ", False)
    If cmdIDKONTAPOTRAZIVANJANAZIVKONTO.IDbCommand.Parameters.Count = 0 Then
      cmdIDKONTAPOTRAZIVANJANAZIVKONTO.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKONTAPOTRAZIVANJAIDKONTO", SqlDbType.NVarChar, 14))
    End If
    cmdIDKONTAPOTRAZIVANJANAZIVKONTO.SetParameter(0, rowIRASPRANCA("IDKONTAPOTRAZIVANJAIDKONTO"))
    Dim readerIDKONTAPOTRAZIVANJANAZIVKONTO As IDataReader = cmdIDKONTAPOTRAZIVANJANAZIVKONTO.FetchData
    If Not cmdIDKONTAPOTRAZIVANJANAZIVKONTO.HasMoreRows Then
      readerIDKONTAPOTRAZIVANJANAZIVKONTO.Close()
      dsDefault.CloseConnection(connIDKONTAPOTRAZIVANJANAZIVKONTO)
      Throw New KONTOForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "KONTO"))
    End If
    rowIRASPRANCA("IDKONTAPOTRAZIVANJANAZIVKONTO") = dsDefault.Db.GetString(readerIDKONTAPOTRAZIVANJANAZIVKONTO, 0)
    readerIDKONTAPOTRAZIVANJANAZIVKONTO.Close()
    dsDefault.CloseConnection(connIDKONTAPOTRAZIVANJANAZIVKONTO)

    ' Side lookup for STRANAPOTRAZIVANJEIDSTRANA, following the same open, check, copy and close
    ' steps.
    Dim connSTRANAPOTRAZIVANJENAZIVSTRANE As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    Dim cmdSTRANAPOTRAZIVANJENAZIVSTRANE As Vallevan.Data.ReadOnlyCommand = connSTRANAPOTRAZIVANJENAZIVSTRANE.GetCommand("SELECT [NAZIVSTRANE] AS STRANAPOTRAZIVANJENAZIVSTRANE FROM [STRANAKNJIZENJA] (NOLOCK) WHERE [IDSTRANA] = @STRANAPOTRAZIVANJEIDSTRANA ", False)
    If cmdSTRANAPOTRAZIVANJENAZIVSTRANE.IDbCommand.Parameters.Count = 0 Then
      cmdSTRANAPOTRAZIVANJENAZIVSTRANE.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STRANAPOTRAZIVANJEIDSTRANA", SqlDbType.Int))
    End If
    cmdSTRANAPOTRAZIVANJENAZIVSTRANE.SetParameter(0, rowIRASPRANCA("STRANAPOTRAZIVANJEIDSTRANA"))
    Dim readerSTRANAPOTRAZIVANJENAZIVSTRANE As IDataReader = cmdSTRANAPOTRAZIVANJENAZIVSTRANE.FetchData
    If Not cmdSTRANAPOTRAZIVANJENAZIVSTRANE.HasMoreRows Then
      readerSTRANAPOTRAZIVANJENAZIVSTRANE.Close()
      dsDefault.CloseConnection(connSTRANAPOTRAZIVANJENAZIVSTRANE)
      Throw New STRANAKNJIZENJAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "STRANAKNJIZENJA"))
    End If
    rowIRASPRANCA("STRANAPOTRAZIVANJENAZIVSTRANE") = dsDefault.Db.GetString(readerSTRANAPOTRAZIVANJENAZIVSTRANE, 0)
    readerSTRANAPOTRAZIVANJENAZIVSTRANE.Close()
    dsDefault.CloseConnection(connSTRANAPOTRAZIVANJENAZIVSTRANE)

    ' Third account lookup, for IDKONTAPRIHODAIDKONTO.
    Dim connIDKONTAPRIHODANAZIVKONTO As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    Dim cmdIDKONTAPRIHODANAZIVKONTO As Vallevan.Data.ReadOnlyCommand = connIDKONTAPRIHODANAZIVKONTO.GetCommand("SELECT [NAZIVKONTO] AS IDKONTAPRIHODANAZIVKONTO FROM [KONTO] (NOLOCK) WHERE [IDKONTO] = @IDKONTAPRIHODAIDKONTO ", False)
    If cmdIDKONTAPRIHODANAZIVKONTO.IDbCommand.Parameters.Count = 0 Then
      cmdIDKONTAPRIHODANAZIVKONTO.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKONTAPRIHODAIDKONTO", SqlDbType.NVarChar, 14))
    End If
    cmdIDKONTAPRIHODANAZIVKONTO.SetParameter(0, rowIRASPRANCA("IDKONTAPRIHODAIDKONTO"))
    Dim readerIDKONTAPRIHODANAZIVKONTO As IDataReader = cmdIDKONTAPRIHODANAZIVKONTO.FetchData
    If Not cmdIDKONTAPRIHODANAZIVKONTO.HasMoreRows Then
      readerIDKONTAPRIHODANAZIVKONTO.Close()
      dsDefault.CloseConnection(connIDKONTAPRIHODANAZIVKONTO)
      Throw New KONTOForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "KONTO"))
    End If
    rowIRASPRANCA("IDKONTAPRIHODANAZIVKONTO") = dsDefault.Db.GetString(readerIDKONTAPRIHODANAZIVKONTO, 0)
    readerIDKONTAPRIHODANAZIVKONTO.Close()
    dsDefault.CloseConnection(connIDKONTAPRIHODANAZIVKONTO)

    ' Third side lookup, for STRANAPRIHODIDSTRANA.
    Dim connSTRANAPRIHODNAZIVSTRANE As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    Dim cmdSTRANAPRIHODNAZIVSTRANE As Vallevan.Data.ReadOnlyCommand = connSTRANAPRIHODNAZIVSTRANE.GetCommand("SELECT [NAZIVSTRANE] AS STRANAPRIHODNAZIVSTRANE FROM [STRANAKNJIZENJA] (NOLOCK) WHERE [IDSTRANA] = @STRANAPRIHODIDSTRANA ", False)
    If cmdSTRANAPRIHODNAZIVSTRANE.IDbCommand.Parameters.Count = 0 Then
      cmdSTRANAPRIHODNAZIVSTRANE.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STRANAPRIHODIDSTRANA", SqlDbType.Int))
    End If
    cmdSTRANAPRIHODNAZIVSTRANE.SetParameter(0, rowIRASPRANCA("STRANAPRIHODIDSTRANA"))
    Dim readerSTRANAPRIHODNAZIVSTRANE As IDataReader = cmdSTRANAPRIHODNAZIVSTRANE.FetchData
    If Not cmdSTRANAPRIHODNAZIVSTRANE.HasMoreRows Then
      readerSTRANAPRIHODNAZIVSTRANE.Close()
      dsDefault.CloseConnection(connSTRANAPRIHODNAZIVSTRANE)
      Throw New STRANAKNJIZENJAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "STRANAKNJIZENJA"))
    End If
    rowIRASPRANCA("STRANAPRIHODNAZIVSTRANE") = dsDefault.Db.GetString(readerSTRANAPRIHODNAZIVSTRANE, 0)
    readerSTRANAPRIHODNAZIVSTRANE.Close()
    dsDefault.CloseConnection(connSTRANAPRIHODNAZIVSTRANE)

    ' Organisational unit lookup keyed by IDORGJED, which GetByPrimaryKey reads as Int32.
    Dim connNAZIVORGJED As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    Dim cmdNAZIVORGJED As Vallevan.Data.ReadOnlyCommand = connNAZIVORGJED.GetCommand("SELECT [NAZIVORGJED] FROM [ORGJED] (NOLOCK) WHERE [IDORGJED] = @IDORGJED ", False)
    If cmdNAZIVORGJED.IDbCommand.Parameters.Count = 0 Then
      cmdNAZIVORGJED.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDORGJED", SqlDbType.Int))
    End If
    cmdNAZIVORGJED.SetParameter(0, rowIRASPRANCA("IDORGJED"))
    Dim readerNAZIVORGJED As IDataReader = cmdNAZIVORGJED.FetchData
    If Not cmdNAZIVORGJED.HasMoreRows Then
      readerNAZIVORGJED.Close()
      dsDefault.CloseConnection(connNAZIVORGJED)
      Throw New ORGJEDForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "ORGJED"))
    End If
    ' Unlike the account and side names, the ORGJED name is right-trimmed before it is stored. For
    ' example, a stored "Uprava   " becomes "Uprava".
    rowIRASPRANCA("NAZIVORGJED") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(readerNAZIVORGJED, 0))
    readerNAZIVORGJED.Close()
    dsDefault.CloseConnection(connNAZIVORGJED)

    ' Cost-centre lookup keyed by IDMJESTOTROSKA, following the same pattern.
    Dim connNAZIVMJESTOTROSKA As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    Dim cmdNAZIVMJESTOTROSKA As Vallevan.Data.ReadOnlyCommand = connNAZIVMJESTOTROSKA.GetCommand("SELECT [NAZIVMJESTOTROSKA] FROM [MJESTOTROSKA] (NOLOCK) WHERE [IDMJESTOTROSKA] = @IDMJESTOTROSKA ", False)
    If cmdNAZIVMJESTOTROSKA.IDbCommand.Parameters.Count = 0 Then
      cmdNAZIVMJESTOTROSKA.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDMJESTOTROSKA", SqlDbType.Int))
    End If
    cmdNAZIVMJESTOTROSKA.SetParameter(0, rowIRASPRANCA("IDMJESTOTROSKA"))
    Dim readerNAZIVMJESTOTROSKA As IDataReader = cmdNAZIVMJESTOTROSKA.FetchData
    If Not cmdNAZIVMJESTOTROSKA.HasMoreRows Then
      readerNAZIVMJESTOTROSKA.Close()
      dsDefault.CloseConnection(connNAZIVMJESTOTROSKA)
      Throw New MJESTOTROSKAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "MJESTOTROSKA"))
    End If
    ' The MJESTOTROSKA name is right-trimmed before it is stored, just like the ORGJED name.
    rowIRASPRANCA("NAZIVMJESTOTROSKA") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(readerNAZIVMJESTOTROSKA, 0))
    readerNAZIVMJESTOTROSKA.Close()
    dsDefault.CloseConnection(connNAZIVMJESTOTROSKA)

    ' TIPIRA lookup, the last of the nine. A miss throws TIPIRAForeignKeyNotFoundException.
    Dim connNAZIVTIPIRA As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    Dim cmdNAZIVTIPIRA As Vallevan.Data.ReadOnlyCommand = connNAZIVTIPIRA.GetCommand("SELECT [NAZIVTIPIRA] FROM [TIPIRA] (NOLOCK) WHERE [IDTIPIRA] = @IDTIPIRA ", False)
    If cmdNAZIVTIPIRA.IDbCommand.Parameters.Count = 0 Then
      cmdNAZIVTIPIRA.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPIRA", SqlDbType.Int))
    End If
    cmdNAZIVTIPIRA.SetParameter(0, rowIRASPRANCA("IDTIPIRA"))
    Dim readerNAZIVTIPIRA As IDataReader = cmdNAZIVTIPIRA.FetchData
    If Not cmdNAZIVTIPIRA.HasMoreRows Then
      readerNAZIVTIPIRA.Close()
      dsDefault.CloseConnection(connNAZIVTIPIRA)
      Throw New TIPIRAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "TIPIRA"))
    End If
    ' The TIPIRA name is stored without trimming.
    rowIRASPRANCA("NAZIVTIPIRA") = dsDefault.Db.GetString(readerNAZIVTIPIRA, 0)
    readerNAZIVTIPIRA.Close()
    dsDefault.CloseConnection(connNAZIVTIPIRA)

  End Sub

  ''' <summary>
  ''' Loads the stored IRASPRANCA record whose key is in rowIRASPRANCA("IDIRASPRANCA"). It reports
  ''' through RcdFound8 and does not throw when the key is absent.
  ''' </summary>
  Private Sub GetByPrimaryKey()
    Dim connIraspranca As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    ' NOLOCK lets this read proceed without waiting on other writers' locks. The ordinals read
    ' below follow this SELECT list, from 0 for IDIRASPRANCA to 10 for STRANAPRIHODIDSTRANA.
    Dim cmdIraspranca As Vallevan.Data.ReadOnlyCommand = connIraspranca.GetCommand("SELECT [IDIRASPRANCA], [OPISIRASPRANCA], [IDORGJED], [IDMJESTOTROSKA], [IDTIPIRA], [IDKONTAPDVIDKONTO] AS IDKONTAPDVIDKONTO, [IDKONTAPOTRAZIVANJAIDKONTO] AS IDKONTAPOTRAZIVANJAIDKONTO, [IDKONTAPRIHODAIDKONTO] AS IDKONTAPRIHODAIDKONTO, [STRANAPDVIDSTRANA] AS STRANAPDVIDSTRANA, [STRANAPOTRAZIVANJEIDSTRANA] AS STRANAPOTRAZIVANJEIDSTRANA, [STRANAPRIHODIDSTRANA] AS STRANAPRIHODIDSTRANA FROM [IRASPRANCA] (NOLOCK) WHERE [IDIRASPRANCA] = @IDIRASPRANCA ", False)
    If cmdIraspranca.IDbCommand.Parameters.Count = 0 Then
      cmdIraspranca.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDIRASPRANCA", SqlDbType.Int))
    End If
    cmdIraspranca.SetParameter(0, rowIRASPRANCA("IDIRASPRANCA"))
    Dim readerIraspranca As IDataReader = cmdIraspranca.FetchData
    ' RcdFound8 becomes 1 on a hit and 0 on a miss. Callers use it instead of an exception to tell
    ' the two cases apart.
    If cmdIraspranca.HasMoreRows Then
      RcdFound8 = 1
      ' Every column of the first row is copied into the row by ordinal. Reordering the SELECT
      ' list requires changing these indexes to match.
      rowIRASPRANCA("IDIRASPRANCA") = dsDefault.Db.GetInt32(readerIraspranca, 0)
      rowIRASPRANCA("OPISIRASPRANCA") = dsDefault.Db.GetString(readerIraspranca, 1)
      rowIRASPRANCA("IDORGJED") = dsDefault.Db.GetInt32(readerIraspranca, 2)
      rowIRASPRANCA("IDMJESTOTROSKA") = dsDefault.Db.GetInt32(readerIraspranca, 3)
      rowIRASPRANCA("IDTIPIRA") = dsDefault.Db.GetInt32(readerIraspranca, 4)
      rowIRASPRANCA("IDKONTAPDVIDKONTO") = dsDefault.Db.GetString(readerIraspranca, 5)
      rowIRASPRANCA("IDKONTAPOTRAZIVANJAIDKONTO") = dsDefault.Db.GetString(readerIraspranca, 6)
      rowIRASPRANCA("IDKONTAPRIHODAIDKONTO") = dsDefault.Db.GetString(readerIraspranca, 7)
      rowIRASPRANCA("STRANAPDVIDSTRANA") = dsDefault.Db.GetInt32(readerIraspranca, 8)
      rowIRASPRANCA("STRANAPOTRAZIVANJEIDSTRANA") = dsDefault.Db.GetInt32(readerIraspranca, 9)
      rowIRASPRANCA("STRANAPRIHODIDSTRANA") = dsDefault.Db.GetInt32(readerIraspranca, 10)
      ' The current mode is saved in sMode8, Gx_mode is set to Select only for the LoadIraspranca
      ' call, and the saved mode is restored afterwards.
      sMode8 = Gx_mode
      Gx_mode = StatementType.Select
      LoadIraspranca()
      Gx_mode = sMode8
    Else
      ' On a miss the row keeps whatever values it already had; only the flag changes.
      RcdFound8 = 0
    End If
    ' Reader and connection are closed on both paths, after the hit branch has finished reading.
    readerIraspranca.Close()
    dsDefault.CloseConnection(connIraspranca)
  End Sub

  ''' <summary>
  ''' Makes sure the stored IRASPRANCA record still matches the values captured in the m__*Original
  ''' fields. Unlike the lookups above, it uses the shared read-write connDefault and leaves it
  ''' open.
  ''' </summary>
  Private Sub CheckOptimisticConcurrencyIraspranca()
    Dim cmdConcurrencyIraspranca As Vallevan.Data.ReadWriteCommand
    Dim readerIraspranca As IDataReader
    ' Inserts are skipped because no stored row exists yet to compare against.
    If Not (Gx_mode = StatementType.Insert) Then
      ' UPDLOCK, instead of the NOLOCK used for plain reads, takes an update lock on the row that
      ' SQL Server holds until the surrounding transaction ends. This keeps the row from changing
      ' between this check and the write.
      cmdConcurrencyIraspranca = connDefault.GetCommand("SELECT [IDIRASPRANCA], [OPISIRASPRANCA], [IDORGJED], [IDMJESTOTROSKA], [IDTIPIRA], [IDKONTAPDVIDKONTO] AS IDKONTAPDVIDKONTO, [IDKONTAPOTRAZIVANJAIDKONTO] AS IDKONTAPOTRAZIVANJAIDKONTO, [IDKONTAPRIHODAIDKONTO] AS IDKONTAPRIHODAIDKONTO, [STRANAPDVIDSTRANA] AS STRANAPDVIDSTRANA, [STRANAPOTRAZIVANJEIDSTRANA] AS STRANAPOTRAZIVANJEIDSTRANA, [STRANAPRIHODIDSTRANA] AS STRANAPRIHODIDSTRANA FROM [IRASPRANCA] (UPDLOCK) WHERE [IDIRASPRANCA] = @IDIRASPRANCA ", False)
      If cmdConcurrencyIraspranca.IDbCommand.Parameters.Count = 0 Then
        cmdConcurrencyIraspranca.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDIRASPRANCA", SqlDbType.Int))
      End If
      cmdConcurrencyIraspranca.SetParameter(0, rowIRASPRANCA("IDIRASPRANCA"))
      readerIraspranca = cmdConcurrencyIraspranca.FetchData
      ' A locked row raises IRASPRANCADataLockedException with the "lock" message before any
      ' comparison is made.
      If cmdConcurrencyIraspranca.Locked Then
        readerIraspranca.Close()
        Throw New IRASPRANCADataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "IRASPRANCA"))
      End If
      ' The eleven checks are split across two If statements, with _Condition carrying the result
      ' of the first one into the second. A missing row counts as a change. Because OrElse
      ' short-circuits, the reader's Get calls are never reached when no row came back.
      _Condition = False
      ' Strings are compared with StringUtil.ObjectStringEquals and integers with Equals. For
      ' example, if m__IDORGJEDOriginal is 5 and the stored IDORGJED is 7, _Condition becomes True
      ' and the next If throws.
      If Not cmdConcurrencyIraspranca.HasMoreRows OrElse _
         Not StringUtil.ObjectStringEquals(m__OPISIRASPRANCAOriginal, dsDefault.Db.GetString(readerIraspranca, 1)) OrElse _
         Not (m__IDORGJEDOriginal.Equals(dsDefault.Db.GetInt32(readerIraspranca, 2))) OrElse _
         Not (m__IDMJESTOTROSKAOriginal.Equals(dsDefault.Db.GetInt32(readerIraspranca, 3))) OrElse _
         Not (m__IDTIPIRAOriginal.Equals(dsDefault.Db.GetInt32(readerIraspranca, 4))) OrElse _
         Not StringUtil.ObjectStringEquals(m__IDKONTAPDVIDKONTOOriginal, dsDefault.Db.GetString(readerIraspranca, 5)) Then
        _Condition = True
      End If
      ' Any True result from the first group, or any mismatch in the remaining five columns,
      ' raises IRASPRANCADataChangedException with the "waschg" message.
      If _Condition OrElse _
         Not StringUtil.ObjectStringEquals(m__IDKONTAPOTRAZIVANJAIDKONTOOriginal, dsDefault.Db.GetString(readerIraspranca, 6)) OrElse _
         Not StringUtil.ObjectStringEquals(m__IDKONTAPRIHODAIDKONTOOriginal, dsDefault.Db.GetString(readerIraspranca, 7)) OrElse _
         Not (m__STRANAPDVIDSTRANAOriginal.Equals(dsDefault.Db.GetInt32(readerIraspranca, 8))) OrElse _
         Not (m__STRANAPOTRAZIVANJEIDSTRANAOriginal.Equals(dsDefault.Db.GetInt32(readerIraspranca, 9))) OrElse _
         Not (m__STRANAPRIHODIDSTRANAOriginal.Equals(dsDefault.Db.GetInt32(readerIraspranca, 10))) Then
        readerIraspranca.Close()
        Throw New IRASPRANCADataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "IRASPRANCA"))
      End If
      ' Only the reader is closed when every value matches; connDefault stays open.
      readerIraspranca.Close()
    End If
  End Sub

#End Region ' Extended


End Class
