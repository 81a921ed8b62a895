using System;
using System.Collections;
using System.Collections.Specialized;

namespace Talvalix.Genesis.NetRix.UserInterface.StyleParser
{
	/// <summary>
	/// 	<para>Holds the declarations of one rule: property name (any case) -> StyleUnit, StyleColor, StyleProperty, StyleList or StyleGroup.</para>
	/// </summary>
	public class StyleObject
	{
		public Hashtable Styles = CollectionsUtil.CreateCaseInsensitiveHashtable();
	}

	/// <summary>
	/// 	<para>A number with its unit, e.g. 10pt.</para>
	/// </summary>
	public class StyleUnit
	{
		public float Value;
		public string Unit;

		public StyleUnit(float Value, string Unit)
		{
			this.Value = Value;
			this.Unit = Unit;
		}
	}

	/// <summary>
	/// 	<para>A colour given by name or as #rgb / #rrggbb.</para>
	/// </summary>
	public class StyleColor
	{
		public int R;
		public int G;
		public int B;
	}

	/// <summary>
	/// 	<para>A plain value; for url(...) the address inside the brackets.</para>
	/// </summary>
	public class StyleProperty
	{
		public string Value;

		public StyleProperty(string Value)
		{
			this.Value = Value;
		}
	}

	/// <summary>
	/// 	<para>The items of a comma separated list, e.g. a list of font families.</para>
	/// </summary>
	public class StyleList : StringCollection
	{
	}

	/// <summary>
	/// 	<para>A value of several words, e.g. "1px solid red": the unit, the colour, the other words and a trailing comma list each in their own part.</para>
	/// </summary>
	public class StyleGroup
	{
		public StyleUnit Unit;
		public StyleProperty Property;
		public StyleColor Color;
		public StyleList List;
	}

	/// <summary>
	/// 	<para>An item of a combo box: the text shown (Member) and the CSS value it stands for (Value).</para>
	/// </summary>
	public class UnitPair
	{
		public string Member;
		public string Value;

		public UnitPair(string Member, string Value)
		{
			this.Member = Member;
			this.Value = Value;
		}

		public override string ToString()
		{
			return Member;
		}
	}
}
