/*
 * Edits the CSS declarations of one style selector through a tree of tagged form controls, and
 * converts between those controls and a StyleObject. A control's Tag names the CSS property it
 * edits, with suffixes such as "|value", "|unit", "|absolute", "|param|x" and "|remove" for
 * controls that edit only part of a property. SelectorToFields writes a StyleObject's table into
 * the controls, and FieldsToObjects reads the controls back into that table. SelectorToString
 * renders the table as CSS text. Control-change handlers run OnContentChanged, which merges the
 * controls into the style object and then raises ContentChanged, with SuppressEvents guarding
 * against re-entry. Several lookups share the foundControl field, so callers must clear it or pass
 * null before each search.
 */
using System;
using System.Collections;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Drawing;
using System.Text;
using System.Windows.Forms;
using Talvalix.Genesis.NetRix.UserInterface.ColorPicker;
using Talvalix.Genesis.NetRix.UserInterface.FontPicker;
using Talvalix.Genesis.NetRix.UserInterface.StyleParser;

namespace Talvalix.Genesis.NetRix.UserInterface.StyleEditor
{
	/// <summary>
	/// 	<para>Represents a single control for handling cascading style sheets (CSS).</para>
	/// </summary>
	/// <seealso cref="Talvalix.Genesis.NetRix.UserInterface.StyleEditor.StyleSheetControl" lang="cs"></seealso>
	/// <seealso cref="Talvalix.Genesis.NetRix.UserInterface.StyleParser.CssParser" lang="cs"></seealso>
	public partial class StyleControl : System.Windows.Forms.UserControl
	{
		/// <summary>
		/// Backing delegate for ContentChanged, so OnContentChanged can test it for null and invoke
		/// it directly.
		/// </summary>
		private EventHandler contentChangedHandler;

		/// <summary>
		/// 	<para>Event that's raised after the .NET control content has been changed.</para>
		/// </summary>
		public event EventHandler ContentChanged
		{
			add 
			{
				contentChangedHandler += value;
			}
			remove
			{
				contentChangedHandler -= value;
			}
		}

		
		/// <summary>
		/// While true, OnContentChanged skips the merge and the event, so bulk updates such as
		/// filling or resetting fields do not trigger a write-back for every control they touch.
		/// </summary>
		private bool SuppressEvents
		{
			get{
				return (_suppressEvents);
			}
			set{
				_suppressEvents = value;
			}
		}

		/// <summary>
		/// Merges the controls into the style object and notifies subscribers. The guard flag is
		/// set first because the merge and the handlers may change controls, and their change
		/// events would otherwise re-enter this method. A handler's exception is shown in a message
		/// box with its stack trace instead of propagating. The sender's parent is refreshed in
		/// every case, including when events are suppressed, so the sender must be a Control that
		/// has a parent.
		/// </summary>
		private void OnContentChanged(object sender)
		{
			if (SuppressEvents == false)
			{
				this.SuppressEvents = true;
				
				FieldsToSelector();

				if(contentChangedHandler != null)
				{
					EventArgs eventArgs = new EventArgs();
					try
					{
						contentChangedHandler(sender, eventArgs);
					}
					catch(Exception err)
					{
						MessageBox.Show(err.Message + "\n\n" + err.StackTrace);
					}
				}

				this.SuppressEvents = false;
			}
			((Control)sender).Parent.Refresh();
			
		}

		/// <summary>
		/// Drag-enter processing, and with it the drag feedback, only happens when AllowDrop is
		/// set.
		/// </summary>
		protected override void OnDragEnter(DragEventArgs drgevent)
		{
			if(this.AllowDrop){
				base.OnDragEnter(drgevent);
			}
			//do nothing
		}

		protected override void OnDragDrop(DragEventArgs drgevent)
		{
			if(this.AllowDrop){
				if(drgevent.Data.GetDataPresent(DataFormats.Text))
				{
					// Dropped text goes through the StyleString setter, so it is parsed and
					// replaces every field. Data in other formats is ignored.
					this.StyleString = drgevent.Data.GetData(DataFormats.Text).ToString();
				}
			}
		}


