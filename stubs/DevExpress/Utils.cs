// Stand-in for DevExpress WinForms (Utils, LookAndFeel, Skins): appearance and skin settings are kept and do nothing else.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public enum DefaultBoolean { True, False, Default }
    public enum HorzAlignment { Default, Near, Center, Far }
    public enum VertAlignment { Default, Top, Center, Bottom }
    public enum WordWrap { Default, Wrap, NoWrap }
    public enum Trimming { Default, None, Character, Word, EllipsisCharacter, EllipsisWord, EllipsisPath }
    public enum FormatType { None, Numeric, DateTime, Custom }

    public class TextOptions
    {
        public HorzAlignment HAlignment { get; set; }
        public VertAlignment VAlignment { get; set; }
        public WordWrap WordWrap { get; set; }
        public Trimming Trimming { get; set; }
    }

    public class AppearanceOptions
    {
        public bool UseFont { get; set; }
        public bool UseForeColor { get; set; }
        public bool UseBackColor { get; set; }
        public bool UseBorderColor { get; set; }
        public bool UseTextOptions { get; set; }
    }

    public class AppearanceObject
    {
        internal Control Target;
        Font font; Color fore, back;
        public Font Font { get => font; set { font = value; if (Target != null && value != null) Target.Font = value; } }
        public Color ForeColor { get => fore; set { fore = value; if (Target != null && !value.IsEmpty) Target.ForeColor = value; } }
        public Color BackColor { get => back; set { back = value; if (Target != null && !value.IsEmpty) try { Target.BackColor = value; } catch (ArgumentException) { } } }
        public Color BackColor2 { get; set; }
        public Color BorderColor { get; set; }
        public AppearanceOptions Options { get; } = new AppearanceOptions();
        public TextOptions TextOptions { get; } = new TextOptions();
        public AppearanceObject() { }
        public AppearanceObject(AppearanceObject source) { font = source.font; fore = source.fore; back = source.back; BackColor2 = source.BackColor2; BorderColor = source.BorderColor; }
        public Brush GetForeBrush(Drawing.GraphicsCache cache) => new SolidBrush(fore.IsEmpty ? SystemColors.ControlText : fore);
        public StringFormat GetStringFormat()
        {
            var f = new StringFormat { Trimming = TextOptions.Trimming == Trimming.Word ? StringTrimming.Word : StringTrimming.EllipsisCharacter, LineAlignment = StringAlignment.Center };
            f.Alignment = TextOptions.HAlignment == HorzAlignment.Center ? StringAlignment.Center : TextOptions.HAlignment == HorzAlignment.Far ? StringAlignment.Far : StringAlignment.Near;
            if (TextOptions.WordWrap != WordWrap.Wrap) f.FormatFlags |= StringFormatFlags.NoWrap;
            return f;
        }
        public void DrawBackground(Drawing.GraphicsCache cache, Rectangle bounds) { if (!back.IsEmpty) using (var b = new SolidBrush(back)) cache.Graphics.FillRectangle(b, bounds); }
        public void DrawString(Drawing.GraphicsCache cache, string text, Rectangle bounds) { using (var b = GetForeBrush(cache)) cache.Graphics.DrawString(text, font ?? Control.DefaultFont, b, bounds, GetStringFormat()); }
    }

    public class FormatInfo
    {
        public FormatType FormatType { get; set; }
        public string FormatString { get; set; } = "";
        internal string GetDisplayText(object value)
        {
            if (value == null || value is DBNull) return "";
            if (FormatType != FormatType.None && FormatString.Length > 0 && value is IFormattable f)
                return FormatString.Contains("{") ? string.Format(FormatString, value) : f.ToString(FormatString, null);
            return Convert.ToString(value);
        }
    }
}

namespace DevExpress.LookAndFeel
{
    public enum LookAndFeelStyle { Flat, UltraFlat, Style3D, Office2003, Skin }

    public class UserLookAndFeel : DevExpress.Skins.ISkinProvider
    {
        public static UserLookAndFeel Default { get; } = new UserLookAndFeel(null);
        public UserLookAndFeel(object owner) { }
        public string SkinName { get; set; } = "";
        public bool UseDefaultLookAndFeel { get; set; } = true;
        public Utils.DefaultBoolean TouchUIMode { get; set; }
        public LookAndFeelStyle Style { get; set; } = LookAndFeelStyle.Skin;
        public void SetSkinStyle(string skinName) { SkinName = skinName; }
    }
}

namespace DevExpress.UserSkins
{
    public static class BonusSkins { public static void Register() { } }
}

namespace DevExpress.Utils
{
    public class ToolTipTitleItem { public string Text { get; set; } }
    public class SuperToolTip { public System.Collections.Generic.List<object> Items { get; } = new System.Collections.Generic.List<object>(); }
}

namespace DevExpress.Utils.Drawing
{
    public class GraphicsCache
    {
        public Graphics Graphics { get; }
        public GraphicsCache(Graphics g) { Graphics = g; ClipInfo = new GraphicsClip(g); }
        public GraphicsClip ClipInfo { get; }
        public void DrawString(string text, Font font, Brush brush, Rectangle bounds, StringFormat format) => Graphics.DrawString(text, font, brush, bounds, format);
    }
    public class GraphicsClip
    {
        readonly Graphics g;
        internal GraphicsClip(Graphics g) { this.g = g; }
        public void SetClip(Rectangle r) => g.SetClip(r);
        public RectangleF MaximumBounds => g.ClipBounds;
    }
}
