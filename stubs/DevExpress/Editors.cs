// Stand-in for DevExpress WinForms (XtraEditors): each editor sits on its nearest WinForms control and holds, shows and returns its value.
using System;
using System.Collections;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    static class Tip
    {
        static readonly ToolTip tip = new ToolTip();
        internal static void Set(Control c, string text) => tip.SetToolTip(c, text);
        internal static bool Same(object a, object b) => a == null || a is DBNull ? b == null || b is DBNull : b != null && !(b is DBNull) && (a.Equals(b) || string.Equals(Convert.ToString(a), Convert.ToString(b), StringComparison.OrdinalIgnoreCase));
    }

    public class XtraForm : Form
    {
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel(null);
        public AppearanceObject Appearance { get; }
        public XtraForm() { Appearance = new AppearanceObject { Target = this }; }
        public ImageLayout BackgroundImageLayoutStore { get => BackgroundImageLayout; set => BackgroundImageLayout = value; }
        public Image BackgroundImageStore { get => BackgroundImage; set => BackgroundImage = value; }
    }

    public class XtraUserControl : UserControl
    {
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel(null);
        public AppearanceObject Appearance { get; }
        public XtraUserControl() { Appearance = new AppearanceObject { Target = this }; }
    }

    public static class XtraMessageBox
    {
        public static bool AllowHtmlText { get; set; }
        public static bool AllowCustomLookAndFeel { get; set; }
        static readonly Regex Tags = new Regex(@"</?(size|b|i|u|s|color|backcolor|font|href|image|sub|sup)(=[^>]*)?>", RegexOptions.IgnoreCase);
        internal static string Plain(string s) => s == null ? "" : Tags.Replace(Regex.Replace(s, @"<br\s*/?>", "\n", RegexOptions.IgnoreCase), "").Replace("&lt;", "<").Replace("&gt;", ">");
        public static DialogResult Show(string text) => MessageBox.Show(Plain(text));
        public static DialogResult Show(string text, string caption) => MessageBox.Show(Plain(text), Plain(caption));
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons) => MessageBox.Show(Plain(text), Plain(caption), buttons);
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) => MessageBox.Show(Plain(text), Plain(caption), buttons, icon);
        public static DialogResult Show(UserLookAndFeel lookAndFeel, string text) => Show(text);
        public static DialogResult Show(UserLookAndFeel lookAndFeel, string text, string caption) => Show(text, caption);
        public static DialogResult Show(UserLookAndFeel lookAndFeel, string text, string caption, MessageBoxButtons buttons) => Show(text, caption, buttons);
        public static DialogResult Show(UserLookAndFeel lookAndFeel, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) => Show(text, caption, buttons, icon);
    }

    public class LabelControl : Label
    {
        public AppearanceObject Appearance { get; }
        public LabelControl() { Appearance = new AppearanceObject { Target = this }; AutoSize = true; }
    }

    public class HyperlinkLabelControl : LinkLabel
    {
        public AppearanceObject Appearance { get; }
        string tip;
        public string ToolTip { get => tip; set { tip = value; Tip.Set(this, value); } }
        public HyperlinkLabelControl() { Appearance = new AppearanceObject { Target = this }; AutoSize = true; }
    }

    public class SimpleButton : Button
    {
        public AppearanceObject Appearance { get; }
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel(null);
        public BorderStyles ButtonStyle { get; set; }
        public DefaultBoolean ShowFocusRectangle { get; set; }
        public SimpleButton() { Appearance = new AppearanceObject { Target = this }; }
    }

    public class GroupControl : GroupBox, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        public AppearanceObject AppearanceCaption { get; } = new AppearanceObject();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel(null);
    }

    public class PanelControl : Panel, ISupportInitialize
    {
        public AppearanceObject Appearance { get; }
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel(null);
        BorderStyles border;
        public new BorderStyles BorderStyle { get => border; set { border = value; base.BorderStyle = value == BorderStyles.NoBorder ? System.Windows.Forms.BorderStyle.None : System.Windows.Forms.BorderStyle.FixedSingle; } }
        public PanelControl() { Appearance = new AppearanceObject { Target = this }; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class SidePanel : Panel
    {
        public AppearanceObject Appearance { get; }
        public DefaultBoolean AllowResize { get; set; }
        public SidePanel() { Appearance = new AppearanceObject { Target = this }; }
    }

    public class PopupContainerControl : Panel, ISupportInitialize
    {
        // Like the real control, the container only shows inside its editor's popup.
        public PopupContainerControl() { Visible = false; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class SplitContainerControl : SplitContainer
    {
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel(null);
        int pos = -1;
        public int SplitterPosition
        {
            get => pos < 0 ? SplitterDistance : pos;
            set { pos = value; Apply(); }
        }
        void Apply() { if (pos > 0) try { SplitterDistance = pos; } catch (Exception) { } }
        protected override void OnSizeChanged(EventArgs e) { base.OnSizeChanged(e); Apply(); }
    }

    public class ProgressBarControl : ProgressBar
    {
        public RepositoryItemProgressBar Properties { get; }
        public ProgressBarControl() { Properties = new RepositoryItemProgressBar { Owner = this }; }
        public new void PerformStep() { Step = Properties.Step; base.PerformStep(); }
    }

    public class TextEdit : TextBox
    {
        object editValue; bool setting;
        public RepositoryItemTextEdit Properties { get; }
        public event EventHandler EditValueChanged;
        public TextEdit() : this(new RepositoryItemTextEdit()) { }
        internal TextEdit(RepositoryItemTextEdit p) { Properties = p; p.Attach(this); }
        public object EditValue
        {
            get => editValue;
            set { editValue = value; setting = true; Text = value == null || value is DBNull ? "" : Properties.DisplayFormat.GetDisplayText(value); setting = false; }
        }
        protected override void OnTextChanged(EventArgs e)
        {
            if (!setting) editValue = Text;
            base.OnTextChanged(e);
            EditValueChanged?.Invoke(this, EventArgs.Empty);
        }
        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            if (Properties.Mask.MaskType == Mask.MaskType.Numeric && !char.IsControl(e.KeyChar) && !char.IsDigit(e.KeyChar) && e.KeyChar != '.' && e.KeyChar != '-') e.Handled = true;
            base.OnKeyPress(e);
        }
        // A date/time mask lets only a value of its format out of the editor ("0800" becomes "08:00"), a RegEx mask only text it matches; anything else goes back to what was there.
        string entered;
        protected override void OnEnter(EventArgs e) { entered = Text; base.OnEnter(e); }
        protected override void OnValidating(CancelEventArgs e)
        {
            var m = Properties.Mask.EditMask;
            if (entered != null && Text != entered && Properties.Refuses(Text)) Text = entered;
            if (Properties.Mask.MaskType == Mask.MaskType.DateTime && m.Length > 0 && entered != null && Text != entered)
                Text = DateTime.TryParseExact(Text.Trim(), new[] { m, m.Replace(":", "") }, System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, out var d) ? d.ToString(m) : entered;
            base.OnValidating(e);
        }
    }

    public class MemoEdit : TextEdit
    {
        public new RepositoryItemMemoEdit Properties => (RepositoryItemMemoEdit)base.Properties;
        public MemoEdit() : base(new RepositoryItemMemoEdit()) { Multiline = true; ScrollBars = ScrollBars.Vertical; }
    }

    public class ButtonEdit : TextEdit
    {
        public new RepositoryItemButtonEdit Properties => (RepositoryItemButtonEdit)base.Properties;
        public ButtonEdit() : base(new RepositoryItemButtonEdit()) { }
    }

    public class CheckEdit : CheckBox
    {
        public RepositoryItemCheckEdit Properties { get; }
        public CheckEdit() { Properties = new RepositoryItemCheckEdit { Owner = this }; Properties.Appearance.Target = this; }
        object assigned;
        // Only a ticked box is checked; a value that is neither checked nor unchecked leaves it grayed.
        public new bool Checked { get => CheckState == CheckState.Checked; set => base.Checked = value; }
        // The designer may set EditValue before ValueChecked/ValueUnchecked: the value is read again when they change.
        internal void Reapply() { if (assigned != null) EditValue = assigned; }
        public object EditValue
        {
            get => CheckState == CheckState.Indeterminate ? Properties.ValueGrayed : Checked ? Properties.ValueChecked : Properties.ValueUnchecked;
            set
            {
                assigned = value;
                if (Tip.Same(value, Properties.ValueChecked)) Checked = true;
                else if (value is bool b) Checked = b;
                else if (Tip.Same(value, Properties.ValueUnchecked)) Checked = false;
                else CheckState = Properties.NullStyle == StyleIndeterminate.Unchecked ? CheckState.Unchecked : CheckState.Indeterminate;
            }
        }
        protected override void OnClick(EventArgs e)
        {
            assigned = null;
            if (Properties.RadioGroupIndex >= 0 && Checked) { base.OnClick(e); return; }
            base.OnClick(e);
        }
        protected override void OnCheckedChanged(EventArgs e)
        {
            if (Checked && Properties.RadioGroupIndex >= 0 && Parent != null)
                foreach (var c in Parent.Controls.OfType<CheckEdit>())
                    if (c != this && c.Properties.RadioGroupIndex == Properties.RadioGroupIndex) c.Checked = false;
            base.OnCheckedChanged(e);
        }
        protected override void OnMouseUp(MouseEventArgs e)
        {
            if (Properties.RadioGroupIndex >= 0 && Checked) { AutoCheck = false; base.OnMouseUp(e); AutoCheck = !Properties.ReadOnly; return; }
            base.OnMouseUp(e);
        }
    }

    public class ToggleSwitch : CheckBox
    {
        public RepositoryItemToggleSwitch Properties { get; }
        public event EventHandler Toggled;
        public ToggleSwitch() { Properties = new RepositoryItemToggleSwitch { Owner = this }; Properties.Appearance.Target = this; Appearance = System.Windows.Forms.Appearance.Button; Properties.Sync(); }
        public bool IsOn { get => Checked; set => Checked = value; }
        public object EditValue
        {
            get => Checked ? Properties.ValueOn : Properties.ValueOff;
            set => Checked = value is bool b ? b : Tip.Same(value, Properties.ValueOn);
        }
        protected override void OnCheckedChanged(EventArgs e) { base.OnCheckedChanged(e); Properties.Sync(); Toggled?.Invoke(this, EventArgs.Empty); }
    }

    public class DateEdit : DateTimePicker
    {
        object editValue; bool setting;
        public RepositoryItemDateEdit Properties { get; }
        public event EventHandler EditValueChanged;
        public DateEdit() { Properties = new RepositoryItemDateEdit { Owner = this }; Properties.Appearance.Target = this; Format = DateTimePickerFormat.Custom; Show(null); }
        internal void Show(object v)
        {
            setting = true;
            if (v is DateTime d) { CustomFormat = Properties.Mask.EditMask.Length > 0 ? Properties.Mask.EditMask : "dd/MM/yyyy"; Value = d < MinDate ? MinDate : d > MaxDate ? MaxDate : d; }
            else CustomFormat = " ";
            setting = false;
        }
        public object EditValue
        {
            get => editValue;
            set { editValue = value is string s && DateTime.TryParse(s, out var d) ? d : value is DBNull ? null : value; Show(editValue); EditValueChanged?.Invoke(this, EventArgs.Empty); }
        }
        public DateTime DateTime { get => editValue is DateTime d ? d : DateTime.MinValue; set => EditValue = value; }
        protected override void OnValueChanged(EventArgs e)
        {
            if (!setting) { editValue = Properties.Mask.EditMask.IndexOfAny(new[] { 'H', 'h' }) < 0 ? Value.Date + (editValue is DateTime p ? p.TimeOfDay : TimeSpan.Zero) : Value; Show(editValue); EditValueChanged?.Invoke(this, EventArgs.Empty); }
            base.OnValueChanged(e);
        }
    }

    public class TimeEdit : DateTimePicker
    {
        object editValue; bool setting;
        public RepositoryItemTimeEdit Properties { get; }
        public TimeEdit() { Properties = new RepositoryItemTimeEdit { Owner = this }; Properties.Appearance.Target = this; Format = DateTimePickerFormat.Custom; CustomFormat = "HH:mm"; ShowUpDown = true; }
        public object EditValue
        {
            get => editValue;
            set
            {
                editValue = value is string s && DateTime.TryParse(s, out var d) ? d : value is TimeSpan t ? DateTime.Today + t : value;
                if (editValue is DateTime v) { setting = true; if (Properties.Mask.EditMask.Length > 0) CustomFormat = Properties.Mask.EditMask; Value = v < MinDate ? MinDate : v; setting = false; }
            }
        }
        public DateTime Time { get => editValue is DateTime d ? d : DateTime.MinValue; set => EditValue = value; }
        protected override void OnValueChanged(EventArgs e) { if (!setting) editValue = Value; base.OnValueChanged(e); }
    }

    public class ComboBoxEdit : ComboBox
    {
        object editValue; bool setting;
        public RepositoryItemComboBox Properties { get; }
        public ComboBoxEdit() { Properties = new RepositoryItemComboBox { Owner = this }; Properties.Appearance.Target = this; }
        internal void Reload()
        {
            setting = true; Items.Clear(); Items.AddRange(Properties.Items.ToArray()); MaxDropDownItems = Math.Max(1, Properties.DropDownRows); Show(); setting = false;
        }
        void Show()
        {
            setting = true;
            int i = Properties.Items.FindIndex(x => Tip.Same(x, editValue));
            SelectedIndex = i;
            if (i < 0) Text = editValue == null ? "" : Convert.ToString(editValue);
            setting = false;
        }
        public object EditValue { get => editValue; set { editValue = value is DBNull ? null : value; Show(); } }
        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            if (!setting && SelectedIndex >= 0) editValue = SelectedItem;
            base.OnSelectedIndexChanged(e);
        }
        protected override void OnTextChanged(EventArgs e) { if (!setting && SelectedIndex < 0 && Properties.TextEditStyle == TextEditStyles.Standard) editValue = Text; base.OnTextChanged(e); }
        protected override void OnKeyPress(KeyPressEventArgs e) { if (Properties.TextEditStyle != TextEditStyles.Standard || Properties.ReadOnly) e.Handled = true; base.OnKeyPress(e); }
    }

    public abstract class LookUpEditBase : ComboBox
    {
        object editValue; internal bool binding;
        public event EventHandler EditValueChanged;
        // A BindingContext of its own: lookups sharing one table keep their own selections.
        protected LookUpEditBase() { DropDownStyle = ComboBoxStyle.DropDownList; BindingContext = new BindingContext(); }
        internal void Bind(object source, string display, string value)
        {
            binding = true;
            try
            {
                if (!ReferenceEquals(DataSource, source)) { DataSource = null; DisplayMember = display ?? ""; ValueMember = value ?? ""; DataSource = source; }
                else { DisplayMember = display ?? ""; ValueMember = value ?? ""; }
            }
            catch (ArgumentException) { }
            binding = false; Show();
        }
        void Show()
        {
            binding = true;
            try { if (editValue == null || DataSource == null) SelectedIndex = -1; else { SelectedValue = editValue; if (!Tip.Same(SelectedValue, editValue)) SelectedIndex = -1; } } catch (Exception) { }
            binding = false;
        }
        public object EditValue
        {
            get => editValue;
            set { bool ch = !Tip.Same(editValue, value); editValue = value is DBNull ? null : value; Show(); if (ch) EditValueChanged?.Invoke(this, EventArgs.Empty); }
        }
        public int ItemIndex { get => SelectedIndex; set { SelectedIndex = value < Items.Count ? value : -1; } }
        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            if (!binding && SelectedIndex >= 0) { editValue = string.IsNullOrEmpty(ValueMember) ? SelectedItem : SelectedValue; EditValueChanged?.Invoke(this, EventArgs.Empty); }
            base.OnSelectedIndexChanged(e);
        }
        protected override void OnBindingContextChanged(EventArgs e) { binding = true; base.OnBindingContextChanged(e); binding = false; Show(); }
    }

    public class LookUpEdit : LookUpEditBase
    {
        public RepositoryItemLookUpEdit Properties { get; }
        public LookUpEdit() { Properties = new RepositoryItemLookUpEdit { Owner = this }; Properties.Appearance.Target = this; }
    }

    public class GridLookUpEdit : LookUpEditBase
    {
        public RepositoryItemGridLookUpEdit Properties { get; }
        public GridLookUpEdit() { Properties = new RepositoryItemGridLookUpEdit { Owner = this }; Properties.Appearance.Target = this; }
    }

    public class PictureEdit : PictureBox
    {
        public RepositoryItemPictureEdit Properties { get; }
        public event EventHandler EditValueChanged;
        public object MenuManager { get; set; }
        public PictureEdit()
        {
            Properties = new RepositoryItemPictureEdit { Owner = this }; SizeMode = PictureBoxSizeMode.Zoom;
            var m = new ContextMenuStrip();
            m.Items.Add("Load...", null, (s, e) => { using (var d = new OpenFileDialog { Filter = "Images|*.bmp;*.jpg;*.jpeg;*.png;*.gif|All files|*.*" }) if (d.ShowDialog() == DialogResult.OK) EditValue = File.ReadAllBytes(d.FileName); });
            m.Items.Add("Clear", null, (s, e) => EditValue = null);
            ContextMenuStrip = m;
        }
        public object EditValue
        {
            get
            {
                if (Image == null) return null;
                if (Properties.PictureStoreMode == PictureStoreMode.Image) return Image;
                using (var ms = new MemoryStream()) { Image.Save(ms, System.Drawing.Imaging.ImageFormat.Png); return ms.ToArray(); }
            }
            set
            {
                if (value is byte[] b && b.Length > 0) { try { using (var ms = new MemoryStream(b)) Image = new Bitmap(Image.FromStream(ms)); } catch (ArgumentException) { Image = null; } }
                else Image = value as Image;
                EditValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }
    }

    public class ListBoxControl : ListBox, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        public AppearanceObject Appearance { get; }
        public ListBoxControl() { Appearance = new AppearanceObject { Target = this }; }
    }

    /// A text box with a drop-down button that opens a popup control.
    public abstract class PopupHostEdit : UserControl
    {
        protected readonly TextBox box = new TextBox { Dock = DockStyle.Fill, ReadOnly = true, BackColor = SystemColors.Window };
        readonly Button btn = new Button { Dock = DockStyle.Right, Width = 20, Text = "▾" };
        ToolStripDropDown drop;
        object editValue;
        string tip;
        public string ToolTip { get => tip; set { tip = value; Tip.Set(box, value); } }
        protected PopupHostEdit() { Controls.Add(box); Controls.Add(btn); Height = 21; btn.Click += (s, e) => ShowPopup(); box.Click += (s, e) => ShowPopup(); }
        public object EditValue { get => editValue; set { editValue = value is DBNull ? null : value; box.Text = value == null ? "" : Convert.ToString(value); } }
        public override string Text { get => box.Text; set => box.Text = value; }
        protected abstract Control PopupContent();
        protected abstract object Result(object current);
        protected virtual bool Opening() => true;
        void ShowPopup()
        {
            var c = PopupContent();
            if (c == null || !Opening()) return;
            var host = new ToolStripControlHost(c) { AutoSize = false, Size = c.Size, Margin = Padding.Empty, Padding = Padding.Empty };
            c.Visible = true; c.Location = Point.Empty;
            drop = new ToolStripDropDown { Padding = Padding.Empty };
            drop.Items.Add(host);
            drop.Closed += (s, e) => { drop.Items.Clear(); EditValue = Result(EditValue); };
            drop.Show(this, new Point(0, Height));
        }
    }

    public class PopupContainerEdit : PopupHostEdit
    {
        public RepositoryItemPopupContainerEdit Properties { get; } = new RepositoryItemPopupContainerEdit();
        public event QueryResultValueEventHandler QueryResultValue;
        public event CancelEventHandler QueryPopUp;
        protected override Control PopupContent() => Properties.PopupControl;
        protected override bool Opening() { var e = new CancelEventArgs(); QueryPopUp?.Invoke(this, e); return !e.Cancel; }
        protected override object Result(object current) { var e = new QueryResultValueEventArgs { Value = current }; QueryResultValue?.Invoke(this, e); return e.Value; }
    }

    public class CheckedComboBoxEdit : PopupHostEdit
    {
        readonly CheckedListBox list = new CheckedListBox { CheckOnClick = true, Size = new Size(220, 160) };
        public RepositoryItemCheckedComboBoxEdit Properties { get; } = new RepositoryItemCheckedComboBoxEdit();
        protected override Control PopupContent()
        {
            var p = Properties; list.Items.Clear();
            var cur = Convert.ToString(EditValue).Split(p.SeparatorChar).Select(x => x.Trim()).ToList();
            var cm = BindingContext != null && p.DataSource != null ? (CurrencyManager)BindingContext[p.DataSource] : null;
            if (cm != null)
                foreach (var row in cm.List)
                {
                    var v = Field(row, p.ValueMember); var t = Field(row, p.DisplayMember);
                    list.Items.Add(new Item { Value = v, Text = Convert.ToString(t) }, cur.Contains(Convert.ToString(v).Trim()));
                }
            list.Width = Math.Max(Width, 120);
            return list;
        }
        static object Field(object row, string name) => string.IsNullOrEmpty(name) ? row : TypeDescriptor.GetProperties(row)[name]?.GetValue(row);
        protected override object Result(object current) => string.Join(Properties.SeparatorChar + " ", list.CheckedItems.Cast<Item>().Select(i => Convert.ToString(i.Value)));
        class Item { public object Value; public string Text; public override string ToString() => Text; }
    }

    public class NavigatorButtonClickEventArgs : EventArgs
    {
        public NavigatorButton Button { get; internal set; }
        public bool Handled { get; set; }
    }
    public delegate void NavigatorButtonClickEventHandler(object sender, NavigatorButtonClickEventArgs e);
    public enum NavigatorButtonType { First, PrevPage, Prev, Next, NextPage, Last, Append, Remove, Edit, EndEdit, CancelEdit, Custom }

    public class NavigatorButton
    {
        internal Button Control;
        bool visible = true, enabled = true;
        public NavigatorButtonType ButtonType { get; }
        internal NavigatorButton(NavigatorButtonType t) { ButtonType = t; }
        public bool Visible { get => visible; set { visible = value; if (Control != null) Control.Visible = value; } }
        public bool Enabled { get => enabled; set { enabled = value; if (Control != null) Control.Enabled = value; } }
    }

    public class NavigatorButtons
    {
        internal NavigatorButton First { get; } = new NavigatorButton(NavigatorButtonType.First);
        internal NavigatorButton Prev { get; } = new NavigatorButton(NavigatorButtonType.Prev);
        internal NavigatorButton Next { get; } = new NavigatorButton(NavigatorButtonType.Next);
        internal NavigatorButton Last { get; } = new NavigatorButton(NavigatorButtonType.Last);
        public NavigatorButton Append { get; } = new NavigatorButton(NavigatorButtonType.Append);
        public NavigatorButton Remove { get; } = new NavigatorButton(NavigatorButtonType.Remove);
        public NavigatorButton Edit { get; } = new NavigatorButton(NavigatorButtonType.Edit);
        public NavigatorButton EndEdit { get; } = new NavigatorButton(NavigatorButtonType.EndEdit);
        public NavigatorButton CancelEdit { get; } = new NavigatorButton(NavigatorButtonType.CancelEdit);
        internal NavigatorButton[] All => new[] { First, Prev, Next, Last, Append, Remove, Edit, EndEdit, CancelEdit };
    }

    /// The strip of record buttons under a grid.
    public class ControlNavigator : FlowLayoutPanel
    {
        public NavigatorButtons Buttons { get; } = new NavigatorButtons();
        public event NavigatorButtonClickEventHandler ButtonClick;
        static readonly string[] Glyph = { "|◀", "◀", "▶", "▶|", "+", "−", "✎", "✔", "✖" };
        internal ControlNavigator(Action<NavigatorButtonType> act)
        {
            Height = 26; Dock = DockStyle.Bottom; WrapContents = false;
            var all = Buttons.All;
            for (int i = 0; i < all.Length; i++)
            {
                var nb = all[i];
                var b = new Button { Text = Glyph[i], Width = 30, Height = 22, Margin = new Padding(1), Visible = nb.Visible, Enabled = nb.Enabled };
                nb.Control = b;
                b.Click += (s, e) => { var a = new NavigatorButtonClickEventArgs { Button = nb }; ButtonClick?.Invoke(this, a); if (!a.Handled) act(nb.ButtonType); };
                Controls.Add(b);
            }
        }
    }

    public class TileControl : FlowLayoutPanel
    {
        public TileGroupCollection Groups { get; }
        public TileItemAppearances AppearanceItem { get; } = new TileItemAppearances();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel(null);
        public int MaxId { get; set; }
        public TileControl() { Groups = new TileGroupCollection(this); AutoScroll = true; }
        internal void Rebuild()
        {
            SuspendLayout(); Controls.Clear();
            foreach (var g in Groups) if (g.Visible) foreach (var i in g.Items) Controls.Add(i.Button);
            ResumeLayout();
        }
    }

    public class TileGroupCollection : Collection<TileGroup>
    {
        readonly TileControl owner;
        internal TileGroupCollection(TileControl o) { owner = o; }
        protected override void InsertItem(int index, TileGroup item) { item.Owner = owner; base.InsertItem(index, item); owner.Rebuild(); }
    }

    public class TileGroup : Component
    {
        internal TileControl Owner;
        bool visible = true;
        public string Name { get; set; }
        public string Text { get; set; }
        public bool Visible { get => visible; set { visible = value; Owner?.Rebuild(); } }
        public TileItemCollection Items { get; }
        public TileGroup() { Items = new TileItemCollection(this); }
    }

    public class TileItemCollection : Collection<TileItem>
    {
        readonly TileGroup owner;
        internal TileItemCollection(TileGroup o) { owner = o; }
        protected override void InsertItem(int index, TileItem item) { base.InsertItem(index, item); owner.Owner?.Rebuild(); }
    }

    public class TileItemAppearances
    {
        public AppearanceObject Normal { get; } = new AppearanceObject();
    }

    public enum TileItemSize { Default, Small, Medium, Wide, Large }
    public enum TileItemContentAlignment { Default, TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight, Manual }
    public enum TileItemContentAnimationType { Default, None, Fade, ScrollLeft, ScrollTop, ScrollRight, ScrollDown }
    public enum TileItemElementImageBorderMode { Default, None, Inner, Outer }

    public class TileItemEventArgs : EventArgs { public TileItem Item { get; internal set; } }
    public delegate void TileItemClickEventHandler(object sender, TileItemEventArgs e);

    public class TileItem : Component
    {
        internal readonly Button Button = new Button { Margin = new Padding(6), FlatStyle = FlatStyle.Flat };
        TileItemSize size;
        public TileItem() { Elements = new TileItemElementCollection(this); Size(); Button.Click += (s, e) => ItemClick?.Invoke(this, new TileItemEventArgs { Item = this }); }
        public string Name { get; set; }
        public int Id { get; set; }
        public string Text { get => Button.Text; set => Button.Text = value; }
        public TileItemAppearances AppearanceItem { get; } = new TileItemAppearances();
        public TileItemElementCollection Elements { get; }
        public Collection<TileItemFrame> Frames { get; } = new Collection<TileItemFrame>();
        public SuperToolTip SuperTip { get; set; }
        public TileItemSize ItemSize { get => size; set { size = value; Size(); } }
        public event TileItemClickEventHandler ItemClick;
        void Size() { Button.Size = new Size(size == TileItemSize.Wide ? 250 : 120, 120); }
        internal void Refresh()
        {
            Button.Text = string.Join("\n", Elements.Select(x => x.Text).Where(x => !string.IsNullOrEmpty(x)));
            Button.Image = Elements.Select(x => x.Image).FirstOrDefault(x => x != null);
            Button.TextImageRelation = TextImageRelation.ImageAboveText;
            var f = AppearanceItem.Normal.Font; if (f != null) Button.Font = f;
        }
    }

    public class TileItemElementCollection : Collection<TileItemElement>
    {
        readonly TileItem owner;
        internal TileItemElementCollection(TileItem o) { owner = o; }
        protected override void InsertItem(int index, TileItemElement item) { item.Owner = owner; base.InsertItem(index, item); owner?.Refresh(); }
    }

    public class TileItemElement
    {
        internal TileItem Owner; string text; Image image;
        public string Text { get => text; set { text = value; Owner?.Refresh(); } }
        public Image Image { get => image; set { image = value; Owner?.Refresh(); } }
        public TileItemContentAlignment TextAlignment { get; set; }
        public TileItemContentAlignment ImageAlignment { get; set; }
        public Point ImageLocation { get; set; }
        public TileItemElementImageBorderMode ImageBorder { get; set; }
        public TileItemAppearances Appearance { get; } = new TileItemAppearances();
    }

    public class TileItemFrame
    {
        public Collection<TileItemElement> Elements { get; } = new Collection<TileItemElement>();
        public Image Image { get; set; }
        public TileItemContentAnimationType Animation { get; set; }
        public int Interval { get; set; }
    }
}