		/// <summary>
		/// Builds CSS text from the selector's table, one "KEY:value;" per entry. Keys are
		/// upper-cased. Formatted output puts each entry on its own tab-indented line, and compact
		/// output separates entries with a space.
		/// </summary>
		private string SelectorToString(StyleObject so, bool Formatted)
		{
			StringBuilder builder = new StringBuilder();
			StyleUnit u;
			StyleColor c;
			StyleProperty p;
			StyleList l;
			StyleGroup g;
			string value = string.Empty;
			string[] arrayValue = null;
			string key;

			foreach(DictionaryEntry item in so.Styles)
			{
				// Hashtable order is not the insertion order, so the order of the declarations in
				// the output is not fixed.
				key = item.Key.ToString().ToUpper();
				value = string.Empty;
				switch(item.Value.GetType().Name)
				{
					case "StyleUnit":
						u = (StyleUnit)item.Value;
						// For example, a unit of Value 1.5 and Unit "em" yields "1.5em".
						// CultureStyle controls the number's decimal separator.
						value = string.Format(CultureStyle, "{0}{1}", u.Value, u.Unit);
						break;
					case "StyleColor":
						c = (StyleColor)item.Value;
						// Each channel is two upper-case hex digits. For example, R=255, G=0, B=16
						// gives "#FF0010".
						value = string.Format("#{0:X2}{1:X2}{2:X2}", c.R, c.G, c.B);
						break;
					case "StyleProperty":
						p = (StyleProperty)item.Value;
						// Any property whose key contains "image" is wrapped as a CSS url(...).
						if(key.ToLower().IndexOf("image") != -1)
						{
							value = "url(" + p.Value + ")";
						}
						else
						{
							value = p.Value;
						}
						break;
					case "StyleList":
						l = (StyleList)item.Value;
						arrayValue = new string[l.Count];					
						l.CopyTo(arrayValue, 0);
						// List items are joined with commas and no spaces. For example, a font
						// list gives "Arial,Verdana".
						value = string.Join(",",arrayValue);
						break;
					case "StyleGroup":
						g = (StyleGroup)item.Value;
						u = g.Unit;
						p = g.Property;
						c = g.Color;
						l = g.List;
						// The group's non-null parts are checked in turn, and each one overwrites
						// value. A list therefore wins over a unit, a unit over a property, and a
						// property over a color.
						if(c != null)
						{
							value = string.Format("#{0:X2}{1:X2}{2:X2}", c.R, c.G, c.B);
						}
						if(p != null)
						{
							value = p.Value;
						}
						if(u != null)
						{
							value = string.Format(CultureStyle, "{0}{1}", u.Value, u.Unit);
						}
						if(l != null)
						{
							arrayValue = new string[l.Count];					
							l.CopyTo(arrayValue, 0);
							value = string.Join(",",arrayValue);
						}
						break;
				}
				
				if(Formatted)
					builder.AppendFormat("\t\t{0}:{1};{2}", key, value, Environment.NewLine);
				else
					builder.AppendFormat("{0}:{1}; ", key, value);
			}
			return builder.ToString();
		}

		/// <summary>
		/// Recursively clears every tagged control to its "no value" state. Each of these states is
		/// one that FieldsToObjects reads as "remove this key", for example empty text, an
		/// unchecked box, no selection, or a numeric value of 0.
		/// </summary>
		private void ResetFields(System.Windows.Forms.Control c)
		{
			foreach(Control control in c.Controls)
			{
				if(null != control.Tag)
				{
					switch(control.GetType().Name)
					{
						case "TextBox":
							TextBox tb = (TextBox)control;
							tb.Text = string.Empty;
							break;
						case "ColorPickerUserControl":
							ColorPickerUserControl gcp = (ColorPickerUserControl)control;
							gcp.ResetControl();
							break;
						case "ComboBox":
							ComboBox cb = (ComboBox)control;
							// SelectedIndex is only set when the box has items.
							if(cb.Items.Count>0) cb.SelectedIndex = -1;
							break;
						case "ListBox":
							ListBox lb = (ListBox)control;
							lb.Items.Clear();
							break;
						case "FontPickerUserControl":
							FontPickerUserControl fontPicker = (FontPickerUserControl)control;
							fontPicker.Items.Clear();
							break;
						case "NumericUpDown":
							NumericUpDown nud = (NumericUpDown)control;
							nud.Value = 0;
							break;
						case "CheckBox":
							CheckBox chb = (CheckBox)control;
							chb.Checked = false;
							break;
						case "RadioButton":
							RadioButton rb = (RadioButton)control;
							// Radio buttons tagged with "|remove" become checked, so a reset
							// selects the option that drops the property. The other radio buttons
							// are unchecked.
							if(((string)rb.Tag).IndexOf("|remove") != -1)
							{
								rb.Checked = true;
							}
							else
							{
								rb.Checked = false;
							}
							break;
					}
				}
				if(control.HasChildren)
				{
					ResetFields(control);
				}
			}
		}

