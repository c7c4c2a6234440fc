// Stands in for PtComm3, the communication program of Brinotia's HT630 data terminal, which 014 TerminalEanBrinotiaHT630
// runs from the synchronisation folder (the computer setting BrinotiaAdresar, where the program is placed) as
// "/exit /comport:<n> /ptaddr:<address> /batch:"<file.cmb>"". It carries out the batch file's commands against the
// terminal's memory, here the folder "terminal" beside this program:
//   ECHO: <text>                   shows the text;
//   DIRECTION: DOWNLOAD | UPLOAD   PC to terminal or terminal to PC for the FILE lines that follow;
//   SETTIME                        sets the terminal's clock (the folder has none: nothing to do);
//   DESTDIR: <folder>              where UPLOAD puts the files;
//   FILE(OVERWRITE): <file>        DOWNLOAD copies the PC's file into the terminal, UPLOAD copies the terminal's file
//                                  of that name into DESTDIR; either replaces a file of the same name;
//   DELETE: <file>                 removes the file from the terminal.
// Paths are Windows paths ("\" separators, any letter case); relative ones are taken from this program's folder.
// The exit code is 0, or 1 when a file to copy was missing.
using System;
using System.IO;
using System.Linq;

namespace BrinotiaPtComm
{
    public static class PtComm
    {
        public static int Main(string[] args)
        {
            string batch = null;
            foreach (var a in args)
                if (a.StartsWith("/batch:", StringComparison.OrdinalIgnoreCase)) batch = a.Substring(7).Trim('"');
            if (batch == null) return 0;
            string koren = AppDomain.CurrentDomain.BaseDirectory;
            string terminal = Path.Combine(koren, "terminal");
            Directory.CreateDirectory(terminal);
            bool upload = false;
            string destDir = koren;
            int vysledok = 0;
            foreach (var riadok in File.ReadAllLines(Cesta(koren, batch)))
            {
                int dvojbodka = riadok.IndexOf(':');
                string prikaz = (dvojbodka < 0 ? riadok : riadok.Substring(0, dvojbodka)).Trim().ToUpperInvariant();
                string hodnota = dvojbodka < 0 ? string.Empty : riadok.Substring(dvojbodka + 1).Trim();
                switch (prikaz)
                {
                    case "ECHO":
                        Console.WriteLine(hodnota);
                        break;
                    case "DIRECTION":
                        upload = hodnota.Equals("UPLOAD", StringComparison.OrdinalIgnoreCase);
                        break;
                    case "DESTDIR":
                        destDir = Cesta(koren, hodnota);
                        break;
                    case "FILE(OVERWRITE)":
                        string zdroj = upload ? Path.Combine(terminal, NazovSuboru(hodnota)) : Cesta(koren, hodnota);
                        string ciel = upload ? Path.Combine(destDir, NazovSuboru(hodnota)) : Path.Combine(terminal, NazovSuboru(hodnota));
                        if (!File.Exists(zdroj)) { Console.WriteLine("Súbor nenájdený: " + hodnota); vysledok = 1; break; }
                        File.Copy(zdroj, ciel, true);
                        break;
                    case "DELETE":
                        File.Delete(Path.Combine(terminal, NazovSuboru(hodnota)));
                        break;
                }
            }
            return vysledok;
        }

        private static string NazovSuboru(string pCesta) => pCesta.Replace('\\', '/').Split('/').Last();

        /// <summary>A Windows path on this computer: "\" as the separator, each part matched in any letter case.</summary>
        private static string Cesta(string pKoren, string pCesta)
        {
            string cesta = pCesta.Replace('\\', '/').TrimEnd('/');
            string vysledok = Path.IsPathRooted(cesta) ? Path.GetPathRoot(cesta) : pKoren;
            foreach (var cast in cesta.Substring(Path.IsPathRooted(cesta) ? Path.GetPathRoot(cesta).Length : 0).Split(new[] { '/' }, StringSplitOptions.RemoveEmptyEntries))
            {
                string najdena = Directory.Exists(vysledok)
                    ? Directory.EnumerateFileSystemEntries(vysledok).Select(Path.GetFileName).FirstOrDefault(n => string.Equals(n, cast, StringComparison.OrdinalIgnoreCase))
                    : null;
                vysledok = Path.Combine(vysledok, najdena ?? cast);
            }
            return vysledok;
        }
    }
}
