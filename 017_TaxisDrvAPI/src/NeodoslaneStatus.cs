using System;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Výstupný parameter s informáciou o neodoslaných dokladoch
    /// </summary>
    public class NeodoslaneStatus : TaxisStatus
    {
        /// <summary>
        /// The counts and the date have private setters. They can be filled only inside this class
        /// or by a serializer that writes private setters.
        /// </summary>
        private int _pocetDokladov;
        private int _pocetPoloh;
        private DateTime _datumNajstarsejSpravy;

        /// <summary>
        /// Status NeodoslaneStatus bez výstupného parametra
        /// </summary>
        public NeodoslaneStatus()
        {
        }

        /// <summary>
        /// Počet neodoslaných dokladov
        /// </summary>
        public int PocetDokladov
        {
            get { return _pocetDokladov; }
            private set { _pocetDokladov = value; }
        }

        /// <summary>
        /// Počet neodoslaných položiek
        /// </summary>
        public int PocetPoloh
        {
            get { return _pocetPoloh; }
            private set { _pocetPoloh = value; }
        }

        /// <summary>
        /// Datum najstaršej neodoslanej správy
        /// </summary>
        public DateTime DatumNajstarsejSpravy
        {
            get { return _datumNajstarsejSpravy; }
            private set { _datumNajstarsejSpravy = value; }
        }
    }
}
