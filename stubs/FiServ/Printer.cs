// Stands in for the EFox fiscal printer as FiServ presents it: keeps the printer's clock, fiscal
// day, counters, VAT table, text and binary journals, transactions, service requests and fiscal
// memory, and answers each command from that state. Failures carry the printer's codes, e.g.
// 1201 (not claimed by this connection) or 1112 (receipt with a negative total).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Xml.Linq;

namespace FiServStandIn
{
    class Printer
    {
        class Failure : Exception
        {
            public readonly int Code;
            public Failure(int code, string name, string text) : base(string.Format("[{0}] {{{1}}} {2}", code, name, text)) { Code = code; }
        }

        class Day { public int TextStart, BinStart, ZNumber; }
        class Receipt { public DateTime Date; public int Number, From, To; }

        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
        const string DateFormat = "yyyy-MM-ddTHH:mm:ss";
        const int JournalSize = 100000;

        int? claimOwner;
        readonly HashSet<int> opened = new HashSet<int>();
        TimeSpan clockOffset = TimeSpan.Zero;
        readonly DateTime fiscalization = DateTime.Today.AddDays(-300);
        DateTime? dayOpened, lastZ;
        int receiptCount, zCount, discountCount, refundCount, invoiceCount, containerCount;
        decimal dailyTotal, dailyNegative, cashIn, cashOut, grandTotal, discounts, refunds, invoices, containers;
        readonly decimal[] groupGross = new decimal[8];
        readonly decimal[] vatRates = { 0, 20, 10, 5, 0, 0, 0, 0 };
        readonly string[] vatTypes = { "", "FP_VF_NORMAL", "FP_VF_NORMAL", "FP_VF_NORMAL", "FP_VF_NORMAL", "FP_VF_CONTAINER", "FP_VF_SIMPINVOICE", "FP_VF_NORMAL" };
        readonly Dictionary<string, string> settable = new Dictionary<string, string>
        {
            { "AutomaticDrawerOpening", "1" }, { "TransactionIDPrinting", "0" }, { "HeaderBitmap", "1" },
            { "FormatProfile", "3" }, { "VatSummaryPrinting", "1" },
        };
        readonly List<string> textJournal = new List<string>(), binJournal = new List<string>();
        bool textExported, binExported;
        readonly List<Day> days = new List<Day>();
        readonly List<Receipt> receipts = new List<Receipt>();
        readonly Dictionary<string, string> transactions = new Dictionary<string, string>();
        readonly List<string> zRecords = new List<string>();
        string scheduledInspection = "";
        bool inspectionAffirmed, training;
        readonly string[] display = { "", "" };
        int drawerOpenings, copiesPrinted;

        DateTime Now { get { return DateTime.Now + clockOffset; } }

        public void Disconnected(int connection)
        {
            opened.Remove(connection);
            if (claimOwner == connection) claimOwner = null;
        }

        public string Handle(int connection, string xml)
        {
            XElement request = XDocument.Parse(xml).Root;
            string command = (string)request.Element("Command") ?? "";
            var values = new List<KeyValuePair<string, string>>();
            int code = 0;
            string description = "";
            try
            {
                Execute(connection, command, request, values);
            }
            catch (Failure f)
            {
                values.Clear();
                code = f.Code;
                description = f.Message;
            }
            var response = new XElement("Response", new XElement("Command", command));
            foreach (var v in values) response.Add(new XElement(v.Key, v.Value));
            response.Add(new XElement("Code", code), new XElement("Description", description));
            return "<?xml version=\"1.0\" encoding=\"utf-8\"?>" + response.ToString(SaveOptions.DisableFormatting);
        }

        static string P(XElement request, string name)
        {
            return (string)request.Element(name) ?? "";
        }

        static decimal Amount(string text)
        {
            return decimal.Parse(text, NumberStyles.Number, Inv);
        }

        static string Money(decimal value)
        {
            return value.ToString("0.00", Inv);
        }

