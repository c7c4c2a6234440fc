// Stands in for the EFox fiscal printer (classic EFox for the ElcomComm driver, eKasa EFox for the
// ElcomEKasa driver): clock, fiscal day, open document, counters and totals, VAT table, payment
// table, text and binary journals, transactions, service requests and fiscal memory, all changed
// only by the calls it receives. Codes are the printer's: 0 done, 106 bad parameter, 109 no such
// object, 207 state does not allow it, 214 bad amount, 217 bad VAT group, 224 Z report needed,
// 501 journal not read out.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;

namespace EFoxPrinterStandIn
{
    class Printer
    {
        class Failure : Exception
        {
            public readonly int Code;
            public Failure(int code, string text) : base(text) { Code = code; }
        }

        class Day { public int TextStart, BinStart, Number; public DateTime Date; }
        class Receipt { public DateTime Date; public int Number, From, To; public string Id; }

        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
        const int JournalSize = 100000;

        readonly bool ekasa;
        TimeSpan clockOffset = TimeSpan.Zero;
        readonly DateTime fiscalization = DateTime.Today.AddDays(-300);
        DateTime? dayOpened, lastZ;

        // open document: 0 none, 1 sale, 3 cash in, 4 cash out, 5 invoice payment, 9 non-fiscal
        int docType, state = 1;
        string docId = "";
        decimal docSum, docPositive, docPaid, docCash;
        bool docPaidOk;
        readonly decimal[] docGroups = new decimal[9];
        readonly List<string> docText = new List<string>(), docBin = new List<string>();

        int dayDocs, cashInCount, cashOutCount, invoiceCount, zCount, lastNumber;
        decimal dailyTotal, grandTotal, cashIn, cashOut, invoiceTotal, invoiceRefund;
        readonly decimal[] dayGroups = new decimal[9];
        readonly decimal[] vatRates;
        readonly int[] vatFlags;
        readonly Dictionary<int, string> settable = new Dictionary<int, string>
        {
            { 22, "3" }, { 28, "1" }, { 34, "1" }, { 37, "1" }, { 38, "0" }, { 71, "1" },
        };
        readonly Dictionary<int, string[]> payments = new Dictionary<int, string[]>();
        readonly List<string> textJournal = new List<string>(), binJournal = new List<string>();
        bool textRead, binRead, training;
        readonly List<Day> days = new List<Day>();
        readonly List<Receipt> receipts = new List<Receipt>();
        readonly Dictionary<string, int> transactions = new Dictionary<string, int>();
        readonly List<string> zRecords = new List<string>();
        // service requests: id -> limit (ddMMyyyyHHmm) and whether it was affirmed
        readonly Dictionary<int, string> inspectionLimit = new Dictionary<int, string>();
        readonly HashSet<int> inspectionAffirmed = new HashSet<int>();
        readonly string[] display = { "", "" };
        int drawerOpenings, copies;
        string lastError = "";

        public Printer(bool ekasa)
        {
            this.ekasa = ekasa;
            // classic EFox: 1-3 rates, 4 zero, 5 returnable packaging, 6 invoice payments;
            // eKasa EFox (rates of 2025): 1 23 %, 2 5 %, 3 zero, 5 not taxed (invoice payments),
            // 6 19 %, 7 20 %, 8 10 %
            vatRates = ekasa ? new decimal[] { 0, 23, 5, 0, 0, 0, 19, 20, 10 } : new decimal[] { 0, 20, 10, 5, 0, 0, 0, 0, 0 };
            vatFlags = ekasa ? new[] { 0, 1, 1, 1, 4, 2, 1, 1, 1 } : new[] { 0, 1, 1, 1, 1, 3, 5, 4, 4 };
            for (int i = 1; i <= 5; i++) payments[i] = new[] { "Platba " + i, "3" };
            // the eKasa printer plans its own inspection (request 2) a year after fiscalization
            if (ekasa) inspectionLimit[2] = Stamp(fiscalization.AddDays(366));
        }

        DateTime Now { get { return DateTime.Now + clockOffset; } }
        int InvoiceGroup { get { return ekasa ? 5 : 6; } }

