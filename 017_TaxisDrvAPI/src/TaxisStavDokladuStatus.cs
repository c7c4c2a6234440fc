/*
 * Result of a document status query, extending TaxisStatus with the current document state, login
 * count and date, external number, document number, type, value, unique block identifier and QR
 * code. Properties only store what is assigned to them.
 */
using System;

namespace TaxisDrvAPI
{
	public class TaxisStavDokladuStatus : TaxisStatus
	{
		private TaxisStavDokladu aktualnyStavDokladu;

		private int pocetPrihlaseni;

		private DateTime datumPrihlasenia;

		private string externeCislo;

		private int cisloDokladu;

		private string typDokladu;

		/// <summary>
		/// A decimal holds the document value exactly, with no binary floating-point rounding of
		/// amounts.
		/// </summary>
		private decimal hodnotaDokladu;

		private string uniqueBlockIdentifier;

		private string qRCode;

		public TaxisStavDokladuStatus()
		{
		}

		/// <summary>
		/// Builds a failed result: the base sets OK to false and Message to the exception text,
		/// with ErrorCode taken from a TaxisDrvException or -1 for any other exception.
		/// </summary>
		internal TaxisStavDokladuStatus(Exception ex) : base(ex)
		{
		}

		public TaxisStavDokladu AktualnyStavDokladu
		{
			get
			{
				return aktualnyStavDokladu;
			}

			set
			{
				aktualnyStavDokladu = value;
			}
		}

		public int PocetPrihlaseni
		{
			get
			{
				return pocetPrihlaseni;
			}

			set
			{
				pocetPrihlaseni = value;
			}
		}


		public DateTime DatumPrihlasenia
		{
			get
			{
				return datumPrihlasenia;
			}

			set
			{
				datumPrihlasenia = value;
			}
		}

		public string ExterneCislo
		{
			get
			{
				return externeCislo;
			}

			set
			{
				externeCislo = value;
			}
		}

		public int CisloDokladu
		{
			get
			{
				return cisloDokladu;
			}

			set
			{
				cisloDokladu = value;
			}
		}

		public string TypDokladu
		{
			get
			{
				return typDokladu;
			}

			set
			{
				typDokladu = value;
			}
		}

		public decimal HodnotaDokladu
		{
			get
			{
				return hodnotaDokladu;
			}

			set
			{
				hodnotaDokladu = value;
			}
		}

		public string UniqueBlockIdentifier
		{
			get
			{
				return uniqueBlockIdentifier;
			}

			set
			{
				uniqueBlockIdentifier = value;
			}
		}

		public string QRCode
		{
			get
			{
				return qRCode;
			}

			set
			{
				qRCode = value;
			}
		}
	}
}
