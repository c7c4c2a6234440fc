/*
 * Imports one XML file as either a fiscal document or a device command, calls the matching
 * TaxisDrvAPI operation, writes an XML answer file and then deletes or moves the input. The entry
 * point dg(api, pars) makes a single XmlTextReader pass and hands the reader, positioned on a
 * start element, to the Nacitaj helpers, each of which reads on to its own end element. Header
 * totals and the VAT rates found on items are kept in static fields of l, so NacitajHlavicku and
 * NacitajPolozky must run before dg(PokladnicnyDokladParams) builds the VAT breakdown from them.
 * Answer and archive paths come from templates expanded by VytvorCestu. Class o is a correction
 * message that carries the number and date of the previous receipt into a message stamp.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Text;
using System.Xml;
using TaxisDrv;
using TaxisDrv.Common;
using TaxisDrv.CHDU;
namespace TaxisDrvAPI
{
    /// <summary>
    /// Static helper with no instances; all parsing state lives in the static fields below and is
    /// shared by every call.
    /// </summary>
    internal sealed class l
    {
        /// <summary>
        /// Rate of the first item at VAT level H seen by NacitajPolozky; 0 means none yet, and
        /// later H items with another rate throw unless they are of type OZ or VP. A positive value
        /// makes dg(PokladnicnyDokladParams) add an H line.
        /// </summary>
        internal static double dd = 0.0;
        /// <summary>
        /// Same role as dd for VAT level D1.
        /// </summary>
        internal static double de = 0.0;
        /// <summary>
        /// Same role as dd for VAT level D2.
        /// </summary>
        internal static double df = 0.0;//druha dan
        /// <summary>
        /// Header totals read by NacitajHlavicku from attributes of the Data element; the bases and
        /// taxes below are copied unchanged into the VAT breakdown.
        /// </summary>
        private static double celkovaHodnota = 0;
        private static double hodnotaH = 0;
        private static double hodnotaD1 = 0;
        private static double danH = 0;
        private static double danD1 = 0;
        /// <summary>
        /// Read from the DlhCelkem attribute; becomes the base of the zero-VAT line B, less any
        /// packaging total.
        /// </summary>
        private static double hodnotaB = 0;
        private static double hodnotaD2 = 0;
        private static double danD2 = 0;
        /// <summary>
        /// Running sum of Cena over zero-rate items with Obal="ok"; NacitajHlavicku resets it to 0,
        /// and a nonzero value splits line B into B and OBAL.
        /// </summary>
        private static double hodnotaObal = 0;

        /// <summary>
        /// Reads a numeric attribute of the current element; a missing or empty attribute gives 0.
        /// </summary>
        internal static double dg(System.Xml.XmlReader reader, string attributeName)
        {

            string value = reader.GetAttribute(attributeName);
            if (!string.IsNullOrEmpty(value))
            {
                // Parsed with TaxisDrvAPI.xd as format provider; a non-numeric value throws a
                // FormatException, which the import method turns into an error answer.
                return Convert.ToDouble(value, TaxisDrvAPI.xd);
            }
            return 0;
        }

        /// <summary>
        /// Reads Platidlo children of the Platidla element the reader is on, stopping at its end
        /// tag, and stores them in request.Platidla.
        /// </summary>
        private static void NacitajPlatidla(System.Xml.XmlReader reader, RegisterReceiptRequest request)
        {
            List<Platidlo> platidla = new List<Platidlo>();
            Platidlo pouzitePlatidlo = null;
            // The reader starts on the Platidla start element, and each pass ends with Read, so
            // every node up to the closing Platidla tag is visited once.
            while (true)
            {
                if (reader.NodeType == XmlNodeType.EndElement)
                {
                    if (reader.LocalName == "Platidla")
                    {
                        break;
                    }
                }

                if (reader.NodeType == XmlNodeType.Element)
                {
                    if (reader.LocalName == "Platidlo")
                    {
                        Platidlo pouzitePlatidlo2 = new Platidlo();
                        // Hodnota is copied from HodnotaM and Kurz is fixed at 1, so every payment
                        // is taken at face value with no conversion.
                        pouzitePlatidlo2.HodnotaM = Convert.ToDecimal(dg(reader, "HodnotaM"));
                        pouzitePlatidlo2.Hodnota = pouzitePlatidlo2.HodnotaM;
                        pouzitePlatidlo2.Kurz = 1;
                        // A missing or unlisted typ falls into default and is treated like
                        // HOTOVOST (P5).
                        switch (reader.GetAttribute("typ"))
                        {
                            case "DOTACIA":
                                pouzitePlatidlo2.Typ = TypPlatidla.P1;
                                break;
                            case "VOUCHER":
                                pouzitePlatidlo2.Typ = TypPlatidla.P2;
                                break;
                            case "STORNO":
                                pouzitePlatidlo2.Typ = TypPlatidla.P3;
                                break;
                            case "SLUZBY":
                                pouzitePlatidlo2.Typ = TypPlatidla.P4;
                                break;
                            case "HOTOVOST":
                                pouzitePlatidlo2.Typ = TypPlatidla.P5;
                                break;
                            default:
                                pouzitePlatidlo2.Typ = TypPlatidla.P5;
                                break;
                        }
                        // All P5 entries are merged into the first one, so the list holds at most
                        // one P5 entry; for example HOTOVOST 10 and an untyped 5.5 give one P5
                        // entry of 15.5, kept at the position of the first.
                        if (pouzitePlatidlo2.Typ == TypPlatidla.P5)
                        {
                            if (pouzitePlatidlo == null)
                            {
                                pouzitePlatidlo = pouzitePlatidlo2;
                                platidla.Add(pouzitePlatidlo);
                            }
                            else
                            {
                                // sucet hodnot
                                pouzitePlatidlo.HodnotaM = pouzitePlatidlo.HodnotaM + pouzitePlatidlo2.HodnotaM;
                                pouzitePlatidlo.Hodnota = pouzitePlatidlo.Hodnota + pouzitePlatidlo2.Hodnota;
                            }
                        }
                        else
                        {
                            // Other types are kept as separate entries, duplicates included.
                            platidla.Add(pouzitePlatidlo2);
                        }
                    }
                }
                reader.Read();
            }
            // An empty Platidla section leaves request.Platidla unassigned.
            if (platidla.Count > 0)
            {
                request.Platidla = new Platidla(Convert.ToDecimal(request.aqg()));
                request.Platidla.PouzitePlatidla = platidla.ToArray();
            }
        }

        /// <summary>
        /// Reads each Polozka inside the Polozky element the reader is on, sets its VAT level from
        /// its rate and adds it to doklad; it also records the first rate per level in dd, de and
        /// df, and the packaging total in hodnotaObal.
        /// </summary>
        private static void NacitajPolozky(System.Xml.XmlReader reader, PokladnicnyDokladParams doklad)
        {
            while (true)
            {
                if (reader.NodeType == XmlNodeType.EndElement)
                {
                    if (reader.LocalName == "Polozky")
                    {
                        break;
                    }
                }

                if (reader.NodeType == XmlNodeType.Element)
                {
                    if (reader.LocalName == "Polozka")
                    {
                        PokladnicnyDokladPolozka pokladnicnyDokladPolozka = new PokladnicnyDokladPolozka();
                        pokladnicnyDokladPolozka.Nazov = reader.GetAttribute("Nazov");
                        pokladnicnyDokladPolozka.RefId = reader.GetAttribute("Id");
                        // Enum.Parse throws when TypPolozky is missing or not a member name, which
                        // aborts the whole import.
                        pokladnicnyDokladPolozka.TypPolozky = (PokladnicnyDokladTypPolozky)Enum.Parse(typeof(PokladnicnyDokladTypPolozky), reader.GetAttribute("TypPolozky"));
                        pokladnicnyDokladPolozka.Pocet = dg(reader, "Pocet");
                        pokladnicnyDokladPolozka.SadzbaDPH = dg(reader, "SDPH");
                        pokladnicnyDokladPolozka.Cena = dg(reader, "Cena");
                        // A missing CisloPoukazu becomes an empty string rather than null.
                        pokladnicnyDokladPolozka.CisloPoukazu = reader.GetAttribute("CisloPoukazu") ?? string.Empty;
                        pokladnicnyDokladPolozka.AddPrintParam("celkomptovatlacit", reader.GetAttribute("celkomptovatlacit"));
                        // A nonzero rate is looked up in the table of allowed rates; zero-rate
                        // items take the else branch and become B or OBAL.
                        if (pokladnicnyDokladPolozka.SadzbaDPH != 0)
                        {
                            // The lookup is done for the current time from dg(), so a rate is
                            // valid or not depending on when the file is imported.
                            string urovenS = TaxisDrv.Common.TaxisDrvPovoleneSadzbyDPH.GetUrovenS(dg(), pokladnicnyDokladPolozka.SadzbaDPH);
                            if (string.IsNullOrEmpty(urovenS))
                            {
                                // neznama sadzba DPH pre tuto kasu
                                throw new TaxisDrvAPIException("Polozka s neplatnou sadzbou DPH = " + pokladnicnyDokladPolozka.SadzbaDPH);
                            }
                            pokladnicnyDokladPolozka.UrovenDPH = (UrovenDPH)Enum.Parse(typeof(UrovenDPH), urovenS);
                            // The first item on a level fixes the rate for that level; for example
                            // a first H item at 20 sets dd to 20, and a later H item at 10 that is
                            // neither OZ nor VP throws.
                            switch (pokladnicnyDokladPolozka.UrovenDPH)
                            {
                                case UrovenDPH.H:
                                    if (dd == 0)
                                        dd = pokladnicnyDokladPolozka.SadzbaDPH;
                                    else
                                    {
                                        // v doklade sa vyskytuju viacero polozky s rozdielnou sadzbou
                                        if (pokladnicnyDokladPolozka.SadzbaDPH != dd &&
                                            pokladnicnyDokladPolozka.TypPolozky != PokladnicnyDokladTypPolozky.OZ &&
                                            pokladnicnyDokladPolozka.TypPolozky != PokladnicnyDokladTypPolozky.VP)
                                        {
                                            // polozka unksie uvedenej sadzby DPH musi spadat pod  rovnaku skupinu DPH ako prve uvedena polozka danej sadzby DPH
                                            throw new TaxisDrvAPIException("Polozka patri pod inu sktupinu DPH ako prve uvedena polozka danej sadzby DPH: " + pokladnicnyDokladPolozka.Nazov);
                                        }
                                    }
                                    break;
                                case UrovenDPH.D1:
                                    // zaevidovnie prvej sadzby DPH na urovni 1
                                    if (de == 0)
                                        de = pokladnicnyDokladPolozka.SadzbaDPH;
                                    else
                                    // zaevidovnie dalsej sadzby DPH na urovni 1
                                    {
                                        // v doklade sa vyskytuju viacero polozky s rozdielnou sadzbou
                                        if (pokladnicnyDokladPolozka.SadzbaDPH != de &&
                                            pokladnicnyDokladPolozka.TypPolozky != PokladnicnyDokladTypPolozky.OZ &&
                                            pokladnicnyDokladPolozka.TypPolozky != PokladnicnyDokladTypPolozky.VP)
                                        {
                                            // polozka unksie uvedenej sadzby DPH musi spadat pod  rovnaku skupinu DPH ako prve uvedena polozka danej sadzby DPH
                                            throw new TaxisDrvAPIException("Polozka patri pod inu sktupinu DPH ako prve uvedena polozka danej sadzby DPH: " + pokladnicnyDokladPolozka.Nazov);
                                        }
                                    }
                                    break;
                                case UrovenDPH.D2:
                                    // zaevidovnie prvej sadzby DPH na urovni 2
                                    if (df == 0)
                                        df = pokladnicnyDokladPolozka.SadzbaDPH;
                                    else
                                    // zaevidovnie dalsej sadzby DPH na urovni 2
                                    {
                                        // v doklade sa vyskytuju viacero polozky s rozdielnou sadzbou
                                        if (pokladnicnyDokladPolozka.SadzbaDPH != df &&
                                            pokladnicnyDokladPolozka.TypPolozky != PokladnicnyDokladTypPolozky.OZ &&
                                            pokladnicnyDokladPolozka.TypPolozky != PokladnicnyDokladTypPolozky.VP)
                                        {
                                            // polozka unksie uvedenej sadzby DPH musi spadat pod  rovnaku skupinu DPH ako prve uvedena polozka danej sadzby DPH
                                            throw new TaxisDrvAPIException("Polozka patri pod inu sktupinu DPH ako prve uvedena polozka danej sadzby DPH: " + pokladnicnyDokladPolozka.Nazov);
                                        }
                                    }
                                    break;
                                default:
                                    // Any level other than H, D1 or D2 for a nonzero rate is
                                    // rejected.
                                    throw new TaxisDrvAPIException("Neznama sadzba dane pre tuto kasu: " + pokladnicnyDokladPolozka.SadzbaDPH);
                            }

                        }
                        else
                        {
                            pokladnicnyDokladPolozka.UrovenDPH = UrovenDPH.B;
                            // Obal is compared case-insensitively with "ok"; any other value
                            // leaves the item at level B.
                            string value = reader.GetAttribute("Obal");
                            if (!string.IsNullOrEmpty(value))
                            {
                                if (value.ToLower() == "ok")
                                {
                                    // Polozka je Obal
                                    pokladnicnyDokladPolozka.UrovenDPH = UrovenDPH.OBAL;
                                    // Only Cena is added, not Cena times Pocet; the sum is rounded
                                    // each time to RegisterReceiptRequest.sy decimal places, for
                                    // example 0.15 + 0.15 gives 0.3.
                                    hodnotaObal = Math.Round(hodnotaObal + pokladnicnyDokladPolozka.Cena, RegisterReceiptRequest.sy);
                                }
                            }
                        }
                        // Items are added in file order, including those of type OZ or VP.
                        doklad.PridajPolozku(pokladnicnyDokladPolozka);
                    }
                }
                reader.Read();
            }
        }

        /// <summary>
        /// Expands an output path template; a template with no file-name part, such as "C:\out\",
        /// gets the input file name appended, so input "C:\in\a.xml" gives "C:\out\a.xml".
        /// </summary>
        private static string VytvorCestu(string vstupnySubor, string vzor, string requestId, string sessionId)
        {
            string text = vzor;
            if (string.IsNullOrEmpty(Path.GetFileName(vzor)))
            {
                text = Path.Combine(text, Path.GetFileName(vstupnySubor));
            }
            // The callers pass the OKP as sessionId, so [sessionid] is replaced with the OKP. Both
            // ids are cleaned by CastNazvu before they go into the path.
            text = text.Replace("[sessionid]", CastNazvu(sessionId));
            text = text.Replace("[requestid]", CastNazvu(requestId));
            // [ticks] uses local time, so two expansions of the same template rarely give the same
            // name.
            text = text.Replace("[ticks]", DateTime.Now.Ticks.ToString());
            text = text.Replace("[file]", Path.GetFileName(vstupnySubor));
            return text;
        }

        /// <summary>
        /// Makes a value usable as part of a file name by replacing every character in
        /// Path.GetInvalidFileNameChars with '_'; null or empty gives an empty string.
        /// </summary>
        private static string CastNazvu(string hodnota)
        {
            if (string.IsNullOrEmpty(hodnota))
            {
                return string.Empty;
            }
            char[] neplatne = Path.GetInvalidFileNameChars();
            StringBuilder sb = new StringBuilder(hodnota.Length);
            foreach (char c in hodnota)
            {
                sb.Append(Array.IndexOf(neplatne, c) >= 0 ? '_' : c);
            }
            string vysledok = sb.ToString();
            // A result made only of dots, such as "." or "..", would name the current or parent
            // folder, so its dots become underscores: ".." gives "__".
            if (vysledok.Trim('.').Length == 0)
            {
                vysledok = vysledok.Replace('.', '_');
            }
            return vysledok;
        }

        /// <summary>
        /// Scans a RequestData element up to its end tag and returns in data either the text of
        /// FilePath (FileRequest) or the PrintLine texts of ReceiptData (RawRequest); any other
        /// type leaves data empty.
        /// </summary>
        private static void NacitajRequestData(System.Xml.XmlReader reader, out string data, string requestType)
        {
            data = string.Empty;
            while (true)
            {
                if (reader.NodeType == XmlNodeType.EndElement)
                {
                    if (reader.LocalName == "RequestData")
                    {
                        return;
                    }
                }

                if (requestType == "FileRequest")
                {
                    if (reader.NodeType == XmlNodeType.Element)
                    {
                        if (reader.LocalName == "FilePath")
                        {
                            // Takes the first text node after the FilePath start; an empty element
                            // ends at its end tag and leaves data empty.
                            while (reader.Read())
                            {
                                if (reader.NodeType == XmlNodeType.Text)
                                {
                                    data = reader.Value;
                                    break;
                                }
                                if (reader.NodeType != XmlNodeType.EndElement)
                                {
                                    continue;
                                }
                                break;
                            }
                        }
                    }
                }
                else if (requestType == "RawRequest" && reader.NodeType == XmlNodeType.Element && reader.LocalName == "ReceiptData")
                {
                    string text = string.Empty;
                    StringBuilder stringBuilder = new StringBuilder();
                    // text holds the name of the element just opened and is cleared on any end
                    // tag, so only text sitting directly inside PrintLine is kept.
                    while (reader.Read())
                    {
                        if (reader.NodeType == XmlNodeType.EndElement && reader.LocalName == "ReceiptData")
                        {
                            break;
                        }
                        if (reader.NodeType == XmlNodeType.Element)
                        {
                            text = reader.LocalName;
                            continue;
                        }
                        if (reader.NodeType == XmlNodeType.EndElement)
                        {
                            text = string.Empty;
                            continue;
                        }
                        if (reader.NodeType == XmlNodeType.Text && text == "PrintLine")
                        {
                            // Each PrintLine becomes one line; PrintLine "A" then "B" gives "A"
                            // and "B", each followed by Environment.NewLine.
                            stringBuilder.AppendLine(reader.Value);
                        }
                    }
                    data = stringBuilder.ToString();
                }
                // After ReceiptData is read this moves past its end tag, and the loop goes on
                // until the RequestData end tag.
                reader.Read();
            }
        }

        /// <summary>
        /// Reads the attributes of the Data element into the static header totals and the request;
        /// it must run before NacitajPolozky for the same document, because it resets hodnotaObal.
        /// </summary>
        private static void NacitajHlavicku(System.Xml.XmlReader reader, RegisterReceiptRequest request)
        {
            celkovaHodnota = dg(reader, "HodnotaM");
            hodnotaH = dg(reader, "HodnotaH");
            hodnotaD1 = dg(reader, "HodnotaDN1");
            // Attribute names here contain non-ASCII letters and must match the file exactly.
            danH = dg(reader, "DaňH");
            danD1 = dg(reader, "DaňDN1");
            hodnotaB = dg(reader, "DlhCelkem");
            hodnotaD2 = dg(reader, "HodnotaDN2");
            danD2 = dg(reader, "DaňDN2");
            hodnotaObal = 0;
            request.tz(celkovaHodnota);
            string text = reader.GetAttribute("id");
            if (!string.IsNullOrEmpty(text))
            {
                request.AddPrintParam("id", text);
                request.ExtId = text;
            }
            // RoundAmount is always set, 0 when missing; it is passed to printing only when
            // nonzero, as the original attribute text.
            request.RoundAmount = dg(reader, "roundamount");
            if (request.RoundAmount != 0.0)
            {
                request.AddPrintParam("roundamount", reader.GetAttribute("roundamount"));
            }
            // The invoice number is set only when cislofaktury is non-empty, through a cast to
            // UhradaFakturyParams.
            string text2 = reader.GetAttribute("cislofaktury");
            if (!string.IsNullOrEmpty(text2))
            {
                ((UhradaFakturyParams)request).CisloFaktury = text2;
            }
            string text3 = reader.GetAttribute("PaymentStatus");
            // The comparison with "ok" is case-sensitive; only then are the stored receipt number
            // and date taken from the file.
            if (!string.IsNullOrEmpty(text3) && text3 == "ok")
            {
                if (request is PokladnicnyDokladParams)
                {
                    ((PokladnicnyDokladParams)request).CisloParagonu = reader.GetAttribute("receiptstoragenum");
                    ((PokladnicnyDokladParams)request).Datum = DateTime.ParseExact(reader.GetAttribute("receiptstoragedate"), "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture);
                    return;
                }
                if (request is UhradaFakturyParams)
                {
                    ((UhradaFakturyParams)request).CisloParagonu = reader.GetAttribute("receiptstoragenum");
                    ((UhradaFakturyParams)request).Datum = DateTime.ParseExact(reader.GetAttribute("receiptstoragedate"), "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture);
                }
            }
        }

        /// <summary>
        /// Current local time, used as the date for the VAT rate lookup.
        /// </summary>
        internal static DateTime dg()
        {
            return DateTime.Now;
        }

        /// <summary>
        /// Builds doklad.RozpisDPH from the header totals and from the rates the items recorded, in
        /// the order H, D1, D2, B, then OBAL.
        /// </summary>
        internal static void dg(PokladnicnyDokladParams doklad)
        {
            doklad.RozpisDPH = new RozpisDPH();
            // A level gets a line only if some item recorded a rate for it; the base and tax come
            // from the header, not from the items.
            if (dd > 0.0)
            {
                // zaevidovnie prvej zaklad na urovni 1
                doklad.RozpisDPH.Add(hodnotaH, danH, dd, UrovenDPH.H);
            }
            if (de > 0.0)
            {
                // zaevidovnie druhej zaklad na urovni 1
                doklad.RozpisDPH.Add(hodnotaD1, danD1, de, UrovenDPH.D1);
            }
            if (df > 0.0)
            {
                // zaevidovnie 2 zaklad na urovni 2
                doklad.RozpisDPH.Add(hodnotaD2, danD2, df, UrovenDPH.D2);
            }
            // With packaging present, line B is split: DlhCelkem 10.00 and packaging 0.30 give B
            // 9.70 and OBAL 0.30, both with zero rate and tax.
            if (hodnotaObal != 0.0)
            {
                doklad.RozpisDPH.Add(Math.Round(hodnotaB - hodnotaObal, RegisterReceiptRequest.sy), 0.0, 0.0, UrovenDPH.B);
                doklad.RozpisDPH.Add(hodnotaObal, 0.0, 0.0, UrovenDPH.OBAL);
            }
            else
            {
                doklad.RozpisDPH.Add(hodnotaB, 0.0, 0.0, UrovenDPH.B);
            }
        }

        /// <summary>
        /// Writes the answer for a receipt request: Response with Stav, CisloChyby, RequestID and
        /// API identity, then Data with ReceiptID and OKP, then a comment holding the message after
        /// the root.
        /// </summary>
        private static void ZapisOdpoved(string subor, string requestId, TaxisDrvAPISendStatus status)
        {
            try
            {
                // The writer creates the file or overwrites an existing one at that path.
                XmlTextWriter xmlTextWriter = new XmlTextWriter(subor, Encoding.UTF8);
                try
                {
                    xmlTextWriter.Namespaces = true;
                    xmlTextWriter.WriteStartElement("tns", "PokladnicnyDoklad", "http://taxis.example/ISPOKLADNICA/2010/04");
                    xmlTextWriter.WriteStartElement("tns", "Response", "http://taxis.example/ISPOKLADNICA/2010/04");
                    if (status.OK)
                    {
                        xmlTextWriter.WriteAttributeString("Stav", "ok");
                    }
                    else
                    {
                        xmlTextWriter.WriteAttributeString("Stav", "chyba");
                    }
                    // Cislo chyboveho stavu
                    xmlTextWriter.WriteAttributeString("CisloChyby", status.ErrorCode.ToString());
                    xmlTextWriter.WriteAttributeString("RequestID", requestId);
                    xmlTextWriter.WriteAttributeString("ApiUrl", "KV2_DLL: TaxisDrvAPI.TaxisDrvAPI");
                    xmlTextWriter.WriteAttributeString("ApiVersion", "2.0.9.9");
                    xmlTextWriter.WriteEndElement();
                    xmlTextWriter.WriteStartElement("tns", "Data", "http://taxis.example/ISPOKLADNICA/2010/04");
                    xmlTextWriter.WriteAttributeString("ReceiptID", status.ReceiptId);
                    xmlTextWriter.WriteAttributeString("OKP", status.OKP);
                    xmlTextWriter.WriteEndElement();
                    xmlTextWriter.WriteEndElement();
                    xmlTextWriter.WriteComment("Poznamka: " + status.Message);
                }
                finally
                {
                    ((IDisposable)xmlTextWriter)?.Dispose();
                }
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Imports one input file: reads it, runs either a device command or a receipt request,
        /// writes an answer when pars.VystupnySubor is set, then deletes the input or moves it to
        /// the processed or failed location, and returns the resulting status.
        /// </summary>
        internal static TaxisDrvAPISendStatus dg(TaxisDrvAPI api, TaxisDrvAPI.ImportujDokladParams pars)
        {
            // A missing input returns error 8013 at once; nothing is written, moved or deleted.
            if (!File.Exists(pars.VstupnySubor))
            {
                return new TaxisDrvAPISendStatus
                {
                    OK = false,
                    ErrorCode = 8013,
                    Message = "Chyba: Vstupny subor '" + pars.VstupnySubor + "' neexistuje"
                };
            }
            RegisterReceiptRequest registerReceiptRequest = null;
            PokladnicnyDokladParams pokladnicnyDokladParams = null;
            VkladParams vkladParams = null;
            VyberParams vyberParams = null;
            UhradaFakturyParams uhradaFakturyParams = null;
            TaxisDrvAPISendStatus taxisDrvAPISendStatus = null;
            // spracovany becomes true only once an answer file is written, and it decides in
            // finally whether the input goes to SpracovanySubor or ChybnySubor.
            bool spracovany = false;
            string okp = string.Empty;
            string requestId = string.Empty;
            string requestType = string.Empty;
            string documentType = string.Empty;
            // Cleared only when reading the input throws an IOException, so that the input stays
            // where it is.
            bool presunutVstup = true;
            string requestData = string.Empty;
            try
            {
                try
                {
                    using (XmlTextReader xmlTextReader = new XmlTextReader(pars.VstupnySubor))
                    {
                        // With no resolver, DTDs and external entities referenced by the file are
                        // not fetched.
                        xmlTextReader.XmlResolver = null;
                        while (xmlTextReader.Read())
                        {
                            if (xmlTextReader.NodeType != XmlNodeType.Element)
                            {
                                continue;
                            }
                            if (xmlTextReader.LocalName == "Data")
                            {
                                // Only PUF, vklad, vyber and fakturaUhr create a request; any
                                // other DocumentType leaves all of them null.
                                documentType = xmlTextReader.GetAttribute("DocumentType");
                                switch (documentType)
                                {
                                    case "PUF":
                                        pokladnicnyDokladParams = new PokladnicnyDokladParams();
                                        registerReceiptRequest = pokladnicnyDokladParams;
                                        NacitajHlavicku(xmlTextReader, registerReceiptRequest);
                                        break;
                                    case "vklad":
                                        vkladParams = new VkladParams();
                                        registerReceiptRequest = vkladParams;
                                        NacitajHlavicku(xmlTextReader, registerReceiptRequest);
                                        break;
                                    case "vyber":
                                        vyberParams = new VyberParams();
                                        registerReceiptRequest = vyberParams;
                                        NacitajHlavicku(xmlTextReader, registerReceiptRequest);
                                        break;
                                    case "fakturaUhr":
                                        uhradaFakturyParams = new UhradaFakturyParams();
                                        registerReceiptRequest = uhradaFakturyParams;
                                        NacitajHlavicku(xmlTextReader, registerReceiptRequest);
                                        break;
                                }
                            }
                            else if (xmlTextReader.LocalName == "Polozky")
                            {
                                NacitajPolozky(xmlTextReader, pokladnicnyDokladParams);
                            }
                            else if (xmlTextReader.LocalName == "Platidla")
                            {
                                NacitajPlatidla(xmlTextReader, registerReceiptRequest);
                            }
                            else if (xmlTextReader.LocalName == "Response")
                            {
                                requestId = xmlTextReader.GetAttribute("RequestID");
                            }
                            else if (xmlTextReader.LocalName == "RequestData")
                            {
                                // Moves forward until a node named Type or the end of the file;
                                // the node after it is taken as the type text.
                                do
                                {
                                    xmlTextReader.Read();
                                }
                                while (xmlTextReader.LocalName != "Type" && !xmlTextReader.EOF);
                                if (xmlTextReader.LocalName == "Type")
                                {
                                    xmlTextReader.Read();
                                    requestType = xmlTextReader.Value;
                                }
                                // The comparison ignores case under the current culture.
                                if (requestType.StartsWith("TestPrinter", StringComparison.CurrentCultureIgnoreCase))
                                {
                                    NacitajRequestData(xmlTextReader, out requestData, requestType);
                                }
                            }
                        }
                    }
                }
                catch (IOException ex)
                {
                    // Leaving the input in place lets the file be picked up again; finally still
                    // runs after this return but skips the file handling.
                    presunutVstup = false;
                    return new TaxisDrvAPISendStatus(ex);
                }
                // A non-empty request type means a device command; the file's receipt data is then
                // not sent.
                if (!string.IsNullOrEmpty(requestType))
                {
                    string sprava = string.Empty;
                    bool uspech = false;
                    switch (requestType)
                    {
                        // Every branch sets uspech and sprava, used later for the answer; an
                        // unknown type leaves uspech false and sprava empty.
                        case "OpenDrawer":
                        {
                            OtvorZasuvkuPars otvorZasuvkuPars = new OtvorZasuvkuPars();
                            otvorZasuvkuPars.Typ = TypZasuvky.X;
                            OtvorZasuvkuStatus otvorZasuvkuStatus = api.OtvorZasuvku(otvorZasuvkuPars);
                            uspech = otvorZasuvkuStatus.OK;
                            sprava = otvorZasuvkuStatus.Message;
                            break;
                        }
                        case "PrintCopy":
                        {
                            TaxisDrvAPIKopiaPars taxisDrvAPIKopiaPars = new TaxisDrvAPIKopiaPars();
                            taxisDrvAPIKopiaPars.TlacVystup = TlacVystup.Tlacit;
                            TaxisDrvAPIKopiaStatus taxisDrvAPIKopiaStatus = api.KopiaDokladu(taxisDrvAPIKopiaPars);
                            uspech = taxisDrvAPIKopiaStatus.OK;
                            sprava = taxisDrvAPIKopiaStatus.Message;
                            break;
                        }
                        case "PrintPreliminaryReport":
                        case "PrintPreliminaryReport.efis":
                        {
                            PredbeznaUzavierkaPars predbeznaUzavierkaPars = new PredbeznaUzavierkaPars();
                            predbeznaUzavierkaPars.TlacVystup = TlacVystup.Tlacit;
                            PredbeznaUzavierkaStatus predbeznaUzavierkaStatus = api.PredbeznaUzavierka(predbeznaUzavierkaPars);
                            uspech = predbeznaUzavierkaStatus.OK;
                            sprava = predbeznaUzavierkaStatus.Message;
                            break;
                        }
                        case "ResendData":
                        case "ResendData.efis":
                            api.OdosliNeodoslane(new TaxisDrvAPIOdosliNeodoslaneParams());
                            uspech = true;
                            sprava = string.Empty;
                            break;
                        // Nothing is called for this type; it is only reported as done.
                        case "ExtendBF.efis":
                            uspech = true;
                            sprava = string.Empty;
                            break;
                        case "FileRequest":
                        {
                            TaxisDrvAPITlacTextParams taxisDrvAPITlacTextParams = new TaxisDrvAPITlacTextParams();
                            taxisDrvAPITlacTextParams.SablonaId = "EET_PIN_Print";
                            taxisDrvAPITlacTextParams.TlacVystup = TlacVystup.Tlacit;
                            taxisDrvAPITlacTextParams.PrintParams = new PrintParams().AddPrintParam("receipt_data", requestData);
                            api.TlacTextuSablona(taxisDrvAPITlacTextParams);
                            break;
                        }
                        case "RawRequest":
                        {
                            TaxisDrvAPITlacTextParams taxisDrvAPITlacTextParams = new TaxisDrvAPITlacTextParams();
                            taxisDrvAPITlacTextParams.SablonaId = "PrintFile";
                            taxisDrvAPITlacTextParams.TlacVystup = TlacVystup.Tlacit;
                            taxisDrvAPITlacTextParams.PrintParams = new PrintParams().AddPrintParam("receipt_data", requestData);
                            api.TlacTextuSablona(taxisDrvAPITlacTextParams);
                            break;
                        }
                    }
                    // Without an output path no answer is written and spracovany stays false, so
                    // the input is handled as failed in finally.
                    if (!string.IsNullOrEmpty(pars.VystupnySubor))
                    {
                        string odpovedSubor = VytvorCestu(pars.VstupnySubor, pars.VystupnySubor, requestId, string.Empty);
                        XmlTextWriter xmlTextWriter = new XmlTextWriter(odpovedSubor, Encoding.UTF8);
                        try
                        {
                            xmlTextWriter.Namespaces = true;
                            xmlTextWriter.WriteStartElement("tns", "GenericAnswer", "http://taxis.example/ISPOKLADNICA/2010/04");
                            xmlTextWriter.WriteStartElement("tns", "Response", "http://taxis.example/ISPOKLADNICA/2010/04");
                            if (uspech)
                            {
                                xmlTextWriter.WriteAttributeString("Stav", "ok");
                            }
                            else
                            {
                                xmlTextWriter.WriteAttributeString("Stav", "chyba");
                            }
                            // Cislo chyboveho stavu
                            xmlTextWriter.WriteAttributeString("CisloChyby", "0");
                            xmlTextWriter.WriteAttributeString("RequestID", requestId);
                            xmlTextWriter.WriteAttributeString("ApiUrl", "KV2_DLL: TaxisDrvAPI.TaxisDrvAPI");
                            xmlTextWriter.WriteAttributeString("ApiVersion", "2.0.9.9");
                            xmlTextWriter.WriteEndElement();
                            xmlTextWriter.WriteEndElement();
                            xmlTextWriter.WriteComment("Poznamka: " + sprava);
                        }
                        finally
                        {
                            ((IDisposable)xmlTextWriter)?.Dispose();
                        }
                        spracovany = true;
                    }
                }
                else
                {
                    // All receipt requests are printed.
                    if (registerReceiptRequest != null)
                    {
                        registerReceiptRequest.TlacVystup = TlacVystup.Tlacit;
                    }
                    // The checks run in this order, so if several Data elements created several
                    // requests, only the first non-null one in this order is sent.
                    if (pokladnicnyDokladParams != null)
                    {
                        // The VAT breakdown must be built from the static totals before the
                        // document is sent.
                        dg(pokladnicnyDokladParams);
                        taxisDrvAPISendStatus = api.PokladnicnyDoklad(pokladnicnyDokladParams);
                    }
                    else if (vkladParams != null)
                    {
                        taxisDrvAPISendStatus = api.Vklad(vkladParams);
                    }
                    else if (vyberParams != null)
                    {
                        taxisDrvAPISendStatus = api.Vyber(vyberParams);
                    }
                    else if (uhradaFakturyParams != null)
                    {
                        taxisDrvAPISendStatus = api.UhradaFaktury(uhradaFakturyParams);
                    }
                    if (taxisDrvAPISendStatus != null)
                    {
                        // The OKP is kept for naming the processed or failed file in finally.
                        okp = taxisDrvAPISendStatus.OKP;
                    }
                    if (!string.IsNullOrEmpty(pars.VystupnySubor))
                    {
                        // The answer file name can use the OKP through [sessionid].
                        string odpovedSubor = VytvorCestu(pars.VstupnySubor, pars.VystupnySubor, requestId, taxisDrvAPISendStatus.OKP);
                        ZapisOdpoved(odpovedSubor, requestId, taxisDrvAPISendStatus);
                        spracovany = true;
                    }
                }
            }
            catch (Exception exception)
            {
                // A status already returned by the API is kept, so a later failure, such as
                // writing the answer, still reports the API result.
                if (taxisDrvAPISendStatus == null)
                {
                    taxisDrvAPISendStatus = new TaxisDrvAPISendStatus(exception);
                }
                if (!string.IsNullOrEmpty(pars.VystupnySubor))
                {
                    // Without a RequestID the ticks value is used, so the answer path and its
                    // RequestID attribute are still filled.
                    if (string.IsNullOrEmpty(requestId))
                    {
                        DateTime now = DateTime.Now;
                        requestId = now.Ticks.ToString();
                    }
                    string odpovedSubor = VytvorCestu(pars.VstupnySubor, pars.VystupnySubor, requestId, taxisDrvAPISendStatus.OKP);
                    ZapisOdpoved(odpovedSubor, requestId, taxisDrvAPISendStatus);
                }
            }
            finally
            {
                // The input is deleted when the matching target path is empty and moved otherwise;
                // File.Move throws when the target already exists.
                if (presunutVstup)
                {
                    bool presuva = false;
                    string cielovySubor = string.Empty;
                    try
                    {
                        if (spracovany)
                        {
                            if (string.IsNullOrEmpty(pars.SpracovanySubor))
                            {
                                File.Delete(pars.VstupnySubor);
                            }
                            else
                            {
                                presuva = true;
                                cielovySubor = VytvorCestu(pars.VstupnySubor, pars.SpracovanySubor, requestId, okp);
                                File.Move(pars.VstupnySubor, cielovySubor);
                            }
                        }
                        else if (string.IsNullOrEmpty(pars.ChybnySubor))
                        {
                            File.Delete(pars.VstupnySubor);
                        }
                        else
                        {
                            presuva = true;
                            cielovySubor = VytvorCestu(pars.VstupnySubor, pars.ChybnySubor, requestId, okp);
                            File.Move(pars.VstupnySubor, cielovySubor);
                        }
                    }
                    catch (Exception ex2)
                    {
                        // Failure to delete or move overrides the status with error 8013 and a
                        // message naming the file operation that failed.
                        if (taxisDrvAPISendStatus == null)
                        {
                            taxisDrvAPISendStatus = new TaxisDrvAPISendStatus();
                        }
                        taxisDrvAPISendStatus.OK = false;
                        taxisDrvAPISendStatus.ErrorCode = 8013;
                        if (presuva)
                        {
                            taxisDrvAPISendStatus.Message = string.Format("Chyba: Nepodarilo sa presunut spracovany subor '{0}' na '{1}': ", pars.VstupnySubor, cielovySubor) + ex2.Message;
                        }
                        else
                        {
                            taxisDrvAPISendStatus.Message = string.Format("Chyba: Nepodarilo sa vymazat spracovany subor '{0}': ", pars.VstupnySubor) + ex2.Message;
                        }
                        try
                        {
                            // The input is then renamed beside itself with a .chyba suffix, or
                            // with ticks in the name if that file exists; failures of this rename
                            // are ignored.
                            if (!File.Exists(pars.VstupnySubor + ".chyba"))
                            {
                                File.Move(pars.VstupnySubor, pars.VstupnySubor + ".chyba");
                            }
                            else
                            {
                                File.Move(pars.VstupnySubor, pars.VstupnySubor + ".chyba" + DateTime.Now.Ticks.ToString() + ".chyba");
                            }
                        }
                        catch (Exception)
                        {
                        }
                    }
                }
            }
            // The command branch never assigns taxisDrvAPISendStatus, so there the method returns
            // null unless deleting or moving the input fails.
            return taxisDrvAPISendStatus;
        }
    }
    /// <summary>
    /// Opravna sprava pre API
    /// </summary>
    internal sealed class o : CorrectMessage
    {
        /// <summary>
        /// Number and date of the last receipt, copied into the message stamp by CorrectStamp.
        /// </summary>
        private int posledneCisloDokladu = 0;
        private DateTime poslednyDatumDokladu;

        /// <summary>
        /// Takes the last receipt number, the date from nastavenie.pf() and Dovod as the message
        /// text from the settings.
        /// </summary>
        internal o(NastavenieDokladuPars nastavenie)
        {
            this.dk(nastavenie.CisloPoslednehoDokladu);
            this.dk(nastavenie.pf());
            base.Message = nastavenie.Dovod;
        }

        /// <summary>
        /// Cislo poradoveho dokladu predchadzajuceho doklad 
        /// </summary>
        public int dk()
        {
            return posledneCisloDokladu;
        }
        /// <summary>
        /// Cislo poradoveho dokladu predchadzajuceho doklad 
        /// </summary>
        public void dk(int cislo)
        {
            posledneCisloDokladu = cislo;
        }

        /// <summary>
        /// Datum/cas vystavenia poslednieho dokladu 
        /// </summary>
        internal DateTime apg()
        {
            return poslednyDatumDokladu;
        }

        /// <summary>
        /// Datum/cas vystavenia poslednieho dokladu 
        /// </summary>
        internal void dk(DateTime datum)
        {
            poslednyDatumDokladu = datum;
        }

        public override void CorrectStamp(ref MessageStamp stamp)
        {
            stamp.LastReceiptNumber = dk();
            // MinValue or MaxValue counts as no date; the field defaults to MinValue, so an unset
            // date is replaced by the current local time.
            if (apg() != DateTime.MinValue && apg() != DateTime.MaxValue)
            {
                stamp.LastReceiptDate = apg();
                return;
            }
            stamp.LastReceiptDate = DateTime.Now;
        }

        public override EMessageType GetMessageType()
        {
            return EMessageType.correction;
        }

        /// <summary>
        /// Serializes a CorrectReceiptId built from this message, not the message object itself.
        /// </summary>
        public override byte[] GetBytes()
        {
            return BConvert.GetObjectBytes(new CorrectReceiptId(this));
        }
    }
}