		/// <summary>
		/// Finds the control tagged with exactly the style name and sets its color from the RGB
		/// values. Any other kind of control is left unchanged.
		/// </summary>
		private void FillColorFields(string StyleName, int R, int G, int B)
		{
			GetStyleControl(null, StyleName);

			if(foundControl != null)
			{
				if(foundControl.GetType().Name == "ColorPickerUserControl")
				{
					ColorPickerUserControl gColorPicker =(ColorPickerUserControl)foundControl;
					gColorPicker.CurrentColor = System.Drawing.Color.FromArgb(R, G, B);
				}
			}
		}

		/// <summary>
		/// Replaces the items of the matching combo box, list box or font picker with the list
		/// values, in their given order.
		/// </summary>
		private void FillListFields(string StyleName, string[] ListValue)
		{
			GetStyleControl(null, StyleName);

			if(foundControl == null)
				return;

			if(foundControl.GetType().Name == "ComboBox")
			{
				ComboBox comboBox = (ComboBox)foundControl;
				comboBox.Items.Clear();
				comboBox.Items.AddRange(ListValue);				
			}
			else if(foundControl.GetType().Name == "ListBox")
			{
				ListBox listBox = (ListBox)foundControl;
				listBox.Items.Clear();
				listBox.Items.AddRange(ListValue);				
			}
			else if(foundControl.GetType().Name == "FontPickerUserControl")
			{
				FontPickerUserControl fontList = (FontPickerUserControl)foundControl;
				fontList.Items.Clear();
				fontList.Items.AddRange(ListValue);				
			}
		}
		
		/// <summary>
		/// Places a plain property value by trying several tag forms in turn. It tries the bare
		/// name, then "name|absolute" for a keyword combo box, then "name|value" for a checkbox,
		/// and finally "name|param|value" for a radio button. Each later search runs only when the
		/// earlier one found nothing, so foundControl is still null and passing this still
		/// searches.
		/// </summary>
		private void FillStringFields(string StyleName, string Value)
		{
			GetStyleControl(null, StyleName);


			if(foundControl == null)
			{
				// For example, a font-size of "small" looks for the combo box tagged
				// "font-size|absolute".
				GetStyleControl(this, string.Format("{0}|absolute", StyleName));
				if(foundControl != null && foundControl.GetType().Name == "ComboBox")
				{
					ComboBox comboBox = (ComboBox)foundControl;
					comboBox.SelectedIndex = comboBox.FindString(GetStylePropertyName(comboBox, Value));
				}
				else
				{
					// For example, text-decoration "underline" checks the box tagged
					// "text-decoration|underline".
					GetStyleControl(this, string.Format("{0}|{1}",StyleName, Value));

					if(foundControl != null && foundControl.GetType().Name == "CheckBox")
					{
						CheckBox checkBox = (CheckBox)foundControl;
						checkBox.Checked = true;
					}
					else
					{
						GetStyleControl(this,string.Format("{0}|param|{1}",StyleName, Value));

						if(foundControl != null && foundControl.GetType().Name == "RadioButton")
						{
							RadioButton radioButton = (RadioButton)foundControl;
							radioButton.Checked = true;
						}
					}

				}
			}
			else
			{
				switch(foundControl.GetType().Name)
				{
					case "NumericUpDown":
						NumericUpDown nud = (NumericUpDown)foundControl;
						try
						{
							// Text that cannot be converted, or a value outside the control's
							// range, falls back to 0.
							nud.Value = Convert.ToDecimal(Value);
						}
						catch
						{
							nud.Value = 0;
						}
						break;
					case "TextBox":
						TextBox tb = (TextBox)foundControl;
						tb.Text = Value;
						break;
					case "ComboBox":
						ComboBox cb = (ComboBox)foundControl;
						cb.SelectedIndex = cb.FindString(GetStylePropertyName(cb, Value));
						break;
					case "FontPickerUserControl":
						FontPickerUserControl fontPicker = (FontPickerUserControl)foundControl;
						fontPicker.Items.Clear();
						fontPicker.Items.Add(Value);
						break;
				}
			}
		}
		
