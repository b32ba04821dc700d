Imports Xunit

''' <summary>
''' The code-list adapters that DataAdapterFactory hands out, against the SQL stand-in: a list with a
''' reference saved, changed and deleted, a delete refused while the row is referred to, a page of a
''' list, and the validity date of the tax list.
''' </summary>
Public Class CodeListAdapterTests

    ''' <summary>
    ''' The tests seed rows and read stored values through this catalog string. Its initializer also
    ''' points the library's shared connection string and adapter factory at the same catalog.
    ''' </summary>
    Private Shared ReadOnly Baza As String = PripremiBazu()

    ''' <summary>
    ''' Both settings are shared by the whole process, so the factory's Get...DataAdapter calls in
    ''' these tests depend on the provider assigned here.
    ''' </summary>
    Private Shared Function PripremiBazu() As String
        Dim cs As String = TestSupport.TestDatabase.Create("ZalbeNexCodeLists")
        ZalbeNex.Configuration.ConnectionString = cs
        ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory
        Return cs
    End Function

    ''' <summary>
    ''' Each call opens its own connection, so an assertion sees what the database holds rather than
    ''' what a dataset holds; the connection closes at End Using after the scalar is returned.
    ''' </summary>
    Private Shared Function Vrijednost(ByVal sql As String) As Object
        Using cn As New SqlConnection(Baza)
            cn.Open()
            Return New SqlCommand(sql, cn).ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub DoprinosSeSpremaMijenjaIBrise()
        Dim da As ZalbeNex.IDOPRINOSDataAdapter = ZalbeNex.DataAdapterFactory.GetDOPRINOSDataAdapter()
        Dim ds As New ZalbeNex.DOPRINOSDataSet
        Dim r As DataRow = ds.DOPRINOS.NewDOPRINOSRow()
        r("IDDOPRINOS") = 101 : r("NAZIVDOPRINOS") = "MIO I. stup" : r("IDVRSTADOPRINOS") = 2 : r("STOPA") = 15D
        ds.DOPRINOS.Rows.Add(r)
        da.Update(ds)
        ' The type's name is taken over from VRSTADOPRINOS on saving and on reading.
        Assert.Equal("Doprinosi iz plaće", r("NAZIVVRSTADOPRINOS"))

        ds = New ZalbeNex.DOPRINOSDataSet
        ' Filling a fresh dataset by key 101 reloads only the saved row, so DOPRINOS(0) is that
        ' row and the looked-up type name must come back on reading as well.
        da.Fill(ds, 101)
        Assert.Equal("Doprinosi iz plaće", ds.DOPRINOS(0)("NAZIVVRSTADOPRINOS"))
        ds.DOPRINOS(0)("STOPA") = 20D
        da.Update(ds)
        Assert.Equal(20D, CDec(Vrijednost("SELECT STOPA FROM DOPRINOS WHERE IDDOPRINOS = 101")))

        ds.DOPRINOS(0).Delete()
        da.Update(ds)
        ' FillByIDDOPRINOS reports whether a row was found; False shows the delete reached the
        ' database and did not just remove the row from the dataset.
        Assert.False(da.FillByIDDOPRINOS(New ZalbeNex.DOPRINOSDataSet, 101))
    End Sub

    <Fact>
    Public Sub VrstaDoprinosaNaKojuSePozivaDoprinosSeNeBrise()
        Using cn As New SqlConnection(Baza)
            cn.Open()
            ' The referring DOPRINOS row is written straight to the database, so it is absent from
            ' the dataset the adapter updates and the refusal must come from a check against the
            ' table.
            Call New SqlCommand("INSERT INTO VRSTADOPRINOS (IDVRSTADOPRINOS, NAZIVVRSTADOPRINOS) VALUES (7, N'Posebni')", cn).ExecuteNonQuery()
            Call New SqlCommand("INSERT INTO DOPRINOS (IDDOPRINOS, NAZIVDOPRINOS, IDVRSTADOPRINOS) VALUES (107, N'Posebni doprinos', 7)", cn).ExecuteNonQuery()
        End Using
        Dim da As ZalbeNex.IVRSTADOPRINOSDataAdapter = ZalbeNex.DataAdapterFactory.GetVRSTADOPRINOSDataAdapter()
        Dim ds As New ZalbeNex.VRSTADOPRINOSDataSet
        da.Fill(ds, 7)
        ds.VRSTADOPRINOS(0).Delete()

        ' The exception is expected as the nested type named for the referring table and held as
        ' the base InvalidDeleteException to read its message; the count after it shows type 7 is
        ' still stored.
        Dim ex As Vallevan.InvalidDeleteException = Assert.Throws(Of ZalbeNex.VRSTADOPRINOSDataAdapter.DOPRINOSInvalidDeleteException)(Sub() da.Update(ds))
        Assert.Contains("DOPRINOS", ex.Message)
        Assert.Equal(1, CInt(Vrijednost("SELECT COUNT(*) FROM VRSTADOPRINOS WHERE IDVRSTADOPRINOS = 7")))
    End Sub

    <Fact>
    Public Sub FillPageVracaTrazenuStranicu()
        Using cn As New SqlConnection(Baza)
            cn.Open()
            For id As Integer = 1 To 5
                Call New SqlCommand("INSERT INTO TITULA (IDTITULA, NAZIVTITULA) VALUES (" & id & ", N'Titula " & id & "')", cn).ExecuteNonQuery()
            Next
        End Using
        Dim ds As New ZalbeNex.TITULADataSet
        ' With titles 1 to 5 and both arguments 2, the second page of two rows skips ids 1 and 2
        ' and returns 3 and 4 in id order.
        ZalbeNex.DataAdapterFactory.GetTITULADataAdapter().FillPage(ds, 2, 2)

        Assert.Equal(New Object() {3, 4}, ds.TITULA.Rows.Cast(Of DataRow)().Select(Function(r) r("IDTITULA")).ToArray())
        Assert.Equal("Titula 3", ds.TITULA(0)("NAZIVTITULA"))
    End Sub

    <Fact>
    Public Sub PoreziSeIspisujuZaDatumObracuna()
        Using cn As New SqlConnection(Baza)
            cn.Open()
            Call New SqlCommand("INSERT INTO POREZ (IDPOREZ, NAZIVPOREZ, STOPAPOREZA, VRIJEDIOD, VRIJEDIDO) VALUES (201, N'Porez 25%', 25, '2010-01-01', '2016-12-31')", cn).ExecuteNonQuery()
            Call New SqlCommand("INSERT INTO POREZ (IDPOREZ, NAZIVPOREZ, STOPAPOREZA, VRIJEDIOD, VRIJEDIDO) VALUES (202, N'Porez 24%', 24, '2017-01-01', '2099-12-31')", cn).ExecuteNonQuery()
        End Using
        Dim da As ZalbeNex.IPOREZDataAdapter = ZalbeNex.DataAdapterFactory.GetPOREZDataAdapter()
        ' 1 March 2015 lies only in the range of row 201 (2010 to 2016), so Fill leaves out 202,
        ' whose range starts in 2017.
        da.DatumObracuna = #3/1/2015#
        Dim ds As New ZalbeNex.POREZDataSet
        da.Fill(ds)

        Assert.Equal(1, ds.POREZ.Rows.Count)
        Assert.Equal(201, ds.POREZ(0)("IDPOREZ"))
    End Sub

End Class
