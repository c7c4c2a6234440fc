using System;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Status požiadavky na uskutočnené výplaty peňazí platobnými transakciami
	/// </summary>
	public class TaxisQrTransakcieStatus : TaxisStatus
	{
		#region Variables
		/// <summary>
		/// Zoznam platobných transakcií
		/// </summary>
		private PlatobnaTransakciaQr[] _Transakcie;
		#endregion
		#region Constructors
		/// <summary>
		/// Konštruktor
		/// </summary>
		public TaxisQrTransakcieStatus()
		{}

		/// <summary>
		/// Konštruktor s statusom
		/// </summary>
		/// <param name="p_Status">Status</param>
		internal TaxisQrTransakcieStatus(TaxisStatus p_Status) 
			: base(p_Status) {}

		/// <summary>
		/// Konštruktor s výnimkou
		/// </summary>
		/// <param name="p_Exception">Výnimka</param>
		internal TaxisQrTransakcieStatus(Exception p_Exception) 
			: base(p_Exception) { }
		#endregion
		#region Properties
		/// <summary>
		/// Zoznam platobných transakcií
		/// </summary>
		public PlatobnaTransakciaQr[] Transakcie
		{
			// The array is null until it is assigned; a status built from an exception or from
			// another status leaves it unset.
			get { return _Transakcie; }
			set { _Transakcie = value; }
		}
		#endregion
	}
}
