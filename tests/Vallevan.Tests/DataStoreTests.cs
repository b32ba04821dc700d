/*
 * Integration tests against a live SQL Server. The constructor drops and recreates a scratch
 * catalog holding a BANKA table with row 1 and a RADNIK table whose row 7 references that bank, so
 * every test starts from the same data. Each test builds a DataStore over the catalog, works
 * inside a read-write transaction and disposes the store; some then open a read-only connection
 * through that store to check what remains. The helpers add parameters only when the command has
 * none yet, so a command that already carries them only receives new values.
 */
using System.Data;
using System.Data.SqlClient;
using Vallevan.Data;
using Xunit;

namespace Vallevan.Tests
{
	public class DataStoreTests
	{
		private const string Catalog = "VallevanRuntimeTests";
		/// <summary>
		/// Read through the read-write connection, so the update lock is taken inside the same
		/// transaction as the preceding UPDATE.
		/// </summary>
		private const string Select = "SELECT [ID], [NAZIV] FROM [BANKA] (UPDLOCK) WHERE [ID] = @ID ";
		private readonly string m_ConnectionString;

		public DataStoreTests()
		{
			using (SqlConnection master = new SqlConnection(TestSupport.TestDatabase.ConnectionString("master"))) {
				master.Open();
				SqlCommand exists = new SqlCommand("SELECT COUNT(*) FROM master..sysdatabases WHERE name = @name", master);
				exists.Parameters.AddWithValue("@name", Catalog);
				// Dropping an existing catalog keeps rows from earlier runs from leaking into this
				// one.
				if (System.Convert.ToInt32(exists.ExecuteScalar()) > 0)
					new SqlCommand("DROP DATABASE [" + Catalog + "]", master).ExecuteNonQuery();
				new SqlCommand("CREATE DATABASE [" + Catalog + "]", master).ExecuteNonQuery();
			}
			// Clearing the pools keeps later connections from reusing pooled sessions that pointed
			// at the dropped database.
			SqlConnection.ClearAllPools();
			m_ConnectionString = TestSupport.TestDatabase.ConnectionString(Catalog);
			using (SqlConnection connection = new SqlConnection(m_ConnectionString)) {
				connection.Open();
				new SqlCommand("CREATE TABLE [BANKA] ([ID] int NOT NULL PRIMARY KEY, [NAZIV] nvarchar(50) NULL)", connection).ExecuteNonQuery();
				new SqlCommand("INSERT INTO [BANKA] ([ID], [NAZIV]) VALUES (1, N'Zagrebačka')", connection).ExecuteNonQuery();
				new SqlCommand("CREATE TABLE [RADNIK] ([IDRADNIK] int NOT NULL PRIMARY KEY, [IDBANKE] int NOT NULL REFERENCES [BANKA] ([ID]))", connection).ExecuteNonQuery();
				// Because this row references bank 1, deleting bank 1 violates the foreign key,
				// which the last test relies on.
				new SqlCommand("INSERT INTO [RADNIK] ([IDRADNIK], [IDBANKE]) VALUES (7, 1)", connection).ExecuteNonQuery();
			}
		}

		private static ReadWriteCommand Insert(ReadWriteConnection connection, int id, string name)
		{
			ReadWriteCommand command = connection.GetCommand("INSERT INTO [BANKA] ([ID], [NAZIV]) VALUES (@ID, @NAZIV)", false);
			if (command.IDbCommand.Parameters.Count == 0) {
				command.IDbCommand.Parameters.Add(new SqlParameter("@ID", SqlDbType.Int));
				command.IDbCommand.Parameters.Add(new SqlParameter("@NAZIV", SqlDbType.NVarChar, 50));
			}
			// Indexes follow the order the parameters were added: 0 is @ID, 1 is @NAZIV.
			command.SetParameter(0, id);
			command.SetParameter(1, name);
			command.ExecuteStmt();
			return command;
		}

		private static string ReadName(DataStore store, ReadOnlyConnection connection, int id)
		{
			ReadOnlyCommand command = connection.GetCommand("SELECT [NAZIV] FROM [BANKA] (NOLOCK) WHERE [ID] = @ID ", false);
			if (command.IDbCommand.Parameters.Count == 0)
				command.IDbCommand.Parameters.Add(new SqlParameter("@ID", SqlDbType.Int));
			command.SetParameter(0, id);
			IDataReader reader = command.FetchData();
			// HasMoreRows after FetchData tells whether the ID matched; with no row the method
			// returns null.
			string name = command.HasMoreRows ? (string) store.Db.GetString(reader, 0) : null;
			reader.Close();
			return name;
		}

