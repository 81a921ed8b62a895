// Stand-in for the DevComponents DotNetBar suite (commercial, served by no registry): the Office2007Form base of every
// form, and the helpers that pop up windows: MessageBoxEx, ToastNotification, Controls.DesktopAlert, StyleManager.
// Written from the program's own calls; the windows are plain Windows Forms.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class Office2007Form : Form
    {
        public bool EnableGlass { get; set; } = true;
        public int TopLeftCornerSize { get; set; }
        public int TopRightCornerSize { get; set; }
        public int BottomLeftCornerSize { get; set; }
        public int BottomRightCornerSize { get; set; }
    }

    /// <summary>Keeps the colour style the program chooses and paints the open forms in its background colour.</summary>
    public static class StyleManager
    {
        static readonly Color[] BackColors = { Color.FromArgb(207, 221, 238), Color.FromArgb(233, 237, 241), Color.FromArgb(113, 113, 113),
                                               Color.FromArgb(214, 227, 242), Color.White };
        public static eStyle Style { get; private set; }
        public static Color ColorTint { get; private set; }

        public static void ChangeStyle(eStyle style, Color colorTint)
        {
            Style = style;
            ColorTint = colorTint;
            foreach (Form form in Application.OpenForms)
                if (form is Office2007Form) form.BackColor = BackColors[(int)style];
        }
    }

    /// <summary>A modal message box, a Form named "MessageBoxEx".</summary>
    public static class MessageBoxEx
    {
        public static bool EnableGlass { get; set; }
        public static bool ButtonsDividerVisible { get; set; }
        public static FormStartPosition OwnerStartPosition { get; set; } = FormStartPosition.CenterParent;
        public static FormStartPosition DefaultStartPosition { get; set; } = FormStartPosition.CenterScreen;

        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) =>
            Show(null, text, caption, buttons, icon, MessageBoxDefaultButton.Button1);

        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) =>
            Show(owner, text, caption, buttons, icon, MessageBoxDefaultButton.Button1);

        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons,
                                        MessageBoxIcon icon, MessageBoxDefaultButton defaultButton)
        {
            using (var box = new Form { Name = "MessageBoxEx", Text = caption, FormBorderStyle = FormBorderStyle.FixedDialog,
                                        MaximizeBox = false, MinimizeBox = false, ShowInTaskbar = false })
            {
                box.StartPosition = owner == null ? DefaultStartPosition : OwnerStartPosition;
                var panel = new FlowLayoutPanel { Dock = DockStyle.Bottom, FlowDirection = FlowDirection.RightToLeft, Height = 40, Padding = new Padding(6) };
                var results = Results(buttons);
                for (int i = results.Length - 1; i >= 0; i--)
                {
                    var button = new Button { Text = results[i].ToString(), DialogResult = results[i] };
                    panel.Controls.Add(button);
                    if (i == (int)defaultButton >> 8) { box.AcceptButton = button; box.Shown += (s, e) => button.Select(); }
                    if (results[i] == DialogResult.Cancel || results.Length == 1) box.CancelButton = button;
                }
                if (ButtonsDividerVisible) box.Controls.Add(new Label { Dock = DockStyle.Bottom, Height = 1, BackColor = SystemColors.ControlDark });
                box.Controls.Add(panel);
                Size content = Popup.AddContent(box, IconImage(icon), text);
                box.ClientSize = new Size(Math.Max(content.Width, results.Length * 81 + 12), content.Height + 41);
                return box.ShowDialog(owner);
            }
        }

        static DialogResult[] Results(MessageBoxButtons buttons)
        {
            switch (buttons)
            {
                case MessageBoxButtons.OKCancel: return new[] { DialogResult.OK, DialogResult.Cancel };
                case MessageBoxButtons.AbortRetryIgnore: return new[] { DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore };
                case MessageBoxButtons.YesNoCancel: return new[] { DialogResult.Yes, DialogResult.No, DialogResult.Cancel };
                case MessageBoxButtons.YesNo: return new[] { DialogResult.Yes, DialogResult.No };
                case MessageBoxButtons.RetryCancel: return new[] { DialogResult.Retry, DialogResult.Cancel };
                default: return new[] { DialogResult.OK };
            }
        }

        static Image IconImage(MessageBoxIcon icon)
        {
            switch (icon)
            {
                case MessageBoxIcon.Error: return SystemIcons.Error.ToBitmap();
                case MessageBoxIcon.Question: return SystemIcons.Question.ToBitmap();
                case MessageBoxIcon.Warning: return SystemIcons.Warning.ToBitmap();
                case MessageBoxIcon.Information: return SystemIcons.Information.ToBitmap();
                default: return null;
            }
        }
    }

    public enum eToastPosition { TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight }
    public enum eToastGlowColor { None, Red, Orange, Green, Blue }

    /// <summary>A short note over a control: a borderless Form named "ToastNotification" that closes itself.</summary>
    public static class ToastNotification
    {
        public static void Show(Control parent, string message, Image image, int timeoutInterval, eToastGlowColor glowColor, eToastPosition toastPosition)
        {
            if (Popup.Marshal(parent, () => Show(parent, message, image, timeoutInterval, glowColor, toastPosition))) return;
            Color glow = glowColor == eToastGlowColor.None ? Color.DimGray : Color.FromName(glowColor.ToString());
            var toast = new Popup("ToastNotification", message, image, Color.FromArgb(64, 64, 64), glow);
            Rectangle area = parent != null && parent.IsHandleCreated ? parent.RectangleToScreen(parent.ClientRectangle) : Screen.PrimaryScreen.WorkingArea;
            int column = (int)toastPosition % 3, row = (int)toastPosition / 3;
            toast.Location = new Point(area.X + (area.Width - toast.Width) * column / 2, area.Y + (area.Height - toast.Height) * row / 2);
            toast.ShowFor(parent?.FindForm(), timeoutInterval);
        }
    }

    /// <summary>The borderless window of a toast or a desktop alert: an image and a text, closed after a time.</summary>
    internal class Popup : Form
    {
        readonly Color _border;

        public Popup(string name, string text, Image image, Color back, Color border)
        {
            Name = name; Text = text; _border = border;
            FormBorderStyle = FormBorderStyle.None; ShowInTaskbar = false; StartPosition = FormStartPosition.Manual;
            BackColor = back; ForeColor = Color.White;
            ClientSize = AddContent(this, image, text);
        }

        protected override bool ShowWithoutActivation => true;

        /// <summary>Adds the image and the text to a window and gives back the size they need.</summary>
        internal static Size AddContent(Control host, Image image, string text)
        {
            int left = 12, height = 0;
            if (image != null)
            {
                var picture = new PictureBox { Image = image, SizeMode = PictureBoxSizeMode.Zoom, Bounds = new Rectangle(12, 12, 32, 32), BackColor = Color.Transparent };
                host.Controls.Add(picture);
                left = 52; height = 32;
            }
            var label = new Label { Text = text, AutoSize = true, MaximumSize = new Size(400, 0), Location = new Point(left, 12), BackColor = Color.Transparent };
            host.Controls.Add(label);
            Size textSize = label.GetPreferredSize(new Size(400, 0));
            return new Size(Math.Max(left + textSize.Width + 12, 120), Math.Max(height, textSize.Height) + 24);
        }

        /// <summary>Calls again on the thread of the control (or of the first open form) when this is another thread.</summary>
        internal static bool Marshal(Control control, Action call)
        {
            control = control ?? (Application.OpenForms.Count > 0 ? Application.OpenForms[0] : null);
            if (control == null || !control.InvokeRequired) return false;
            control.BeginInvoke(call);
            return true;
        }

        public void ShowFor(Form owner, int milliseconds)
        {
            var timer = new Timer { Interval = Math.Max(1, milliseconds) };
            timer.Tick += (s, e) => { timer.Dispose(); Close(); Dispose(); };
            FormClosed += (s, e) => timer.Dispose();
            if (owner != null && owner != this) Show(owner); else Show();
            timer.Start();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            using (var pen = new Pen(_border, 3)) e.Graphics.DrawRectangle(pen, 1, 1, Width - 3, Height - 3);
        }
    }
}

