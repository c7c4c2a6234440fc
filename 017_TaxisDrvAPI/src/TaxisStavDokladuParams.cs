/*
 * Parameters for the "stavDokladu" REST action, carrying a block number and a CHDU identifier,
 * with TaxisStavDokladuStatus as the response type.
 */
namespace TaxisDrvAPI
{
	public class TaxisStavDokladuParams : IRestApiParams
	{
		private long cisloBloku;

		private string chduIdentifikator;

		#region IRestApiParams Members

		public string GetRestAction()
		{
			return "stavDokladu";
		}

		public System.Type GetResponseType()
		{
			return typeof(TaxisStavDokladuStatus);
		}

		/// <summary>
		/// Cislo bloku ktorý hľadáme
		/// </summary>
		public long CisloBloku
		{
			get { return cisloBloku; }
			set { cisloBloku = value; }
		}
		/// <summary>
		/// Identifikátor ČHDU
		/// </summary>
		public string ChduIdentifikator
		{
			get { return chduIdentifikator; }
			set { chduIdentifikator = value; }
		}
		#endregion
	}

}
