// Stands in for Elcom's ElcommLib (Elcom.ElcommLib.CCommLib), the vendor library that reaches Elcom cash
// registers over a serial or LAN port. It keeps the register itself in memory (one per register model and
// port, shared by every CCommLib of the process): its tables of numbered records (DPT departments, PLU
// articles with their sold quantity and takings, TAXGROUP VAT levels, MEASUREUNIT units, the text logos
// UP_TEXT_LOGO/DOWN_TEXT_LOGO) whose columns a header selects, its graphic logos and its reports, so every
// answer is worked out from what was written before. Results come as eGRetVal codes, as the library's do.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;

namespace Elcom.ElcommLib
{
    /// <summary>Return codes of the library: OK, F_* (success with a note), E_*/EA_* (errors).</summary>
    public enum eGRetVal
    {
        OK = 0,
        F_FOUND = 1,
        F_CREATED = 2,
        E_NO_MORE_RECORD = -1,
        E_NO_TABLE = -2,
        E_TABLE_ALREADY_OPEN = -3,
        E_TOO_LONG_TEXT = -4,
        E_TOO_MANY_CHARACTER = -5,
        E_WRONG_PROTOCOL = -6,
        EA_NON_SERVER_NOT_RESPONSE = -7,
        E_NOT_INITIALIZED = -8,
        E_NO_CASH_REGISTER = -9,
        E_NOT_CONNECTED = -10,
        E_TABLE_NOT_OPEN = -11,
        E_NO_COLUMN = -12,
        E_NO_RECORD = -13,
        E_WRONG_PARAMETER = -14,
        E_FILE = -15,
        // the names older versions of the library give: no error, end of a table, an empty table
        NoError = OK,
        DBEof = E_NO_MORE_RECORD,
        DBEmptyTable = -16,
    }

    /// <summary>The register models the library knows.</summary>
    public enum eCashRegisterUID
    {
        NONE = 0,
        EURO_50TE_MINI = 1,
        EURO_150TE_FLEXY = 2,
        EURO_2100TE = 3,
    }

    public class CCommLib
    {
        private sealed class Column
        {
            public string Name;
            public int MaxLength;       // 0: no limit
            public string Default;
            public Column(string name, int maxLength, string def) { Name = name; MaxLength = maxLength; Default = def; }
        }

        private sealed class Table
        {
            public string Name;
            public List<Column> Columns = new List<Column>();
            public int Programmable;
            public bool SingleRecord;   // a parameter table: one record whatever key is written
            public SortedDictionary<int, string[]> Records = new SortedDictionary<int, string[]>();

            public int IndexOf(string column) => Columns.FindIndex(c => string.Equals(c.Name, column, StringComparison.OrdinalIgnoreCase));

            public string[] NewRecord() => Columns.Select(c => c.Default).ToArray();
        }

        private sealed class Register
        {
            public string Name;
            public Dictionary<string, Table> Tables = new Dictionary<string, Table>(StringComparer.OrdinalIgnoreCase);
            public Dictionary<string, byte[]> GraphicLogos = new Dictionary<string, byte[]>(StringComparer.OrdinalIgnoreCase);
        }

        private static readonly Dictionary<string, Register> registers = new Dictionary<string, Register>();
        private static readonly object sync = new object();

        private static readonly Dictionary<eCashRegisterUID, string> modelNames = new Dictionary<eCashRegisterUID, string>
        {
            { eCashRegisterUID.EURO_50TE_MINI, "Euro-50TE Mini" },
            { eCashRegisterUID.EURO_150TE_FLEXY, "Euro-150TE Flexy" },
            { eCashRegisterUID.EURO_2100TE, "Euro-2100TE" },
        };

        private List<eCashRegisterUID> models;
        private eCashRegisterUID active = eCashRegisterUID.NONE;
        private readonly Dictionary<string, string> config = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        private Register register;
        private Table table;
        private int[] selected;
        private int filterFrom = int.MinValue, filterTo = int.MaxValue;
        private List<int> cursorKeys;
        private int cursor;

        // ---- library and register selection ----

        public eGRetVal Initialize(string countryCode)
        {
            if (string.IsNullOrWhiteSpace(countryCode)) return eGRetVal.E_WRONG_PARAMETER;
            models = modelNames.Keys.ToList();
            return eGRetVal.OK;
        }

