namespace TaxisDrvAPI
{
    /// <summary>
    /// Trieda predstavujúca návratový typ predbežnej uzávierky.
    /// </summary>
    public class PredbeznaUzavierkaStatus : TaxisStatus
    {
        private DennaUzavierka dennaUzavierka;
        private string hTML;

        public PredbeznaUzavierkaStatus()
        { }

        /// <summary>
        /// Vráti objekt denna uzávierka, ak je volané v offline móde je vrátená poslendna denná uzávierka.
        /// </summary>
        public DennaUzavierka DennaUzavierka
        {
            // In offline mode this holds the last daily closing, not a new preliminary one.
            get { return this.dennaUzavierka; }
            set { this.dennaUzavierka = value; }
        }

        /// <summary>
        /// Vráti HTML formulár predbežnej uzávierky.
        /// </summary>
        public string HTML
        {
            get { return this.hTML; }
            set { this.hTML = value; }
        }
    }
}