		/// <summary>
		/// Splits a unit value across a "name|unit" combo box and a "name|value" numeric box. For
		/// example, a width of 12px selects the item whose Value is "px" and sets the width numeric
		/// box to 12.
		/// </summary>
		private void FillUnitFields(string StyleName, float Value, string Unit)
		{			
			GetStyleControl(null, string.Format("{0}|unit", StyleName));

			if(foundControl == null)
				return;

			if(foundControl.GetType().Name == "ComboBox")
			{
				ComboBox comboBox = (ComboBox)foundControl;
				comboBox.SelectedIndex = comboBox.FindString(GetStylePropertyName(comboBox, Unit));
			}
			// foundControl is cleared here because the next search passes this, which skips the
			// reset that a null argument performs. A leftover match would make that search return
			// at once.
			foundControl = null;
			GetStyleControl(this, string.Format("{0}|value", StyleName));

			if(foundControl == null)
				return;

			
			if(foundControl.GetType().Name == "NumericUpDown")
			{
				NumericUpDown numericUpDown = (NumericUpDown)foundControl;
				numericUpDown.Enabled = true;
				try
				{
					// A value outside the numeric box's Minimum or Maximum throws, and that case
					// falls back to 0.
					numericUpDown.Value = (decimal)Value;
				}
				catch
				{
					numericUpDown.Value = 0;
				}
			}			
			
		}

		/// <summary>
		/// Selects a combo box item by its display text. Because the search passes this, the caller
		/// must clear foundControl first.
		/// </summary>
		private void FillSelectFields(string StyleName, string ListValue)
		{
			GetStyleControl(this, StyleName);
			
			if(foundControl == null)
				return;

			if(foundControl.GetType().Name == "ComboBox")
			{
				ComboBox comboBox = (ComboBox)foundControl;
				comboBox.SelectedIndex = comboBox.FindString(ListValue);
			}
		}

		/// <summary>
		/// Depth-first search for a control whose Tag equals StyleName, ignoring case. The result
		/// is left in foundControl. Passing null starts a fresh search from this control. Recursive
		/// calls pass the current container, so once a match is stored, a call made afterwards
		/// returns at once.
		/// </summary>
		private void GetStyleControl(Control c, string StyleName)
		{
			if(c == null)
			{
				c = this;
				foundControl = null;
			}

			if(foundControl != null)
				return;
			
			foreach(Control control in c.Controls)
			{
				// The cast assumes every non-null Tag is a string.
				if(control.Tag != null && ((string)control.Tag).ToLower().Equals(StyleName.ToLower()))
				{
					foundControl = control;
					break;
				}
				else
				{
					if(control.HasChildren)
					{
						GetStyleControl(control, StyleName);
					}
				}
			}
		}

		/// <summary>
		/// Maps a CSS value to the Member of the combo box item whose Value matches exactly, or
		/// returns an empty string. The Member text is what FindString then searches for. Every
		/// item must be a UnitPair, or the cast throws.
		/// </summary>
		private string GetStylePropertyName(ComboBox cb, string Value)
		{
			foreach(UnitPair item in cb.Items)
			{
				if(item.Value == Value) return item.Member;
			}
			return string.Empty;
		}

