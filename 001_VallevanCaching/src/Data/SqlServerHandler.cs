using System;
using System.Data;

namespace Vallevan.Data
{
	/// <summary>
	/// Opens SQL Server connections and reads typed column values; a DataStore hands it out as
	/// Db. A NULL column gives the type's empty value (empty string, zero, false,
	/// DateTime.MinValue); the overloads with isNull also say whether the column was NULL.
	/// </summary>
	public class SqlServerHandler
	{
		public SqlServerHandler() { }

		internal IDbConnection CreateConnection(string connectionString)
		{
			return new System.Data.SqlClient.SqlConnection(connectionString);
		}

		public string GetString(IDataReader reader, int index)
		{
			bool isNull = false;
			return GetString(reader, index, ref isNull);
		}

		public string GetString(IDataReader reader, int index, ref bool isNull)
		{
			isNull = reader.IsDBNull(index);
			return isNull ? string.Empty : Convert.ToString(reader.GetValue(index));
		}

		/// <summary>Like GetString: a NULL column comes back as an empty string.</summary>
		public string GetStringNE(IDataReader reader, int index)
		{
			return GetString(reader, index);
		}

		public decimal GetDecimal(IDataReader reader, int index)
		{
			bool isNull = false;
			return GetDecimal(reader, index, ref isNull);
		}

		public decimal GetDecimal(IDataReader reader, int index, ref bool isNull)
		{
			isNull = reader.IsDBNull(index);
			return isNull ? 0m : Convert.ToDecimal(reader.GetValue(index));
		}

		public double GetDouble(IDataReader reader, int index)
		{
			bool isNull = false;
			return GetDouble(reader, index, ref isNull);
		}

		public double GetDouble(IDataReader reader, int index, ref bool isNull)
		{
			isNull = reader.IsDBNull(index);
			return isNull ? 0d : Convert.ToDouble(reader.GetValue(index));
		}

		public int GetInt32(IDataReader reader, int index)
		{
			bool isNull = false;
			return GetInt32(reader, index, ref isNull);
		}

		public int GetInt32(IDataReader reader, int index, ref bool isNull)
		{
			isNull = reader.IsDBNull(index);
			return isNull ? 0 : Convert.ToInt32(reader.GetValue(index));
		}

		public short GetInt16(IDataReader reader, int index)
		{
			bool isNull = false;
			return GetInt16(reader, index, ref isNull);
		}

		public short GetInt16(IDataReader reader, int index, ref bool isNull)
		{
			isNull = reader.IsDBNull(index);
			return isNull ? (short) 0 : Convert.ToInt16(reader.GetValue(index));
		}

		public bool GetBoolean(IDataReader reader, int index)
		{
			bool isNull = false;
			return GetBoolean(reader, index, ref isNull);
		}

		public bool GetBoolean(IDataReader reader, int index, ref bool isNull)
		{
			isNull = reader.IsDBNull(index);
			return !isNull && Convert.ToBoolean(reader.GetValue(index));
		}

		public DateTime GetDateTime(IDataReader reader, int index)
		{
			bool isNull = false;
			return GetDateTime(reader, index, ref isNull);
		}

		public DateTime GetDateTime(IDataReader reader, int index, ref bool isNull)
		{
			isNull = reader.IsDBNull(index);
			return isNull ? DateTime.MinValue : Convert.ToDateTime(reader.GetValue(index));
		}
	}
}
