// Stands in for the suite's spreadsheet members that save a workbook with a password to open it (003
// TlacakPracovnePomery mails the personal questionnaire so): IWorkbook.DocumentProperties.Security, DocumentSecurity,
// EncryptionSettings and IWorkbook.SaveDocument(path, EncryptionSettings). The .xlsx is written as the stand-in saves
// it, then encrypted into the file as Excel does (ECMA-376 / MS-OFFCRYPTO agile encryption: AES-256-CBC, SHA-512,
// 100000 spins, with the data integrity HMAC) inside an OLE compound file (NPOI's POIFSFileSystem). NPOI's own agile
// encryptor cannot be used: its HMAC (CryptoFunctions.Mac) is not implemented.
using System;
using System.IO;
using System.Linq;
using System.Security.Cryptography;
using System.Text;
using System.Xml.Linq;
using NPOI.POIFS.FileSystem;

namespace DevExpress.Spreadsheet
{
    public partial interface IWorkbook : IDisposable
    {
        DocumentProperties DocumentProperties { get; }
        void SaveDocument(string path, EncryptionSettings encryptionSettings);
    }

    [Flags]
    public enum DocumentSecurity { None = 0, PasswordProtected = 1, ReadonlyRecommended = 2, ReadonlyEnforced = 4, LockedForAnnotations = 8 }

    public class DocumentProperties
    {
        public DocumentSecurity Security { get; set; }
    }

    /// <summary>The password the saved document opens with.</summary>
    public class EncryptionSettings
    {
        public EncryptionSettings() { }
        public EncryptionSettings(string password) { Password = password; }
        public string Password { get; set; }
    }

    public partial class Workbook
    {
        public DocumentProperties DocumentProperties { get; } = new DocumentProperties();

        /// <summary>Saves the workbook as .xlsx; with a password, encrypted so that it opens only with it.</summary>
        public void SaveDocument(string path, EncryptionSettings encryptionSettings)
        {
            byte[] xlsx;
            if (package != null || xl == null) xlsx = Balik();
            else using (var ms = new MemoryStream()) { xl.SaveAs(ms); xlsx = ms.ToArray(); }
            if (string.IsNullOrEmpty(encryptionSettings?.Password)) { File.WriteAllBytes(path, xlsx); return; }
            using (var f = File.Create(path)) AgileSifrovanie.Zasifruj(xlsx, encryptionSettings.Password, f);
        }
    }

    /// <summary>ECMA-376 agile encryption of an OOXML package with a password.</summary>
    static class AgileSifrovanie
    {
        const int SpinCount = 100000, SaltSize = 16, BlockSize = 16, KeyBits = 256, HashSize = 64, Segment = 4096;
        static readonly byte[] BlokVerifierInput = { 0xfe, 0xa7, 0xd2, 0x76, 0x3b, 0x4b, 0x9e, 0x79 };
        static readonly byte[] BlokVerifierHash = { 0xd7, 0xaa, 0x0f, 0x6d, 0x30, 0x61, 0x34, 0x4e };
        static readonly byte[] BlokKluc = { 0x14, 0x6e, 0x0b, 0xe7, 0xab, 0xac, 0xd0, 0xd6 };
        static readonly byte[] BlokHmacKluc = { 0x5f, 0xb2, 0xad, 0x01, 0x0c, 0xb9, 0xe1, 0xf6 };
        static readonly byte[] BlokHmacHodnota = { 0xa0, 0x67, 0x7f, 0x02, 0xb2, 0x2c, 0x84, 0x33 };

