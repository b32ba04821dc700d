/*
 * Keeps filled data sets in an Enterprise Library CacheManager, one entry per CacheKey string,
 * while a CacheKeyCollection records which keys belong to each data set name and, as the refresh
 * action handed to every Add, drops a key when its item leaves the cache. Retrieve first tries the
 * exact key and then tries to derive the answer from a broader cached result through DataSetUtil.
 * Update either merges a data set's pending row changes into each of its cached entries or removes
 * them all. Entries are stored as DataSetSurrogate objects and converted back to data sets on
 * every read. The ObjectName, DataChangeFrequency, CachePriority and VallevanUpdateCache extended
 * properties of the caller's data set steer all of this.
 */
using System;
using System.Data;
using Microsoft.Practices.EnterpriseLibrary.Caching;
using Microsoft.Practices.EnterpriseLibrary.Caching.Expirations;
using Vallevan.Caching;
using Vallevan.Utils;

namespace Vallevan.Caching
{
	public class Cache
	{
		/// <summary>
		/// GetSimilarDataSet builds the key of the full Fill entry from FILL_METHOD, so a full load
		/// must be added with the fill method name "Fill" and no parameters to be found as the
		/// broad source.
		/// </summary>
		const String FILL_METHOD = "Fill";
		const String FILL_PAGE_METHOD = "FillPage";
		private CacheManager m_CacheManager;
		private CacheKeyCollection m_CacheKeyCollection;
		/// <summary>
		/// Held by Add around its check-then-add and by Invalidate around its removals, so an Add
		/// cannot slip in between them.
		/// </summary>
		private Object globalSyncRoot = new Object();
		
		public Cache (CacheManager cacheManager)
		{
			m_CacheManager = cacheManager;
			// The key collection gets the same manager because it removes narrower entries from it
			// when a broader key is registered.
			m_CacheKeyCollection = new CacheKeyCollection(m_CacheManager);
		}
		
		/// <summary>
		/// Merges the saved changes into cached results only when the data set's VallevanUpdateCache
		/// property is the string "true"; otherwise every cached entry for the data set is dropped.
		/// </summary>
		public void Update (DataSet dataSet, long time) {
			if (dataSet.ExtendedProperties["VallevanUpdateCache"] != null && dataSet.ExtendedProperties["VallevanUpdateCache"].Equals("true") )
				MergeChanges(dataSet, time);
			else
				Invalidate(dataSet);
		} 

		public void Invalidate (DataSet dataSet) {
			if (IsCachingEnabled(dataSet)) {
				lock(globalSyncRoot) {
					// GetKeysForDataSet returns a copied list, so removals that make the refresh
					// action shrink the key table do not disturb this loop.
					foreach (CacheKey key in m_CacheKeyCollection.GetKeysForDataSet(GetDataSetName(dataSet))) {
						m_CacheManager.Remove(key.Key);
					}
				}
			}
		}
		
		public void MergeChanges(DataSet dataSet, long time) {
			if (IsCachingEnabled(dataSet)) {
				// GetChanges returns only the rows added, deleted or modified since the last
				// AcceptChanges on the caller's data set.
				DataSet changeDataSet = dataSet.GetChanges();
				object syncRoot = m_CacheKeyCollection.GetDataSetSyncRoot(GetDataSetName(dataSet));
				// A null sync root means no entries are cached for this data set, and null changes
				// mean nothing is pending, so there is nothing to merge.
				if (syncRoot != null && changeDataSet != null) {
					lock(syncRoot) {
						foreach (CacheKey key in m_CacheKeyCollection.GetKeysForDataSet(GetDataSetName (dataSet))) {
							// Each entry is converted from its surrogate into a new data set, so
							// the merge works on a copy and has to be stored again through
							// UpdateCache.
							DataSet cacheDataSet = GetCacheData (key.Key);
							if (cacheDataSet != null && MergeChanges (changeDataSet, cacheDataSet)) {
								// Marks the merged rows unchanged, so the stored copy carries no
								// pending changes into later Retrieve merges.
								cacheDataSet.AcceptChanges ();
								UpdateCache (key, cacheDataSet, time);
							}
						}
					}
				}
			}
		}
		
		private void UpdateCache (CacheKey key, DataSet data, long time) {
			// Removing first replaces the entry and restarts its expiry; the refresh action fires
			// on the removal and drops the key from the collection, so the key is registered again,
			// without evicting the data set's other entries.
			m_CacheManager.Remove(key.Key);
			m_CacheManager.Add(key.Key, FromDataSetToCache(data), GetCacheItemPriority(data), m_CacheKeyCollection, 
				new AbsoluteTime(DateTime.Now.AddMinutes(time))); 
			m_CacheKeyCollection.AddCacheKey(key, key.DataSetName, key.FillMethod, key.FillMethodType, key.ParameterNames, false);
		}
	
