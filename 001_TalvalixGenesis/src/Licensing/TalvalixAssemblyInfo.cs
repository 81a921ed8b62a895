using System;
using System.IO;
using System.Xml;
using System.Reflection;
using Microsoft.Win32;
using System.Runtime.Serialization;
using Talvalix.Genesis.NetRix.Licensing;

namespace Talvalix.Genesis.Licensing
{
	/// <summary>
	/// TalvalixAssemblyInfo class holds information in regards to an assembly that contains
	/// Talvalix Licensing Information. If TalvalixAssemblyInfo could not find the assembly,
	/// no license information is loaded.
	/// </summary>
	/// <remarks>
	/// TalvalixAssemblyInfo will pull information out of an assembly's Talvalix.licenses file
	/// if it exists. If no Talvalix.licenses file can be found, no license information will be
	/// loaded within the class.
	/// The first constructor takes the registry value, the install path and an alternate path.
	/// If an alternate path is given, the assembly is loaded from that file only.
	/// Otherwise the registry value is used:
	/// ex. "TypeName, AssemblyName, ...".
	/// Information before the first comma indicates the type and information after it
	/// indicates the assembly to load. If the assembly cannot be loaded directly, this class
	/// adds the assembly name plus ".dll" to the installPath (installPath\AssemblyName.dll)
	/// and moves up one directory at a time until the file is found.
	/// The second constructor takes an in memory assembly as an argument.
	/// </remarks>
	/// <example>
	/// // This example shows an assembly path location within the registry.
	/// <code>
	/// TalvalixAssemblyInfo regeValues =
	///		new TalvalixAssemblyInfo(registryPath, installPath, "");
	/// </code>
	/// This example shows initializing TalvalixAssemblyInfo from an in memory
	/// assembly.
	/// <code>
	/// TalvalixAssemblyInfo regeValues =
	///		new TalvalixAssemblyInfo(assemblyToSearch);
	/// </code>
	/// This example shows how to initialize TalvalixAssemblyInfo from an alternate path.
	/// <code>
	/// TalvalixAssemblyInfo regeValues =
	///		new TalvalixAssemblyInfo(registryPath, "", altPath);
	/// </code>
	/// </example>
	public class TalvalixAssemblyInfo : ISerializable
	{
		#region fields
		/// <summary>
		/// holds the original string in the registry.
		/// </summary>
		private string _AssemblyType;

		/// <summary>
		/// holds the original string in the registry.
		/// </summary>
		private	string _AssemblyName;

		/// <summary>
		/// holds the registry value, i.e. ("Assembly, SystemFile.dll")
		/// </summary>
		private	string _RegKeyValue;

		/// <summary>
		/// holds a reference to an assembly.
		/// </summary>
		private Assembly _assembly;

		/// <summary>
		/// Keeps track of the Talvalix Licensing Document.
		/// </summary>
		internal LicenseKeys licenseDocument = null;

		/// <summary>
		/// Holds title of license.
		/// </summary>
		private string _Title;

		/// <summary>
		/// Holds description of license.
		/// </summary>
		private string _DESC;

		/// <summary>
		/// Holds the key type of license
		/// </summary>
		private string _KeyType;

		/// <summary>
		/// Holds the trial key.
		/// </summary>
		private string _TrialKey;

		/// <summary>
		/// Holds the purchase key.
		/// </summary>
		private string _PurchaseKey;
		#endregion fields
		static TalvalixAssemblyInfo()
		{
			AppDomain.CurrentDomain.AssemblyResolve +=
				new ResolveEventHandler(CurrentDomain_AssemblyResolve);
		}
		private static Assembly CurrentDomain_AssemblyResolve
			(object sender, ResolveEventArgs args)
		{
			string requestingAssembly = args.Name;   
			RegistryKey subKey = Registry.CurrentUser.CreateSubKey(@"Software\Talvalix\NetRixPro");
			object installValue = subKey.GetValue("InstallPath");
			if (installValue == null)
				return null;
			string installPath = installValue.ToString();
			string pathName = Path.Combine
				(installPath, requestingAssembly.Substring
				(0,requestingAssembly.IndexOf(",")));
			if (!File.Exists(pathName + ".dll"))
				return null;
			return Assembly.LoadFrom(pathName + ".dll");
		}
		private XmlNodeList _ComboText = null;
		/// <summary>
		/// Initializes an instance of the <see cref="TalvalixAssemblyInfo"/> class from a
		/// registry value, an install path or an alternate path.
		/// </summary>
		/// <param name="RegPath">Registry path to an assembly.</param>
		/// <param name="installPath">Install path of an assembly.</param>
		/// <param name="altPath">Alternative path for assembly location; if given,
		/// <paramref name="RegPath"/> is not used.</param>

