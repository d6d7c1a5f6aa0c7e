// Stands in for Microsoft.Office.Interop.Excel (Excel through COM): workbooks are read and written with ClosedXML (.xlsx) and ExcelDataReader (.xls).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using ClosedXML.Excel;
using ExcelDataReader;

namespace Microsoft.Office.Interop.Excel
{
    public class Application
    {
        public Application() { Workbooks = new Workbooks(this); }
        public Workbooks Workbooks { get; }
        public bool Visible { get; set; }
        public Workbook ActiveWorkbook { get; internal set; }
        public object ActiveSheet => ActiveWorkbook?.ActiveSheet;
        Worksheet Sheet => (Worksheet)ActiveSheet ?? throw new COMException("No workbook is open.");
        public Range Cells => Sheet.Cells;
        public Range Columns => Sheet.Columns;
        public void Quit() { foreach (var b in Workbooks.List.ToList()) b.Close(false); }
    }

    // CreateObject("Excel.Application") finds this class by its ProgId (Mono's Interaction looks through the program's folder).
    [ProgId("Excel.Application"), ComVisible(true)]
    public class ApplicationClass : Application { }

    public class Workbooks
    {
        readonly Application app;
        internal readonly List<Workbook> List = new List<Workbook>();
        internal Workbooks(Application app) { this.app = app; }
        public int Count => List.Count;

        public Workbook Add(object Template = null) => Track(new Workbook(app, new XLWorkbook(), null));

        public Workbook Open(string Filename, object UpdateLinks = null, object ReadOnly = null, object Format = null, object Password = null)
        {
            var path = Workbook.LocalPath(Filename);
            if (!File.Exists(path)) throw new COMException($"'{Filename}' could not be found.");
            var bytes = File.ReadAllBytes(path);
            var book = bytes.Length > 1 && bytes[0] == 'P' && bytes[1] == 'K' ? new XLWorkbook(new MemoryStream(bytes)) : ReadBinary(bytes);
            return Track(new Workbook(app, book, Path.GetFullPath(path)));
        }

        static XLWorkbook ReadBinary(byte[] bytes)
        {
            var book = new XLWorkbook();
            using (var r = ExcelReaderFactory.CreateReader(new MemoryStream(bytes)))
                do
                {
                    var ws = book.AddWorksheet(r.Name);
                    for (int row = 1; r.Read(); row++)
                        for (int c = 0; c < r.FieldCount; c++)
                            if (r.GetValue(c) != null) Range.Put(ws.Cell(row, c + 1), r.GetValue(c), false);
                } while (r.NextResult());
            if (book.Worksheets.Count == 0) book.AddWorksheet("Sheet1");
            return book;
        }

        Workbook Track(Workbook b) { List.Add(b); app.ActiveWorkbook = b; return b; }
        internal void Closed(Workbook b) { List.Remove(b); if (app.ActiveWorkbook == b) app.ActiveWorkbook = List.LastOrDefault(); }
    }

    public class Workbook
    {
        internal readonly XLWorkbook Book;
        readonly Application app;
        internal Workbook(Application app, XLWorkbook book, string path)
        {
            this.app = app; Book = book; FullName = path;
            if (book.Worksheets.Count == 0) book.AddWorksheet("Sheet1");
            Worksheets = new Sheets(this);
            ActiveSheet = Worksheets[1];
        }
        public string FullName { get; private set; }
        public string Name => FullName == null ? "Book1" : Path.GetFileName(FullName);
        public Sheets Worksheets { get; }
        public object ActiveSheet { get; internal set; }

        internal static string LocalPath(object name) => Path.DirectorySeparatorChar == '/' ? Convert.ToString(name).Replace('\\', '/') : Convert.ToString(name);

        // Like Excel 2007 and later, SaveAs without a format writes the Open XML workbook format whatever the extension.
        public void SaveAs(object Filename = null, object FileFormat = null, object Password = null, object WriteResPassword = null, object ReadOnlyRecommended = null, object CreateBackup = null)
        {
            var path = LocalPath(Filename ?? FullName ?? Name);
            using (var ms = new MemoryStream()) { Book.SaveAs(ms); File.WriteAllBytes(path, ms.ToArray()); }
            FullName = Path.GetFullPath(path);
        }
        public void Close(object SaveChanges = null, object Filename = null, object RouteWorkbook = null)
        {
            if (SaveChanges is bool save && save) SaveAs(Filename ?? FullName);
            app.Workbooks.Closed(this);
        }
    }

