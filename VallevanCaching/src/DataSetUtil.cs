/*
 * Cuts subsets out of a complete cached data set: root rows by primary key, by an equality filter,
 * by position, or by filter then position. Each chosen root row is copied together with all of its
 * descendant rows into a clone of the schema. The root table is the first table without a parent
 * relation.
 */
using System;
using System.Data;
using System.Globalization;
using System.Text;

namespace Vallevan.Caching {
	internal class DataSetUtil {
		public static DataSet GetPrimaryKeyRows (DataSet completeDataSet, object[] primaryKeyValues) {
			// Rows.Find requires a primary key on the root table; null is returned when no row
			// matches.
			DataRow row = GetRootTable(completeDataSet).Rows.Find(primaryKeyValues);
			if (row != null) {
				return GetDataSetWithRows(completeDataSet, new DataRow[] { row });
			}
			return null;
		}
		
		public static DataSet GetFillByRows (DataSet completeDataSet, string[] parameters, 
			object[] fillByValues)
		{
			return GetDataSetWithRows(completeDataSet, GetRootTable(completeDataSet).Select(GetSelectFilter(parameters,
				fillByValues)));
		}
		
		public static DataSet GetFillPageByRows (DataSet completeDataSet, string[] parameters, 
			object[] fillByValues, int startRow, int maxRows)
		{
			DataSet partialDataSet = GetDataSetWithRows(completeDataSet, 
				GetRootTable(completeDataSet).Select(GetSelectFilter(parameters, fillByValues)));
			// Paging applies to the filtered rows, so startRow counts from the first matching row.
			return GetFillPageRows(partialDataSet, fillByValues, startRow, maxRows);
			
		}
		
		public static DataSet GetFillPageRows (DataSet completeDataSet, object[] fillByValues, int start, int maxRows)
		{
			DataTable rootTable = GetRootTable(completeDataSet);
			// For start 10, maxRows 5 and 12 rows, endRow is 12 and rows 10 and 11 are returned;
			// start must not exceed the row count.
			int endRow = Math.Min(start + maxRows, rootTable.Rows.Count);
			DataRow[] rows = new DataRow[endRow - start];
			for (int i=start; i<endRow; i++) {
				rows[i-start] = rootTable.Rows[i];
			}
			return GetDataSetWithRows(completeDataSet, rows);
		}
		
		private static DataSet GetDataSetWithRows(DataSet completeDataSet, DataRow[] rows) {
			// Clone copies the schema and relations but no rows.
			DataSet resultDataSet = completeDataSet.Clone();
			foreach (DataTable table in resultDataSet.Tables) {
				// BeginLoadData suspends notifications, index maintenance and constraints while
				// the rows are copied.
				table.BeginLoadData();
			}
			foreach (DataRow row in rows) {
				AddRelatedRows(resultDataSet, row);
			}
			// Every copied row becomes unchanged, so merging the result into a caller's data set
			// does not show up as pending changes.
			resultDataSet.AcceptChanges();
			foreach (DataTable table in resultDataSet.Tables) {
				table.EndLoadData();
			}
			
			return resultDataSet;
		}
		
		/// <summary>
		/// Adds the row's values to the same-named table, then recursively adds its child rows
		/// through every child relation, so parents come before their descendants.
		/// </summary>
		public static void AddRelatedRows (DataSet dataSet, DataRow row) {
			dataSet.Tables[row.Table.TableName].Rows.Add(row.ItemArray);
			foreach (DataRelation relation in row.Table.ChildRelations) {
				foreach (DataRow childRow in row.GetChildRows(relation))
					AddRelatedRows(dataSet, childRow);
			}
		}
		
		public static DataTable GetRootTable (DataSet dataSet) {
			foreach ( DataTable table in dataSet.Tables) {
				if (table.ParentRelations.Count == 0) 
					return table;
			}
			throw new InvalidOperationException("No root table in dataset");
		}
		
		/// <summary>
		/// For names ["Name", "Age"] and values ["O'Hara", 30], this gives "Name = 'O''Hara' and
		/// Age = 30". Each value must be non-null, and there must be at least as many values as
		/// names.
		/// </summary>
		public static string GetSelectFilter (string[] parameters, object[] fillByValues) {
			StringBuilder stringBuilder = new StringBuilder();
			for (int i=0; i<parameters.Length; i++) {
				stringBuilder
					.Append(parameters[i]).Append(" = ")
					.Append(FormatParameter(fillByValues[i].GetType(), fillByValues[i]));
				if (i < fillByValues.Length-1) {
					stringBuilder.Append(" and ");
				}
			}
			return stringBuilder.ToString();
		}
		
		private static string FormatParameter (Type parameterType, object parameterValue) {
			if (parameterType == typeof(string))
				return "'" + ((string)parameterValue).Replace("'", "''") + "'";
			if (IsNumeric(parameterType) || parameterType == typeof(bool))
				return Convert.ToString(parameterValue, CultureInfo.InvariantCulture);
			if (parameterType == typeof(DateTime)) 
				return "#" + ((DateTime) parameterValue).ToString(CultureInfo.InvariantCulture) + "#";
			// Types other than strings, the listed numeric types, bool and DateTime cannot be
			// formatted and throw.
			throw new InvalidOperationException("Parameter type not handled " + parameterType.Name);
		}
		
		private static bool IsNumeric (Type type) {
			return (type == typeof(byte) || type == typeof(short) || type == typeof(int) ||
				type == typeof(long) || type == typeof(float) || type == typeof(double) ||
				type == typeof(decimal));
		}
		
		public static object[] GetPrimaryKeyValues (DataRow row) {
			object[] values = new object[row.Table.PrimaryKey.Length];
			int i = 0;
			foreach (DataColumn col in row.Table.PrimaryKey) {
				// A deleted row's current values cannot be read, so its original version is used.
				// The values follow the order of PrimaryKey, matching what Rows.Find expects.
				values[i++] = row.RowState == DataRowState.Deleted ? row[col, DataRowVersion.Original] : row[col];
			}
			return values;
		}
	}
}
