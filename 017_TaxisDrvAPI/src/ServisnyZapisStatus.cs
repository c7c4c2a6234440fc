/*
 * Status returned for a service record write, carrying its identifier, a block id and a count
 * alongside the base TaxisStatus data.
 */
namespace TaxisDrvAPI
{
	public class ServisnyZapisStatus : TaxisStatus
	{
		public ServisnyZapisStatus()
		{
			
		}

		/// <summary>
		/// Identifikator servisu - vzniknuty zapisom
		/// </summary>
		public string Identifikator
		{
			get;
			set;
		}

        public long BlockId
        {
            get;
            set;
        }

	    public int Pocet
	    {
	        get;
	        set;
	    }
    }
}
