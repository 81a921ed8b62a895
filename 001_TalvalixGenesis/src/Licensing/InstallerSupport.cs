using System;
using System.ComponentModel;
using Microsoft.Win32;
using System.IO;
using System.Security.Cryptography;

namespace Talvalix.Genesis.Licensing
{
	/// <summary>
	/// This class should only be instantiated by the Talvalix Installers and should not
	/// exist in any normal Control if not a Setup Project.
	/// </summary>
	public class InstallerSupport
	{
		#region singleton design pattern
		private static InstallerSupport installerSupportInstance;
		/// <summary>
		/// Private so that instances come only from Instance.
		/// </summary>
		private InstallerSupport() 
		{ 
		}
		/// <summary>
		/// returns an instance of InstallerSupport
		/// </summary>
		public static InstallerSupport Instance
		{
			get
			{
				// Lazy creation with no lock: two threads reaching this at once can each build an
				// instance, and that is harmless only while the class holds no state.
				if (installerSupportInstance == null) 
				{
					installerSupportInstance = new InstallerSupport();
				}
				return installerSupportInstance;
			}
		}
		#endregion singleton design pattern


		/// <summary>
		/// Gets a list of static values defining location information in regards to
		/// the NetRix Pro installation.
		/// </summary>
		/// <param name="prop">Valid properties are; RegKey and InstallPathKey.</param>
		/// <returns>path of a registry value or name depending on argument.</returns>
		/// <exception cref="ArgumentException">when a non valid property is passed in.</exception>
		public static string GetProperty(string prop)
		{
			// Names are case-sensitive; any other value, including null, reaches the throw.
			switch (prop)
			{
				case "RegKey" :
					// Must stay equal to eSellKeys.REGKEY and to the subkey the assembly resolver
					// opens, or installers and runtime read different keys.
					return @"Software\Talvalix\NetRixPro";
				case "InstallPathKey" :
					return "InstallPath";
			}
			throw new ArgumentException("Unknown Property");
		}

		/// <summary>
		/// Sets a NetRix Regsitry value.
		/// </summary>
		public bool SetNetRixRegistryValue(string content, string Key)
		{
			return LicenseStorage.SetNetRixRegistryValue(content, Key);
		}

		/// <summary>
		/// Write the Licence File Content
		/// </summary>
		/// <param name="context"></param>
		/// <param name="serNumEnc"></param>
		/// <param name="type"></param>
		/// <param name="subkey"></param>
		/// <param name="overWrite"></param>
		/// <returns>True if successful. False if not</returns>
		public bool SetLICFileContent(LicenseContext context, string serNumEnc, Type type, string subkey, bool overWrite)
		{
			// Passes every argument through unchanged, so the result and the overwrite behaviour
			// come from LicenseStorage.
			return LicenseStorage.setLICFileContent(context, serNumEnc, type, subkey, overWrite);
		}
	}
}