		public TalvalixAssemblyInfo(string RegPath, string installPath, string altPath)
		{
			string fullfilepath;
			if (altPath != "")
			{
				if (File.Exists(altPath))
				{
					_assembly = Assembly.LoadFile(altPath);
				}
			}
			else if (RegPath != "")
			{
				int theComma = RegPath.IndexOf(",");
				_AssemblyType = RegPath.Substring(0, theComma);
				_AssemblyName = RegPath.Substring(theComma+1);

				try
				{
					if (!File.Exists(_AssemblyName))
						throw new FileNotFoundException();
					_assembly = Assembly.Load(_AssemblyName);
				}	
				catch (FileNotFoundException)
				{
					while (true)
					{
						if (Directory.Exists(installPath))
						{
							fullfilepath = _AssemblyName.Substring(0, _AssemblyName.IndexOf(",")) + ".dll";
							fullfilepath = fullfilepath.Trim();
							try
							{
								_assembly = Assembly.LoadFile(Path.Combine(installPath, fullfilepath));
								break;
							}
							catch (FileNotFoundException)
							{
								// go up one level and try again
								installPath = Path.GetDirectoryName(installPath);
							}
						}
						else
							break;
					}
				}
				catch 
				{
					fullfilepath =_AssemblyName.Substring(0, _AssemblyName.IndexOf(",")) + ".dll";
					fullfilepath = fullfilepath.Trim();
					_assembly = Assembly.LoadFile(Path.Combine(installPath, fullfilepath));
				}
			}

			// now get License
			if (_assembly != null)
			{
				licenseDocument = LicenseStorage.getLICKeys(_assembly);
				if (licenseDocument != null)
				{
					try
					{
						// Update the local copy of the license.
						NetRixLicenseProvider.UpdateLicense(_assembly.GetName());
						_TrialKey		= LicenseStorage.rijndaelCrypto(licenseDocument.TrialKey, false);
						_PurchaseKey	= LicenseStorage.rijndaelCrypto(licenseDocument.FullKey, false);
						_AssemblyType	= LicenseStorage.rijndaelCrypto(licenseDocument.Type, false);
						_Title			= LicenseStorage.rijndaelCrypto(licenseDocument.Title, false);
						_DESC			= LicenseStorage.rijndaelCrypto(licenseDocument.Description, false);
					} 
					catch 
					{
					}
				}
			}
		}


		/// <summary>
		/// Constructor for an in memory Assembly reference.
		/// </summary>
		/// <param name="assembly"></param>
		public TalvalixAssemblyInfo(Assembly assembly)
		{
			_assembly = assembly;
			if (_assembly != null)
			{
				licenseDocument = LicenseStorage.getLICKeys(_assembly);
				if (licenseDocument != null)
				{
					try
					{
						// Update the local copy of the license.
						NetRixLicenseProvider.UpdateLicense(_assembly.GetName());
						_TrialKey		= LicenseStorage.rijndaelCrypto(licenseDocument.TrialKey, false);
						_PurchaseKey	= LicenseStorage.rijndaelCrypto(licenseDocument.FullKey, false);
						_AssemblyType	= LicenseStorage.rijndaelCrypto(licenseDocument.Type, false);
						_Title			= LicenseStorage.rijndaelCrypto(licenseDocument.Title, false);
						_DESC			= LicenseStorage.rijndaelCrypto(licenseDocument.Description, false);
					} 
					catch 
					{
					}
				}
			}
		}

		/// <summary>
		/// Gets product line if there is any, otherwise empty string.
		/// </summary>
		/// <value>name of product line or empty string</value>
		public string ProductLine
		{
			get
			{
				return licenseDocument.ProductLine;
			}
		}


