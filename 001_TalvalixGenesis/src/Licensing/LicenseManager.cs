using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using System.Xml;
using Microsoft.Win32;
using Talvalix.Genesis.Licensing.Utility;
using Talvalix.Genesis.NetRix;

namespace Talvalix.Genesis.Licensing
{
	/// <summary>
	/// The License Manager dialog: lists the licensed components found, offers their Buy and Try
	/// items and registers a serial number for the checked components.
	/// </summary>
	public class LicenseManager : Form
	{
		private ListView lvComponents = new ListView();
		private ComboBox cbRequest = new ComboBox();
		private Button btnRequest = new Button();
		private TextBox txtSerial = new TextBox();
		private Button btnRegister = new Button();
		private LinkLabel lnkWebShop = new LinkLabel();
		private Button btnClose = new Button();
		private ToolTip toolTip = new ToolTip();
		private string shopName;
		private string shopUrl;

		/// <param name="path">The install path kept in the registry; ReadExistingEntry finds the components from there.</param>
		public LicenseManager(string path)
		{
			InitializeComponent();

			Dictionary<string, TalvalixAssemblyInfo> components = LicenseStorage.ReadExistingEntry(eSellKeys.FEATURESKEY);
			if (components != null)
			{
				foreach (TalvalixAssemblyInfo info in components.Values)
				{
					ListViewItem item = new ListViewItem(new string[] { info.Title, info.Desc, StoredSerial(info.RegKeyValue) });
					item.Tag = info;
					item.Checked = components.Count == 1;
					lvComponents.Items.Add(item);
				}
			}
			List<ComboItems> offers = new List<ComboItems>();
			foreach (XmlNode xn in LicenseStorage.EsellUniqueKeys.Values)
			{
				offers.Add(new ComboItems(xn));
			}
			offers.Sort(delegate(ComboItems a, ComboItems b) { return a.InsertIndex.CompareTo(b.InsertIndex); });
			cbRequest.Items.AddRange(offers.ToArray());
			if (offers.Count > 0)
				cbRequest.SelectedIndex = 0;

			RegistryKey vendor = Registry.LocalMachine.OpenSubKey(eSellKeys.VENDORKEY);
			object name = vendor == null ? null : vendor.GetValue("Name");
			object url = vendor == null ? null : vendor.GetValue("URL");
			if (name != null && url != null)
			{
				shopName = name.ToString();
				shopUrl = url.ToString();
				lnkWebShop.Text = string.Format(Locker.GetString("LicenseManager_WebShopLinkVendor_Message"), shopName);
			}
			else
			{
				shopName = Locker.GetString("LicenseManager_WebShopLinkNoVendor_Name");
				shopUrl = Locker.GetString("LicenseManager_WebShopLinkNoVendor_Url");
				lnkWebShop.Text = shopName;
			}
		}

		private void InitializeComponent()
		{
			Text = "License Manager";
			ClientSize = new Size(520, 330);
			FormBorderStyle = FormBorderStyle.FixedDialog;
			MaximizeBox = false;
			MinimizeBox = false;
			StartPosition = FormStartPosition.CenterScreen;

			lvComponents.SetBounds(12, 30, 496, 150);
			lvComponents.View = View.Details;
			lvComponents.CheckBoxes = true;
			lvComponents.FullRowSelect = true;
			lvComponents.Columns.Add("Component", 150);
			lvComponents.Columns.Add("Description", 200);
			lvComponents.Columns.Add("Serial number", 140);
			cbRequest.SetBounds(110, 192, 300, 21);
			cbRequest.DropDownStyle = ComboBoxStyle.DropDownList;
			cbRequest.DisplayMember = "DisplayText";
			cbRequest.SelectedIndexChanged += delegate
			{
				toolTip.SetToolTip(cbRequest, cbRequest.SelectedItem == null ? "" : ((ComboItems) cbRequest.SelectedItem).ToolTip);
			};
			btnRequest.SetBounds(418, 191, 90, 23);
			btnRequest.Text = "Request";
			btnRequest.Click += new EventHandler(btnRequest_Click);
			txtSerial.SetBounds(110, 226, 300, 20);
			btnRegister.SetBounds(418, 225, 90, 23);
			btnRegister.Text = "Register";
			btnRegister.Click += new EventHandler(btnRegister_Click);
			lnkWebShop.SetBounds(110, 262, 300, 20);
			lnkWebShop.LinkClicked += new LinkLabelLinkClickedEventHandler(lnkWebShop_LinkClicked);
			btnClose.SetBounds(418, 295, 90, 23);
			btnClose.Text = "Close";
			btnClose.DialogResult = DialogResult.Cancel;
			CancelButton = btnClose;

			Controls.AddRange(new Control[] {
				NewLabel("Licensed components:", 12, 10), lvComponents,
				NewLabel("Buy or try:", 12, 195), cbRequest, btnRequest,
				NewLabel("Serial number:", 12, 229), txtSerial, btnRegister,
				NewLabel(Locker.GetString("LicenseManager_WebShopLink"), 12, 262), lnkWebShop, btnClose });
		}

		private static Label NewLabel(string text, int x, int y)
		{
			Label label = new Label();
			label.Text = text;
			label.SetBounds(x, y, 96, 18);
			label.AutoSize = true;
			return label;
		}

		private static string StoredSerial(string license)
		{
			try
			{
				return LicenseStorage.extractFromLicense(LicenseStorage.EXTRACT.DESIGNTIME_SN, license);
			}
			catch
			{
				return "";
			}
		}

		protected override void OnShown(EventArgs e)
		{
			base.OnShown(e);
			if (lvComponents.Items.Count == 0)
			{
				MessageBox.Show(Locker.GetString("LicenseManager_NoComponent_Message"), Locker.GetString("LicenseManager_NoComponent_Caption"), MessageBoxButtons.OK, MessageBoxIcon.Information);
				Close();
			}
		}

