// Stands in for Microsoft.VisualBasic.PowerPacks.Printing.PrintForm: no printer here, so the form is drawn to a PNG file.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Imaging;
using System.Drawing.Printing;
using System.IO;
using System.Reflection;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.PowerPacks.Printing
{
    public class PrintForm : Component
    {
        public enum PrintOption { ClientAreaOnly, FullWindow, CompatibleModeClientAreaOnly, CompatibleModeFullWindow, Scrollable }

        public string DocumentName { get; set; } = "document";
        public Form Form { get; set; }
        public PrintAction PrintAction { get; set; } = PrintAction.PrintToPrinter;
        public PrinterSettings PrinterSettings { get; set; }
        public string PrintFileName { get; set; }

        // The client area with every visible child is painted into a bitmap (Mono's DrawToBitmap leaves out the children) and saved as PNG.
        public void Print(Control printForm, PrintOption printFormOption)
        {
            if (printForm == null) throw new ArgumentNullException(nameof(printForm), "PrintForm has no form to print.");
            var file = PrintAction == PrintAction.PrintToFile && !string.IsNullOrEmpty(PrintFileName)
                ? PrintFileName
                : Path.Combine(Environment.CurrentDirectory, DocumentName + "_" + DateTime.Now.ToString("yyyyMMddHHmmss") + ".png");
            var size = printForm.ClientSize;
            using (var bmp = new Bitmap(Math.Max(1, size.Width), Math.Max(1, size.Height)))
            {
                using (var g = Graphics.FromImage(bmp)) { g.Clear(printForm.BackColor); PaintTree(printForm, g, Point.Empty); }
                bmp.Save(file, ImageFormat.Png);
            }
        }

        static void PaintTree(Control c, Graphics g, Point at)
        {
            var state = g.Save();
            g.TranslateTransform(at.X, at.Y);
            g.IntersectClip(new Rectangle(Point.Empty, c.ClientSize));
            var e = new PaintEventArgs(g, new Rectangle(Point.Empty, c.ClientSize));
            foreach (var m in new[] { "OnPaintBackground", "OnPaintBackgroundInternal", "OnPaintInternal", "OnPaint" })
                c.GetType().GetMethod(m, BindingFlags.Instance | BindingFlags.NonPublic, null, new[] { typeof(PaintEventArgs) }, null)?.Invoke(c, new object[] { e });
            for (int i = c.Controls.Count - 1; i >= 0; i--)
                if (c.Controls[i].Visible) PaintTree(c.Controls[i], g, c.Controls[i].Location);
            g.Restore(state);
        }
    }
}
