// Stand-in for DevExpress WinForms (XtraPrinting, Export): writes the rows a grid shows to xlsx/xls (ClosedXML), pdf, csv, txt and html files.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using ClosedXML.Excel;
using DevExpress.Export;
using DevExpress.Export.Xl;

namespace DevExpress.Export
{
    public enum ExportType { Default, DataAware, WYSIWYG }
    public static class ExportSettings { public static ExportType DefaultExportType { get; set; } }

    public class XlFormattingObject
    {
        public XlCellAlignment Alignment { get; set; }
        public XlCellFont Font { get; set; } = new XlCellFont();
        public Color BackColor { get; set; }
    }
    public class CellObject
    {
        public object Value { get; set; }
        public XlFormattingObject Formatting { get; set; }
    }

    /// Rows and merges put above the exported grid.
    public class ExportContext
    {
        internal readonly List<CellObject[]> Rows = new List<CellObject[]>();
        internal readonly List<XlCellRange> Merges = new List<XlCellRange>();
        internal int FixedRows;
        public void AddRow() => Rows.Add(new CellObject[0]);
        public void AddRow(CellObject[] cells) => Rows.Add(cells ?? new CellObject[0]);
        public void MergeCells(XlCellRange range) => Merges.Add(range);
        public void SetFixedHeader(int row) => FixedRows = row;
        public void AddAutoFilter(XlCellRange range) { }
    }
    public class ContextEventArgs : EventArgs { public ExportContext ExportContext { get; internal set; } }
    public delegate void ContextEventHandler(ContextEventArgs e);
    public class CustomizeSheetEventArgs : EventArgs { public ExportContext ExportContext { get; internal set; } }
    public class AfterAddRowEventArgs : EventArgs
    {
        public int DocumentRow { get; internal set; }
        public int DataSourceRowIndex { get; internal set; }
        public ExportContext ExportContext { get; internal set; }
    }
    public class CustomizeCellEventArgs : EventArgs
    {
        public XlFormattingObject Formatting { get; } = new XlFormattingObject();
        public bool Handled { get; set; }
        public int RowHandle { get; internal set; }
    }
}

namespace DevExpress.Export.Xl
{
    public enum XlHorizontalAlignment { General, Left, Center, Right }
    public enum XlVerticalAlignment { Top, Center, Bottom }
    public class XlCellAlignment
    {
        public XlHorizontalAlignment HorizontalAlignment { get; set; }
        public XlVerticalAlignment VerticalAlignment { get; set; }
        public int RelativeIndent { get; set; }
    }
    public class XlCellFont
    {
        public bool Bold { get; set; }
        public double Size { get; set; } = 11;
        public Color Color { get; set; }
    }
    public class XlCellPosition
    {
        public int Column { get; }
        public int Row { get; }
        public XlCellPosition(int column, int row) { Column = column; Row = row; }
    }
    public class XlCellRange
    {
        internal XlCellPosition TopLeft { get; }
        internal XlCellPosition BottomRight { get; }
        public XlCellRange(XlCellPosition topLeft, XlCellPosition bottomRight) { TopLeft = topLeft; BottomRight = bottomRight; }
    }
}

namespace DevExpress.XtraPrinting
{
    public enum BorderSide { None = 0, Left = 1, Top = 2, Right = 4, Bottom = 8, All = 15 }
    public interface IPrintable { }
    public class PrintingSystem : System.ComponentModel.Component { }
    public class BrickStringFormat
    {
        public StringAlignment Alignment { get; }
        public BrickStringFormat(StringAlignment alignment) { Alignment = alignment; }
    }
    /// Collects the text a report header draws; it becomes the top rows of the file.
    public class BrickGraphics
    {
        internal readonly List<string> Lines = new List<string>();
        public BrickStringFormat StringFormat { get; set; }
        public Font Font { get; set; }
        public SizeF ClientPageSize { get; internal set; } = new SizeF(800, 1100);
        public void DrawString(string text, Color foreColor, RectangleF rect, BorderSide sides) => Lines.AddRange((text ?? "").Replace("\r", "").Split('\n'));
    }
    public class CreateAreaEventArgs : EventArgs { public BrickGraphics Graph { get; internal set; } }
    public delegate void CreateAreaEventHandler(object sender, CreateAreaEventArgs e);

    public class XlsxExportOptionsEx
    {
        public string SheetName { get; set; } = "Sheet1";
        public event ContextEventHandler CustomizeSheetHeader;
        internal ExportContext Header()
        {
            var c = new ExportContext();
            CustomizeSheetHeader?.Invoke(new ContextEventArgs { ExportContext = c });
            return c;
        }
    }

