/*
 * Wraps Newtonsoft.Json around one shared settings object that registers a BitmapJsonConverter,
 * which Serialize(object) and Deserialize use. The pretty-print Serialize overload and
 * TrySerialize call JsonConvert with default settings instead, so they skip that converter.
 */
using System;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace TaxisDrvAPI
{
    internal sealed class JsonHelper
    {
        protected static BitmapJsonConverter converter = new BitmapJsonConverter();

        protected static JsonSerializerSettings settings =
            new JsonSerializerSettings
            {
                Converters = { converter }
            };

        public static string Serialize(object obj)
        {
            return JsonConvert.SerializeObject(obj, settings);
        }

        public static string Serialize(object obj, bool prettyPrint)
        {
            return JsonConvert.SerializeObject(obj, prettyPrint ? Formatting.Indented : Formatting.None);
        }

        public static object Deserialize(string json, Type type)
        {
            return JsonConvert.DeserializeObject(json, type, settings);
        }
        public static string TrySerialize(object o)
        {
            try
            {
                return JsonConvert.SerializeObject(o);
            }
            catch (Exception ex)
            {
                // Any serialization exception is returned as text, such as "Error: " plus its
                // message, rather than thrown.
                return "Error: " + ex.Message;
            }
        }
    }
}
