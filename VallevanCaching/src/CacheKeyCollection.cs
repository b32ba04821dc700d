/*
 * Tracks which cache keys exist for each data set name. m_DataSetKeys maps a name to a table of
 * key strings and CacheKeys, and m_Keys maps each key string back to its CacheKey. As the refresh
 * action passed with every cached item, Refresh drops a key from both tables when the item leaves
 * the cache. Locks are taken outer first (m_DataSetKeys.SyncRoot) and then on the per-name table,
 * and that inner table's SyncRoot is also what Cache.MergeChanges locks.
 */
using System.Collections;
using System;
using Microsoft.Practices.EnterpriseLibrary.Caching;

namespace Vallevan.Caching {
	[Serializable]
	public class CacheKeyCollection : ICacheItemRefreshAction
	{
		private CacheManager m_CacheManager;
		private Hashtable m_DataSetKeys = new Hashtable();
		private Hashtable m_Keys = new Hashtable();
		
		public CacheKeyCollection (CacheManager cacheManager)
		{
			m_CacheManager = cacheManager;
		}
		
		public void Flush() {
			lock(m_DataSetKeys.SyncRoot) {
				// The tables are replaced rather than cleared, so refreshes for items that were
				// flushed find no key and return.
				m_DataSetKeys = new Hashtable();
				m_Keys = new Hashtable();
			}
		}
		
		internal void AddCacheKey(CacheKey key, string dataSetName, string fillMethod, 
			FillMethod fillMethodType, string[] parameterNames, bool evictLowerScope = true) 
		{
			lock(m_DataSetKeys.SyncRoot) {
				Hashtable currentList = (Hashtable) m_DataSetKeys[dataSetName];
				if (currentList == null) {
					currentList = new Hashtable();
					m_DataSetKeys.Add(dataSetName, currentList);
				}
				// An entry still left for the key string by a removal whose refresh has not yet
				// run is replaced.
				m_Keys[key.Key] = key;
				lock (currentList.SyncRoot) {
					// Passing false skips eviction; Cache.UpdateCache uses this when it
					// re-registers a key it has just replaced.
					if (evictLowerScope) RemoveLowerScopeEntries(currentList, fillMethodType, parameterNames);
					currentList[key.Key] = key;
				}
			}
		}
		
		internal CacheKey CreateCacheKey(string dataSetName, string fillMethod, FillMethod fillMethodType, 
				string[] parameterNames, object[] parameterValues, int startRow, int maxRows) {
			CacheKey key = GetCacheKey(dataSetName, fillMethod, fillMethodType, 
				parameterNames, parameterValues, startRow, maxRows);
			AddCacheKey(key, dataSetName, fillMethod, fillMethodType, parameterNames);
			return key;
		}

		internal CacheKey GetCacheKey(string dataSetName, string fillMethod, FillMethod fillMethodType, 
				string[] parameterNames, object[] parameterValues, int startRow, int maxRows) {
			return new CacheKey(dataSetName, fillMethod, fillMethodType, parameterNames, parameterValues,
				startRow, maxRows);
		}
		
		/// <summary>
		/// A Fill key evicts every entry of the data set, and a FillBy key evicts FillPageBy
		/// entries with the same parameter names; every other type evicts nothing.
		/// </summary>
		private void RemoveLowerScopeEntries(Hashtable list, FillMethod fillMethodType, string[] parameterNames) {
			ArrayList nestedKeyList = new ArrayList();
			if (fillMethodType == FillMethod.Fill) {
				foreach (CacheKey key in list.Values) {
					nestedKeyList.Add(key);
				}
			}
			else 
				if (fillMethodType == FillMethod.FillBy) {
					foreach (CacheKey key in list.Values) {
						if (key.FillMethodType == FillMethod.FillPageBy &&
							ArrayUtil.IsEqual(parameterNames, key.ParameterNames)) {
							nestedKeyList.Add(key);
						}
					}
				}
			// Keys are gathered first and removed after the scan, so the table is not being
			// enumerated when the removals run.
			foreach (CacheKey key in nestedKeyList) {
				m_CacheManager.Remove(key.Key);				
			}		 
		}
		
		public void Refresh(string stringKey, object expiredValue, 
			CacheItemRemovedReason removalReason)
		{
			lock(m_DataSetKeys.SyncRoot) {
				// After Flush has replaced the tables the lookup returns null and there is nothing
				// to drop.
				CacheKey key = (CacheKey) m_Keys[stringKey];
				if (key == null) return;
				m_Keys.Remove(stringKey);
				Hashtable currentList = (Hashtable) m_DataSetKeys[key.DataSetName];
				lock(currentList.SyncRoot) {
					currentList.Remove(stringKey);
					// Removing the name once its last key is gone makes GetDataSetSyncRoot return
					// null, and Cache.MergeChanges then skips the data set.
					if (currentList.Count == 0)	m_DataSetKeys.Remove(key.DataSetName);
				}
			}
		}

		public object GetDataSetSyncRoot (string dataSetName) {
			lock(m_DataSetKeys.SyncRoot) {
				Hashtable currentList = (Hashtable) m_DataSetKeys[dataSetName];
				if (currentList != null)
					return currentList.SyncRoot;
				return null;
			}
		}
		
		/// <summary>
		/// Returns a new list, so callers may remove cache items while iterating it; an unknown
		/// name gives an empty list.
		/// </summary>
		public ArrayList GetKeysForDataSet (string dataSetName) {
			lock(m_DataSetKeys.SyncRoot) {
				ArrayList list = new ArrayList();
				Hashtable currentList = (Hashtable) m_DataSetKeys[dataSetName];
				if (currentList != null) {
					lock(currentList.SyncRoot) {
						foreach (object o in currentList.Values) {
							list.Add(o);
						}
					}
				}
				return list;
			}	
		}
	}
}