		/// <summary>
		/// Walks the controls recursively and updates the style table in place. For the keys they
		/// own, controls that hold a value write an entry, and empty controls remove it. Controls
		/// visited later overwrite entries written earlier under the same key.
		/// </summary>
		private void FieldsToObjects(Control c, ref Hashtable ListOfStyles)
		{
			StyleUnit u;
			StyleColor sc;
			StyleProperty p;
			StyleList l;
			string key;
			string tag;
			CheckBox chb;
			string[] st;
			TextBox tb;
			ColorPickerUserControl gc;
			ComboBox cb;
			string selectValue;
			FontPickerUserControl fontPicker;
			ListBox lb;
			NumericUpDown nud;
			ComboBox comboBoxLoop;
			RadioButton rb;
			string[] radioButtonValue;
					
			foreach(Control control in c.Controls)
			{
				if((string)control.Tag != string.Empty)
				{
					tag = (string)control.Tag;
					if(tag != null)
					{
						switch(control.GetType().Name)
						{
							case "CheckBox":
								chb = (CheckBox)control;
								// The split is limited to two parts, so a tag such as
								// "text-decoration|underline" gives the key "text-decoration" and
								// the value "underline". A tag with no '|' leaves st[1] missing.
								st = tag.Split(new char[] {'|'}, 2);
								key = st[0];
								if(chb.Checked)
								{
									p = new StyleProperty(st[1]);
									ListOfStyles[key] = p;
								}
								else
								{
									ListOfStyles.Remove(key);
								}
								break;
							case "TextBox":
								tb = (TextBox)control;
								if(tb.Text != string.Empty)
								{
									p = new StyleProperty(tb.Text);
									ListOfStyles[tag] = p;
								}
								else
								{
									ListOfStyles.Remove(tag);
								}
								break;
							case "ColorPickerUserControl":
								gc = (ColorPickerUserControl)control;
								// Color.Empty is the "no color chosen" state that ResetControl is
								// expected to leave.
								if(gc.CurrentColor != System.Drawing.Color.Empty)
								{
									sc = new StyleColor();
									sc.R = gc.CurrentColor.R;
									sc.G = gc.CurrentColor.G;
									sc.B = gc.CurrentColor.B;
									ListOfStyles[tag] = sc;
								}
								else
								{
									ListOfStyles.Remove(tag);
								}
								break;
							case "ComboBox":
								cb = (ComboBox)control;
								if(cb.Items.Count>0 && cb.SelectedIndex != -1 && cb.SelectedItem.ToString().Length>0)
								{
									// Selected items are UnitPair objects, and the CSS value is
									// taken from Value, not from the displayed text.
									selectValue = ((UnitPair)cb.SelectedItem).Value;
									// Keyword combo boxes store their value under the tag without
									// "|absolute". "|unit" combo boxes are not handled here,
									// because the matching "|value" numeric box reads them.
									if(tag.IndexOf("|absolute") != -1)
									{
										key = tag.Substring(0, tag.IndexOf("|absolute"));
										if(selectValue.Equals(string.Empty))
										{
											ListOfStyles.Remove(key);
										}
										else
										{
											p = new StyleProperty(selectValue);
											ListOfStyles[key] = p;
										}
									}
									else if(tag.IndexOf("|unit") == -1)
									{
										if(selectValue.Equals(string.Empty))
										{
											ListOfStyles.Remove(tag);
										}
										else
										{
											p = new StyleProperty(selectValue);
											ListOfStyles[tag] = p;
										}
									}
								}
								else
								{
									ListOfStyles.Remove(tag);
								}
								break;
							case "FontPickerUserControl":
								fontPicker = (FontPickerUserControl)control;
								if(fontPicker.Items.Count>0)
								{
									l = new StyleList();
									foreach(string item in fontPicker.Items)
									{
										l.Add(item);
									}
									ListOfStyles[tag] = l;
								}
								else
								{
									ListOfStyles.Remove(tag);
								}
								break;
							case "ListBox":
								lb = (ListBox)control;
								if(lb.Items.Count>0)
								{
									l = new StyleList();
									foreach(string item in lb.Items)
									{
										l.Add(item);
									}
									ListOfStyles[tag] = l;
								}
								else
								{
									ListOfStyles.Remove(tag);
								}
								break;
							case "NumericUpDown":
								nud = (NumericUpDown)control;
								// A plain numeric field treats 0 as "unset" and removes its key.
								if(tag.IndexOf("|value") == -1)
								{
									if(nud.Value == 0)
									{
										ListOfStyles.Remove(tag);
									}
									else
									{
										p = new StyleProperty(nud.Value.ToString());
										ListOfStyles[tag] = p;
									}
								}
								else
								{
									// For a tag such as "margin-top|value", the key is
									// "margin-top". The unit comes from a sibling combo box under
									// the same parent whose tag contains "margin-top|unit".
									key = tag.Substring(0, tag.IndexOf("|value"));
									u = new StyleUnit((float)nud.Value,string.Empty);
									foreach(Control controlLoop in control.Parent.Controls)
									{
										if(((string)controlLoop.Tag) != string.Empty && controlLoop.GetType().Name == "ComboBox")
										{
											comboBoxLoop = (ComboBox)controlLoop;
											if(((string)comboBoxLoop.Tag).IndexOf(string.Format("{0}|unit",key)) != -1)
											{
												if(comboBoxLoop.SelectedIndex != -1)
												{
													u.Unit = ((UnitPair)comboBoxLoop.SelectedItem).Value;										
												}
												break;
											}
										}
									}
									// Without a selected unit the value is not written and the key
									// is removed, so a bare number never reaches the table.
									if(u.Unit.Equals(string.Empty))
									{
										ListOfStyles.Remove(key);
									}
									else
									{
										ListOfStyles[key] = u;
									}
								}
								break;
							case "RadioButton":
								rb = (RadioButton)control;
								if(rb.Checked)
								{
									// Only a checked radio button acts. A tag in the form
									// "name|param|value" sets that value, and one in the form
									// "name|remove" deletes the key. Unchecked buttons leave the
									// table unchanged.
									radioButtonValue = tag.Split('|');
									if(radioButtonValue.Length == 3)
									{
										if(radioButtonValue[1] == "param")
										{
											p = new StyleProperty(radioButtonValue[2]);
											ListOfStyles[radioButtonValue[0]] = p;
										}
									}
									if(radioButtonValue.Length == 2)
									{
										if(radioButtonValue[1] == "remove")
										{
											ListOfStyles.Remove(radioButtonValue[0]);
										}
									}
								}
								break;
						}
					}
				}
				// Children are visited whether or not their container had a tag, because tab pages
				// and group boxes only hold other controls.
				if(control.HasChildren)
				{
					FieldsToObjects(control, ref ListOfStyles);
				}
			}
		}
		
