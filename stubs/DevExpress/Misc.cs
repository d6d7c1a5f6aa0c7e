// Stand-in for DevExpress WinForms (XtraTab, XtraCharts, XtraSplashScreen, XtraWaitForm, XtraVerticalGrid, Skins, grid localization and view info): tab pages, owner-drawn pie and doughnut charts, wait forms.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Linq;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;
using DevExpress.Utils.Drawing;

namespace DevExpress.Utils
{
    public static class RectangleHelper
    {
        public static Rectangle GetCenterBounds(Rectangle r, Size size) => new Rectangle(r.X + (r.Width - size.Width) / 2, r.Y + (r.Height - size.Height) / 2, size.Width, size.Height);
    }
    public class PeekFormButton : XtraEditors.ButtonPanel.IBaseButton
    {
        public PeekFormButton() { }
        public PeekFormButton(string caption, bool visible, XtraEditors.ButtonsPanelControl.ButtonImageOptions imageOptions, bool enabled, object tag) { }
    }
}
namespace DevExpress.Utils.Animation { public enum Transitions { Default, Fade, Push, Shape, SlideFade, Cover, Comb, Clock, Dissolve } }
namespace DevExpress.Utils.Behaviors
{
    public class BehaviorManager : Component, ISupportInitialize
    {
        public BehaviorManager() { }
        public BehaviorManager(IContainer container) { container?.Add(this); }
        public void BeginInit() { }
        public void EndInit() { }
    }
}
namespace DevExpress.XtraEditors.ButtonPanel { public interface IBaseButton { } }
namespace DevExpress.XtraEditors.ButtonsPanelControl { public class ButtonImageOptions { public Image Image { get; set; } } }

namespace DevExpress.Skins
{
    public interface ISkinProvider { }
}
namespace DevExpress.Skins.XtraForm
{
    /// Paints a form caption; nothing in the program installs one, so it only keeps what it is given.
    public class FormPainter
    {
        protected Control Owner { get; }
        public FormPainter(Control owner, ISkinProvider provider) { Owner = owner; }
        public string Text => Owner?.Text;
        public Rectangle TextBounds { get; protected set; }
        protected bool AllowHtmlDraw => false;
        protected virtual void DrawText(GraphicsCache cache) { }
        protected AppearanceObject GetDefaultAppearance() => new AppearanceObject { Font = Owner?.Font ?? Control.DefaultFont, ForeColor = Owner?.ForeColor ?? Color.Black };
        protected void DrawHtmlText(GraphicsCache cache, AppearanceObject appearance) => appearance.DrawString(cache, XtraEditors.XtraMessageBox.Plain(Text), TextBounds);
        protected void DrawTextShadow(GraphicsCache cache, AppearanceObject appearance, Rectangle bounds) { }
        protected int CalcTextHeight(Graphics g, AppearanceObject appearance) => (int)Math.Ceiling(g.MeasureString(Text ?? "", appearance.Font ?? Control.DefaultFont).Height);
    }
}

namespace DevExpress.XtraGrid.Localization
{
    public enum GridStringId { ColumnViewExceptionMessage, ColumnViewExceptionCaption }
    public class GridLocalizer
    {
        public static GridLocalizer Active { get; set; } = new GridLocalizer();
        public virtual string GetLocalizedString(GridStringId id) => id == GridStringId.ColumnViewExceptionMessage ? " Do you want to correct the value?" : "Error";
    }
}
namespace DevExpress.XtraGrid.Views.Base.ViewInfo
{
    public class IndentInfo
    {
        public Rectangle Bounds { get; private set; }
        public void OffsetContent(int x, int y) { var b = Bounds; b.Offset(x, y); Bounds = b; }
    }
    public class IndentInfoCollection : Collection<IndentInfo> { }
}
namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
{
    public class GridRowInfo { public Base.ViewInfo.IndentInfoCollection Lines { get; } = new Base.ViewInfo.IndentInfoCollection(); }
    public class GridCellInfo { public GridRowInfo RowInfo { get; } = new GridRowInfo(); }
}