        public int Call(string[] f, out string response)
        {
            response = "";
            try
            {
                response = Dispatch(f) ?? "";
                return 0;
            }
            catch (Failure e)
            {
                lastError = e.Message;
                return e.Code;
            }
            catch (Exception e) when (e is FormatException || e is IndexOutOfRangeException || e is OverflowException)
            {
                lastError = "Nesprávny parameter.";
                return 106;
            }
        }

        static string F(string[] f, int i) { return i < f.Length ? f[i] : ""; }
        static decimal Thousandths(string s) { return int.Parse(s, Inv) / 1000m; }
        static string Money(decimal v) { return v.ToString("0.00", Inv); }
        static string Stamp(DateTime d) { return d.ToString("ddMMyyyyHHmm", Inv); }

        string Dispatch(string[] f)
        {
            switch (f[0])
            {
                case "SendCommand": return Command(F(f, 1), F(f, 2).Split('\t'));
                case "BeginReceipt": Begin(int.Parse(f[1]), F(f, 3)); return null;
                case "BeginSimpleInvoice": Begin(5, F(f, 1)); return null;
                case "SaleItemNum":
                    Item(int.Parse(f[1]), f[2], Thousandths(f[3]), Thousandths(f[4]), int.Parse(f[5]), Thousandths(f[6]));
                    return null;
                case "ItemAdjustNum": Adjust(int.Parse(f[1]), f[2], Thousandths(f[3]), int.Parse(f[4])); return null;
                case "PrintSubtotalNum":
                    InReceipt();
                    docText.Add("MEDZISÚČET " + Money(docSum));
                    return null;
                case "PaymentNum": Payment(Thousandths(f[1]), Thousandths(f[2]), F(f, 3)); return null;
                case "PrintRecMessage":
                    if (docType == 0) throw new Failure(207, "Nie je otvorený doklad.");
                    docText.Add(F(f, 2));
                    return null;
                case "EndFiscalReceipt": End(); return null;
                case "BeginNonFiscal":
                    if (docType != 0) throw new Failure(207, "Doklad je otvorený.");
                    docType = 9; state = 5; docText.Clear();
                    return null;
                case "PrintNormal":
                    if (docType != 9) throw new Failure(207, "Nie je otvorený nefiškálny doklad.");
                    docText.Add(F(f, 1));
                    return null;
                case "EndNonFiscal":
                    if (docType != 9) throw new Failure(207, "Nie je otvorený nefiškálny doklad.");
                    AddText(docText.ToArray());
                    Reset();
                    return null;
            }
            throw new Failure(406, "Neznámy príkaz.");
        }

