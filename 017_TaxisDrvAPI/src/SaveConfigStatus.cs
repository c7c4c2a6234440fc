/*
 * Status result for saving configuration, adding a Date that every constructor, including the
 * copying and exception ones, sets to DateTime.MinValue.
 */
using System;

namespace TaxisDrvAPI
{
	public class SaveConfigStatus : TaxisStatus
	{
		public SaveConfigStatus()
		{
			Date = DateTime.MinValue;
		}

		internal SaveConfigStatus( TaxisStatus status ) : base( status )
		{
			Date = DateTime.MinValue;
		}

		internal SaveConfigStatus( Exception ex ) : base( ex )
		{
			Date = DateTime.MinValue;
		}

		public DateTime Date
		{
			get;
			set;
		}
	}
}
