/*
 * Wraps one task record of an organization for COM clients. The constructor reuses the
 * organization's unit of work and either picks the existing task whose Pocitadlo1 matches the
 * given number or creates a new one linked to the organization. The properties read and write the
 * task's fields, resolving user, category and state by name in that same session. Save stores the
 * task and commits the shared unit of work.
 */
using System;
using System.Windows.Forms;
using DevExpress.Xpo;
using DevExpress.Data.Filtering;
using System.Runtime.InteropServices;
using ObneDor.Fw.Data;
using ObneDor.Fw.Win;
using ObneDor.Fw.Base;
using ObneDor.EcoSun.Data;

namespace ObneDor.EcoSun.Com
{
    [Guid("588C2C6F-2868-40A0-AF4D-BB10F6AB6AA1")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _CrmUlohaWrapper
    {
        [DispId(0x1)]
        string Popis { get; set; }

        [DispId(0x2)]
        DateTime DatumVytvorenia { get; set; }

        [DispId(0x3)]
        string Kategoria { get; set; }

        [DispId(0x4)]
        string Vytvoril { get; set; }

        [DispId(0x5)]
        string Stav { get; set; }

        [DispId(0x6)]
        void Save();
    }

    [ClassInterface(ClassInterfaceType.None), Guid("520FA326-F556-4273-9CA2-4765642A852C"), ProgId("ObneDor.CRM.Uloha")]
    public class CrmUloha : _CrmUlohaWrapper, IDisposable
    {
        private RichTextBox TempRtf;
        private UnitOfWorkSun Uow;
        public tUloha Uloha;
        private bool disposedValue;

        public CrmUloha(tOrganizacia kontakt, string CisloUlohy)
        {
            this.TempRtf = new RichTextBox();
            this.Uow = (UnitOfWorkSun)kontakt.Session;
            this.CreateUloha(kontakt, CisloUlohy);
        }

        private void CreateUloha(tOrganizacia kontakt, string CisloUlohy)
        {
            // The number is compared as trimmed text, so " 15" matches 15. If several tasks match,
            // the last one wins.
            foreach (tUloha uloha in kontakt.Ulohy)
            {
                if (CisloUlohy.Trim() == uloha.Pocitadlo1.ToString().Trim())
                    Uloha = uloha;
            }
            // The cast to object forces a reference comparison, bypassing any overloaded == on the
            // persistent type.
            if ((object)Uloha == null)
            {
                Uloha = new tUloha(Uow);
                Uloha.Organizacia = kontakt;
                // A new task's description starts as the task number.
                Popis = CisloUlohy.ToString();
                DatumVytvorenia = System.DateTime.Now;

            }
        }

        public string Popis
        {
            get
            {
                return Uloha.Zadanie;
            }
            set
            {
                Uloha.Zadanie = value;
            }
        }

        public DateTime DatumVytvorenia
        {
            get
            {
                return Uloha.DatumVytvorenia;
            }
            set
            {
                Uloha.DatumVytvorenia = value;
            }
        }

        public string Vytvoril
        {
            get
            {
                return Uloha.Zadal.LoginMeno;
            }
            set
            {
                // Looks up the user by LoginMeno and falls back to the "Admin" login when no user
                // matches. Zadal stays null if neither exists.
                Uloha.Zadal = (tUzivatel)Uow.FindObject(typeof(tUzivatel), CriteriaOperator.Parse(string.Format("{0}=?", "LoginMeno"), value));
                if ((object)Uloha.Zadal == null)
                    Uloha.Zadal = (tUzivatel)Uow.FindObject(typeof(tUzivatel), CriteriaOperator.Parse(string.Format("{0}=?", "LoginMeno"), "Admin"));
            }
        }

        public string Kategoria
        {
            get
            {
                return (Uloha.Kategoria1==null) ? null : Uloha.Kategoria1.Nazov;
            }
            set
            {
                // The lookup result is assigned before the check, so an unknown name leaves
                // Kategoria1 null and then throws.
                Uloha.Kategoria1 = (tKategoriaAktivity)DataSpolFun.GetXPObjectByProperty (typeof(tKategoriaAktivity),"Nazov",value,this.Uow,false);
                if ((object)Uloha.Kategoria1 == null)
                    throw new NullReferenceException("Neexistujúca kategória úlohy");
            }
        }

        public string Stav
        {
            get
            {
                return (Uloha.Stav == null) ? null : Uloha.Stav.Stav;
            }
            set
            {
                // As with Kategoria, an unknown state leaves Stav null before the exception is
                // thrown.
                Uloha.Stav = (tStavUlohy)DataSpolFun.GetXPObjectByProperty(typeof(tStavUlohy), "Stav", value, this.Uow, false);
                if ((object)Uloha.Stav == null)
                    throw new NullReferenceException("Neexistujúci stav úlohy");
            }
        }

        /// <summary>
        /// The commit covers the whole unit of work shared with the organization lookup, so any
        /// other pending changes in it are saved too.
        /// </summary>
        public void Save()
        {
            this.Uloha.Save();
            ((UnitOfWorkSun)this.Uloha.Session).CommitChanges();
        }

        /// <summary>
        /// Only the RichTextBox is released here; the unit of work belongs to the organization's
        /// session.
        /// </summary>
        protected virtual void Dispose(bool disposing)
        {
            if (!this.disposedValue && disposing)
            {
                this.TempRtf.Dispose();
            }
            this.disposedValue = true;
        }

        public void Dispose()
        {
            this.Dispose(true);
            System.GC.SuppressFinalize(this);
        }
    }
}