namespace DevExpress.XtraTab
{
    public class PageAppearance
    {
        public AppearanceObject Header { get; } = new AppearanceObject();
        public AppearanceObject HeaderActive { get; } = new AppearanceObject();
        public AppearanceObject HeaderHotTracked { get; } = new AppearanceObject();
    }
    public class XtraTabControl : TabControl, ISupportInitialize
    {
        public PageAppearance AppearancePage { get; } = new PageAppearance();
        public DefaultBoolean HeaderAutoFill { get; set; }
        public new DefaultBoolean Multiline { get => base.Multiline ? DefaultBoolean.True : DefaultBoolean.False; set => base.Multiline = value == DefaultBoolean.True; }
        public XtraTabPage SelectedTabPage { get => SelectedTab as XtraTabPage; set => SelectedTab = value; }
        public void BeginInit() { }
        public void EndInit() { }
    }
    public class XtraTabPage : TabPage
    {
        XtraTabControl owner; int index;
        public bool PageEnabled { get => Enabled; set => Enabled = value; }
        public bool PageVisible
        {
            get => owner == null || Parent != null;
            set
            {
                if (Parent is XtraTabControl t) owner = t;
                if (owner == null || value == (Parent != null)) return;
                if (!value) { index = owner.TabPages.IndexOf(this); owner.TabPages.Remove(this); }
                else owner.TabPages.Insert(Math.Min(index, owner.TabPages.Count), this);
            }
        }
    }
}

namespace DevExpress.XtraSplashScreen
{
    public enum ParentFormState { Unlocked, Locked }
    /// Shows a wait form over its parent until CloseForm.
    public class SplashScreenManager : Component
    {
        static Form current;
        public SplashScreenManager() { }
        public SplashScreenManager(Control parentForm, Type splashFormType, bool useFadeIn, bool useFadeOut, Type userControlType) { }
        public int ClosingDelay { get; set; }
        public static void ShowForm(Control parentForm, Type splashFormType, bool useFadeIn, bool useFadeOut, ParentFormState parentState) => Show(parentForm, splashFormType);
        public static void ShowForm(Control parentForm, Type splashFormType, bool useFadeIn, bool useFadeOut, bool throwExceptionIfAlreadyOpened) => Show(parentForm, splashFormType);
                        static void Show(Control ctl, Type t)
        {
            if (current != null && !current.IsDisposed) return;
            var parent = ctl?.FindForm();
            current = (Form)Activator.CreateInstance(t);
            current.ShowInTaskbar = false; current.TopMost = true;
            current.StartPosition = parent != null ? FormStartPosition.Manual : FormStartPosition.CenterScreen;
            if (parent != null) current.Location = new Point(parent.Left + (parent.Width - current.Width) / 2, parent.Top + (parent.Height - current.Height) / 2);
            current.Show();
            Application.DoEvents();
        }
        public static void CloseForm(bool throwExceptionIfAlreadyClosed)
        {
            if (current == null) { if (throwExceptionIfAlreadyClosed) throw new InvalidOperationException("Splash form is not opened"); return; }
            var f = current; current = null; f.Close(); f.Dispose();
        }
    }
}

namespace DevExpress.XtraWaitForm
{
    public class WaitForm : XtraEditors.XtraForm
    {
        public WaitForm() { FormBorderStyle = FormBorderStyle.None; StartPosition = FormStartPosition.CenterScreen; ShowInTaskbar = false; }
        public virtual void SetCaption(string caption) { }
        public virtual void SetDescription(string description) { }
        public virtual void ProcessCommand(Enum cmd, object arg) { }
    }
    /// An animated "please wait" line with a caption and a description.
    public class ProgressPanel : Panel
    {
        readonly Label caption = new Label { Dock = DockStyle.Top, Font = new Font(Control.DefaultFont, FontStyle.Bold), Height = 20 };
        readonly Label description = new Label { Dock = DockStyle.Top, Height = 20 };
        readonly ProgressBar bar = new ProgressBar { Dock = DockStyle.Top, Style = ProgressBarStyle.Marquee, Height = 12 };
        public ProgressPanel() { Controls.Add(bar); Controls.Add(description); Controls.Add(caption); Caption = "Please Wait"; Description = "Loading ..."; }
        public string Caption { get => caption.Text; set => caption.Text = value; }
        public string Description { get => description.Text; set => description.Text = value; }
    }
}

