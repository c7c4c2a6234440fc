// Stand-in for Excel's Application object and its Workbooks and Worksheets collections (Microsoft.Office.Interop.Excel):
// an Excel instance in this process that keeps its open workbooks, the active one, its window state and visibility.
// It stands for Excel 2016 or later (Version "16.0"); nothing is drawn.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Microsoft.Office.Interop.Excel
{
    [ComVisible(true)]
    [ProgId("Excel.Application")]
    [Guid("00024500-0000-0000-C000-000000000046")]
    public class Application
    {
        internal readonly List<Workbook> Open = new List<Workbook>();
        internal Workbook Active;
        int newBooks;

        public Application() { Workbooks = new Workbooks(this); }

        public string Version => "16.0";
        public string OperatingSystem => Environment.OSVersion.ToString();
        // The decimal separator Excel uses (the system's, as Excel's default "use system separators").
        public string DecimalSeparator { get; set; } = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator;
        // Workbooks open in Protected View: this instance opens none so.
        public ProtectedViewWindows ProtectedViewWindows { get; } = new ProtectedViewWindows();
        public bool Visible { get; set; }
        public XlWindowState WindowState { get; set; } = XlWindowState.xlNormal;
        public string Caption => Active == null ? "Excel" : Active.Name + " - Excel";
        public Workbook ActiveWorkbook => Active;
        public Workbooks Workbooks { get; }

        // The sheets of the active workbook; without one Excel refuses.
        public Sheets Worksheets => Active?.Sheets ?? throw new COMException("No workbook is open.");

        // Closes every workbook without saving; the instance is not used afterwards.
        public void Quit()
        {
            foreach (var wb in Open.ToList()) wb.Close();
            Visible = false;
        }

        internal string NextBookName() => "Book" + (++newBooks);

        internal void Activate(Workbook wb)
        {
            if (!Open.Contains(wb)) Open.Add(wb);
            Active = wb;
        }

        internal void Closed(Workbook wb)
        {
            Open.Remove(wb);
            if (Active == wb) Active = Open.LastOrDefault();
        }
    }

    public class Workbooks : IEnumerable
    {
        readonly Application app;
        internal Workbooks(Application app) { this.app = app; }

        public int Count => app.Open.Count;

        // A new workbook with one sheet, "Book<n>" until it is saved.
        public Workbook Add()
        {
            var wb = new Workbook(app, app.NextBookName());
            wb.Sheets.Add();
            app.Activate(wb);
            return wb;
        }

        // Opens a workbook this stand-in saved. A workbook already open under that path is activated; Excel cannot
        // hold two workbooks of the same file name, nor read a file that is not a workbook.
        public Workbook Open(string Filename)
        {
            var same = app.Open.FirstOrDefault(w => string.Equals(w.FullName, Filename, StringComparison.OrdinalIgnoreCase));
            if (same != null) { app.Activate(same); return same; }
            if (app.Open.Any(w => string.Equals(w.Name, Path.GetFileName(Filename), StringComparison.OrdinalIgnoreCase)))
                throw new COMException("A document with the name '" + Path.GetFileName(Filename) + "' is already open.");
            if (!File.Exists(Filename)) throw new COMException("'" + Filename + "' could not be found.");
            var wb = Workbook.Load(app, Filename);
            app.Activate(wb);
            return wb;
        }

        public IEnumerator GetEnumerator() => app.Open.ToList().GetEnumerator();
    }

    public class Sheets : IEnumerable
    {
        readonly Workbook wb;
        internal readonly List<WorksheetClass> List = new List<WorksheetClass>();
        internal WorksheetClass Active;
        int added;

        internal Sheets(Workbook wb) { this.wb = wb; }

        public int Count => List.Count;

        // A sheet by 1-based position or by name (case-insensitive).
        [IndexerName("_Default")]
        public object this[object Index]
        {
            get
            {
                if (Index is string name)
                    return List.FirstOrDefault(s => string.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase))
                           ?? throw new COMException("Subscript out of range.");
                int i = Convert.ToInt32(Index);
                if (i < 1 || i > List.Count) throw new COMException("Subscript out of range.");
                return List[i - 1];
            }
        }

        // A new sheet "Sheet<n>" before the active one; it becomes the active sheet.
        public object Add()
        {
            string name;
            do name = "Sheet" + (++added); while (List.Any(s => string.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase)));
            var ws = new WorksheetClass(wb, name);
            List.Insert(Active == null ? List.Count : List.IndexOf(Active), ws);
            Active = ws;
            return ws;
        }

        internal WorksheetClass Restore(string name)
        {
            var ws = new WorksheetClass(wb, name);
            List.Add(ws);
            if (Active == null) Active = ws;
            return ws;
        }

        public IEnumerator GetEnumerator() => List.ToList().GetEnumerator();
    }
    public class ProtectedViewWindows { public int Count => 0; }
}
