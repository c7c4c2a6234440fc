/*
 * Carries three strings, Pattern, From and To, as a plain mutable object shaped for XmlSerializer:
 * it has a public parameterless constructor and public read-write properties. XmlRoot names the
 * element Fix when an instance is serialized as the document root.
 */
using System.Xml.Serialization;

namespace TaxisDrv.Common
{
    [XmlRoot("Fix")]
    public class StringFixItem
    {
        private string m_Pattern;
        private string m_From;
        private string m_To;

        #region Konstruktory

        public StringFixItem() { }

        #endregion

        #region Atributy

        public string Pattern
        {
            get
            {
                return m_Pattern;
            }
            set
            {
                m_Pattern = value;
            }
        }


        public string From
        {
            get
            {
                return m_From;
            }
            set
            {
                m_From = value;
            }
        }

        public string To
        {
            get
            {
                return m_To;
            }
            set
            {
                m_To = value;
            }
        }

        #endregion
    }
}
