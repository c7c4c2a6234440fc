/*
 * Request parameters asking for one block by its number; GetRestAction and GetResponseType return
 * the action name and the TaxisBlokChduStatus type expected in reply.
 */
using System;

namespace TaxisDrvAPI
{
	public class TaxisBlokChduParams : IRestApiParams
	{
		public TaxisBlokChduParams()
		{
		}

		/// <summary>
		/// Zadame ID bloku
		/// </summary>
		public long CisloBloku 
		{
			get;
			set;
		}

		#region IRestApiParams implementation

		public string GetRestAction()
		{
			return "TaxisBlokChduParams";
		}

		public Type GetResponseType()
		{
			return typeof(TaxisBlokChduStatus);
		}

		#endregion
	}
}
