// Stand-in for the report viewer control: no report is laid out or printed. When shown, it
// shows plainly what the program put into the report: its title texts, parameter values,
// selection formula and margins on a first tab, then one grid per bound table (subreports'
// tables included), filtered by the simple one-table conditions of the selection formula.
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;

namespace CrystalDecisions.Windows.Forms
{
    public class CrystalReportViewer : UserControl
    {
        readonly TabControl tabs = new TabControl { Dock = DockStyle.Fill };
        object reportSource;

        public CrystalReportViewer()
        {
            Controls.Add(tabs);
        }

        /// <summary>
        /// These four properties only keep their values; the real viewer uses them to choose the
        /// view and to show or hide the group tree, its button and the refresh button.
        /// </summary>
        public int ActiveViewIndex { get; set; }
        public bool DisplayGroupTree { get; set; }
        public bool ShowGroupTreeButton { get; set; }
        public bool ShowRefreshButton { get; set; }

        public object ReportSource
        {
            get { return reportSource; }
            set { reportSource = value; if (Created) Display(value as ReportDocument); }
        }

        /// <summary>Shows the report as it stands when the viewer is shown, parameters set after ReportSource included.</summary>
        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);
            Display(reportSource as ReportDocument);
        }

        /// <summary>
        /// Instead of laying out pages, the stub replaces every tab with a text summary and one
        /// grid per bound table, and nothing can be printed or exported.
        /// </summary>
        void Display(ReportDocument report)
        {
            tabs.TabPages.Clear();
            if (report == null) return;
            var text = new TextBox { Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Both, Dock = DockStyle.Fill, Text = Describe(report) };
            AddTab(report.GetType().Name, text);
            AddTables(report, "", report.RecordSelectionFormula);
            foreach (ReportDocument sub in report.Subreports)
                AddTables(sub, sub.SubreportName + " / ", sub.RecordSelectionFormula);
        }

        void AddTab(string title, Control content)
        {
            var page = new TabPage(title);
            page.Controls.Add(content);
            tabs.TabPages.Add(page);
        }

        void AddTables(ReportDocument report, string prefix, string formula)
        {
            foreach (Table table in report.Database.Tables)
            {
                if (table.DataSource == null) continue;
                var view = new DataView(table.DataSource);
                string filter = RowFilter(formula, table.Name);
                if (filter.Length > 0)
                {
                    // Where Crystal applies the whole selection formula, here only the
                    // single-table parts from RowFilter are tried, and a filter the DataView
                    // cannot parse is dropped so that all rows show.
                    try { view.RowFilter = filter; } catch (Exception) { view.RowFilter = ""; }
                }
                var grid = new DataGridView { Dock = DockStyle.Fill, ReadOnly = true, AllowUserToAddRows = false, DataSource = view };
                AddTab(prefix + table.Name + " (" + view.Count + ")", grid);
            }
        }

        static string Describe(ReportDocument report)
        {
            var sb = new StringBuilder();
            foreach (TextObject t in report.ReportDefinition.ReportObjects.OfType<TextObject>())
                if (!t.ObjectFormat.EnableSuppress && !string.IsNullOrEmpty(t.Text)) sb.AppendLine(t.Text);
            sb.AppendLine();
            foreach (var p in report.ParameterValues) sb.AppendLine(p.Key + " = " + Convert.ToString(p.Value));
            foreach (ReportDocument sub in report.Subreports)
                foreach (var p in sub.ParameterValues) sb.AppendLine(sub.SubreportName + ": " + p.Key + " = " + Convert.ToString(p.Value));
            if (!string.IsNullOrEmpty(report.RecordSelectionFormula)) sb.AppendLine().AppendLine(report.RecordSelectionFormula);
            if (report.PrintOptions.PageMargins.HasValue)
                sb.AppendLine().AppendLine("Margine: " + report.PrintOptions.PageMargins.Value.leftMargin + ", " + report.PrintOptions.PageMargins.Value.topMargin);
            return sb.ToString().Replace("\r\n", "\n").Replace("\n", Environment.NewLine);
        }

        static readonly Regex Field = new Regex(@"\{(\w+)\.(\w+)\}");

        /// <summary>
        /// The AND-joined parts of the formula that name fields of this table only, as a DataView
        /// row filter ({T.C} becomes [C]); other parts are left out.
        /// </summary>
        internal static string RowFilter(string formula, string table)
        {
            if (string.IsNullOrEmpty(formula)) return "";
            var parts = new List<string>();
            foreach (string part in SplitAnd(formula))
            {
                var tables = Field.Matches(part).Cast<Match>().Select(m => m.Groups[1].Value).Distinct(StringComparer.OrdinalIgnoreCase).ToList();
                if (tables.Count == 1 && string.Equals(tables[0], table, StringComparison.OrdinalIgnoreCase))
                    parts.Add("(" + Field.Replace(part, "[$2]") + ")");
            }
            return string.Join(" AND ", parts);
        }

        static IEnumerable<string> SplitAnd(string formula)
        {
            int depth = 0, start = 0;
            bool quoted = false;
            for (int i = 0; i < formula.Length; i++)
            {
                char c = formula[i];
                if (c == '\'' || c == '"') quoted = !quoted;
                else if (!quoted && c == '(') depth++;
                else if (!quoted && c == ')') depth--;
                else if (!quoted && depth == 0 && string.Compare(formula, i, " AND ", 0, 5, StringComparison.OrdinalIgnoreCase) == 0)
                {
                    yield return formula.Substring(start, i - start).Trim();
                    start = i + 5;
                }
            }
            yield return formula.Substring(start).Trim();
        }
    }
}