namespace DevExpress.XtraEditors.Controls
{
    public enum BorderStyles { Default, NoBorder, Simple, Flat, HotFlat, UltraFlat, Style3D, Office2003 }
    public enum ButtonPredefines { Glyph = -5, Close = -4, Right = -3, Left = -2, Up = -1, Down = 0, Ellipsis = 1, Delete = 2, OK = 3, Plus = 4, Minus = 5, Redo = 6, Undo = 7, Combo = 8, SpinUp = 9, SpinDown = 10, SpinRight = 11, SpinLeft = 12, DropDown = 13, Separator = 14, Clear = 15, Search = 16 }
    public enum CheckStyles { Standard, Style1, Style2, Style3, Style4, Style5, Style6, Style7, Style8, Style9, Style10, Style11, Style12, Style13, Style14, Style15, Style16, UserDefined, Radio, Default, CheckBox1 }
    public enum StyleIndeterminate { Inactive, Grayed, Unchecked }
    public enum TextEditStyles { Standard, DisableTextEditor, HideTextEditor }
    public enum PictureSizeMode { Clip, Stretch, Zoom, StretchHorizontal, StretchVertical, Squeeze }
    public enum PictureStoreMode { Default, Image, ByteArray }
    public enum CameraMenuItemVisibility { Auto, Always, Never }

