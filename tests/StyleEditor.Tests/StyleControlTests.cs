using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Talvalix.Genesis.NetRix.UserInterface.ColorPicker;
using Talvalix.Genesis.NetRix.UserInterface.FontPicker;
using Talvalix.Genesis.NetRix.UserInterface.StyleEditor;
using Talvalix.Genesis.NetRix.UserInterface.StyleParser;
using Xunit;

// The control on a shown form, as a host program has it; fields are found by their names.
public class StyleControlTests
{
	class Host : StyleControl
	{
		public void Drop(string text)
		{
			OnDragDrop(new DragEventArgs(new DataObject(DataFormats.Text, text), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy));
		}
	}

	static Host Show(string style)
	{
		Form form = new Form();
		Host sc = new Host();
		form.Controls.Add(sc);
		form.Show();
		sc.StyleString = style;
		return sc;
	}

	static T Field<T>(Control c, string name) where T : Control
	{
		return (T)c.Controls.Find(name, true)[0];
	}

	[Fact]
	public void StyleStringFillsTheTaggedFields()
	{
		Host sc = Show("color:#f00; font-size:10pt; font-weight:bold; font-family:Arial, serif; text-decoration:underline; font-style:italic; background-image:url(a.png); voice-family:paul, male; z-index:3");
		Assert.Equal(Color.FromArgb(255, 0, 0), Field<ColorPickerUserControl>(sc, "genesisColor").CurrentColor);
		Assert.Equal(10m, Field<NumericUpDown>(sc, "numericUpDownFontSize").Value);
		Assert.Equal("pt", Field<ComboBox>(sc, "comboBoxFontSizeUnit").Text);
		Assert.Equal("bold", Field<ComboBox>(sc, "comboBoxFontWeight").Text);
		Assert.Equal(new[] {"Arial", "serif"}, Field<FontPickerUserControl>(sc, "genesisListBoxFontFamily").Items.Cast<string>());
		Assert.Equal(new[] {"paul", "male"}, Field<ListBox>(sc, "listBoxVoiceFamily").Items.Cast<string>());
		Assert.True(Field<CheckBox>(sc, "checkBoxUnderline").Checked);
		Assert.True(Field<RadioButton>(sc, "radioButtonFontStyleItalic").Checked);
		Assert.Equal("a.png", Field<TextBox>(sc, "textBoxBackgroundImage").Text);
		Assert.Equal(3m, Field<NumericUpDown>(sc, "numericUpDownZIndex").Value);

		// A group a host hands in fills a field for each part.
		StyleGroup g = new StyleGroup();
		g.Property = new StyleProperty("large");
		g.Unit = new StyleUnit(12, "px");
		sc.StyleObject = new StyleObject();
		sc.StyleObject.Styles["font-size"] = g;
		sc.SelectorToFields();
		Assert.Equal("large", Field<ComboBox>(sc, "comboBoxFontSizeAbsolute").Text);
		Assert.Equal("px", Field<ComboBox>(sc, "comboBoxFontSizeUnit").Text);
	}

	[Fact]
	public void EditedFieldIsWrittenBackToTheStyleString()
	{
		Host sc = Show("color:red; z-index:2; border:1px solid red");
		int changes = 0;
		sc.ContentChanged += delegate { changes++; };
		Field<TextBox>(sc, "textBoxBackgroundImage").Text = "b.png";
		Assert.Equal(1, changes);
		Assert.Contains("BACKGROUND-IMAGE:url(b.png); ", sc.StyleString);
		Assert.Contains("COLOR:#FF0000; ", sc.StyleString);
		Assert.Contains("BORDER:1px solid red; ", sc.StyleString);
		Assert.Contains("\t\tZ-INDEX:2;" + System.Environment.NewLine, sc.StyleObjectToString(sc.StyleObject, true));
	}

	[Fact]
	public void TypedNumberReachesTheStyleStringWhenTheFieldIsLeft()
	{
		Host sc = Show("font-size:10pt");
		string changed = null;
		sc.ContentChanged += delegate { changed = sc.StyleString; };
		NumericUpDown size = Field<NumericUpDown>(sc, "numericUpDownFontSize");
		size.Focus();
		TextBox edit = size.Controls.OfType<TextBox>().Single();
		edit.SelectAll();
		foreach(char key in "24")
			edit.SelectedText = key.ToString();
		Field<ComboBox>(sc, "comboBoxFontSizeUnit").Focus();
		Assert.Equal("FONT-SIZE:24pt; ", changed);
	}

	[Fact]
	public void DroppedTextIsParsedOnlyWhenAllowDropIsSet()
	{
		Host sc = Show("");
		sc.Drop("color:#00f");
		Assert.Equal(string.Empty, sc.StyleString);
		sc.AllowDrop = true;
		sc.Drop("color:#00f");
		Assert.Equal(Color.FromArgb(0, 0, 255), Field<ColorPickerUserControl>(sc, "genesisColor").CurrentColor);
		Assert.Equal("COLOR:#0000FF; ", sc.StyleString);
	}

	[Fact]
	public void FontSizeChoicesExcludeEachOtherResetClearsAndTheLinkShowsPosition()
	{
		Host sc = Show("font-size:12px; font-style:italic");
		Field<RadioButton>(sc, "radioButtonFontSizeUnit").PerformClick();
		Field<RadioButton>(sc, "radioButtonFontSizeAbsolute").PerformClick();
		Assert.Equal(-1, Field<ComboBox>(sc, "comboBoxFontSizeUnit").SelectedIndex);
		Assert.False(Field<NumericUpDown>(sc, "numericUpDownFontSize").Enabled);
		Assert.True(Field<ComboBox>(sc, "comboBoxFontSizeAbsolute").Enabled);
		Assert.Equal("FONT-STYLE:italic; ", sc.StyleString);

		sc.ResetFields();
		sc.FieldsToSelector();
		Assert.Equal(string.Empty, sc.StyleString);

		Assert.Equal("tabPageFont", sc.SelectedTabName);
		LinkLabel link = Field<LinkLabel>(sc, "linkLabel1");
		typeof(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(link, new object[] {new LinkLabelLinkClickedEventArgs(link.Links[0])});
		Assert.Equal("tabPagePosition", sc.SelectedTabName);
	}
}