    public class PrintableComponentLink : System.ComponentModel.Component
    {
        public object Component { get; set; }
        public PrintingSystem PrintingSystemBase { get; set; }
        public bool Landscape { get; set; }
        public System.Drawing.Printing.PaperKind PaperKind { get; set; }
        public System.Drawing.Printing.Margins Margins { get; set; }
        public event CreateAreaEventHandler CreateReportHeaderArea;
        void Export(string path, string format)
        {
            var g = new BrickGraphics();
            CreateReportHeaderArea?.Invoke(this, new CreateAreaEventArgs { Graph = g });
            var view = (Component as XtraGrid.GridControl)?.MainView as XtraGrid.Views.Grid.GridView;
            if (view == null) return;
            var (cols, rows) = view.Shown();
            Exporter.Write(path, format, cols.Select(c => c.Caption).ToArray(), rows, null, g.Lines);
        }
        public void ExportToXlsx(string filePath) => Export(filePath, "xlsx");
        public void ExportToXls(string filePath) => Export(filePath, "xls");
        public void ExportToPdf(string filePath) => Export(filePath, "pdf");
        public void ExportToCsv(string filePath) => Export(filePath, "csv");
    }

    static class Exporter
    {
        internal static void Write(string path, string format, string[] headers, List<object[]> rows, XlsxExportOptionsEx options, List<string> titleLines)
        {
            var dir = Path.GetDirectoryName(Path.GetFullPath(path));
            if (!Directory.Exists(dir)) Directory.CreateDirectory(dir);
            var ctx = options?.Header() ?? new ExportContext();
            if (titleLines != null) foreach (var l in titleLines) ctx.AddRow(new[] { new CellObject { Value = l } });
            string Text(object v) => v == null || v is DBNull ? "" : v is DateTime d ? (d.TimeOfDay == TimeSpan.Zero ? d.ToShortDateString() : d.ToString()) : Convert.ToString(v, CultureInfo.CurrentCulture);
            var top = ctx.Rows.Select(r => r.Select(c => Text(c?.Value)).ToArray()).ToList();
            var table = rows.Select(r => r.Select(Text).ToArray()).ToList();
            switch (format)
            {
                case "xlsx": case "xls": File.WriteAllBytes(path, Xlsx(options?.SheetName, ctx, headers, rows)); break;
                case "csv": File.WriteAllLines(path, top.Concat(new[] { headers }).Concat(table).Select(r => string.Join(",", r.Select(Csv))), Encoding.UTF8); break;
                case "txt": File.WriteAllLines(path, top.Concat(new[] { headers }).Concat(table).Select(r => string.Join("\t", r)), Encoding.UTF8); break;
                case "html":
                    var h = new StringBuilder("<html><head><meta charset=\"utf-8\"></head><body>");
                    foreach (var l in top) h.Append("<p>").Append(Html(string.Join(" ", l))).Append("</p>");
                    h.Append("<table border=\"1\" cellspacing=\"0\"><tr>").Append(string.Concat(headers.Select(x => "<th>" + Html(x) + "</th>"))).Append("</tr>");
                    foreach (var r in table) h.Append("<tr>").Append(string.Concat(r.Select(x => "<td>" + Html(x) + "</td>"))).Append("</tr>");
                    File.WriteAllText(path, h.Append("</table></body></html>").ToString(), Encoding.UTF8); break;
                default: File.WriteAllBytes(path, Pdf(top.Select(r => string.Join(" ", r.Where(x => x.Length > 0))).ToList(), headers, table)); break;
            }
        }
        static string Csv(string s) => s.IndexOfAny(new[] { ',', '"', '\n', '\r' }) >= 0 ? "\"" + s.Replace("\"", "\"\"") + "\"" : s;
        static string Html(string s) => System.Net.WebUtility.HtmlEncode(s);

