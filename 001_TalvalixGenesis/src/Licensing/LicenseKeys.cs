/*
 * Holds a product's license details as a serializable record. It has a trial set and a full set,
 * each with owner, key, title, description, text, index and name, plus a shared name, type, title,
 * description and product line. Every property is a plain get/set over its backing field with no
 * checks, so callers fill the object after construction. Construction succeeds only when the
 * caller passes the exact namespace string.
 */
using System;

namespace Talvalix.Genesis.Licensing
{
	/// <summary>
	/// Passes a message and the wrapped cause straight to the base Exception; nothing in this file
	/// throws it.
	/// </summary>
	public class CryptoException : Exception
	{
		public CryptoException(string message, Exception inner) : base (message, inner)
		{
		}
	}

	[Serializable]
	public class LicenseKeys
	{
        /// <summary>
        /// Starts as an empty string, while every other string field stays null until assigned, so
        /// unset trial or full values read as null.
        /// </summary>
        private string _ProductLine = "";
		private string _TrialOwner;
		private string _FullOwner;
		private string _Name;
		private string _Type;
		private string _Title;
		private string _Description;
		private string _TrialKey;
		private string _TrialTitle;
		private string _TrialDescription;
		private string _TrialText;
		private int _TrialIndex;
		private string _TrialName;
		private string _FullKey;
		private string _FullTitle;
		private string _FullDescription;
		private string _FullText;
		private int _FullIndex;
		private string _FullName;

		/// <summary>
		/// The comparison is exact and case-sensitive. Any other identity, including null, throws a
		/// plain Exception with "Access Denied". A successful call sets no fields.
		/// </summary>
		public LicenseKeys(string identity)
		{
			if (identity != "Talvalix.Genesis.Licensing")
			{
				throw new Exception("Access Denied");
			}
		}

        public string TrialOwner
		{
			get
			{
				return _TrialOwner;
			}
			set
			{
				_TrialOwner = value;
			}
		}

		public string FullOwner
		{
			get
			{
				return _FullOwner;
			}
			set
			{
				_FullOwner = value;
			}
		}

		public string Name
		{
			get
			{
				return _Name;
			}
			set
			{
				_Name = value;
			}
		}

		public string Type
		{
			get
			{
				return _Type;
			}
			set
			{
				_Type = value;
			}
		}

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

		public string Description
		{
			get
			{
				return _Description;
			}
			set
			{
				_Description = value;
			}
		}

		public string TrialKey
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

		public string TrialTitle
		{
			get
			{
				return _TrialTitle;
			}
			set
			{
				_TrialTitle = value;
			}
		}

		public string TrialDescription
		{
			get
			{
				return _TrialDescription;
			}
			set
			{
				_TrialDescription = value;
			}
		}

		public string TrialText
		{
			get
			{
				return _TrialText;
			}
			set
			{
				_TrialText = value;
			}
		}

        public string ProductLine
        {
            get
            {
                return _ProductLine;
            }
            set
            {
                _ProductLine = value;
            }
        }

        /// <summary>
        /// Defaults to 0 until assigned, and nothing here limits its range; FullIndex behaves the
        /// same way.
        /// </summary>
        public int TrialIndex
		{
			get
			{
				return _TrialIndex;
			}
			set
			{
				_TrialIndex = value;
			}
		}

		public string TrialName
		{
			get
			{
				return _TrialName;
			}
			set
			{
				_TrialName = value;
			}
		}

		public string FullKey
		{
			get
			{
				return _FullKey;
			}
			set
			{
				_FullKey = value;
			}
		}

		public string FullTitle
		{
			get
			{
				return _FullTitle;
			}
			set
			{
				_FullTitle = value;
			}
		}

		public string FullDescription
		{
			get
			{
				return _FullDescription;
			}
			set
			{
				_FullDescription = value;
			}
		}

		public string FullText
		{
			get
			{
				return _FullText;
			}
			set
			{
				_FullText = value;
			}
		}

		public int FullIndex
		{
			get
			{
				return _FullIndex;
			}
			set
			{
				_FullIndex = value;
			}
		}

		public string FullName
		{
			get
			{
				return _FullName;
			}
			set
			{
				_FullName = value;
			}
		}
	}
}
