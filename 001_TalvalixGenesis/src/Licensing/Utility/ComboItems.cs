/*
 * Wraps one XML node as a combo-box item, reading its inner text and named attributes on each
 * property access.
 */
using System.Xml;

namespace Talvalix.Genesis.Licensing.Utility
{
	public class ComboItems
	{
		private XmlNode _xn;

		public ComboItems(XmlNode xn)
		{
			_xn = xn;
		}
		public string DisplayText
		{
			get { return _xn.InnerText; }
		}

		/// <summary>
		/// Any failure, such as a missing attribute, yields an empty string; the properties below
		/// throw instead.
		/// </summary>
		public string GetAttrib(string attribName)
		{
			try
			{
				return _xn.Attributes[attribName].Value;
			}
			catch
			{
				return "";
			}
		}
		public string ValueMember
		{
			get 
			{
				return _xn.Attributes["ESellKey"].Value; 
			}
		}
		public string ToolTip
		{
			get { return _xn.Attributes["DESC"].Value;}
		}

		/// <summary>
		/// Throws if the attribute is absent or not an integer.
		/// </summary>
		public int InsertIndex
		{
			get { return int.Parse(_xn.Attributes["InsertIndex"].Value);}
		}

		
	}

}
