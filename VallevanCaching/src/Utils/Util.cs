using System;
using System.Data;

namespace Vallevan.Utils
{
	public class StringUtil
	{
		/// <summary>
		/// Compares two column values as text without trailing blanks, so fixed-width values
		/// match their trimmed copies; NULL counts as the empty string.
		/// </summary>
		public static bool ObjectStringEquals(object value1, object value2)
		{
			return string.Equals(AsTrimmedString(value1), AsTrimmedString(value2), StringComparison.Ordinal);
		}

		/// <summary>A string loses its trailing blanks; any other value comes back as it is.</summary>
		public static object ObjectStringRightTrim(object value)
		{
			string text = value as string;
			return text == null ? value : text.TrimEnd(' ');
		}

		public static string RTrim(string value)
		{
			return value == null ? null : value.TrimEnd(' ');
		}

		private static string AsTrimmedString(object value)
		{
			if (value == null || value is DBNull)
				return string.Empty;
			return Convert.ToString(value).TrimEnd(' ');
		}
	}

	public class DateTimeUtil
	{
		/// <summary>A date keeps only its day; any other value comes back as it is.</summary>
		public static object ResetTimeObject(object value)
		{
			return value is DateTime ? ((DateTime) value).Date : value;
		}

		/// <summary>
		/// Compares two values as days. NULL counts as the empty date DateTime.MinValue, which
		/// is what the readers give for a NULL column.
		/// </summary>
		public static bool ObjectDateEquals(object value1, object value2)
		{
			return AsDate(value1) == AsDate(value2);
		}

		private static DateTime AsDate(object value)
		{
			if (value == null || value is DBNull)
				return DateTime.MinValue;
			return Convert.ToDateTime(value).Date;
		}
	}

	public class DataSetUtil
	{
		/// <summary>
		/// A copy of the row with its original values, standing in a copy of its table, so the
		/// values of a deleted row can still be read. The copy is of the row's own typed class.
		/// </summary>
		public static DataRow CloneOriginalDataRow(DataRow row)
		{
			DataTable table = row.Table.Clone();
			DataRowVersion version = row.HasVersion(DataRowVersion.Original) ? DataRowVersion.Original : DataRowVersion.Default;
			object[] values = new object[row.Table.Columns.Count];
			foreach (DataColumn column in row.Table.Columns) {
				if (column.Expression.Length == 0)
					values[column.Ordinal] = row[column, version];
			}
			return table.LoadDataRow(values, true);
		}
	}

	public class Mode
	{
		/// <summary>The statement that writes a row in the given state.</summary>
		public static StatementType FromRowState(DataRowState state)
		{
			switch (state) {
				case DataRowState.Added:
					return StatementType.Insert;
				case DataRowState.Deleted:
					return StatementType.Delete;
				case DataRowState.Modified:
					return StatementType.Update;
				default:
					return StatementType.Select;
			}
		}
	}

	/// <summary>The message texts of the data layer.</summary>
	public class ResourceManager
	{
		public static System.Resources.ResourceManager Instance
		{
			get { return Vallevan.Resources.ResourcesManager.Instance; }
		}
	}
}