        string Command(string name, string[] p)
        {
            switch (name)
            {
                case "getProperty": { int id = int.Parse(p[0]); return id + "\t" + Property(id); }
                case "setProperty":
                    {
                        int id = int.Parse(p[0]);
                        if (!settable.ContainsKey(id)) throw new Failure(106, "Vlastnosť nie je možné nastaviť.");
                        settable[id] = F(p, 1);
                        return null;
                    }
                case "getData": return Data(int.Parse(p[0]));
                case "getTotalizer":
                    switch (int.Parse(F(p, 2)))
                    {
                        case 16: return Money(invoiceTotal);
                        case 18: return Money(invoiceRefund);
                    }
                    throw new Failure(109, "Neznámy totalizér.");
                case "getCounter": return Data(int.Parse(p[0]));
                case "getDate":
                    {
                        DateTime? d = null;
                        switch (p[0])
                        {
                            case "1": case "3": d = fiscalization; break;
                            case "2": d = lastZ; break;
                            case "4": d = Now; break;
                            case "6": d = dayOpened; break;
                            default: throw new Failure(106, "Neznámy typ dátumu.");
                        }
                        return p[0] + "\t" + (d == null ? "000000000000" : Stamp(d.Value));
                    }
                case "setDate":
                    {
                        string s = p[0];
                        DateTime d = DateTime.ParseExact(s, s.Length == 14 ? "ddMMyyyyHHmmss" : "ddMMyyyyHHmm", Inv);
                        if (dayOpened != null && d < dayOpened.Value) throw new Failure(219, "Dátum je pred otvorením obchodného dňa.");
                        clockOffset = d - DateTime.Now;
                        return null;
                    }
                case "clearDisplay": display[0] = display[1] = ""; return null;
                case "displayTextAt": display[Math.Min(1, Math.Max(0, int.Parse(p[0]) - 1))] = F(p, 2); return null;
                case "openDrawer":
                    if (p[0] != "1" && p[0] != "2") throw new Failure(106, "Neznáma zásuvka.");
                    drawerOpenings++;
                    return null;
                case "soundImmediate": case "setFontAttribute": return null;
                case "resetPrinter": Reset(); return null;
                case "beginTraining": training = true; return null;
                case "endTraining": training = false; return null;
                case "beginFiscalReceipt": Begin(int.Parse(p[0]), F(p, 1)); return null;
                case "printRecCash":
                    if (docType != 3 && docType != 4) throw new Failure(207, "Nie je otvorený vklad ani výber.");
                    docCash = decimal.Parse(p[0], Inv);
                    if (docCash <= 0) throw new Failure(214, "Nesprávna suma.");
                    if (docType == 4 && docCash > cashIn - cashOut + dailyTotal) throw new Failure(214, "V pokladni nie je dosť hotovosti.");
                    docText.Add((docType == 3 ? "VKLAD " : "VÝBER ") + Money(docCash));
                    return null;
                case "endFiscalReceipt": End(); return null;
                case "printRecTotal":
                case "printRecTotalChange":
                    Payment(decimal.Parse(p[0], Inv), decimal.Parse(p[1], Inv), F(p, 2));
                    return null;
                case "printRecAdvancePaymentDeduct":
                    Adjust(1, p[0], decimal.Parse(p[1], Inv), int.Parse(p[2]));
                    return null;
                case "printRecVoid": Reset(); return null;
                case "setVatTable":
                    if (dayOpened != null) throw new Failure(224, "Pred zmenou DPH je potrebná denná uzávierka.");
                    foreach (string e in p.Where(x => x.Length > 0))
                    {
                        string[] v = e.Split(';');
                        int g = int.Parse(v[0]);
                        vatFlags[g] = int.Parse(v[1]);
                        vatRates[g] = decimal.Parse(v[2], Inv);
                    }
                    return null;
                case "getVatEntry":
                    {
                        int g = int.Parse(p[0]);
                        if (g < 1 || g > 8) throw new Failure(217, "Neznáma DPH skupina.");
                        return g + "\t" + vatFlags[g] + "\t" + vatRates[g].ToString("0.0000", Inv);
                    }
                case "getPaymentEntry":
                    {
                        string[] e;
                        if (!payments.TryGetValue(int.Parse(p[0]), out e)) throw new Failure(109, "Neznáme platidlo.");
                        return p[0] + "\t" + e[0] + "\t" + e[1];
                    }
                case "setPaymentEntry": payments[int.Parse(p[0])] = new[] { p[1], p[2] }; return null;
                case "getTransactionStatus":
                    {
                        int s;
                        if (!transactions.TryGetValue(p[0], out s)) s = docType != 0 && docId == p[0] ? 6 : 1;
                        return p[0] + "\t" + s;
                    }
                case "getLastRegisteredReceiptInfo":
                    {
                        Receipt r = receipts.LastOrDefault();
                        if (r == null) return "\t0\t0\t\t\t\t0\t";
                        return string.Join("\t", r.Date.ToString("ddMMyyyyHHmmss", Inv), r.Number.ToString(Inv), "1", "O-" + r.Id, "OKP-" + r.Id, "", "0", "");
                    }
                case "printUnsentDataMsgReport":
                    // documents are registered as they are printed (state 1), so none waits to be sent
                    AddText("NEODOSLANÉ DOKLADY", "Počet: 0");
                    return null;
                case "getFirmwareUpdateRequest": return "0\t\t\t0";
                case "deferFirmwareUpdateRequest": case "updateFirmware": return null;
                case "printXReport": XReport(); return null;
                case "printZReport": ZReport(); return null;
                case "printReport":
                    {
                        DateTime from = DateTime.ParseExact(p[2].Substring(0, 8), "ddMMyyyy", Inv), to = DateTime.ParseExact(p[3].Substring(0, 8), "ddMMyyyy", Inv);
                        var lines = new List<string> { "PREHĽAD " + from.ToString("dd.MM.yyyy", Inv) + " - " + to.ToString("dd.MM.yyyy", Inv) };
                        foreach (string z in zRecords)
                        {
                            string[] v = z.Split(';');
                            DateTime d = DateTime.ParseExact(v[3], "ddMMyyyy", Inv);
                            if (d >= from && d <= to) lines.Add("DU " + v[2] + ": " + v[4]);
                        }
                        AddText(lines.ToArray());
                        return null;
                    }
                case "obtainProgress": return "100";
                case "getJournalStorageInfo": return days.Count + "\t" + Journal(p[0]).Count;
                case "getBusinessDayJournalInfo":
                    {
                        int i = int.Parse(p[1]);
                        if (i < 1 || i > days.Count) throw new Failure(109, "Obchodný deň nie je v žurnáli.");
                        bool bin = p[0] == "2";
                        int start = (bin ? days[i - 1].BinStart : days[i - 1].TextStart) + 1;
                        int end = i < days.Count ? (bin ? days[i].BinStart : days[i].TextStart) : Journal(p[0]).Count;
                        int docs = receipts.Count(r => r.Date >= days[i - 1].Date && (i == days.Count || r.Date < days[i].Date));
                        return string.Join("\t", docs.ToString(Inv), start.ToString(Inv), end.ToString(Inv), days[i - 1].Date.ToString("ddMMyyyy", Inv), days[i - 1].Number.ToString(Inv));
                    }
                case "getJournalLine":
                    {
                        List<string> j = Journal(p[0]);
                        int line = int.Parse(p[1]);
                        if (line < 1 || line > j.Count) throw new Failure(109, "Riadok nie je v žurnáli.");
                        return p[0] == "1" ? "0\t" + j[line - 1] : j[line - 1];
                    }
                case "exportJournal":
                    if (p[0] == "2") binRead = true; else textRead = true;
                    return null;
                case "clearJournal":
                    {
                        bool bin = p[0] == "2";
                        if (bin ? !binRead : !textRead) throw new Failure(501, "Žurnál ešte nebol prečítaný.");
                        if (bin) binJournal.Clear(); else { textJournal.Clear(); receipts.Clear(); }
                        Day current = dayOpened != null ? days.LastOrDefault() : null;
                        days.Clear();
                        if (current != null) { if (bin) current.BinStart = 0; else current.TextStart = 0; days.Add(current); }
                        return null;
                    }
                case "retrieveRecBoundary":
                    {
                        DateTime day = DateTime.ParseExact(p[3].Substring(0, 8), "ddMMyyyy", Inv);
                        int number = int.Parse(p[5]);
                        Receipt r = receipts.LastOrDefault(x => x.Date.Date == day && x.Number == number);
                        if (r == null) throw new Failure(109, "Doklad sa v žurnáli nenašiel.");
                        return r.From + "\t" + r.To;
                    }
                case "printJournalContent":
                    {
                        int from = int.Parse(p[1]), to = int.Parse(p[2]);
                        if (from < 1 || to < from || to > textJournal.Count) throw new Failure(106, "Riadky mimo žurnálu.");
                        copies++;
                        return null;
                    }
                case "printDuplicateReceipt":
                    if (receipts.Count == 0) throw new Failure(109, "Nie je doklad na kópiu.");
                    Receipt last = receipts[receipts.Count - 1];
                    AddText(new[] { "*** DUPLIKÁT ***" }.Concat(textJournal.GetRange(last.From - 1, last.To - last.From + 1)).ToArray());
                    copies++;
                    return null;
                case "getInspectionRequest":
                    {
                        int id = int.Parse(p[0]);
                        if (id == 0) { int due = DueInspections().FirstOrDefault(); return due + "\t"; }
                        return Inspection(id);
                    }
                case "gIR": return Inspection(int.Parse(p[0]));
                case "affirmInspectionRequest":
                case "aIR":
                    inspectionAffirmed.Add(int.Parse(p[0]));
                    return null;
                case "resetInspectionRequest":
                    inspectionLimit[int.Parse(p[0])] = p[1];
                    inspectionAffirmed.Remove(int.Parse(p[0]));
                    return null;
                case "getFMTableRecord":
                    {
                        int n = int.Parse(p[1]);
                        List<string> table = p[0] == "2"
                            ? new List<string> { "H;1;" + fiscalization.ToString("ddMMyyyy", Inv) + ";;;;;ObneDor s.r.o.;Hlavná 1;811 01 Bratislava;DIČ 2020123456;IČ DPH SK2020123456" }
                            : zRecords;
                        if (n < 1 || n > table.Count) throw new Failure(109, "Záznam fiškálnej pamäte neexistuje.");
                        return n + "\t" + table[n - 1];
                    }
                case "getJournalBackupInfo": return "1\t1\t0";
            }
            throw new Failure(406, "Neznámy príkaz.");
        }

