// Stand-in for the report library's shared types: only the members the payroll program calls.
namespace CrystalDecisions.Shared
{
    /// <summary>Named only as a toolbox-bitmap anchor by the cached report classes.</summary>
    public class ExportOptions
    {
    }

    /// <summary>What the typed reports' Parameter_* properties return.</summary>
    public interface IParameterField
    {
        string Name { get; }
    }

    /// <summary>Page margins in twips, as the cheque/transfer-slip printing offsets set them.</summary>
    public struct PageMargins
    {
        public int leftMargin;
        public int topMargin;
    }

    public class RequestContext
    {
    }
}

namespace CrystalDecisions.ReportSource
{
    using System;
    using CrystalDecisions.CrystalReports.Engine;
    using CrystalDecisions.Shared;

    public interface ICachedReport
    {
        bool IsCacheable { get; set; }
        bool ShareDBLogonInfo { get; set; }
        TimeSpan CacheTimeOut { get; set; }
        ReportDocument CreateReport();
        string GetCustomizedCacheKey(RequestContext request);
    }

    public static class CachedReportConstants
    {
        public static readonly TimeSpan DEFAULT_TIMEOUT = TimeSpan.FromHours(6);
    }
}
