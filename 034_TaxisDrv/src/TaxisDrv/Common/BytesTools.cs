/*
 * Helpers for byte arrays: a forward search for a byte sequence, plus LINQ-based slicing and
 * removal where a length of -1 means up to the end of the array.
 */
namespace TaxisDrv.Common
{
    using System.Linq;

    static public class BytesTools
    {
        public static int IndexOf(byte[] data, byte[] findData)
        {
            return IndexOf(data, findData, 0);
        }

        /// <summary>
        /// Returns the start of the first run that matches all of findData, otherwise -1; searching
        /// {5, 6, 7} for {6, 7} gives 1.
        /// </summary>
        public static int IndexOf(byte[] data, byte[] findData, int startIndex)
        {
            int Res = -1;
            int index = 0;
            for (int k = startIndex; k < data.Length; k++)
            {
                if (data[k] == findData[index])
                {
                    if (index == 0)
                        Res = k;
                    index++;
                    if (index == findData.Length)
                        break;
                }
                else
                {
                    index = 0;
                    Res = -1;
                }
            }
            if (index < findData.Length)
                return -1;
            return Res;
        }

        public static byte[] Substring(byte[] data, int startIndex, int length)
        {
            if (length == -1)
                return data.Skip(startIndex).ToArray();

            return data.Skip(startIndex).Take<byte>(length).ToArray();
        }

        public static byte[] RemoveBytes(byte[] data, int startIndex, int length)
        {
            if (length == -1)
                return data.Skip(startIndex).ToArray();

            // A nonzero start removes the range with RemoveRange, which throws if the range runs
            // past the end.
            if (startIndex == 0)
                return data.Skip(startIndex + length).ToArray();

            var list = data.ToList();
            list.RemoveRange(startIndex, length);
            return list.ToArray();
        }
    }
}
