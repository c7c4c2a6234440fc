// Stands in for the FiskalPRO cash register itself (fiscal memory, eKasa, printer, drawer,
// customer display): runs the text commands the driver sends and keeps the register's state
// (settings and locations, the open document with its items, discounts, total and payments,
// the journal of closed documents with their numbers, X/Z closures, cash in/out, clock), so
// every answer is worked out from what was sent before. Write commands are answered with ACK (6)
// or a device error code, read commands with text.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Security.Cryptography;
using System.Text;

namespace FiskalPRO.StandIn
{
    public class RegisterItem
    {
        public string Kind;             // K, VO, V, O, Z, OZ, VP; "DIS" for an item discount
        public string Text;
        public decimal Quantity;
        public decimal UnitPrice;
        public decimal Amount;          // signed, as it counts in the total
        public bool Netto;
        public int Vat;
        public string GoodsNumber;
        public string Unit;
        public string Reference;
        public string Regulation;
    }

    public class RegisterPayment
    {
        public int Index;               // 1 cash, 2 card/QR, 3 vouchers
        public int DigitalType;         // 0 none, 2 card, 101 QR
        public decimal Amount;
        public bool Refund;
        public string Reference;
        public string CardReference;
    }

    public class RegisterDocument
    {
        public string Uid;
        public string InvoiceReference;
        public int Type;
        public int PartnerId;
        public string Header;
        public readonly List<RegisterItem> Items = new List<RegisterItem>();
        public readonly List<string> Texts = new List<string>();
        public readonly SortedDictionary<int, string> Footer = new SortedDictionary<int, string>();
        public decimal? Total;
        public readonly List<RegisterPayment> Payments = new List<RegisterPayment>();
        public int JournalNumber;
        public int EKasaNumber;
        public int FiscalDay;
        public DateTime Time;
        public string Okp;
        public decimal Rounding;
        public decimal Change;

        public bool IsFiscal => Type != 30;
        public bool IsReceipt => Type == 0 || Type == 1 || Type == 2 || Type == 10 || Type == 11;

        /// <summary>The document as the register printed it.</summary>
        public override string ToString()
        {
            StringBuilder sb = new StringBuilder();
            if (!string.IsNullOrEmpty(Header)) sb.AppendLine(Header);
            sb.AppendLine($"Doklad typ {Type}  UID {Uid}");
            if (!string.IsNullOrEmpty(InvoiceReference)) sb.AppendLine($"Faktúra {InvoiceReference}");
            foreach (RegisterItem i in Items)
            {
                if (i.Kind == "DIS") sb.AppendLine($"  {i.Text,-24}{"",10}{i.Amount,10:0.00} V{i.Vat}");
                else sb.AppendLine($"{i.Kind,-2}{i.Text,-24}{i.Quantity,5:0.###} x{i.UnitPrice,8:0.00}{i.Amount,10:0.00} V{i.Vat}");
            }
            foreach (string t in Texts) sb.AppendLine("  " + t);
            if (Total.HasValue) sb.AppendLine($"SPOLU{Total.Value,43:0.00}");
            if (Rounding != 0) sb.AppendLine($"Zaokrúhlenie{Rounding,36:0.00}");
            foreach (RegisterPayment p in Payments)
                sb.AppendLine($"Platba {p.Index}{(p.DigitalType != 0 ? "/" + p.DigitalType : "")}{(p.Refund ? " vrátenie" : "")} {p.Reference,-20}{p.Amount,18:0.00}");
            if (Change != 0) sb.AppendLine($"Výdavok{Change,41:0.00}");
            foreach (string f in Footer.Values) sb.AppendLine(f);
            sb.Append($"Doklad č. {EKasaNumber} (žurnál {JournalNumber}, deň {FiscalDay}) {Time:dd.MM.yyyy HH:mm:ss} OKP {Okp}");
            return sb.ToString();
        }
    }

    public class RegisterClosure
    {
        public int Number;
        public DateTime Time;
        public string Text;
    }

    public class FiskalProRegister
    {
        private const byte Ack = 6;
        private static readonly Encoding Cp1250 = Encoding.GetEncoding(1250);
        private readonly object gate = new object();
        private readonly List<KeyValuePair<string, Func<string, byte[]>>> commands;

