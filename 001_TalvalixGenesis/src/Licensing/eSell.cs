/*
 * Late-binds to a COM control found by ProgID and calls its methods by name, so the program builds
 * and loads without a compile-time reference to that control. The eSell constructor creates the
 * instance once; each method then packs its arguments into an object array in the COM method's
 * parameter order and casts the InvokeMember result to int or string. eSellKeys holds
 * serial-number position indexes, registry names and IDs, and picks the trial or full key from a
 * LicenseKeys object.
 */
using System;
using System.Reflection;
using Microsoft.Win32;
using System.Windows.Forms;
using Talvalix.Genesis.NetRix;

namespace Talvalix.Genesis.Licensing
{
	/// <summary>
	/// eSell class is a wrapper around the eSeller ActiveX control, it actually
	/// late binds to the eSeller control so if eSeller does not exist on the machine, no
	/// runtime errors will occur.
	/// </summary>
	internal sealed class eSell 
	{
		/// <summary>
		/// Stays null when the ProgID lookup in the constructor throws.
		/// </summary>
		private Type  _eSellType;
		private object _eSellObj;

		/// <summary>
		/// Inserts ControlName into the {0} slot of the localized template.
		/// </summary>
		private static string TEXTMessage(string ControlName)
		{
			return string.Format
				(Locker.GetString("eSell_Message"),ControlName);
		}
		/// <summary>
		/// Stays false unless creating the COM object throws in the constructor.
		/// </summary>
		public bool Problem = false;
		public eSell()
		{
			try 
			{
				// Passing true makes an unregistered ProgID throw instead of returning null, so
				// the catch below handles a missing control.
				_eSellType = System.Type.GetTypeFromProgID("eSellerateControl.365", true);
				_eSellObj = System.Activator.CreateInstance(_eSellType);
			}
			catch 
			{
				Problem = true;
				MessageBox.Show(Locker.GetString("eSell_CtrlNotRegistered_Message"));
			}
		}

		public int ActivateSerialNumber(string publisherID, string activationID, string serialNumber)
		{
			// InvokeMember binds by position, so this order must match the COM method's
			// parameters.
			object [] eArgs =  
			{
				publisherID,
				activationID,
				serialNumber,
				1
			};
			return (int) _eSellType.InvokeMember("ActivateSerialNumber",
				BindingFlags.InvokeMethod, null, _eSellObj, eArgs);

		}

		public int GetSerialNumberCount()
		{
			object [] args = {};
			return (int) _eSellType.InvokeMember("GetSerialNumberCount", 
				BindingFlags.InvokeMethod , 
				null, 
				_eSellObj, 
				args);
		}


		public int Purchase(string publisherID, 
							string eSellerID, 
							string previewID, 
							string activationID, 
							string TITLE, 
							string TEXT)
		{
			// Twelve positional arguments; nulls fill unused slots, and TEXT goes through
			// TEXTMessage before it is passed.
			object [] eArgs =  
			{
				publisherID,
				eSellerID,
				previewID,
				Locker.GetString("eSell_ErrorUrl"),
				TITLE,
				TEXTMessage(TEXT),
				0,
				null,
				null,
				null,
				activationID,
				null
			};
			return (int) _eSellType.InvokeMember("Purchase",
				BindingFlags.InvokeMethod, null, _eSellObj, eArgs);
		}

		public int ValidateSerialNumber(string serialNumber, string uniquePublisherKey)
		{
			object [] eArgs =  
			{
				serialNumber,null,null,uniquePublisherKey
			};
			return (int) _eSellType.InvokeMember("ValidateSerialNumber", 
				BindingFlags.InvokeMethod, null, _eSellObj, eArgs);
		}


		public int ValidateActivation(string publisherID, string activationID, string serialNumber)
		{
			object [] eArgs = 
				{
					publisherID,
					activationID,
					serialNumber
				};
			return (int) _eSellType.InvokeMember("ValidateActivation", 
				BindingFlags.InvokeMethod, null, _eSellObj, eArgs);
		}

		public string GetSerialNumber(int serialNumberIndex)
		{
			object [] args = {serialNumberIndex};
			return (string)_eSellType.InvokeMember("GetSerialNumber", 
				BindingFlags.InvokeMethod, null, _eSellObj, args);
		}
	}

	internal struct eSellKeys
	{
		// Serial numbers are structured this way.
		internal const int SN_VENDOR	= 0;
		internal const int SN_SERIES	= 1;
		internal const int SN_TRIALF	= 2;
		internal const int SN_MAJORV	= 3;
		internal const int SN_MINORV	= 4;
		internal const int SN_TRIALP	= 5;
		internal const int SN_PRODKY	= 6;

		/// <summary>
		/// FULL and FULLYEAR share the same character, so a comparison with it alone cannot tell
		/// them apart.
		/// </summary>
		internal const char TRIAL = '0';
		internal const char FULL  = '9';
		internal const char FULLYEAR  = '9';

		internal const string LICDESCRIPTIONDOC	= "Talvalix.licenses";

		/// <exclude/>
		public const string REGKEY =		"Software\\Talvalix\\NetRixPro";
		public const string INSTALLPATHKEY= "InstallPath";
		public const string GACKEY	= "GAC";
		public const string CONTROLPATH= "Control";
		public const string FEATURESKEY	= "Features";

		public const string VENDORKEY = @"Software\Talvalix\NetRixPro\Vendor";

		internal static string PUBLISHERID = "YOUR_PUBLISHER_ID";
		internal static string ACTIVATIONID = "YOUR_ACTIVATION_ID";
		internal static string PUBLISHERKEY = "YOUR_PUBLISHER_KEY";
		internal static string PREVIEWCERT = "YOUR_PREVIEW_CERTIFICATE";
		
		// Local Fields.
		private LicenseKeys _licenseDetails;

		/// <summary>
		/// eSellKeys Constructor.
		/// </summary>
		internal eSellKeys(Object licenseDetails)
		{
			// Throws InvalidCastException unless the argument is a LicenseKeys or null.
			_licenseDetails = (LicenseKeys)licenseDetails;
		}

		/// <summary>
		/// Returns the stored key without the rijndaelCrypto call that TalvalixAssemblyInfo applies
		/// to these same fields.
		/// </summary>
		internal string GetESeller(Type type, bool trial)
		{
			if (trial)
				return _licenseDetails.TrialKey;
			else
				return _licenseDetails.FullKey;
		}
	}
}
