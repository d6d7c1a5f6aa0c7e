// Stand-in for DevExpress WinForms (XtraBars): bars become MenuStrips built from their links, items raise ItemClick when clicked; navigation panes and bars switch pages; alerts and toasts show small windows.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;

namespace DevExpress.XtraBars
{
    public enum BarItemVisibility { Always, Never, OnlyInCustomizing, OnlyInRuntime }
    public enum BarItemPaintStyle { Standard, Caption, CaptionInMenu, CaptionGlyph }
    public enum BarDockStyle { None, Left, Top, Right, Bottom, Standalone }
    public enum BarLinkUserDefines { None = 0, Caption = 1, PaintStyle = 2, Width = 4, KeyTip = 8 }
    public enum BarItemEventFireMode { Default, Immediate, Postponed }

    public class ItemClickEventArgs : EventArgs
    {
        public BarItem Item { get; }
        public ItemClickEventArgs(BarItem item) { Item = item; }
    }
    public delegate void ItemClickEventHandler(object sender, ItemClickEventArgs e);

    public class BarItemImageOptions
    {
        public Image Image { get; set; }
        public Image LargeImage { get; set; }
    }
    public class StateAppearances
    {
        public AppearanceObject Normal { get; } = new AppearanceObject();
        public AppearanceObject Hovered { get; } = new AppearanceObject();
        public AppearanceObject Pressed { get; } = new AppearanceObject();
    }
    public class BarSubItemMenuAppearance
    {
        public StateAppearances AppearanceMenu { get; } = new StateAppearances();
        public AppearanceObject HeaderItemAppearance { get; } = new AppearanceObject();
        public AppearanceObject MenuCaption { get; } = new AppearanceObject();
    }


    public abstract class BarItem : Component
    {
        string caption = ""; BarItemVisibility vis; bool enabled = true;
        internal readonly List<ToolStripMenuItem> Links = new List<ToolStripMenuItem>();
        public string Name { get; set; }
        public int Id { get; set; }
        public BarManager Manager { get; set; }
        public string Caption { get => caption; set { caption = value; foreach (var l in Links) l.Text = value; } }
        public BarItemVisibility Visibility { get => vis; set { vis = value; foreach (var l in Links) l.Visible = value != BarItemVisibility.Never && value != BarItemVisibility.OnlyInCustomizing; } }
        public bool Enabled { get => enabled; set { enabled = value; foreach (var l in Links) l.Enabled = value; } }
        public BarItemImageOptions ImageOptions { get; } = new BarItemImageOptions();
        public StateAppearances ItemAppearance { get; } = new StateAppearances();
        public StateAppearances ItemInMenuAppearance { get; } = new StateAppearances();
        public BarItemPaintStyle PaintStyle { get; set; }
        public BarItemEventFireMode ItemClickFireMode { get; set; }
        public event ItemClickEventHandler ItemClick;
        internal void Click() => ItemClick?.Invoke(this, new ItemClickEventArgs(this));
        internal virtual ToolStripMenuItem Build(bool inMenu)
        {
            var t = new ToolStripMenuItem(caption) { Enabled = enabled, Visible = vis != BarItemVisibility.Never && vis != BarItemVisibility.OnlyInCustomizing };
            var img = ImageOptions.Image ?? ImageOptions.LargeImage;
            if (img != null && (inMenu || PaintStyle == BarItemPaintStyle.CaptionGlyph || PaintStyle == BarItemPaintStyle.Standard)) t.Image = img;
            var a = inMenu ? ItemInMenuAppearance.Normal : ItemAppearance.Normal;
            if (a.Font != null) t.Font = a.Font;
            if (!a.ForeColor.IsEmpty) t.ForeColor = a.ForeColor;
            Links.Add(t);
            t.Click += (s, e) => Click();
            return t;
        }
    }

    public class BarButtonItem : BarItem { }

