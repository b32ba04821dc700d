/*
 * Identifies one cached result: the data set name, fill method name, parameter names and values,
 * and page bounds, flattened into a single key string that is used both in the cache manager and
 * in the key collection.
 */
using System.Text;

namespace Vallevan.Caching {
	/// <summary>
	/// How a cached result was read, which decides how a broader cached result can stand in for
	/// it.
	/// </summary>
	public enum FillMethod {
		Fill,
		FillByPrimaryKey,
		FillPage,
		FillBy,
		FillPageBy
	}

	internal class CacheKey
	{
		private string m_Key;
		private string m_DataSetName;
		private string m_FillMethod;
		private string[] m_ParameterNames;
		private object[] m_ParameterValues;
		private FillMethod m_FillMethodType;
		private int m_StartRow;
		private int m_MaxRows;
		
		public CacheKey (string dataSetName, string fillMethod, FillMethod fillMethodType, 
				string[] parameterNames, object[] parameterValues, int startRow, int maxRows)
		{
			m_DataSetName = dataSetName;
			m_FillMethod = fillMethod;
			m_ParameterNames = parameterNames;
			m_ParameterValues = parameterValues;
			m_FillMethodType = fillMethodType;
			m_StartRow = startRow;
			m_MaxRows = maxRows;
			// For data set "Orders", fill method "FillBy", parameter names ["CustomerId"], values
			// [5] and rows 0 and 0, the key is "OrdersFillBy|CustomerId|5|0|0".
			StringBuilder keyBuilder = new StringBuilder(dataSetName).Append(fillMethod);
			foreach (string t in parameterNames) {
				keyBuilder.Append('|').Append(t);
			}
			foreach (object o in parameterValues) {
				keyBuilder.Append('|');
				// An array value is flattened with a dash after each element, so [1, 2] adds
				// "|1-2-".
				if (o is System.Array) {
					foreach (object arrayO in (System.Array) o)	keyBuilder.Append(arrayO.ToString()).Append('-');
				} else {
					keyBuilder.Append(o.ToString());
				}
			}
			keyBuilder.Append('|').Append(startRow.ToString()).Append('|').Append(maxRows.ToString());
			m_Key = keyBuilder.ToString();
		}
		
		public string DataSetName {
			get { return m_DataSetName; }
		}

		public string FillMethod {
			get { return m_FillMethod; }
		}

		public string[] ParameterNames {
			get { return m_ParameterNames; }
		}
		
		public object[] ParameterValues {
			get { return m_ParameterValues; }
		}
		
		public string Key {
			get { return m_Key; }
		}
		
		public FillMethod FillMethodType {
			get { return m_FillMethodType; }
		}

		public int StartRow {
			get { return m_StartRow; }
		}

		public int MaxRows {
			get { return m_MaxRows; }
		}

	}
}
