// Stand-in for the DevComponents DotNetBar suite (commercial, served by no registry): its tab control, made of the
// Windows Forms TabControl, a TabControlPanel (a tab page) per tab, and a TabItem naming each panel's tab.
// Written from the program's own calls.
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class TabControl : System.Windows.Forms.TabControl
    {
        public TabControl() { Tabs = new TabsCollection(this); }

        /// <summary>The tabs, in their order; each shows the panel attached to it.</summary>
        public TabsCollection Tabs { get; }

        public int SelectedTabIndex { get => SelectedIndex; set => SelectedIndex = value; }
    }

    public class TabsCollection : Collection<TabItem>
    {
        readonly TabControl _owner;
        internal TabsCollection(TabControl owner) { _owner = owner; }

        protected override void InsertItem(int index, TabItem item)
        {
            base.InsertItem(index, item);
            item.Owner = _owner;
            item.Show();
        }
    }

    /// <summary>The page shown under a tab.</summary>
    public class TabControlPanel : TabPage
    {
        public TabItem TabItem { get; set; }
    }

    /// <summary>A tab: its Text is the title of its AttachedControl's page.</summary>
    public class TabItem : Component
    {
        string _text = "";
        TabControlPanel _attachedControl;
        internal TabControl Owner;

        public string Name { get; set; } = "";
        public string Text { get => _text; set { _text = value; if (_attachedControl != null) _attachedControl.Text = value; } }
        public TabControlPanel AttachedControl { get => _attachedControl; set { _attachedControl = value; Text = _text; Show(); } }

        /// <summary>Puts the attached panel among the owner's pages, at the place of this tab.</summary>
        internal void Show()
        {
            if (Owner == null || _attachedControl == null) return;
            Owner.TabPages.Remove(_attachedControl);
            Owner.TabPages.Insert(System.Math.Min(Owner.Tabs.IndexOf(this), Owner.TabPages.Count), _attachedControl);
        }
    }
}
