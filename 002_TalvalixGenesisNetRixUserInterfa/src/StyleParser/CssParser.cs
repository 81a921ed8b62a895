using System;
using System.Drawing;
using System.Globalization;
using System.Text.RegularExpressions;

namespace Talvalix.Genesis.NetRix.UserInterface.StyleParser
{
	public delegate void SelectorEventHandler(object sender, SelectorEventArgs args);

	/// <summary>
	/// 	<para>Carries one parsed rule: the selector name and its declarations.</para>
	/// </summary>
	public class SelectorEventArgs : EventArgs
	{
		public readonly string Name;
		public readonly StyleObject Selector;

		public SelectorEventArgs(string Name, StyleObject Selector)
		{
			this.Name = Name;
			this.Selector = Selector;
		}
	}

	/// <summary>
	/// 	<para>Parses a style sheet ("name { property:value; ... } ...") and raises <see cref="SelectorReady"/> for each rule.</para>
	/// </summary>
	public class CssParser
	{
		private static readonly Regex unitPattern = new Regex(@"^([-+]?(\d+\.?\d*|\.\d+))(px|pt|pc|em|ex|mm|cm|in|%)$", RegexOptions.IgnoreCase);
		private static readonly Regex hexPattern = new Regex("^#([0-9a-f]{3}|[0-9a-f]{6})$", RegexOptions.IgnoreCase);
		private static readonly char[] blanks = new char[] {' ', '\t', '\r', '\n'};

		/// <summary>
		/// 	<para>The style sheet text that <see cref="Parse"/> reads.</para>
		/// </summary>
		public string StyleSheet = string.Empty;

		/// <summary>
		/// 	<para>Raised by <see cref="Parse"/> once for each rule, in the order of the style sheet.</para>
		/// </summary>
		public event SelectorEventHandler SelectorReady;

		public void Parse()
		{
			string sheet = StyleSheet == null ? string.Empty : StyleSheet;
			int start = 0;
			int open;
			while((open = sheet.IndexOf('{', start)) != -1)
			{
				int close = sheet.IndexOf('}', open);
				if(close == -1) close = sheet.Length;
				StyleObject so = new StyleObject();
				foreach(string declaration in sheet.Substring(open + 1, close - open - 1).Split(';'))
				{
					int colon = declaration.IndexOf(':');
					if(colon == -1) continue;
					string property = declaration.Substring(0, colon).Trim();
					string value = declaration.Substring(colon + 1).Trim();
					if(property.Length > 0 && value.Length > 0)
					{
						so.Styles[property] = ParseValue(value);
					}
				}
				if(SelectorReady != null)
				{
					SelectorReady(this, new SelectorEventArgs(sheet.Substring(start, open - start).Trim(), so));
				}
				start = close + 1;
				if(start >= sheet.Length) break;
			}
		}

		/// <summary>
		/// A comma list gives a StyleList and several plain words a StyleGroup. A unit or colour among
		/// several words makes a shorthand ("1px solid red", "bold 10pt Georgia, serif"), which no field
		/// takes and a group would write back by one part alone: it is kept as written.
		/// </summary>
		private static object ParseValue(string value)
		{
			string[] items = value.Split(',');
			string[] words = items[0].Split(blanks, StringSplitOptions.RemoveEmptyEntries);
			if(items.Length == 1 && words.Length == 1)
				return ParseWord(words[0]);

			foreach(string word in words)
			{
				if(!(ParseWord(word) is StyleProperty)) return new StyleProperty(value);
			}
			if(items.Length == 1)
			{
				// url(...) is kept as written, so the group's text stays whole.
				StyleGroup g = new StyleGroup();
				g.Property = new StyleProperty(string.Join(" ", words));
				return g;
			}
			StyleList list = new StyleList();
			foreach(string item in items)
			{
				list.Add(item.Trim());
			}
			return list;
		}

		private static object ParseWord(string word)
		{
			if(word.ToLower().StartsWith("url(") && word.EndsWith(")"))
				return new StyleProperty(word.Substring(4, word.Length - 5).Trim().Trim('"', '\''));

			Match m = unitPattern.Match(word);
			if(m.Success)
				return new StyleUnit(float.Parse(m.Groups[1].Value, CultureInfo.InvariantCulture), m.Groups[3].Value.ToLower());

			StyleColor c = new StyleColor();
			if(hexPattern.IsMatch(word))
			{
				string hex = word.Substring(1);
				if(hex.Length == 3)
					hex = new string(new char[] {hex[0], hex[0], hex[1], hex[1], hex[2], hex[2]});
				c.R = Convert.ToInt32(hex.Substring(0, 2), 16);
				c.G = Convert.ToInt32(hex.Substring(2, 2), 16);
				c.B = Convert.ToInt32(hex.Substring(4, 2), 16);
				return c;
			}
			// Named colours only: system colours depend on the desktop, and "transparent" has no RGB.
			Color named = Color.FromName(word);
			if(named.IsKnownColor && !named.IsSystemColor && named.A == 255)
			{
				c.R = named.R;
				c.G = named.G;
				c.B = named.B;
				return c;
			}
			return new StyleProperty(word);
		}
	}
}