        string Property(int id)
        {
            string v;
            if (settable.TryGetValue(id, out v)) return v;
            switch (id)
            {
                case 1: return state.ToString(Inv);
                case 2: return "2";
                case 3: return dayOpened != null ? "1" : "0";
                case 4: return training ? "1" : "0";
                case 7: return "Elcom";
                case 8: return "0.45 (3.0832)";
                case 9: return "3.0832";
                case 10: return ekasa ? "eKasa EFox" : "EFox";
                case 11: return "EF1100123";
                case 12: case 13: case 14: return "0";
                case 15: return "40";
                case 16: return "56";
                case 17: return lastError;
                case 20: return "8";
                case 26: return (1800 - zCount).ToString(Inv);
                case 27: return "";
                case 30: return "16384";
                case 31: return "16384";
                case 33: return "1";
                case 35: return ekasa ? "1" : "0";
                case 36: return payments.Count.ToString(Inv);
                case 46: return (JournalSize - binJournal.Count).ToString(Inv);
                case 47: case 49: return JournalSize.ToString(Inv);
                case 48: return (JournalSize - textJournal.Count).ToString(Inv);
                case 61: return "20";
                case 62: return "2";
                case 72: return drawerOpenings > 0 ? "1" : "0";
                case 75: return "12345678";
                case 76: return "2020123456";
                case 77: return "SK2020123456";
                case 78: return "88812345678901234";
                case 80: return "256";
                case 82: return "0";
            }
            throw new Failure(109, "Neznáma vlastnosť.");
        }