    public class LinkPersistInfo
    {
        public BarItem Item { get; }
        internal bool BeginGroup { get; }
        public LinkPersistInfo() { }
        public LinkPersistInfo(BarItem item) { Item = item; }
        public LinkPersistInfo(BarItem item, bool beginGroup) { Item = item; BeginGroup = beginGroup; }
        public LinkPersistInfo(BarLinkUserDefines userDefines, bool beginGroup, BarItem item, bool visible) { Item = item; BeginGroup = beginGroup; }
        public LinkPersistInfo(BarLinkUserDefines userDefines, BarItem item, BarItemPaintStyle paintStyle) { Item = item; }
    }
    public class LinksInfo : Collection<LinkPersistInfo>
    {
        public void AddRange(LinkPersistInfo[] links) { foreach (var l in links) Add(l); }
        internal void Fill(ToolStripItemCollection into)
        {
            foreach (var l in this.Where(l => l.Item != null))
            {
                if (l.BeginGroup && into.Count > 0) into.Add(new ToolStripSeparator());
                into.Add(l.Item.Build(true));
            }
        }
    }

    public class BarSubItem : BarItem
    {
        public LinksInfo LinksPersistInfo { get; } = new LinksInfo();
        public BarSubItemMenuAppearance MenuAppearance { get; } = new BarSubItemMenuAppearance();
        public DefaultBoolean AllowDrawArrow { get; set; }
        public DefaultBoolean ShowNavigationHeader { get; set; }
        internal override ToolStripMenuItem Build(bool inMenu)
        {
            var t = base.Build(inMenu);
            LinksPersistInfo.Fill(t.DropDownItems);
            var f = MenuAppearance.AppearanceMenu.Normal;
            foreach (ToolStripItem i in t.DropDownItems) { if (f.Font != null) i.Font = f.Font; if (!f.ForeColor.IsEmpty) i.ForeColor = f.ForeColor; }
            return t;
        }
    }

    public class BarAppearances : StateAppearances { }
    public class BarOptions
    {
        public bool AllowQuickCustomization { get; set; } = true;
        public bool DrawDragBorder { get; set; } = true;
        public bool MultiLine { get; set; }
        public bool UseWholeRow { get; set; }
    }

    public class Bar
    {
        internal BarManager Manager;
        public string BarName { get; set; }
        public string Text { get; set; }
        public int DockCol { get; set; }
        public int DockRow { get; set; }
        public BarDockStyle DockStyle { get; set; } = BarDockStyle.Top;
        public Size FloatSize { get; set; }
        public StandaloneBarDockControl StandaloneBarDockControl { get; set; }
        public BarAppearances BarAppearance { get; } = new BarAppearances();
        public BarOptions OptionsBar { get; } = new BarOptions();
        public LinksInfo LinksPersistInfo { get; } = new LinksInfo();
        internal MenuStrip Build()
        {
            var m = new MenuStrip { Dock = System.Windows.Forms.DockStyle.Fill, Text = Text, GripStyle = ToolStripGripStyle.Hidden };
            var a = BarAppearance.Normal;
            if (a.Font != null) m.Font = a.Font;
            LinksPersistInfo.Fill(m.Items);
            if (!a.ForeColor.IsEmpty) foreach (ToolStripItem i in m.Items) i.ForeColor = a.ForeColor;
            return m;
        }
    }
    public class Bars : Collection<Bar>
    {
        public void AddRange(Bar[] bars) { foreach (var b in bars) Add(b); }
    }
    public class BarItems : Collection<BarItem>
    {
        public void AddRange(BarItem[] items) { foreach (var i in items) Add(i); }
    }
    public class BarDockControls : Collection<Control> { }

    public class BarDockControl : Panel
    {
        public BarManager Manager { get; set; }
        public BarDockControl() { Height = 0; }
    }
    public class StandaloneBarDockControl : BarDockControl { }

