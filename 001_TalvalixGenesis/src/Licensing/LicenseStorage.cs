/*
 * Keeps component license serial numbers under a per-user registry key and in serialized
 * "Talvalix.licenses" resources, and checks them at design time. buildToLicense wraps a serial as
 * its length, a period, an XORed copy, a dash and the plain serial, then encrypts the result
 * through NetRixCrypto; extractFromLicense decrypts and slices that layout back apart.
 * ProcessDesignTimeLicensing reads the wrapped value stored under the "Features" subkey and
 * validates it through the shared eSell instance. It then applies trial-expiry and upgrade-period
 * checks and finishes in ReturnCheckedLicense, opening the License Manager dialog whenever no
 * usable serial is found. ReadExistingEntry and GetLicFromAssembly gather assembly information and
 * fill the static EsellUniqueKeys dictionary.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Reflection;
using System.Xml;
using System.Windows.Forms;
using Microsoft.Win32;
using System.Collections;
using System.Collections.Generic;
using System.Text;
using Talvalix.Genesis.NetRix.Licensing;

namespace Talvalix.Genesis.Licensing
{
	internal class LicenseStorage
	{
		private static eSell pvtE;
		/// <summary>
		/// Created on first access and then reused by every caller in the process, so validation,
		/// purchase and serial-count calls all act on one instance.
		/// </summary>
		internal static eSell e
		{
			
			get
			{
				if (pvtE == null) pvtE = new eSell();
				return pvtE;
			}
		
		}
		
		#region XoR Methods
		/// <summary>
		/// ASCII encoding turns characters outside 7-bit ASCII into '?' before the XOR. XORing a
		/// 7-bit value with 120 stays below 128, so Convert.ToByte cannot overflow and the output
		/// is still ASCII. Applying the method twice gives back any pure-ASCII input.
		/// </summary>
		public static string xorString(string input)
		{
			if (input == null)
				throw new ArgumentException("Input cannot be null.", "input");
			
			byte[] inputInBytes = System.Text.Encoding.ASCII.GetBytes(input);
			int inputLength = inputInBytes.Length;
			byte[] output = new byte[inputLength];
			
			for (int i = 0; i < inputLength; i++)
			{
				output[i] = Convert.ToByte(inputInBytes[i] ^ 120);
			}
			
			return System.Text.Encoding.ASCII.GetString(output);
		}
			#endregion
		
		/// <summary>
		/// Deserializes the first manifest resource whose name ends in "Talvalix.licenses" and
		/// stops there. Errors are shown in message boxes and not thrown, so the caller receives
		/// null when no resource matches or every attempt fails.
		/// </summary>
		public static LicenseKeys getLICKeys(Assembly assembly)
		{
			LicenseKeys keys = null;
			string[] reAr = null;
			
			try
			{
				reAr = assembly.GetManifestResourceNames();
				foreach (string s in reAr)
				{
					try
					{
						if (s.EndsWith("Talvalix.licenses"))
						{
							Stream stream = assembly.GetManifestResourceStream(s);
							System.Runtime.Serialization.IFormatter form = new System.Runtime.Serialization.Formatters.Binary.BinaryFormatter();
							keys = (LicenseKeys) form.Deserialize(stream);
							stream.Close();
							break;
						}
					}
					catch (Exception e1)
					{
						MessageBox.Show(e1.Message, "Exception::getLICKeys::Inner");
					}
				}
			}
			catch (Exception e2)
			{
				MessageBox.Show(e2.Message + assembly.FullName, "Exception::getLICKeys::Outer for " + assembly.Location);
			}
			
			return keys;
		}
		
		/// <summary>
		/// Only assemblies whose full name starts with "Talvalix" are searched. A matching resource
		/// is expected to deserialize to an array whose element at index 1 is a Hashtable keyed by
		/// assembly-qualified type names. The first hit returns that entry as a string, and null
		/// means no assembly had an entry for the type.
		/// </summary>
		public static string getLICResourceContent(Type type)
		{
			Assembly[] assArray = AppDomain.CurrentDomain.GetAssemblies();
			string reStr = null;
			ICollection coll = null;
			try
			{
				foreach (Assembly assembly in assArray)
				{
					if (!assembly.FullName.StartsWith("Talvalix"))
						continue;
					try
					{
						string[] reAr = assembly.GetManifestResourceNames();
						foreach (string s in reAr)
						{
							if (s.EndsWith("Talvalix.licenses"))
							{
								Stream stream = assembly.GetManifestResourceStream(s);
								System.Runtime.Serialization.Formatters.Binary.BinaryFormatter form = new System.Runtime.Serialization.Formatters.Binary.BinaryFormatter();
								stream.Position = 0;
								object b = form.Deserialize(stream);
								if (b is ICollection)
								{
									coll = (ICollection) b;
									// If the collection is not an Array, or has fewer than two
									// elements, this throws. The inner catch reports it and the
									// loop continues with the next assembly.
									Hashtable h = ((Array) coll).GetValue(1) as Hashtable;
									if (h != null && h.ContainsKey(type.AssemblyQualifiedName))
									{
										reStr = h[type.AssemblyQualifiedName].ToString();
										return reStr;
									}
								}
							}
						}
					}
					catch (Exception e1)
					{
						MessageBox.Show(e1.Message, "Exception::getLICResourceContent::Inner");
					}
				}
				return null;
			}
			catch (Exception e2)
			{
				MessageBox.Show(e2.Message, "Exception::getLICResourceContent::Outer");
				return null;
			}
		}
		
		public enum EXTRACT
		{
			RUNTIME_SN = 1,
			DESIGNTIME_SN = 2
		}
		
		/// <summary>
		/// Expects the decrypted layout "L.&lt;XORed copy&gt;-&lt;plain serial&gt;". Example: for
		/// serial "AB12" the text is "4." plus 4 XORed characters, "-AB12". firstPeriodIndex is 1
		/// and the runtime slice is Substring(2, 4), the XORed copy. The design-time slice starts
		/// at 1 + 2 + 4 = 7 and yields "AB12". Null or empty input returns an empty string without
		/// decrypting.
		/// </summary>
		public static string extractFromLicense(EXTRACT extractType, string serialNumber)
		{
			string output;
			
			if (string.IsNullOrEmpty(serialNumber))
				output = string.Empty;
			else {
				
				string decrypt = rijndaelCrypto(serialNumber, false);
				int firstPeriodIndex = decrypt.IndexOf(".");
				if (firstPeriodIndex == -1)
					throw new Exception("Malformed serial number. Please remove the component from designer and add it again. Then assign your serial number or obtain a new one, using the License Manager.");
				int runtimeSnLength = int.Parse(decrypt.Substring(0, firstPeriodIndex), NumberStyles.Any, CultureInfo.InvariantCulture);
				string runtimeSn = decrypt.Substring(firstPeriodIndex + 1, runtimeSnLength);
				string designtimeSn = decrypt.Substring(firstPeriodIndex + 2 + runtimeSnLength);
				switch (extractType) {
					case EXTRACT.DESIGNTIME_SN:
						output = designtimeSn;
						break;
					
					default:
						throw new ArgumentException("Unknown content extraction from serial number of type " + extractType + ".");
					
					case EXTRACT.RUNTIME_SN:
						output = runtimeSn;
						break;
				}
			}
			return output;
		}
		
		/// <summary>
		/// Reads the value named after the type's assembly-qualified name from
		/// HKCU\Software\Talvalix\NetRixPro\&lt;subkey&gt;. It returns an empty string, never null,
		/// when either the key or the value is missing.
		/// </summary>
		public static string getLICFileContent(Type type, string subkey)
		{
			RegistryKey rkey = Registry.CurrentUser.OpenSubKey("Software\\Talvalix\\NetRixPro\\" + subkey);
			if (rkey == null)
				return string.Empty;
			object regkeycontent = rkey.GetValue(type.AssemblyQualifiedName);
			rkey.Close();
			return regkeycontent == null ? string.Empty : regkeycontent.ToString();
		}
		
		/// <summary>
		/// Keyed by a node's inner text, so only the first node seen for a given text is kept. Both
		/// ReadExistingEntry and GetLicFromAssembly add to it, and nothing in this class clears it.
		/// </summary>
		internal static System.Collections.Generic.Dictionary<string, XmlNode> EsellUniqueKeys = new System.Collections.Generic.Dictionary<string, XmlNode>();
		
		/// <summary>
		/// Builds title-keyed assembly info from the registry values under the subkey. If the
		/// subkey or the needed InstallPath value is missing, it falls back to scanning the DLLs
		/// beside this assembly. It returns null only when the subkey exists but the NetRixPro root
		/// key does not.
		/// </summary>
		public static System.Collections.Generic.Dictionary<string, TalvalixAssemblyInfo> ReadExistingEntry(string subkey)
		{
			Dictionary<string, TalvalixAssemblyInfo> assemblyHash = new Dictionary<string, TalvalixAssemblyInfo>();
			RegistryKey rkey = Registry.CurrentUser.OpenSubKey("Software\\Talvalix\\NetRixPro\\" + subkey);
            string installPath = "";
            // The loop body runs at most once: every path ends in return or break, and break leads
            // to the directory-scan fallback.
            while (true)
            {
				if (rkey == null)
				{
					break;
				}
			
				string[] valueNames = rkey.GetValueNames();
				
				RegistryKey MainName = Registry.CurrentUser.OpenSubKey("Software\\Talvalix\\NetRixPro");
				if (MainName == null)
					return null;
				object GAC = MainName.GetValue("GAC");
				string strGAC = GAC == null ? "" : GAC.ToString();
				// When GAC is "1", installPath stays empty and each entry is built without a
				// directory. Otherwise a missing InstallPath value abandons the registry data for
				// the fallback scan.
				if (strGAC != "1")
				{
					object path = Registry.CurrentUser.OpenSubKey("Software\\Talvalix\\NetRixPro").GetValue("InstallPath");
					if (path == null) {
						break;
					}
					installPath = path.ToString();
				}
			
				foreach (string s in valueNames)
				{
					// Talvalix.PaintControl::value
					try
					{
						TalvalixAssemblyInfo cai = new TalvalixAssemblyInfo(s, installPath, string.Empty);
						cai.RegKeyValue = (string) rkey.GetValue(s);
						// A duplicate title makes Add throw. The empty catch keeps the first entry
						// and still lets this entry's nodes reach EsellUniqueKeys.
						try
						{
							if (!string.IsNullOrEmpty(cai.Title))
							{
								assemblyHash.Add(cai.Title, cai);
							}
						}
						catch
						{
						}
						if (cai.ComboxText != null)
						{
							if ((cai.TalvalixAssembly != null && cai.ComboxText != null) && cai.ComboxText.Count > 0)
							{
								foreach (XmlNode xn in cai.ComboxText)
								{
									if (!(string.IsNullOrEmpty(xn.InnerText) || EsellUniqueKeys.ContainsKey(xn.InnerText)))
									{
										EsellUniqueKeys.Add(xn.InnerText, xn);
									}
								}
							}
                        }
					}
					catch (Exception)
					{
					}
				}
                return assemblyHash;
            }

			installPath = Path.GetDirectoryName(typeof(LicenseStorage).Assembly.Location);
			GetLicFromAssembly(installPath,assemblyHash);
            
            return assemblyHash;
        }
        
		/// <summary>
		/// Scans the assemblies of the given directory. If nothing is found, its sub-directories are scanned.
		/// </summary>
		/// <param name="installPath">Directory to scan.</param>
		/// <param name="assemblyHash">Receives the assemblies found.</param>
		private static void GetLicFromAssembly(string installPath, Dictionary<string, TalvalixAssemblyInfo> assemblyHash)
		{
			// Title collisions are not caught here and propagate to the caller. Every DLL in the
			// directory is loaded into the current AppDomain.
			string[] files = Directory.GetFiles(installPath, "*.dll");
				
			foreach (string s in files)
			{
				System.Reflection.Assembly assembly = System.Reflection.Assembly.LoadFile(s);
				TalvalixAssemblyInfo cai = new TalvalixAssemblyInfo(assembly);
				if (!string.IsNullOrEmpty(cai.Title))
				{
					assemblyHash.Add(cai.Title, cai);
				}
				// Assemblies without a license document still count toward assemblyHash but add no
				// keys.
				if (cai.licenseDocument == null) continue;
				if ((cai.TalvalixAssembly != null && cai.ComboxText != null) && cai.ComboxText.Count > 0)
				{
					foreach (XmlNode xn in cai.ComboxText)
					{
						if (!(xn.InnerText == "") && !EsellUniqueKeys.ContainsKey(xn.InnerText))
						{
							EsellUniqueKeys.Add(xn.InnerText, xn);
						}
					}
				}
            }

			// If no components are found in this directory, scan the sub-directories.
			if (assemblyHash.Count == 0)
			{
				// The emptiness check uses the shared dictionary. With subdirectories A and B,
				// once A yields any entry, B's own DLLs are still scanned but B's subdirectories
				// are not.
				string[] dirs = Directory.GetDirectories(installPath);
				if (dirs != null && dirs.Length > 0)
				{
					foreach(string s in dirs)
					{
						GetLicFromAssembly(s, assemblyHash);
					}
				}
			}
		}
			
		/// <summary>
		/// Writes to the NetRixPro root key itself, since the subkey is empty, and overwrites any
		/// existing value.
		/// </summary>
		public static bool setLICFileContent(LicenseContext context, string serNumEnc, Type type)
		{			
			return setLICFileContent(context, serNumEnc, type, "");
		}
		
		public static bool setLICFileContent(LicenseContext context, string serNumEnc, Type type, string subkey)
		{
			return setLICFileContent(context, serNumEnc, type, subkey, true);
		}
		
		/// <summary>
		/// The raw serial is saved to the context before validation, so the context is updated even
		/// when validation fails. A non-empty serial that ValidateSerialNumber rejects with -1
		/// returns false with nothing written. An empty serial is stored as an empty value. It
		/// returns true even when overWrite is false and an existing value was kept.
		/// </summary>
		public static bool setLICFileContent(LicenseContext context, string serNumEnc, Type type, string subkey, bool overWrite)
		{
			try
			{	
				if (type == null)
					return false;
				
				if (context != null) {
					context.SetSavedLicenseKey(type, serNumEnc);
				}
				
				if (serNumEnc != "") {
					
					int trialserial = e.ValidateSerialNumber(serNumEnc,eSellKeys.PUBLISHERKEY);
					if (trialserial == -1)
					return false;
					serNumEnc = buildToLicense(serNumEnc);
				}
				string temp = "";
				RegistryKey rkey = Registry.CurrentUser.CreateSubKey("Software\\Talvalix\\NetRixPro\\" + subkey);
				
				// If decrypting the stored value throws, temp stays empty and the new value is
				// written as if none existed.
				try
				{
					object reValue = rkey.GetValue(type.AssemblyQualifiedName);
					if (reValue != null)
					{
						string val = reValue.ToString();
						temp = extractFromLicense(EXTRACT.DESIGNTIME_SN, val);
					}
					else
					{
						temp = "";
					}
				}
				catch
				{
				}
				
				if (overWrite || temp == "")
				{
					rkey.SetValue(type.AssemblyQualifiedName, serNumEnc);
				}
				
				rkey.Close();
				
				return true;
			}
			catch
			{
				return false;
			}
		}
		
		/// <summary>
		/// Creates the root key if needed; any failure, including a registry permission error,
		/// yields false.
		/// </summary>
		public static bool SetNetRixRegistryValue(string content, string Key)
		{
			try
			{
				RegistryKey rkey = Registry.CurrentUser.CreateSubKey("Software\\Talvalix\\NetRixPro");
				rkey.SetValue(Key, content);
				rkey.Close();
				
				return true;
			}
			catch
			{
				return false;
			}
		}
		
		/// <summary>
		/// When the machine-wide Vendor key has values, the vendor's URL is opened in Internet
		/// Explorer and null is returned. Otherwise a purchase runs through the shared eSell
		/// instance. A non-zero result returns null, and a purchase that produced no serial throws.
		/// On success the same shared instance is returned, so callers read its serials from it.
		/// </summary>
		public static eSell RequestKey(string eSellKey, string title, string Text)
		{			
			RegistryKey key2 = Registry.LocalMachine.OpenSubKey("Software\\Talvalix\\NetRixPro\\Vendor", true);
			
			if (!(key2 == null || key2.ValueCount <= 0))
			{
				object URL = key2.GetValue("URL");
				object Name = key2.GetValue("Name");
				if (Name != null && URL != null)
				{
					try
					{
						ProcessStartInfo start = new ProcessStartInfo("IExplore.exe");
						start.WindowStyle = ProcessWindowStyle.Normal;
						start.Arguments = URL.ToString();
						System.Diagnostics.Process.Start(start);
					}
					catch (Exception ex)
					{
						MessageBox.Show("Cannot access " + Name + "'s shop. Please try the address\n'" + URL.ToString() + "' manually.\n\nError message: " + ex.Message, "Error accessing shop", MessageBoxButtons.OK, MessageBoxIcon.Hand);
					}
				}
			}
			else
			{
				string eSellsPreview = null;
				// The preview certificate is passed only when this marker file exists; otherwise
				// null is passed.
				if (File.Exists("C:\\jdoe.n!x"))
				{
					eSellsPreview = eSellKeys.PREVIEWCERT;
				}
				int eSellRetval = e.Purchase(eSellKeys.PUBLISHERID, eSellKey, eSellsPreview, eSellKeys.ACTIVATIONID, title, Text);
				
				if (eSellRetval != 0)
				{
					return null;
				}
				
				if (e.GetSerialNumberCount() == 0)
				{
					throw new Exception("No valid serial number generated.");
				}
				return e;
			}
				
			return null;
		}
		
		/// <summary>
		/// Reads the serial's characters at indexes 3 and 4 as single digits and compares them with
		/// the assembly's major and minor version, each offset by 3. Example: assembly 2.1 gives 5
		/// and 4. A serial with '5' at index 3 and '6' at index 4 returns false, because 6 &gt; 4.
		/// Non-digit characters make int.Parse throw.
		/// </summary>
		public static bool IsVersionExactly(Assembly assembly, string serialNumber)
		{
			int oldMajor = assembly.GetName().Version.Major + 3;
			int oldMinor = assembly.GetName().Version.Minor + 3;
			if (int.Parse(serialNumber[3].ToString()) > oldMajor || (int.Parse(serialNumber[3].ToString()) == oldMajor && int.Parse(serialNumber[4].ToString()) > oldMinor))
			{
				return false;
			}
			return true;
		}
		
		
		/// <summary>
		/// The length prefix is what lets extractFromLicense find where the XORed copy ends even if
		/// it contains a dash or period. The capacity of 1000 is only an initial size.
		/// </summary>
		public static string buildToLicense(string serialNumber)
		{
			StringBuilder sNum = new StringBuilder(1000);
			int length = serialNumber.Length;
			sNum.Append(length.ToString() + ".");
			sNum.Append(xorString(serialNumber));
			sNum.Append("-");
			sNum.Append(serialNumber);
			string output = rijndaelCrypto(sNum.ToString(), true);
			return output;
		}
		
		/// <summary>
		/// Every call passes the same fixed salt as the pass phrase, so values encrypted here can
		/// be decrypted only through this method or with the same phrase.
		/// </summary>
		public static string rijndaelCrypto(string input, bool encrypt)
		{
			string salt = "SALT_PLACEHOLDER";
			if (encrypt)
			{
				return NetRixCrypto.Encrypt(input, salt);
			}
			else
			{
				return NetRixCrypto.Decrypt(input, salt);
			}
		}
		
		/// <summary>
		/// Does nothing when the XML file is missing. Each text field is encrypted before
		/// serialization, but the insert indexes and ProductLine are stored as plain values. A
		/// missing node or attribute throws a NullReferenceException to the caller.
		/// </summary>
		public static void BuildLicenseFile(string filePath, string storagePath)
		{
			if (File.Exists(filePath))
			{
				XmlDocument doc = new XmlDocument();
				doc.Load(filePath);
				
				LicenseKeys license = new LicenseKeys("Talvalix.Genesis.Licensing");
				
				license.Name = rijndaelCrypto(doc.SelectSingleNode("//Name").InnerText, true);
				license.Title = rijndaelCrypto(doc.SelectSingleNode("//Title").InnerText, true);
				license.Description = rijndaelCrypto(doc.SelectSingleNode("//Description").InnerText, true);
				
				license.FullDescription = rijndaelCrypto(doc.SelectSingleNode("//ComboText[@Type='Buy']").Attributes["DESC"].Value, true);
				license.FullIndex = int.Parse(doc.SelectSingleNode("//ComboText[@Type='Buy']").Attributes["InsertIndex"].Value);
				license.FullName = rijndaelCrypto(doc.SelectSingleNode("//ComboText[@Type='Buy']").Attributes["ControlName"].Value, true);
				license.FullKey = rijndaelCrypto(doc.SelectSingleNode("//ComboText[@Type='Buy']").Attributes["ESellKey"].Value, true);
				license.FullText = rijndaelCrypto(doc.SelectSingleNode("//ComboText[@Type='Buy']").InnerText, true);
				license.FullTitle = rijndaelCrypto(doc.SelectSingleNode("//ComboText[@Type='Buy']").Attributes["Title"].Value, true);
				license.FullOwner = rijndaelCrypto(doc.SelectSingleNode("//ComboText[@Type='Buy']").Attributes["owner"].Value, true);
				
				license.Type = rijndaelCrypto(doc.SelectSingleNode("//Type").InnerText,true);
				license.TrialDescription = rijndaelCrypto(doc.SelectSingleNode("//ComboText[@Type='Try']").Attributes["DESC"].Value, true);
				license.TrialIndex = int.Parse(doc.SelectSingleNode("//ComboText[@Type='Try']").Attributes["InsertIndex"].Value);
				license.TrialName = rijndaelCrypto(doc.SelectSingleNode("//ComboText[@Type='Try']").Attributes["ControlName"].Value,true);
				license.TrialKey = rijndaelCrypto(doc.SelectSingleNode("//ComboText[@Type='Try']").Attributes["ESellKey"].Value,true);
				license.TrialText = rijndaelCrypto(doc.SelectSingleNode("//ComboText[@Type='Try']").InnerText,true);
				license.TrialTitle = rijndaelCrypto(doc.SelectSingleNode("//ComboText[@Type='Try']").Attributes["Title"].Value,true);
				license.TrialOwner = rijndaelCrypto(doc.SelectSingleNode("//ComboText[@Type='Try']").Attributes["owner"].Value, true);
				
				license.ProductLine = doc.SelectSingleNode("//Product").InnerText;
				
				string outPath = Path.Combine(storagePath, doc.SelectSingleNode("//outPath").InnerText);
				System.Runtime.Serialization.IFormatter form = new System.Runtime.Serialization.Formatters.Binary.BinaryFormatter();
				
				if (!Directory.Exists(outPath))
				{
					Directory.CreateDirectory(outPath);
				}
				// FileMode.Create replaces an existing file. The file name matches the resource
				// suffix that getLICKeys and getLICResourceContent look for.
				Stream st = new FileStream(Path.Combine(outPath, "Talvalix.licenses"), FileMode.Create, FileAccess.Write, FileShare.None);
				form.Serialize(st, license);
				st.Close();
			}
		}
		
		/// <summary>
		/// Both reads take the same registry value: licenseKey keeps the wrapped form that is saved
		/// to the context, while serialNumber is the plain design-time serial used for checks.
		/// </summary>
		internal static NetRixLicense ProcessDesignTimeLicensing(LicenseContext context, Type type, object instance, bool allowExceptions, bool ManageOnly, string path)
		{
			string licenseKey = getLICFileContent(type, "Features");
			string serialNumber = extractFromLicense(EXTRACT.DESIGNTIME_SN, getLICFileContent(type, "Features"));
			// ManageOnly forces the License Manager even when a serial exists. Passing nulls
			// afterward makes ReturnCheckedLicense reread whatever the dialog stored.
			if (string.IsNullOrEmpty(serialNumber) || ManageOnly)
			{
				InvokeLM(path);
				return ReturnCheckedLicense(context, type, null,null);
			}
			
			int serialdays = 0;
			try
			{
				if (e.Problem)
				{
					throw new ApplicationException("Problem with eSellerate Control");
				}
				if (!string.IsNullOrEmpty(serialNumber))
				{
					serialdays = e.ValidateSerialNumber(serialNumber,eSellKeys.PUBLISHERKEY);
					if (serialdays == -1)
					{						
						// Both throws are caught by the catch below, which shows the message and
						// rethrows a wrapping exception.
						if (allowExceptions) throw new LicenseException(type, instance, "Serial number '" + serialNumber + "' is not valid. Please run License Mananager Application to register this component");
						
						throw new ApplicationException("ValidateSerialNumber failed");
					}
					
					// A '0' at index 2 marks a trial serial. Its validation result is read as a
					// day count from the base day, which gives the expiry; an unexpired trial
					// falls through to the final check.
					if (serialNumber[2] == '0')
					{
						DateTime serialDate = DateTime.Now; 
						DateTime essDate = new DateTime(2000, 1, 1).AddDays(serialdays);
						
						if (serialDate>essDate)
						{
							// The dialog has only an OK button, so closing it always opens the
							// License Manager and rechecks the stored key.
							if (DialogResult.OK == MessageBox.Show("Your Trial License is out of date.\n\nIf you want to use NetRix any longer you must purchase now.\nUse our Webshop at www.shop.example or the License Manager to obtain a new license\n(right click on control, choose 'License Manager' and select the purchase option.)", "License not valid", MessageBoxButtons.OK, MessageBoxIcon.Exclamation))
							{
								InvokeLM(path);
								return ReturnCheckedLicense(context, type, licenseKey, serialNumber);
							}
						}
					}
					else
					{
						// For a serial built for a newer version, the validation result is read as
						// the purchase day. The digit at index 5 sets the allowed days at 91 per
						// unit: '4' allows 364 days, so 400 days since purchase fails. For '9', 9
						// × 91 = 819, but the extra 366-day test makes one year the real limit.
						if (IsVersionExactly(type.Assembly, serialNumber) == false)
						{
							DateTime essDate = new DateTime(2000, 1, 1).AddDays(serialdays);
							int datedif = Convert.ToInt32(DateTime.Now.Subtract(essDate).TotalDays);
							if (datedif > int.Parse(serialNumber[5].ToString()) * 91 || (serialNumber[5] == '9' && datedif > 366))
							{
								string txt = "This license key was purchased " + essDate.ToShortDateString() + " and exceeds the free upgrade period of " + ((serialNumber[5] == '9') ? "one year" : int.Parse(serialNumber[5].ToString()) * 3 + " month") + ".\n\nPlease purchase a new license according to licensing agreement, if you want to upgrade to this version.\nSubscribers are supposed to contact our sales department to check if they qualify to get a new free serial key.\n\nDo you want to open license manager to enter a new key or request one online now?";
								DialogResult dr = MessageBox.Show(txt, "Serial number does not qualify for update", MessageBoxButtons.OKCancel, MessageBoxIcon.Asterisk);
								if (dr == DialogResult.Cancel)
								{
									if (allowExceptions)
									{
										throw new LicenseException(type, instance, "This serial number is valid, however, it does not qualify for upgrading to current version.");
									}
									InvokeLM(path);
									// Clearing both values makes ReturnCheckedLicense reread the
									// registry after the License Manager closes, picking up any
									// newly entered key.
									licenseKey = null;
									serialNumber = null;
								}
								if (dr == DialogResult.OK)
								{
									InvokeLM(path);
									licenseKey = null;
									serialNumber = null;
								}
							}
						}
					}
					return ReturnCheckedLicense(context, type, licenseKey, serialNumber);
				}
				throw new ApplicationException("Unexpected Error in Designtime licensing");
			}
			catch (Exception exc)
			{
				// Every failure above, including the LicenseExceptions thrown deliberately, is
				// shown with its stack trace and then rethrown wrapped.
				MessageBox.Show("Error in control validation.\n\n" + exc.Message + "\n\n" + exc.StackTrace, "License Manager", MessageBoxButtons.OK, MessageBoxIcon.Hand);
				
				if (allowExceptions)
				{
					throw new LicenseException(type, instance, "Error in control validation. " + exc.Message, exc);
				}
				throw new ApplicationException("Common error " + exc.Message);
			}
		}
		
		/// <summary>
		/// Returns null when no serial is stored or a trial serial's day count has passed.
		/// Otherwise it saves the wrapped key in the context and returns a license holding the
		/// plain serial.
		/// </summary>
		private static NetRixLicense ReturnCheckedLicense(LicenseContext context, Type type, string licenseKey, string serialNumber)
		{
			if ((licenseKey == null) || (serialNumber == null))
			{
				licenseKey = getLICFileContent(type, "Features");
				serialNumber = extractFromLicense(EXTRACT.DESIGNTIME_SN, licenseKey);
			}
			
			if (string.IsNullOrEmpty(serialNumber))
			{
				return null;
			}
			else
			{
				int serialdays = e.ValidateSerialNumber(serialNumber,eSellKeys.PUBLISHERKEY);
				if (serialNumber[2] == '0')
				{
					DateTime serialDate = DateTime.Now; 
					DateTime essDate = new DateTime(2000, 1, 1).AddDays(serialdays);
					
					if(serialDate>essDate)
					{
						return null;
					}
				}
				
				context.SetSavedLicenseKey(type, licenseKey);
				return new NetRixLicense(serialNumber);
			}
		}
		
		/// <summary>
		/// A stored InstallPath always takes precedence over the path argument. The argument is
		/// written to the registry only when no InstallPath exists yet, so the first caller's path
		/// sticks. The dialog is modal, so callers resume only after it closes.
		/// </summary>
		private static void InvokeLM(string path)
		{
			RegistryKey rkey = Registry.CurrentUser.OpenSubKey("Software\\Talvalix\\NetRixPro", true);
			
			if (rkey==null)
			{
				rkey = Registry.CurrentUser.CreateSubKey("Software\\Talvalix\\NetRixPro");
			}
			object regkeycontent = rkey.GetValue("InstallPath");
			if (regkeycontent == null)
			{
				rkey.SetValue("InstallPath", path);
			}
			else
			{
				path = (regkeycontent.ToString());
			}
			try
			{
				LicenseManager lm = new LicenseManager(path);
				lm.ShowDialog();
			}
			catch (Exception e)
			{
				MessageBox.Show(e.Message + "\nPlease verify whether application exists, otherwise install NetRix again.", "License Manager Application is missing", MessageBoxButtons.OK, MessageBoxIcon.Hand);
			}
			
			
		}
		
	} // End of class LicenseStorage
} // End of namespace Talvalix.Genesis.Licensing
