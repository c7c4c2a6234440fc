using System;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Request to save the configuration of type Typ to Path. It uses the SaveConfigParams action
	/// and expects a TaxisStatus reply.
	/// </summary>
	public class SaveConfigParams : IRestApiParams
	{
		public SaveConfigParams()
		{
		}

        /// <summary>
        /// Typ konfiguracie, ktoru chceme ulozit
        /// </summary>
        public EConfigType Typ { get; set; }

		/// <summary>
        /// Kam ulozit ziskane konfiguracne subory
		/// </summary>
		public string Path 
		{
			get;
			set;
		}

		#region IRestApiParams implementation

		public string GetRestAction()
		{
			return "SaveConfigParams";
		}

		public Type GetResponseType()
		{
			return typeof(TaxisStatus);
		}

		#endregion
	}
}
