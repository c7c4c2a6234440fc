// Stands in for BConvert, the converter of Brinotia's HT630 data terminal, which 014 TerminalEanBrinotiaHT630 runs from
// the synchronisation folder before PtComm3 loads the card list into the terminal, as
// "/input:"<text file>" /output:"<lookup file>" /fieldno:<n> /fieldsep:<c> /error:"<error file>"". It turns the text
// file's lines (fields separated by fieldsep) into the terminal's lookup table keyed by field number fieldno (from 1):
// the lines sorted by that key, written as a count and each key with its line (length-prefixed UTF-8 strings). A line
// without the key field goes to the error file with its line number. Paths are Windows paths ("\" separators);
// relative ones are taken from this program's folder. The exit code is 0, or 1 when a line went to the error file or
// the input is missing.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;

namespace BrinotiaBConvert
{
    public static class BConvert
    {
        public static int Main(string[] args)
        {
            var parametre = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            foreach (var a in args)
            {
                int dvojbodka = a.IndexOf(':');
                if (a.StartsWith("/") && dvojbodka > 0) parametre[a.Substring(1, dvojbodka - 1)] = a.Substring(dvojbodka + 1).Trim('"');
            }
            string koren = AppDomain.CurrentDomain.BaseDirectory;
            string Cesta(string kluc) => parametre.TryGetValue(kluc, out var c) ? Path.Combine(koren, c.Replace('\\', '/')) : null;
            string vstup = Cesta("input"), vystup = Cesta("output"), chyby = Cesta("error");
            int pole = parametre.TryGetValue("fieldno", out var f) && int.TryParse(f, out var n) ? n : 1;
            char oddelovac = parametre.TryGetValue("fieldsep", out var s) && s.Length > 0 ? s[0] : ';';
            if (vstup == null || vystup == null || !File.Exists(vstup))
            {
                Console.WriteLine("Vstupný súbor nenájdený: " + vstup);
                return 1;
            }

            var zaznamy = new List<KeyValuePair<string, string>>();
            var chybneRiadky = new List<string>();
            int cislo = 0;
            foreach (var riadok in File.ReadAllLines(vstup))
            {
                cislo++;
                var polia = riadok.Split(oddelovac);
                if (pole < 1 || polia.Length < pole || polia[pole - 1].Length == 0)
                    chybneRiadky.Add($"{cislo}: {riadok}");
                else
                    zaznamy.Add(new KeyValuePair<string, string>(polia[pole - 1], riadok));
            }

            using (var zapis = new BinaryWriter(File.Create(vystup), Encoding.UTF8))
            {
                zapis.Write(zaznamy.Count);
                foreach (var z in zaznamy.OrderBy(z => z.Key, StringComparer.Ordinal))
                {
                    zapis.Write(z.Key);
                    zapis.Write(z.Value);
                }
            }
            if (chyby != null) File.WriteAllLines(chyby, chybneRiadky);
            return chybneRiadky.Count > 0 ? 1 : 0;
        }
    }
}