        void Execute(int connection, string command, XElement rq, List<KeyValuePair<string, string>> result)
        {
            Action<string, string> Put = (k, v) => result.Add(new KeyValuePair<string, string>(k, v));
            switch (command)
            {
                case "Open": opened.Add(connection); return;
                case "Close": Disconnected(connection); return;
                case "GetAccessState":
                    Put("Value", claimOwner == null ? "Free" : claimOwner == connection ? "Ready" : "Occupied");
                    return;
                case "ReleaseWithForceRequest": claimOwner = null; return;
            }
            if (!opened.Contains(connection)) throw new Failure(1200, "FEC_NOT_OPENED", "Spojenie nie je otvorené.");
            switch (command)
            {
                case "Claim":
                    if (claimOwner != null && claimOwner != connection) throw new Failure(1202, "FEC_DEVICE_OCCUPIED", "Tlačiareň používa iná aplikácia.");
                    claimOwner = connection;
                    return;
                case "Release":
                    if (claimOwner == connection) claimOwner = null;
                    return;
            }
            if (claimOwner != connection) throw new Failure(1201, "FEC_CLAIM_IS_NOT_REGISTERED_OR_NOT_FREE", "Tlačiareň nie je pridelená.");

            switch (command)
            {
                case "GetProperty": Put("Value", Property(P(rq, "Name"))); break;
                case "SetProperty":
                    if (!settable.ContainsKey(P(rq, "Name"))) throw new Failure(1101, "FEC_UNKNOWN_PROPERTY", "Neznáma vlastnosť.");
                    settable[P(rq, "Name")] = P(rq, "Value");
                    break;
                case "GetAccumulator": Put("Value", Accumulator(P(rq, "Name"))); break;
                case "GetDate": Put("Value", DateOf(P(rq, "Type"))); break;
                case "SetDate":
                    DateTime date = DateTime.ParseExact(P(rq, "Value"), DateFormat, Inv);
                    if (dayOpened != null && date < dayOpened.Value) throw new Failure(1301, "FEC_DATE_BEFORE_DAY_OPENED", "Dátum je pred otvorením obchodného dňa.");
                    clockOffset = date - DateTime.Now;
                    break;
                case "OpenDrawer":
                    if (P(rq, "Number") != "1" && P(rq, "Number") != "2") throw new Failure(1102, "FEC_BAD_PARAMETER", "Neznáma zásuvka.");
                    drawerOpenings++;
                    break;
                case "GetVatEntry":
                    int g = int.Parse(P(rq, "Group"));
                    if (g < 1 || g > 7) throw new Failure(1102, "FEC_BAD_PARAMETER", "Neznáma DPH skupina.");
                    Put("Rate", Money(vatRates[g]));
                    Put("Type", vatTypes[g]);
                    break;
                case "SetVatTable":
                    if (dayOpened != null) throw new Failure(1401, "FEC_DAY_OPENED", "Obchodný deň je otvorený.");
                    vatRates[1] = Amount(P(rq, "Rate1"));
                    vatRates[2] = Amount(P(rq, "Rate2"));
                    vatRates[3] = Amount(P(rq, "Rate3"));
                    break;
                case "GetJournalStorageInfo":
                    Put("LineCount", Journal(rq).Count.ToString(Inv));
                    Put("BusinessDayCount", days.Count.ToString(Inv));
                    break;
                case "GetJournalLines":
                    {
                        List<string> j = Journal(rq);
                        int from = int.Parse(P(rq, "From")), count = int.Parse(P(rq, "Count"));
                        if (from < 1 || count < 0 || from - 1 + count > j.Count) throw new Failure(1502, "FEC_BAD_LINE_RANGE", "Riadky mimo žurnálu.");
                        Put("Lines", string.Join("\n", j.GetRange(from - 1, count)));
                        break;
                    }
                case "GetBusinessDayJournalLines":
                    {
                        int d = int.Parse(P(rq, "Day"));
                        if (d < 1 || d > days.Count) throw new Failure(1503, "FEC_NO_BUSINESS_DAY", "Obchodný deň nie je v žurnáli.");
                        bool bin = P(rq, "Journal") == "Binary";
                        List<string> j = Journal(rq);
                        int start = bin ? days[d - 1].BinStart : days[d - 1].TextStart;
                        int end = d < days.Count ? (bin ? days[d].BinStart : days[d].TextStart) : j.Count;
                        Put("Lines", string.Join("\n", j.GetRange(start, end - start)));
                        Put("ZReport", days[d - 1].ZNumber.ToString(Inv));
                        break;
                    }
                case "ExportJournal":
                    if (P(rq, "Journal") == "Binary") binExported = true; else textExported = true;
                    break;
                case "ClearJournal":
                    ClearJournal(P(rq, "Journal") == "Binary");
                    break;
                case "RetrieveRecBoundary":
                    {
                        DateTime day = DateTime.ParseExact(P(rq, "Date"), DateFormat, Inv).Date;
                        int number = int.Parse(P(rq, "Number"));
                        Receipt r = receipts.LastOrDefault(x => x.Date.Date == day && x.Number == number);
                        if (r == null) throw new Failure(1504, "FEC_RECEIPT_NOT_FOUND", "Doklad sa v žurnáli nenašiel.");
                        Put("From", r.From.ToString(Inv));
                        Put("To", r.To.ToString(Inv));
                        break;
                    }
                case "PrintJournalContent":
                    {
                        int from = int.Parse(P(rq, "From")), to = int.Parse(P(rq, "To"));
                        if (from < 1 || to < from || to > textJournal.Count) throw new Failure(1502, "FEC_BAD_LINE_RANGE", "Riadky mimo žurnálu.");
                        copiesPrinted++;
                        break;
                    }
                case "PrintFiscalReceipt": PrintReceipt(rq.Element("FiscalReceipt")); break;
                case "PrintSimpleInvoice":
                    PrintReceipt(new XElement("FiscalReceipt", new XAttribute("ID", P(rq, "ID")), new XAttribute("Type", "SimpleInvoice"),
                        new XElement("PrintRecItem", new XAttribute("Description", P(rq, "Text")), new XAttribute("Price", P(rq, "Amount")),
                            new XAttribute("Quantity", "1"), new XAttribute("VatInfo", "6"), new XAttribute("UnitPrice", P(rq, "Amount"))),
                        new XElement("PrintRecMessage", new XAttribute("Text", P(rq, "Note"))),
                        new XElement("PrintRecTotal", new XAttribute("Total", P(rq, "Amount")), new XAttribute("Payment", P(rq, "Amount")))));
                    break;
                case "PrintCashInReceipt":
                    {
                        decimal amount = Amount(P(rq, "Amount"));
                        if (amount <= 0) throw new Failure(1102, "FEC_BAD_PARAMETER", "Nesprávna suma.");
                        OpenDay();
                        if (!training) cashIn += amount;
                        AddText("VKLAD", "Suma: " + Money(amount), P(rq, "Note"), Now.ToString("dd-MM-yyyy HH:mm", Inv));
                        AddBin("BFR\tCASHIN\t0\t" + Now.ToString("ddMMyyyy", Inv) + "\t", "RC\t" + Money(amount), "EFR");
                        break;
                    }
                case "PrintNonFiscalReceipt":
                    AddText(P(rq, "Text").Replace("\r", "").Split('\n'));
                    break;
                case "PrintXZReport": XZReport(P(rq, "Type"), P(rq, "Note")); break;
                case "PrintReport":
                    {
                        DateTime from = DateTime.ParseExact(P(rq, "From"), DateFormat, Inv), to = DateTime.ParseExact(P(rq, "To"), DateFormat, Inv);
                        var lines = new List<string> { "INTERVALOVÁ UZÁVIERKA", from.ToString("dd.MM.yyyy", Inv) + " - " + to.ToString("dd.MM.yyyy", Inv) };
                        foreach (string z in zRecords)
                        {
                            string[] f = z.Split(';');
                            DateTime d = DateTime.ParseExact(f[3], "ddMMyyyy", Inv);
                            if (d >= from && d <= to) lines.Add("DU " + f[2] + ": " + f[4]);
                        }
                        AddText(lines.ToArray());
                        break;
                    }
                case "GetTransactionStatus":
                    {
                        string status;
                        Put("Value", transactions.TryGetValue(P(rq, "ID"), out status) ? status : "FP_TS_UNKNOWN");
                        break;
                    }
                case "ResetPrinter": break;
                case "ImmediatelySound": break;
                case "DisplayText": display[0] = P(rq, "Line1"); display[1] = P(rq, "Line2"); break;
                case "DisplayDateTime": display[0] = Now.ToString("dd.MM.yyyy", Inv); display[1] = Now.ToString("HH:mm", Inv); break;
                case "ClearDisplay": display[0] = display[1] = ""; break;
                case "BeginTraining": training = true; break;
                case "EndTraining": training = false; break;
                case "GetInspectionRequest":
                    {
                        DateTime due;
                        bool pending = !inspectionAffirmed && DateTime.TryParseExact(scheduledInspection, DateFormat, Inv, DateTimeStyles.None, out due) && due <= Now;
                        Put("State", pending ? "1" : "0");
                        Put("Request", pending ? "FP_INSPRQ_SCHEDULED" : "");
                        break;
                    }
                case "GetInspectionRequestDetail":
                    if (P(rq, "Request") != "FP_INSPRQ_SCHEDULED") throw new Failure(1102, "FEC_BAD_PARAMETER", "Neznáma požiadavka.");
                    Put("Description", "Plánovaná servisná prehliadka");
                    Put("Value", scheduledInspection);
                    break;
                case "AffirmInspectionRequest": inspectionAffirmed = true; break;
                case "ResetInspectionRequest":
                    scheduledInspection = P(rq, "Value");
                    inspectionAffirmed = false;
                    break;
                case "GetFiscalMemoryTableRecords":
                    {
                        List<string> table = P(rq, "Table") == "Headers"
                            ? new List<string> { "H;1;" + fiscalization.ToString("ddMMyyyy", Inv) + ";;;;;ObneDor s.r.o.;Hlavná 1;811 01 Bratislava;DIČ 2020123456;IČ DPH SK2020123456" }
                            : zRecords;
                        int from = int.Parse(P(rq, "From")), count = int.Parse(P(rq, "Count"));
                        if (from < 1 || from - 1 + count > table.Count) throw new Failure(1505, "FEC_BAD_RECORD", "Záznam fiškálnej pamäte neexistuje.");
                        Put("Records", string.Join("\n", table.GetRange(from - 1, count)));
                        break;
                    }
                default: throw new Failure(1100, "FEC_UNKNOWN_COMMAND", "Neznámy príkaz.");
            }
        }

