/*
 * Status carrying a scale reading in Vaha; the exception constructor sets it explicitly to zero.
 */
using System;

namespace TaxisDrvAPI
{
	public class TaxisDajVahuStatus : TaxisStatus
	{
		public TaxisDajVahuStatus()
		{
		}

		internal TaxisDajVahuStatus( Exception ex ) : base( ex )
		{
			Vaha = 0;
		}

		/// <summary>
		/// Obsah citacky vahy 
		/// </summary>
		public decimal Vaha 
		{
			get;
			set;
		}
	}
}
