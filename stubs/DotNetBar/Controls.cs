// Stand-in for the DevComponents DotNetBar suite (commercial, served by no registry): its plain controls, each the
// nearest Windows Forms control with the styling members the program's designers set (they keep their value).
// Written from the program's own calls.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class ButtonX : Button
    {
        public eButtonColor ColorTable { get; set; }
        public ShapeDescriptor Shape { get; set; }
        public eDotNetBarStyle Style { get; set; }
        public string Symbol { get; set; } = "";
        public eSymbolSet SymbolSet { get; set; }
        public float SymbolSize { get; set; }
        public Image DisabledImage { get; set; }
        public bool AutoExpandOnClick { get; set; }
        public bool FocusCuesEnabled { get; set; } = true;
        protected override bool ShowFocusCues => FocusCuesEnabled && base.ShowFocusCues;
    }

    public class LabelX : Label
    {
        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
    }

    /// <summary>A panel that shows its Text, its background colour and image, and a border, as its Style says.</summary>
    public class PanelEx : Panel
    {
        public PanelEx()
        {
            Style.Owner = this;
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer, true);
        }

        public Color CanvasColor { get; set; }
        public eDotNetBarStyle ColorSchemeStyle { get; set; }
        public Color DisabledBackColor { get; set; }
        public ItemStyle Style { get; } = new ItemStyle();
        public ItemStyle StyleMouseDown { get; } = new ItemStyle();
        public ItemStyle StyleMouseOver { get; } = new ItemStyle();

        [Browsable(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)]
        public override string Text { get => base.Text; set { base.Text = value; Invalidate(); } }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            if (!Style.BackColor1.Color.IsEmpty) using (var brush = new SolidBrush(Style.BackColor1.Color)) g.FillRectangle(brush, ClientRectangle);
            if (Style.BackgroundImage != null) g.DrawImage(Style.BackgroundImage, ClientRectangle);
            var format = new StringFormat { Alignment = Style.Alignment, LineAlignment = StringAlignment.Center };
            using (var brush = new SolidBrush(ForeColor)) g.DrawString(Text, Font, brush, ClientRectangle, format);
            if (Style.Border != eBorderType.None) g.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1);
        }
    }

    public class ExpandablePanel : PanelEx { }
}

namespace DevComponents.DotNetBar.Controls
{
    public class TextBoxX : TextBox
    {
        public ElementStyle Border { get; } = new ElementStyle();
        public bool PreventEnterBeep { get; set; }
    }

    /// <summary>A combo box that draws its ComboItems (image and text) itself when its DrawMode says so.</summary>
    public class ComboBoxEx : ComboBox
    {
        public bool FocusCuesEnabled { get; set; } = true;

        protected override void OnDrawItem(DrawItemEventArgs e)
        {
            e.DrawBackground();
            if (e.Index >= 0)
            {
                object item = Items[e.Index];
                Rectangle bounds = e.Bounds;
                if (item is Editors.ComboItem comboItem && comboItem.Image != null)
                {
                    e.Graphics.DrawImage(comboItem.Image, bounds.X + 1, bounds.Y + 1, bounds.Height - 2, bounds.Height - 2);
                    bounds.X += bounds.Height + 2;
                    bounds.Width -= bounds.Height + 2;
                }
                TextRenderer.DrawText(e.Graphics, GetItemText(item), e.Font, bounds, e.ForeColor, TextFormatFlags.VerticalCenter | TextFormatFlags.Left);
            }
            if (FocusCuesEnabled) e.DrawFocusRectangle();
            base.OnDrawItem(e);
        }
    }

    /// <summary>A check box; in the RadioButton style a click does not uncheck it, and checking it unchecks the other
    /// radio-style CheckBoxX beside it.</summary>
    public class CheckBoxX : CheckBox
    {
        public eCheckBoxStyle CheckBoxStyle { get; set; }
        public object CheckValue { get; set; }
        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
        public bool FocusCuesEnabled { get; set; } = true;
        protected override bool ShowFocusCues => FocusCuesEnabled && base.ShowFocusCues;

        protected override void OnClick(EventArgs e)
        {
            bool keep = CheckBoxStyle == eCheckBoxStyle.RadioButton && Checked && AutoCheck;
            if (keep) AutoCheck = false;
            base.OnClick(e);
            if (keep) AutoCheck = true;
        }