        static byte[] Xlsx(string sheet, ExportContext ctx, string[] headers, List<object[]> rows)
        {
            using (var wb = new XLWorkbook())
            {
                var ws = wb.AddWorksheet(string.IsNullOrEmpty(sheet) ? "Sheet1" : sheet);
                int r = 1;
                foreach (var row in ctx.Rows)
                {
                    for (int i = 0; i < row.Length; i++)
                    {
                        if (row[i] == null) continue;
                        var cell = ws.Cell(r, i + 1); Put(cell, row[i].Value);
                        var f = row[i].Formatting;
                        if (f?.Font != null) { cell.Style.Font.Bold = f.Font.Bold; cell.Style.Font.FontSize = f.Font.Size; }
                        if (f?.Alignment?.HorizontalAlignment == XlHorizontalAlignment.Center) cell.Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Center;
                    }
                    r++;
                }
                foreach (var m in ctx.Merges) ws.Range(m.TopLeft.Row + 1, m.TopLeft.Column + 1, m.BottomRight.Row + 1, m.BottomRight.Column + 1).Merge();
                for (int i = 0; i < headers.Length; i++) { ws.Cell(r, i + 1).Value = headers[i]; ws.Cell(r, i + 1).Style.Font.Bold = true; }
                foreach (var row in rows) { r++; for (int i = 0; i < row.Length; i++) Put(ws.Cell(r, i + 1), row[i]); }
                for (int i = 0; i < headers.Length; i++)
                    ws.Column(i + 1).Width = Math.Min(60, 2 + Math.Max(headers[i].Length, rows.Select(x => Convert.ToString(x[i]).Length).DefaultIfEmpty(0).Max()));
                using (var ms = new MemoryStream()) { wb.SaveAs(ms); return ms.ToArray(); }
            }
        }
        static void Put(IXLCell cell, object v)
        {
            switch (v)
            {
                case null: case DBNull _: break;
                case DateTime d: cell.Value = d; break;
                case bool b: cell.Value = b; break;
                case string s: cell.Value = s; break;
                case byte _: case short _: case int _: case long _: case float _: case double _: case decimal _: cell.Value = Convert.ToDouble(v); break;
                default: cell.Value = Convert.ToString(v); break;
            }
        }

        /// A plain PDF: Courier text, the columns padded to their widest cell, as many pages as needed.
        static byte[] Pdf(List<string> top, string[] headers, List<string[]> rows)
        {
            var w = headers.Select((h, i) => Math.Min(40, Math.Max(h.Length, rows.Select(r => r[i].Length).DefaultIfEmpty(0).Max()))).ToArray();
            string Line(string[] r) => string.Join(" | ", r.Select((x, i) => (x.Length > w[i] ? x.Substring(0, w[i]) : x).PadRight(w[i])));
            var lines = new List<string>(top) { Line(headers), new string('-', Math.Max(1, w.Sum() + 3 * Math.Max(0, w.Length - 1))) };
            lines.AddRange(rows.Select(Line));
            int width = Math.Max(40, lines.Max(l => l.Length));
            double size = Math.Min(10, 800.0 / (width * 0.6)); bool land = width * 0.6 * size > 560;
            double pw = land ? 842 : 595, ph = land ? 595 : 842; int per = (int)((ph - 60) / (size * 1.2));
            var pages = new List<List<string>>();
            for (int i = 0; i < lines.Count; i += per) pages.Add(lines.Skip(i).Take(per).ToList());
            var objs = new List<string> { "<< /Type /Catalog /Pages 2 0 R >>", null, "<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>" };
            var kids = new List<string>();
            foreach (var p in pages)
            {
                var c = new StringBuilder(string.Format(CultureInfo.InvariantCulture, "BT /F1 {0:0.##} Tf {1:0.##} TL 30 {2:0.##} Td\n", size, size * 1.2, ph - 30 - size));
                foreach (var l in p) c.Append('(').Append(l.Replace("\\", "\\\\").Replace("(", "\\(").Replace(")", "\\)")).Append(") Tj T*\n");
                c.Append("ET");
                objs.Add("<< /Length " + Encoding.GetEncoding(1252).GetByteCount(c.ToString()) + " >>\nstream\n" + c + "\nendstream");
                objs.Add(string.Format(CultureInfo.InvariantCulture, "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {0} {1}] /Resources << /Font << /F1 3 0 R >> >> /Contents {2} 0 R >>", pw, ph, objs.Count));
                kids.Add(objs.Count + " 0 R");
            }
            objs[1] = "<< /Type /Pages /Kids [" + string.Join(" ", kids) + "] /Count " + kids.Count + " >>";
            var enc = Encoding.GetEncoding(1252);
            using (var ms = new MemoryStream())
            {
                void W(string s) { var b = enc.GetBytes(s); ms.Write(b, 0, b.Length); }
                W("%PDF-1.4\n");
                var offs = new List<long>();
                for (int i = 0; i < objs.Count; i++) { offs.Add(ms.Position); W((i + 1) + " 0 obj\n" + objs[i] + "\nendobj\n"); }
                long x = ms.Position;
                W("xref\n0 " + (objs.Count + 1) + "\n0000000000 65535 f \n" + string.Concat(offs.Select(o => o.ToString("0000000000") + " 00000 n \n")));
                W("trailer\n<< /Size " + (objs.Count + 1) + " /Root 1 0 R >>\nstartxref\n" + x + "\n%%EOF\n");
                return ms.ToArray();
            }
        }
    }
}
