// Stand-in for the report engine: it renders nothing. A report keeps what the program gives it
// (parameters, data sources, subreports, selection formula, report-object settings, margins) so
// that the viewer stand-in can show it. Only the members the payroll program calls are here.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using CrystalDecisions.Shared;

namespace CrystalDecisions.CrystalReports.Engine
{
    public class ReportDocument : Component
    {
        readonly List<KeyValuePair<string, object>> parameters = new List<KeyValuePair<string, object>>();
        readonly Dictionary<string, ReportDocument> subreports = new Dictionary<string, ReportDocument>(StringComparer.OrdinalIgnoreCase);
        Database database;
        ReportDefinition reportDefinition;
        DataDefinition dataDefinition;
        PrintOptions printOptions;

        /// <summary>Name of a subreport; Nothing for a main report.</summary>
        public string SubreportName { get; private set; }

        /// <summary>Parameter values in the order they were first set.</summary>
        public IList<KeyValuePair<string, object>> ParameterValues { get { return parameters.AsReadOnly(); } }

        /// <summary>The subreports opened so far, by name.</summary>
        public IEnumerable<ReportDocument> Subreports { get { return subreports.Values; } }

        public string RecordSelectionFormula { get; set; }

        public Database Database { get { return database ?? (database = new Database()); } }
        public ReportDefinition ReportDefinition { get { return reportDefinition ?? (reportDefinition = new ReportDefinition()); } }
        public DataDefinition DataDefinition { get { return dataDefinition ?? (dataDefinition = new DataDefinition(this)); } }
        public PrintOptions PrintOptions { get { return printOptions ?? (printOptions = new PrintOptions()); } }

        public void SetParameterValue(string name, object value)
        {
            int i = parameters.FindIndex(p => string.Equals(p.Key, name, StringComparison.OrdinalIgnoreCase));
            var entry = new KeyValuePair<string, object>(name, value);
            if (i >= 0) parameters[i] = entry; else parameters.Add(entry);
        }

        /// <summary>Binds every table of the data set to the report table of the same name.</summary>
        public void SetDataSource(DataSet dataSet)
        {
            foreach (DataTable table in dataSet.Tables)
                Database.Tables[table.TableName].SetDataSource(table);
        }

        public void SetDataSource(DataTable dataTable)
        {
            Database.Tables[dataTable.TableName].SetDataSource(dataTable);
        }

        /// <summary>The stand-in opens no report file or engine job, so closing has nothing to release.</summary>
        public void Close() { }

        /// <summary>Opens a subreport by its file name; the same name gives the same subreport.</summary>
        public ReportDocument OpenSubreport(string subreportName)
        {
            ReportDocument sub;
            if (!subreports.TryGetValue(subreportName, out sub))
            {
                sub = new ReportDocument { SubreportName = subreportName };
                subreports.Add(subreportName, sub);
            }
            return sub;
        }
    }

    /// <summary>Base of the typed report classes, which override the three resource properties.</summary>
    public class ReportClass : ReportDocument
    {
        public virtual string ResourceName { get; set; }
        public virtual bool NewGenerator { get; set; }
        public virtual string FullResourceName { get; set; }
    }

    public class Database
    {
        readonly Tables tables = new Tables();
        public Tables Tables { get { return tables; } }
    }

    /// <summary>Report tables, made on first use by name (the report layout is not read).</summary>
    public class Tables : IEnumerable<Table>
    {
        readonly List<Table> items = new List<Table>();

        public Table this[string name]
        {
            get
            {
                Table table = items.Find(t => string.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase));
                if (table == null) { table = new Table(name); items.Add(table); }
                return table;
            }
        }

        /// <summary>By position; positions not used yet get a table named Table{index}.</summary>
        public Table this[int index]
        {
            get
            {
                while (items.Count <= index) items.Add(new Table("Table" + items.Count));
                return items[index];
            }
        }

        public int Count { get { return items.Count; } }
        public IEnumerator<Table> GetEnumerator() { return items.GetEnumerator(); }
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public class Table
    {
        internal Table(string name) { Name = name; }

        public string Name { get; private set; }

        /// <summary>The rows bound to this table, or Nothing.</summary>
        public DataTable DataSource { get; private set; }

        public void SetDataSource(DataTable table) { DataSource = table; }

        /// <summary>A whole data set: its table of this name, else its first table.</summary>
        public void SetDataSource(DataSet dataSet)
        {
            DataSource = dataSet.Tables.Contains(Name) ? dataSet.Tables[Name]
                : (dataSet.Tables.Count > 0 ? dataSet.Tables[0] : null);
        }
    }

