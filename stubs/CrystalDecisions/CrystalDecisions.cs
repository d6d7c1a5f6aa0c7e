// Stands in for the Crystal Reports runtime (CrystalDecisions.*): no .rpt renderer; a report shows the data source it is given as tables.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;

namespace CrystalDecisions.Shared
{
    public class ExportOptions { }
    public class RequestContext { }
}

namespace CrystalDecisions.ReportSource
{
    public interface ICachedReport
    {
        bool IsCacheable { get; set; }
        bool ShareDBLogonInfo { get; set; }
        TimeSpan CacheTimeOut { get; set; }
        ReportDocument CreateReport();
        string GetCustomizedCacheKey(CrystalDecisions.Shared.RequestContext request);
    }

    public static class CachedReportConstants
    {
        public static readonly TimeSpan DEFAULT_TIMEOUT = TimeSpan.FromHours(6);
    }
}

namespace CrystalDecisions.CrystalReports.Engine
{
    public class ReportDocument : Component
    {
        internal readonly DataSet Data = new DataSet();
        internal readonly Dictionary<string, object> Parameters = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
        internal virtual string Title => GetType().Name;

        public void SetDataSource(object dataSource)
        {
            Data.Reset();
            switch (dataSource)
            {
                case DataSet ds: foreach (DataTable t in ds.Tables) Data.Tables.Add(t.Copy()); break;
                case DataTable dt: Data.Tables.Add(dt.Copy()); break;
                case IDataReader r: var rt = new DataTable("Table"); rt.Load(r); Data.Tables.Add(rt); break;
                case IEnumerable items: Data.Tables.Add(FromObjects(items)); break;
                default: throw new ArgumentException("A report takes a DataSet, DataTable, IDataReader or a list of objects as its data source.");
            }
        }

        static DataTable FromObjects(IEnumerable items)
        {
            var t = new DataTable("Table");
            var props = items.Cast<object>().Select(o => o.GetType()).FirstOrDefault()?.GetProperties() ?? new System.Reflection.PropertyInfo[0];
            foreach (var p in props) t.Columns.Add(p.Name, Nullable.GetUnderlyingType(p.PropertyType) ?? p.PropertyType);
            foreach (var o in items) t.Rows.Add(props.Select(p => p.GetValue(o) ?? DBNull.Value).ToArray());
            return t;
        }

        public void SetParameterValue(string name, object val) => Parameters[name] = val;
        public void Close() => Data.Reset();
    }

    public class ReportClass : ReportDocument
    {
        public virtual string ResourceName { get; set; }
        internal override string Title => System.IO.Path.GetFileNameWithoutExtension(ResourceName ?? GetType().Name);
    }
}

namespace CrystalDecisions.Windows.Forms
{
    public class CrystalReportViewer : UserControl
    {
        readonly Label heading = new Label { Dock = DockStyle.Top, AutoSize = false, Height = 40 };
        readonly TabControl pages = new TabControl { Dock = DockStyle.Fill };
        object source;

        public CrystalReportViewer()
        {
            Controls.Add(pages);
            Controls.Add(heading);
        }

        public object ReportSource
        {
            get => source;
            set { source = value is CrystalDecisions.ReportSource.ICachedReport c ? c.CreateReport() : value; RefreshReport(); }
        }

        public void RefreshReport()
        {
            pages.TabPages.Clear();
            if (!(source is ReportDocument r)) { heading.Text = ""; return; }
            heading.Text = r.Title + (r.Parameters.Count == 0 ? "" : Environment.NewLine + string.Join("   ", r.Parameters.Select(p => p.Key + ": " + p.Value)));
            foreach (DataTable t in r.Data.Tables)
            {
                var page = new TabPage(t.TableName);
                page.Controls.Add(new DataGridView { Dock = DockStyle.Fill, DataSource = t, ReadOnly = true, AllowUserToAddRows = false });
                pages.TabPages.Add(page);
            }
        }
    }
}
