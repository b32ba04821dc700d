' Shows the SQL Server databases whose names begin with vgod in a bound list and runs maintenance
' on them: backup, restore, drop, opening a new database from a backup file, shrinking a log, and
' changing the application's active database. Each action reads ConnectionString and folder paths
' from app settings and builds a text command around the row current in the "poslovnegodine"
' binding of DataSet11. Most actions first point the connection at master through vratiglobalni.
' Drop and both restores refill the list through osvjezi afterwards. Some buttons appear only
' while Ctrl+Alt is held and are enabled only while A is held, tracked by three flags that the key
' handlers share.
Option Explicit On
Imports System.IO
Imports System.Data.SqlClient
Imports System.Configuration

Imports vgod
Imports vgod.DataModul

Partial Public Class frmOdrzavanjeBazePodataka

    ''' <summary>
    ''' The key flags are set in the KeyDown handler and cleared in the KeyUp handler. Together they
    ''' decide whether the restore, reset-log, drop and refresh buttons are visible and enabled.
    ''' </summary>
    Private KeyDownCtrl As Boolean = False
    Private KeyDownAlt As Boolean = False
    Private KeyDownA As Boolean = False

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Escape closes the window on both plain and system key-down messages, so it also works while
    ''' Alt is held. The key is still passed to the base class afterwards.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.Escape
                    Me.Close()
            End Select
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    ''' <summary>
    ''' Doubles every "]" so a value can sit inside [...] in a command. For example, a]b becomes
    ''' a]]b.
    ''' </summary>
    Private Function NazivZaUpit(ByVal naziv As Object) As String
        Return Replace(CStr(naziv), "]", "]]")
    End Function

    ''' <summary>
    ''' Doubles every apostrophe so a value can sit inside '...' in a command. For example, O'Brien
    ''' becomes O''Brien.
    ''' </summary>
    Private Function TekstZaUpit(ByVal tekst As Object) As String
        Return Replace(CStr(tekst), "'", "''")
    End Function

    Private Sub btnSigurnosnaKopijaBaze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSigurnosnaKopijaBaze.Click
        If MessageBox.Show("Sigurno želite napraviti sigurnosnu kopiju označene baze?", "Sigurnosna kopija baze", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = MsgBoxResult.No Then Exit Sub
        Dim SettingsReader As New Configuration.AppSettingsReader
        Dim oReader As New Configuration.AppSettingsReader

        Dim zastitadir, bazadir, osnovnidir As String
        zastitadir = CType(SettingsReader.GetValue("zastitadir", GetType(System.String)), String)
        bazadir = CType(SettingsReader.GetValue("bazadir", GetType(System.String)), String)
        osnovnidir = CType(SettingsReader.GetValue("osnovnidir", GetType(System.String)), String)

        Dim upit As Object
        Dim dm As CurrencyManager
        ' The current row of this binding is the database the user has selected in the list. With
        ' no rows, the handler returns before building any command.
        dm = CType(Me.BindingContext(DataSet11, "poslovnegodine"), CurrencyManager)
        If dm.Count = 0 Then Exit Sub
        Dim drv As DataRowView
        drv = CType(dm.Current, DataRowView)

        ' The file path is zastitadir followed directly by the first column (NAME), so zastitadir
        ' must end with a separator. For example, C:\ZAST\ plus VGOD_A gives C:\ZAST\VGOD_A.bak.
        ' WITH INIT overwrites any backup sets already in that file.
        upit = "BACKUP DATABASE [" & NazivZaUpit(drv("name")) & "]" & " TO DISK = " & "'" & TekstZaUpit(zastitadir) & TekstZaUpit(drv(0)) & ".bak" & "'" & " WITH INIT"


        Dim connect As New SqlConnection

        Dim connectionString As String = CType(SettingsReader.GetValue("ConnectionString", GetType(System.String)), String)


        ' BACKUP runs against master, so the selected database is not the connection's current
        ' catalog.
        connect.ConnectionString = vratiglobalni(connectionString)
        Dim Command As New SqlCommand

        Command.CommandType = CommandType.Text
        Command.CommandText = upit
        Command.Connection = connect
        connect.Open()
        Try
            Command.ExecuteNonQuery()
            MessageBox.Show("Sigurnosna kopija baze je uspješno napravljena!", "Sigurnosna kopija baze", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        connect.Close()

    End Sub


    Private Sub frmOdrzavanjeBazePodataka_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SettingsReader As New Configuration.AppSettingsReader
        Dim bazadir, zastitadir As String


        Dim connect As New SqlConnection
        Dim gdataadapter As SqlDataAdapter
        Dim dataSet1 As DataSet
        Dim Command As SqlCommand
        Dim TextConnect1 As String
        TextConnect1 = CType(SettingsReader.GetValue("ConnectionString", GetType(System.String)), String)


        bazadir = CType(SettingsReader.GetValue("bazadir", GetType(System.String)), String)
        ' The configured folders end with a separator, which the other handlers rely on when they
        ' append file names. That last character is removed here only so the Exists and Create
        ' calls get a plain folder path.
        bazadir = bazadir.Remove(bazadir.Length() - 1, 1)
        zastitadir = CType(SettingsReader.GetValue("zastitadir", GetType(System.String)), String)
        zastitadir = zastitadir.Remove(zastitadir.Length() - 1, 1)

        If Not Directory.Exists(bazadir) Then
            Try
                Directory.CreateDirectory(bazadir)
            Catch expt As Exception
                MsgBox("Greška: " & expt.Message)
            End Try
        End If
        If Not Directory.Exists(zastitadir) Then
            Try
                Directory.CreateDirectory(zastitadir)
            Catch expt As Exception
                MsgBox("Greška: " & expt.Message)
            End Try
        End If

        connect.ConnectionString = vratiglobalni(TextConnect1)


        Command = New SqlCommand
        Command.CommandType = CommandType.Text

        ' The query reads sysdatabases, which the master catalog set by vratiglobalni makes
        ' reachable. Only databases whose names start with vgod are listed.
        Command.CommandText = "select NAME,CRDATE,FILENAME from sysdatabases where name like 'vgod%'"


        Command.Connection = connect

        gdataadapter = New SqlDataAdapter
        gdataadapter.SelectCommand = Command
        dataSet1 = New DataSet
        Try
            ' The table is filled as POSLOVNEGODINE, while the bindings ask for poslovnegodine.
            ' DataSet finds table names without regard to case when only one table matches. Fill
            ' opens and closes the connection itself.
            gdataadapter.Fill(DataSet11, "POSLOVNEGODINE")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


        connect.Close()


    End Sub
    ''' <summary>
    ''' Points a connection string at master by keeping everything up to "initial catalog=",
    ''' putting "master" in place of the old catalog value and keeping the rest of the string.
    ''' The keyword is matched without regard to case. Example: "Data Source=srv;Initial Catalog=vgod_a;User Id=x" gives
    ''' i = 17 and keeps 32 characters, so the result is "Data Source=srv;Initial Catalog=master;User Id=x".
    ''' The "=" must follow "catalog" directly. Without "initial catalog" the string is
    ''' returned unchanged.
    ''' </summary>
    Function vratiglobalni(ByVal s As String) As String
        Dim i As Int16
        i = InStr(1, s, "initial catalog", CompareMethod.Text)
        Dim k As Int16
        If i > 0 Then
            k = InStr(i, s, ";")
            If k = 0 Then k = s.Length + 1
            If k > i Then
                s = s.Substring(0, i + 15) & "master" & Mid(s, k)
            End If
        End If

        Return (s)
    End Function

    Private Sub btnBrisanjeBazeSaServera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrisanjeBazeSaServera.Click
        If MessageBox.Show("Sigurno želite brisanje označene baze sa servera?", "Brisanje baze sa servera", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = MsgBoxResult.No Then Exit Sub
        Dim SettingsReader As New Configuration.AppSettingsReader

        Dim upit As Object
        Dim dm As CurrencyManager

        Dim connect As New SqlConnection
        Dim drv As DataRowView
        Dim Command As SqlCommand

        Dim connectionString As String = CType(SettingsReader.GetValue("ConnectionString", GetType(System.String)), String)
        connect.ConnectionString = vratiglobalni(connectionString)

        ' IndexOf returns -1 when the key is absent, so the 300-second open timeout is appended
        ' only when no timeout is already set after position 0.
        connect.ConnectionString += IIf(connect.ConnectionString.ToUpper.IndexOf("Connection Timeout".ToUpper) <= 0, ";Connection Timeout=300", "")

        dm = CType(Me.BindingContext(DataSet11, "poslovnegodine"), CurrencyManager)
        If dm.Count = 0 Then Exit Sub

        drv = CType(dm.Current, DataRowView)



        ' DROP DATABASE needs a connection that is not using the target database, hence the master
        ' catalog.
        upit = "drop database [" & NazivZaUpit(drv("name")) & "]"
        Command = New SqlCommand
        Command.CommandType = CommandType.Text
        Command.CommandText = upit
        Command.Connection = connect

        connect.Open()
        Try
            Command.ExecuteNonQuery()
            ' The list is refilled before the success message so the dropped database disappears
            ' from it.
            osvjezi()
            MessageBox.Show("Baza je uspješno obrisana sa servera!", "Brisanje baze sa servera", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        connect.Close()
    End Sub

    Private Sub btnSpasavanjeBazeIzKopije_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpasavanjeBazeIzKopije.Click
        If MessageBox.Show("Sigurno želite spasiti bazu iz sigurnosne kopije?", "Spašavanje baze iz kopije", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = MsgBoxResult.No Then Exit Sub
        Dim SettingsReader As New Configuration.AppSettingsReader
        Dim OpenFileDialog1 As New OpenFileDialog
        OpenFileDialog1.InitialDirectory = "c:\vugerwin"
        OpenFileDialog1.Filter = "ALL FILES (*.*)|*.*|BCK files (*.BAK)|*.BAK"
        OpenFileDialog1.FilterIndex = 2
        OpenFileDialog1.RestoreDirectory = True

        Dim Command As New SqlCommand
        Dim connect As New SqlConnection

        Command.CommandType = CommandType.Text


        Dim connectionString As String = CType(SettingsReader.GetValue("ConnectionString", GetType(System.String)), String)
        connect.ConnectionString = vratiglobalni(connectionString)

        Command.Connection = connect


        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim FullPathToFile As String = OpenFileDialog1.FileName
            FullPathToFile = FullPathToFile.ToUpper
            Dim upit As String


            'naziv baze nakon separacije
            Dim bazanaziv As String
            Dim separator As Int16

            ' InStrRev gives the 1-based position of the last separator. Used as a 0-based start,
            ' that position points at the first character of the file name.
            separator = InStrRev(FullPathToFile, Path.DirectorySeparatorChar)
            Dim daoread As New Configuration.AppSettingsReader

            Dim zastitadir, bazadir, osnovnidir As String
            zastitadir = CType(SettingsReader.GetValue("zastitadir", GetType(System.String)), String)
            bazadir = CType(SettingsReader.GetValue("bazadir", GetType(System.String)), String)
            osnovnidir = CType(SettingsReader.GetValue("osnovnidir", GetType(System.String)), String)

            ' Removes the folder and a four-character extension. For example, C:\BAK\VGOD_X1.BAK
            ' gives separator = 7 and length 18 - 7 - 4 = 7, which is VGOD_X1. The name is
            ' upper-cased, like the whole path.
            bazanaziv = FullPathToFile.Substring(separator, FullPathToFile.Length - separator - 4)

            ' Only the file name chosen in the dialog is used; the backup is read from zastitadir,
            ' not the folder that was browsed. The logical files VGOD_DATA and VGOD_log must exist
            ' in the backup. They are placed as bazadir plus the name with .mdf and .ldf.
            upit = "RESTORE DATABASE [" & NazivZaUpit(bazanaziv) & "] FROM DISK = '" & TekstZaUpit(zastitadir & bazanaziv) & ".bak' With Move 'VGOD_DATA' TO '" & TekstZaUpit(bazadir & bazanaziv) & ".mdf', Move 'VGOD_log' TO '" & TekstZaUpit(bazadir & bazanaziv) & ".ldf'"
            Command.CommandType = CommandType.Text
            Command.CommandText = upit
            ' Allows the restore up to 300 seconds before the command times out.
            Command.CommandTimeout = 300
            Command.Connection = connect
            connect.Open()
            Try
                Command.ExecuteNonQuery()
                MessageBox.Show("Baza je uspješno spašena iz sigurnosne kopije!", "Spašavanje baze iz sigurnosne kopije", MessageBoxButtons.OK, MessageBoxIcon.Information)
                osvjezi()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            connect.Close()


        End If
    End Sub

    Private Sub btnOtvaranjeNoveBaze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOtvaranjeNoveBaze.Click
        Dim SettingsReader As New Configuration.AppSettingsReader
        Dim OpenFileDialog1 As New OpenFileDialog
        OpenFileDialog1.InitialDirectory = "c:\vugerwin"
        OpenFileDialog1.Filter = "Sve datoteke (*.*)|*.*|Sigurnosne kopije (*.BAK)|*.BAK"
        OpenFileDialog1.FilterIndex = 2
        OpenFileDialog1.RestoreDirectory = True

        Dim Command As New SqlCommand
        Dim connect As New SqlConnection

        Command.CommandType = CommandType.Text

        Dim connectionString As String = CType(SettingsReader.GetValue("ConnectionString", GetType(System.String)), String)
        connect.ConnectionString = vratiglobalni(connectionString)

        Command.Connection = connect


        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim frmUnosPojma1 As New frmUnosPojma
            frmUnosPojma1.Text = "Unesite sufiks naziva baze"
            frmUnosPojma1.ShowDialog()
            ' An empty answer from the dialog stops the operation before any connection is opened.
            If frmUnosPojma1.UneseniPojam = "" Then
                MsgBox("Prekid operacije!")
                Exit Sub
            End If
            Dim FullPathToFile As String = OpenFileDialog1.FileName
            FullPathToFile = FullPathToFile.ToUpper
            Dim upit As String


            'naziv baze nakon separacije
            Dim bazanaziv As String
            Dim separator As Int16

            separator = InStrRev(FullPathToFile, "\")
            Dim daoread As New Configuration.AppSettingsReader

            Dim zastitadir, bazadir, osnovnidir As String
            zastitadir = CType(SettingsReader.GetValue("zastitadir", GetType(System.String)), String)
            bazadir = CType(SettingsReader.GetValue("bazadir", GetType(System.String)), String)
            osnovnidir = CType(SettingsReader.GetValue("osnovnidir", GetType(System.String)), String)

            bazanaziv = FullPathToFile.Substring(separator, FullPathToFile.Length - separator - 4)

            ' Unlike the plain restore, this one reads the exact file picked in the dialog. It
            ' creates VGOD_ plus the entered suffix, moving logical files VGOD and VGOD_log into
            ' bazadir. For example, suffix X1 gives database [VGOD_X1] and files bazadir plus
            ' VGOD_X1.mdf and .ldf.
            upit = "RESTORE DATABASE [VGOD_" & NazivZaUpit(frmUnosPojma1.UneseniPojam) & "]" & " FROM DISK = " & "'" & TekstZaUpit(FullPathToFile) & "'" & " With Move " & "'VGOD'" & " TO " & "'" & TekstZaUpit(bazadir) & "VGOD_" & TekstZaUpit(frmUnosPojma1.UneseniPojam) & ".mdf'" & ", Move " & "'VGOD_log'" & " TO " & "'" & TekstZaUpit(bazadir) & "VGOD_" & TekstZaUpit(frmUnosPojma1.UneseniPojam) & ".ldf'"
            Command.CommandType = CommandType.Text
            Command.CommandText = upit
            Command.Connection = connect
            connect.Open()

            Try
                Command.ExecuteNonQuery()
                MessageBox.Show("Nova baza je uspješno otvorena!", "Otvaranje nove baze", MessageBoxButtons.OK, MessageBoxIcon.Information)
                osvjezi()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            connect.Close()
        End If
    End Sub

    Private Sub btnPromjenaAktivneBaze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPromjenaAktivneBaze.Click
        Dim SettingsReader As New Configuration.AppSettingsReader
        Dim connectionString As String = CType(SettingsReader.GetValue("ConnectionString", GetType(System.String)), String)

        Dim dm As CurrencyManager
        dm = CType(Me.BindingContext(DataSet11, "poslovnegodine"), CurrencyManager)
        Dim drv As DataRowView
        If dm.Count > 0 Then
            drv = CType(dm.Current, DataRowView)
            Dim i As Int16
            Dim j As Int16
            connectionString = CType(SettingsReader.GetValue("ConnectionString", GetType(System.String)), String)
            ' The keys are saved lowercase, as the config has them (CalneLio reads them only so); values keep their case.
            connectionString = System.Text.RegularExpressions.Regex.Replace(connectionString, "(^|;)[^;=]*=", Function(m) m.Value.ToLower)
            ' The search text is lowercase, so the keys were lowercased just before. For example,
            ' data source=srv;initial catalog=vgod_a;user id=x gives i = 17 and j = 39 (the ";"
            ' after vgod_a).
            i = InStr(connectionString, "initial catalog")
            If i > 0 Then
                j = InStr(i, connectionString, ";")
                If j = 0 Then j = connectionString.Length + 1
                If j > i Then
                    ' Same slice as vratiglobalni, but the selected database name goes where the
                    ' old catalog was, followed by ";". Any settings after the old catalog value
                    ' are kept in the saved string.
                    connectionString = connectionString.Substring(0, i + 15) + drv("name") + ";" + Mid(connectionString, j + 1)
                End If
            End If
            ' Only the saved setting changes here. The running program keeps its old connection
            ' until it is started again, which the message tells the user.
            VGHelper.Config.Save_Config_Parameter("ConnectionString", connectionString)
            MessageBox.Show("Aktivna baza promijenjena..." & vbCrLf & "Za nastavak rada ponovno pokrenite aplikaciju!", "Promjena aktivne baze", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The window closes with Abort and the main window, back in its own loop, ends the program:
            ' under Mono an exit from inside this modal window's loop leaves the main window's loop running.
            DialogResult = DialogResult.Abort
        End If

    End Sub
    ''' <summary>
    ''' Refills the database list after a drop or restore. DataSet11 is cleared first so old rows,
    ''' including a dropped database, do not stay next to the new result. The query runs against
    ''' master, like the load handler.
    ''' </summary>
    Sub osvjezi()
        Dim SettingsReader As New Configuration.AppSettingsReader
        Dim connect As New SqlConnection

        Dim connectionString As String = CType(SettingsReader.GetValue("ConnectionString", GetType(System.String)), String)


        connect.ConnectionString = vratiglobalni(connectionString)


        Dim Command As New SqlCommand
        Command.CommandType = CommandType.Text


        Command.CommandText = "select NAME,CRDATE,FILENAME from sysdatabases where name like 'VGOD%'"


        Command.Connection = connect


        Dim gdataadapter As New SqlDataAdapter
        gdataadapter.SelectCommand = Command
        Dim dataSet1 As New DataSet

        DataSet11.Clear()
        Try
            gdataadapter.Fill(DataSet11, "POSLOVNEGODINE")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


        connect.Close()
    End Sub
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetLog.Click
        Dim upit1, upit2, upit3 As String
        Dim SettingsReader As New Configuration.AppSettingsReader
        Dim Command As New SqlCommand
        Dim connect As New SqlConnection

        Dim connectionString As String = CType(SettingsReader.GetValue("ConnectionString", GetType(System.String)), String)
        ' This handler keeps the configured catalog instead of switching to master. The USE
        ' command below moves the same open connection to the selected database.
        connect.ConnectionString = connectionString

        Dim dm As CurrencyManager
        dm = CType(Me.BindingContext(DataSet11, "poslovnegodine"), CurrencyManager)
        If dm.Count = 0 Then Exit Sub
        Dim drv As DataRowView
        drv = CType(dm.Current, DataRowView)

        ' The three commands share one open connection and must run in this order: USE sets the
        ' database that BACKUP LOG and SHRINKFILE then act on. Each step shows its own error and
        ' the next step still runs.
        upit1 = "USE [" & NazivZaUpit(drv("name")) & "]"
        upit2 = "BACKUP LOG [" & NazivZaUpit(drv("name")) & "]" & " WITH TRUNCATE_ONLY"

        Command.CommandType = CommandType.Text
        Command.CommandText = upit1
        Command.Connection = connect
        connect.Open()
        Try
            Command.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Command.CommandType = CommandType.Text
        Command.CommandText = upit2
        Command.Connection = connect
        Try
            Command.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try



        ' Shrinks the logical file vgod_log of the database chosen by USE, with 5 as the target
        ' size in megabytes. The success message appears only if this last step succeeds.
        upit3 = "DBCC SHRINKFILE (vgod_log,5)"
        Command.CommandType = CommandType.Text
        Command.CommandText = upit3
        Command.Connection = connect
        Try
            Command.ExecuteNonQuery()
            MsgBox("Log datoteka uspješno smanjena")
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
        connect.Close()
    End Sub

    Private Sub frmOdrzavanjeBazePodataka_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.Control = True Then KeyDownCtrl = True
        If e.Alt = True Then KeyDownAlt = True
        If e.KeyCode = Keys.A Then KeyDownA = True

        ' Both Ctrl and Alt must have been seen down since their last release. Showing the buttons
        ' does not enable them; that needs A.
        If KeyDownCtrl = True And KeyDownAlt = True Then
            btnSpasavanjeBazeIzKopije.Visible = True
            btnResetLog.Visible = True
            btnBrisanjeBazeSaServera.Visible = True
            btnRefresh.Visible = True
        End If
        If KeyDownA Then
            btnSpasavanjeBazeIzKopije.Enabled = True
            btnResetLog.Enabled = True
            btnBrisanjeBazeSaServera.Enabled = True
            btnRefresh.Enabled = True
        End If
    End Sub

    Private Sub frmOdrzavanjeBazePodataka_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.Control = True Then KeyDownCtrl = False
        If e.Alt = True Then KeyDownAlt = False
        If e.KeyCode = Keys.A Then KeyDownA = False

        ' Releasing either Ctrl or Alt hides the buttons, and releasing A disables them. Both
        ' checks run on every key-up.
        If KeyDownCtrl = False Or KeyDownAlt = False Then
            btnSpasavanjeBazeIzKopije.Visible = False
            btnResetLog.Visible = False
            btnBrisanjeBazeSaServera.Visible = False
            btnRefresh.Visible = False
        End If
        If KeyDownA = False Then
            btnSpasavanjeBazeIzKopije.Enabled = False
            btnResetLog.Enabled = False
            btnBrisanjeBazeSaServera.Enabled = False
            btnRefresh.Enabled = False
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' A new frmMain instance is created only to call UpdateBaze(True) and is disposed straight
        ' after, so it is never shown.
        Dim frmMain1 As New frmMain
        frmMain1.UpdateBaze(True)
        frmMain1.Dispose()
    End Sub
End Class
