/*
 * Exposes a COM automation object that late-bound clients create by ProgId and drive through
 * IDispatch to reach the application's organization data. The constructor points the process
 * working directory at the assembly's folder. DefDataLayer must succeed before anything else,
 * because it builds the data and window application objects and sets PriojeneDatProstredie to 0.
 * Every data method checks that status and returns an error value while it is not 0.
 * NazovOrganizacie, AktualizujOrganizaciu and PridajUlohuOrganizacii look up or import an
 * organization by its z_r1 value, and PridajUlohuOrganizacii leaves a CrmUloha in the CrmUloha
 * property for the client to fill in and save. Koniec disposes the application objects.
 */
using System;
using System.Windows.Forms;
using DevExpress.Xpo;
using DevExpress.Data.Filtering;
using System.Reflection;
using System.Runtime.InteropServices;
using Microsoft.VisualBasic.CompilerServices;
using ObneDor.Fw.Data;
using ObneDor.EcoSun.Data;
using ObneDor.Fw.Win;
using ObneDor.Fw.Base;
using ObneDor.EcoSun.Win;

namespace ObneDor.EcoSun.Com
{
    /// <summary>
    /// Late-bound clients call members by these DispId numbers, so renumbering changes what an
    /// already bound client invokes.
    /// </summary>
    [Guid("5E2C2B4B-AE97-428C-BA67-61C0FE303802")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _CRM2wrapper
    {
        [DispId(0x1)]
        string VerziaDat(int iTypNavratu);
        [DispId(0x2)]
        string NazovOrganizacie(string zr1);
        [DispId(0x3)]
        bool AktualizujOrganizaciu(string zr1);
        [DispId(0x4)]
        string VerziaCom();
        [DispId(0x5)]
        string DefDataLayer(string lNazovDatovehoProstredia);
        [DispId(0x6)]
        string DajWorkingDir();
        [DispId(0x7)]
        string PridajUlohuOrganizacii(string zr1, string CisloUlohy);

        [DispId(0x8)]
        CrmUloha CrmUloha { get; set; }

        [DispId(0x9)]
        int PriojeneDatProstredie { get; set; }

        [DispId(0xA)]
        void Koniec();
    }

    /// <summary>
    /// ClassInterfaceType.None exposes only _CRM2wrapper to COM, and clients create the object by
    /// the ProgId.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("BE1F616B-0814-409E-82A0-27513AF4857E"), ProgId("ObneDor.CRM2")]
    public class CRM2wrapper : _CRM2wrapper, IDisposable
    {
        // Methods
        public CRM2wrapper()
        {
            // -99 marks that DefDataLayer has not yet run, so every data method refuses until it
            // reaches 0.
            this._priojeneDatProstredie = -99;
           // Relative paths used later resolve against the assembly's folder rather than the host
           // program's folder; the change affects the whole process.
           var path = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location);
           var prac_adresar = string.Format(@"{0}\",path);
           System.IO.Directory.SetCurrentDirectory(prac_adresar);
        }

        /// <summary>
        /// Returns an empty string on success, or a message otherwise, and records the outcome in
        /// PriojeneDatProstredie: -1 for a missing name, -2 for a failed preparation, 0 for ready.
        /// </summary>
        public string DefDataLayer(string lNazovDatovehoProstredia)
        {
            if (string.IsNullOrEmpty(lNazovDatovehoProstredia))
            {
                PriojeneDatProstredie = -1;
                return My.Resources.Resources.Nemam_nazov_datového_prostredi;
            }
            else
            {
                // Each call builds fresh data and window application objects, and the window
                // object wraps the data object.
                this.oAplikaciaData = new AplikaciaDataEcosun(eAplikaciaTyp.WINDOWS, new SpolocneAppDataEcoSun());
                this.oAplikaciaWin = new AplikaciaWinEcoSun(this.oAplikaciaData, new SpolocneAppWinEcoSun());
                // The environment name goes through a static field that PripravProstredie reads,
                // so it must be set before that call.
                SpustacieParametreFw.volaneProstredie = lNazovDatovehoProstredia;
                if (SpustacieParametreEcoSun.PripravProstredie(this.oAplikaciaWin, "Systém", "system", false, true) == false)
                {
                    PriojeneDatProstredie = -2;
                    return SpustacieParametreFw.ChybovaHlaska;
                }
                else
                {
                    PriojeneDatProstredie = 0;
                    return "";
                }
            }
        }

        public string DajWorkingDir()
        {
            return System.IO.Directory.GetCurrentDirectory();
        }

        public static string Verzia(AssemblyName Assembly)
        {
            return string.Format("{0:0}.{1}.{2}", Assembly.Version.Major, Assembly.Version.Minor, Assembly.Version.Build);
        }

        public void Koniec()
        {
            this.Dispose();
        }

        public string VerziaCom()
        {
            return Verzia(Assembly.GetAssembly(typeof(CRM2wrapper)).GetName());
        }

        /// <summary>
        /// With iTypNavratu 0 it returns only the data version number. Any other value returns the
        /// resource text filled with "SQLtype/database (Vversion)", for example a database "Crm" at
        /// version 12 gives ".../Crm (V12)".
        /// </summary>
        public string VerziaDat(int iTypNavratu)
        {
            string text = My.Resources.Resources.Neexistuje;
            if ((this.oAplikaciaData == null) || (PriojeneDatProstredie != 0))
            {
                text = My.Resources.Resources.Spustite_DefDataLayer_datovepr;
                return text;
            }
            else
            {
                // The command object is created only to read its SQLType for the text.
                var Prikaz = new SqlPrikazyData(this.oAplikaciaData);
                string text1 = string.Format("{2}/{0} (V{1})", oAplikaciaData.DefaultDataLayerSun.ConnectionSun.Database, this.oAplikaciaData.AktualnaVerziaDat, Prikaz.SQLType.ToString());
                text = string.Format(My.Resources.Resources.Databaza_0, text1);
                if (iTypNavratu == 0)
                {
                    return string.Format("{0}", this.oAplikaciaData.AktualnaVerziaDat);
                }
                else
                {
                    return text;
                }
            }
        }

        /// <summary>
        /// Returns "??????" when no organization has the given z_r1, and "ERR:???" when not
        /// connected. The unit of work is disposed on leaving the using block.
        /// </summary>
        public string NazovOrganizacie(string zr1)
        {
            if (PriojeneDatProstredie == 0)
            {
                string name = "??????";
                using (UnitOfWorkSun sun1 = new UnitOfWorkEcoSun(this.oAplikaciaData))
                {
                    tOrganizacia Rec = (tOrganizacia)sun1.FindObject(typeof(tOrganizacia), CriteriaOperator.Parse("z_r1=?", zr1));
                    if (Rec != null)
                    {
                        name = Rec.Nazov;
                    }
                    Rec = null;
                }
                return name;

            }
            else
            {
                return "ERR:???";

            }
        }

        /// <summary>
        /// Imports client data for one z_r1 from the configured VFP directory. It returns true
        /// whenever connected, because the import reports no result here; exceptions propagate.
        /// </summary>
        public bool AktualizujOrganizaciu(string zr1)
        {
            if (PriojeneDatProstredie == 0)
            {

                var imvfpParametre = new ImportVfp.ImportVfpEcosunParametre();
                // Sets the Cesta property by name through Visual Basic late binding.
                NewLateBinding.LateSet(imvfpParametre, null, "Cesta", new object[] { this.oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar }, null, null);

                var ImportVFP = new ImportVfpEcosun(this.oAplikaciaData, imvfpParametre);
                // The import runs in a fixed order: initialize, import, finish, then dispose.
                ImportVFP.Inicializuj();
                ImportVFP.ImportDodod(ImportVfpEcosun.ImportModeDdod.OnlyClients, zr1, false);
                ImportVFP.KoniecImportu();
                ImportVFP.Dispose();
                ImportVFP = null;

                return true;
            }
            else
            {
                return false;
            }
        }

        /// <summary>
        /// Returns the organization name and stores the task in CrmUloha, or an "ERR:" text. The
        /// unit of work is kept rather than disposed, because CrmUloha takes the organization's
        /// session and commits through it in Save.
        /// </summary>
        public string PridajUlohuOrganizacii(string zr1, string CisloUlohy)
        {
            if (PriojeneDatProstredie == 0)
            {
                string name = "X";
                var uow = new UnitOfWorkEcoSun(this.oAplikaciaData);
                if (!string.IsNullOrEmpty(zr1))
                {
                    tOrganizacia Rec = (tOrganizacia)uow.FindObject(typeof(tOrganizacia), CriteriaOperator.Parse("z_r1=?", zr1));
                    if (Rec == null)
                    {
                        name = "ERR: Nenašiel som firmu";
                    }
                    else
                    {
                        name = Rec.Nazov;
                        CrmUloha = new CrmUloha(Rec, CisloUlohy);
                    }
                }
                else
                {
                    name = "ERR: Prázdne z_r1";
                }
                return name;
            }
            else
            {
                return "ERR:???";

            }
        }

        /// <summary>
        /// Disposes every window in ApWinDict and then the main application. When there is no main
        /// application, it disposes the window application object itself.
        /// </summary>
        public void dispozujApp()
        {
            var ap = this.oAplikaciaWin.oAplikaciaMain;
            if (ap != null)
            {
                var iter = ap.ApWinDict.GetEnumerator();
                while (iter.MoveNext()) { iter.Current.Value.Dispose(); }
                ap.Dispose();
            }
            else
            {
                this.oAplikaciaWin.Dispose();
            }
        }

        /// <summary>
        /// disposedValue makes repeated Koniec or Dispose calls do nothing.
        /// </summary>
        protected virtual void Dispose(bool disposing)
        {
            if (!disposedValue)
            {
                if (disposing)
                {
                    this.dispozujApp();

                    oAplikaciaData = null;
                    oAplikaciaWin = null;
                }
            }
            disposedValue = true;
        }

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }

        public CrmUloha CrmUloha
        {
            get
            {
                return this._uloha;
            }
            set
            {
                this._uloha = value;
            }
        }

        /// <summary>
        /// Connection status code: -99 before DefDataLayer, -1 when the name is empty, -2 when
        /// preparation failed, 0 when ready.
        /// </summary>
        public int PriojeneDatProstredie
        {
            get
            {
                return this._priojeneDatProstredie;
            }
            set
            {
                this._priojeneDatProstredie = value;

            }
        }


        private int _priojeneDatProstredie;
        private CrmUloha _uloha;
        private AplikaciaDataEcosun oAplikaciaData;
        private AplikaciaWinEcoSun oAplikaciaWin;
        private bool disposedValue;
    }
}
