Imports TalvaVio.Components

''' <summary>
''' A grid host of the accounting library over a table filled on the SQL stand-in: the first page
''' is shown, and scrolling to its end brings the next page.
''' </summary>
<Collection("UI")>
Public Class HostTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test and calls Dispose after it, so each test gets its
    ''' own form.
    ''' </summary>
    Private ReadOnly form As New Form With {.Width = 400, .Height = 160}

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>Lets the form show and the hosts fill their grids before the grid is read.</summary>
    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        ' Waits at most 20 seconds and returns even if done is still false, leaving the asserts to
        ' fail.
        Dim until As DateTime = DateTime.Now.AddSeconds(20)
        Do Until done() OrElse DateTime.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' One more pump after the condition, for work still queued.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub HostShowsFirstPageAndPagesOnScroll()
        ' Create returns the new catalog's connection string.
        Dim connection As String = TestSupport.TestDatabase.Create("TalvaVioHosts", "accounting.sql")
        NorveLio.Configuration.ConnectionString = connection
        NorveLio.DataAdapterFactory.Provider = New NorveLio.SimpleDataAdapterFactory
        Using cn As New SqlConnection(connection)
            cn.Open()
            For Each sql As String In New String() {
                "INSERT INTO TIPPARTNERA (IDTIPPARTNERA, NAZIVTIPPARTNERA) VALUES (1, 'Kupac')",
                "INSERT INTO POREZ (IDPOREZ, NAZIVPOREZ, STOPA) VALUES (1, 'PDV 25', 25)",
                "INSERT INTO TIPPROIZVODA (IDTIPPROIZVODA, TIPPROIZVODANAZIV) VALUES (1, 'Pretplata')",
                "INSERT INTO PROIZVOD (IDPROIZVOD, NAZIVPROIZVOD, IDPOREZ, IDTIPPROIZVODA) VALUES (1, 'Internet', 1, 1)",
                "INSERT INTO DJELATNIK (IDDJELATNIK, IME) VALUES (1, 'Ana')"}
                Call New SqlCommand(sql, cn).ExecuteNonQuery()
            Next
            ' 25 partners, each with one installation: enough for two full pages of 10 and a
            ' partial third.
            For id As Integer = 1 To 25
                Call New SqlCommand("INSERT INTO PARTNER (IDPARTNER, NAZIVPARTNER, IDTIPPARTNERA) VALUES (" & id & ", 'Partner " & id & "', 1)", cn).ExecuteNonQuery()
                Call New SqlCommand("INSERT INTO INSTALACIJA (PARTNERZADUZENJEIDPARTNER, PROIZVODZADUZENJEIDPROIZVOD, TKODOBIVAPAUSALIDDJELATNIK, KOLICINAZADUZENJA) VALUES (" & id & ", 1, 1, 1)", cn).ExecuteNonQuery()
            Next
        End Using

        ' FillAtStartup False holds off loading until Fill, after the paging settings are made.
        Dim host As New brojzaduzenihUserDataGrid With {.Dock = DockStyle.Fill, .FillAtStartup = False}
        form.Controls.Add(host)
        host.FillByPage = True
        host.PageSize = 10
        form.Show()
        host.Fill()
        ' Waits for the grid to finish loading and show rows.
        WaitFor(Function() Not host.DataGrid.GridLoading AndAlso host.DataGrid.Rows.Count > 0)
        Assert.Equal(10, host.DataView.Count)
        Assert.Equal(10, host.DataGrid.Rows.Count)
        ' The first page starts with partner 1.
        Assert.Equal(1, CInt(host.DataView(0)("PARTNERZADUZENJEIDPARTNER")))

        ' Bringing the tenth row (index 9) to the top reaches the first page's end, which should
        ' load the next page.
        host.DataGrid.FirstDisplayedScrollingRowIndex = 9
        WaitFor(Function() host.DataGrid.Rows.Count > 10 AndAlso Not host.DataGrid.GridLoading)
        ' 20 rows are two pages, not all 25.
        Assert.Equal(20, host.DataGrid.Rows.Count)
    End Sub

    <Fact>
    Public Sub HostShowsTheGridAndDataSetItIsGiven()
        Dim host As New INSTALACIJAUserDataGrid With {.FillAtStartup = False}
        Dim grid As New INSTALACIJADataGrid With {.FillAtStartup = False}
        ' Assigning the grid makes the host its parent and its only child control.
        host.DataGrid = grid
        Assert.Same(host, grid.Parent)
        Assert.Equal(1, host.Controls.Count)

        Dim counts As New brojzaduzenihUserDataGrid With {.FillAtStartup = False}
        Dim data As New NorveLio.brojzaduzenihDataSet
        ' Setting the data set on the host's grid points the host's DataView at that set's
        ' INSTALACIJA table.
        counts.DataGrid.DataSet = data
        Assert.Same(data.INSTALACIJA, counts.DataView.Table)
    End Sub
End Class