    public class Sheets
    {
        readonly Workbook book;
        readonly Dictionary<IXLWorksheet, Worksheet> made = new Dictionary<IXLWorksheet, Worksheet>();
        internal Sheets(Workbook book) { this.book = book; }
        public int Count => book.Book.Worksheets.Count;
        public object this[object Index] => Wrap(Index is string n ? book.Book.Worksheet(n) : book.Book.Worksheet(Convert.ToInt32(Index)));
        Worksheet Wrap(IXLWorksheet ws) => made.TryGetValue(ws, out var w) ? w : made[ws] = new Worksheet(ws);
    }

    public class Worksheet
    {
        internal readonly IXLWorksheet Sheet;
        internal Worksheet(IXLWorksheet ws) { Sheet = ws; }
        public string Name { get => Sheet.Name; set => Sheet.Name = value; }
        public Range Cells => new Range(this, 1, 1, XLHelper.MaxRowNumber, XLHelper.MaxColumnNumber);
        public Range Columns => Cells;
    }

    public class Range
    {
        readonly Worksheet ws;
        readonly int r1, c1, r2, c2;
        internal Range(Worksheet ws, int r1, int c1, int r2, int c2) { this.ws = ws; this.r1 = r1; this.c1 = c1; this.r2 = r2; this.c2 = c2; }

        public Font Font => new Font(Style);

        // Cells(row, column): the cell at that place counted from this range's first cell; assigning to it sets its value.
        public object this[object RowIndex, object ColumnIndex = null]
        {
            get => At(RowIndex, ColumnIndex);
            set => At(RowIndex, ColumnIndex).Value = value;
        }
        Range At(object row, object col)
        {
            int r = Convert.ToInt32(row), c;
            if (col == null) { int w = c2 - c1 + 1; c = (r - 1) % w + 1; r = (r - 1) / w + 1; }
            else c = col is string s ? XLHelper.GetColumnNumberFromLetter(s) : Convert.ToInt32(col);
            return new Range(ws, r1 + r - 1, c1 + c - 1, r1 + r - 1, c1 + c - 1);
        }

        bool WholeSheet => r1 == 1 && c1 == 1 && r2 == XLHelper.MaxRowNumber && c2 == XLHelper.MaxColumnNumber;
        IXLStyle Style => WholeSheet ? ws.Sheet.Style : ws.Sheet.Range(r1, c1, r2, c2).Style;
        IXLCell First => ws.Sheet.Cell(r1, c1);

        public object Value { get => Read(First, false); set => Set(value); }
        public object Value2 { get => Read(First, true); set => Set(value); }

        public object ColumnWidth
        {
            get => WholeSheet ? ws.Sheet.ColumnWidth : ws.Sheet.Column(c1).Width;
            set { if (WholeSheet) ws.Sheet.ColumnWidth = Convert.ToDouble(value); else ws.Sheet.Columns(c1, c2).Width = Convert.ToDouble(value); }
        }

        static object Read(IXLCell cell, bool value2)
        {
            var v = cell.Value;
            switch (v.Type)
            {
                case XLDataType.Blank: return null;
                case XLDataType.Boolean: return v.GetBoolean();
                case XLDataType.Number: return v.GetNumber();
                case XLDataType.Text: return v.GetText();
                case XLDataType.DateTime: return value2 ? (object)v.GetUnifiedNumber() : v.GetDateTime();
                case XLDataType.TimeSpan: return v.GetUnifiedNumber();
                default: return v.ToString();
            }
        }

        void Set(object value)
        {
            if (r1 != r2 || c1 != c2) throw new COMException("Only one cell at a time is set here.");
            Put(First, value, true);
        }

        // Text is entered as Excel enters typed text: a leading apostrophe keeps it as text, a number becomes a number.
        internal static void Put(IXLCell cell, object value, bool typed)
        {
            switch (value)
            {
                case null: cell.Value = Blank.Value; break;
                case DBNull _: cell.Value = Blank.Value; break;
                case bool b: cell.Value = b; break;
                case DateTime d: cell.Value = d; break;
                case TimeSpan t: cell.Value = t; break;
                case string s when typed && s.StartsWith("'"): cell.Value = s.Substring(1); cell.Style.IncludeQuotePrefix = true; break;
                case string s when typed && double.TryParse(s, NumberStyles.Float, CultureInfo.CurrentCulture, out var n): cell.Value = n; break;
                case string s: cell.Value = s; break;
                case IConvertible x when x.GetTypeCode() >= TypeCode.SByte && x.GetTypeCode() <= TypeCode.Decimal: cell.Value = Convert.ToDouble(x); break;
                default: cell.Value = Convert.ToString(value); break;
            }
        }
    }

    public class Font
    {
        readonly IXLStyle style;
        internal Font(IXLStyle style) { this.style = style; }
        public object Size { get => style.Font.FontSize; set => style.Font.FontSize = Convert.ToDouble(value); }
    }
}
