/*
 * Parameters for the "spravaChdu" REST action: a block number, a message number and a message
 * filter, with TaxisSpravaChduStatus declared as the response type.
 */
namespace TaxisDrvAPI
{
	public class TaxisSpravaChduParams : IRestApiParams
	{
		#region IRestApiParams Members

		private long cisloBloku;

		private long cisloSpravy;

		private TaxisFilterSpravy filter;

		/// <summary>
		/// GetRestAction and GetResponseType pair this class with its action name and result type
		/// for IRestApiParams callers.
		/// </summary>
		public string GetRestAction()
		{
			return "spravaChdu";
		}

		public System.Type GetResponseType()
		{
			return typeof(TaxisSpravaChduStatus);
		}

		/// <summary>
		/// Čislo bloku
		/// </summary>
		public long CisloBloku
		{
			get { return cisloBloku; }
			set { cisloBloku = value; }
		}

		/// <summary>
		/// Číslo správy
		/// </summary>
		public long CisloSpravy
		{
			get
			{
				return cisloSpravy;
			}

			set
			{
				cisloSpravy = value;
			}
		}

		/// <summary>
		/// Filter Správ
		/// </summary>
		public TaxisFilterSpravy Filter
		{
			get
			{
				return filter;
			}

			set
			{
				filter = value;
			}
		}
		#endregion


	}

}
