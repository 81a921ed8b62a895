/*
 * Looks up localized licensing text from the embedded resource set named
 * Talvalix.Genesis.Licensing.Resource. Locker offers one lookup by key that falls back to the key
 * itself and turns literal backslash-n sequences into real line breaks. Resource exposes one
 * property per key that returns the raw text in the culture held by Resource.Culture, or null when
 * the key is absent. Both build their own ResourceManager over the same base name in the same
 * assembly, so they read the same entries. Two enums close the file: a set of message kinds whose
 * names mirror the LicenseManager_RegisterMessage keys, and a two-value selector.
 */
using System;
using System.Windows.Forms;
using System.Diagnostics;
using Microsoft.Win32;
using System.ComponentModel;


namespace Talvalix.Genesis.NetRix
{
	#region Locker class

	/// <summary>
	/// Holds one ResourceManager, created by the static constructor, and shares it across every
	/// GetString call.
	/// </summary>
	public class Locker 
	{
		// Use GetString instead of Resource.eSell_Message
		internal static string GetString( string name )
		{
			// This overload of ResourceManager.GetString uses the thread's current UI culture, not
			// Resource.Culture, so setting Resource.Culture does not change what Locker returns. A
			// null result means there is no entry for the name.
			string s = rm.GetString( name );
			// Missing keys come back as the key itself, so a non-null name never yields null.
			// Stored text marks line breaks with the two characters backslash and n. For example,
			// the entry Line one\nLine two comes back as two lines joined by Environment.NewLine.
			return s==null ? name : s.Replace( "\\n", Environment.NewLine );
		}
	
		/// <summary>
		/// Runs before the first GetString call, so rm is always set before any lookup.
		/// </summary>
		static Locker()
		{
			rm = new System.Resources.ResourceManager( "Talvalix.Genesis.Licensing.Resource", typeof( Locker ).Assembly );
		}

		private static System.Resources.ResourceManager rm;

	}
	#endregion

}

namespace Talvalix.Genesis.Licensing
{

