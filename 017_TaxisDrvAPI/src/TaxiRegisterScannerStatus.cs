/*
 * Status type with no fields of its own; the exception constructor hands the exception to the
 * TaxisStatus base.
 */
using System;

namespace TaxisDrvAPI
{
	public class TaxiRegisterScannerStatus : TaxisStatus
	{
		public TaxiRegisterScannerStatus()
		{

		}

		internal TaxiRegisterScannerStatus( Exception ex )
			: base( ex )
		{
		}
	}
}