		[Fact]
		public void WrittenRowIsReadBack()
		{
			DataStore store = new DataStore(new SqlServerHandler(), m_ConnectionString);
			ReadWriteConnection writer = store.GetReadWriteConnection();
			writer.BeginTransaction();
			Insert(writer, 2, "Splitska");
			writer.Commit();
			store.Dispose();

			// The disposed store is asked for a read-only connection, so this read sees only what
			// the commit left in the table.
			ReadOnlyConnection reader = store.GetReadOnlyConnection();
			Assert.Equal("Splitska", ReadName(store, reader, 2));
			store.CloseConnection(reader);
		}

		[Fact]
		public void DuplicateKeySetsDupKeyInsteadOfThrowing()
		{
			DataStore store = new DataStore(new SqlServerHandler(), m_ConnectionString);
			ReadWriteConnection writer = store.GetReadWriteConnection();
			writer.BeginTransaction();
			ReadWriteCommand command = Insert(writer, 1, "Druga");
			// Key 1 already exists from the constructor, so the insert is expected to report
			// DupKey rather than raise.
			Assert.True(command.DupKey);
			writer.Rollback();
			store.Dispose();
		}

		[Fact]
		public void UpdlockReadSeesTheTransactionsChangeUntilRollback()
		{
			DataStore store = new DataStore(new SqlServerHandler(), m_ConnectionString);
			ReadWriteConnection writer = store.GetReadWriteConnection();
			writer.BeginTransaction();
			ReadWriteCommand update = writer.GetCommand("UPDATE [BANKA] SET [NAZIV]=@NAZIV WHERE [ID] = @ID", false);
			update.IDbCommand.Parameters.Add(new SqlParameter("@NAZIV", SqlDbType.NVarChar, 50));
			update.IDbCommand.Parameters.Add(new SqlParameter("@ID", SqlDbType.Int));
			// Here @NAZIV was added first, so index 0 is the name and 1 is the ID, the reverse of
			// Insert.
			update.SetParameter(0, "Promijenjena");
			update.SetParameter(1, 1);
			update.ExecuteStmt();

			ReadWriteCommand locked = writer.GetCommand(Select, false);
			locked.IDbCommand.Parameters.Add(new SqlParameter("@ID", SqlDbType.Int));
			locked.SetParameter(0, 1);
			IDataReader row = locked.FetchData();
			// Locked stays false because the lock requested by this read does not block on the
			// transaction's own lock from the UPDATE, and the row shows the uncommitted name.
			Assert.False(locked.Locked);
			Assert.True(locked.HasMoreRows);
			Assert.Equal("Promijenjena", store.Db.GetString(row, 1));
			row.Close();
			writer.Rollback();
			store.Dispose();

			ReadOnlyConnection reader = store.GetReadOnlyConnection();
			// After the rollback, the NOLOCK read sees the original name again.
			Assert.Equal("Zagrebačka", ReadName(store, reader, 1));
			store.CloseConnection(reader);
		}

		[Fact]
		public void ReferencedRowIsReportedAsForeignKeyErrorOnlyWhenMasked()
		{
			DataStore store = new DataStore(new SqlServerHandler(), m_ConnectionString);
			ReadWriteConnection writer = store.GetReadWriteConnection();
			writer.BeginTransaction();
			ReadWriteCommand delete = writer.GetCommand("DELETE FROM [BANKA]  WHERE [ID] = @ID", false);
			delete.IDbCommand.Parameters.Add(new SqlParameter("@ID", SqlDbType.Int));
			delete.SetParameter(0, 1);
			// Unmasked, the foreign key violation surfaces as SqlException; with
			// ErrorMask.ForeignKey the same statement is expected to set ForeignKeyError instead.
			Assert.Throws<SqlException>(() => delete.ExecuteStmt());
			delete.ErrorMask = ErrorMask.ForeignKey;
			delete.ExecuteStmt();
			Assert.True(delete.ForeignKeyError);
			writer.Rollback();
			store.Dispose();
		}
	}
}
