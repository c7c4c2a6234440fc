namespace TaxisDrvAPI
{
	/// <summary>
	/// Konfigurácia vygenerovania QR kódu
	/// </summary>
	public partial class TaxisQrKodParams
	{
		#region Variables
		/// <summary>
		/// Ak je true, tak sa kód vygeneruje
		/// </summary>
		private bool _Create;

		/// <summary>
		/// Veľkosť QR kódu v pixeloch
		/// </summary>
		private int _PixelsPerModule;

		/// <summary>
		/// Chybová koreckia QR kódu
		/// </summary>
		private ECCLevelQr _Level;
		#endregion
		#region Constructors
		/// <summary>
		/// Konštruktor
		/// </summary>
		public TaxisQrKodParams()
		{
			// By default the code is generated, with 3 pixels per module and error correction
			// level Q.
			_Create = true;
			_PixelsPerModule = 3;
			_Level = ECCLevelQr.Q;
		}
		#endregion
		#region Properties
		/// <summary>
		/// Ak je true, tak sa kód vygeneruje
		/// </summary>
		public bool Create
		{
			get { return _Create; }
			set { _Create = value; }
		}
		/// <summary>
		/// Veľkosť QR kódu v pixeloch
		/// </summary>
		public int PixelsPerModule
		{
			get { return _PixelsPerModule; }
			set { _PixelsPerModule = value; }
		}
		/// <summary>
		/// Chybová koreckia QR kódu
		/// </summary>
		public ECCLevelQr Level
		{
			get { return _Level; }
			set { _Level = value; }
		}
		#endregion
		#region Methods
		/// <summary>
		/// Vráti ECCLevel
		/// </summary>
		internal TaxisDrv.Print.QRCodeGenerator.ECCLevel GetECCLevel()
		{
			
			// Maps the public enum onto the print library's enum so callers do not depend on the
			// print library's type.
			switch (Level)
			{
				case ECCLevelQr.L: return TaxisDrv.Print.QRCodeGenerator.ECCLevel.L;
				case ECCLevelQr.M: return TaxisDrv.Print.QRCodeGenerator.ECCLevel.M;
				case ECCLevelQr.Q: return TaxisDrv.Print.QRCodeGenerator.ECCLevel.Q;
				case ECCLevelQr.H: return TaxisDrv.Print.QRCodeGenerator.ECCLevel.H;
			}
			// Any value outside L, M, Q and H, such as an unnamed cast integer, falls back to Q,
			// the same level the constructor sets by default.
			return TaxisDrv.Print.QRCodeGenerator.ECCLevel.Q;
		}
		#endregion
	}
}
