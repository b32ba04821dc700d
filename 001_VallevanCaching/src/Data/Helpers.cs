using System.Data;

namespace Vallevan.Data
{
	public class Helpers
	{
		/// <summary>True for a row that is added, changed or deleted and so must be written.</summary>
		public static bool IsRowChanged(DataRow row)
		{
			return row.RowState == DataRowState.Added || row.RowState == DataRowState.Modified
				|| row.RowState == DataRowState.Deleted;
		}
	}

	/// <summary>Turns a filter condition into the pieces the adapters put into their SELECTs.</summary>
	public class QueryHelper
	{
		/// <summary>" WHERE (condition)", or nothing for an empty condition.</summary>
		public static string GetFilterString(string condition)
		{
			return string.IsNullOrEmpty(condition) ? string.Empty : " WHERE (" + condition + ")";
		}

		/// <summary>"(condition) AND ", to stand in front of a further condition; nothing when empty.</summary>
		public static string AddFilterString(string condition)
		{
			return string.IsNullOrEmpty(condition) ? string.Empty : "(" + condition + ") AND ";
		}
	}
}
