using System;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;
using Talvalix.Genesis.NetRix.UserInterface.ColorPicker;
using Talvalix.Genesis.NetRix.UserInterface.FontPicker;
using Talvalix.Genesis.NetRix.UserInterface.StyleParser;

namespace Talvalix.Genesis.NetRix.UserInterface.StyleEditor
{
	public partial class StyleControl
	{
		private bool _suppressEvents;
		private StyleObject _so;
		private Control foundControl;
		private int currentCaretPosition;
		private int Caret;
		private CultureInfo CultureStyle = CultureInfo.InvariantCulture;
		private CssParser parser;

		public StyleControl()
		{
			InitializeComponent();
		}

		private static object[] Units()
		{
			return new object[] {new UnitPair("(not set)", ""), new UnitPair("px", "px"), new UnitPair("pt", "pt"), new UnitPair("pc", "pc"),
				new UnitPair("em", "em"), new UnitPair("ex", "ex"), new UnitPair("%", "%"), new UnitPair("mm", "mm"), new UnitPair("cm", "cm")};
		}

		#region Component Designer generated code
		private void InitializeComponent()
		{
			this.parser = new CssParser();
			this.tabControlEditor = new TabControl();
			this.tabPageFont = new TabPage();
			this.tabPageLayout = new TabPage();
			this.tabPagePosition = new TabPage();
			this.labelFontFamily = new Label();
			this.genesisListBoxFontFamily = new FontPickerUserControl();
			this.labelVoiceFamily = new Label();
			this.listBoxVoiceFamily = new ListBox();
			this.groupBoxFontSize = new GroupBox();
			this.radioButtonFontSizeUnit = new RadioButton();
			this.numericUpDownFontSize = new NumericUpDown();
			this.comboBoxFontSizeUnit = new ComboBox();
			this.radioButtonFontSizeAbsolute = new RadioButton();
			this.comboBoxFontSizeAbsolute = new ComboBox();
			this.labelFontWeight = new Label();
			this.comboBoxFontWeight = new ComboBox();
			this.labelColor = new Label();
			this.genesisColor = new ColorPickerUserControl();
			this.groupBoxFontStyle = new GroupBox();
			this.radioButtonFontStyleRemove = new RadioButton();
			this.radioButtonFontStyleNormal = new RadioButton();
			this.radioButtonFontStyleItalic = new RadioButton();
			this.checkBoxUnderline = new CheckBox();
			this.labelBackgroundColor = new Label();
			this.genesisColorBackground = new ColorPickerUserControl();
			this.labelBackgroundImage = new Label();
			this.textBoxBackgroundImage = new TextBox();
			this.labelDisplay = new Label();
			this.comboBoxDisplay = new ComboBox();
			this.linkLabel1 = new LinkLabel();
			this.labelPosition = new Label();
			this.comboBoxPosition = new ComboBox();
			this.labelLeft = new Label();
			this.numericUpDownLeft = new NumericUpDown();
			this.comboBoxLeftUnit = new ComboBox();
			this.labelTop = new Label();
			this.numericUpDownTop = new NumericUpDown();
			this.comboBoxTopUnit = new ComboBox();
			this.labelZIndex = new Label();
			this.numericUpDownZIndex = new NumericUpDown();
			this.tabControlEditor.SuspendLayout();
			this.SuspendLayout();
			// 
			// parser
			// 
			this.parser.SelectorReady += new SelectorEventHandler(this.SelectorHandler);
			// 
			// tabControlEditor
			// 
			this.tabControlEditor.Controls.Add(this.tabPageFont);
			this.tabControlEditor.Controls.Add(this.tabPageLayout);
			this.tabControlEditor.Controls.Add(this.tabPagePosition);
			this.tabControlEditor.Dock = DockStyle.Fill;
			this.tabControlEditor.Name = "tabControlEditor";
			this.tabControlEditor.SelectedIndexChanged += new EventHandler(this.tabControlEditor_SelectedIndexChanged);
			// 
			// tabPageFont
			// 
			this.tabPageFont.Controls.AddRange(new Control[] {this.labelFontFamily, this.genesisListBoxFontFamily, this.labelVoiceFamily, this.listBoxVoiceFamily,
				this.groupBoxFontSize, this.labelFontWeight, this.comboBoxFontWeight, this.labelColor, this.genesisColor, this.groupBoxFontStyle, this.checkBoxUnderline});
			this.tabPageFont.Name = "tabPageFont";
			this.tabPageFont.Text = "Font";
			// 
			// labelFontFamily
			// 
			this.labelFontFamily.AutoSize = true;
			this.labelFontFamily.Location = new Point(8, 8);
			this.labelFontFamily.Text = "Family:";
			// 
			// genesisListBoxFontFamily
			// 
			this.genesisListBoxFontFamily.Location = new Point(8, 26);
			this.genesisListBoxFontFamily.Name = "genesisListBoxFontFamily";
			this.genesisListBoxFontFamily.Tag = "font-family";
			this.genesisListBoxFontFamily.ContentChanged += new EventHandler(this.genesisListBoxFontFamily_ContentChanged);
			// 
			// labelVoiceFamily
			// 
			this.labelVoiceFamily.AutoSize = true;
			this.labelVoiceFamily.Location = new Point(8, 158);
			this.labelVoiceFamily.Text = "Voice family:";
			// 
			// listBoxVoiceFamily
			// 
			this.listBoxVoiceFamily.Location = new Point(8, 176);
			this.listBoxVoiceFamily.Name = "listBoxVoiceFamily";
			this.listBoxVoiceFamily.Size = new Size(196, 56);
			this.listBoxVoiceFamily.Tag = "voice-family";
			// 
			// groupBoxFontSize: the unit size and the absolute size exclude each other.
			// The two combos enter the style object in this order, so an absolute size
			// is not removed by the empty unit size after it.
			// 
			this.groupBoxFontSize.Controls.AddRange(new Control[] {this.radioButtonFontSizeUnit, this.numericUpDownFontSize, this.comboBoxFontSizeUnit,
				this.radioButtonFontSizeAbsolute, this.comboBoxFontSizeAbsolute});
			this.groupBoxFontSize.Location = new Point(220, 4);
			this.groupBoxFontSize.Name = "groupBoxFontSize";
			this.groupBoxFontSize.Size = new Size(232, 80);
			this.groupBoxFontSize.Text = "Size";
			// 
			// radioButtonFontSizeUnit
			// 
			this.radioButtonFontSizeUnit.Location = new Point(8, 20);
			this.radioButtonFontSizeUnit.Name = "radioButtonFontSizeUnit";
			this.radioButtonFontSizeUnit.Size = new Size(70, 20);
			this.radioButtonFontSizeUnit.Text = "Value";
			this.radioButtonFontSizeUnit.CheckedChanged += new EventHandler(this.radioButtonFontSizeUnit_CheckedChanged);
			// 
			// numericUpDownFontSize
			// 
			this.numericUpDownFontSize.DecimalPlaces = 2;
			this.numericUpDownFontSize.Enabled = false;
			this.numericUpDownFontSize.Location = new Point(80, 20);
			this.numericUpDownFontSize.Maximum = new decimal(1000);
			this.numericUpDownFontSize.Name = "numericUpDownFontSize";
			this.numericUpDownFontSize.Size = new Size(70, 20);
			this.numericUpDownFontSize.Tag = "font-size|value";
			this.numericUpDownFontSize.ValueChanged += new EventHandler(this.textBoxOrNumericUpDown_Changed);
			// 
			// comboBoxFontSizeUnit: the exclusion follows the user's choice only
			// (SelectionChangeCommitted), so clearing the other combo does not undo it.
			// 
			this.comboBoxFontSizeUnit.DropDownStyle = ComboBoxStyle.DropDownList;
			this.comboBoxFontSizeUnit.Items.AddRange(Units());
			this.comboBoxFontSizeUnit.Location = new Point(156, 20);
			this.comboBoxFontSizeUnit.Name = "comboBoxFontSizeUnit";
			this.comboBoxFontSizeUnit.Size = new Size(68, 21);
			this.comboBoxFontSizeUnit.Tag = "font-size|unit";
			this.comboBoxFontSizeUnit.SelectedIndexChanged += new EventHandler(this.comboBox_SelectedIndexChanged);
			this.comboBoxFontSizeUnit.SelectionChangeCommitted += new EventHandler(this.comboBoxFontSizeUnit_SelectionChangeCommitted);
			// 
			// radioButtonFontSizeAbsolute
			// 
			this.radioButtonFontSizeAbsolute.Location = new Point(8, 48);
			this.radioButtonFontSizeAbsolute.Name = "radioButtonFontSizeAbsolute";
			this.radioButtonFontSizeAbsolute.Size = new Size(70, 20);
			this.radioButtonFontSizeAbsolute.Text = "Absolute";
			// 
			// comboBoxFontSizeAbsolute
			// 
			this.comboBoxFontSizeAbsolute.DropDownStyle = ComboBoxStyle.DropDownList;
			this.comboBoxFontSizeAbsolute.Items.AddRange(new object[] {new UnitPair("(not set)", ""), new UnitPair("xx-small", "xx-small"),
				new UnitPair("x-small", "x-small"), new UnitPair("small", "small"), new UnitPair("medium", "medium"), new UnitPair("large", "large"),
				new UnitPair("x-large", "x-large"), new UnitPair("xx-large", "xx-large"), new UnitPair("smaller", "smaller"), new UnitPair("larger", "larger")});
			this.comboBoxFontSizeAbsolute.Location = new Point(80, 48);
			this.comboBoxFontSizeAbsolute.Name = "comboBoxFontSizeAbsolute";
			this.comboBoxFontSizeAbsolute.Size = new Size(144, 21);
			this.comboBoxFontSizeAbsolute.Tag = "font-size|absolute";
			this.comboBoxFontSizeAbsolute.SelectedIndexChanged += new EventHandler(this.comboBox_SelectedIndexChanged);
			this.comboBoxFontSizeAbsolute.SelectionChangeCommitted += new EventHandler(this.comboBoxFontSizeAbsolute_SelectionChangeCommitted);
			// 
			// labelFontWeight
			// 
			this.labelFontWeight.AutoSize = true;
			this.labelFontWeight.Location = new Point(220, 94);
			this.labelFontWeight.Text = "Weight:";
			// 
			// comboBoxFontWeight
			// 
			this.comboBoxFontWeight.DropDownStyle = ComboBoxStyle.DropDownList;
			this.comboBoxFontWeight.Items.AddRange(new object[] {new UnitPair("(not set)", ""), new UnitPair("normal", "normal"),
				new UnitPair("bold", "bold"), new UnitPair("bolder", "bolder"), new UnitPair("lighter", "lighter")});
			this.comboBoxFontWeight.Location = new Point(290, 90);
			this.comboBoxFontWeight.Name = "comboBoxFontWeight";
			this.comboBoxFontWeight.Size = new Size(120, 21);
			this.comboBoxFontWeight.Tag = "font-weight";
			this.comboBoxFontWeight.SelectedIndexChanged += new EventHandler(this.comboBox_SelectedIndexChanged);
			// 
			// labelColor
			// 
			this.labelColor.AutoSize = true;
			this.labelColor.Location = new Point(220, 122);
			this.labelColor.Text = "Colour:";
			// 
			// genesisColor
			// 
			this.genesisColor.Location = new Point(290, 118);
			this.genesisColor.Name = "genesisColor";
			this.genesisColor.Tag = "color";
			this.genesisColor.ColorChanged += new ColorChangedEventHandler(this.genesisColor_ColorChanged);
			// 
			// groupBoxFontStyle
			// 
			this.groupBoxFontStyle.Controls.AddRange(new Control[] {this.radioButtonFontStyleRemove, this.radioButtonFontStyleNormal, this.radioButtonFontStyleItalic});
			this.groupBoxFontStyle.Location = new Point(220, 146);
			this.groupBoxFontStyle.Name = "groupBoxFontStyle";
			this.groupBoxFontStyle.Size = new Size(232, 48);
			this.groupBoxFontStyle.Text = "Style";
			// 
			// radioButtonFontStyleRemove
			// 
			this.radioButtonFontStyleRemove.Checked = true;
			this.radioButtonFontStyleRemove.Location = new Point(8, 20);
			this.radioButtonFontStyleRemove.Name = "radioButtonFontStyleRemove";
			this.radioButtonFontStyleRemove.Size = new Size(70, 20);
			this.radioButtonFontStyleRemove.Tag = "font-style|remove";
			this.radioButtonFontStyleRemove.Text = "Not set";
			this.radioButtonFontStyleRemove.CheckedChanged += new EventHandler(this.checkBox_CheckedChanged);
			// 
			// radioButtonFontStyleNormal
			// 
			this.radioButtonFontStyleNormal.Location = new Point(80, 20);
			this.radioButtonFontStyleNormal.Name = "radioButtonFontStyleNormal";
			this.radioButtonFontStyleNormal.Size = new Size(70, 20);
			this.radioButtonFontStyleNormal.Tag = "font-style|param|normal";
			this.radioButtonFontStyleNormal.Text = "Normal";
			this.radioButtonFontStyleNormal.CheckedChanged += new EventHandler(this.checkBox_CheckedChanged);
			// 
			// radioButtonFontStyleItalic
			// 
			this.radioButtonFontStyleItalic.Location = new Point(156, 20);
			this.radioButtonFontStyleItalic.Name = "radioButtonFontStyleItalic";
			this.radioButtonFontStyleItalic.Size = new Size(70, 20);
			this.radioButtonFontStyleItalic.Tag = "font-style|param|italic";
			this.radioButtonFontStyleItalic.Text = "Italic";
			this.radioButtonFontStyleItalic.CheckedChanged += new EventHandler(this.checkBox_CheckedChanged);
			// 
			// checkBoxUnderline
			// 
			this.checkBoxUnderline.Location = new Point(220, 204);
			this.checkBoxUnderline.Name = "checkBoxUnderline";
			this.checkBoxUnderline.Size = new Size(120, 20);
			this.checkBoxUnderline.Tag = "text-decoration|underline";
			this.checkBoxUnderline.Text = "Underline";
			this.checkBoxUnderline.CheckedChanged += new EventHandler(this.checkBox_CheckedChanged);
			// 
			// tabPageLayout
			// 
			this.tabPageLayout.Controls.AddRange(new Control[] {this.labelBackgroundColor, this.genesisColorBackground, this.labelBackgroundImage,
				this.textBoxBackgroundImage, this.labelDisplay, this.comboBoxDisplay, this.linkLabel1});
			this.tabPageLayout.Name = "tabPageLayout";
			this.tabPageLayout.Text = "Layout";
			// 
			// labelBackgroundColor
			// 
			this.labelBackgroundColor.AutoSize = true;
			this.labelBackgroundColor.Location = new Point(8, 12);
			this.labelBackgroundColor.Text = "Background colour:";
			// 
			// genesisColorBackground
			// 
			this.genesisColorBackground.Location = new Point(130, 8);
			this.genesisColorBackground.Name = "genesisColorBackground";
			this.genesisColorBackground.Tag = "background-color";
			this.genesisColorBackground.ColorChanged += new ColorChangedEventHandler(this.genesisColor_ColorChanged);
			// 
			// labelBackgroundImage
			// 
			this.labelBackgroundImage.AutoSize = true;
			this.labelBackgroundImage.Location = new Point(8, 40);
			this.labelBackgroundImage.Text = "Background image:";
			// 
			// textBoxBackgroundImage
			// 
			this.textBoxBackgroundImage.Location = new Point(130, 36);
			this.textBoxBackgroundImage.Name = "textBoxBackgroundImage";
			this.textBoxBackgroundImage.Size = new Size(220, 20);
			this.textBoxBackgroundImage.Tag = "background-image";
			this.textBoxBackgroundImage.TextChanged += new EventHandler(this.textBoxOrNumericUpDown_Changed);
			// 
			// labelDisplay
			// 
			this.labelDisplay.AutoSize = true;
			this.labelDisplay.Location = new Point(8, 68);
			this.labelDisplay.Text = "Display:";
			// 
			// comboBoxDisplay
			// 
			this.comboBoxDisplay.DropDownStyle = ComboBoxStyle.DropDownList;
			this.comboBoxDisplay.Items.AddRange(new object[] {new UnitPair("(not set)", ""), new UnitPair("block", "block"),
				new UnitPair("inline", "inline"), new UnitPair("none", "none")});
			this.comboBoxDisplay.Location = new Point(130, 64);
			this.comboBoxDisplay.Name = "comboBoxDisplay";
			this.comboBoxDisplay.Size = new Size(120, 21);
			this.comboBoxDisplay.Tag = "display";
			this.comboBoxDisplay.SelectedIndexChanged += new EventHandler(this.comboBox_SelectedIndexChanged);
			// 
			// linkLabel1
			// 
			this.linkLabel1.AutoSize = true;
			this.linkLabel1.Location = new Point(8, 100);
			this.linkLabel1.Name = "linkLabel1";
			this.linkLabel1.Text = "Position and offsets...";
			this.linkLabel1.LinkClicked += new LinkLabelLinkClickedEventHandler(this.linkLabel1_LinkClicked);
			// 
			// tabPagePosition
			// 
			this.tabPagePosition.Controls.AddRange(new Control[] {this.labelPosition, this.comboBoxPosition, this.labelLeft, this.numericUpDownLeft,
				this.comboBoxLeftUnit, this.labelTop, this.numericUpDownTop, this.comboBoxTopUnit, this.labelZIndex, this.numericUpDownZIndex});
			this.tabPagePosition.Name = "tabPagePosition";
			this.tabPagePosition.Text = "Position";
			// 
			// labelPosition
			// 
			this.labelPosition.AutoSize = true;
			this.labelPosition.Location = new Point(8, 12);
			this.labelPosition.Text = "Position:";
			// 
			// comboBoxPosition
			// 
			this.comboBoxPosition.DropDownStyle = ComboBoxStyle.DropDownList;
			this.comboBoxPosition.Items.AddRange(new object[] {new UnitPair("(not set)", ""), new UnitPair("static", "static"),
				new UnitPair("relative", "relative"), new UnitPair("absolute", "absolute")});
			this.comboBoxPosition.Location = new Point(90, 8);
			this.comboBoxPosition.Name = "comboBoxPosition";
			this.comboBoxPosition.Size = new Size(120, 21);
			this.comboBoxPosition.Tag = "position";
			this.comboBoxPosition.SelectedIndexChanged += new EventHandler(this.comboBox_SelectedIndexChanged);
			// 
			// labelLeft
			// 
			this.labelLeft.AutoSize = true;
			this.labelLeft.Location = new Point(8, 40);
			this.labelLeft.Text = "Left:";
			// 
			// numericUpDownLeft
			// 
			this.numericUpDownLeft.Enabled = false;
			this.numericUpDownLeft.Location = new Point(90, 36);
			this.numericUpDownLeft.Maximum = new decimal(10000);
			this.numericUpDownLeft.Minimum = new decimal(-10000);
			this.numericUpDownLeft.Name = "numericUpDownLeft";
			this.numericUpDownLeft.Size = new Size(70, 20);
			this.numericUpDownLeft.Tag = "left|value";
			this.numericUpDownLeft.ValueChanged += new EventHandler(this.textBoxOrNumericUpDown_Changed);
			// 
			// comboBoxLeftUnit
			// 
			this.comboBoxLeftUnit.DropDownStyle = ComboBoxStyle.DropDownList;
			this.comboBoxLeftUnit.Items.AddRange(Units());
			this.comboBoxLeftUnit.Location = new Point(166, 36);
			this.comboBoxLeftUnit.Name = "comboBoxLeftUnit";
			this.comboBoxLeftUnit.Size = new Size(68, 21);
			this.comboBoxLeftUnit.Tag = "left|unit";
			this.comboBoxLeftUnit.SelectedIndexChanged += new EventHandler(this.comboBox_SelectedIndexChanged);
			// 
			// labelTop
			// 
			this.labelTop.AutoSize = true;
			this.labelTop.Location = new Point(8, 68);
			this.labelTop.Text = "Top:";
			// 
			// numericUpDownTop
			// 
			this.numericUpDownTop.Enabled = false;
			this.numericUpDownTop.Location = new Point(90, 64);
			this.numericUpDownTop.Maximum = new decimal(10000);
			this.numericUpDownTop.Minimum = new decimal(-10000);
			this.numericUpDownTop.Name = "numericUpDownTop";
			this.numericUpDownTop.Size = new Size(70, 20);
			this.numericUpDownTop.Tag = "top|value";
			this.numericUpDownTop.ValueChanged += new EventHandler(this.textBoxOrNumericUpDown_Changed);
			// 
			// comboBoxTopUnit
			// 
			this.comboBoxTopUnit.DropDownStyle = ComboBoxStyle.DropDownList;
			this.comboBoxTopUnit.Items.AddRange(Units());
			this.comboBoxTopUnit.Location = new Point(166, 64);
			this.comboBoxTopUnit.Name = "comboBoxTopUnit";
			this.comboBoxTopUnit.Size = new Size(68, 21);
			this.comboBoxTopUnit.Tag = "top|unit";
			this.comboBoxTopUnit.SelectedIndexChanged += new EventHandler(this.comboBox_SelectedIndexChanged);
			// 
			// labelZIndex
			// 
			this.labelZIndex.AutoSize = true;
			this.labelZIndex.Location = new Point(8, 96);
			this.labelZIndex.Text = "Z-index:";
			// 
			// numericUpDownZIndex
			// 
			this.numericUpDownZIndex.Location = new Point(90, 92);
			this.numericUpDownZIndex.Maximum = new decimal(10000);
			this.numericUpDownZIndex.Minimum = new decimal(-10000);
			this.numericUpDownZIndex.Name = "numericUpDownZIndex";
			this.numericUpDownZIndex.Size = new Size(70, 20);
			this.numericUpDownZIndex.Tag = "z-index";
			this.numericUpDownZIndex.ValueChanged += new EventHandler(this.textBoxOrNumericUpDown_Changed);
			// 
			// StyleControl
			// 
			this.Controls.Add(this.tabControlEditor);
			this.Name = "StyleControl";
			this.Size = new Size(470, 290);
			this.tabControlEditor.ResumeLayout(false);
			this.ResumeLayout(false);
		}
		#endregion

