using System;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Parametre pre QR_TRANS
	/// </summary>
	public class TaxisQrTransakcieParams : IRestApiParams
	{
		#region Variables
		/// <summary>
		/// Datum od
		/// </summary>
		private DateTime _DatumOd;
		#endregion
		#region Constructors
		/// <summary>
		/// Konštruktor
		/// </summary>
		public TaxisQrTransakcieParams()
		{
			// DateTime.MinValue is the default starting date for the QR_TRANS query.
			DatumOd = DateTime.MinValue;
		}
		#endregion
		#region Properties
		/// <summary>
		/// Datum od
		/// </summary>
		public DateTime DatumOd
		{
			get { return _DatumOd; }
			set { _DatumOd = value; }
		}
		#endregion
		#region IRestApiParams Members
		/// <summary>
		/// Vráti akciu pre REST API
		/// </summary>
		/// <returns>Akcia</returns>
		public string GetRestAction()
		{
			// The action name must match the one the REST server expects for this request.
			return "QR_TRANS";
		}

		/// <summary>
		/// Vráti typ odpovede
		/// </summary>
		/// <returns>Typ odpovede</returns>
		public Type GetResponseType()
		{
			return typeof(TaxisQrTransakcieStatus);
		}
		#endregion
	}
}
