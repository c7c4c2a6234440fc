/*
 * Converts objects to and from XML strings with XmlSerializer. Serialize writes into a
 * StringBuilder and can drop the XML declaration and namespace declarations. On failure it returns
 * the exception message wrapped in looked-up strings instead of throwing, so callers get a string
 * either way. Deserialize returns a new default instance for null or empty input.
 */
using System;
using System.IO;
using System.Text;
using System.Xml.Serialization;

namespace TaxisDrv.Tools
{
    public class StringSerializer
    {
        public StringSerializer()
        {
        }

        public static string Serialize(object o, bool blankXML)
        {
            StringBuilder b = new StringBuilder();
            XmlSerializer ser = new XmlSerializer(o.GetType());
            System.Xml.XmlWriterSettings s = new System.Xml.XmlWriterSettings();
            s.OmitXmlDeclaration = blankXML;
            System.Xml.XmlWriter writer =
                System.Xml.XmlWriter.Create(b, s);
            try
            {
                if (blankXML == true)
                {
                    XmlSerializerNamespaces ns = new XmlSerializerNamespaces();
                    // Mapping the empty prefix to the empty namespace stops XmlSerializer from
                    // emitting its default xsi and xsd declarations.
                    ns.Add(string.Empty, string.Empty);
                    ser.Serialize(writer, o, ns);
                }
                else
                {
                    ser.Serialize(writer, o);
                }
            }
            catch (Exception ee)
            {
                return ResourceDecoder.Lookup(1840700968) + ee.Message + ResourceDecoder.Lookup(1840701169);
            }
            finally
            {
                // Closing flushes buffered output into b, which is read only after this runs.
                writer.Close();
            }
            return b.ToString();
        }

        public static string Serialize(object o)
        {
            return Serialize(o, false);
        }

        public static object Deserialize(string xml, Type type)
        {
            if (string.IsNullOrEmpty(xml))
            {
                // This requires the type to have a public parameterless constructor.
                return Activator.CreateInstance(type);
            }

            StringReader reader = new StringReader(xml);
            XmlSerializer ser = new XmlSerializer(type);
            return ser.Deserialize(reader);
        }
    }
}