        // Settings of the register.
        public string SerialNumber = "FP-TX-0001";
        public string Dkp = "88820260000000001";
        public int Version = 72300;
        public string[] PaymentTexts = { "Hotovosť", "Karta", "Stravné lístky", "Poukážky", "Kupóny" };
        public readonly SortedDictionary<int, decimal> VatRates = new SortedDictionary<int, decimal>
        {
            { 1, 23m }, { 2, 5m }, { 3, 0m }, { 4, 0m }, { 5, 0m }, { 6, 19m },
        };
        public readonly Dictionary<int, string> Locations = new Dictionary<int, string>
        {
            { 6387, "12345678" }, { 6302, "2021234567" }, { 6454, "SK2021234567" }, { 6428, "T6" },
            { 6284, "0" }, { 6286, "0" }, { 6459, "0" }, { 6346, "0" }, { 6466, "0" }, { 6467, "1" },
        };
        public DateTime CertificateValidTo = DateTime.Today.AddDays(300);
        public string EKasaType = "STATIONARY";
        public bool QrPaymentsEnabled = true;
        public bool CardRefundAllowed = true;
        public bool PaperOut;
        public bool TrainingMode;
        public bool ZReportRequired;
        /// <summary>The register's DPH 2025 licence. Without it the first fiscal document blocks the register.</summary>
        public bool DphLicence2025 = true;

        // State.
        public bool Blocked { get; private set; }
        public RegisterDocument Open { get; private set; }
        public readonly List<RegisterDocument> Journal = new List<RegisterDocument>();
        public readonly List<RegisterClosure> ZReports = new List<RegisterClosure>();
        public readonly List<string> Printouts = new List<string>();
        public readonly List<int> DrawerOpenings = new List<int>();
        public readonly string[] Display = { string.Empty, string.Empty, string.Empty };
        public readonly List<string> Received = new List<string>();
        public int InterruptedDocuments { get; private set; }

        private TimeSpan clockOffset;
        private readonly Dictionary<char, int> pendingClock = new Dictionary<char, int>();
        private string pendingUid;
        private string pendingReference;
        private int partnerId;
        private RegisterItem pendingItem = new RegisterItem();
        private RegisterPayment pendingPayment = new RegisterPayment();
        private string pendingDiscountText;
        private decimal pendingDiscount;
        private int displayLine = 1;
        private DateTime? intervalFrom;

