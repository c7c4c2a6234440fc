using System;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Status odoslania váhy na prepočet
	/// </summary>
	public class TaxisPrikazyPreVahuStatus : TaxisStatus
	{
		#region Constructors
		/// <summary>
		/// Konštruktor
		/// </summary>
		public TaxisPrikazyPreVahuStatus() { }

		/// <summary>
		/// Konštruktor s výnimkou
		/// </summary>
		/// <param name="p_Ex">Výnimka</param>
		internal TaxisPrikazyPreVahuStatus(Exception p_Ex)
			: base(p_Ex) { }
		#endregion

	}
}
