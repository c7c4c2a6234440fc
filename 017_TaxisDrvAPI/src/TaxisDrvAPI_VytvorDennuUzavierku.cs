using System;

namespace TaxisDrvAPI
{
    ///<summary>
    ///Parametre metódy REST - VytvorenieDennejUzavierky
    ///</summary>
    public class VytvorDennuUzavierkuPars : IRestApiParams
    {
        /// <summary>
        /// Carries no fields; the daily closure request is fully defined by its REST action.
        /// </summary>
        public VytvorDennuUzavierkuPars() { }
        /// <summary>
        /// Vracia REST akciu api/vytvorenie_dennej_uzavierky/aktualna
        /// </summary>
        public string GetRestAction()
        {
            // The path ends in aktualna, so each call targets the current day's closure and cannot
            // choose another date.
            return "api/vytvorenie_dennej_uzavierky/aktualna";
        }
        /// <summary>
        /// Vracia typ VytvorDennuUzavierkuStatus
        /// </summary>
        public Type GetResponseType()
        {
            // The REST caller deserialises the reply into this type, so it must match the class
            // that holds StavVytvorenia.
            return typeof(VytvorDennuUzavierkuStatus);
        }
    }
    ///<summary>
    ///Výstup metódy REST - VytvorenieDennejUzavierky
    ///</summary>
    public class VytvorDennuUzavierkuStatus : TaxisStatus
    {
        /// <summary>
        /// Konštruktor pre neinicializovanú výnimku
        /// </summary>
        public VytvorDennuUzavierkuStatus() : base() { }

        /// <summary>
        /// Wraps a failed REST call, so the caller still gets a status object back.
        /// </summary>
        internal VytvorDennuUzavierkuStatus(System.Exception ex) : base(ex) { }

        /// <summary>
        /// Starts as Nevytvorena, the first enum member, until the reply sets it.
        /// </summary>
        EStavVytvoreniaUzavierky stavVytvorenia;

        /// <summary>
        /// Stav vytvorenia uzavierky
        /// </summary>
        public EStavVytvoreniaUzavierky StavVytvorenia { get { return stavVytvorenia; } set { stavVytvorenia = value; } }
    }
}
