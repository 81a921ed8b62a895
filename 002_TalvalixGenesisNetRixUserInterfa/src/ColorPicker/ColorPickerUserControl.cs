using System;
using System.Drawing;
using System.Windows.Forms;

namespace Talvalix.Genesis.NetRix.UserInterface.ColorPicker
{
	public delegate void ColorChangedEventHandler(object sender, ColorChangedEventArgs e);

	public class ColorChangedEventArgs : EventArgs
	{
	}

	/// <summary>
	/// 	<para>Shows a colour in a swatch; the button beside it picks another one in the colour dialog.</para>
	/// </summary>
	public class ColorPickerUserControl : System.Windows.Forms.UserControl
	{
		private Panel panelSwatch;
		private Button buttonPick;
		private Color currentColor = Color.Empty;

		/// <summary>
		/// 	<para>Raised when <see cref="CurrentColor"/> changes.</para>
		/// </summary>
		public event ColorChangedEventHandler ColorChanged;

		public ColorPickerUserControl()
		{
			this.panelSwatch = new Panel();
			this.buttonPick = new Button();
			this.panelSwatch.BorderStyle = BorderStyle.FixedSingle;
			this.panelSwatch.Location = new Point(0, 1);
			this.panelSwatch.Size = new Size(40, 21);
			this.buttonPick.Location = new Point(44, 0);
			this.buttonPick.Size = new Size(30, 23);
			this.buttonPick.Text = "...";
			this.buttonPick.Click += new EventHandler(this.buttonPick_Click);
			this.Controls.Add(this.panelSwatch);
			this.Controls.Add(this.buttonPick);
			this.Size = new Size(76, 24);
		}

		/// <summary>
		/// 	<para>The colour shown; Color.Empty when none is set.</para>
		/// </summary>
		public Color CurrentColor
		{
			get
			{
				return currentColor;
			}
			set
			{
				if(currentColor == value) return;
				currentColor = value;
				panelSwatch.BackColor = value.IsEmpty ? SystemColors.Control : value;
				if(ColorChanged != null)
				{
					ColorChanged(this, new ColorChangedEventArgs());
				}
			}
		}

		/// <summary>
		/// 	<para>Clears the colour.</para>
		/// </summary>
		public void ResetControl()
		{
			CurrentColor = Color.Empty;
		}

		private void buttonPick_Click(object sender, EventArgs e)
		{
			using(ColorDialog dialog = new ColorDialog())
			{
				if(!currentColor.IsEmpty) dialog.Color = currentColor;
				if(dialog.ShowDialog(this) == DialogResult.OK)
				{
					CurrentColor = dialog.Color;
				}
			}
		}
	}
}