        public FiskalProRegister()
        {
            var c = new Dictionary<string, Func<string, byte[]>>
            {
                ["FRINFO"] = a => Text(string.Join("\n", new[] { SerialNumber }.Concat(PaymentTexts)
                    .Concat(Enumerable.Range(1, 5).Select(i => Num(VatRates.TryGetValue(i, out decimal r) ? r : 0m)))
                    .Concat(new[] { "1", Version.ToString(CultureInfo.InvariantCulture), "0" }))),
                ["FRVATINFO"] = a => Text(string.Join("\n", new[] { VatRates.Count.ToString() }
                    .Concat(VatRates.SelectMany(v => new[] { v.Key.ToString(), Num(v.Value) })))),
                ["FRDPK"] = a => Text(Dkp),
                ["FRSTAT"] = a => Text($"{(Open != null ? 1 : 0)}\n{(ZReportRequired ? 1 : 0)}\n{(TrainingMode ? 1 : 0)}\n{(PaperOut ? 1 : 0)}"),
                ["FTEKASASTATE"] = a => Text(EKasaState()),
                ["FTFISSTATE"] = a => Text(Blocked ? "192" : "0"),
                ["FRRTC"] = a => Text(Now.ToString("yyyyMMddHHmmss", CultureInfo.InvariantCulture)),
                ["FSRTCD"] = a => SetClock('D', a),
                ["FSRTCM"] = a => SetClock('M', a),
                ["FSRTCY"] = a => SetClock('Y', a),
                ["FSRTCH"] = a => SetClock('H', a),
                ["FSRTCI"] = a => SetClock('I', a),
                ["FSRTCS"] = a => SetClock('S', a),
                ["FRLOC"] = a => Text($"Loc:'{(Locations.TryGetValue(int.Parse(a), out string v) ? v : string.Empty)}'"),
                ["FSLOC"] = a => { Locations[int.Parse(a.Substring(0, 4))] = a.Substring(4); return Ok(); },
                ["FRCARDRETINFO"] = a => new[] { CardRefundAllowed ? Ack : (byte)12 },
                ["FRQRINFO"] = a => new[] { QrPaymentsEnabled ? Ack : (byte)12 },
                ["FTSIGNAL"] = a => { DrawerOpenings.Add(int.Parse(a)); return Ok(); },
                ["FDISPR"] = a => { displayLine = int.Parse(a); return Ok(); },
                ["FDISPT"] = a => { Display[displayLine == 2 ? 2 : 1] = a; return Ok(); },
                ["FSIMPNR"] = a => { partnerId = int.Parse(a); if (Open != null) Open.PartnerId = partnerId; return Ok(); },
                ["FTUID"] = a => { pendingUid = a; return Ok(); },
                ["FTCLUID"] = a => Ok(),
                ["FTREFNR"] = a => { pendingReference = a; return Ok(); },
                ["FTOPEN"] = OpenDocument,
                ["FTHEAD"] = a => InDocument(d => d.Header = a),
                ["FTEXT"] = a => InDocument(d => d.Texts.Add(a)),
                ["FTFOOTER"] = a => InDocument(d => d.Footer[a[0] - '0'] = a.Substring(1)),
                ["FITEMA"] = a => Pending(() => pendingItem.Amount = Dec(a)),
                ["FITEMP"] = a => Pending(() => pendingItem.UnitPrice = Dec(a)),
                ["FITEMH"] = a => Pending(() => pendingItem.Kind = a),
                ["FITEMT"] = a => Pending(() => pendingItem.Text = a),
                ["FITEMQ"] = a => Pending(() => pendingItem.Quantity = Dec(a)),
                ["FITEMN"] = a => Pending(() => pendingItem.Netto = a == "1"),
                ["FITEMI"] = a => Pending(() => pendingItem.GoodsNumber = a),
                ["FITEMB"] = a => Ok(),
                ["FITEMS"] = a => Ok(),
                ["FITEMU"] = a => Pending(() => pendingItem.Unit = a),
                ["FITEMO"] = a => Pending(() => pendingItem.Reference = a),
                ["FITEMV"] = AddItem,
                ["FITEMG"] = a => InDocument(d => { if (d.Items.Count > 0) d.Items[d.Items.Count - 1].Regulation = a; }),
                ["FIDIST"] = a => Pending(() => pendingDiscountText = a),
                ["FIDISA"] = a => Pending(() => pendingDiscount = Math.Abs(Dec(a))),
                ["FIDISV"] = AddDiscount,
                ["FTOTA"] = a => InDocument(d => d.Total = Dec(a)),
                ["FPAYR"] = a => Pending(() => pendingPayment.Reference = a),
                ["FPAYC"] = a => Pending(() => pendingPayment.CardReference = a),
                ["FPAYI"] = a => Pending(() => pendingPayment.Index = int.Parse(a)),
                ["FPAYT"] = a => Pending(() => pendingPayment.DigitalType = int.Parse(a)),
                ["FPAYA"] = AddPayment,
                ["FPAYB"] = a => InDocument(d => { if (d.Payments.Count > 0) d.Payments[d.Payments.Count - 1].Refund = a == "1"; }),
                ["FTCLOSE"] = a => new[] { CloseDocument() },
                ["FSRST"] = a => { Cancel(); return Ok(); },
                ["FTDOCINFO"] = a => Blocked ? new byte[] { 192 } : Text(DocInfo()),
                ["FTERRUID"] = a => Text($"{Journal.LastOrDefault()?.Uid}\\0"),
                ["FTGETLASTZDATA"] = a => Text(LastZData()),
                ["FRMONEYIO"] = a => Text(string.Join(";", Count(20), Num(Sum(20)), Count(21), Num(Sum(21)))),
                ["FRMONEYIR"] = a => Text(Num(Journal.Sum(d => d.Rounding))),
                ["FDCOPY"] = a => Copy(),
                ["FXREPF"] = XReport,
                ["FXREPT"] = IntervalReport,
                ["FZREP"] = a => ZReport(),
            };
            // Longest names first, so FTEXT is not taken for FTEKASASTATE and the like.
            commands = c.OrderByDescending(k => k.Key.Length).ToList();
        }

        public DateTime Now => DateTime.Now + clockOffset;

