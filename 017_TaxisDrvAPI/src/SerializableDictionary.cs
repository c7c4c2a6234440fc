/*
 * String-to-string dictionary that XmlSerializer maps onto a single element, storing each entry as
 * an attribute named by its key.
 */
using System.Xml;
using System.Xml.Schema;
using System.Xml.Serialization;
using System.Collections.Generic;

namespace TaxisDrvAPI
{
	[XmlRootAttribute("dictionary")]
	public class SerializableDictionary : Dictionary<string, string>, IXmlSerializable
	{
		#region Contructor

		public SerializableDictionary()
		{
		}

		#endregion

		#region Methods

		public XmlSchema GetSchema() { return null; }
		
		/// <summary>
		/// Adds every attribute of the current element as an entry, then Read moves past the
		/// element; a key already present makes Dictionary.Add throw.
		/// </summary>
		public void ReadXml( XmlReader reader )
		{
			for ( int i = 0; i != reader.AttributeCount; i++ ) {
				reader.MoveToNextAttribute();
				this.Add( reader.Name, reader.Value );
			}
			reader.Read();
		}

		public void WriteXml( XmlWriter writer )
		{
			foreach ( string key in this.Keys ) {
				writer.WriteAttributeString( key, this[key] );
			}
		}

		#endregion
	}
}
