using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;

namespace Vallevan.Data
{
	/// <summary>
	/// A SQL command on a store's connection. Duplicate keys (2627, 2601) set DupKey and a lock
	/// that could not be had (1205, 1222) sets Locked instead of throwing; a foreign key
	/// violation (547) sets ForeignKeyError when ErrorMask asks for it. Other errors are thrown
	/// unless ErrorMask.Ignore is set.
	/// </summary>
	public abstract class Command
	{
		private readonly IDbCommand m_Command;

		internal Command(IDbCommand command)
		{
			m_Command = command;
		}

		internal Connection Connection { get; set; }

		public IDbCommand IDbCommand
		{
			get { return m_Command; }
		}

		public ErrorMask ErrorMask { get; set; }

		public bool HasMoreRows { get; set; }

		public bool DupKey { get; set; }

		public bool Locked { get; set; }

		public bool ForeignKeyError { get; set; }

		public void SetParameter(int index, object value)
		{
			((IDataParameter) m_Command.Parameters[index]).Value = value ?? DBNull.Value;
		}

		/// <summary>Sends the date without its time; an empty date is sent as NULL.</summary>
		public void SetParameterDateObject(int index, object value)
		{
			if (value is DateTime)
				value = ((DateTime) value) == DateTime.MinValue ? (object) DBNull.Value : ((DateTime) value).Date;
			SetParameter(index, value);
		}

		/// <summary>Sends date and time; an empty date is sent as NULL.</summary>
		public void SetParameterDateTimeObject(int index, object value)
		{
			if (value is DateTime && (DateTime) value == DateTime.MinValue)
				value = DBNull.Value;
			SetParameter(index, value);
		}

		/// <summary>
		/// Runs the query and reads all of its rows at once, so the connection is free for the
		/// next statement while the caller walks the reader. The reader stands on the first row;
		/// HasMoreRows says whether there is one.
		/// </summary>
		public IDataReader FetchData()
		{
			Prepare();
			DataTable table = new DataTable();
			table.Locale = System.Globalization.CultureInfo.InvariantCulture;
			try {
				using (IDataReader reader = m_Command.ExecuteReader()) {
					for (int i = 0; i < reader.FieldCount; i++) {
						string name = reader.GetName(i);
						if (name.Length == 0 || table.Columns.Contains(name))
							name = "Column" + (i + 1);
						table.Columns.Add(name, reader.GetFieldType(i) ?? typeof(object));
					}
					object[] values = new object[reader.FieldCount];
					while (reader.Read()) {
						reader.GetValues(values);
						table.Rows.Add(values);
					}
				}
			} catch (SqlException e) {
				if (!IsMasked(e))
					throw;
			}
			IDataReader result = table.CreateDataReader();
			HasMoreRows = result.Read();
			return result;
		}

		/// <summary>Runs an INSERT, UPDATE or DELETE and returns the number of rows it touched.</summary>
		public int ExecuteStmt()
		{
			Prepare();
			try {
				return m_Command.ExecuteNonQuery();
			} catch (SqlException e) {
				if (!IsMasked(e))
					throw;
				return 0;
			}
		}

		/// <summary>Hands back the server's reader; the caller reads and closes it.</summary>
		public IDataReader ExecuteReader(CommandBehavior behavior)
		{
			Prepare();
			return m_Command.ExecuteReader(behavior);
		}

		private void Prepare()
		{
			DupKey = false;
			Locked = false;
			ForeignKeyError = false;
			HasMoreRows = false;
			m_Command.Transaction = Connection == null ? null : Connection.Transaction;
		}

		private bool IsMasked(SqlException e)
		{
			foreach (SqlError error in e.Errors) {
				switch (error.Number) {
					case 2627:
					case 2601:
						DupKey = true;
						return true;
					case 1205:
					case 1222:
						Locked = true;
						return true;
					case 547:
						if ((ErrorMask & ErrorMask.ForeignKey) != 0) {
							ForeignKeyError = true;
							return true;
						}
						break;
				}
			}
			return (ErrorMask & ErrorMask.Ignore) != 0;
		}
	}

	public class ReadOnlyCommand : Command
	{
		internal ReadOnlyCommand(IDbCommand command) : base(command) { }
	}

	public class ReadWriteCommand : Command
	{
		internal ReadWriteCommand(IDbCommand command) : base(command) { }
	}
}