    /// Builds a MenuStrip for each bar into the dock control on the bar's side when initialisation ends.
    public class BarManager : Component, ISupportInitialize
    {
        public BarManager() { }
        public BarManager(IContainer container) { container?.Add(this); }
        public Bars Bars { get; } = new Bars();
        public BarItems Items { get; } = new BarItems();
        public BarDockControls DockControls { get; } = new BarDockControls();
        public Control Form { get; set; }
        public int MaxItemId { get; set; }
        public bool AllowShowToolbarsPopup { get; set; }
        public Bar MainMenu { get; set; }
        public void BeginInit() { }
        public void EndInit()
        {
            foreach (var i in Items) i.Manager = this;
            foreach (var b in Bars)
            {
                b.Manager = this;
                Control host = b.DockStyle == BarDockStyle.Standalone ? b.StandaloneBarDockControl
                    : DockControls.FirstOrDefault(d => d.Dock == (b.DockStyle == BarDockStyle.Bottom ? DockStyle.Bottom : b.DockStyle == BarDockStyle.Left ? DockStyle.Left : b.DockStyle == BarDockStyle.Right ? DockStyle.Right : DockStyle.Top));
                if (host == null) continue;
                var m = b.Build();
                host.Controls.Add(m);
                if (host.Dock == DockStyle.Left || host.Dock == DockStyle.Right) { m.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow; host.Width = Math.Max(host.Width, m.PreferredSize.Width); }
                else host.Height = Math.Max(host.Height, m.PreferredSize.Height);
            }
        }
    }

    public class PopupMenu : Component, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        public PopupMenu() { }
        public PopupMenu(IContainer container) { container?.Add(this); }
        public string Name { get; set; }
        public BarManager Manager { get; set; }
    }
}

namespace DevExpress.XtraBars.Navigation
{
    public enum CustomizationButtonVisibility { Default, Visible, Hidden }
    public enum ItemShowMode { Default, Image, ImageAndText, Text }

    public class NavigationPageProperties
    {
        public ItemShowMode ShowMode { get; set; }
        public bool ShowCollapseButton { get; set; } = true;
        public bool ShowExpandButton { get; set; } = true;
        public AppearanceObject AppearanceCaption { get; } = new AppearanceObject();
    }

    public abstract class NavigationPageBase : Panel
    {
        bool pageVisible = true;
        string caption;
        internal Button Button;
        public string Caption { get => caption; set { caption = value; if (Button != null) Button.Text = PageText ?? value; } }
        public string PageText { get; set; }
        public bool PageVisible { get => pageVisible; set { pageVisible = value; if (Button != null) Button.Visible = value; } }
        public NavigationPageProperties Properties { get; } = new NavigationPageProperties();
    }
    public class NavigationPage : NavigationPageBase { }

    public class NavigationPageCollection : Collection<NavigationPageBase>
    {
        readonly NavigationPane owner;
        internal NavigationPageCollection(NavigationPane o) { owner = o; }
        public void AddRange(NavigationPageBase[] pages) { foreach (var p in pages) if (!Contains(p)) Add(p); }
        protected override void InsertItem(int index, NavigationPageBase item) { base.InsertItem(index, item); owner.Register(item); }
    }

    public class NavigationPaneAppearances : XtraBars.StateAppearances { }
    public class TransitionAnimationProperties
    {
        public int FrameCount { get; set; }
        public int FrameInterval { get; set; }
    }

