using System;
using System.Data;

namespace Vallevan.Data
{
	/// <summary>
	/// One database for one adapter. Every read-only connection is a connection of its own;
	/// the read-write connection is one per store, so that everything written through the store
	/// (also by code the adapter hands the store to) runs in the same transaction. After Dispose
	/// the store opens new connections when asked again.
	/// </summary>
	public class DataStore : IDisposable
	{
		private readonly SqlServerHandler m_Handler;
		private readonly string m_ConnectionString;
		private ReadWriteConnection m_ReadWriteConnection;

		public DataStore(SqlServerHandler handler, string connectionString)
		{
			m_Handler = handler;
			m_ConnectionString = connectionString;
		}

		public SqlServerHandler Db
		{
			get { return m_Handler; }
		}

		public ReadOnlyConnection GetReadOnlyConnection()
		{
			IDbConnection connection = m_Handler.CreateConnection(m_ConnectionString);
			connection.Open();
			return new ReadOnlyConnection(connection, null, true);
		}

		/// <summary>Reads through a connection and transaction the caller owns and closes.</summary>
		public ReadOnlyConnection GetReadOnlyExternalConnection(IDbConnection connection, IDbTransaction transaction)
		{
			if (connection.State != ConnectionState.Open)
				connection.Open();
			return new ReadOnlyConnection(connection, transaction, false);
		}

		public ReadWriteConnection GetReadWriteConnection()
		{
			return GetReadWriteConnection(null);
		}

		/// <summary>
		/// With a transaction, the connection works inside it and leaves beginning, committing
		/// and rolling back to whoever started it. Without one, the connection handed out last
		/// is handed out again while it is open, so that code given this store writes in the
		/// same transaction as the adapter that made it.
		/// </summary>
		public ReadWriteConnection GetReadWriteConnection(IDbTransaction transaction)
		{
			if (transaction != null && transaction.Connection != null) {
				if (m_ReadWriteConnection == null || m_ReadWriteConnection.Transaction != transaction) {
					Dispose();
					m_ReadWriteConnection = new ReadWriteConnection(transaction.Connection, transaction, false);
				}
			} else if (m_ReadWriteConnection == null || m_ReadWriteConnection.IsClosed) {
				IDbConnection connection = m_Handler.CreateConnection(m_ConnectionString);
				connection.Open();
				m_ReadWriteConnection = new ReadWriteConnection(connection, null, true);
			}
			return m_ReadWriteConnection;
		}

		public void CloseConnection(Connection connection)
		{
			if (connection != null)
				connection.Close();
		}

		public void Dispose()
		{
			if (m_ReadWriteConnection != null) {
				m_ReadWriteConnection.Dispose();
				m_ReadWriteConnection = null;
			}
		}
	}
}
