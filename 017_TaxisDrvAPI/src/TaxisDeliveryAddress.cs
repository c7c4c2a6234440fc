using Newtonsoft.Json;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Delivery address. valid is computed from postalCode.
	/// </summary>
	public class TaxisDeliveryAddress
	{
		public TaxisDeliveryAddress()
		{
		}

		/// <summary>
		/// Skutecna hodnota adresy
		/// </summary>
		public string postalCode 
		{
			get;
			set;
		}

		/// <summary>
		/// Dopocitana hodnota, ci je adresa validna
		/// </summary>
		/// <value><c>true</c> if valid; otherwise, <c>false</c>.</value>
		public bool valid 
		{
			get { 
				return !string.IsNullOrEmpty( postalCode );
			}
			// Writes are ignored so that deserialization can assign the property without effect.
			set {
				// nic
			}
		}
	}
}
