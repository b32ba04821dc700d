Imports NetAdvantage.Components

''' <summary>
''' The payroll grids filled from the SQL Server stand-in through ZalbeNex.DataAdapterFactory, on a
''' form shown under Xvfb, the way the code-list screens of the program place them.
''' </summary>
<Collection("UI")>
Public Class GridTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for each test, so each test gets its own form, and Dispose
    ''' frees it.
    ''' </summary>
    Private ReadOnly form As New Form With {.Width = 600, .Height = 400}

    Public Sub New()
        ' The connection string and provider are shared settings; the "UI" collection keeps these
        ' tests from running in parallel with others that set them.
        ZalbeNex.Configuration.ConnectionString = TestSupport.TestDatabase.Create("NetAdvantageGrids")
        ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Sub Execute(sql As String, ParamArray values As Object())
        Using cn As New SqlConnection(ZalbeNex.Configuration.ConnectionString)
            cn.Open()
            Dim cmd As New SqlCommand(sql, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub AddBanks(count As Integer)
        For i = 1 To count
            ' For i = 3 this gives IDBANKE 3, "Banka 3" and VBDIBANKE "2300003".
            Execute("INSERT INTO BANKE (IDBANKE, NAZIVBANKE1, VBDIBANKE) VALUES (@p0, @p1, @p2)", i, "Banka " & i, "23" & i.ToString("00000"))
        Next
    End Sub

    ''' <summary>
    ''' The loop polls for up to 20 seconds and handles messages between checks; on timeout it
    ''' returns quietly, and the assertions that follow report the failure.
    ''' </summary>
    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim until = DateTime.Now.AddSeconds(20)
        Do While Not condition() AndAlso DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    <Fact>
    Public Sub GridShowsTheTableRowsAndTheActiveRowIsTheRowView()
        AddBanks(7)
        Dim grid As New BANKEDataGrid With {.FillAtStartup = False, .Dock = DockStyle.Fill}
        form.Controls.Add(grid)
        form.Show()

        grid.Fill()

        Assert.Equal(7, grid.Rows.Count)
        ' The caption starts with the row count, e.g. "Banke : 7 " after seven banks.
        Assert.StartsWith("Banke : 7 ", grid.Text)
        grid.ActiveRow = grid.Rows(2)
        Dim view = Assert.IsType(Of DataRowView)(grid.ActiveRow.ListObject)
        ' Row 2 of the grid and item 2 of DataView are the same DataRow, so an index read from the
        ' grid can be used on the view.
        Assert.Same(grid.DataView(2).Row, view.Row)
        Assert.Equal(2, grid.CurrentRowIndex)
    End Sub

    <Fact>
    Public Sub ScrollingToTheEndLoadsTheNextPage()
        AddBanks(30)
        ' The 120-pixel height shows only a few of the ten rows, so reaching the last row takes a
        ' scroll.
        Dim grid As New BANKEDataGrid With {.FillAtStartup = False, .FillByPage = True, .PageSize = 10, .Height = 120, .Dock = DockStyle.Top}
        form.Controls.Add(grid)
        form.Show()
        ' The first page (offset 0, ten rows) is loaded straight through the adapter instead of
        ' through Fill.
        grid.DataAdapter.FillPage(grid.DataSet, 0, grid.PageSize)
        Application.DoEvents()
        Assert.Equal(10, grid.Rows.Count)

        ' The user scrolls to the last loaded row; the grid repaints there.
        grid.FirstDisplayedScrollingRowIndex = grid.Rows.Count - 1
        ' Refresh repaints right away instead of waiting for the message loop.
        grid.Refresh()
        WaitFor(Function() grid.Rows.Count = 20 AndAlso Not grid.GridLoading)

        Assert.Equal(20, grid.Rows.Count)
        ' 20 of the 30 banks means exactly one more page of ten was added, both in the grid and in
        ' its DataView.
        Assert.Equal(20, grid.DataView.Count)
    End Sub

    <Fact>
    Public Sub FillHonoursTheFillByMethodTheWorkWithSets()
        Execute("INSERT INTO GRUPEOLAKSICA (IDGRUPEOLAKSICA, NAZIVGRUPEOLAKSICA) VALUES (1, 'A'), (2, 'B')")
        Execute("INSERT INTO OLAKSICE (IDOLAKSICE, IDGRUPEOLAKSICA, NAZIVOLAKSICE) VALUES (1, 1, 'a'), (2, 2, 'b'), (3, 2, 'c')")
        Dim host As New OLAKSICEUserDataGrid With {.FillAtStartup = False, .Dock = DockStyle.Fill}
        form.Controls.Add(host)
        form.Show()

        ' As OLAKSICEWorkWith.FillData does for the reliefs of one group.
        host.FillMethod = "FillByIDGRUPEOLAKSICA"
        ' Reliefs 2 and 3 belong to group 2 and relief 1 to group 1, so only 2 and 3 should be
        ' loaded.
        host.FillByIDGRUPEOLAKSICAIDGRUPEOLAKSICA = 2
        host.Fill()

        ' The ids are sorted before comparing, so the order of the DataView does not matter.
        Assert.Equal(New Integer() {2, 3}, host.DataView.Cast(Of DataRowView).Select(Function(r) CInt(r("IDOLAKSICE"))).OrderBy(Function(i) i))
    End Sub
End Class