		/// <summary>
		/// Only the root table of the change set is passed in; its child tables are reached through
		/// its relations. The cached data set must hold a table with the same name.
		/// </summary>
		private bool MergeChanges (DataSet changedDataSet, DataSet resultDataSet)
		{
			DataTable rootTable = DataSetUtil.GetRootTable(changedDataSet);
			return MergeChanges(rootTable, resultDataSet.Tables[rootTable.TableName]);
		}

		/// <summary>
		/// Returns true when at least one row of this table or of any descendant table was added,
		/// deleted or updated in the cached copy, which is what decides whether MergeChanges
		/// re-stores the entry.
		/// </summary>
		private bool MergeChanges (DataTable changedTable, DataTable cacheTable)
		{
			bool modified = false;
			foreach (DataRelation relation in changedTable.ChildRelations) {
				// The recursive call sits left of the || so it runs for every relation even after
				// modified is already true.
				modified = MergeChanges (relation.ChildTable, 
					cacheTable.DataSet.Tables[relation.ChildTable.TableName]) || modified;
			}
			foreach (DataRow changedRow in changedTable.Rows) {
				switch (changedRow.RowState) {
					case DataRowState.Added:
						// The new row is copied by value; a row whose key already exists in the
						// cached table makes Rows.Add throw a constraint exception.
						cacheTable.Rows.Add(changedRow.ItemArray);
						modified = true;
						break;
					case DataRowState.Deleted :
						DataRow row = cacheTable.Rows.Find(
							DataSetUtil.GetPrimaryKeyValues(changedRow));
						if (row != null) {
							row.Delete();
							modified = true;
						}
						break;
					case DataRowState.Modified :
						row = cacheTable.Rows.Find(
							DataSetUtil.GetPrimaryKeyValues(changedRow));
						if (row != null) {
							// Every column of the changed table is copied by name, so both tables
							// must share column names.
							foreach (DataColumn col in changedTable.Columns)
								row[col.ColumnName] = changedRow[col];
							modified = true;
						}
						break;
				}
			}
			return modified;
		}

		/// <summary>
		/// Stores an unpaged result: startRow and maxRows of 0 become the "|0|0" tail of the key.
		/// </summary>
		public void Add (DataSet dataSet, string fillMethod, FillMethod fillMethodType, string[] parameters,
			object[] values, int time)
		{
			Add (dataSet, fillMethod, fillMethodType, parameters, values, 0, 0, time);
		}
		
		public void Flush() {
			m_CacheManager.Flush();
			m_CacheKeyCollection.Flush();
		}
		
		public void Add (DataSet dataSet, string fillMethod, FillMethod fillMethodType, string[] parameters,
			object[] values, int startRow, int maxRows, int time)
		{
			// time is the lifetime in minutes and must be positive; a non-positive value caches
			// nothing.
			if (IsCachingEnabled(dataSet) && time > 0) {
				CacheKey key = m_CacheKeyCollection.GetCacheKey(
					GetDataSetName(dataSet), fillMethod, fillMethodType, parameters, values, startRow, maxRows);
				lock (globalSyncRoot) {
					// An entry already cached under the same key is kept as it is, and its expiry
					// is not extended.
					if (!KeyExists(key.Key)) {
						// The key is registered before the data is added, with the default
						// eviction of narrower entries, so a full Fill drops every other cached
						// result of the data set.
						m_CacheKeyCollection.AddCacheKey(key, GetDataSetName(dataSet), fillMethod, fillMethodType, 
							parameters);
						m_CacheManager.Add(key.Key, FromDataSetToCache(dataSet), GetCacheItemPriority(dataSet),
							m_CacheKeyCollection, new AbsoluteTime(DateTime.Now.AddMinutes(time)));
					}
				}
			}
		}
		
		private object FromDataSetToCache(DataSet ds) {
			return new DataSetSurrogate(ds);
		}

		private DataSet GetCacheData(String key) {
			// Returns null when no item is cached under the key.
			DataSetSurrogate surrogate = (DataSetSurrogate) m_CacheManager.GetData(key);
			if (surrogate != null)
				return surrogate.ConvertToDataSet();
			return null;
		}

		private bool KeyExists(string key) {
			return (m_CacheManager.GetData(key) != null);
		}

		public bool Retrieve(DataSet parameterDataSet, String fillMethod, FillMethod fillMethodType,
			string[] parameters, object[] values)
		{
			return Retrieve (parameterDataSet, fillMethod, fillMethodType, parameters, values, 0, 0);
		}
		
