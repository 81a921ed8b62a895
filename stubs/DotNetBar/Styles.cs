// Stand-in for the DevComponents DotNetBar suite (commercial, served by no registry): the style objects and enums
// that the program's designers set. Written from the program's own calls; the styles only keep their values.
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;

namespace DevComponents.DotNetBar
{
    public enum eDotNetBarStyle { Office2007, StyleManagerControlled }
    public enum eStyle { Office2010Blue, Office2010Silver, Office2010Black, Windows7Blue, Metro }
    public enum eCornerType { Square }
    public enum eStyleBorderType { None, Solid }
    public enum eBorderType { None, SingleLine }
    public enum eStyleTextAlignment { Near, Center }
    public enum eButtonTextAlignment { Left }
    public enum eButtonColor { OrangeWithBackground, BlueWithBackground, BlueOrb }
    public enum eSymbolSet { Awesome, Material }
    public enum eRadialMenuType { Circular }
    public enum eCheckBoxStyle { CheckBox, RadioButton }
    public enum eProgressBarItemColor { Normal, Paused }
    public enum eCrumbBarStyle { Office2007 }

    public enum eColorSchemePart
    {
        None, PanelBackground, PanelBackground2, PanelBorder, PanelText, ItemText, BarDockedBorder,
        // The names one of the program's designers gives the two panel background parts.
        PanelBackColor = PanelBackground, PanelBackColor2 = PanelBackground2
    }

    /// <summary>The element style of GroupPanel, LabelX, TextBoxX borders and the item controls.</summary>
    public class ElementStyle : Component
    {
        public string Name { get; set; } = "";
        public string Class { get; set; } = "";
        public eCornerType CornerType { get; set; }
        public int CornerDiameter { get; set; }
        public Color TextColor { get; set; }
        public eColorSchemePart TextColorSchemePart { get; set; }
        public eStyleTextAlignment TextAlignment { get; set; }
        public eStyleTextAlignment TextLineAlignment { get; set; }
        public eColorSchemePart BackColorSchemePart { get; set; }
        public eColorSchemePart BackColor2SchemePart { get; set; }
        public int BackColorGradientAngle { get; set; }
        public eColorSchemePart BorderColorSchemePart { get; set; }
        public eStyleBorderType BorderTop { get; set; }
        public eStyleBorderType BorderBottom { get; set; }
        public eStyleBorderType BorderLeft { get; set; }
        public eStyleBorderType BorderRight { get; set; }
        public int BorderTopWidth { get; set; }
        public int BorderBottomWidth { get; set; }
        public int BorderLeftWidth { get; set; }
        public int BorderRightWidth { get; set; }
    }

    public class ElementStyleCollection : Collection<ElementStyle> { }

    /// <summary>A colour given either directly or as a part of the colour scheme.</summary>
    public class ColorEx
    {
        public Color Color { get; set; }
        public eColorSchemePart ColorSchemePart { get; set; }
    }

    /// <summary>The style of a PanelEx.</summary>
    public class ItemStyle
    {
        public ColorEx BackColor1 { get; } = new ColorEx();
        public ColorEx BackColor2 { get; } = new ColorEx();
        public ColorEx BorderColor { get; } = new ColorEx();
        public ColorEx ForeColor { get; } = new ColorEx();
        public int GradientAngle { get; set; }
        public eBorderType Border { get; set; }
        public StringAlignment Alignment { get; set; }
        Image _backgroundImage;
        internal System.Windows.Forms.Control Owner;
        public Image BackgroundImage { get => _backgroundImage; set { _backgroundImage = value; Owner?.Invalidate(); } }
    }

    public class ShapeDescriptor { }
    public class RoundRectangleShapeDescriptor : ShapeDescriptor { }
}
