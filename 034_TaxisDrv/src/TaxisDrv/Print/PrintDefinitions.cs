/*
 * Holds every print template loaded from a template directory, keyed by each template's Type,
 * together with the shared sections that templates can embed. The constructor fills
 * EmbeddedSections from .STS resources in the assembly. LoadFromDirectory checks the directory
 * signature and reads the settings and validation rules, then empties both collections and refills
 * them from the directory's .STS and Z_ .PTD files. Reload and CalculateChecksum reuse the path
 * remembered by the last LoadFromDirectory call.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Xml;
using TaxisDrv.WebClient;
using TaxisDrv.Tools;
using System.Reflection;
using System.Xml.Serialization;

namespace TaxisDrv.Print
{
    public partial class PrintDefinitions : Dictionary<string, PrintDefinition>
    {
        #region Members
        /// <summary>
        /// Read from Checksums.conf in the template directory, or left empty when that file is
        /// absent.
        /// </summary>
        private SerializableDictionary checksums;
        private PrintSettings _printSettings = null;
        //template path from loadFrom dir
        private string _templatesDir = string.Empty;
        #endregion //members

        #region Constructors
        /// <summary>
        /// default constructor
        /// </summary>
        public PrintDefinitions()
        {
            LoadEmbedded();
        }
        #endregion //constructors

        /// <summary>
        /// Keyed by each section's Type; filled by LoadEmbedded at construction and replaced by
        /// LoadFromDirectory. Templates are parsed with this collection passed in, and the .STS
        /// sections are loaded before any .PTD file is read.
        /// </summary>
        public Dictionary<string, PrintSection> EmbeddedSections = new Dictionary<string, PrintSection>();

        /// <summary>
        /// Line break removed from template text when IgnoreCRLF is on, and appended after wrapped
        /// footer lines.
        /// </summary>
        public static readonly string NewLine = Environment.NewLine;

        #region Properties

        public PrintSettings Settings
        {
            get { return _printSettings; }
            set { _printSettings = value; }
        }

        public string TemplatesPath
        {
            get { return _templatesDir; }
        }

        #endregion //properties

        /// <summary>
        /// reloads templates from latest path
        /// </summary>
        public void Reload(bool calculateChecksum)
        {
            // Writing the hash first means the signature check in LoadFromDirectory passes for
            // whatever the directory now holds.
            if (calculateChecksum)
                SecureDir.WriteDirectoryHash(_templatesDir);

            LoadFromDirectory(_templatesDir);
        }

        public void CalculateChecksum()
        {
            SecureDir.WriteDirectoryHash(_templatesDir);
        }

        /// <summary>
        /// Load tax templates (print templates) from path
        /// </summary>
        /// <param name="path">where print templates are</param>
        public void LoadFromDirectory(string path)
        {
            // The signature check is skipped in setup mode. In test mode a mismatch is accepted by
            // rewriting the stored hash; otherwise loading stops with error 2009 before anything
            // is changed.
            if (!TaxisDrv.IsSetupModeActive() && !SecureDir.CompareDirectoryHash(path, false))
            {
                if (TaxisDrv.IsTestModeEnabled())
                {
                    SecureDir.WriteDirectoryHash(path);
                }
                else
                {
                    throw new TaxisDrvException(2009, "Template directory signature is not valid: " + path + "\r\nCalculated signature is:\r\n" + SecureDir.ComputeDirectoryHash(path) + "\r\nMake sure the path is correct or run 'taxisdrv -updateTemplateSignature'.");
                }
            }

            DirectoryInfo di = new DirectoryInfo(path);
            if (!di.Exists)
                throw new TaxisDrvException(2001, "Template directory was not found: " + path);

            string filename = Path.Combine(path, "Checksums.conf");
            if (File.Exists(filename))
                checksums = (SerializableDictionary)StringSerializer.Deserialize(File.ReadAllText(filename), typeof(SerializableDictionary));
            else
                checksums = new SerializableDictionary();
            

            string ptsPath = Path.Combine(path, "PrintTemplate.settings");

            // The path is stored before the settings check, so a later Reload retries this
            // directory even if this call fails with 2007.
            this._templatesDir = path;

            if (!File.Exists(ptsPath))
                throw new TaxisDrvException(2007, "PrintTemplate settings were not found: " + ptsPath + "\r\nMake sure the template path is correct.");

            //load string fixes
            string ptsalt = Path.Combine(path, PrintSettings.ALT_SETTINGS_FILE);
            // String fixes are loaded before the settings file is parsed.
            if (File.Exists(ptsalt))
            {
                StringFixer.LoadFixes(ptsalt);
            }

            string settings = File.ReadAllText(ptsPath);
            this.Settings = new PrintSettings(settings);

            // Validation rules come from an embedded resource, not from the template directory, so
            // every directory is held to the same rules.
            using (XmlTextReader xr = new XmlTextReader(GetResourceStream(PrintSettings.DefaultSectionFile)))
            {
                xr.Read();
                Settings.LoadValidations(xr);
            }
            
            // Nothing is cleared until the signature, directory and settings steps have passed, so
            // an earlier failure leaves the previous templates in place; a failure after this
            // point leaves the collection partly filled.
            this.Clear();
            EmbeddedSections.Clear(); 
            foreach (FileInfo fi in di.GetFiles("*.STS"))
            {
                string xml = File.ReadAllText(fi.FullName);
                // .STS files lose both line breaks and tabs; .PTD files below lose only line
                // breaks.
                if (Settings.IgnoreCRLF)
                    xml = xml.Replace(NewLine, string.Empty).Replace("\t", string.Empty);
                PrintSection ps = null;
                using (StringReader sr = new StringReader(xml))
                using (XmlTextReader xr = new XmlTextReader(sr))
                {
                    xr.XmlResolver = null;
                    if (xr.Read())
                        ps = PrintSection.ReadFromXml(fi.FullName, xr, this);

                    if (ps != null)
                    {
                        // Two .STS files that declare the same section Type stop loading with
                        // 2006.
                        if (EmbeddedSections.ContainsKey(ps.Type))
                            throw new TaxisDrvException(2006, "Embedded section '" + ps.Type + "' already loaded. Duplicated section in file " + fi.FullName);
                        EmbeddedSections.Add(ps.Type, ps);
                    }
                }
            }
            
            //load printdef files *.PTD
            foreach (FileInfo fi in di.GetFiles("*.PTD"))
            {
                string name = fi.Name.ToUpper();
                // Names are compared upper-cased, so lower-case prefixes match too. Files starting
                // with _T are skipped, and of the rest only Z_ files, except the one excluded by
                // name, become definitions.
                if (name.StartsWith("_T"))
                    continue;
                string xml = null;

                if (name.StartsWith("Z_") && name != "Z_ZNEPLATNENIE.PTD")
                {
                    xml = File.ReadAllText(fi.FullName);
                    if (Settings.IgnoreCRLF)
                        xml = xml.Replace(NewLine, string.Empty);
                    PrintDefinition printDef = new PrintDefinition(this, fi.FullName, xml);
                    printDef.IgnoreCRLF = Settings.IgnoreCRLF;
                    // The key is the Type attribute inside the file, not the file name, so two
                    // files that declare one type collide here with 2006.
                    if (this.ContainsKey(printDef.Type))
                    {
                        string duplicatedxml = this[printDef.Type].FileName;
                        throw new TaxisDrvException(2006, "Printdefinitions type " + printDef.Type + " is declared as header in '" + name + "' but already loaded from '" + duplicatedxml + "' file.\r\nMake sure filenames, header and footer definitions are correct.");
                    }

                    // Only types that have rules in Settings are validated, and a validation
                    // failure stops the whole load.
                    if (Settings.Validations.ContainsKey(printDef.Type))
                        printDef.Validate(Settings.Validations[printDef.Type]);

                    this.Add(printDef.Type, printDef);
                }
            }
        }

        /// <summary>
        /// Load taxisdrv template files from assembly (*.sts)
        /// </summary>
        protected void LoadEmbedded()
        {
            string[] resources = Assembly.GetExecutingAssembly().GetManifestResourceNames();
            if (resources != null && resources.Length > 0)
            {
                foreach (string resource in resources)
                    if (resource.EndsWith(".STS") && resource.Contains(".templates."))
                    {
                        using (Stream stream = Assembly.GetExecutingAssembly().GetManifestResourceStream(resource))
                        using (XmlTextReader xr = new XmlTextReader(stream))
                        {
                            if (xr.Read())
                            {
                                // Embedded sections are read with an empty name, while directory
                                // sections get their full file path.
                                PrintSection ps = PrintSection.ReadFromXml(string.Empty, xr, this);
                                EmbeddedSections.Add(ps.Type, ps);
                            }
                        }
                    }
            }
        }

        public Stream GetResourceStream(string resource)
        {
            // Returns null when no resource has that name, as GetManifestResourceStream does.
            return Assembly.GetExecutingAssembly().GetManifestResourceStream(resource);
        }

        public string GetResource(string resource)
        {
            string string_resource = string.Empty;
            using (Stream stream = Assembly.GetExecutingAssembly().GetManifestResourceStream(resource))
            using (StreamReader sr = new StreamReader(stream))
                string_resource = sr.ReadToEnd();
            return string_resource;
        }


        public PrintDefinition GetUnsentDefinition(string type)
        {
            // Example: type "ABC" looks up key "Z_ABC", which must be the Type declared inside a
            // loaded Z_ template; if the key is missing, the method throws 2002 instead of
            // returning null.
            string key = "Z_" + type;
            if (this.ContainsKey(key))
                return this[key];
            throw new TaxisDrvException(2002, "Unable to find template for non-sent receipt (Z type). Template with type: " + key);
        }
    }
}