    /// A column of page buttons on the left and the selected page beside it.
    public class NavigationPane : Panel, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        readonly FlowLayoutPanel buttons = new FlowLayoutPanel { Dock = DockStyle.Left, Width = 48, FlowDirection = FlowDirection.TopDown, WrapContents = false, AutoScroll = true };
        int selected = -1;
        public NavigationPane() { Pages = new NavigationPageCollection(this); Controls.Add(buttons); }
        public NavigationPageCollection Pages { get; }
        public NavigationPaneAppearances AppearanceButton { get; } = new NavigationPaneAppearances();
        public NavigationPageProperties PageProperties { get; } = new NavigationPageProperties();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel(null);
        public TransitionAnimationProperties TransitionAnimationProperties { get; } = new TransitionAnimationProperties();
        public bool AllowTransitionAnimation { get; set; }
        public Utils.Animation.Transitions TransitionType { get; set; }
        public Size RegularSize { get; set; }
        public event EventHandler SelectedPageIndexChanged;
        protected override void OnControlAdded(ControlEventArgs e) { base.OnControlAdded(e); if (e.Control is NavigationPageBase p && !Pages.Contains(p)) Pages.Add(p); }
        internal void Register(NavigationPageBase p)
        {
            if (p.Button != null) return;
            if (p.Parent != this) Controls.Add(p);
            p.Dock = DockStyle.Fill; p.Visible = false;
            var b = new Button { Text = p.PageText ?? p.Caption ?? p.Name, Width = 44, Height = 44, Visible = p.PageVisible, FlatStyle = FlatStyle.Flat };
            if (AppearanceButton.Normal.Font != null) b.Font = AppearanceButton.Normal.Font;
            p.Button = b;
            b.Click += (s, e) => SelectedPage = p;
            buttons.Controls.Add(b);
            buttons.Width = Math.Max(buttons.Width, b.PreferredSize.Width + 8);
            foreach (Button x in buttons.Controls) x.Width = buttons.Width - 6;
            p.BringToFront();
        }
        public int SelectedPageIndex
        {
            get => selected;
            set
            {
                if (value == selected || value >= Pages.Count) return;
                selected = value;
                for (int i = 0; i < Pages.Count; i++) { Pages[i].Visible = i == value; if (Pages[i].Button != null) Pages[i].Button.BackColor = i == value ? SystemColors.Highlight : SystemColors.Control; }
                SelectedPageIndexChanged?.Invoke(this, EventArgs.Empty);
            }
        }
        public NavigationPageBase SelectedPage { get => selected >= 0 && selected < Pages.Count ? Pages[selected] : null; set => SelectedPageIndex = Pages.IndexOf(value); }
    }

    /// Shows one of its pages at a time.
    public class NavigationFrame : Panel, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        Control selected;
        protected override void OnControlAdded(ControlEventArgs e) { base.OnControlAdded(e); e.Control.Dock = DockStyle.Fill; e.Control.Visible = selected == null; if (selected == null) selected = e.Control; }
        public Control SelectedPage { get => selected; set { selected = value; foreach (Control c in Controls) c.Visible = c == value; } }
    }

    public class NavigationBarItem : Component
    {
        internal Button Button = new Button { AutoSize = true, FlatStyle = FlatStyle.Flat };
        public NavigationBarItem() { Button.Click += (s, e) => Owner?.Select(this); }
        internal OfficeNavigationBar Owner;
        public string Name { get; set; }
        public string Text { get => Button.Text; set => Button.Text = value; }
        public bool Visible { get => Button.Visible; set => Button.Visible = value; }
    }
    public class NavigationBarItemEventArgs : EventArgs
    {
        public NavigationBarItem Item { get; }
        public NavigationBarItemEventArgs(NavigationBarItem item) { Item = item; }
    }
    public class NavigationBarItemCollection : Collection<NavigationBarItem>
    {
        readonly OfficeNavigationBar owner;
        internal NavigationBarItemCollection(OfficeNavigationBar o) { owner = o; }
        public void AddRange(NavigationBarItem[] items) { foreach (var i in items) Add(i); }
        protected override void InsertItem(int index, NavigationBarItem item) { base.InsertItem(index, item); item.Owner = owner; owner.Controls.Add(item.Button); }
    }
    public class OptionsPeekFormButtonPanel
    {
        public PeekFormButtons Buttons { get; } = new PeekFormButtons();
    }
    public class PeekFormButtons : Collection<XtraEditors.ButtonPanel.IBaseButton>
    {
        public void AddRange(XtraEditors.ButtonPanel.IBaseButton[] buttons) { foreach (var b in buttons) Add(b); }
    }

    public class OfficeNavigationBar : FlowLayoutPanel, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        NavigationBarItem selected;
        public OfficeNavigationBar() { Items = new NavigationBarItemCollection(this); Height = 40; }
        public NavigationBarItemCollection Items { get; }
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel(null);
        public CustomizationButtonVisibility CustomizationButtonVisibility { get; set; }
        public OptionsPeekFormButtonPanel OptionsPeekFormButtonPanel { get; } = new OptionsPeekFormButtonPanel();
        public int PeekFormShowDelay { get; set; }
        public event EventHandler<NavigationBarItemEventArgs> SelectedItemChanged;
        public event EventHandler<NavigationBarItemEventArgs> ItemClick;
        internal void Select(NavigationBarItem i) { ItemClick?.Invoke(this, new NavigationBarItemEventArgs(i)); SelectedItem = i; }
        public NavigationBarItem SelectedItem
        {
            get => selected;
            set { if (selected == value) return; selected = value; foreach (var i in Items) i.Button.BackColor = i == value ? SystemColors.Highlight : SystemColors.Control; SelectedItemChanged?.Invoke(this, new NavigationBarItemEventArgs(value)); }
        }
    }
}