    public class QueryResultValueEventArgs : EventArgs { public object Value { get; set; } }
    public delegate void QueryResultValueEventHandler(object sender, QueryResultValueEventArgs e);
    public class ButtonPressedEventArgs : EventArgs
    {
        public EditorButton Button { get; }
        public ButtonPressedEventArgs(EditorButton button) { Button = button; }
    }
    public delegate void ButtonPressedEventHandler(object sender, ButtonPressedEventArgs e);

    public class EditorButtonImageOptions { public Image Image { get; set; } }

    public class EditorButton
    {
        public string Caption { get; set; }
        public bool Visible { get; set; } = true;
        public bool Enabled { get; set; } = true;
        public EditorButton() { }
        public EditorButton(ButtonPredefines kind) { }
        public EditorButton(ButtonPredefines kind, string caption, int width, bool enabled, bool visible, bool isLeft, EditorButtonImageOptions imageOptions) { Caption = caption; Enabled = enabled; Visible = visible; }
    }

    public class EditorButtonCollection : Collection<EditorButton>
    {
        public void AddRange(EditorButton[] buttons) { foreach (var b in buttons) Add(b); }
    }

    public class LookUpColumnInfo
    {
        public string FieldName { get; set; }
        public string Caption { get; set; }
        public int Width { get; set; }
        public LookUpColumnInfo() { }
        public LookUpColumnInfo(string fieldName, string caption) { FieldName = fieldName; Caption = caption; }
        public LookUpColumnInfo(string fieldName, string caption, int width, FormatType formatType, string formatString, bool visible, HorzAlignment alignment) : this(fieldName, caption) { Width = width; }
        public LookUpColumnInfo(string fieldName, string caption, int width, FormatType formatType, string formatString, bool visible, HorzAlignment alignment, Data.ColumnSortOrder sortOrder) : this(fieldName, caption) { Width = width; }
    }