		public bool Retrieve(DataSet parameterDataSet, String fillMethod, FillMethod fillMethodType,
			string[] parameters, object[] values, int startRow, int maxRows)
		{
			if (!IsCachingEnabled(parameterDataSet)) return false;

			// The lookup key is built the same way as in Add, so the exact same fill call with the
			// same arguments hits directly.
			DataSet cacheDataSet = GetCacheData (new CacheKey (GetDataSetName(parameterDataSet), fillMethod,   
				fillMethodType, parameters, values, startRow, maxRows).Key);
			if (cacheDataSet == null) 
				cacheDataSet = GetSimilarDataSet(parameterDataSet, fillMethod, fillMethodType, parameters, values,
					startRow, maxRows);
			if (cacheDataSet != null) {
				// Merge adds the cached rows to the caller's data set rather than replacing its
				// contents.
				parameterDataSet.Merge(cacheDataSet);
			}
			return (cacheDataSet != null);
		}
		
		private DataSet GetSimilarDataSet(DataSet dataSet, string fillMethod, FillMethod fillMethodType, 
			string[] parameters, object[] args, int startRow, int maxRows) {
			DataSet fillDataSet;
			string dataSetName = GetDataSetName(dataSet);
			
			// Look for matching Fill() entry
			fillDataSet = GetCacheData(new CacheKey(dataSetName, FILL_METHOD, FillMethod.Fill, new string[0], 
				new object[0], 0, 0).Key);

			// A plain Fill has no broader source, so it falls through to null.
			switch (fillMethodType) {
				case FillMethod.FillByPrimaryKey:
					return FillByPKLoadStrategy(fillDataSet, dataSetName, fillMethod, parameters, args);
				case FillMethod.FillPage:
					if (fillDataSet != null) {
						return DataSetUtil.GetFillPageRows(fillDataSet, args, startRow, maxRows);						
					}
					break;
				case FillMethod.FillBy:
					if (fillDataSet != null)
						return DataSetUtil.GetFillByRows(fillDataSet, parameters, args);
					break;
				case FillMethod.FillPageBy:
					// The Fill entry is preferred; without it, a FillBy entry with the same
					// parameter names and values can still supply the page.
					if (fillDataSet != null)
						return DataSetUtil.GetFillPageByRows(fillDataSet, parameters, args, startRow, maxRows);
						
					foreach (CacheKey key in m_CacheKeyCollection.GetKeysForDataSet(dataSetName)) {
						if (key.FillMethodType == FillMethod.FillBy && 
							ArrayUtil.IsEqual(parameters, key.ParameterNames) &&
							ArrayUtil.IsEqual(args, key.ParameterValues)) {
							DataSet byDataSet = GetCacheData(key.Key);
							return DataSetUtil.GetFillPageRows(byDataSet, args, startRow, maxRows);
						}						
					}
					break;
			}
			return null;
		}

		private DataSet FillByPKLoadStrategy(DataSet fillDataSet, string dataSetName, string fillMethod, 
			string[] parameters, object[] args) 
		{
			DataSet foundDataSet = null;
			if (fillDataSet != null) {
				foundDataSet = DataSetUtil.GetPrimaryKeyRows(fillDataSet, args);
			}
			if (foundDataSet == null) {					
				// Without a Fill entry, every cached entry of the data set is searched, and the
				// first one whose root table holds a row with the requested key wins.
				foreach (CacheKey key in m_CacheKeyCollection.GetKeysForDataSet(dataSetName)) {
					DataSet byDataSet = GetCacheData(key.Key);
					if (byDataSet != null) {
						foundDataSet = DataSetUtil.GetPrimaryKeyRows(byDataSet, args);
						if (foundDataSet != null) {
							break;
						}
					}
				}
			}
			return foundDataSet;
		}
		
		private CacheItemPriority GetCacheItemPriority (DataSet dataSet) {
			// "Medium" and "Normal" both map to Normal; a missing or unrecognized value also gives
			// Normal.
			String priorityStr = (String) dataSet.ExtendedProperties["CachePriority"];
			if (priorityStr != null) {
				if (priorityStr == "Medium" || priorityStr == "Normal")
					return CacheItemPriority.Normal;
				if (priorityStr == "Low")
					return CacheItemPriority.Low;
				if (priorityStr == "High")
					return CacheItemPriority.High;
				if (priorityStr == "NotRemovable")
					return CacheItemPriority.NotRemovable;
			}
			return CacheItemPriority.Normal;
		}

		private String GetDataSetName(DataSet dataSet) {
			return (String) dataSet.ExtendedProperties["ObjectName"];
		}
		
		private bool IsCachingEnabled (DataSet dataSet) {
			// The DataChangeFrequency property must be present; caching is off only when it equals
			// "PrettyOften".
			return !(dataSet.ExtendedProperties["DataChangeFrequency"].Equals("PrettyOften"));
		}
	}
}
