/*
 * Runs SqlClient against a live server found through SQLSERVER_DATASOURCE. xUnit builds a new
 * instance for each test, so the constructor drops and recreates the SqlServerTests catalog and
 * creates BANKE with three rows and a stored procedure, and every test starts from ids 1 to 3.
 * Dispose closes the one shared connection. Run and Scalar execute on that connection, and Run
 * takes any transaction a test has open.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using Xunit;

namespace SqlServer.Tests
{
    /// <summary>Mono's SqlClient against the SQL Server stand-in (stubs/SqlServer), which must be running.</summary>
    public class SqlServerTests : IDisposable
    {
        static string DataSource => Environment.GetEnvironmentVariable("SQLSERVER_DATASOURCE") ?? "localhost";
        static string Cs(string catalog) => $"Data Source={DataSource};Initial Catalog={catalog};User ID=sa;Password=korisnik;Encrypt=false";
        const string Catalog = "SqlServerTests";

        readonly SqlConnection cn;

        public SqlServerTests()
        {
            using (var master = new SqlConnection(Cs("master")))
            {
                master.Open();
                var exists = new SqlCommand("SELECT COUNT(*) FROM master..sysdatabases WHERE name = @name", master);
                exists.Parameters.AddWithValue("@name", Catalog);
                // A catalog left from an earlier run is dropped first, so CREATE DATABASE cannot
                // fail on an existing name.
                if ((int)exists.ExecuteScalar() > 0) new SqlCommand($"DROP DATABASE [{Catalog}]", master).ExecuteNonQuery();
                new SqlCommand($"CREATE DATABASE [{Catalog}]", master).ExecuteNonQuery();
            }
            cn = new SqlConnection(Cs(Catalog));
            cn.Open();
            // IDENTITY (1, 1) numbers the three inserts below 1, 2 and 3, and the tests' counts
            // and ids depend on this.
            Run(@"CREATE TABLE [dbo].[BANKE] ([IDBANKE] [int] IDENTITY (1, 1) NOT NULL, [NAZIVBANKE1] [nvarchar] (40) NOT NULL,
                    [STOPA] [decimal](5, 2) NULL, CONSTRAINT [PK_BANKE] PRIMARY KEY CLUSTERED ([IDBANKE]) ON [PRIMARY]) ON [PRIMARY]");
            Run("INSERT INTO [BANKE] ([NAZIVBANKE1], [STOPA]) VALUES (N'Prva', 1.5); INSERT INTO [BANKE] ([NAZIVBANKE1], [STOPA]) VALUES (N'Druga', 2.25); " +
                "INSERT INTO [BANKE] ([NAZIVBANKE1], [STOPA]) VALUES (N'Treća', 3)");
            // @SUFIKS defaults to '!', so a caller passing only @OD gets names ending in '!'.
            Run("CREATE PROCEDURE dbo.S_OD_BANKE @OD int, @SUFIKS nvarchar(5) = '!' AS SET NOCOUNT ON SELECT NAZIVBANKE1 + @SUFIKS AS NAZIV FROM BANKE WHERE IDBANKE >= @OD ORDER BY IDBANKE");
        }

        public void Dispose() => cn.Dispose();

        /// <summary>
        /// SqlClient requires a command on a connection with an open transaction to carry that
        /// transaction, which is why tx is optional here; the method returns the affected row
        /// count.
        /// </summary>
        int Run(string sql, SqlTransaction tx = null, params SqlParameter[] parameters)
        {
            var cmd = new SqlCommand(sql, cn, tx);
            cmd.Parameters.AddRange(parameters);
            return cmd.ExecuteNonQuery();
        }

        object Scalar(string sql, params SqlParameter[] parameters)
        {
            var cmd = new SqlCommand(sql, cn);
            cmd.Parameters.AddRange(parameters);
            return cmd.ExecuteScalar();
        }

        [Fact]
        public void ParameterizedStatementsReadAndWriteTypedValues()
        {
            Assert.Equal(1, Run("INSERT INTO [BANKE] ([NAZIVBANKE1], [STOPA]) VALUES (@NAZIV, @STOPA)", null,
                new SqlParameter("@NAZIV", "Četvrta"), new SqlParameter("@STOPA", 4.75m)));
            // SCOPE_IDENTITY returns a decimal, so the fourth identity value is compared as 4m.
            Assert.Equal(4m, Scalar("SELECT SCOPE_IDENTITY()"));
            // Matching 'četvrta' against 'Četvrta' needs a case-insensitive collation, as does
            // NazivBanke1 below; 4.75 + 0.25 gives the 5.00 that is read back.
            Assert.Equal(1, Run("UPDATE [BANKE] SET [STOPA] = [STOPA] + @D WHERE [NAZIVBANKE1] = @NAZIV", null,
                new SqlParameter("@D", 0.25m), new SqlParameter("@NAZIV", "četvrta")));
            var cmd = new SqlCommand("SELECT T1.[IDBANKE], T1.[NazivBanke1], T1.[STOPA] FROM [BANKE] T1 (NOLOCK) WHERE T1.[IDBANKE] = @IDBANKE", cn);
            cmd.Parameters.AddWithValue("@IDBANKE", 4);
            using (var r = cmd.ExecuteReader())
            {
                Assert.True(r.Read());
                Assert.Equal(4, r.GetInt32(0));
                Assert.Equal("Četvrta", r.GetString(1));
                // decimal(5, 2) keeps two decimal places, so the value prints as 5.00 rather than
                // 5.
                Assert.Equal("5.00", r.GetDecimal(2).ToString(System.Globalization.CultureInfo.InvariantCulture));
            }
            Assert.Equal(1, Run("DELETE FROM [BANKE] WHERE [IDBANKE] = @IDBANKE", null, new SqlParameter("@IDBANKE", 4)));
            Assert.Equal(3, Scalar("SELECT COUNT(*) FROM [BANKE] (NOLOCK)"));
        }

        [Fact]
        public void StoredProcedureTakesParametersAndDefaults()
        {
            var cmd = new SqlCommand("dbo.[S_OD_BANKE]", cn) { CommandType = CommandType.StoredProcedure };
            cmd.Parameters.AddWithValue("@OD", 2);
            var ret = cmd.Parameters.Add("@RETURN_VALUE", SqlDbType.Int);
            ret.Direction = ParameterDirection.ReturnValue;
            var table = new DataTable();
            // With @OD 2 only banks 2 and 3 come back, each with the default suffix; the return
            // value is set once Fill has read the whole result.
            new SqlDataAdapter(cmd).Fill(table);
            Assert.Equal(new[] { "Druga!", "Treća!" }, new[] { table.Rows[0]["NAZIV"], table.Rows[1]["NAZIV"] });
            // The procedure has no RETURN statement, so SQL Server reports 0.
            Assert.Equal(0, ret.Value);
        }

        [Fact]
        public void RolledBackTransactionLeavesNoChange()
        {
            using (var tx = cn.BeginTransaction())
            {
                // All three rows are deleted inside the transaction, and the rollback must restore
                // them.
                Assert.Equal(3, Run("DELETE FROM BANKE", tx));
                tx.Rollback();
            }
            Assert.Equal(3, Scalar("SELECT COUNT(*) FROM BANKE"));
        }

        [Fact]
        public void NestedTopPagingReturnsTheRequestedPage()
        {
            var page = new DataTable();
            // The innermost TOP 1 picks id 1 and the middle query takes the lowest id not among
            // those, which is 2, so this fetches page 2 with one row per page.
            new SqlDataAdapter("SELECT [IDBANKE] FROM [BANKE] WHERE [IDBANKE] IN (SELECT TOP 1 [IDBANKE] FROM [BANKE] WHERE [IDBANKE] NOT IN " +
                "(SELECT TOP 1 [IDBANKE] FROM [BANKE] ORDER BY [IDBANKE]) ORDER BY [IDBANKE]) ORDER BY [IDBANKE]", cn).Fill(page);
            Assert.Equal(2, page.Rows[0][0]);
            Assert.Equal(1, page.Rows.Count);
        }

        [Fact]
        public void TextParameterComparedWithIntExpressionComparesAsNumber()
        {
            Run("CREATE TABLE ISPLATE (JMBG varchar(13), DATUMISPLATE datetime); INSERT INTO ISPLATE VALUES ('0105980330001', '2026-10-05')");
            // The string '10' is compared with the int from MONTH, so it is converted to a number
            // and the single row matches.
            Assert.Equal(1, Scalar("SELECT COUNT(*) FROM ISPLATE WHERE MONTH(DATUMISPLATE) = @M AND JMBG = @J",
                new SqlParameter("@M", "10"), new SqlParameter("@J", "0105980330001")));
        }

        [Fact]
        public void DuplicateKeyRaisesError2627()
        {
            // Id 1 already exists; the test requires error number 2627, SQL Server's number for a
            // primary key violation.
            var e = Assert.Throws<SqlException>(() => Run("INSERT INTO BANKE (IDBANKE, NAZIVBANKE1) VALUES (1, 'Dupla')"));
            Assert.Equal(2627, e.Number);
        }
    }
}