        string Data(int alias)
        {
            switch (alias)
            {
                case 2: return Money(dailyTotal);
                case 3: return Money(grandTotal);
                case 8: return Money(cashIn);
                case 9: return Money(cashOut);
                case 31: return "3.0832";
                case 32: return "88812345678901234";
                case 33: return "SK2020123456";
                case 41: return cashInCount.ToString(Inv);
                case 42: return cashOutCount.ToString(Inv);
                case 46: return dayDocs.ToString(Inv);
                case 50: return invoiceCount.ToString(Inv);
                case 72: return "1";
                case 75: return zCount.ToString(Inv);
            }
            throw new Failure(109, "Neznámy údaj.");
        }

        IEnumerable<int> DueInspections()
        {
            foreach (var e in inspectionLimit.OrderBy(x => x.Key))
            {
                DateTime limit;
                if (!inspectionAffirmed.Contains(e.Key) && DateTime.TryParseExact(e.Value, "ddMMyyyyHHmm", Inv, DateTimeStyles.None, out limit) && limit <= Now)
                    yield return e.Key;
            }
        }

        string Inspection(int id)
        {
            string limit;
            inspectionLimit.TryGetValue(id, out limit);
            bool active = DueInspections().Contains(id);
            return string.Join("\t", id.ToString(Inv), active ? "1" : "0", limit ?? "", "", "Plánovaná servisná prehliadka", active ? "1" : "0");
        }

        List<string> Journal(string type) { return type == "2" ? binJournal : textJournal; }

        void AddText(params string[] lines) { textJournal.AddRange(lines); textRead = false; }

        void OpenDay()
        {
            if (dayOpened != null) return;
            dayOpened = Now;
            days.Add(new Day { TextStart = textJournal.Count, BinStart = binJournal.Count, Number = zCount + 1, Date = dayOpened.Value });
        }

        void Reset()
        {
            docType = 0; state = 1; docId = "";
            docSum = docPositive = docPaid = docCash = 0;
            docPaidOk = false;
            Array.Clear(docGroups, 0, docGroups.Length);
            docText.Clear(); docBin.Clear();
        }