		/// <summary>
		/// Returns the section of nodes for a given Talvalix Control.
		/// so one can use the nodes to add to his/her control usage dialog.
		/// </summary>
		public XmlNodeList ComboxText 
		{
			get
			{
				if (_ComboText == null && licenseDocument != null)
				{
					XmlDocument document = new XmlDocument();
					document.LoadXml("<Nodes></Nodes>");
			
					XmlNode ssNode = document.CreateElement("ComboText");
					XmlAttribute AttribESKEY = document.CreateAttribute("ESellKey");;
					AttribESKEY.Value = LicenseStorage.rijndaelCrypto(licenseDocument.FullKey, false);
					XmlAttribute AttribOwner = document.CreateAttribute("owner");
					AttribOwner.Value = LicenseStorage.rijndaelCrypto(licenseDocument.FullOwner, false);
					XmlAttribute AttribDESC = document.CreateAttribute("DESC");
					AttribDESC.Value = LicenseStorage.rijndaelCrypto(licenseDocument.FullDescription, false);
					XmlAttribute AttribTITLE = document.CreateAttribute("Title");
					AttribTITLE.Value = LicenseStorage.rijndaelCrypto(licenseDocument.FullTitle, false);
					XmlAttribute AttribCtrlName = document.CreateAttribute("ControlName");
					AttribCtrlName.Value = LicenseStorage.rijndaelCrypto(licenseDocument.FullName, false);
					XmlAttribute AttribInsIndex = document.CreateAttribute("InsertIndex");
					AttribInsIndex.Value = licenseDocument.FullIndex.ToString();
					XmlAttribute Type = document.CreateAttribute("Type");
					Type.Value = "Buy";
					ssNode.InnerText = LicenseStorage.rijndaelCrypto(licenseDocument.FullText, false);

					ssNode.Attributes.Append(AttribCtrlName);
					ssNode.Attributes.Append(AttribDESC);
					ssNode.Attributes.Append(AttribOwner);
					ssNode.Attributes.Append(AttribInsIndex);
					ssNode.Attributes.Append(AttribESKEY);
					ssNode.Attributes.Append(AttribTITLE);
					ssNode.Attributes.Append(Type);

					document.DocumentElement.AppendChild(ssNode);
			
					XmlNode ssTNode = document.CreateElement("ComboText");
					XmlAttribute TAttribESKEY = document.CreateAttribute("ESellKey");;
					TAttribESKEY.Value = LicenseStorage.rijndaelCrypto(licenseDocument.TrialKey, false);
					XmlAttribute TAttribOwner = document.CreateAttribute("owner");
					TAttribOwner.Value = LicenseStorage.rijndaelCrypto(licenseDocument.TrialOwner, false);
					XmlAttribute TAttribDESC = document.CreateAttribute("DESC");
					TAttribDESC.Value = LicenseStorage.rijndaelCrypto(licenseDocument.TrialDescription,false);
					XmlAttribute TAttribTITLE = document.CreateAttribute("Title");
					TAttribTITLE.Value = LicenseStorage.rijndaelCrypto(licenseDocument.TrialTitle, false);
					XmlAttribute TAttribCtrlName = document.CreateAttribute("ControlName");
					TAttribCtrlName.Value = LicenseStorage.rijndaelCrypto(licenseDocument.TrialName, false);
					XmlAttribute TAttribInsIndex = document.CreateAttribute("InsertIndex");
					TAttribInsIndex.Value = licenseDocument.TrialIndex.ToString();
					XmlAttribute TType = document.CreateAttribute("Type");
					TType.Value = "Try";

					ssTNode.Attributes.Append(TAttribCtrlName);
					ssTNode.Attributes.Append(TAttribDESC);
					ssTNode.Attributes.Append(TAttribInsIndex);
					ssTNode.Attributes.Append(TAttribESKEY);
					ssTNode.Attributes.Append(TAttribOwner);
					ssTNode.Attributes.Append(TAttribTITLE);
					ssTNode.Attributes.Append(TType);

					ssTNode.InnerText = LicenseStorage.rijndaelCrypto(licenseDocument.TrialText, false);

					document.DocumentElement.AppendChild(ssTNode);
					_ComboText = document.SelectNodes("//ComboText");
				}
				return _ComboText;
			}
		}

		/// <summary>
		/// Gets and sets the title of a license.
		/// </summary>
		/// <value>The title of a license.</value>
		public string Title
		{
			get
			{
				return _Title;
			}
			set
			{
				_Title = value;
			}
		}
		/// <summary>
		/// Gets and sets the description of a license.
		/// </summary>
		/// <value>The description of a license.</value>
		public string Desc
		{
			get
			{
				return _DESC;
			}
			set
			{
				_DESC = value;
			}
		}
		/// <summary>
		/// Gets and sets the key type of a license.
		/// </summary>
		/// <value>The key type of a license.</value>
		public string KeyType
		{
			get
			{
				return _KeyType;
			}
			set
			{
				_KeyType = value;
			}
		}
		/// <summary>
		/// Gets and sets the trial allocation key of a license.
		/// </summary>
		/// <value>The trial allocation of a license.</value>
		public string TrailKey
		{
			get
			{
				return _TrialKey;
			}
			set
			{
				_TrialKey = value;
			}
		}
		/// <summary>
		/// Gets and sets the purchase allocation key of a license.
		/// </summary>
		/// <value>The purchase allocation of a license.</value>
		public string PurchaseKey
		{
			get
			{
				return _PurchaseKey;
			}
			set
			{
				_PurchaseKey = value;
			}
		}
		/// <summary>
		/// Gets and sets the registry value of a license.
		/// </summary>
		/// <value>The registry value of a license.</value>
		public string RegKeyValue
		{
			get
			{
				return _RegKeyValue;
			}
			set
			{
				_RegKeyValue = value;
			}
		}
		/// <summary>
		/// Gets the in-memory assembly of a license.
		/// </summary>
		/// <value>The assembly bound to the object.</value>
		public Assembly TalvalixAssembly 
		{
			get 
			{
				return _assembly;
			}
		}
		/// <summary>
		/// Gets and sets the name of an assembly.
		/// </summary>
		/// <value>The name of an assembly.</value>
		public string AssemblyName 
		{
			get 
			{
				return _AssemblyName;
			}
			set
			{
				_AssemblyName = value;
			}
		}
		/// <summary>
		/// Attains the type of an assembly.
		/// </summary>
		/// <value>The type bound to the object.</value>
		public Type AssemblyType 
		{
			get 
			{
				return _assembly.GetType(_AssemblyType, true, true);
			}
		}

		public void GetObjectData(SerializationInfo info, StreamingContext context)
		{

		}
	}
}
