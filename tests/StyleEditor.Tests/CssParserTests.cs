using System.Collections;
using System.Collections.Generic;
using System.Linq;
using Talvalix.Genesis.NetRix.UserInterface.StyleParser;
using Xunit;

public class CssParserTests
{
	static List<SelectorEventArgs> ParseSheet(string sheet)
	{
		List<SelectorEventArgs> rules = new List<SelectorEventArgs>();
		CssParser parser = new CssParser();
		parser.SelectorReady += delegate(object sender, SelectorEventArgs args) { rules.Add(args); };
		parser.StyleSheet = sheet;
		parser.Parse();
		return rules;
	}

	static object Value(string value)
	{
		return ParseSheet("b {x:" + value + "}")[0].Selector.Styles["X"];
	}

	static string Rgb(object color)
	{
		StyleColor c = (StyleColor)color;
		return c.R + "," + c.G + "," + c.B;
	}

	[Fact]
	public void RulesGiveOneSelectorEachWithCaseInsensitiveProperties()
	{
		List<SelectorEventArgs> rules = ParseSheet("p {Color:red; broken; margin:} h1 { top : 1px ");
		Assert.Equal(new[] {"p", "h1"}, rules.Select(r => r.Name));
		Assert.Equal(new[] {"Color"}, rules[0].Selector.Styles.Keys.Cast<string>());
		Assert.True(rules[0].Selector.Styles.ContainsKey("COLOR"));
		Assert.Equal(1f, ((StyleUnit)rules[1].Selector.Styles["top"]).Value);
	}

	[Fact]
	public void ColoursAreNamesOrHexAndNothingElse()
	{
		Assert.Equal("255,0,0", Rgb(Value("#f00")));
		Assert.Equal("255,0,16", Rgb(Value("#FF0010")));
		Assert.Equal("0,0,128", Rgb(Value("Navy")));
		foreach(string plain in new[] {"#12", "transparent", "Window", "bold"})
			Assert.Equal(plain, ((StyleProperty)Value(plain)).Value);
	}

	[Fact]
	public void NumbersWithUnitsAreUnitsAndBareNumbersArePlain()
	{
		StyleUnit u = (StyleUnit)Value("-1.5EM");
		Assert.Equal(-1.5f, u.Value);
		Assert.Equal("em", u.Unit);
		Assert.Equal(0.5f, ((StyleUnit)Value(".5in")).Value);
		Assert.Equal("%", ((StyleUnit)Value("50%")).Unit);
		Assert.Equal("12", ((StyleProperty)Value("12")).Value);
		Assert.Equal("10foo", ((StyleProperty)Value("10foo")).Value);
	}

	[Fact]
	public void CommaListsKeepTheirItems()
	{
		Assert.Equal(new[] {"Times New Roman", "serif"}, ((StyleList)Value("Times New Roman , serif")).Cast<string>());
	}

	[Fact]
	public void PlainWordsMakeAGroupAndShorthandsStayAsWritten()
	{
		Assert.Equal("Times New Roman", ((StyleGroup)Value("Times New Roman")).Property.Value);
		foreach(string shorthand in new[] {"1px solid red", "4px 8px", "#fff url(x.png) no-repeat", "italic bold 12pt Georgia, serif"})
			Assert.Equal(shorthand, ((StyleProperty)Value(shorthand)).Value);
	}

	[Fact]
	public void UrlGivesTheAddressAloneButStaysWrittenInAGroup()
	{
		Assert.Equal("a.png", ((StyleProperty)Value("url('a.png')")).Value);
		Assert.Equal("url(a.png) no-repeat", ((StyleGroup)Value("url(a.png) no-repeat")).Property.Value);
	}
}