        private int FiscalDay => ZReports.Count + 1;

        private IEnumerable<RegisterDocument> Day => Journal.Where(d => d.FiscalDay == FiscalDay);

        /// <summary>Runs one command and gives the reply payload.</summary>
        public byte[] Execute(string command)
        {
            lock (gate)
            {
                Received.Add(command);
                foreach (var c in commands)
                {
                    if (command.StartsWith(c.Key, StringComparison.Ordinal))
                    {
                        try { return c.Value(command.Substring(c.Key.Length)); }
                        catch (FormatException) { return new byte[] { 12 }; }
                        catch (ArgumentException) { return new byte[] { 12 }; }
                    }
                }
                return new byte[] { 12 };
            }
        }

        private static byte[] Ok() => new[] { Ack };

        private static byte[] Text(string s) => Cp1250.GetBytes(s);

        private static decimal Dec(string s) => decimal.Parse(s, NumberStyles.Number, CultureInfo.InvariantCulture);

        private static string Num(decimal d) => d.ToString("0.00", CultureInfo.InvariantCulture);

        private byte[] Pending(Action set)
        {
            if (Open == null) return new byte[] { 12 };
            set();
            return Ok();
        }

        private byte[] InDocument(Action<RegisterDocument> set)
        {
            if (Open == null) return new byte[] { 12 };
            set(Open);
            return Ok();
        }

        private string EKasaState()
        {
            int days = (CertificateValidTo.Date - Now.Date).Days;
            int status = days < 0 ? 8 : days <= 30 ? 7 : 0;
            return string.Join("\\", status, days, CertificateValidTo.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture),
                Locations[6302], EKasaType, 0, 2000000);
        }

        private byte[] SetClock(char part, string value)
        {
            pendingClock[part] = int.Parse(value, CultureInfo.InvariantCulture);
            if (part != 'S') return Ok();
            DateTime now = Now;
            int Get(char p, int current) => pendingClock.TryGetValue(p, out int v) ? v : current;
            try
            {
                DateTime set = new DateTime(Get('Y', now.Year), Get('M', now.Month), Get('D', now.Day),
                    Get('H', now.Hour), Get('I', now.Minute), Get('S', now.Second));
                clockOffset = set - DateTime.Now;
                return Ok();
            }
            catch (ArgumentOutOfRangeException)
            {
                return new byte[] { 10 };
            }
            finally
            {
                pendingClock.Clear();
            }
        }

        private byte[] OpenDocument(string a)
        {
            if (Blocked) return new byte[] { 192 };
            int type = int.Parse(a, CultureInfo.InvariantCulture);
            if (!new[] { 0, 1, 2, 10, 11, 20, 21, 30 }.Contains(type)) return new byte[] { 12 };
            if (type != 30 && ZReportRequired) return new byte[] { 7 };
            if (Open != null) Cancel();
            Open = new RegisterDocument
            {
                Type = type,
                Uid = pendingUid ?? Guid.NewGuid().ToString(),
                InvoiceReference = pendingReference,
                PartnerId = partnerId,
            };
            pendingUid = null;
            pendingReference = null;
            pendingItem = new RegisterItem();
            pendingPayment = new RegisterPayment();
            return Ok();
        }

        private void Cancel()
        {
            if (Open != null) InterruptedDocuments++;
            Open = null;
        }

        private byte[] AddItem(string a)
        {
            if (Open == null) return new byte[] { 12 };
            RegisterItem item = pendingItem;
            pendingItem = new RegisterItem();
            item.Vat = int.Parse(a, CultureInfo.InvariantCulture);
            if (!VatRates.ContainsKey(item.Vat)) return new byte[] { 27 };
            if (string.IsNullOrEmpty(item.Text)) return new byte[] { 45 };
            if ((item.Kind == "V" || item.Kind == "O") && string.IsNullOrEmpty(item.Reference)) return new byte[] { 46 };
            if (Math.Round(item.Quantity * item.UnitPrice, 2, MidpointRounding.AwayFromZero) != item.Amount) return new byte[] { 36 };
            Open.Items.Add(item);
            return Ok();
        }

