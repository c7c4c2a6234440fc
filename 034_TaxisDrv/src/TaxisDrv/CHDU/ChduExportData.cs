namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Přepíná stav exportování při exportu.
    /// </summary>
    /// <param name="args"></param>

    /// <summary>
    /// Every field starts at its default: null file name and filter, no callback, StartChdu false,
    /// block count 0.
    /// </summary>
    public class ChduExportSettings
    {
        /// <summary>
        /// Null until the caller sets a path, so anything writing the export must check it.
        /// </summary>
        private string fileName;
        /// <summary>
        /// A null filter here is different from an empty ChduFilterMessages, which lets every
        /// message through.
        /// </summary>
        private IChduFilter filter;
        private EFilterMode exportMode;
        private bool startChdu;
        /// <summary>
        /// Zero by default, so unless set no minimum block count applies.
        /// </summary>
        private long minimalExportBlockCount;

        /// <summary>
        /// delegát pro předávání tlačítka na začátek exportu
        /// </summary>
        private ChangeExportingChduState changeExporting;

        /// <summary>
        /// Konstruktor
        /// </summary>
        public ChduExportSettings()
        {
        }

        /// <summary>
        /// Cesta do souboru pro export.
        /// </summary>
        public string FileName
        {
            get { return fileName; }
            set { fileName = value; }
        }

        /// <summary>
        /// filtr pro prohlížení a exportování dat
        /// </summary>
        public IChduFilter Filter
        {
            get { return filter; }
            set { filter = value; }
        }

        /// <summary>
        /// mód přiřazení
        /// </summary>
        public EFilterMode ExportMode
        {
            get { return exportMode; }
            set { exportMode = value; }
        }

        /// <summary>
        /// zdali se má startnout ChduDiver pro exportu dat
        /// </summary>
        public bool StartChdu
        {
            get { return startChdu; }
            set { startChdu = value; }
        }

        /// <summary>
        /// minimální blok, které jsou testovány
        /// </summary>
        public long MinimalExportBlockCount
        {
            get { return minimalExportBlockCount; }
            set { minimalExportBlockCount = value; }
        }

        /// <summary>
        /// stav exportu při exportu.
        /// </summary>
        public ChangeExportingChduState ChangeExporting
        {
            get { return changeExporting; }
            set { changeExporting = value; }
        }
    }
}
