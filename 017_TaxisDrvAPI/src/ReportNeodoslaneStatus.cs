using System;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Lists the documents and polohy still waiting to be sent. Both arrays start empty rather than
	/// null.
	/// </summary>
	public class ReportNeodoslaneStatus : TaxisStatus
	{
		public ReportNeodoslaneStatus()
		{
			NeodoslaneDokaldy = new Doklad[0];
			NeodoslanePolohy = new Poloha[0];
		}
			
		/// <summary>
		/// Pocet neodoslanych dokaldov
		/// </summary>
		public int PocetDokladov
		{
			// Returns 0 when the array has been set to null.
			get { return NeodoslaneDokaldy != null ? NeodoslaneDokaldy.Length : 0;}
		}

		/// <summary>
		/// Neodoslane daňové doklady uložené v databáze
		/// </summary>
		public Doklad[] NeodoslaneDokaldy
		{
			get;
			set;
		}

		/// <summary>
		/// Pocet neodoslanych poloh
		/// </summary>
		public int PocetPoloh
		{
			get { return NeodoslanePolohy != null ? NeodoslanePolohy.Length : 0; }
		}

		/// <summary>
		/// Neodoslane polohy uložené v databáze
		/// </summary>
		public Poloha[] NeodoslanePolohy
		{
			get;
			set;
		}

		/// <summary>
		/// Datum najstaršej správy uloženj v databáze
		/// </summary>
		public DateTime DatumNajstarsejSpravy
		{
			get;
			set;
		}
	}
}
