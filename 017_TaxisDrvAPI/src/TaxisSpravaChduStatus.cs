/*
 * Result of a CHDU message request, extending TaxisStatus with the message start, block count,
 * printed flag, type, raw request and response text, print parameters, service message, stamp and
 * block index. Its properties only store what is assigned to them. The exception constructor lets
 * the base class fill OK, Message and ErrorCode from a failure.
 */
using System;

namespace TaxisDrvAPI
{
	public class TaxisSpravaChduStatus : TaxisStatus
	{
		private long zaciatokSpravy;

		private int pocetBlokov;

		private bool jeTlacena;

		private TypSpravy typSpravy;

		private string request;

		private string response;

		private string printParams;

		private string serviceMessage;

		private string stamp;

		private long indexBloku;

		public TaxisSpravaChduStatus()
		{
		}

		/// <summary>
		/// Builds a failed result: the base sets OK to false, uses the exception text as Message,
		/// and takes ErrorCode from a TaxisDrvException or uses -1 for any other exception.
		/// </summary>
		internal TaxisSpravaChduStatus(Exception ex) : base(ex)
		{
			
		}

		public long ZaciatokSpravy
		{
			get
			{
				return zaciatokSpravy;
			}

			set
			{
				zaciatokSpravy = value;
			}
		}

		public int PocetBlokov
		{
			get
			{
				return pocetBlokov;
			}

			set
			{
				pocetBlokov = value;
			}
		}

		public bool JeTlacena
		{
			get
			{
				return jeTlacena;
			}

			set
			{
				jeTlacena = value;
			}
		}

		public TypSpravy TypSpravy
		{
			get
			{
				return typSpravy;
			}

			set
			{
				typSpravy = value;
			}
		}

		public string Request
		{
			get
			{
				return request;
			}

			set
			{
				request = value;
			}
		}

		public string Response
		{
			get
			{
				return response;
			}

			set
			{
				response = value;
			}
		}

		public string PrintParams
		{
			get
			{
				return printParams;
			}

			set
			{
				printParams = value;
			}
		}

		public string ServiceMessage
		{
			get
			{
				return serviceMessage;
			}

			set
			{
				serviceMessage = value;
			}
		}

		public string Stamp
		{
			get
			{
				return stamp;
			}

			set
			{
				stamp = value;
			}
		}

		public long IndexBloku
		{
			get
			{
				return indexBloku;
			}

			set
			{
				indexBloku = value;
			}
		}
	}
}