		private TabControl tabControlEditor;
		private TabPage tabPageFont;
		private TabPage tabPageLayout;
		private TabPage tabPagePosition;
		private Label labelFontFamily;
		private FontPickerUserControl genesisListBoxFontFamily;
		private Label labelVoiceFamily;
		private ListBox listBoxVoiceFamily;
		private GroupBox groupBoxFontSize;
		private RadioButton radioButtonFontSizeUnit;
		private NumericUpDown numericUpDownFontSize;
		private ComboBox comboBoxFontSizeUnit;
		private RadioButton radioButtonFontSizeAbsolute;
		private ComboBox comboBoxFontSizeAbsolute;
		private Label labelFontWeight;
		private ComboBox comboBoxFontWeight;
		private Label labelColor;
		private ColorPickerUserControl genesisColor;
		private GroupBox groupBoxFontStyle;
		private RadioButton radioButtonFontStyleRemove;
		private RadioButton radioButtonFontStyleNormal;
		private RadioButton radioButtonFontStyleItalic;
		private CheckBox checkBoxUnderline;
		private Label labelBackgroundColor;
		private ColorPickerUserControl genesisColorBackground;
		private Label labelBackgroundImage;
		private TextBox textBoxBackgroundImage;
		private Label labelDisplay;
		private ComboBox comboBoxDisplay;
		private LinkLabel linkLabel1;
		private Label labelPosition;
		private ComboBox comboBoxPosition;
		private Label labelLeft;
		private NumericUpDown numericUpDownLeft;
		private ComboBox comboBoxLeftUnit;
		private Label labelTop;
		private NumericUpDown numericUpDownTop;
		private ComboBox comboBoxTopUnit;
		private Label labelZIndex;
		private NumericUpDown numericUpDownZIndex;
	}
}