        List<string> Journal(XElement rq)
        {
            return P(rq, "Journal") == "Binary" ? binJournal : textJournal;
        }

        string Property(string name)
        {
            switch (name)
            {
                case "PrinterState": return "FP_PS_MONITOR";
                case "FiscalState": return "FP_FS_FISCAL";
                case "DayOpened": return dayOpened != null ? "1" : "0";
                case "RemainingFiscalMemory": return (1800 - zCount).ToString(Inv);
                case "CoverOpen": case "RecEmpty": case "RecNearEnd": return "0";
                case "ProtocolVersion": return "0.45 (3.0832)";
                case "SerialNumber": return "EF1100123";
                case "PrinterVariant": return "1";
                case "FontALineLength": return "40";
                case "FontBLineLength": return "56";
                case "TJSize": case "BJSize": return JournalSize.ToString(Inv);
                case "TJFreeSpace": return (JournalSize - textJournal.Count).ToString(Inv);
                case "BJFreeSpace": return (JournalSize - binJournal.Count).ToString(Inv);
            }
            string value;
            if (settable.TryGetValue(name, out value)) return value;
            throw new Failure(1101, "FEC_UNKNOWN_PROPERTY", "Neznáma vlastnosť.");
        }

        string Accumulator(string name)
        {
            switch (name)
            {
                case "FP_GD_PRINTER_ID": return "88812345678901234";
                case "FP_GD_TPN_ID": return "SK2020123456";
                case "FP_GD_FISCAL_REC_CNT": return receiptCount.ToString(Inv);
                case "FP_GD_Z_REPORT_RCD_CNT": return zCount.ToString(Inv);
                case "FP_GD_DAILY_TOTAL": return Money(dailyTotal);
                case "FP_GD_CASH_IN_TOTAL": return Money(cashIn);
                case "FP_GD_CASH_OUT_TOTAL": return Money(cashOut);
            }
            throw new Failure(1103, "FEC_UNKNOWN_ACCUMULATOR", "Neznáme počítadlo.");
        }