        protected override void OnCheckedChanged(EventArgs e)
        {
            if (Checked && CheckBoxStyle == eCheckBoxStyle.RadioButton && Parent != null)
                foreach (Control sibling in Parent.Controls)
                    if (sibling != this && sibling is CheckBoxX other && other.CheckBoxStyle == eCheckBoxStyle.RadioButton) other.Checked = false;
            base.OnCheckedChanged(e);
        }
    }

    /// <summary>A panel with a border and its Text as a title.</summary>
    public class GroupPanel : Panel
    {
        public GroupPanel() { SetStyle(ControlStyles.ResizeRedraw, true); }

        public Color CanvasColor { get; set; }
        public eDotNetBarStyle ColorSchemeStyle { get; set; }
        public Color DisabledBackColor { get; set; }
        public bool DrawTitleBox { get; set; } = true;
        public ElementStyle Style { get; } = new ElementStyle();
        public ElementStyle StyleMouseDown { get; } = new ElementStyle();
        public ElementStyle StyleMouseOver { get; } = new ElementStyle();

        [Browsable(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)]
        public override string Text { get => base.Text; set { base.Text = value; Invalidate(); } }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1);
            TextRenderer.DrawText(e.Graphics, Text, Font, new Point(4, 2), ForeColor);
        }
    }

    /// <summary>A progress bar that draws its bar and, when TextVisible, its Text; Paused draws the bar in amber.</summary>
    public class ProgressBarX : ProgressBar
    {
        public ProgressBarX() { SetStyle(ControlStyles.UserPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.SupportsTransparentBackColor, true); }

        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
        public bool FocusCuesEnabled { get; set; } = true;
        public bool TextVisible { get; set; }
        eProgressBarItemColor _colorTable;
        public eProgressBarItemColor ColorTable { get => _colorTable; set { _colorTable = value; Invalidate(); } }

        [Browsable(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)]
        public override string Text { get => base.Text; set { base.Text = value; Invalidate(); } }

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            g.FillRectangle(SystemBrushes.Window, ClientRectangle);
            int range = Math.Max(1, Maximum - Minimum);
            var bar = new Rectangle(0, 0, (int)((long)(Width - 1) * (Value - Minimum) / range), Height - 1);
            g.FillRectangle(ColorTable == eProgressBarItemColor.Paused ? Brushes.Goldenrod : Brushes.MediumSeaGreen, bar);
            g.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1);
            if (TextVisible) TextRenderer.DrawText(g, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
        }
    }

    /// <summary>A clock face showing the time of day.</summary>
    public class AnalogClockControl : Control
    {
        readonly Timer _timer = new Timer { Interval = 1000 };

        public AnalogClockControl()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer, true);
            _timer.Tick += (s, e) => Invalidate();
            _timer.Start();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;
            float radius = Math.Min(Width, Height) / 2f - 2, cx = Width / 2f, cy = Height / 2f;
            g.DrawEllipse(Pens.Black, cx - radius, cy - radius, 2 * radius, 2 * radius);
            DateTime now = DateTime.Now;
            Action<double, float, float> hand = (turns, length, width) =>
            {
                using (var pen = new Pen(ForeColor, width))
                    g.DrawLine(pen, cx, cy, cx + (float)Math.Sin(turns * 2 * Math.PI) * radius * length, cy - (float)Math.Cos(turns * 2 * Math.PI) * radius * length);
            };
            hand((now.Hour % 12 + now.Minute / 60.0) / 12, 0.5f, 3);
            hand((now.Minute + now.Second / 60.0) / 60, 0.8f, 2);
            hand(now.Second / 60.0, 0.9f, 1);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) _timer.Dispose();
            base.Dispose(disposing);
        }
    }
}

namespace DevComponents.Editors
{
    /// <summary>An item of a ComboBoxEx: its Text is what the box shows.</summary>
    public class ComboItem : Component
    {
        public string Text { get; set; } = "";
        public object Value { get; set; }
        public Image Image { get; set; }
        public override string ToString() => Text;
    }

    /// <summary>An up-down box for whole numbers.</summary>
    public class IntegerInput : NumericUpDown
    {
        public IntegerInput()
        {
            Minimum = int.MinValue;
            Maximum = int.MaxValue;
        }

        public bool LockUpdateChecked { get; set; }

        public new int Value { get => (int)base.Value; set => base.Value = value; }
    }
}
