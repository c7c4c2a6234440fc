/*
 * Stores a string-to-string dictionary as XML attributes on one element named dictionary. Each
 * entry becomes an attribute whose name is the key, so keys must be valid XML names, and ReadXml
 * rebuilds the entries from those attributes.
 */
using System.Collections.Generic;
using System.Xml.Serialization;
using System.Xml.Schema;
using System.Xml;

namespace TaxisDrv.Tools
{
    [XmlRoot("dictionary")]
    public class SerializableDictionary
        : Dictionary<string, string>, IXmlSerializable
    {
        public SerializableDictionary()
        {
        }

        public XmlSchema GetSchema()
        {
            return null;
        }

        public void ReadXml(XmlReader reader)
        {
            for (int i = 0; i != reader.AttributeCount; i++)
            {
                reader.MoveToNextAttribute();
                this.Add(reader.Name, reader.Value);
            }
            // Moves the reader past the element so the caller resumes after it.
            reader.Read();
        }

        public void WriteXml(XmlWriter writer)
        {
            foreach (string key in this.Keys)
            {
                writer.WriteAttributeString(key, this[key]);
            }
        }
    }
}