        string DateOf(string type)
        {
            DateTime? d;
            switch (type)
            {
                case "Current": d = Now; break;
                case "DayOpened": d = dayOpened; break;
                case "Fiscalization": case "LastMasterReset": d = fiscalization; break;
                case "LastZReport": d = lastZ; break;
                default: throw new Failure(1102, "FEC_BAD_PARAMETER", "Neznámy typ dátumu.");
            }
            return d == null ? "" : d.Value.ToString(DateFormat, Inv);
        }

        void OpenDay()
        {
            if (dayOpened != null) return;
            dayOpened = Now;
            days.Add(new Day { TextStart = textJournal.Count, BinStart = binJournal.Count, ZNumber = zCount + 1 });
        }

        void AddText(params string[] lines)
        {
            textJournal.AddRange(lines);
            textExported = false;
        }

        void AddBin(params string[] records)
        {
            binJournal.AddRange(records);
            binExported = false;
        }

        void ClearJournal(bool binary)
        {
            if (binary ? !binExported : !textExported) throw new Failure(1501, "FEC_JOURNAL_NOT_EXPORTED", "Žurnál nie je exportovaný.");
            if (binary) binJournal.Clear(); else { textJournal.Clear(); receipts.Clear(); }
            if (dayOpened != null) { Day current = days[days.Count - 1]; days.Clear(); days.Add(current); }
            else days.Clear();
            foreach (Day d in days) { if (binary) d.BinStart = 0; else d.TextStart = 0; }
        }

