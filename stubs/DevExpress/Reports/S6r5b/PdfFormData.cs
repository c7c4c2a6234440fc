// Stands in for the PDF document API's form-data import (DevExpress.Pdf.PdfDocumentProcessor.Import with
// PdfFormDataFormat; 014 ExportToFDF merges an FDF file into a PDF template). The FDF file's field names and values
// (/T and /V; a text string that starts with the byte order mark FE FF is UTF-16BE, as 041 FdfHelperPAM writes values)
// are read and kept in FormData, and SaveDocument writes them into the loaded template's form fields (as ApplyFormData's
// values, S17g002cl/PdfFormFill.cs).
using System.Collections.Generic;
using System.IO;
using System.Text;
using System.Text.RegularExpressions;

namespace DevExpress.Pdf
{
    public enum PdfFormDataFormat { Fdf, Xfdf, Xml, Txt }

    public partial class PdfDocumentProcessor
    {
        /// <summary>Field name -> value of the last imported form data.</summary>
        public Dictionary<string, string> FormData { get; } = new Dictionary<string, string>();

        public void Import(string path, PdfFormDataFormat format)
        {
            FormData.Clear();
            var text = Encoding.GetEncoding("iso-8859-1").GetString(File.ReadAllBytes(path));
            if (format == PdfFormDataFormat.Fdf)
            {
                foreach (Match m in Regex.Matches(text, @"/T\s*\((?<t>(?:\\.|[^\\)])*)\)\s*/V\s*(?:\((?<v>(?:\\.|[^\\)])*)\)|/(?<n>[^\s/>]+))"))
                    FormData[Unescape(m.Groups["t"].Value)] = m.Groups["v"].Success ? Text(Unescape(m.Groups["v"].Value)) : m.Groups["n"].Value;
            }
            else if (format == PdfFormDataFormat.Xfdf)
            {
                foreach (Match m in Regex.Matches(text, "<field\\s+name=\"(?<t>[^\"]*)\"\\s*>\\s*<value>(?<v>[^<]*)</value>", RegexOptions.Singleline))
                    FormData[m.Groups["t"].Value] = System.Net.WebUtility.HtmlDecode(m.Groups["v"].Value);
            }
            appliedForm = new PdfFormData();
            foreach (var f in FormData) appliedForm.fields[f.Key] = new PdfFormFieldData(f.Key) { Value = f.Value };
        }

        static string Text(string s) => s.StartsWith("\u00FE\u00FF") ? Encoding.BigEndianUnicode.GetString(Encoding.GetEncoding("iso-8859-1").GetBytes(s.Substring(2))) : s;

        static string Unescape(string s) => Regex.Replace(s, @"\\(.)", m => m.Groups[1].Value == "n" ? "\n" : m.Groups[1].Value == "r" ? "\r" : m.Groups[1].Value);
    }
}