        public int GetCashRegisterCount() => models?.Count ?? 0;

        /// <summary>The register at the 1-based index of the list.</summary>
        public eGRetVal GetCashRegisterName(int index, ref eCashRegisterUID uid, ref string name)
        {
            if (models == null) return eGRetVal.E_NOT_INITIALIZED;
            if (index < 1 || index > models.Count) return eGRetVal.E_NO_CASH_REGISTER;
            uid = models[index - 1];
            name = modelNames[uid];
            return eGRetVal.OK;
        }

        public eGRetVal SetActiveCashRegister(int uid)
        {
            if (models == null) return eGRetVal.E_NOT_INITIALIZED;
            if (!models.Contains((eCashRegisterUID)uid)) return eGRetVal.E_NO_CASH_REGISTER;
            active = (eCashRegisterUID)uid;
            return eGRetVal.OK;
        }

        public eGRetVal SetConfigValue(string name, string value)
        {
            if (string.IsNullOrEmpty(name) || string.IsNullOrEmpty(value)) return eGRetVal.E_WRONG_PARAMETER;
            config[name] = value;
            return eGRetVal.OK;
        }

        // ---- connection ----

        public eGRetVal Connect(string user, string password)
        {
            if (models == null) return eGRetVal.E_NOT_INITIALIZED;
            if (active == eCashRegisterUID.NONE) return eGRetVal.E_NO_CASH_REGISTER;
            if (!config.TryGetValue("port", out var port)) return eGRetVal.E_NOT_CONNECTED;
            lock (sync)
            {
                string key = active + "|" + port;
                if (!registers.TryGetValue(key, out register))
                {
                    register = NewRegister(modelNames[active]);
                    registers[key] = register;
                }
            }
            return eGRetVal.OK;
        }

        public eGRetVal Disconnect()
        {
            if (register == null) return eGRetVal.E_NOT_CONNECTED;
            table = null;
            register = null;
            return eGRetVal.OK;
        }

        public eGRetVal GetDeviceInfo(string name, ref string value)
        {
            if (register == null) return eGRetVal.E_NOT_CONNECTED;
            switch ((name ?? "").ToLowerInvariant())
            {
                case "ecr_name": value = register.Name; return eGRetVal.OK;
                case "is_fiscal": value = bool.TrueString; return eGRetVal.OK;
                case "sw_version": value = "1.00"; return eGRetVal.OK;
                default: return eGRetVal.E_WRONG_PARAMETER;
            }
        }

        // ---- tables ----

        public eGRetVal OpenTable(string name)
        {
            if (register == null) return eGRetVal.E_NOT_CONNECTED;
            if (table != null && string.Equals(table.Name, name, StringComparison.OrdinalIgnoreCase)) return eGRetVal.E_TABLE_ALREADY_OPEN;
            if (name == null || !register.Tables.TryGetValue(name, out var t)) return eGRetVal.E_NO_TABLE;
            table = t;
            selected = Enumerable.Range(0, t.Columns.Count).ToArray();
            filterFrom = int.MinValue; filterTo = int.MaxValue;
            cursorKeys = null;
            return eGRetVal.F_FOUND;
        }

        public eGRetVal CloseTable()
        {
            if (table == null) return eGRetVal.E_TABLE_NOT_OPEN;
            table = null;
            return eGRetVal.OK;
        }

        /// <summary>"programmable": the number of records the open table can hold; "records": how many it holds.</summary>
        public eGRetVal GetTableInfo(string name, ref string value)
        {
            if (table == null) return eGRetVal.E_TABLE_NOT_OPEN;
            switch ((name ?? "").ToLowerInvariant())
            {
                case "programmable": value = table.Programmable.ToString(CultureInfo.InvariantCulture); return eGRetVal.OK;
                case "records": value = table.Records.Count.ToString(CultureInfo.InvariantCulture); return eGRetVal.OK;
                default: return eGRetVal.E_WRONG_PARAMETER;
            }
        }

        /// <summary>All columns of the open table, tab-separated.</summary>
        public eGRetVal GetHeader(ref string header)
        {
            if (table == null) return eGRetVal.E_TABLE_NOT_OPEN;
            header = string.Join("\t", table.Columns.Select(c => c.Name));
            return eGRetVal.OK;
        }