namespace DevExpress.XtraBars.Alerter
{
    /// Shows a small window in the bottom right corner of the screen for a few seconds.
    public class AlertControl : Component
    {
        public AlertControl() { }
        public AlertControl(IContainer container) { container?.Add(this); }
        public List<Form> AlertFormList { get; } = new List<Form>();
        public AppearanceObject AppearanceCaption { get; } = new AppearanceObject();
        public AppearanceObject AppearanceText { get; } = new AppearanceObject();
        public AppearanceObject AppearanceHotTrackedText { get; } = new AppearanceObject();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel(null);
        public void Show(Form owner, string caption, string text, string hotTrackedText, Image image, object tag)
        {
            var f = new Form { FormBorderStyle = FormBorderStyle.FixedToolWindow, Text = XtraEditors.XtraMessageBox.Plain(caption), ShowInTaskbar = false, TopMost = true, StartPosition = FormStartPosition.Manual, Size = new Size(320, 110), Tag = tag };
            f.Controls.Add(new Label { Dock = DockStyle.Fill, Text = XtraEditors.XtraMessageBox.Plain(text), Image = image, ImageAlign = ContentAlignment.MiddleLeft, TextAlign = ContentAlignment.MiddleCenter });
            var wa = Screen.PrimaryScreen.WorkingArea;
            f.Location = new Point(wa.Right - f.Width - 8, wa.Bottom - (f.Height + 8) * (AlertFormList.Count + 1));
            var t = new Timer { Interval = 7000 };
            t.Tick += (s, e) => { t.Dispose(); f.Close(); };
            f.FormClosed += (s, e) => AlertFormList.Remove(f);
            AlertFormList.Add(f);
            f.Show(owner); t.Start();
        }
    }
}

namespace DevExpress.XtraBars.ToastNotifications
{
    public enum ToastNotificationTemplate { Text01, Text02, Text03, Text04, ImageAndText01, ImageAndText02, ImageAndText03, ImageAndText04 }
    public interface IToastNotificationProperties
    {
        object ID { get; }
        string Header { get; }
        string Body { get; }
    }
    public class ToastNotification : IToastNotificationProperties
    {
        public object ID { get; set; }
        public string Header { get; set; }
        public string Body { get; set; }
        public Image Image { get; set; }
        public ToastNotificationTemplate Template { get; set; }
        public ToastNotification() { }
        public ToastNotification(string id, Image image, string header, string body, string body2, ToastNotificationTemplate template) { ID = id; Image = image; Header = header; Body = body; Template = template; }
    }
    public class ToastNotificationsManager : Component, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        public ToastNotificationsManager() { }
        public ToastNotificationsManager(IContainer container) { container?.Add(this); }
        public string ApplicationId { get; set; }
        public string ApplicationName { get; set; }
        public List<IToastNotificationProperties> Notifications { get; } = new List<IToastNotificationProperties>();
    }
}

namespace DevExpress.XtraBars.Ribbon
{
    public class RibbonPage : Component
    {
        public string Name { get; set; }
        public string Text { get; set; }
    }
    public class ApplicationMenu : Component, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        public ApplicationMenu() { }
        public ApplicationMenu(IContainer container) { container?.Add(this); }
        public string Name { get; set; }
    }
}
