using System;
using System.Configuration;
using System.Data;
using System.Data.SqlClient;
using System.Threading;

namespace Vallevan.Data
{
	public interface IVallevanTransaction
	{
		void Dispose();
		void Commit();
		void Rollback();
		IsolationLevel IsolationLevel { get; }
		IDbConnection Connection { get; }
	}

	public interface IVallevanTransactionFactory
	{
		IVallevanTransaction GetVallevanTransaction();
		IVallevanTransaction GetVallevanTransaction(IsolationLevel level);
	}

	/// <summary>The name one product's factories give the transaction factory.</summary>
	public interface IDataAdapterFactory : IVallevanTransactionFactory
	{
	}

	/// <summary>
	/// A transaction that the adapters on this thread join: it is published in the thread's
	/// "_Vallevan_Transaction" slot, where each adapter looks when no transaction was set on it.
	/// Its connection goes to the database named by the application setting ConnectionString.
	/// </summary>
	public class VallevanTransaction : IVallevanTransaction
	{
		private IDbTransaction m_Transaction;
		private IDbConnection m_Connection;

		public VallevanTransaction(IsolationLevel il)
		{
			try {
				m_Transaction = Connection.BeginTransaction(il);
			} catch {
				if (m_Connection != null) m_Connection.Dispose();
				throw;
			}
			Thread.SetData(Thread.GetNamedDataSlot("_Vallevan_Transaction"), m_Transaction);
		}

		public VallevanTransaction()
		{
			try {
				m_Transaction = Connection.BeginTransaction();
			} catch {
				if (m_Connection != null) m_Connection.Dispose();
				throw;
			}
			Thread.SetData(Thread.GetNamedDataSlot("_Vallevan_Transaction"), m_Transaction);
		}

		public void Dispose()
		{
			Thread.SetData(Thread.GetNamedDataSlot("_Vallevan_Transaction"), null);
			m_Transaction.Dispose();
			m_Connection.Dispose();
		}

		public IsolationLevel IsolationLevel
		{
			get { return m_Transaction.IsolationLevel; }
		}

		public void Commit()
		{
			m_Transaction.Commit();
		}

		public void Rollback()
		{
			m_Transaction.Rollback();
		}

		/// <summary>Opened on first use and closed only by Dispose.</summary>
		public IDbConnection Connection
		{
			get {
				if (m_Connection == null) {
					m_Connection = new SqlConnection(ConfigurationManager.AppSettings["ConnectionString"]);
					m_Connection.Open();
				}
				return m_Connection;
			}
		}
	}
}