namespace DevExpress.XtraVerticalGrid
{
    public class VGridControl : DataGridView { }
}

namespace DevExpress.XtraCharts
{
    public enum ViewType { Bar, Line, Pie, Doughnut }
    public enum ElementSelectionMode { None, Single, Multiple, Extended }
    public enum FillMode { Empty, Solid, Gradient, Hatch }
    public enum PieSeriesLabelPosition { Inside, Outside, TwoColumns, Radial, Tangent }

    public class FillStyle { public FillMode FillMode { get; set; } = FillMode.Solid; }
    public class BorderOptions { public Color Color { get; set; } public DefaultBoolean Visibility { get; set; } }
    public class Legend { public string Name { get; set; } = "Default Legend"; public DefaultBoolean Visibility { get; set; } }

    public class SeriesLabelBase : ISupportInitialize
    {
        public string TextPattern { get; set; } = "{A}";
        public Color BackColor { get; set; }
        public Color TextColor { get; set; }
        public BorderOptions Border { get; } = new BorderOptions();
        public FillStyle FillStyle { get; } = new FillStyle();
        public void BeginInit() { }
        public void EndInit() { }
    }
    public class PieSeriesLabel : SeriesLabelBase { public PieSeriesLabelPosition Position { get; set; } }
    public class DoughnutSeriesLabel : PieSeriesLabel { }
    public class SeriesViewBase : ISupportInitialize
    {
        public FillStyle FillStyle { get; } = new FillStyle();
        public void BeginInit() { }
        public void EndInit() { }
    }
    public class PieSeriesView : SeriesViewBase { }
    public class DoughnutSeriesView : PieSeriesView { }

    public class SeriesPoint
    {
        public double[] Values { get; }
        public string ColorSerializable { get; set; }
        public SeriesPoint(object argument, params double[] values) { Values = values; }
        internal double Value => Values.Length > 0 ? Values[0] : 0;
    }
    public class SeriesPointCollection : Collection<SeriesPoint>
    {
        public void AddRange(SeriesPoint[] points) { foreach (var p in points) Add(p); }
    }