        void PrintReceipt(XElement receipt)
        {
            if (receipt == null) throw new Failure(1102, "FEC_BAD_PARAMETER", "Chýba doklad.");
            string id = (string)receipt.Attribute("ID") ?? "";
            bool invoice = (string)receipt.Attribute("Type") == "SimpleInvoice";
            if (id.Length > 0 && transactions.ContainsKey(id)) throw new Failure(1120, "FEC_TRANSACTION_EXISTS", "Transakcia s týmto ID už existuje.");

            // Everything is checked before anything is recorded: a refused receipt leaves no trace.
            var text = new List<string>();
            var bin = new List<string>();
            var gross = new decimal[8];
            decimal sum = 0, positive = 0, total = 0, payment = 0;
            int discountsHere = 0, refundsHere = 0, containersHere = 0;
            decimal discountSum = 0, refundSum = 0, containerSum = 0;
            bool closed = false;
            foreach (XElement e in receipt.Elements())
            {
                if (closed && e.Name != "PrintRecMessage") throw new Failure(1115, "FEC_RECEIPT_CLOSED", "Položka po súčte dokladu.");
                string description = (string)e.Attribute("Description") ?? "";
                switch (e.Name.LocalName)
                {
                    case "PrintRecMessage":
                        text.Add((string)e.Attribute("Text"));
                        break;
                    case "PrintRecItem":
                    case "PrintRecItemRefund":
                    case "PrintRecItemVoid":
                        {
                            decimal price = Amount((string)e.Attribute("Price"));
                            int vat = Group(e, invoice);
                            bool minus = e.Name != "PrintRecItem";
                            sum += minus ? -price : price;
                            gross[vat] += minus ? -price : price;
                            if (!minus) positive += price;
                            if (e.Name == "PrintRecItemRefund") { if (vat == 5) { containersHere++; containerSum += price; } else { refundsHere++; refundSum += price; } }
                            string tag = e.Name == "PrintRecItem" ? "PRI" : e.Name == "PrintRecItemRefund" ? "PRIR" : "PRIV";
                            text.Add(string.Format("{0} {1} x {2} = {3}{4} {5}", description, (string)e.Attribute("Quantity"), (string)e.Attribute("UnitPrice"), minus ? "-" : "", Money(price), vat));
                            bin.Add(string.Join("\t", tag, description, Money(price), Amount((string)e.Attribute("Quantity")).ToString("0.000", Inv), vat.ToString(Inv), Amount((string)e.Attribute("UnitPrice")).ToString("0.0000", Inv)));
                            break;
                        }
                    case "PrintRecItemAdjustment":
                    case "PrintRecItemAdjustmentRefund":
                        {
                            decimal amount = Amount((string)e.Attribute("Amount"));
                            int vat = Group(e, invoice);
                            bool discount = e.Name == "PrintRecItemAdjustment";
                            sum += discount ? -amount : amount;
                            gross[vat] += discount ? -amount : amount;
                            if (discount) { discountsHere++; discountSum += amount; }
                            text.Add(string.Format("{0} {1}{2} {3}", description, discount ? "-" : "", Money(amount), vat));
                            bin.Add(string.Join("\t", "PRIA", discount ? "1" : "2", description, Money(amount), vat.ToString(Inv)));
                            break;
                        }
                    case "PrintRecTotal":
                        total = Amount((string)e.Attribute("Total"));
                        payment = Amount((string)e.Attribute("Payment"));
                        if (sum < 0) throw new Failure(1112, "FEC_NEGATIVE_TOTAL", "Záporná suma dokladu.");
                        if (Math.Abs(total - sum) > 0.005m) throw new Failure(1111, "FEC_TOTAL_MISMATCH", "Súčet dokladu nesúhlasí s položkami.");
                        if (payment < total) throw new Failure(1113, "FEC_PAYMENT_TOO_LOW", "Platba je nižšia ako suma dokladu.");
                        text.Add("SPOLU EUR " + Money(total));
                        text.Add(((string)e.Attribute("Description") ?? "") + " " + Money(payment));
                        if (payment > total) text.Add("VRÁTIŤ " + Money(payment - total));
                        closed = true;
                        break;
                    default:
                        throw new Failure(1102, "FEC_BAD_PARAMETER", "Neznámy riadok dokladu.");
                }
            }
            if (!closed) throw new Failure(1114, "FEC_RECEIPT_NOT_CLOSED", "Doklad nemá súčet.");

            OpenDay();
            DateTime now = Now;
            int number = training ? receiptCount : receiptCount + 1;
            transactions[id] = "FP_TS_DONE";
            if (training)
            {
                AddText(new[] { "*** TRÉNING ***" }.Concat(text).ToArray());
                return;
            }
            receiptCount = number;
            dailyTotal += sum;
            dailyNegative += positive - sum;
            grandTotal += sum;
            discountCount += discountsHere; discounts += discountSum;
            refundCount += refundsHere; refunds += refundSum;
            containerCount += containersHere; containers += containerSum;
            if (invoice) { invoiceCount++; invoices += sum; }
            for (int g = 1; g <= 7; g++) groupGross[g] += gross[g];

            int from = textJournal.Count + 1;
            AddText(new[] { "POKLADNIČNÝ DOKLAD č. " + number.ToString(Inv), "ID " + id }.Concat(text).Concat(new[] { now.ToString("dd-MM-yyyy HH:mm:ss", Inv) }).ToArray());
            receipts.Add(new Receipt { Date = now, Number = number, From = from, To = textJournal.Count });

            var records = new List<string> { string.Join("\t", "BFR", "FISREC", number.ToString(Inv), now.ToString("ddMMyyyy", Inv), id) };
            records.AddRange(bin);
            for (int g = 1; g <= 7; g++)
            {
                if (gross[g] == 0) continue;
                decimal vat = Math.Round(gross[g] * vatRates[g] / (100 + vatRates[g]), 2, MidpointRounding.AwayFromZero);
                records.Add(string.Join("\t", "VGS", g.ToString(Inv), Money(vatRates[g]), "", Money(gross[g]), Money(gross[g] - vat), Money(vat)));
            }
            records.Add(string.Join("\t", "RT", Money(positive), "", Money(sum)));
            records.Add(string.Join("\t", "RDT", now.ToString("ddMMyyyy", Inv), now.ToString("HHmmss", Inv)));
            records.Add(string.Join("\t", "RN", number.ToString(Inv)));
            records.Add("EFR");
            AddBin(records.ToArray());
        }

