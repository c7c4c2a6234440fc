// Stands in for Brinotia's MSU synchroniser of the HT682 data terminal, which 014 TerminalEanBrinotiaHT682 runs
// (the computer setting BrinotiaMSU) with "/IALL" before it reads the scanned rows. "/IALL" hands over everything the
// terminal collected: the terminal's memory is the folder "terminal" beside this program (the synchronisation folder
// BrinotiaAdresar, where the program is placed), and each of its files vydaj.csv, prijem.csv and inventura.csv is moved
// to import/vydaj, import/prijem and import/invent, where the program reads it. Other switches do nothing.
using System;
using System.IO;

namespace BrinotiaMsu
{
    public static class MsuSynchronizer
    {
        public static int Main(string[] args)
        {
            if (Array.IndexOf(args, "/IALL") < 0) return 0;
            string koren = AppDomain.CurrentDomain.BaseDirectory;
            string terminal = Path.Combine(koren, "terminal");
            if (!Directory.Exists(terminal)) return 0;
            foreach (var (subor, adresar) in new[] { ("vydaj.csv", "vydaj"), ("prijem.csv", "prijem"), ("inventura.csv", "invent") })
            {
                string zdroj = Path.Combine(terminal, subor);
                if (!File.Exists(zdroj)) continue;
                string ciel = Path.Combine(koren, "import", adresar);
                Directory.CreateDirectory(ciel);
                string cielSubor = Path.Combine(ciel, subor);
                if (File.Exists(cielSubor)) File.Delete(cielSubor);
                File.Move(zdroj, cielSubor);
            }
            return 0;
        }
    }
}
