// Stand-in for the DevComponents DotNetBar suite (commercial, served by no registry): its AdvTree, a Windows Forms
// TreeView with the members the program's designer sets (they keep their value). Written from the program's calls.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevComponents.DotNetBar;

namespace DevComponents.AdvTree
{
    public enum eView { Tree, Tile }
    public enum eExpandButtonType { Triangle }

    public class NodeConnector : Component
    {
        public Color LineColor { get; set; }
    }

    public class AdvTree : TreeView, ISupportInitialize
    {
        public bool AllowUserToResizeColumns { get; set; }
        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
        public bool DragDropEnabled { get; set; }
        public bool DragDropNodeCopyEnabled { get; set; }
        public eExpandButtonType ExpandButtonType { get; set; }
        public string LicenseKey { get; set; } = "";
        public NodeConnector NodesConnector { get; set; }
        public ElementStyle NodeStyle { get; set; }
        public ElementStyleCollection Styles { get; } = new ElementStyleCollection();
        public Size TileSize { get; set; }
        public eView View { get; set; }

        public void BeginInit() => BeginUpdate();
        public void EndInit() => EndUpdate();
    }
}
