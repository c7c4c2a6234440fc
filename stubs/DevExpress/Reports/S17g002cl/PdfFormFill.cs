// Stands in for the PDF document API's interactive form data (DevExpress.Pdf.PdfDocumentProcessor.GetFormData /
// ApplyFormData, PdfFormData with its fields by name; 002's DnsVykazPdf fills the tax form template): the field names are
// read from the loaded document's AcroForm, and the values applied are written into the fields when the processor saves,
// by the PDFsharp package (text fields get the text, check boxes are checked by a value other than empty/"Off"/"0").
using System.Collections.Generic;
using System.IO;
using PdfSharp.Pdf.AcroForms;
using PdfSharp.Pdf.IO;

namespace DevExpress.Pdf
{
    /// <summary>One form field's value (by its full name).</summary>
    public class PdfFormFieldData
    {
        internal PdfFormFieldData(string name) { Name = name; }
        public string Name { get; }
        public object Value { get; set; }
    }

    /// <summary>The form fields of a document, by their full names.</summary>
    public class PdfFormData
    {
        internal readonly Dictionary<string, PdfFormFieldData> fields = new Dictionary<string, PdfFormFieldData>();
        public IList<string> GetFieldNames() => new List<string>(fields.Keys);
        public PdfFormFieldData this[string name] => fields.TryGetValue(name, out var f) ? f : null;
    }

    public partial class PdfDocumentProcessor
    {
        PdfFormData appliedForm;

        public PdfFormData GetFormData()
        {
            var data = new PdfFormData();
            using (var doc = PdfReader.Open(new MemoryStream(Merged()), PdfDocumentOpenMode.Modify))
                if (doc.AcroForm != null)
                    foreach (var n in doc.AcroForm.Fields.DescendantNames) data.fields[n] = new PdfFormFieldData(n);
            return data;
        }

        public void ApplyFormData(PdfFormData data) => appliedForm = data;

        /// <summary>The document with the applied form values written into its fields.</summary>
        internal byte[] Filled(byte[] pdf)
        {
            if (appliedForm == null) return pdf;
            // PDFsharp draws a field's text with a font it must be given (no Windows fonts here): the package's own
            // fail-safe resolver, its embedded Segoe WP faces.
            if (PdfSharp.Fonts.GlobalFontSettings.FontResolver == null) PdfSharp.Fonts.GlobalFontSettings.FontResolver = new PdfSharp.Snippets.Font.FailsafeFontResolver();
            using (var doc = PdfReader.Open(new MemoryStream(pdf), PdfDocumentOpenMode.Modify))
            {
                if (doc.AcroForm == null) return pdf;
                foreach (var f in appliedForm.fields.Values)
                {
                    if (f.Value == null) continue;
                    var field = doc.AcroForm.Fields[f.Name];
                    var text = f.Value.ToString();
                    if (field is PdfTextField t) t.Text = text;
                    else if (field is PdfCheckBoxField c) c.Checked = text.Length > 0 && text != "Off" && text != "0";
                }
                doc.AcroForm.Elements.SetBoolean("/NeedAppearances", true);
                using (var ms = new MemoryStream()) { doc.Save(ms); return ms.ToArray(); }
            }
        }
    }
}
