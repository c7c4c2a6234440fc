/*
 * Holds three values: a string Identifikator, a string Uroven and a double Sadzba. The constructor
 * stores them through setter methods, and they are then readable through get-only properties.
 * Uroven and Sadzba cannot change after construction; Identifikator can, but only from code in the
 * same assembly.
 */
namespace TaxisDrv.Common
{
    public class PolozkaSadzbyDPH
    {
        #region Private atributy

        private string m_identifikator;
        private string m_uroven;
        private double m_sadzba;

        #endregion

        #region Konstruktory

        public PolozkaSadzbyDPH(string identifikator, string uroven, double sadzba)
        {
            this.SetIdentifier(identifikator);
            this.SetUroven(uroven);
            this.SetSadzba(sadzba);
        }

        #endregion

        #region Veřejné atributy

        public string Identifikator
        {
            get
            {
                return this.m_identifikator;
            }
        }

        /// <summary>
        /// Unlike the other two setters this one is internal, so code in the assembly can re-key an
        /// existing item.
        /// </summary>
        internal void SetIdentifier(string value)
        {
            this.m_identifikator = value;
        }

        public string Uroven
        {
            get
            {
                return this.m_uroven;
            }
        }

        private void SetUroven(string value)
        {
            this.m_uroven = value;
        }

        public double Sadzba
        {
            get
            {
                return this.m_sadzba;
            }
        }

        private void SetSadzba(double value)
        {
            this.m_sadzba = value;
        }
        #endregion
    }
}
