using System;

namespace TaxisDrvAPI
{
    /// <summary>REST requests and answers as JSON, through the API's JSON helper.</summary>
    internal static class JsonExtensions
    {
        internal static string SerializeToJson(this object value)
        {
            return JsonHelper.Serialize(value);
        }

        internal static object DeserializeFromJson(this string json, Type type)
        {
            return JsonHelper.Deserialize(json, type);
        }
    }
}