		/// <summary>
		/// <para>Stores the properties and associated values on the parsed selector object. This method must be called before using the <see cref="StyleObject"/> property.</para>
		/// </summary>
		public void SelectorToFields()
		{
			// Returns early when there is no object or no table. Events are not suppressed on
			// those paths.
			StyleObject so = StyleObject;
			if(so == null)
				return;

			Hashtable styles = so.Styles;
			if(styles == null)
				return;

			// Events stay suppressed while the fields are reset and filled, so loading a selector
			// does not write back into it or raise ContentChanged.
			SuppressEvents = true;
			ResetFields();

			StyleUnit u;
			StyleColor c;
			StyleProperty p;
			StyleList l;
			StyleGroup g;
			string[] slist;
			string key;

			foreach(DictionaryEntry item in styles)
			{
				// Each fill starts from a cleared result, because some fill helpers search with
				// this, which does not reset foundControl.
				foundControl = null;
				key = item.Key.ToString();
				switch(item.Value.GetType().Name)
				{
					case "StyleUnit":
						u = (StyleUnit)item.Value;
						FillUnitFields(key, u.Value, u.Unit);
						break;
					case "StyleColor":
						c = (StyleColor)item.Value;
						FillColorFields(key, c.R, c.G, c.B);
						break;
					case "StyleProperty":
						p = (StyleProperty)item.Value;
						FillStringFields(key, p.Value);
						break;
					case "StyleList":
						l = (StyleList)item.Value;
						slist = new string[l.Count];
						l.CopyTo(slist, 0);
						FillListFields(key, slist);
						break;
					case "StyleGroup":
						// Each non-null part of a group is routed to its own fill helper, so one
						// key can fill a color picker and a unit pair at the same time.
						g = (StyleGroup)item.Value;
						u = g.Unit;
						p = g.Property;
						c = g.Color;
						l = g.List;
						if(c != null)
						{
							FillColorFields(key, c.R, c.G, c.B);
						}
						if(p != null)
						{
							FillStringFields(key, p.Value);
						}
						if(u != null)
						{
							FillUnitFields(key, u.Value, u.Unit);
						}
						if(l != null)
						{
							slist = new string[l.Count];
							l.CopyTo(slist, 0);
							FillListFields(key, slist);
						}
						break;
				}
			}
			SuppressEvents = false;
		}

		/// <summary>
		/// <para>Creates a selector object with the current selected values of all controls.</para>
		/// </summary>
		/// <returns>
		/// <para>A <see cref="StyleObject"/> object that contains the the properties and associated values.</para>
		/// </returns>
		public StyleObject FieldsToSelector()
		{
			StyleObject so = this.StyleObject;

			if(so != null)
			{
				// The merge works on the object's own Styles, so it updates
				// the existing table in place; keys that have no matching control stay as they
				// were.
				Hashtable htSelector = so.Styles;
				FieldsToObjects(this.tabControlEditor, ref htSelector);
				so.Styles = htSelector;
			}
			return so;
		}

		/// <summary>
		/// <para>Removes all properties and associated values from the current selector object.</para>
		/// </summary>
		public void ResetFields()
		{
            // Only the tab control's tree is reset. Controls outside it keep their values.
            ResetFields(this.tabControlEditor);
		}