        void InReceipt()
        {
            if (docType != 1 && docType != 5) throw new Failure(207, "Nie je otvorený predajný doklad.");
            if (docPaidOk) throw new Failure(207, "Doklad je už zaplatený.");
        }

        void Begin(int type, string id)
        {
            if (docType != 0) throw new Failure(207, "Doklad je už otvorený.");
            if (type != 1 && type != 3 && type != 4 && type != 5) throw new Failure(106, "Neznámy typ dokladu.");
            if (dayOpened != null && Now - dayOpened.Value > TimeSpan.FromHours(24)) throw new Failure(224, "Pred ďalším dokladom je potrebná denná uzávierka.");
            if (id.Length > 0 && transactions.ContainsKey(id)) throw new Failure(106, "Transakcia s týmto ID už existuje.");
            Reset();
            docType = type; docId = id; state = 2;
        }

        int Group(int vat)
        {
            if (vat < 1 || vat > 8 || vatFlags[vat] == 4) throw new Failure(217, "Nesprávna DPH skupina.");
            if ((vat == InvoiceGroup) != (docType == 5)) throw new Failure(217, "DPH skupina nepatrí k tomuto dokladu.");
            return vat;
        }

        void Item(int type, string name, decimal price, decimal qty, int vat, decimal unitPrice)
        {
            InReceipt();
            if (price <= 0) throw new Failure(214, "Nesprávna cena.");
            if (qty <= 0) throw new Failure(213, "Nesprávne množstvo.");
            if (type < 1 || type > 3) throw new Failure(106, "Neznámy typ položky.");
            Group(vat);
            bool minus = type != 1;
            docSum += minus ? -price : price;
            docGroups[vat] += minus ? -price : price;
            if (!minus) docPositive += price;
            string tag = type == 1 ? "PRI" : type == 2 ? "PRIV" : "PRIR";
            docText.Add(string.Format(Inv, "{0} {1:0.###} x {2:0.00##} = {3}{4} {5}", name, qty, unitPrice, minus ? "-" : "", Money(price), vat));
            docBin.Add(string.Join("\t", tag, name, Money(price), qty.ToString("0.000", Inv), vat.ToString(Inv), unitPrice.ToString("0.0000", Inv)));
        }

        void Adjust(int type, string name, decimal amount, int vat)
        {
            InReceipt();
            if (amount <= 0) throw new Failure(214, "Nesprávna suma.");
            Group(vat);
            bool discount = type == 1;
            docSum += discount ? -amount : amount;
            docGroups[vat] += discount ? -amount : amount;
            docText.Add(string.Format("{0} {1}{2} {3}", name, discount ? "-" : "", Money(amount), vat));
            docBin.Add(string.Join("\t", "PRIA", discount ? "1" : "2", name, Money(amount), vat.ToString(Inv)));
        }

        void Payment(decimal total, decimal paid, string name)
        {
            InReceipt();
            if (docSum < 0) throw new Failure(214, "Záporná suma dokladu.");
            if (Math.Abs(total - docSum) > 0.005m) throw new Failure(214, "Suma dokladu nesúhlasí s položkami.");
            if (paid < 0) throw new Failure(214, "Nesprávna platba.");
            docPaid += paid;
            docText.Add((name ?? "") + " " + Money(paid));
            // cash payments may be rounded to five cents
            if (docPaid >= total - 0.025m)
            {
                docPaidOk = true;
                state = 3;
                docText.Add("SPOLU EUR " + Money(total));
                if (docPaid > total) docText.Add("VRÁTIŤ " + Money(docPaid - total));
            }
        }

