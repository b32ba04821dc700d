''' <summary>
''' Makes a fresh catalog on the SQL Server stand-in (stubs/SqlServer) from the scripts in database/.
''' The server address comes from the environment variable SQLSERVER_DATASOURCE (default: this machine).
''' </summary>
Public Module TestDatabase

    Public ReadOnly Property DataSource As String
        Get
            Dim value = Environment.GetEnvironmentVariable("SQLSERVER_DATASOURCE")
            ' Empty or missing variable gives localhost.
            Return If(String.IsNullOrEmpty(value), "localhost", value)
        End Get
    End Property

    Public Function ConnectionString(catalog As String) As String
        ' Every catalog uses the same server and login; Encrypt=false turns off encryption of the
        ' connection.
        Return "Data Source=" & DataSource & ";Initial Catalog=" & catalog & ";User ID=sa;Password=korisnik;Encrypt=false"
    End Function

    ''' <summary>Drops and recreates the catalog, then runs the named scripts of database/ (default: the payroll catalog).</summary>
    Public Function Create(catalog As String, ParamArray scripts As String()) As String
        ' No script names means payroll plus procedures.
        If scripts.Length = 0 Then scripts = {"payroll.sql", "procedures.sql"}
        Using cn As New SqlConnection(ConnectionString("master"))
            cn.Open()
            ' Existence check with the name as a parameter, on master.
            Dim exists As New SqlCommand("SELECT COUNT(*) FROM master..sysdatabases WHERE name = @name", cn)
            exists.Parameters.AddWithValue("@name", catalog)
            If CInt(exists.ExecuteScalar()) > 0 Then
                ' The name is bracketed in DROP and CREATE, where it cannot be a parameter.
                Call New SqlCommand("DROP DATABASE [" & catalog & "]", cn).ExecuteNonQuery()
            End If
            Call New SqlCommand("CREATE DATABASE [" & catalog & "]", cn).ExecuteNonQuery()
        End Using
        ' Pooled connections may still point at the dropped catalog, so the pools are cleared
        ' before connecting.
        SqlConnection.ClearAllPools()
        Using cn As New SqlConnection(ConnectionString(catalog))
            cn.Open()
            For Each script In scripts
                ' Each script is split at GO lines, since GO is not T-SQL and SqlCommand cannot
                ' run it.
                For Each batch In Batches(File.ReadAllText(Path.Combine(DatabaseFolder(), script)))
                    Call New SqlCommand(batch, cn).ExecuteNonQuery()
                Next
            Next
        End Using
        Return ConnectionString(catalog)
    End Function

    Private Function Batches(script As String) As IEnumerable(Of String)
        Dim result As New List(Of String)
        Dim current As New Text.StringBuilder
        ' CR is removed first, so CRLF and LF files split the same way.
        For Each line In script.Replace(vbCr, "").Split(CChar(vbLf))
            ' GO alone on a line, in any case and with surrounding spaces, ends a batch; blank
            ' batches are dropped.
            If line.Trim().Equals("GO", StringComparison.OrdinalIgnoreCase) Then
                If current.ToString().Trim() <> "" Then result.Add(current.ToString())
                current.Clear()
            Else
                current.AppendLine(line)
            End If
        Next
        ' Text after the last GO is the final batch.
        If current.ToString().Trim() <> "" Then result.Add(current.ToString())
        Return result
    End Function

    Private Function DatabaseFolder() As String
        Dim dir = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up from the base directory until one holds database/; with none, dir becomes
        ' Nothing and Path.Combine throws.
        Do While dir IsNot Nothing AndAlso Not Directory.Exists(Path.Combine(dir, "database"))
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Return Path.Combine(dir, "database")
    End Function
End Module
