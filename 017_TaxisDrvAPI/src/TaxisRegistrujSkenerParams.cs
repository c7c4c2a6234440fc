using System;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Nastavenie skenera
	/// </summary>
	public class TaxisRegistrujSkenerParams : IRestApiParams
	{
		#region Variables
		/// <summary>
		/// Web adresa, kde bude vysielaný JSON
		/// </summary>
		private string _Url;

		/// <summary>
		/// POST alebo GET (default POST)
		/// </summary>
		private string _Method;
		#endregion
		#region Constructors
		/// <summary>
		/// Konštruktor
		/// </summary>
		public TaxisRegistrujSkenerParams()
		{
			// Url starts as an empty string rather than null, and Method defaults to "POST".
			Url = string.Empty;
			Method = "POST";
		}
		#endregion
		#region Properties
		/// <summary>
		/// Web adresa, kde bude vysielaný JSON
		/// </summary>
		public string Url
		{
			get { return _Url; }
			set { _Url = value; }
		}

		/// <summary>
		/// POST alebo GET (default POST)
		/// </summary>
		public string Method
		{
			// The value is not checked, so a value other than POST or GET is passed on unchanged.
			get { return _Method; }
			set { _Method = value; }
		}
		#endregion
		#region IRestApiParams Members
		/// <summary>
		/// Vráti typ odpovede
		/// </summary>
		/// <returns>Typ odpovede</returns>
		public Type GetResponseType()
		{
			// The response is read as TaxisDajVahuStatus.
			return typeof(TaxisDajVahuStatus);
		}

		/// <summary>
		/// Vráti akciu pre REST API
		/// </summary>
		/// <returns>Akcia</returns>
		public string GetRestAction()
		{
			return "REGISTRUJ_SKENER";
		}
		#endregion

	}
}
