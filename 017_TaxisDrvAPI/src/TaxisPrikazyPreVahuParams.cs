using System;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Parametre metódy PRIKAZY_PRE_VAHU
	/// </summary>
	public class TaxisPrikazyPreVahuParams : IRestApiParams
	{
		#region Variables
		/// <summary>
		/// Pole príkazov, ktoré sú organizáciou a mostrom rozpoznané.
		/// </summary>
		private string[] _Prikazy;
		#endregion
		#region Constructors
		/// <summary>
		/// Konštruktor
		/// </summary>
		public TaxisPrikazyPreVahuParams() { }
		#endregion
		#region Properties
		/// <summary>
		/// Pole príkazov, ktoré sú organizáciou a mostrom rozpoznané.
		/// </summary>
		public string[] Prikazy
		{
			// The array is sent as given; null and empty arrays are not checked here.
			get { return _Prikazy; }
			set { _Prikazy = value; }
		}
		#endregion
		#region IRestApiParams Members
		/// <summary>
		/// Vráti typ odpovede
		/// </summary>
		/// <returns>Typ odpovede</returns>
		public Type GetResponseType()
		{
			// The response is read as TaxisDajVahuStatus, not as TaxisPrikazyPreVahuStatus.
			return typeof(TaxisDajVahuStatus);
		}

		/// <summary>
		/// Vráti akciu pre REST API
		/// </summary>
		/// <returns>Akcia</returns>
		public string GetRestAction()
		{
			// The action name must match the one the REST server expects for this request.
			return "PRIKAZY_PRE_VAHU";
		}
		#endregion
	}
}