        int Group(XElement item, bool invoice)
        {
            int vat;
            if (!int.TryParse((string)item.Attribute("VatInfo"), out vat) || vat < 1 || vat > 7)
                throw new Failure(1104, "FEC_BAD_VAT_GROUP", "Nesprávna DPH skupina.");
            if ((vat == 6) != invoice) throw new Failure(1104, "FEC_BAD_VAT_GROUP", "DPH skupina 6 patrí len úhrade faktúry.");
            return vat;
        }

        void XZReport(string type, string note)
        {
            var lines = new List<string>
            {
                type == "Z" ? "DENNÁ UZÁVIERKA č. " + (zCount + 1).ToString(Inv) : "PRIEBEŽNÁ UZÁVIERKA",
                "Počet dokladov: " + receiptCount.ToString(Inv),
                "Obrat: " + Money(dailyTotal),
                "Vklady: " + Money(cashIn),
                "Výbery: " + Money(cashOut),
            };
            for (int g = 1; g <= 7; g++)
                if (groupGross[g] != 0) lines.Add(string.Format("DPH {0} ({1} %): {2}", g, Money(vatRates[g]), Money(groupGross[g])));
            if (!string.IsNullOrEmpty(note)) lines.Add(note);
            lines.Add(Now.ToString("dd-MM-yyyy HH:mm:ss", Inv));
            if (type == "X") { AddText(lines.ToArray()); return; }
            if (type != "Z") throw new Failure(1102, "FEC_BAD_PARAMETER", "Neznámy typ uzávierky.");
            if (dayOpened == null) throw new Failure(1402, "FEC_DAY_NOT_OPENED", "Obchodný deň nie je otvorený.");

            zCount++;
            var f = new List<string> { "Z", "0", zCount.ToString(Inv), Now.ToString("ddMMyyyy", Inv), Money(dailyTotal), Money(dailyNegative), Money(grandTotal) };
            for (int g = 1; g <= 7; g++) f.Add(Money(groupGross[g]));
            for (int g = 1; g <= 7; g++) f.Add(Money(Math.Round(groupGross[g] * vatRates[g] / (100 + vatRates[g]), 2, MidpointRounding.AwayFromZero)));
            f.AddRange(new[] { receiptCount.ToString(Inv), discountCount.ToString(Inv), Money(discounts), refundCount.ToString(Inv), Money(refunds),
                invoiceCount.ToString(Inv), Money(invoices), containerCount.ToString(Inv), Money(containers) });
            zRecords.Add(string.Join(";", f));
            AddText(lines.ToArray());

            lastZ = Now;
            dayOpened = null;
            receiptCount = discountCount = refundCount = invoiceCount = containerCount = 0;
            dailyTotal = dailyNegative = cashIn = cashOut = discounts = refunds = invoices = containers = 0;
            Array.Clear(groupGross, 0, groupGross.Length);
        }
    }
}
