using System;
using System.Collections.Generic;
using System.Data;

namespace Vallevan.Data
{
	/// <summary>
	/// A database connection as a DataStore hands it out. GetCommand returns the same command
	/// for the same text as long as the connection lives, so a command keeps the parameters it
	/// was given the first time.
	/// </summary>
	public abstract class Connection : IDisposable
	{
		private readonly IDbConnection m_Connection;
		private readonly bool m_Owned;
		private readonly Dictionary<string, Command> m_Commands = new Dictionary<string, Command>();
		private bool m_Closed;

		internal Connection(IDbConnection connection, IDbTransaction transaction, bool owned)
		{
			m_Connection = connection;
			Transaction = transaction;
			m_Owned = owned;
		}

		internal IDbConnection DbConnection
		{
			get { return m_Connection; }
		}

		internal IDbTransaction Transaction { get; set; }

		internal bool Owned
		{
			get { return m_Owned; }
		}

		internal bool IsClosed
		{
			get { return m_Closed || m_Connection.State == ConnectionState.Closed; }
		}

		protected Command GetCommand(string sql, Func<IDbCommand, Command> create)
		{
			Command command;
			if (!m_Commands.TryGetValue(sql, out command)) {
				IDbCommand dbCommand = m_Connection.CreateCommand();
				dbCommand.CommandText = sql;
				command = create(dbCommand);
				m_Commands.Add(sql, command);
			}
			command.Connection = this;
			return command;
		}

		/// <summary>Closes the connection if the store opened it; a borrowed one stays open.</summary>
		public virtual void Close()
		{
			if (m_Owned && !m_Closed) {
				m_Closed = true;
				foreach (Command command in m_Commands.Values)
					command.IDbCommand.Dispose();
				m_Commands.Clear();
				m_Connection.Close();
			}
		}

		public void Dispose()
		{
			Close();
		}
	}

	public class ReadOnlyConnection : Connection
	{
		internal ReadOnlyConnection(IDbConnection connection, IDbTransaction transaction, bool owned)
			: base(connection, transaction, owned) { }

		public ReadOnlyCommand GetCommand(string sql, bool cursor = false)
		{
			return (ReadOnlyCommand) GetCommand(sql, c => new ReadOnlyCommand(c));
		}
	}

	/// <summary>
	/// The connection a store writes through. Its own transaction is begun, committed and rolled
	/// back here; inside a transaction someone else started these calls do nothing, and the
	/// starter decides.
	/// </summary>
	public class ReadWriteConnection : Connection
	{
		internal ReadWriteConnection(IDbConnection connection, IDbTransaction transaction, bool owned)
			: base(connection, transaction, owned) { }

		public ReadWriteCommand GetCommand(string sql, bool cursor = false)
		{
			return (ReadWriteCommand) GetCommand(sql, c => new ReadWriteCommand(c));
		}

		public void BeginTransaction()
		{
			if (Owned && Transaction == null)
				Transaction = DbConnection.BeginTransaction();
		}

		public void Commit()
		{
			if (Owned && Transaction != null) {
				Transaction.Commit();
				Transaction = null;
			}
		}

		public void Rollback()
		{
			if (Owned && Transaction != null) {
				IDbTransaction transaction = Transaction;
				Transaction = null;
				// A deadlock victim's transaction is already rolled back by the server.
				if (transaction.Connection != null)
					transaction.Rollback();
			}
		}

		/// <summary>An open transaction is rolled back before the connection closes.</summary>
		public override void Close()
		{
			Rollback();
			base.Close();
		}
	}
}
