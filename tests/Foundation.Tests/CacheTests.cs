/*
 * Exercises a dataset cache wrapped around an Enterprise Library CacheManager. A filled dataset is
 * added under a fill method name and its parameters, and later Retrieve calls copy it into a fresh
 * dataset of the same shape and report a hit. Update either merges pending row changes into the
 * cached copy or drops the entry, depending on the dataset's VallevanUpdateCache property.
 */
using System.Data;
using Microsoft.Practices.EnterpriseLibrary.Caching;
using Vallevan.Caching;
using Xunit;

public class CacheTests
{
    /// <summary>
    /// Supplies the extended properties the cache reads and a primary key, which Rows.Find and the
    /// merge of changed rows rely on.
    /// </summary>
    private static DataSet NewDataSet(string frequency = "HardlyEver")
    {
        var ds = new DataSet("BANKEDataSet");
        ds.ExtendedProperties["ObjectName"] = "BANKE";
        ds.ExtendedProperties["DataChangeFrequency"] = frequency;
        var table = ds.Tables.Add("BANKE");
        var id = table.Columns.Add("IDBANKE", typeof(int));
        table.Columns.Add("NAZIVBANKE1", typeof(string));
        table.PrimaryKey = new[] { id };
        return ds;
    }

    [Fact]
    public void AddsRetrievesMergesAndInvalidates()
    {
        var cache = new Cache(new CacheManager());
        var ds = NewDataSet();
        ds.Tables[0].Rows.Add(1, "Prva");
        ds.AcceptChanges();
        cache.Add(ds, "Fill", FillMethod.Fill, new string[0], new object[0], 10);

        var read = NewDataSet();
        Assert.True(cache.Retrieve(read, "Fill", FillMethod.Fill, new string[0], new object[0]));
        Assert.Equal("Prva", read.Tables[0].Rows[0]["NAZIVBANKE1"]);

        // With this flag Update merges the changes into the cached copy; without it, as the next
        // test shows, the entry is dropped.
        ds.ExtendedProperties["VallevanUpdateCache"] = "true";
        ds.Tables[0].Rows.Add(2, "Druga");
        ds.Tables[0].Rows[0]["NAZIVBANKE1"] = "Prva d.d.";
        // One added row and one modified row are pending, so the cached copy ends with two rows
        // and row 1 renamed.
        cache.Update(ds, 10);
        var merged = NewDataSet();
        cache.Retrieve(merged, "Fill", FillMethod.Fill, new string[0], new object[0]);
        Assert.Equal(2, merged.Tables[0].Rows.Count);
        Assert.Equal("Prva d.d.", merged.Tables[0].Rows.Find(1)["NAZIVBANKE1"]);

        ds.AcceptChanges();
        ds.Tables[0].Rows.Find(2).Delete();
        cache.Update(ds, 10);
        ds.AcceptChanges();
        var again = NewDataSet();
        cache.Retrieve(again, "Fill", FillMethod.Fill, new string[0], new object[0]);
        Assert.Single(again.Tables[0].Rows);
        // This update carries no pending changes and must simply not throw.
        cache.Update(ds, 10);

        cache.Invalidate(ds);
        Assert.False(cache.Retrieve(NewDataSet(), "Fill", FillMethod.Fill, new string[0], new object[0]));
    }

    [Fact]
    public void AnUpdateWithoutMergeInvalidates()
    {
        var cache = new Cache(new CacheManager());
        var ds = NewDataSet();
        ds.Tables[0].Rows.Add(1, "Prva");
        ds.AcceptChanges();
        cache.Add(ds, "Fill", FillMethod.Fill, new string[0], new object[0], 10);
        cache.Update(ds, 10);
        Assert.False(cache.Retrieve(NewDataSet(), "Fill", FillMethod.Fill, new string[0], new object[0]));
    }

    [Fact]
    public void ByPrimaryKeyIsServedFromTheWholeTableAndOftenChangedSetsAreNotCached()
    {
        var cache = new Cache(new CacheManager());
        var ds = NewDataSet();
        ds.Tables[0].Rows.Add(1, "Prva");
        ds.Tables[0].Rows.Add(2, "Druga");
        ds.AcceptChanges();
        cache.Add(ds, "Fill", FillMethod.Fill, new string[0], new object[0], 10);

        var one = NewDataSet();
        // Nothing was added under FillByIDBANKE; the lookup for key 2 is answered from the
        // whole-table Fill entry, giving only row 2.
        Assert.True(cache.Retrieve(one, "FillByIDBANKE", FillMethod.FillByPrimaryKey, new[] { "IDBANKE" }, new object[] { 2 }));
        Assert.Single(one.Tables[0].Rows);
        Assert.Equal("Druga", one.Tables[0].Rows[0]["NAZIVBANKE1"]);

        // Same fill and parameters, but a PrettyOften frequency makes Retrieve miss.
        Assert.False(cache.Retrieve(NewDataSet("PrettyOften"), "Fill", FillMethod.Fill, new string[0], new object[0]));
    }
}
