using System;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Block content returned for a TaxisBlokChduParams request, including its raw bytes and
	/// whether it was printed.
	/// </summary>
	public class TaxisBlokChduStatus : TaxisStatus
	{
		public TaxisBlokChduStatus()
		{
		}

		internal TaxisBlokChduStatus( Exception ex ) : base( ex )
		{			
		}

		/// <summary>
		/// Typ spravy
		/// </summary>
		public TypSpravy TypSpravy 
		{
			get;
			set;
		}

		/// <summary>
		/// True ak je blok tlaceny
		/// </summary>
		public bool JeTlaceny 
		{
			get;
			set;
		}

		/// <summary>
		/// Data bloku
		/// </summary>
		public byte[] Data
		{
			get;
			set;
		}

		/// <summary>
		/// Index bloku
		/// </summary>
		public long IndexBloku
		{
			get;
			set;
		}
	}
}
