using System;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Request to save configurations. Typ defaults to All. The Path properties give the target
	/// names for individual configurations. It expects a TaxisStatus reply.
	/// </summary>
	public class SaveConfigsParams : IRestApiParams
	{
		public SaveConfigsParams()
		{
			Typ = EConfigType.All;
		}
		
		/// <summary>
		/// Typ stiahnutych kofiguracii, ci vsetky, alebo len cestu k jednej - podla enumu
		/// </summary>
		public EConfigType Typ { get; set; }
		
		/// <summary>
		/// Ak je true, tak ulozi len definovane konfiguracie.
		/// </summary>
		public bool IbaDefinovane { get; set; }
		
		/// <summary>
		/// Ak sme chceli ze sa config stahne pod konkretnym nazvom, je potrebne nastavit tuto cestu
		/// </summary>
		public string PathRestConfig 
		{
			get;
			set;
		}

		/// <summary>
		/// Ak sme chceli ze sa config stahne pod konkretnym nazvom, je potrebne nastavit tuto cestu
		/// </summary>
		public string PathWebConfig 
		{
			get;
			set;
		}

		/// <summary>
		/// Ak sme chceli ze sa config stahne pod konkretnym nazvom, je potrebne nastavit tuto cestu
		/// </summary>
		public string PathPosConfig 
		{
			get;
			set;
		}

		/// <summary>
		/// Ak sme chceli ze sa config stahne pod konkretnym nazvom, je potrebne nastavit tuto cestu
		/// </summary>
		public string PathKasaConfig 
		{
			get;
			set;
		}

		#region IRestApiParams implementation

		public string GetRestAction()
		{
			return "SaveConfigsParams";
		}

		public Type GetResponseType()
		{
			return typeof(TaxisStatus);
		}

		#endregion
	}
}
