using System;
using System.Drawing;
using System.Windows.Forms;

namespace Talvalix.Genesis.NetRix.UserInterface.FontPicker
{
	/// <summary>
	/// 	<para>Edits a list of font families: pick or type a family and add it, select one in the list and remove it.</para>
	/// </summary>
	public class FontPickerUserControl : System.Windows.Forms.UserControl
	{
		private ComboBox comboBoxFont;
		private Button buttonAdd;
		private Button buttonRemove;
		private ListBox listBoxFonts;

		/// <summary>
		/// 	<para>Raised when the user adds or removes a family.</para>
		/// </summary>
		public event EventHandler ContentChanged;

		public FontPickerUserControl()
		{
			this.comboBoxFont = new ComboBox();
			this.buttonAdd = new Button();
			this.buttonRemove = new Button();
			this.listBoxFonts = new ListBox();
			this.comboBoxFont.Location = new Point(0, 0);
			this.comboBoxFont.Size = new Size(130, 21);
			this.comboBoxFont.Items.AddRange(new object[] {"serif", "sans-serif", "monospace", "cursive", "fantasy"});
			foreach(FontFamily family in FontFamily.Families)
			{
				this.comboBoxFont.Items.Add(family.Name);
			}
			this.buttonAdd.Location = new Point(134, 0);
			this.buttonAdd.Size = new Size(60, 23);
			this.buttonAdd.Text = "Add";
			this.buttonAdd.Click += new EventHandler(this.buttonAdd_Click);
			this.listBoxFonts.Location = new Point(0, 27);
			this.listBoxFonts.Size = new Size(130, 95);
			this.buttonRemove.Location = new Point(134, 27);
			this.buttonRemove.Size = new Size(60, 23);
			this.buttonRemove.Text = "Remove";
			this.buttonRemove.Click += new EventHandler(this.buttonRemove_Click);
			this.Controls.AddRange(new Control[] {this.comboBoxFont, this.buttonAdd, this.listBoxFonts, this.buttonRemove});
			this.Size = new Size(196, 124);
		}

		/// <summary>
		/// 	<para>The families in the list, in order.</para>
		/// </summary>
		public ListBox.ObjectCollection Items
		{
			get
			{
				return listBoxFonts.Items;
			}
		}

		private void buttonAdd_Click(object sender, EventArgs e)
		{
			string family = comboBoxFont.Text.Trim();
			if(family.Length > 0 && !listBoxFonts.Items.Contains(family))
			{
				listBoxFonts.Items.Add(family);
				OnContentChanged();
			}
		}

		private void buttonRemove_Click(object sender, EventArgs e)
		{
			if(listBoxFonts.SelectedIndex != -1)
			{
				listBoxFonts.Items.RemoveAt(listBoxFonts.SelectedIndex);
				OnContentChanged();
			}
		}

		private void OnContentChanged()
		{
			if(ContentChanged != null)
			{
				ContentChanged(this, EventArgs.Empty);
			}
		}
	}
}
