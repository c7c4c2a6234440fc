using System;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Parametre pre generovanie QR kódu
	/// </summary>
	public class TaxisQrKodPlatbyParams : IRestApiParams
	{
		#region Variables
		/// <summary>
		/// O aký tlač ide
		/// </summary>
		private TlacVystup _TlacVystup;
		/// <summary>
		/// Nastavenia QR kódu
		/// </summary>
		private TaxisQrKodParams _Qr;

		/// <summary>
		/// Verzia platby
		/// </summary>
		private EPayme _VerziaPlatby;

		/// <summary>
		/// Popis o čo sa jedná
		/// </summary>
		private string _KontextPlatby;

		/// <summary>
		/// Suma (platí pre verziu 1.1 platby)
		/// </summary>
		private decimal _Suma;

		/// <summary>
		/// IBAN účtu príjemcu alebo číslo transportého účtu (platí pre verziu 1.1)
		/// </summary>
		private string _IBAN;

		/// <summary>
		/// Názov účtu (platí pre verziu 1.1)
		/// </summary>
		private string _NazovUctu;

		/// <summary>
		/// Dodatkové informácie pre klienta (platí pre verziu 1.1)
		/// </summary>
		private string _Info;

		/// <summary>
		/// Dátum splatnosti (platí pre verziu 1.1)
		/// </summary>
		private DateTime _DatumSplatnosti;

		/// <summary>
		/// Dodatkové informácie pre Kverkom
		/// </summary>
		private string _InfoKverkom;

		/// <summary>
		/// Tlačiareň pre summary tlač
		/// </summary>
		private string _Printer;

		#endregion
		#region Constructors
		/// <summary>
		/// Konštruktor
		/// </summary>
		public TaxisQrKodPlatbyParams()
		{
			// By default nothing is printed, the default QR settings are used, payment version
			// V2_0 is selected and the context is "TaxisDrvAPI".
			TlacVystup = TlacVystup.Nie;
			// Qr starts as a non-null instance, so callers can change single settings without
			// creating one; setting it to null later is not checked here.
			Qr = new TaxisQrKodParams();
			VerziaPlatby = EPayme.V2_0;
			KontextPlatby = "TaxisDrvAPI";
		}
		#endregion
		#region Properties
		/// <summary>
		/// O aký tlač ide
		/// </summary>
		public TlacVystup TlacVystup
		{
			get { return _TlacVystup; }
			set { _TlacVystup = value; }
		}
		/// <summary>
		/// Nastavenia QR kódu
		/// </summary>
		public TaxisQrKodParams Qr
		{
			get { return _Qr; }
			set { _Qr = value; }
		}
		/// <summary>
		/// Verzia platby
		/// </summary>
		public EPayme VerziaPlatby
		{
			get { return _VerziaPlatby; }
			set { _VerziaPlatby = value; }
		}
		/// <summary>
		/// Popis o čo sa jedná
		/// </summary>
		public string KontextPlatby
		{
			get { return _KontextPlatby; }
			set { _KontextPlatby = value; }
		}
		/// <summary>
		/// Suma (platí pre verziu 1.1 platby)
		/// </summary>
		public decimal Suma
		{
			// Suma, IBAN, NazovUctu, Info and DatumSplatnosti are documented as applying to
			// version 1.1, while the constructor selects V2_0. DatumSplatnosti defaults to
			// DateTime.MinValue.
			get { return _Suma; }
			set { _Suma = value; }
		}
		/// <summary>
		/// IBAN účtu príjemcu alebo číslo transportého účtu (platí pre verziu 1.1)
		/// </summary>
		public string IBAN
		{
			get { return _IBAN; }
			set { _IBAN = value; }
		}
		/// <summary>
		/// Názov účtu (platí pre verziu 1.1)
		/// </summary>
		public string NazovUctu
		{
			get { return _NazovUctu; }
			set { _NazovUctu = value; }
		}
		/// <summary>
		/// Dodatkové informácie pre klienta (platí pre verziu 1.1)
		/// </summary>
		public string Info
		{
			get { return _Info; }
			set { _Info = value; }
		}
		/// <summary>
		/// Dátum splatnosti (platí pre verziu 1.1)
		/// </summary>
		public DateTime DatumSplatnosti
		{
			get { return _DatumSplatnosti; }
			set { _DatumSplatnosti = value; }
		}
		/// <summary>
		/// Dodatkové informácie pre Kverkom
		/// </summary>
		public string InfoKverkom
		{
			get { return _InfoKverkom; }
			set { _InfoKverkom = value; }
		}
		/// <summary>
		/// Tlačiareň pre summary tlač
		/// </summary>
		public string Printer
		{
			get { return _Printer; }
			set { _Printer = value; }
		}
		#endregion
		#region IRestApiParams Members
		/// <summary>
		/// Vráti akciu pre REST API
		/// </summary>
		/// <returns>Akcia</returns>
		public string GetRestAction()
		{
			// The action name must match the one the REST server expects for this request.
			return "QR_KOD_PLATBY";
		}

		/// <summary>
		/// Vráti typ odpovede
		/// </summary>
		/// <returns>Typ odpovede</returns>
		public Type GetResponseType()
		{
			// The response is read as TaxisQrKodPlatbyStatus.
			return typeof(TaxisQrKodPlatbyStatus);
		}
		#endregion
	}
}
