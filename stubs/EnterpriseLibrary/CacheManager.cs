// Stand-in for Microsoft Enterprise Library's caching block, which no registry here serves.
// Only the members Vallevan.Caching calls: an in-memory cache with priorities, absolute
// expirations and the refresh callback that a removal or expiry reports to.
using System;
using System.Collections.Generic;
using Microsoft.Practices.EnterpriseLibrary.Caching.Expirations;

namespace Microsoft.Practices.EnterpriseLibrary.Caching
{
    public enum CacheItemPriority { None, Low, Normal, High, NotRemovable }

    public enum CacheItemRemovedReason { Expired, Removed, Scavenged, Unknown }

    public interface ICacheItemRefreshAction
    {
        void Refresh(string removedKey, object expiredValue, CacheItemRemovedReason removalReason);
    }

    public interface ICacheItemExpiration
    {
        bool HasExpired();
    }

    public class CacheManager
    {
        private class Item
        {
            public object Value;
            public ICacheItemRefreshAction RefreshAction;
            public ICacheItemExpiration[] Expirations;
        }

        private readonly Dictionary<string, Item> items = new Dictionary<string, Item>();
        private readonly object syncRoot = new object();

        public void Add(string key, object value)
        {
            Add(key, value, CacheItemPriority.Normal, null);
        }

        /// <summary>
        /// The priority is ignored because nothing here scavenges items, unlike the library, which
        /// removes items by priority when the cache grows past its limit.
        /// </summary>
        public void Add(string key, object value, CacheItemPriority scavengingPriority,
            ICacheItemRefreshAction refreshAction, params ICacheItemExpiration[] expirations)
        {
            Remove(key);
            lock (syncRoot)
                items[key] = new Item { Value = value, RefreshAction = refreshAction, Expirations = expirations ?? new ICacheItemExpiration[0] };
        }

        public object GetData(string key)
        {
            Item item;
            lock (syncRoot)
            {
                if (!items.TryGetValue(key, out item)) return null;
                // Expiry is checked only when the item is read, so the refresh action learns of it
                // then; the library also finds expired items on a background timer.
                foreach (ICacheItemExpiration expiration in item.Expirations)
                {
                    if (expiration.HasExpired())
                    {
                        items.Remove(key);
                        Notify(key, item, CacheItemRemovedReason.Expired);
                        return null;
                    }
                }
            }
            return item.Value;
        }

        public void Remove(string key)
        {
            Item item;
            lock (syncRoot)
            {
                if (!items.TryGetValue(key, out item)) return;
                items.Remove(key);
            }
            Notify(key, item, CacheItemRemovedReason.Removed);
        }

        public void Flush()
        {
            lock (syncRoot) items.Clear();
        }

        private static void Notify(string key, Item item, CacheItemRemovedReason reason)
        {
            if (item.RefreshAction != null)
                item.RefreshAction.Refresh(key, item.Value, reason);
        }
    }
}

namespace Microsoft.Practices.EnterpriseLibrary.Caching.Expirations
{
    public class AbsoluteTime : ICacheItemExpiration
    {
        private readonly DateTime absoluteExpirationTime;

        public AbsoluteTime(DateTime absoluteTime)
        {
            absoluteExpirationTime = absoluteTime;
        }

        public bool HasExpired()
        {
            return DateTime.Now >= absoluteExpirationTime;
        }
    }
}
