using System;
using System.Drawing;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Status požiadavky na vygenerovanie QR kódu
	/// </summary>
	public class TaxisQrKodPlatbyStatus : TaxisStatus
	{
		#region Variables
		/// <summary>
		/// Id transakcie
		/// </summary>
		private string _IdTransakcie;

		/// <summary>
		/// Dátum
		/// </summary>
		private DateTime _Datum;

		/// <summary>
		/// Url na platbu
		/// </summary>
		private string _Url;

		/// <summary>
		/// Obrázok pre zobrazenie		
		/// </summary>
		private System.Drawing.Bitmap _Obrazok;

		/// <summary>
		/// Reprezentácia
		/// </summary>
		private string _HTML;
		#endregion
		#region Constructors
		/// <summary>
		/// Konštruktor
		/// </summary>
		public TaxisQrKodPlatbyStatus()
		{}

		/// <summary>
		/// Konštruktor s statusom
		/// </summary>
		/// <param name="p_Status">Status</param>
		internal TaxisQrKodPlatbyStatus(TaxisStatus p_Status) 
			: base(p_Status) {}

		/// <summary>
		/// Konštruktor s výnimkou
		/// </summary>
		/// <param name="p_Exception">Výnimka</param>
		internal TaxisQrKodPlatbyStatus(Exception p_Exception) 
			: base(p_Exception) { }
		#endregion
		#region Properties
		/// <summary>
		/// Id transakcie
		/// </summary>
		public string IdTransakcie
		{
			get { return _IdTransakcie; }
			set { _IdTransakcie = value; }
		}
		/// <summary>
		/// Dátum
		/// </summary>
		public DateTime Datum
		{
			get { return _Datum; }
			set { _Datum = value; }
		}
		/// <summary>
		/// Url na platbu
		/// </summary>
		public string Url
		{
			get { return _Url; }
			set { _Url = value; }
		}
		/// <summary>
		/// Obrázok pre zobrazenie		
		/// </summary>
		public System.Drawing.Bitmap Obrazok
		{
			// The Bitmap is stored by reference. Bitmap is IDisposable, and nothing in this class
			// ever disposes it.
			get { return _Obrazok; }
			set { _Obrazok = value; }
		}
		/// <summary>
		/// Reprezentácia
		/// </summary>
		public string HTML
		{
			get { return _HTML; }
			set { _HTML = value; }
		}
		#endregion
	}
}
