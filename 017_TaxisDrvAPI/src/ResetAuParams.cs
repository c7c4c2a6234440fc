using System;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Parameters for a ResetAu call: an XML dictionary and a password.
	/// </summary>
	public class ResetAuParams
	{
		public ResetAuParams()
		{            
		}

		/// <summary>
		/// XML content defining ResetAu parameters (dictionary)
		/// </summary>
		public String Xml
		{
			get;
			set;
		}

		/// <summary>
		/// Heslo na reset.
		/// </summary>
		public String Heslo
		{
			get;
			set;
		}
	}
}
