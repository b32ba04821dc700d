using System.Data;

namespace Vallevan.Data
{
	public class Helpers
	{
		/// <summary>True for a row that is added, changed or deleted, or that has such a row below it, and so
		/// must be written: the adapters write a level's child rows only with a parent row it names changed.</summary>
		public static bool IsRowChanged(DataRow row)
		{
			if (row.RowState == DataRowState.Added || row.RowState == DataRowState.Modified
				|| row.RowState == DataRowState.Deleted)
				return true;
			if (row.RowState == DataRowState.Detached) return false;
			foreach (DataRelation relation in row.Table.ChildRelations)
			{
				foreach (DataRow child in row.GetChildRows(relation))
					if (IsRowChanged(child)) return true;
				foreach (DataRow child in row.GetChildRows(relation, DataRowVersion.Original))
					if (child.RowState == DataRowState.Deleted) return true;
			}
			return false;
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