        /// <summary>Selects the tab-separated columns that the following reads return and writes set.</summary>
        public eGRetVal SetHeader(string columns)
        {
            if (table == null) return eGRetVal.E_TABLE_NOT_OPEN;
            if (string.IsNullOrEmpty(columns)) return eGRetVal.E_WRONG_PARAMETER;
            var idx = columns.Split('\t').Select(table.IndexOf).ToArray();
            if (idx.Any(i => i < 0)) return eGRetVal.E_NO_COLUMN;
            selected = idx;
            cursorKeys = null;
            return eGRetVal.OK;
        }

        /// <summary>Limits the records read to the keys from..to (empty: no limit); onlyProgrammed leaves out records never written.</summary>
        public eGRetVal SetFilter(string from, string to, bool onlyProgrammed)
        {
            if (table == null) return eGRetVal.E_TABLE_NOT_OPEN;
            int f = int.MinValue, t = int.MaxValue;
            if (!string.IsNullOrEmpty(from) && !int.TryParse(from, out f)) return eGRetVal.E_WRONG_PARAMETER;
            if (!string.IsNullOrEmpty(to) && !int.TryParse(to, out t)) return eGRetVal.E_WRONG_PARAMETER;
            filterFrom = f; filterTo = t;
            cursorKeys = null;
            return eGRetVal.OK;
        }

        public int GetRecordCount() => table == null ? -1 : FilteredKeys().Count;

        public eGRetVal GetFirstRecord(ref string key, ref string record)
        {
            if (table == null) return eGRetVal.E_TABLE_NOT_OPEN;
            cursorKeys = FilteredKeys();
            cursor = 0;
            return ReadAtCursor(ref key, ref record);
        }

        public eGRetVal GetNextRecord(ref string key, ref string record)
        {
            if (table == null) return eGRetVal.E_TABLE_NOT_OPEN;
            if (cursorKeys == null) return GetFirstRecord(ref key, ref record);
            cursor++;
            return ReadAtCursor(ref key, ref record);
        }

        /// <summary>Writes the tab-separated values of the selected columns into the record with this key (created when missing).</summary>
        public eGRetVal SetRecord(string key, string record)
        {
            if (table == null) return eGRetVal.E_TABLE_NOT_OPEN;
            if (!int.TryParse(key, NumberStyles.Integer, CultureInfo.InvariantCulture, out int k)) return eGRetVal.E_WRONG_PARAMETER;
            if (table.SingleRecord) k = 1;
            else if (k < 1 || k > table.Programmable) return eGRetVal.E_NO_RECORD;
            var values = (record ?? "").Split('\t');
            if (values.Length > selected.Length) return eGRetVal.E_TOO_MANY_CHARACTER;
            for (int i = 0; i < values.Length; i++)
            {
                var col = table.Columns[selected[i]];
                if (col.MaxLength > 0 && values[i].Length > col.MaxLength) return eGRetVal.E_TOO_LONG_TEXT;
            }
            if (!table.Records.TryGetValue(k, out var rec)) { rec = table.NewRecord(); table.Records[k] = rec; }
            for (int i = 0; i < values.Length; i++) rec[selected[i]] = values[i];
            cursorKeys = null;
            return eGRetVal.OK;
        }

        // ---- reports ----

        /// <summary>A report over a table's records from..to ("0" or empty: all); a Z report of PLU zeroes their sold quantity and takings.</summary>
        public eGRetVal MakeReport(string tableName, string parameters, string from, string to)
        {
            if (register == null) return eGRetVal.E_NOT_CONNECTED;
            if (tableName == null || !register.Tables.TryGetValue(tableName, out var t)) return eGRetVal.E_NO_TABLE;
            var p = (parameters ?? "").Split('\t');
            int f = ParseBound(from, int.MinValue), l = ParseBound(to, int.MaxValue);
            if (p.Any(x => string.Equals(x, "Z_Report", StringComparison.OrdinalIgnoreCase)))
            {
                int q = t.IndexOf("PLU_QUANTITY"), a = t.IndexOf("PLU_AMOUNT");
                foreach (var kv in t.Records.Where(r => r.Key >= f && r.Key <= l))
                {
                    if (q >= 0) kv.Value[q] = "0";
                    if (a >= 0) kv.Value[a] = "0.00";
                }
            }
            return eGRetVal.OK;
        }

