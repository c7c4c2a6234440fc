/*
 * Parameters for the "stavDoklOff" REST action covering a date range, a print output choice and a
 * printer, with TaxisStavOfflineDoklStatus as the response type.
 */
using System;
using Newtonsoft.Json;
using static Talterix.BosConnector;
using TaxisDrv;

namespace TaxisDrvAPI
{
	public class TaxisStavOfflineDoklParams : IRestApiParams
	{
		private DateTime datumOd;

		private DateTime datumDo;

		private TlacVystup tlacVystup;

		private string printer;

		/// <summary>
		/// DatumDo starts at the current local time while DatumOd stays at DateTime.MinValue until
		/// set, so a default instance spans from the earliest DateTime to the moment of
		/// construction.
		/// </summary>
		public TaxisStavOfflineDoklParams()
		{
			DatumDo = DateTime.Now;
		}

		/// <summary>
		/// Dátum od
		/// </summary>
		public DateTime DatumOd
		{
			get
			{
				return datumOd;
			}

			set
			{
				datumOd = value;
			}
		}

		/// <summary>
		/// Dátum do
		/// </summary>
		public DateTime DatumDo
		{
			get
			{
				return datumDo;
			}

			set
			{
				datumDo = value;
			}
		}

		public TlacVystup TlacVystup
		{
			get
			{
				return tlacVystup;
			}

			set
			{
				tlacVystup = value;
			}
		}

		/// <summary>
		/// Newtonsoft.Json reads and writes this property under the lowercase name "printer".
		/// </summary>
		[JsonPropertyAttribute("printer")]
		public string Printer
		{
			get
			{
				return printer;
			}

			set
			{
				printer = value;
			}
		}


		#region IRestApiParams Members

		public string GetRestAction()
		{
			return "stavDoklOff";
		}

		public System.Type GetResponseType()
		{
			return typeof(TaxisStavOfflineDoklStatus);
		}
		#endregion
	}
}