        private byte[] AddDiscount(string a)
        {
            if (Open == null) return new byte[] { 12 };
            int vat = int.Parse(a, CultureInfo.InvariantCulture);
            decimal itemsInVat = Open.Items.Where(i => i.Vat == vat).Sum(i => i.Amount);
            // A discount needs items of its own VAT rate worth at least the discount.
            if (pendingDiscount > itemsInVat) return new byte[] { 186 };
            Open.Items.Add(new RegisterItem { Kind = "DIS", Text = pendingDiscountText, Amount = -pendingDiscount, Vat = vat, Quantity = 1 });
            return Ok();
        }

        private byte[] AddPayment(string a)
        {
            if (Open == null) return new byte[] { 12 };
            pendingPayment.Amount = Dec(a);
            if (pendingPayment.Index < 1 || pendingPayment.Index > PaymentTexts.Length) return new byte[] { 12 };
            Open.Payments.Add(pendingPayment);
            pendingPayment = new RegisterPayment();
            return Ok();
        }

        private static decimal RoundToFiveCents(decimal d) => Math.Round(d / 0.05m, 0, MidpointRounding.AwayFromZero) * 0.05m;

        private byte CloseDocument()
        {
            RegisterDocument d = Open;
            if (d == null) return 12;
            // A document sent again under a UID the register already closed is not recorded twice.
            if (Journal.Any(j => j.Uid == d.Uid)) { Open = null; return Ack; }
            decimal paid = d.Payments.Sum(p => p.Amount);
            if (d.IsReceipt)
            {
                if (d.Items.Count == 0) return Fail(185);
                if (!d.Total.HasValue) return Fail(36);
                if (d.Items.Sum(i => i.Amount) != d.Total.Value) return Fail(15);
                decimal nonCash = d.Payments.Where(p => p.Index != 1).Sum(p => p.Amount);
                if (d.Payments.Any(p => p.Index == 1)) d.Rounding = RoundToFiveCents(d.Total.Value - nonCash) - (d.Total.Value - nonCash);
                decimal due = d.Total.Value + d.Rounding;
                if (due >= 0 ? paid < due : paid > due) return Fail(15);
                d.Change = paid - due;
            }
            else if (d.Type == 20 || d.Type == 21)
            {
                if (!d.Total.HasValue || d.Total.Value <= 0) return Fail(36);
                if (paid != d.Total.Value) return Fail(15);
            }
            d.JournalNumber = Journal.Count + 1;
            d.EKasaNumber = Journal.Count(j => j.IsFiscal) + (d.IsFiscal ? 1 : 0);
            d.FiscalDay = FiscalDay;
            d.Time = Now;
            using (SHA1 sha = SHA1.Create())
            {
                // The stub's OKP is the SHA-1 of plain document data, taken with no key and
                // written as five dash-joined groups of eight hex digits. A real eKasa register
                // instead signs the document data with its private key and takes the SHA-1 of that
                // signature, so codes from this stub will not match those of any real register.
                byte[] hash = sha.ComputeHash(Encoding.UTF8.GetBytes($"{Dkp}|{d.EKasaNumber}|{d.Uid}|{d.Total}"));
                d.Okp = string.Join("-", Enumerable.Range(0, 5).Select(i => BitConverter.ToString(hash, i * 4, 4).Replace("-", "")));
            }
            Journal.Add(d);
            Printouts.Add(d.ToString());
            Open = null;
            // Without the DPH 2025 licence the fiscal document is the last one: the register blocks.
            if (!DphLicence2025 && d.IsFiscal) Blocked = true;
            return Ack;
        }

        private byte Fail(byte code)
        {
            Cancel();
            return code;
        }

        private string DocInfo()
        {
            RegisterDocument last = Journal.LastOrDefault();
            RegisterDocument lastFiscal = Journal.LastOrDefault(j => j.IsFiscal);
            return string.Join("\n", last?.JournalNumber ?? 0, FiscalDay,
                last?.Time.ToString("yyyyMMdd", CultureInfo.InvariantCulture) ?? string.Empty,
                lastFiscal?.EKasaNumber ?? 0, lastFiscal?.Okp ?? string.Empty, lastFiscal?.Uid ?? string.Empty);
        }

        private int Count(int type) => Day.Count(d => d.Type == type);

        private decimal Sum(int type) => Day.Where(d => d.Type == type).Sum(d => d.Total ?? 0m);

