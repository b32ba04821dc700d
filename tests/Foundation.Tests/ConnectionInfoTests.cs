/*
 * Checks that ConnectionInfo accepts lowercase keys and writes them back with canonical key names
 * in alphabetical order.
 */
using System.Data.SqlClient;
using Xunit;

public class ConnectionInfoTests
{
    [Fact]
    public void ParsesAConnectionStringAndWritesItBack()
    {
        var info = new ConnectionInfo();
        info.Parse("data source=127.0.0.1,14330;initial catalog=VGOD_DEMO;user id=sa;pwd=korisnik");
        Assert.Equal("127.0.0.1,14330", info.DataSource);
        Assert.Equal("VGOD_DEMO", info.InitialCatalog);
        Assert.Equal("Data Source=127.0.0.1,14330;Initial Catalog=VGOD_DEMO;Pwd=korisnik;User ID=sa;", info.ToString());
        info.Pwd = "kori;snik";
        // A value containing a semicolon is written in double quotes so it stays one value.
        Assert.Equal("Data Source=127.0.0.1,14330;Initial Catalog=VGOD_DEMO;Pwd=\"kori;snik\";User ID=sa;", info.ToString());
    }

    [Fact]
    public void ABadNumberStopsTheParseButKeepsWhatWasRead()
    {
        var info = new ConnectionInfo();
        // The non-numeric timeout stops parsing: Server, read before it, is kept, while Initial
        // Catalog after it stays empty.
        info.Parse("Server=a;Connect Timeout=x;Initial Catalog=b");
        Assert.Equal("a", info.Server);
        Assert.Equal("", info.InitialCatalog);
    }
}