	#region Resource class
	/// <summary>
	/// Each property looks up the key that has the same name as the property and returns the stored
	/// text unchanged.
	/// </summary>
	[global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
	internal class Resource 
	{
    
	    /// <summary>
	    /// Null until ResourceManager is first read; after that it holds the manager that every
	    /// property reuses.
	    /// </summary>
	    private static global::System.Resources.ResourceManager resourceMan;
	    
	    /// <summary>
	    /// Null unless Culture is set, and GetString treats a null culture as the current UI
	    /// culture. Setting Culture changes the language of every property read afterward.
	    /// </summary>
	    private static global::System.Globalization.CultureInfo resourceCulture;
	    
	    [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		internal Resource() {
		}
	    
	    [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
		internal static global::System.Resources.ResourceManager ResourceManager {
			get {
				// The manager is created on the first read and the cached instance is returned on
				// later reads.
				if (object.ReferenceEquals(resourceMan, null)) {
					global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("Talvalix.Genesis.Licensing.Resource", typeof(Resource).Assembly);
					resourceMan = temp;
				}
				return resourceMan;
			}
		}
	    
	    [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
		internal static global::System.Globalization.CultureInfo Culture {
			get {
				return resourceCulture;
			}
			set {
				resourceCulture = value;
			}
		}
	    
	    internal static string eSell_CtrlNotRegistered_Message {
			get {
				// Unlike Locker.GetString, a missing key returns null here, and backslash-n
				// sequences are left as they are.
				return ResourceManager.GetString("eSell_CtrlNotRegistered_Message", resourceCulture);
			}
		}
	    
	    internal static string eSell_ErrorUrl {
			get {
				return ResourceManager.GetString("eSell_ErrorUrl", resourceCulture);
			}
		}
	    
	    internal static string eSell_Message {
			get {
				return ResourceManager.GetString("eSell_Message", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_ActivateTrial_Caption {
			get {
				return ResourceManager.GetString("LicenseManager_ActivateTrial_Caption", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_ActivateTrial_Message {
			get {
				return ResourceManager.GetString("LicenseManager_ActivateTrial_Message", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_EnterTrial_Caption {
			get {
				return ResourceManager.GetString("LicenseManager_EnterTrial_Caption", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_EnterTrial_Message {
			get {
				return ResourceManager.GetString("LicenseManager_EnterTrial_Message", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_Exit_Caption {
			get {
				return ResourceManager.GetString("LicenseManager_Exit_Caption", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_Exit_Message {
			get {
				return ResourceManager.GetString("LicenseManager_Exit_Message", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_NoComponent_Caption {
			get {
				return ResourceManager.GetString("LicenseManager_NoComponent_Caption", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_NoComponent_Message {
			get {
				return ResourceManager.GetString("LicenseManager_NoComponent_Message", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_NoRegisterFew_Caption {
			get {
				return ResourceManager.GetString("LicenseManager_NoRegisterFew_Caption", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_NoRegisterFew_Message {
			get {
				return ResourceManager.GetString("LicenseManager_NoRegisterFew_Message", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_RegisterFew_Caption {
			get {
				return ResourceManager.GetString("LicenseManager_RegisterFew_Caption", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_RegisterFew_Message {
			get {
				return ResourceManager.GetString("LicenseManager_RegisterFew_Message", resourceCulture);
			}
		}
	    
	    /// <summary>
	    /// The suffixes of these nine RegisterMessage keys match the nine RegisterMessage enum
	    /// member names one to one.
	    /// </summary>
	    internal static string LicenseManager_RegisterMessage_AlreadyRegistered {
			get {
				return ResourceManager.GetString("LicenseManager_RegisterMessage_AlreadyRegistered", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_RegisterMessage_CannotReadKey {
			get {
				return ResourceManager.GetString("LicenseManager_RegisterMessage_CannotReadKey", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_RegisterMessage_InvalidKey {
			get {
				return ResourceManager.GetString("LicenseManager_RegisterMessage_InvalidKey", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_RegisterMessage_NoKey {
			get {
				return ResourceManager.GetString("LicenseManager_RegisterMessage_NoKey", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_RegisterMessage_NotQualified {
			get {
				return ResourceManager.GetString("LicenseManager_RegisterMessage_NotQualified", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_RegisterMessage_Purchased {
			get {
				return ResourceManager.GetString("LicenseManager_RegisterMessage_Purchased", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_RegisterMessage_TrialExpires {
			get {
				return ResourceManager.GetString("LicenseManager_RegisterMessage_TrialExpires", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_RegisterMessage_UnupdateableTrial {
			get {
				return ResourceManager.GetString("LicenseManager_RegisterMessage_UnupdateableTrial", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_RegisterMessage_WrongKey {
			get {
				return ResourceManager.GetString("LicenseManager_RegisterMessage_WrongKey", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_VendorCannotAccess_Caption {
			get {
				return ResourceManager.GetString("LicenseManager_VendorCannotAccess_Caption", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_VendorCannotAccess_Message {
			get {
				return ResourceManager.GetString("LicenseManager_VendorCannotAccess_Message", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_WebShopLink {
			get {
				return ResourceManager.GetString("LicenseManager_WebShopLink", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_WebShopLinkNoVendor_Name {
			get {
				return ResourceManager.GetString("LicenseManager_WebShopLinkNoVendor_Name", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_WebShopLinkNoVendor_Url {
			get {
				return ResourceManager.GetString("LicenseManager_WebShopLinkNoVendor_Url", resourceCulture);
			}
		}
	    
	    internal static string LicenseManager_WebShopLinkVendor_Message {
			get {
				return ResourceManager.GetString("LicenseManager_WebShopLinkVendor_Message", resourceCulture);
			}
		}
	}
	#endregion

	#region Enums
	/// <summary>
	/// The trailing comments record the default numbering from 0 to 8. Inserting a member shifts
	/// every later value, which matters wherever these values are stored or compared as integers.
	/// </summary>
	enum RegisterMessage
	{
		NoKey,					// 0
		CannotReadKey,			// 1
		WrongKey,				// 2
		AlreadyRegistered,		// 3

		UnupdateableTrial,		// 4

		InvalidKey,				// 5
		NotQualified,			// 6
		Purchased,				// 7
		TrialExpires			// 8
	}

	/// <summary>
	/// The two members take the default values 0 and 1. Nothing in this file reads them.
	/// </summary>
	public enum EXTRACT
	{
		RUNTIME_SN,
		DESIGNTIME_SN
	}

	#endregion

}
