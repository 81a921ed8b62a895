// Stand-in for the DevComponents DotNetBar suite (commercial, served by no registry): the items (ButtonItem, StepItem,
// RadialMenuItem, CrumbBarItem, ItemContainer) and the controls that show them in a row and raise their Click
// (ProgressSteps, Bar, RibbonBar, ItemPanel, CrumbBar, RadialMenu). Written from the program's own calls.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    /// <summary>An item shown by an ItemControl; a click on it raises Click.</summary>
    public class BaseItem : Component
    {
        public BaseItem() { SubItems = new SubItemsCollection(this, null); }

        string _text = "";
        public string Name { get; set; } = "";
        public string Text { get => _text; set { _text = value; Refresh(); } }
        public bool Visible { get; set; } = true;
        public bool Enabled { get; set; } = true;
        public object Tag { get; set; }
        public SubItemsCollection SubItems { get; }
        public BaseItem Parent { get; internal set; }
        internal Control HostControl;

        /// <summary>The control that shows this item (or its parent item).</summary>
        public Control ContainerControl => HostControl ?? Parent?.ContainerControl;
        public bool InvokeRequired => ContainerControl?.InvokeRequired ?? false;

        public event EventHandler Click;
        public void RaiseClick() { if (Enabled) Click?.Invoke(this, EventArgs.Empty); }

        protected void Refresh() => ContainerControl?.Invalidate();

        internal virtual int GetWidth(Graphics g, Font font) => TextRenderer.MeasureText(g, Text, font).Width + 16;

        internal virtual void Paint(Graphics g, Rectangle bounds, Font font, Color foreColor)
        {
            TextRenderer.DrawText(g, Text, font, bounds, Enabled ? foreColor : SystemColors.GrayText,
                                  TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
        }
    }

    /// <summary>The items of an item or of a control; it tells each added item who holds it.</summary>
    public class SubItemsCollection : Collection<BaseItem>
    {
        readonly BaseItem _ownerItem;
        readonly Control _ownerControl;

        internal SubItemsCollection(BaseItem ownerItem, Control ownerControl) { _ownerItem = ownerItem; _ownerControl = ownerControl; }

        public void AddRange(BaseItem[] items) { foreach (var item in items) Add(item); }

        protected override void InsertItem(int index, BaseItem item)
        {
            item.Parent = _ownerItem;
            item.HostControl = _ownerControl;
            base.InsertItem(index, item);
            _ownerControl?.Invalidate();
        }
    }

    public class ButtonItem : BaseItem
    {
        bool _checked;
        public bool Checked { get => _checked; set { _checked = value; Refresh(); } }
        public Image Image { get; set; }
        public string Symbol { get; set; } = "";
        public float SymbolSize { get; set; }
        public bool HotTracking { get; set; } = true;
        public Size MinimumSize { get; set; }

        internal override int GetWidth(Graphics g, Font font) => Math.Max(MinimumSize.Width, base.GetWidth(g, font) + (Image == null ? 0 : 20));

        internal override void Paint(Graphics g, Rectangle bounds, Font font, Color foreColor)
        {
            if (Checked) g.FillRectangle(SystemBrushes.ControlLight, bounds);
            if (Image != null) { g.DrawImage(Image, bounds.X + 2, bounds.Y + (bounds.Height - 16) / 2, 16, 16); bounds.X += 18; bounds.Width -= 18; }
            base.Paint(g, bounds, font, foreColor);
        }
    }

    /// <summary>A step of ProgressSteps: its Value (Minimum..Maximum) fills it in the first of its ProgressColors.</summary>
    public class StepItem : ButtonItem
    {
        int _value;
        Color[] _progressColors;
        public int Minimum { get; set; }
        public int Maximum { get; set; } = 100;
        public int Value { get => _value; set { _value = value; Refresh(); } }
        public Color[] ProgressColors { get => _progressColors; set { _progressColors = value; Refresh(); } }
        public eButtonTextAlignment TextAlignment { get; set; }

        internal override void Paint(Graphics g, Rectangle bounds, Font font, Color foreColor)
        {
            int range = Math.Max(1, Maximum - Minimum);
            var fill = new Rectangle(bounds.X, bounds.Y, bounds.Width * Math.Max(0, Math.Min(range, Value - Minimum)) / range, bounds.Height);
            Color color = ProgressColors != null && ProgressColors.Length > 0 ? ProgressColors[0] : Color.MediumSeaGreen;
            using (var brush = new SolidBrush(color)) g.FillRectangle(brush, fill);
            g.DrawRectangle(SystemPens.ControlDark, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
            base.Paint(g, bounds, font, foreColor);
        }
    }

    public class RadialMenuItem : ButtonItem
    {
        public Color CircularBackColor { get; set; }
        public Color CircularBorderColor { get; set; }
    }

    public class CrumbBarItem : ButtonItem { }

    public class ItemContainer : BaseItem { }

    public class SuperTooltip : Component { }

    /// <summary>A control that shows its items in a row; a click on an item raises the item's Click.</summary>
    public class ItemControl : Control
    {
        readonly List<KeyValuePair<Rectangle, BaseItem>> _shown = new List<KeyValuePair<Rectangle, BaseItem>>();

        public ItemControl()
        {
            Items = new SubItemsCollection(null, this);
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint
                     | ControlStyles.SupportsTransparentBackColor, true);
        }

        public SubItemsCollection Items { get; }
        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
        public bool ContainerControlProcessDialogKey { get; set; }
        public string LicenseKey { get; set; } = "";

        /// <summary>The items shown in the row, with the text drawn between them.</summary>
        protected virtual IEnumerable<BaseItem> ShownItems => Items.Where(item => item.Visible);
        protected virtual string Separator => "";

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            _shown.Clear();
            int x = 0, separatorWidth = Separator.Length == 0 ? 0 : TextRenderer.MeasureText(Separator, Font).Width;
            foreach (var item in ShownItems)
            {
                if (x > 0 && separatorWidth > 0)
                {
                    TextRenderer.DrawText(e.Graphics, Separator, Font, new Rectangle(x, 0, separatorWidth, Height), ForeColor, TextFormatFlags.VerticalCenter);
                    x += separatorWidth;
                }
                var bounds = new Rectangle(x, 0, item.GetWidth(e.Graphics, Font), Height);
                item.Paint(e.Graphics, bounds, Font, Enabled ? ForeColor : SystemColors.GrayText);
                _shown.Add(new KeyValuePair<Rectangle, BaseItem>(bounds, item));
                x = bounds.Right;
            }
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            foreach (var shown in _shown)
                if (shown.Key.Contains(e.Location)) { OnItemClick(shown.Value, shown.Key); return; }
        }

        protected virtual void OnItemClick(BaseItem item, Rectangle bounds) => item.RaiseClick();

        /// <summary>Drops down a menu of the given items; choosing one calls chosen with it.</summary>
        protected void DropDown(IEnumerable<BaseItem> items, Point location, Action<BaseItem> chosen)
        {
            var menu = new ContextMenuStrip();
            foreach (var item in items.Where(i => i.Visible))
            {
                var entry = menu.Items.Add(item.Text, (item as ButtonItem)?.Image, (s, e) => chosen(item));
                entry.Enabled = item.Enabled;
            }
            menu.Closed += (s, e) => BeginInvoke(new Action(menu.Dispose));
            menu.Show(this, location);
        }
    }

    public class ProgressSteps : ItemControl { }
    public class Bar : ItemControl { }
    public class RibbonBar : ItemControl { }
    public class ItemPanel : ItemControl { }

    /// <summary>Shows the path from a root item to the selected item; a click on a part drops down its sub-items to choose from.</summary>
    public class CrumbBar : ItemControl
    {
        CrumbBarItem _selectedItem;
        public CrumbBarItem SelectedItem { get => _selectedItem; set { _selectedItem = value; Invalidate(); OnSelectedItemChanged(EventArgs.Empty); } }
        public event EventHandler SelectedItemChanged;
        protected virtual void OnSelectedItemChanged(EventArgs e) => SelectedItemChanged?.Invoke(this, e);
        public string PathSeparator { get; set; } = "";
        public eCrumbBarStyle Style { get; set; }

        public CrumbBarItem FindByName(string name) => Find(Items, name);

        static CrumbBarItem Find(IEnumerable<BaseItem> items, string name)
        {
            foreach (var item in items)
            {
                if (item.Name == name && item is CrumbBarItem found) return found;
                var inner = Find(item.SubItems, name);
                if (inner != null) return inner;
            }
            return null;
        }

        protected override IEnumerable<BaseItem> ShownItems
        {
            get
            {
                var path = new List<BaseItem>();
                for (BaseItem item = SelectedItem; item != null; item = item.Parent) path.Insert(0, item);
                return path;
            }
        }

        protected override string Separator => " \u203A ";

        protected override void OnItemClick(BaseItem item, Rectangle bounds)
        {
            item.RaiseClick();
            DropDown(item.SubItems, new Point(bounds.Left, bounds.Bottom), chosen => SelectedItem = chosen as CrumbBarItem);
        }
    }

    public class RadialMenuColorTable
    {
        public Color RadialMenuItemDisabledForeground { get; set; }
    }

    /// <summary>A round button; a click on it drops down its items, and choosing one raises that item's Click.</summary>
    public class RadialMenu : ItemControl
    {
        public RadialMenuColorTable Colors { get; } = new RadialMenuColorTable();
        public eRadialMenuType MenuType { get; set; }
        public string Symbol { get; set; } = "";
        public float SymbolSize { get; set; }

        protected override void OnPaint(PaintEventArgs e)
        {
            e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;
            e.Graphics.FillEllipse(SystemBrushes.ControlDark, 1, 1, Width - 3, Height - 3);
            e.Graphics.DrawEllipse(SystemPens.ControlDarkDark, 1, 1, Width - 3, Height - 3);
        }

        protected override void OnMouseClick(MouseEventArgs e) => DropDown(Items, new Point(Width / 2, Height / 2), item => item.RaiseClick());
    }
}