		/// <summary>
		/// <para>Retrieves a selector object with all distinct 'CSS' like settings. If "Formatted" is <b>true</b>, the settings are separated by a linefeed otherwise by a space.</para>
		/// </summary>
		/// <param name="so">
		/// 	<para>Represents the selector object. See <see cref="StyleObject"/>.</para>
		/// </param>
		/// <param name="Formatted">
		/// 	<para>Blok format or compact format.</para>
		/// </param>
		/// <returns>
		/// 	<para>A string representation of the given selector object.</para>
		/// </returns>
		public string StyleObjectToString(StyleObject so, bool Formatted)
		{
			// A null selector renders as an empty string, not as an exception.
			if(so == null)
				return string.Empty;
			return SelectorToString(so, Formatted);
		}

		/// <summary>
		/// <para>Gets or sets the selector object with the soecified selector name.</para>
		/// </summary>
		/// <value>
		/// <para>See <see cref="StyleObject"/>.</para>
		/// </value>
		[Browsable(false)]
		public StyleObject StyleObject 
		{
			get
			{
				// The getter creates an empty StyleObject on the first read, or after null was
				// assigned, so readers get an object.
				if(_so == null)
				{
					_so = new StyleObject();
				}
				return _so;
			}
			set
			{
				_so = value;
			}
		}

		/// <summary>
		/// 	<para>Gets or sets the string representation of current <see cref="StyleObject"/> object. If the string is set it will parsed by the style parser.</para>
		/// </summary>
		/// <value>
		/// 	<para>The string rendering of the styles of the selector object. If the property has been set, it will be parsed. Note that this string must be noted like a style section string in a CSS style sheet.</para>
		/// </value>
		/// <example>
		/// 	<para>For example:</para>
		/// 	<code lang="CSharp">
		/// stylecontrol.StyleString = "font-color:red;font-size:10pt;background-color:white;"
		/// </code>
		/// </example>
		[Category("NetRix")]
		[Description("Gets the string representation of current StyleObject object. If the string is set it will parsed by the style parser.")]
		public string StyleString
		{
			get
			{
				string sResult = string.Empty;
				if (this.StyleObject != null) 
				{
					sResult = SelectorToString(this.StyleObject, false);
				}
				return sResult; 
			}
			set 
			{ 
				// The fields are cleared without a content change, which would write them into the current style object.
				SuppressEvents = true;
				this.ResetFields();
				SuppressEvents = false;
				// The declarations are wrapped in a rule with the selector "b" so the parser gets
				// a complete style sheet. SelectorToFields then loads whatever StyleObject holds
				// after parsing.
				this.parser.StyleSheet = "b {" + value + "}";
				this.parser.Parse();
				this.SelectorToFields(); 
			}
		}


		/// <summary>
		/// 	<para>Gets the name of the currently selected tab.</para>
		/// </summary>
		/// <value>
		/// 	<para>The name of the currently selected tab in the tab control.</para>
		/// </value>
		[Browsable(false)]
		public string SelectedTabName
		{
			get
			{
				return this.tabControlEditor.SelectedTab.Name;
			}
		}


		private void SelectorHandler(object sender, SelectorEventArgs args) 
		{
			// Selector events without a name are ignored. Otherwise, the selector they carry
			// becomes the edited object.
			if (args.Name == null) return;
			this.StyleObject = args.Selector;
			return;
		}

		private void tabControlEditor_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			// DoEvents processes the pending repaint at once, so the newly selected tab is drawn
			// before other work continues.
			this.Invalidate();
			Application.DoEvents();
		}
		
		private void comboBox_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			ComboBox cb = (ComboBox)sender;
			string cbTag = cb.Tag == null ? string.Empty : cb.Tag.ToString();
			