    public class LookUpColumnInfoCollection : Collection<LookUpColumnInfo>
    {
        public void AddRange(LookUpColumnInfo[] columns) { foreach (var c in columns) Add(c); }
    }
}

namespace DevExpress.XtraEditors.Mask
{
    public enum MaskType { None, DateTime, DateTimeAdvancingCaret, Numeric, RegEx, Regular, Simple, Custom, TimeSpan }

    public class MaskProperties
    {
        public MaskType MaskType { get; set; }
        public string EditMask { get; set; } = "";
        public bool UseMaskAsDisplayFormat { get; set; }
        public char PlaceHolder { get; set; } = '_';
    }
}

namespace DevExpress.XtraEditors.Repository
{
    using DevExpress.XtraEditors.Mask;

    public enum TimeEditStyle { SpinButtons, TouchUI }

    public abstract class RepositoryItem : Component, ISupportInitialize
    {
        internal Control Owner;
        bool readOnly;
        public string Name { get; set; }
        public bool AutoHeight { get; set; } = true;
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceFocused { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDisabled { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDropDown { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDropDownHeader { get; } = new AppearanceObject();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel(null);
        public EditorButtonCollection Buttons { get; } = new EditorButtonCollection();
        public string NullText { get; set; } = "";
        public BorderStyles BorderStyle { get; set; }
        public bool AllowFocused { get; set; } = true;
        public object Tag { get; set; }
        public bool ReadOnly
        {
            get => readOnly;
            set { readOnly = value; if (Owner is TextBoxBase t) t.ReadOnly = value; else if (Owner is CheckBox c) c.AutoCheck = !value; else if (Owner != null && !(Owner is ProgressBar)) Owner.Enabled = !value; }
        }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class RepositoryItemProgressBar : RepositoryItem
    {
        ProgressBar Bar => (ProgressBar)Owner;
        public int Maximum { get => Bar.Maximum; set => Bar.Maximum = value; }
        public int Step { get; set; } = 10;
    }

    public class RepositoryItemTextEdit : RepositoryItem
    {
        int maxLength; CharacterCasing casing; char pwd;
        TextBox Box => Owner as TextBox;
        internal void Attach(TextBox t) { Owner = t; Appearance.Target = t; }
        public int MaxLength { get => maxLength; set { maxLength = value; if (Box != null) Box.MaxLength = value <= 0 ? 32767 : value; } }
        public CharacterCasing CharacterCasing { get => casing; set { casing = value; if (Box != null) Box.CharacterCasing = value; } }
        public char PasswordChar { get => pwd; set { pwd = value; if (Box != null) Box.PasswordChar = value; } }
        public MaskProperties Mask { get; } = new MaskProperties();
        public DefaultBoolean AllowNullInput { get; set; }
        public FormatInfo DisplayFormat { get; } = new FormatInfo();
        public FormatInfo EditFormat { get; } = new FormatInfo();
        internal bool Refuses(string text) => Mask.MaskType == MaskType.RegEx && text.Length > 0 && !Regex.IsMatch(text, "^(?:" + Mask.EditMask + ")$");
    }

    public class RepositoryItemMemoEdit : RepositoryItemTextEdit { }

    public class RepositoryItemButtonEdit : RepositoryItemTextEdit
    {
        public TextEditStyles TextEditStyle { get; set; }
        public event ButtonPressedEventHandler ButtonClick;
        public event EventHandler Click;
        internal void RaiseButtonClick(object sender, EditorButton b) { Click?.Invoke(sender, EventArgs.Empty); ButtonClick?.Invoke(sender, new ButtonPressedEventArgs(b)); }
    }

    public class RepositoryItemHyperLinkEdit : RepositoryItemTextEdit { }

    public class RepositoryItemComboBox : RepositoryItemButtonEdit
    {
        int rows = 7;
        public ComboBoxItemCollection Items { get; }
        public int DropDownRows { get => rows; set { rows = value; (Owner as ComboBoxEdit)?.Reload(); } }
        public RepositoryItemComboBox() { Items = new ComboBoxItemCollection(() => (Owner as ComboBoxEdit)?.Reload()); }
    }

    public class ComboBoxItemCollection : Collection<object>
    {
        readonly Action changed;
        internal ComboBoxItemCollection(Action changed) { this.changed = changed; }
        public void AddRange(object[] items) { foreach (var i in items) Items.Add(i); changed(); }
        internal object[] ToArray() => Items.ToArray();
        internal int FindIndex(Predicate<object> p) => ((System.Collections.Generic.List<object>)Items).FindIndex(p);
        protected override void InsertItem(int index, object item) { base.InsertItem(index, item); changed(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); changed(); }
        protected override void ClearItems() { base.ClearItems(); changed(); }
    }

    public class RepositoryItemTimeEdit : RepositoryItemButtonEdit
    {
        public TimeEditStyle TimeEditStyle { get; set; }
    }

    public class RepositoryItemTimeSpanEdit : RepositoryItemTimeEdit { }

    public class RepositoryItemDateEdit : RepositoryItemButtonEdit
    {
        public RepositoryItemTimeEdit CalendarTimeProperties { get; } = new RepositoryItemTimeEdit();
    }

    public abstract class RepositoryItemLookUpEditBase : RepositoryItemButtonEdit
    {
        object source; string display, value;
        public object DataSource { get => source; set { source = value; Sync(); } }
        public string DisplayMember { get => display; set { display = value; Sync(); } }
        public string ValueMember { get => this.value; set { this.value = value; Sync(); } }
        void Sync() { if (Owner is LookUpEditBase l && source != null) l.Bind(source, display, this.value); }
    }

    public class RepositoryItemLookUpEdit : RepositoryItemLookUpEditBase
    {
        public LookUpColumnInfoCollection Columns { get; } = new LookUpColumnInfoCollection();
    }

    public class RepositoryItemGridLookUpEdit : RepositoryItemLookUpEditBase
    {
        public XtraGrid.Views.Grid.GridView View { get; set; } = new XtraGrid.Views.Grid.GridView();
        public string KeyMember { get; set; }
        public DefaultBoolean AcceptEditorTextAsNewValue { get; set; }
    }

    public class RepositoryItemCheckEdit : RepositoryItem
    {
        string caption;
        public string Caption { get => caption; set { caption = value; if (Owner != null) Owner.Text = value; } }
        public CheckStyles CheckStyle { get; set; }
        object valueChecked = true, valueUnchecked = false;
        public object ValueChecked { get => valueChecked; set { valueChecked = value; (Owner as CheckEdit)?.Reapply(); } }
        public object ValueUnchecked { get => valueUnchecked; set { valueUnchecked = value; (Owner as CheckEdit)?.Reapply(); } }
        public object ValueGrayed { get; set; }
        public string DisplayValueChecked { get; set; }
        public string DisplayValueUnchecked { get; set; }
        public string DisplayValueGrayed { get; set; }
        public StyleIndeterminate NullStyle { get; set; }
        public int RadioGroupIndex { get; set; } = -1;
    }

    public class RepositoryItemToggleSwitch : RepositoryItem
    {
        string on = "On", off = "Off";
        public string OnText { get => on; set { on = value; Sync(); } }
        public string OffText { get => off; set { off = value; Sync(); } }
        public object ValueOn { get; set; } = true;
        public object ValueOff { get; set; } = false;
        internal void Sync() { if (Owner is CheckBox c) c.Text = c.Checked ? on : off; }
    }

    public class RepositoryItemPictureEdit : RepositoryItem
    {
        PictureSizeMode mode = PictureSizeMode.Clip;
        public PictureSizeMode SizeMode
        {
            get => mode;
            set { mode = value; if (Owner is PictureBox p) p.SizeMode = value == PictureSizeMode.Stretch ? PictureBoxSizeMode.StretchImage : value == PictureSizeMode.Clip ? PictureBoxSizeMode.Normal : PictureBoxSizeMode.Zoom; }
        }
        public PictureStoreMode PictureStoreMode { get; set; }
        public CameraMenuItemVisibility ShowCameraMenuItem { get; set; }
        public Image InitialImage { get; set; }
        public int ZoomPercent { get; set; }
    }

    public class RepositoryItemPopupContainerEdit : RepositoryItemButtonEdit
    {
        public PopupContainerControl PopupControl { get; set; }
    }

    public class RepositoryItemCheckedComboBoxEdit : RepositoryItemButtonEdit
    {
        public object DataSource { get; set; }
        public string DisplayMember { get; set; }
        public string ValueMember { get; set; }
        internal char SeparatorChar = ',';
        public bool AllowMultiSelect { get; set; }
    }
}