    public class ReportDefinition
    {
        readonly Sections sections;
        readonly ReportObjects reportObjects;

        public ReportDefinition()
        {
            reportObjects = new ReportObjects(null);
            sections = new Sections(reportObjects);
        }

        public Sections Sections { get { return sections; } }

        /// <summary>Every report object of every section, by name.</summary>
        public ReportObjects ReportObjects { get { return reportObjects; } }
    }

    public class Sections : IEnumerable<Section>
    {
        readonly List<Section> items = new List<Section>();
        readonly ReportObjects all;

        internal Sections(ReportObjects all) { this.all = all; }

        public Section this[string name]
        {
            get
            {
                Section section = items.Find(s => string.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase));
                if (section == null) { section = new Section(name, all); items.Add(section); }
                return section;
            }
        }

        /// <summary>By position; Section1 is index 0.</summary>
        public Section this[int index] { get { return this["Section" + (index + 1)]; } }

        public IEnumerator<Section> GetEnumerator() { return items.GetEnumerator(); }
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public class Section
    {
        readonly SectionFormat format = new SectionFormat();

        internal Section(string name, ReportObjects all)
        {
            Name = name;
            ReportObjects = new ReportObjects(all, name + ".");
        }

        public string Name { get; private set; }
        public SectionFormat SectionFormat { get { return format; } }
        public ReportObjects ReportObjects { get; private set; }
    }

    public class SectionFormat
    {
        public bool EnableSuppress { get; set; }
    }

    /// <summary>
    /// Report objects, made on first use: a name starting with "txt" or "Text" gives a TextObject.
    /// A section's collection also registers its objects in the report-wide one, so both find the
    /// same object by name.
    /// </summary>
    public class ReportObjects : IEnumerable<ReportObject>
    {
        readonly List<ReportObject> items = new List<ReportObject>();
        readonly ReportObjects all;
        readonly string prefix;

        internal ReportObjects(ReportObjects all, string prefix = "") { this.all = all; this.prefix = prefix; }

        public ReportObject this[string name]
        {
            get
            {
                ReportObject item = items.Find(o => string.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase));
                if (item != null) return item;
                item = all != null ? all[name] : Create(name);
                items.Add(item);
                return item;
            }
        }

        /// <summary>By position; positions not used yet get an object named Object{index}.</summary>
        public ReportObject this[int index]
        {
            get
            {
                while (items.Count <= index) { string name = prefix + "Object" + items.Count; items.Add(all != null ? all[name] : Create(name)); }
                return items[index];
            }
        }

        public int Count { get { return items.Count; } }

        static ReportObject Create(string name)
        {
            bool text = name.StartsWith("txt", StringComparison.OrdinalIgnoreCase) || name.StartsWith("text", StringComparison.OrdinalIgnoreCase);
            return text ? new TextObject(name) : new ReportObject(name);
        }

        public IEnumerator<ReportObject> GetEnumerator() { return items.GetEnumerator(); }
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public class ReportObject
    {
        readonly ObjectFormat format = new ObjectFormat();
        internal ReportObject(string name) { Name = name; }
        public string Name { get; private set; }
        public ObjectFormat ObjectFormat { get { return format; } }
    }

    public class ObjectFormat
    {
        public bool EnableSuppress { get; set; }
    }

    public class TextObject : ReportObject
    {
        internal TextObject(string name) : base(name) { }
        public string Text { get; set; }
    }

    public class DataDefinition
    {
        readonly ParameterFieldDefinitions parameterFields;
        internal DataDefinition(ReportDocument report) { parameterFields = new ParameterFieldDefinitions(report); }
        public ParameterFieldDefinitions ParameterFields { get { return parameterFields; } }
    }

    /// <summary>The report's parameters by position, in the order their values were first set.</summary>
    public class ParameterFieldDefinitions
    {
        readonly ReportDocument report;
        internal ParameterFieldDefinitions(ReportDocument report) { this.report = report; }

        public ParameterFieldDefinition this[int index]
        {
            get
            {
                var values = report.ParameterValues;
                return new ParameterFieldDefinition(index < values.Count ? values[index].Key : "Parameter" + (index + 1));
            }
        }
    }

    public class ParameterFieldDefinition : IParameterField
    {
        internal ParameterFieldDefinition(string name) { Name = name; }
        public string Name { get; private set; }
    }

    public class PrintOptions
    {
        /// <summary>The margins last applied, or Nothing.</summary>
        public PageMargins? PageMargins { get; private set; }

        public void ApplyPageMargins(PageMargins margins) { PageMargins = margins; }
    }
}