        public static void Zasifruj(byte[] balik, string heslo, Stream ciel)
        {
            byte[] Nahodne(int n) { var b = new byte[n]; using (var r = RandomNumberGenerator.Create()) r.GetBytes(b); return b; }
            var kluc = Nahodne(KeyBits / 8);
            var sulData = Nahodne(SaltSize);
            var sulHeslo = Nahodne(SaltSize);

            // The key encryptor of the password: the iterated hash of salt and password, one key per block key.
            var h = Hash(sulHeslo, Encoding.Unicode.GetBytes(heslo));
            for (int i = 0; i < SpinCount; i++) h = Hash(BitConverter.GetBytes(i), h);
            byte[] KlucHesla(byte[] blok) => Dlzka(Hash(h, blok), KeyBits / 8, 0x36);
            var verifier = Nahodne(SaltSize);
            var encVerifierInput = Aes(KlucHesla(BlokVerifierInput), sulHeslo, verifier);
            var encVerifierHash = Aes(KlucHesla(BlokVerifierHash), sulHeslo, Hash(verifier));
            var encKluc = Aes(KlucHesla(BlokKluc), sulHeslo, kluc);

            // The package: its length, then 4096-byte segments, each with the IV of its index.
            byte[] sifra;
            using (var ms = new MemoryStream())
            {
                ms.Write(BitConverter.GetBytes((long)balik.Length), 0, 8);
                for (int i = 0, off = 0; off < balik.Length; i++, off += Segment)
                {
                    var kus = new byte[Math.Min(Segment, balik.Length - off)];
                    Buffer.BlockCopy(balik, off, kus, 0, kus.Length);
                    var s = Aes(kluc, Dlzka(Hash(sulData, BitConverter.GetBytes(i)), BlockSize, 0x36), kus);
                    ms.Write(s, 0, s.Length);
                }
                sifra = ms.ToArray();
            }

            // Data integrity: an HMAC of the encrypted package stream under a random key; key and value encrypted.
            var hmacKluc = Nahodne(HashSize);
            byte[] hmac;
            using (var m = new HMACSHA512(hmacKluc)) hmac = m.ComputeHash(sifra);
            var encHmacKluc = Aes(kluc, Dlzka(Hash(sulData, BlokHmacKluc), BlockSize, 0x36), hmacKluc);
            var encHmacHodnota = Aes(kluc, Dlzka(Hash(sulData, BlokHmacHodnota), BlockSize, 0x36), hmac);

            XNamespace e = "http://schemas.microsoft.com/office/2006/encryption";
            XNamespace p = "http://schemas.microsoft.com/office/2006/keyEncryptor/password";
            XAttribute[] Parametre(byte[] sul) => new[] {
                new XAttribute("saltSize", SaltSize), new XAttribute("blockSize", BlockSize), new XAttribute("keyBits", KeyBits),
                new XAttribute("hashSize", HashSize), new XAttribute("cipherAlgorithm", "AES"),
                new XAttribute("cipherChaining", "ChainingModeCBC"), new XAttribute("hashAlgorithm", "SHA512"),
                new XAttribute("saltValue", Convert.ToBase64String(sul)) };
            var xml = new XDocument(new XDeclaration("1.0", "UTF-8", "yes"),
                new XElement(e + "encryption",
                    new XAttribute(XNamespace.Xmlns + "p", p.NamespaceName),
                    new XElement(e + "keyData", Parametre(sulData)),
                    new XElement(e + "dataIntegrity",
                        new XAttribute("encryptedHmacKey", Convert.ToBase64String(encHmacKluc)),
                        new XAttribute("encryptedHmacValue", Convert.ToBase64String(encHmacHodnota))),
                    new XElement(e + "keyEncryptors",
                        new XElement(e + "keyEncryptor", new XAttribute("uri", p.NamespaceName),
                            new XElement(p + "encryptedKey", new XAttribute("spinCount", SpinCount), Parametre(sulHeslo),
                                new XAttribute("encryptedVerifierHashInput", Convert.ToBase64String(encVerifierInput)),
                                new XAttribute("encryptedVerifierHashValue", Convert.ToBase64String(encVerifierHash)),
                                new XAttribute("encryptedKeyValue", Convert.ToBase64String(encKluc)))))));
            byte[] info;
            using (var ms = new MemoryStream())
            {
                ms.Write(new byte[] { 4, 0, 4, 0, 0x40, 0, 0, 0 }, 0, 8); // version 4.4, reserved 0x40
                using (var w = new StreamWriter(ms, new UTF8Encoding(false), 1024, true)) w.Write(xml.Declaration + "\r\n" + xml.Root.ToString(SaveOptions.DisableFormatting));
                info = ms.ToArray();
            }

            var fs = new POIFSFileSystem();
            fs.CreateDocument(new MemoryStream(info), "EncryptionInfo");
            fs.CreateDocument(new MemoryStream(sifra), "EncryptedPackage");
            fs.WriteFileSystem(ciel);
        }

        static byte[] Hash(params byte[][] casti)
        {
            using (var sha = SHA512.Create())
            {
                foreach (var c in casti.Take(casti.Length - 1)) sha.TransformBlock(c, 0, c.Length, null, 0);
                sha.TransformFinalBlock(casti[casti.Length - 1], 0, casti[casti.Length - 1].Length);
                return sha.Hash;
            }
        }

        /// <summary>Cut to n bytes, or filled up with the pad byte.</summary>
        static byte[] Dlzka(byte[] b, int n, byte vypln)
        {
            var r = Enumerable.Repeat(vypln, n).ToArray();
            Buffer.BlockCopy(b, 0, r, 0, Math.Min(n, b.Length));
            return r;
        }

        /// <summary>AES-CBC with no padding of its own: the data is filled up with zeros to whole blocks.</summary>
        static byte[] Aes(byte[] kluc, byte[] iv, byte[] data)
        {
            using (var a = System.Security.Cryptography.Aes.Create())
            {
                a.Mode = CipherMode.CBC; a.Padding = PaddingMode.None; a.Key = kluc; a.IV = iv;
                var d = Dlzka(data, (data.Length + BlockSize - 1) / BlockSize * BlockSize, 0);
                using (var t = a.CreateEncryptor()) return t.TransformFinalBlock(d, 0, d.Length);
            }
        }
    }
}