        void End()
        {
            if (docType == 0 || docType == 9) throw new Failure(207, "Nie je otvorený fiškálny doklad.");
            if ((docType == 1 || docType == 5) && !docPaidOk) throw new Failure(207, "Doklad nie je zaplatený.");
            if ((docType == 3 || docType == 4) && docCash <= 0) throw new Failure(207, "Chýba suma vkladu alebo výberu.");
            OpenDay();
            DateTime now = Now;
            transactions[docId] = 2;
            if (training)
            {
                AddText(new[] { "*** TRÉNING ***" }.Concat(docText).ToArray());
                Reset();
                return;
            }
            dayDocs++;
            int number = ekasa ? ++lastNumber : dayDocs;
            string kind = "FISREC";
            switch (docType)
            {
                case 3: cashIn += docCash; cashInCount++; kind = "CASHIN"; break;
                case 4: cashOut += docCash; cashOutCount++; kind = "CASHOUT"; break;
                case 5:
                    invoiceCount++;
                    if (docSum >= 0) invoiceTotal += docSum; else invoiceRefund -= docSum;
                    goto default;
                default:
                    dailyTotal += docSum;
                    grandTotal += docSum;
                    for (int g = 1; g <= 8; g++) dayGroups[g] += docGroups[g];
                    break;
            }
            int from = textJournal.Count + 1;
            AddText(new[] { "DOKLAD č. " + number.ToString(Inv), "ID " + docId }.Concat(docText).Concat(new[] { now.ToString("dd-MM-yyyy HH:mm:ss", Inv) }).ToArray());
            receipts.Add(new Receipt { Date = now, Number = number, From = from, To = textJournal.Count, Id = docId });

            var records = new List<string> { string.Join("\t", "BFR", kind, number.ToString(Inv), now.ToString("ddMMyyyy", Inv), docId) };
            records.AddRange(docBin);
            for (int g = 1; g <= 8; g++)
            {
                if (docGroups[g] == 0) continue;
                decimal vat = Math.Round(docGroups[g] * vatRates[g] / (100 + vatRates[g]), 2, MidpointRounding.AwayFromZero);
                records.Add(string.Join("\t", "VGS", g.ToString(Inv), Money(vatRates[g]), "", Money(docGroups[g]), Money(docGroups[g] - vat), Money(vat)));
            }
            records.Add(string.Join("\t", "RT", Money(docPositive), "", Money(docSum)));
            records.Add(string.Join("\t", "RDT", now.ToString("ddMMyyyy", Inv), now.ToString("HHmmss", Inv)));
            records.Add(string.Join("\t", "RN", number.ToString(Inv)));
            records.Add("EFR");
            binJournal.AddRange(records);
            binRead = false;
            Reset();
        }

        List<string> ReportLines(string title)
        {
            var lines = new List<string> { title, "Počet dokladov: " + dayDocs.ToString(Inv), "Obrat: " + Money(dailyTotal), "Vklady: " + Money(cashIn), "Výbery: " + Money(cashOut) };
            for (int g = 1; g <= 8; g++)
                if (dayGroups[g] != 0) lines.Add(string.Format("DPH {0} ({1} %): {2}", g, Money(vatRates[g]), Money(dayGroups[g])));
            lines.Add(Now.ToString("dd-MM-yyyy HH:mm:ss", Inv));
            return lines;
        }

        void XReport()
        {
            if (docType != 0) throw new Failure(207, "Doklad je otvorený.");
            AddText(ReportLines("PRIEBEŽNÁ UZÁVIERKA").ToArray());
        }

        void ZReport()
        {
            if (docType != 0) throw new Failure(207, "Doklad je otvorený.");
            if (dayOpened == null) throw new Failure(207, "Obchodný deň nie je otvorený.");
            zCount++;
            var f = new List<string> { "Z", "0", zCount.ToString(Inv), Now.ToString("ddMMyyyy", Inv), Money(dailyTotal), "0.00", Money(grandTotal) };
            for (int g = 1; g <= 7; g++) f.Add(Money(dayGroups[g]));
            for (int g = 1; g <= 7; g++) f.Add(Money(Math.Round(dayGroups[g] * vatRates[g] / (100 + vatRates[g]), 2, MidpointRounding.AwayFromZero)));
            f.AddRange(new[] { dayDocs.ToString(Inv), "0", "0.00", "0", "0.00", invoiceCount.ToString(Inv), Money(invoiceTotal), "0", "0.00" });
            zRecords.Add(string.Join(";", f));
            AddText(ReportLines("DENNÁ UZÁVIERKA č. " + zCount.ToString(Inv)).ToArray());
            lastZ = Now;
            dayOpened = null;
            dayDocs = cashInCount = cashOutCount = invoiceCount = 0;
            dailyTotal = cashIn = cashOut = invoiceTotal = invoiceRefund = 0;
            Array.Clear(dayGroups, 0, dayGroups.Length);
        }
    }
}
