using System;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Requests a reading from the scale. TypVahy defaults to Vaha.
	/// </summary>
	public class TaxisDajVahuParams : IRestApiParams
	{
		public TaxisDajVahuParams()
		{
            this.TypVahy = TypVahy.Vaha;
		}

		/// <summary>
		/// Pozadovany typ vahy pre navazanie spojenia a volbu
		/// </summary>
		public TypVahy TypVahy 
		{
			get;
			set;
		}

		#region IRestApiParams implementation

		public Type GetResponseType()
		{
			return typeof(TaxisDajVahuStatus);
		}

		public string GetRestAction()
		{
			return "TaxisDajVahuParams";
		}

		#endregion
	}
}
