/*
 * Contact details mapped to three optional XML elements.
 */
using System.Xml.Serialization;

namespace Nordevio.Library.Document.Invoice
{
    public class Contact : IVerifiable
    {
        [XmlElement("Name")]
        public string Name { get; set; }
        
        [XmlElement("Telephone")]
        public string Telephone { get; set; }
        
        [XmlElement("EMail")]
        public string EMail { get; set; }

        /// <summary>
        /// Only null counts as missing, so an empty string makes the contact non-empty; Verify
        /// below applies no rules, so any combination passes.
        /// </summary>
        public bool IsEmpty()
        {
            return 
                Name == null &&
                EMail == null &&
                Telephone == null;
        }

        public void Verify()
        {
        }


        
    }
}