			// A "|unit" combo box controls its sibling numeric box. For example, "width|unit" is
			// paired with "width|value". An empty unit disables the number, and a chosen unit sets
			// its precision: whole numbers for px, em and ex, and two decimals for pt, %, pc, mm
			// and cm. Other units keep the current precision.
			if(cbTag != null && cbTag.EndsWith("|unit"))
			{
				//changing numeric field
				string nudTag = cbTag.Substring(0, cbTag.IndexOf("|")+1) + "value";
				GetStyleControl(null, nudTag);
				Control nud = foundControl;
				if(nud != null && nud is NumericUpDown)
				{
					NumericUpDown numericUpDown = (NumericUpDown)nud;
					// Detached while Enabled and DecimalPlaces change, so a change of the value
					// does not raise a second content change before the one below.
					numericUpDown.ValueChanged -= new EventHandler(this.textBoxOrNumericUpDown_Changed);
					//Enable / Disable
					if(cb.SelectedItem == null || ((UnitPair)cb.SelectedItem).Value.Equals(string.Empty))
					{
						numericUpDown.Enabled = false;
					}
					else
					{
						numericUpDown.Enabled = true;
						//change DecimalPlaces
						switch(((UnitPair)cb.SelectedItem).Value)
						{
							case "px":
							case "em":
							case "ex":
								numericUpDown.DecimalPlaces = 0;
								break;
							case "pt":
							case "%":
							case "pc":
							case "mm":
							case "cm":
								numericUpDown.DecimalPlaces = 2;
								break;
						}
					}
					numericUpDown.ValueChanged += new EventHandler(this.textBoxOrNumericUpDown_Changed);
				}
			}
			// This runs for every combo box, whether or not it is a unit selector.
			OnContentChanged(sender);
		}

		private void checkBox_CheckedChanged(object sender, System.EventArgs e)
		{
			OnContentChanged(sender);
		}


		private void genesisColor_ColorChanged(object sender, ColorChangedEventArgs e)
		{
			OnContentChanged(sender);
		}
		
		private void textBoxOrNumericUpDown_Changed(object sender, System.EventArgs e)
		{
			switch(sender.GetType().Name)
			{
				case "TextBox":
					TextBox tb = (TextBox)sender;
					// The caret position is recorded before the handlers run and restored
					// afterwards, so typing continues at the same place.
					currentCaretPosition = tb.SelectionStart;
					OnContentChanged(sender);
					tb.SelectionStart = currentCaretPosition;
					break;
				case "NumericUpDown":
					NumericUpDown nud = (NumericUpDown)sender;
					// When the value is 0, its single digit is selected so the next keystroke
					// replaces it, and Caret is set to 1. Any other value puts the cursor at the
					// stored Caret position with no selection.
					if(nud.Value.ToString().Equals("0"))
					{
						nud.Select(0,1);
						this.Caret = 1;
					}
					else
					{
						nud.Select(this.Caret,0);
					}
					OnContentChanged(sender);
					break;
			}
		}
		
		private void comboBoxFontSizeUnit_SelectionChangeCommitted(object sender, System.EventArgs e)
		{
			// A size given with a unit and an absolute keyword size exclude each other. Committing
			// a unit clears the keyword selection.
			this.radioButtonFontSizeUnit.Checked = true;
			this.radioButtonFontSizeAbsolute.Checked = false;
			this.comboBoxFontSizeAbsolute.SelectedIndex = -1;
		}

		private void comboBoxFontSizeAbsolute_SelectionChangeCommitted(object sender, System.EventArgs e)
		{
			// Choosing a keyword sets the number to 0 and clears the unit, so the unit-based size
			// holds no value.
			this.radioButtonFontSizeUnit.Checked = false;
			this.radioButtonFontSizeAbsolute.Checked = true;
			this.numericUpDownFontSize.Value = 0;
			this.comboBoxFontSizeUnit.SelectedIndex = -1;
		}

		private void genesisListBoxFontFamily_ContentChanged(object sender, System.EventArgs e)
		{
			OnContentChanged(sender);
		}
		
		private void linkLabel1_LinkClicked(object sender, System.Windows.Forms.LinkLabelLinkClickedEventArgs e)
		{
			// Switches to the tab that holds the position settings.
			this.tabControlEditor.SelectedIndex = this.tabControlEditor.TabPages.IndexOf(this.tabPagePosition);
		}

		private void radioButtonFontSizeUnit_CheckedChanged(object sender, System.EventArgs e)
		{
			// Only the controls of the active font-size mode stay enabled, and the other mode's
			// combo box is cleared.
			if(this.radioButtonFontSizeUnit.Checked)
			{
				this.numericUpDownFontSize.Enabled = true;
				this.comboBoxFontSizeUnit.Enabled = true;
				this.comboBoxFontSizeAbsolute.Enabled = false;
				this.comboBoxFontSizeAbsolute.SelectedIndex = -1;
			}
			else
			{
				this.numericUpDownFontSize.Enabled = false;
				this.comboBoxFontSizeUnit.Enabled = false;
				this.comboBoxFontSizeAbsolute.Enabled = true;
				this.comboBoxFontSizeUnit.SelectedIndex = -1;
			}			
		}
	}
}