namespace DevComponents.DotNetBar.Controls
{
    public enum eAlertPosition { TopLeft, TopRight, BottomRight, BottomLeft }
    public enum eDesktopAlertColor { Default, Blue, Green, Orange, Red }

    /// <summary>A small window in a corner of the screen, a Form named "DesktopAlert"; a click on it calls the given action with the alert id.</summary>
    public static class DesktopAlert
    {
        public static void Show(string text, string symbol, eSymbolSet symbolSet, Color symbolColor, eDesktopAlertColor alertColor,
                                eAlertPosition position, int autoCloseTimeOut, long alertId, Action<long> alertClickAction)
        {
            if (Popup.Marshal(null, () => Show(text, symbol, symbolSet, symbolColor, alertColor, position, autoCloseTimeOut, alertId, alertClickAction))) return;
            Color back = alertColor == eDesktopAlertColor.Default ? Color.SteelBlue : Color.FromName("Dark" + alertColor);
            var alert = new Popup("DesktopAlert", text, null, back, back) { TopMost = true, Cursor = Cursors.Hand };
            EventHandler click = (s, e) => { alert.Close(); alertClickAction?.Invoke(alertId); };
            alert.Click += click;
            foreach (Control child in alert.Controls) child.Click += click;
            Rectangle area = Screen.PrimaryScreen.WorkingArea;
            bool right = position == eAlertPosition.TopRight || position == eAlertPosition.BottomRight;
            bool bottom = position >= eAlertPosition.BottomRight;
            alert.Location = new Point(right ? area.Right - alert.Width - 8 : area.Left + 8, bottom ? area.Bottom - alert.Height - 8 : area.Top + 8);
            alert.ShowFor(null, autoCloseTimeOut * 1000);
        }
    }
}