		protected override void OnFormClosing(FormClosingEventArgs e)
		{
			string serial = txtSerial.Text.Trim();
			if (serial != "" && !lvComponents.Items.Cast<ListViewItem>().Any(i => i.SubItems[2].Text == serial)
				&& MessageBox.Show(Locker.GetString("LicenseManager_Exit_Message"), Locker.GetString("LicenseManager_Exit_Caption"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.No)
			{
				e.Cancel = true;
			}
			base.OnFormClosing(e);
		}

		private void btnRequest_Click(object sender, EventArgs e)
		{
			ComboItems offer = cbRequest.SelectedItem as ComboItems;
			if (offer == null)
				return;
			eSell es = null;
			try
			{
				es = LicenseStorage.RequestKey(offer.ValueMember, offer.GetAttrib("Title"), offer.GetAttrib("ControlName"));
			}
			catch (Exception ex)
			{
				// Where the eSellerate control is missing, eSell has said so when it was made.
				if (!LicenseStorage.e.Problem)
					MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
			}
			if (es != null)
			{
				txtSerial.Text = es.GetSerialNumber(0);
				MessageBox.Show(Locker.GetString("LicenseManager_EnterTrial_Message"), Locker.GetString("LicenseManager_EnterTrial_Caption"), MessageBoxButtons.OK, MessageBoxIcon.Information);
			}
		}

		private void btnRegister_Click(object sender, EventArgs e)
		{
			int count = lvComponents.CheckedItems.Count;
			if (count == 0)
			{
				MessageBox.Show(Locker.GetString("LicenseManager_NoRegisterFew_Message"), Locker.GetString("LicenseManager_NoRegisterFew_Caption"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return;
			}
			if (count > 1 && MessageBox.Show(string.Format(Locker.GetString("LicenseManager_RegisterFew_Message"), count), Locker.GetString("LicenseManager_RegisterFew_Caption"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) != DialogResult.Yes)
				return;

			string serial = txtSerial.Text.Trim();
			string report = "";
			foreach (ListViewItem item in lvComponents.CheckedItems)
			{
				report += item.Text + ": ";
				try
				{
					int days;
					RegisterMessage result = Register(((TalvalixAssemblyInfo) item.Tag).AssemblyType, serial, out days);
					report += string.Format(Locker.GetString("LicenseManager_RegisterMessage_" + result), new DateTime(2000, 1, 1).AddDays(days).ToShortDateString());
					if (result == RegisterMessage.Purchased || result == RegisterMessage.TrialExpires)
						item.SubItems[2].Text = serial;
				}
				catch (Exception ex)
				{
					report += ex.Message;
				}
				report += Environment.NewLine;
			}
			MessageBox.Show(report, Text, MessageBoxButtons.OK, MessageBoxIcon.Information);
		}

		/// <summary>
		/// Checks a serial number with the eSeller control and stores it for the component type.
		/// </summary>
		/// <param name="days">The days after 1 January 2000 that the eSeller control gives for the serial number.</param>
		internal static RegisterMessage Register(Type type, string serial, out int days)
		{
			days = 0;
			if (serial == "")
				return RegisterMessage.NoKey;
			if (serial.Length <= eSellKeys.SN_PRODKY)
				return RegisterMessage.WrongKey;
			for (int i = eSellKeys.SN_TRIALF; i < eSellKeys.SN_PRODKY; i++)
			{
				if (!char.IsDigit(serial[i]))
					return RegisterMessage.WrongKey;
			}
			string current = StoredSerial(LicenseStorage.getLICFileContent(type, eSellKeys.FEATURESKEY));
			if (current == serial)
				return RegisterMessage.AlreadyRegistered;
			try
			{
				if (LicenseStorage.e.Problem)
					return RegisterMessage.CannotReadKey;
				days = LicenseStorage.e.ValidateSerialNumber(serial, eSellKeys.PUBLISHERKEY);
			}
			catch
			{
				return RegisterMessage.CannotReadKey;
			}
			if (days == -1)
				return RegisterMessage.InvalidKey;

			bool trial = serial[eSellKeys.SN_TRIALF] == eSellKeys.TRIAL;
			if (trial && current.Length > eSellKeys.SN_TRIALF && current[eSellKeys.SN_TRIALF] != eSellKeys.TRIAL)
				return RegisterMessage.UnupdateableTrial;
			if (!trial && !LicenseStorage.IsVersionExactly(type.Assembly, serial))
			{
				// The free upgrade period, as ProcessDesignTimeLicensing counts it.
				int datedif = Convert.ToInt32(DateTime.Now.Subtract(new DateTime(2000, 1, 1).AddDays(days)).TotalDays);
				if (datedif > int.Parse(serial[eSellKeys.SN_TRIALP].ToString()) * 91 || (serial[eSellKeys.SN_TRIALP] == eSellKeys.FULLYEAR && datedif > 366))
					return RegisterMessage.NotQualified;
			}
			if (!LicenseStorage.setLICFileContent(null, serial, type, eSellKeys.FEATURESKEY))
				return RegisterMessage.CannotReadKey;
			return trial ? RegisterMessage.TrialExpires : RegisterMessage.Purchased;
		}

		private void lnkWebShop_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
		{
			try
			{
				Process.Start(shopUrl);
			}
			catch (Exception ex)
			{
				MessageBox.Show(string.Format(Locker.GetString("LicenseManager_VendorCannotAccess_Message"), shopName, shopUrl, ex.Message), Locker.GetString("LicenseManager_VendorCannotAccess_Caption"), MessageBoxButtons.OK, MessageBoxIcon.Hand);
			}
		}
	}
}
