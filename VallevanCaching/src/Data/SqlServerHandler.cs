using System;
using System.Data;

namespace Vallevan.Data
{
	/// <summary>
	/// Opens SQL Server connections and reads typed column values; a DataStore hands it out as
	/// Db. The two-argument readers give DBNull for a NULL column, since their callers store the
	/// value into a row and test it with Is...Null; the overloads with isNull give the type's empty
	/// value (empty string, zero, false, DateTime.MinValue) and say whether the column was NULL.
	/// </summary>
	public class SqlServerHandler
	{
		public SqlServerHandler() { }

		internal IDbConnection CreateConnection(string connectionString)
		{
			return new System.Data.SqlClient.SqlConnection(connectionString);
		}

		/// <summary>
		/// A lookup that found no row (a key of 0 or blank that stands for none) still reads its
		/// columns: with no current row they are NULL.
		/// </summary>
		static bool IsNull(IDataReader reader, int index)
		{
			try {
				return reader.IsDBNull(index);
			} catch (InvalidOperationException) {
				return true;
			}
		}

		public object GetString(IDataReader reader, int index)
		{
			bool isNull = false;
			string value = GetString(reader, index, ref isNull);
			return isNull ? DBNull.Value : (object) value;
		}

		public string GetString(IDataReader reader, int index, ref bool isNull)
		{
			isNull = IsNull(reader, index);
			return isNull ? string.Empty : Convert.ToString(reader.GetValue(index));
		}

		/// <summary>Like GetString: a NULL column comes back as an empty string.</summary>
		public string GetStringNE(IDataReader reader, int index)
		{
			bool isNull = false;
			return GetString(reader, index, ref isNull);
		}

		public object GetDecimal(IDataReader reader, int index)
		{
			bool isNull = false;
			decimal value = GetDecimal(reader, index, ref isNull);
			return isNull ? DBNull.Value : (object) value;
		}

		public decimal GetDecimal(IDataReader reader, int index, ref bool isNull)
		{
			isNull = IsNull(reader, index);
			return isNull ? 0m : Convert.ToDecimal(reader.GetValue(index));
		}

		public object GetDouble(IDataReader reader, int index)
		{
			bool isNull = false;
			double value = GetDouble(reader, index, ref isNull);
			return isNull ? DBNull.Value : (object) value;
		}

		public double GetDouble(IDataReader reader, int index, ref bool isNull)
		{
			isNull = IsNull(reader, index);
			return isNull ? 0d : Convert.ToDouble(reader.GetValue(index));
		}

		public object GetInt32(IDataReader reader, int index)
		{
			bool isNull = false;
			int value = GetInt32(reader, index, ref isNull);
			return isNull ? DBNull.Value : (object) value;
		}

		public int GetInt32(IDataReader reader, int index, ref bool isNull)
		{
			isNull = IsNull(reader, index);
			return isNull ? 0 : Convert.ToInt32(reader.GetValue(index));
		}

		public object GetInt16(IDataReader reader, int index)
		{
			bool isNull = false;
			short value = GetInt16(reader, index, ref isNull);
			return isNull ? DBNull.Value : (object) value;
		}

		public short GetInt16(IDataReader reader, int index, ref bool isNull)
		{
			isNull = IsNull(reader, index);
			return isNull ? (short) 0 : Convert.ToInt16(reader.GetValue(index));
		}

		public object GetBoolean(IDataReader reader, int index)
		{
			bool isNull = false;
			bool value = GetBoolean(reader, index, ref isNull);
			return isNull ? DBNull.Value : (object) value;
		}

		public bool GetBoolean(IDataReader reader, int index, ref bool isNull)
		{
			isNull = IsNull(reader, index);
			return !isNull && Convert.ToBoolean(reader.GetValue(index));
		}

		public object GetDateTime(IDataReader reader, int index)
		{
			bool isNull = false;
			DateTime value = GetDateTime(reader, index, ref isNull);
			return isNull ? DBNull.Value : (object) value;
		}

		public DateTime GetDateTime(IDataReader reader, int index, ref bool isNull)
		{
			isNull = IsNull(reader, index);
			return isNull ? DateTime.MinValue : Convert.ToDateTime(reader.GetValue(index));
		}
	}
}