    public class Series : ISupportInitialize
    {
        SeriesViewBase view; SeriesLabelBase label;
        public Series() : this("", ViewType.Pie) { }
        public Series(string name, ViewType viewType)
        {
            Name = name;
            view = viewType == ViewType.Doughnut ? new DoughnutSeriesView() : new PieSeriesView();
            label = viewType == ViewType.Doughnut ? new DoughnutSeriesLabel() : new PieSeriesLabel();
        }
        public string Name { get; set; }
        public string LegendName { get; set; }
        public SeriesPointCollection Points { get; } = new SeriesPointCollection();
        public SeriesViewBase View { get => view; set => view = value; }
        public SeriesLabelBase Label { get => label; set => label = value; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class HotTrackEventArgs : EventArgs
    {
        public object Object { get; }
        public bool Cancel { get; set; }
        public HotTrackEventArgs(object obj) { Object = obj; }
    }
    public delegate void HotTrackEventHandler(object sender, HotTrackEventArgs e);

    public class ChartHitInfo
    {
        public SeriesPoint SeriesPoint { get; internal set; }
        public Series Series { get; internal set; }
        public bool InSeriesPoint => SeriesPoint != null;
    }

    /// Draws its pie and doughnut series; a click on a slice selects the series.
    public class ChartControl : Panel, ISupportInitialize
    {
        Series[] series = new Series[0];
        static readonly Color[] Palette = { Color.FromArgb(0x4A, 0xAE, 0xCE), Color.FromArgb(0xE8, 0x6E, 0x4A), Color.FromArgb(0x8B, 0xC3, 0x4A), Color.FromArgb(0xF2, 0xB1, 0x34), Color.SlateBlue, Color.Gray };
        public ChartControl() { DoubleBuffered = true; ResizeRedraw = true; }
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel(null);
        public Legend Legend { get; } = new Legend();
        public BorderOptions BorderOptions { get; } = new BorderOptions();
        public ElementSelectionMode SelectionMode { get; set; }
        public new object DataBindings { get; set; }
        public Series[] SeriesSerializable { get => series; set { series = value ?? new Series[0]; Invalidate(); } }
        public event HotTrackEventHandler ObjectHotTracked;
        public event HotTrackEventHandler ObjectSelected;
        public void BeginInit() { }
        public void EndInit() { Invalidate(); }

        Rectangle PieBounds { get { int d = Math.Max(10, Math.Min(ClientSize.Width, ClientSize.Height) - 10); return new Rectangle((ClientSize.Width - d) / 2, (ClientSize.Height - d) / 2, d, d); } }
        static bool Doughnut(Series s) => s.View is DoughnutSeriesView;

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var s = series.FirstOrDefault(); if (s == null) return;
            var g = e.Graphics; g.SmoothingMode = SmoothingMode.AntiAlias;
            var r = PieBounds; double total = s.Points.Sum(p => Math.Max(0, p.Value)); float start = -90;
            if (Doughnut(s)) using (var hole = new GraphicsPath()) { var h = r; h.Inflate(-r.Width / 4, -r.Height / 4); hole.AddEllipse(h); g.ExcludeClip(new Region(hole)); }
            for (int i = 0; i < s.Points.Count; i++)
            {
                var p = s.Points[i];
                float sweep = total <= 0 ? (i == 0 ? 360 : 0) : (float)(360 * Math.Max(0, p.Value) / total);
                Color c = Palette[i % Palette.Length];
                if (!string.IsNullOrEmpty(p.ColorSerializable)) try { c = ColorTranslator.FromHtml(p.ColorSerializable); } catch (Exception) { }
                using (var b = new SolidBrush(c)) if (sweep > 0) g.FillPie(b, r, start, Math.Min(sweep, 359.99f));
                start += sweep;
            }
        }

        public ChartHitInfo CalcHitInfo(Point pt)
        {
            var hit = new ChartHitInfo(); var s = series.FirstOrDefault(); if (s == null) return hit;
            var r = PieBounds; double dx = pt.X - (r.X + r.Width / 2.0), dy = pt.Y - (r.Y + r.Height / 2.0), dist = Math.Sqrt(dx * dx + dy * dy);
            if (dist > r.Width / 2.0 || Doughnut(s) && dist < r.Width / 4.0) return hit;
            double angle = (Math.Atan2(dy, dx) * 180 / Math.PI + 90 + 360) % 360, total = s.Points.Sum(p => Math.Max(0, p.Value)), acc = 0;
            foreach (var p in s.Points)
            {
                acc += total <= 0 ? 360 : 360 * Math.Max(0, p.Value) / total;
                if (angle <= acc) { hit.Series = s; hit.SeriesPoint = p; break; }
            }
            return hit;
        }
        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            var h = CalcHitInfo(e.Location);
            if (h.Series == null) { Cursor = Cursors.Default; return; }
            var a = new HotTrackEventArgs(h.Series); ObjectHotTracked?.Invoke(this, a);
            Cursor = a.Cancel ? Cursors.Default : Cursors.Hand;
        }
        protected override void OnMouseClick(MouseEventArgs e)
        {
            var h = CalcHitInfo(e.Location);
            if (h.Series != null && SelectionMode != ElementSelectionMode.None) ObjectSelected?.Invoke(this, new HotTrackEventArgs(h.Series));
            base.OnMouseClick(e);
        }
    }
}