        // ---- graphic logos ----

        public eGRetVal SendGrLogo(string logoName, string fileName)
        {
            if (register == null) return eGRetVal.E_NOT_CONNECTED;
            if (string.IsNullOrEmpty(fileName) || !File.Exists(fileName)) return eGRetVal.E_FILE;
            register.GraphicLogos[logoName ?? ""] = File.ReadAllBytes(fileName);
            return eGRetVal.OK;
        }

        public eGRetVal ReceiveGrLogo(string logoName, string fileName)
        {
            if (register == null) return eGRetVal.E_NOT_CONNECTED;
            if (!register.GraphicLogos.TryGetValue(logoName ?? "", out var bytes)) return eGRetVal.E_NO_RECORD;
            if (string.IsNullOrEmpty(fileName)) return eGRetVal.E_FILE;
            File.WriteAllBytes(fileName, bytes);
            return eGRetVal.OK;
        }

        // ---- helpers ----

        private static int ParseBound(string s, int whenAll) =>
            int.TryParse(s, out int v) && v != 0 ? v : whenAll;

        private List<int> FilteredKeys() => table.Records.Keys.Where(k => k >= filterFrom && k <= filterTo).ToList();

        private eGRetVal ReadAtCursor(ref string key, ref string record)
        {
            if (cursor >= cursorKeys.Count) return eGRetVal.E_NO_MORE_RECORD;
            int k = cursorKeys[cursor];
            var rec = table.Records[k];
            key = k.ToString(CultureInfo.InvariantCulture);
            record = string.Join("\t", selected.Select(i => rec[i]));
            return eGRetVal.OK;
        }

        private static Register NewRegister(string name)
        {
            var r = new Register { Name = name };
            Table Add(string tname, int programmable, bool single, params Column[] cols)
            {
                var t = new Table { Name = tname, Programmable = programmable, SingleRecord = single };
                t.Columns.AddRange(cols);
                r.Tables[tname] = t;
                return t;
            }

            var dpt = Add("DPT", 8, false, new Column("DPT_NAME", 18, ""), new Column("DPT_TAXRATE", 0, "1"));
            for (int i = 1; i <= 4; i++) { var rec = dpt.NewRecord(); rec[0] = "ODDELENIE " + i; dpt.Records[i] = rec; }

            Add("PLU", 3000, false,
                new Column("PLU_PRICE", 10, "0.00"), new Column("PLU_NAME", 24, ""), new Column("PLU_BARCODE", 20, ""),
                new Column("PLU_TAXRATE", 0, "1"), new Column("PLU_DPT", 0, "1"), new Column("PLU_UNIT", 0, "1"),
                new Column("PLU_OTHERPRICE", 0, bool.FalseString), new Column("PLU_LINK", 0, "0"),
                new Column("PLU_QUANTITY", 0, "0"), new Column("PLU_AMOUNT", 0, "0.00"));

            var tax = Add("TAXGROUP", 6, false, new Column("TAXGROUP_RATE", 6, "0.00"), new Column("TAXGROUP_TYPE", 0, "0"));
            string[] rates = { "23", "19", "5", "0" };
            for (int i = 0; i < rates.Length; i++) tax.Records[i + 1] = new[] { rates[i], "0" };

            var mj = Add("MEASUREUNIT", 10, false, new Column("MEASUREUNIT_NAME", 4, ""));
            string[] units = { "ks", "kg", "l", "m" };
            for (int i = 0; i < units.Length; i++) mj.Records[i + 1] = new[] { units[i] };

            var up = Add("UP_TEXT_LOGO", 1, true, Enumerable.Range(1, 6).Select(i => new Column("logoline" + i, 40, "")).ToArray());
            up.Records[1] = up.NewRecord();
            var down = Add("DOWN_TEXT_LOGO", 1, true, Enumerable.Range(1, 4).Select(i => new Column("logoline" + i, 40, "")).ToArray());
            down.Records[1] = down.NewRecord();

            Add("Up_GrLogo", 1, true);
            Add("Down_GrLogo", 1, true);
            return r;
        }
    }
}
