using System.ComponentModel;

namespace Talvalix.Genesis.NetRix.Licensing
{
	/// <summary>
	/// License holding the serial number of a licensed component.
	/// </summary>
	public class NetRixLicense : System.ComponentModel.License
	{
		// Fields
		private string _licenseKey;
		#region ctor

		public NetRixLicense(string licenseKey)
		{
			this._licenseKey = licenseKey;
		}
		#endregion
		
		
		#region Properties & Methods

		public override string LicenseKey
		{
			get
			{
				return this._licenseKey;
			}
		}

		public override void Dispose()
		{
			this._licenseKey = null;
		}
		#endregion
		
	} // End of class
} // End of namespace
