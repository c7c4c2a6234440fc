// Stands in for the suite's spreadsheet document API (DevExpress.Spreadsheet), only as far as the report
// export uses it: open an .xlsx, look at the rows of its first sheets, remove rows and save it again. The
// workbook is edited as the XML of its worksheets inside the package.
using System;
using System.Collections.Generic;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.Text.RegularExpressions;
using System.Xml.Linq;

namespace DevExpress.Spreadsheet
{
    public partial class Workbook : IDisposable
    {
        static readonly XNamespace S = "http://schemas.openxmlformats.org/spreadsheetml/2006/main";
        byte[] package;
        readonly List<(string entry, XDocument doc)> sheets = new List<(string, XDocument)>();
        public WorksheetCollection Worksheets { get; } = new WorksheetCollection();

        public void LoadDocument(string path)
        {
            package = File.ReadAllBytes(path);
            Path = path;
            sheets.Clear(); Worksheets.Clear();
            using (var zip = new ZipArchive(new MemoryStream(package), ZipArchiveMode.Read))
                foreach (var e in zip.Entries.Where(e => e.FullName.StartsWith("xl/worksheets/") && e.FullName.EndsWith(".xml")).OrderBy(e => e.FullName))
                    using (var s = e.Open())
                    {
                        var doc = XDocument.Load(s);
                        sheets.Add((e.FullName, doc));
                        Worksheets.Add(new Worksheet(doc.Root.Element(S + "sheetData"), System.IO.Path.GetFileNameWithoutExtension(e.FullName)));
                    }
        }

        public void SaveDocument(string path) => File.WriteAllBytes(path, Balik());

        /// <summary>The loaded package with the edited sheets, as the bytes of an .xlsx.</summary>
        internal byte[] Balik()
        {
            var ms = new MemoryStream();
            using (var src = new ZipArchive(new MemoryStream(package), ZipArchiveMode.Read))
            using (var dst = new ZipArchive(ms, ZipArchiveMode.Create, true))
                foreach (var e in src.Entries)
                {
                    var sheet = sheets.FirstOrDefault(x => x.entry == e.FullName);
                    using (var o = dst.CreateEntry(e.FullName).Open())
                        if (sheet.doc != null) sheet.doc.Save(o);
                        else using (var i = e.Open()) i.CopyTo(o);
                }
            return ms.ToArray();
        }
        public void Dispose() { }
    }

    public partial class WorksheetCollection : List<Worksheet> { }

    public partial class Worksheet
    {
        internal Worksheet(XElement sheetData, string name) { nazov = name; Rows = new RowCollection(sheetData) { owner = this }; }
        string nazov;
        public string Name { get => nazov; set { nazov = value; if (xl != null) xl.Name = value; } }
        public RowCollection Rows { get; }
    }

    public partial class Row
    {
        internal Row(XElement x) { X = x; }
        internal readonly XElement X;
        /// <summary>True when a cell of the row holds a value or text.</summary>
        public bool HasData => X != null && X.Elements().Any(c => c.Elements().Any(v => (v.Name.LocalName == "v" || v.Name.LocalName == "is") && v.Value.Length > 0));
    }

    /// <summary>The rows of a sheet by 0-based index; removing a row moves the rows below it up.</summary>
    public partial class RowCollection
    {
        readonly XElement data;
        internal RowCollection(XElement data) { this.data = data; }
        static int Num(XElement r) => (int?)r.Attribute("r") ?? 0;
        public int LastUsedIndex => data == null || !data.Elements().Any() ? -1 : data.Elements().Max(Num) - 1;
        public Row this[int index] => new Row(data?.Elements().FirstOrDefault(r => Num(r) == index + 1)) { xlRow = xl?.Row(index + 1), kniha = kniha, harok = owner, index = index };
        public void Remove(int index)
        {
            if (data == null) return;
            data.Elements().FirstOrDefault(r => Num(r) == index + 1)?.Remove();
            foreach (var r in data.Elements().Where(r => Num(r) > index + 1).ToList())
            {
                int n = Num(r) - 1;
                r.SetAttributeValue("r", n);
                foreach (var c in r.Elements())
                {
                    var a = c.Attribute("r");
                    if (a != null) a.Value = Regex.Replace(a.Value, @"\d+$", n.ToString());
                }
            }
        }
    }
}
