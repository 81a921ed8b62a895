namespace Talvalix.Genesis.NetRix.Licensing
{
	using System;
	using System.ComponentModel;
	using Microsoft.Win32;
	using System.ComponentModel.Design;
	using Talvalix.Genesis.Licensing;
	using System.Reflection;
	using System.Windows.Forms;
	using System.IO;
	using System.Text.RegularExpressions;

	// ---------------------------------------------------------------------------------
	// This is the main class that extends LicenseProvider
	// See link here for design time licensing info 
	// http://www.codeproject.com/cs/design/wizard_license.asp
	// See link here for general licensing info
	// http://www.codeproject.com/dotnet/licenser.asp
	// ---------------------------------------------------------------------------------
	/// <summary>
	///		General Purpose License Provider Class.
	/// </summary>
	public class NetRixLicenseProvider:LicenseProvider
	{

		public override System.ComponentModel.License GetLicense(LicenseContext context, System.Type type, object instance, bool allowExceptions)
		{
			return NetRixLicenseProvider.GetControLicense(context, type, instance, allowExceptions);
		}


		public static System.ComponentModel.License GetControLicense(LicenseContext context, System.Type type, object instance, bool allowExceptions)
		{
			ITypeResolutionService trs; 
			trs = context.GetService(typeof(ITypeResolutionService)) as ITypeResolutionService;
			string strPath = string.Empty;
			NetRixLicense nrL = null;
			DialogResult dr = DialogResult.Retry;

			// If the context object being passed in is null or
			// does not contain the necessary service then 
			// attempt to retrieve it from the Registry.
			if(trs == null)
			{
				// Open the Installer Registry Key
				RegistryKey installerKey = Registry.CurrentUser.OpenSubKey("Software\\Talvalix\\NetRixPro");
				// if unable to open installer register - assume COM or COMCON license in GAC, version of NetRix was > 1.3.0.1787
				if (installerKey != null)
				{
					object installPath = installerKey.GetValue("InstallPath");
					if (installPath != null)
					{
						strPath = installPath.ToString();
					}			
					// Last Ditch: If the context object does not contain the necessary service and the registry check fails
					// fallback on Assembly path - Not getting running from BIN though ?
					if (!string.IsNullOrEmpty(strPath))
					{
						if (!(File.Exists(Path.Combine(strPath,Path.GetDirectoryName(type.Assembly.Location)))))
						{
							strPath = Path.GetDirectoryName(type.Assembly.Location);
						}
					}
				}
				else
				{
					strPath = Path.GetDirectoryName(type.Assembly.Location); 
				}
			}
			else
			{
				strPath = trs.GetPathOfAssembly(type.Assembly.GetName());
			}
            
			strPath = strPath.Replace(@"file:\", "");

			if (instance.GetType().Name.Equals("NetRixControlDesigner") || context.UsageMode == LicenseUsageMode.Designtime)
			{
                // hack to process modular assemblies, whose license is stored in the master assembly rather than their own.
                if (type.FullName.IndexOf(".UserInterface.") != -1)
                {
                    return new NetRixLicense("UserInterface");
                }

				while(dr == DialogResult.Retry)
				{
					nrL = LicenseStorage.ProcessDesignTimeLicensing(context, type, instance, allowExceptions, instance.GetType().Name.Equals("NetRixControlDesigner"), strPath);	
					// check to see that object was created
					if (nrL == null)
					{
						// check to see if exceptions being thrown
						if (allowExceptions)
						{
							// if exceptions are being thrown
							// check to see if user wants to continue licensing attempt
							dr = MessageBox.Show("Would you like retrieving the license information again?\n\n - Component requesting a license:\n   " + type.Name + "\n - Located at:\n   " + strPath, "Get License Failed", MessageBoxButtons.RetryCancel, MessageBoxIcon.Question);
						}
						else
						{
							return null;
						}
					}
					else
					{
						// used to update found installed features with correct assembly version for use in software map
						UpdateLicense(type.Assembly.GetName());
					    dr = DialogResult.Cancel;
						break;
					}
				}
				return nrL;
			}
			else if (context.UsageMode == LicenseUsageMode.Runtime)
			{
				string str2 = string.Empty;

                // hack to process modular assemblies, whose license is stored in the master assembly rather than their own.
                if (type.FullName.IndexOf(".UserInterface.") != -1)
                {
					return new NetRixLicense("UserInterface");
                }

                string licenseResource;

				licenseResource = LicenseStorage.getLICResourceContent(type);

				if (licenseResource == null)
				{
					licenseResource = context.GetSavedLicenseKey(type, System.Reflection.Assembly.GetEntryAssembly());
				}

				if (licenseResource == null) 
				{ 
					throw new LicenseException(type, instance, "No valid runtime license could be found for: " + type.AssemblyQualifiedName); 
				}

				try
				{
					str2 = LicenseStorage.extractFromLicense(LicenseStorage.EXTRACT.DESIGNTIME_SN, licenseResource).Trim();

					string str3 = LicenseStorage.extractFromLicense(LicenseStorage.EXTRACT.RUNTIME_SN, licenseResource).Trim();
					string str5 = LicenseStorage.xorString(str3).Trim();

					if (str5.CompareTo(str2) != 0)
					{
						throw new LicenseException(type, instance, "Runtime license isn't valid.");
					}
				}
				catch (Exception exception)
				{
					throw new LicenseException(type, instance, "An exception occurred validating runtime license. " + exception.GetBaseException().Message, exception);
				}

				return new NetRixLicense(str2);
			}

			throw new ApplicationException("Unexpected code path");
        }


		public static void UpdateLicense(AssemblyName assemblyName)
        {
            RegistryKey rk = Registry.CurrentUser;
            RegistryKey licenseData = rk.OpenSubKey("Software\\Talvalix\\NetRixPro" + @"\" + "Features", true);
            
            if (licenseData == null) return;

			string strASName = assemblyName.Name;

            string[] features = licenseData.GetValueNames();
            foreach (string feature in features)
            {
				if (feature.IndexOf(strASName) == -1) 
				{
					continue;
				}
                object data = licenseData.GetValue(feature);
                string newFeature = feature;

                Regex regEx = new Regex(@"Version=(\d.\d.\d{1,4}).(\d{1,4})", RegexOptions.Compiled | RegexOptions.IgnoreCase);
                Match m = regEx.Match(feature);
                if (m.Success)
                {
                    int asmMajor = assemblyName.Version.Major;
                    int asmMinor = assemblyName.Version.Minor;
                    int oldMajor = int.Parse(m.Groups[1].Value.Substring(0, 1));
                    int oldMinor = int.Parse(m.Groups[1].Value.Substring(2, 1));
                    if (asmMajor != oldMajor || asmMinor != oldMinor)
					{
						continue;
					}
                    try
                    {
                        licenseData.DeleteValue(feature);
                    }
                    catch (Exception ex)
                    {
                        ErrorBox(ex);
                    }

                    if (m.Groups.Count > 0)
                    {
                        string assemblyBuild = assemblyName.Version.Build.ToString();
                        string assemblyRevision = assemblyName.Version.Revision.ToString();
                        string assemblyMinor = assemblyName.Version.Minor.ToString();
                        string assemblyMajor = assemblyName.Version.Major.ToString();

						newFeature = feature.Replace(string.Format("{0}.{1}", m.Groups[1].Value, m.Groups[2].Value), string.Format("{0}.{1}.{2}.{3}", assemblyMajor, assemblyMinor, assemblyBuild, assemblyRevision));

                    }
					try
					{
						licenseData.SetValue(newFeature, data);
					}
					catch (Exception ex)
					{
						ErrorBox(ex);
					}
                }
            }
            licenseData.Close();
        }

		private static void ErrorBox(Exception ex)
		{
			MessageBox.Show("ERROR: " + ex.Message, "Error Checking License", MessageBoxButtons.OK, MessageBoxIcon.Error);
		}
    }
}
