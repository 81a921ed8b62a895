using System;
using System.CodeDom.Compiler;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.Serialization.Formatters.Binary;
using System.Windows.Forms;
using System.Xml;
using Microsoft.CSharp;
using Microsoft.Win32;
using Talvalix.Genesis.Licensing;
using Talvalix.Genesis.Licensing.Utility;
using Talvalix.Genesis.NetRix;
using Talvalix.Genesis.NetRix.Licensing;
using Xunit;
using LM = Talvalix.Genesis.Licensing.LicenseManager;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace TalvalixGenesis.Tests
{
	[LicenseProvider(typeof(NetRixLicenseProvider))]
	public class Gauge : Component
	{
		public License License;
		public Gauge() { License = System.ComponentModel.LicenseManager.Validate(typeof(Gauge), this); }
	}

	namespace UserInterface
	{
		[LicenseProvider(typeof(NetRixLicenseProvider))]
		public class Panel : Component
		{
			public License License;
			public Panel() { License = System.ComponentModel.LicenseManager.Validate(typeof(Panel), this); }
		}
	}

	class Ctx : LicenseContext
	{
		public LicenseUsageMode Mode;
		public string Key;
		public override LicenseUsageMode UsageMode { get { return Mode; } }
		public override string GetSavedLicenseKey(Type type, Assembly resourceAssembly) { return Key; }
		public override void SetSavedLicenseKey(Type type, string key) { Key = key; }
	}

	public class LicensingTests
	{
		const string Reg = @"Software\Talvalix\NetRixPro";
		static readonly string Dir = Path.Combine(Path.GetTempPath(), "talvalix-licensing-tests");
		static Type acme;
		static readonly List<string> Seen = new List<string>();

		public LicensingTests()
		{
			Registry.CurrentUser.DeleteSubKeyTree(@"Software\Talvalix", false);
		}

		/// <summary>A component assembly "Acme" with its Talvalix.licenses description, as a component maker ships it.</summary>
		static Type AcmeGauge
		{
			get
			{
				if (acme != null) return acme;
				if (Directory.Exists(Dir)) Directory.Delete(Dir, true);
				Directory.CreateDirectory(Dir);
				string xml = Path.Combine(Dir, "lic.xml");
				File.WriteAllText(xml, "<License><Name>Gauge</Name><Title>Gauge control</Title><Description>A round gauge</Description><Type>Acme.Gauge</Type><Product>Acme</Product><outPath>desc</outPath>"
					+ "<ComboText Type='Buy' DESC='Full license' InsertIndex='1' ControlName='Gauge' ESellKey='BUY-1' Title='Buy Gauge' owner='Acme'>Buy the Gauge</ComboText>"
					+ "<ComboText Type='Try' DESC='30 days' InsertIndex='0' ControlName='Gauge' ESellKey='TRY-1' Title='Try Gauge' owner='Acme'>Try the Gauge</ComboText></License>");
				LicenseStorage.BuildLicenseFile(xml, Dir);
				acme = Compile("Acme", "namespace Acme { public class Gauge : System.ComponentModel.Component {} }", Path.Combine(Dir, "desc", "Talvalix.licenses")).GetType("Acme.Gauge");
				return acme;
			}
		}

		static Assembly Compile(string name, string source, string resource)
		{
			CompilerParameters p = new CompilerParameters(new[] { "System.dll" }, Path.Combine(Dir, name + ".dll"));
			p.EmbeddedResources.Add(resource);
			Assert.False(new CSharpCodeProvider().CompileAssemblyFromSource(p, source).Errors.HasErrors);
			return Assembly.LoadFile(p.OutputAssembly);
		}

		static void RegisterAcme()
		{
			Registry.CurrentUser.CreateSubKey(Reg).SetValue("InstallPath", Dir);
			Registry.CurrentUser.CreateSubKey(Reg + @"\Features").SetValue(AcmeGauge.AssemblyQualifiedName, "");
		}

		/// <summary>Runs a call that opens modal windows, closing each one (as its close box does) and noting "Type:Caption" in Seen.</summary>
		static T Answered<T>(Func<T> call)
		{
			Seen.Clear();
			using (Timer timer = new Timer())
			{
				timer.Interval = 100;
				timer.Tick += delegate
				{
					if (Application.OpenForms.Count == 0) return;
					Form f = Application.OpenForms[Application.OpenForms.Count - 1];
					string seen = f.GetType().Name + ":" + f.Text;
					if (!Seen.Contains(seen)) Seen.Add(seen);
					f.BeginInvoke(new Action(f.Close));
				};
				timer.Start();
				return call();
			}
		}

		static Exception Refusal(Func<object> call)
		{
			return Record.Exception(() => Answered(call));
		}

		// Runtime licensing through a component's LicenseManager.Validate.
		[Fact]
		public void RuntimeLicensingRefusesWithoutLicenseAndGivesUserInterfaceTypesTheBuiltInOne()
		{
			LicenseException ex = Assert.Throws<LicenseException>(() => new Gauge());
			Assert.StartsWith("No valid runtime license could be found for: " + typeof(Gauge).AssemblyQualifiedName, ex.Message);
			Assert.Equal("UserInterface", new UserInterface.Panel().License.LicenseKey);
		}

		// Design time without a stored serial opens the License Manager, then refuses.
		[Fact]
		public void DesignTimeLicensingOpensTheLicenseManagerAndRefusesWithoutSerial()
		{
			RegisterAcme();
			LicenseContext saved = System.ComponentModel.LicenseManager.CurrentContext;
			System.ComponentModel.LicenseManager.CurrentContext = new Ctx { Mode = LicenseUsageMode.Designtime };
			try
			{
				Assert.IsType<LicenseException>(Refusal(() => new Gauge()));
			}
			finally
			{
				System.ComponentModel.LicenseManager.CurrentContext = saved;
			}
			Assert.Contains("LicenseManager:License Manager", Seen);
			Assert.Contains("MessageBoxForm:Get License Failed", Seen);
		}

		// The installer's calls and UpdateLicense.
		[Fact]
		public void InstallerSupportWritesTheRegistryAndUpdateLicenseMovesFeaturesToTheAssemblyVersion()
		{
			InstallerSupport installer = InstallerSupport.Instance;
			Assert.True(installer.SetNetRixRegistryValue(Dir, InstallerSupport.GetProperty("InstallPathKey")));
			Assert.Equal(Dir, Registry.CurrentUser.OpenSubKey(InstallerSupport.GetProperty("RegKey")).GetValue("InstallPath"));
			Ctx ctx = new Ctx { Key = "old" };
			Assert.True(installer.SetLICFileContent(ctx, "", typeof(Gauge), "Features", true));
			Assert.Equal("", ctx.Key);
			Assert.Equal("", Registry.CurrentUser.OpenSubKey(Reg + @"\Features").GetValue(typeof(Gauge).AssemblyQualifiedName));

			RegistryKey features = Registry.CurrentUser.CreateSubKey(Reg + @"\Features");
			features.SetValue("Acme.Gauge, Acme, Version=1.2.0.0, Culture=neutral", "lic");
			features.SetValue("Acme.Dial, Acme, Version=2.0.0.0, Culture=neutral", "lic2");
			NetRixLicenseProvider.UpdateLicense(new AssemblyName("Acme, Version=1.2.3.4"));
			features = Registry.CurrentUser.OpenSubKey(Reg + @"\Features");
			Assert.Equal(new[] { "Acme.Dial, Acme, Version=2.0.0.0, Culture=neutral", "Acme.Gauge, Acme, Version=1.2.3.4, Culture=neutral", typeof(Gauge).AssemblyQualifiedName },
				features.GetValueNames().OrderBy(n => n).ToArray());
			Assert.Equal("lic", features.GetValue("Acme.Gauge, Acme, Version=1.2.3.4, Culture=neutral"));
		}

		// A component's license description from its assembly and from its registry entry.
		[Fact]
		public void AssemblyInfoReadsTheLicenseDescriptionAndComboItemsItsOffers()
		{
			TalvalixAssemblyInfo info = new TalvalixAssemblyInfo(AcmeGauge.Assembly);
			Assert.Equal(new[] { "Gauge control", "A round gauge", "TRY-1", "BUY-1" }, new[] { info.Title, info.Desc, info.TrailKey, info.PurchaseKey });
			ComboItems[] offers = info.ComboxText.Cast<XmlNode>().Select(n => new ComboItems(n)).ToArray();
			Assert.Equal(new[] { "Buy the Gauge", "Try the Gauge" }, offers.Select(o => o.DisplayText));
			Assert.Equal(new object[] { "TRY-1", "30 days", 0, "Try", "Try Gauge", "" },
				new object[] { offers[1].ValueMember, offers[1].ToolTip, offers[1].InsertIndex, offers[1].GetAttrib("Type"), offers[1].GetAttrib("Title"), offers[1].GetAttrib("none") });

			TalvalixAssemblyInfo fromRegistry = new TalvalixAssemblyInfo(AcmeGauge.AssemblyQualifiedName, Path.Combine(Dir, "desc"), "");
			Assert.Equal("Gauge control", fromRegistry.Title);
			Assert.Same(AcmeGauge, fromRegistry.AssemblyType);
		}

		[Fact]
		public void RuntimeLicenseFromATalvalixLicensesResourceNeedsMatchingHalves()
		{
			Hashtable keys = new Hashtable();
			keys[AcmeGauge.AssemblyQualifiedName] = LicenseStorage.rijndaelCrypto("3.abc-xyz", true);
			string file = Path.Combine(Dir, "rt", "Talvalix.licenses");
			Directory.CreateDirectory(Path.GetDirectoryName(file));
			using (Stream s = File.Create(file)) new BinaryFormatter().Serialize(s, new object[] { "App.exe", keys });
			Compile("Talvalix.Runtime", "class Empty {}", file);

			LicenseException ex = Assert.Throws<LicenseException>(() =>
				new NetRixLicenseProvider().GetLicense(new Ctx { Mode = LicenseUsageMode.Runtime }, AcmeGauge, this, true));
			Assert.Contains("Runtime license isn't valid.", ex.Message);
		}

		[Fact]
		public void DesignTimeRefusesAStoredSerialWhileTheESellerControlIsMissing()
		{
			Registry.CurrentUser.CreateSubKey(Reg + @"\Features").SetValue(typeof(Gauge).AssemblyQualifiedName, LicenseStorage.buildToLicense("1193125ABC"));
			Exception ex = Refusal(() => new NetRixLicenseProvider().GetLicense(new Ctx { Mode = LicenseUsageMode.Designtime }, typeof(Gauge), this, true));
			Assert.Contains("Problem with eSellerate Control", Assert.IsType<LicenseException>(ex).Message);
			Assert.True(LicenseStorage.e.Problem);
		}

		[Fact]
		public void SetLICFileContentRefusesASerialAndKeepsAnEntryWithoutOverWrite()
		{
			Ctx ctx = new Ctx();
			Assert.False(Answered(() => InstallerSupport.Instance.SetLICFileContent(ctx, "1193125ABC", typeof(Gauge), "Features", true)));
			Assert.Equal("", LicenseStorage.getLICFileContent(typeof(Gauge), "Features"));

			string stored = LicenseStorage.buildToLicense("1193125ABC");
			Registry.CurrentUser.CreateSubKey(Reg + @"\Features").SetValue(typeof(Gauge).AssemblyQualifiedName, stored);
			Assert.True(InstallerSupport.Instance.SetLICFileContent(ctx, "", typeof(Gauge), "Features", false));
			Assert.Equal(stored, Registry.CurrentUser.OpenSubKey(Reg + @"\Features").GetValue(typeof(Gauge).AssemblyQualifiedName));
			Assert.Throws<ArgumentException>(() => InstallerSupport.GetProperty("regkey"));
		}

		[Fact]
		public void LicenseManagerListsTheRegisteredComponentsAndTheirOffers()
		{
			RegisterAcme();
			using (LM lm = new LM(Dir))
			{
				Assert.Equal("Gauge control", lm.Controls.OfType<ListView>().Single().Items.Cast<ListViewItem>().Single().Text);
				ComboBox offers = lm.Controls.OfType<ComboBox>().Single();
				Assert.Equal(new[] { "Try the Gauge", "Buy the Gauge" }, offers.Items.Cast<ComboItems>().Select(o => o.DisplayText));
				Assert.Equal(0, offers.SelectedIndex);
			}
			Registry.CurrentUser.DeleteSubKeyTree(@"Software\Talvalix");
			Answered(() => new LM(Dir).ShowDialog());
			Assert.Contains("MessageBoxForm:No components", Seen);
		}

		[Fact]
		public void RegisterRefusesEverySerialItCannotCheck()
		{
			int days;
			Assert.Equal(RegisterMessage.NoKey, LM.Register(AcmeGauge, "", out days));
			Assert.Equal(RegisterMessage.WrongKey, LM.Register(AcmeGauge, "11931", out days));
			Assert.Equal(RegisterMessage.WrongKey, LM.Register(AcmeGauge, "11X3125ABC", out days));
			Assert.Equal(RegisterMessage.CannotReadKey, Answered(() => LM.Register(AcmeGauge, "1193125ABC", out days)));
			Assert.Equal("", LicenseStorage.getLICFileContent(AcmeGauge, "Features"));

			Registry.CurrentUser.CreateSubKey(Reg + @"\Features").SetValue(AcmeGauge.AssemblyQualifiedName, LicenseStorage.buildToLicense("1193125ABC"));
			Assert.Equal(RegisterMessage.AlreadyRegistered, LM.Register(AcmeGauge, "1193125ABC", out days));
		}

		[Fact]
		public void ResourceStringsAreEmbeddedAndLineBreaksConverted()
		{
			Assert.Contains("{0}", Locker.GetString("eSell_Message"));
			Assert.Contains(Environment.NewLine, Locker.GetString("LicenseManager_Exit_Message"));
			Assert.Equal("NoSuchKey", Locker.GetString("NoSuchKey"));
			Assert.Equal(Locker.GetString("LicenseManager_RegisterMessage_NoKey"), Resource.LicenseManager_RegisterMessage_NoKey);
		}
	}
}