        /// <summary>
        /// The counters since the last Z closure, numbered by that closure, in the register's
        /// 40-field order; the field after the fifth VAT group's base carries the grand total.
        /// </summary>
        private string LastZData()
        {
            var day = Day.ToList();
            var receipts = day.Where(d => d.IsReceipt).ToList();
            var f = new List<string>
            {
                (ZReports.LastOrDefault()?.Time ?? Now).ToString("yyyyMMdd", CultureInfo.InvariantCulture),
                ZReports.Count.ToString(),
                day.Count.ToString(),
                day.Count(d => d.IsFiscal).ToString(),
                receipts.Count.ToString(),
                Num(receipts.Sum(d => d.Total.Value)),
                Count(1).ToString(), Num(Sum(1)),
                Count(10).ToString(), Num(Sum(10)),
                Count(11).ToString(), Num(Sum(11)),
                InterruptedDocuments.ToString(),
                "0", Num(0m),
                receipts.Count(d => d.Items.Any(i => i.Kind == "DIS")).ToString(),
                Num(-receipts.SelectMany(d => d.Items).Where(i => i.Kind == "DIS").Sum(i => i.Amount)),
                receipts.SelectMany(d => d.Items).Count(i => i.Kind == "V").ToString(),
                Num(receipts.SelectMany(d => d.Items).Where(i => i.Kind == "V").Sum(i => i.Amount)),
            };
            for (int vat = 1; vat <= 5; vat++)
            {
                decimal rate = VatRates.TryGetValue(vat, out decimal r) ? r : 0m;
                decimal gross = receipts.SelectMany(d => d.Items).Where(i => i.Vat == vat).Sum(i => i.Amount);
                decimal tax = Math.Round(gross * rate / (100 + rate), 2, MidpointRounding.AwayFromZero);
                f.Add(Num(tax));
                f.Add(Num(gross - tax));
                f.Add(vat < 5 ? Num(rate) : Num(Journal.Where(d => d.IsReceipt).Sum(d => d.Total.Value)));
                f.Add(Num(gross));
            }
            f.Add("0");
            return string.Join(";", f);
        }

        private byte[] Copy()
        {
            RegisterDocument last = Journal.LastOrDefault();
            if (last == null) return new byte[] { 28 };
            Printouts.Add("KÓPIA\n" + last);
            return Ok();
        }

        private string Report(string title, IEnumerable<RegisterDocument> docs)
        {
            var list = docs.ToList();
            return $"{title}\nDoklady: {list.Count}\nObrat: {Num(list.Where(d => d.IsReceipt).Sum(d => d.Total.Value))}\n" +
                   $"Vklady: {Num(list.Where(d => d.Type == 20).Sum(d => d.Total.Value))}\nVýbery: {Num(list.Where(d => d.Type == 21).Sum(d => d.Total.Value))}";
        }

        private byte[] XReport(string a)
        {
            if (Open != null) return new byte[] { 12 };
            if (a.Length == 0)
            {
                Printouts.Add(Report("PRIEBEŽNÁ UZÁVIERKA (X)", Day));
                return Ok();
            }
            intervalFrom = DateTime.ParseExact(a, "yyyyMMdd", CultureInfo.InvariantCulture);
            return Ok();
        }

        private byte[] IntervalReport(string a)
        {
            if (Open != null || intervalFrom == null) return new byte[] { 12 };
            DateTime to = DateTime.ParseExact(a, "yyyyMMdd", CultureInfo.InvariantCulture);
            var closures = ZReports.Where(z => z.Time.Date >= intervalFrom.Value && z.Time.Date <= to).ToList();
            intervalFrom = null;
            if (closures.Count == 0) return new byte[] { 28 };
            Printouts.Add($"INTERVALOVÁ UZÁVIERKA\n{string.Join("\n", closures.Select(z => z.Text))}");
            return Ok();
        }

        private byte[] ZReport()
        {
            if (Open != null) return new byte[] { 12 };
            if (TrainingMode) return new byte[] { 29 };
            var z = new RegisterClosure { Number = ZReports.Count + 1, Time = Now };
            z.Text = Report($"DENNÁ UZÁVIERKA (Z) č. {z.Number}", Day);
            ZReports.Add(z);
            Printouts.Add(z.Text);
            ZReportRequired = false;
            return Ok();
        }
    }
}
