using System;
using System.Xml.Serialization;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Argumenty pro otevření zůsuvky v POS tiskárně pro ruční management pokladny
    /// </summary>
    public class OtvorZasuvkuPars : IRestApiParams
    {
        /// <summary>
        /// Typ zůsuvky
        /// </summary>
        public TypZasuvky Typ;
        /// <summary>
        /// Konštruktor pre ovládanie zásuvky
        /// </summary>
        public OtvorZasuvkuPars()
        {
        }
        #region IRestApiParams Members
        /// <summary>
        /// Requested REST Action Name 
        /// </summary>
        /// <returns></returns>
        public string GetRestAction()
        {
            // The drawer request goes through the REST_HTML action, and its reply is read as
            // OtvorZasuvkuStatus.
            return WebConst.REST_HTML;
        }
        /// <summary>
        /// Requested Reply Type
        /// </summary>
        /// <returns></returns>
        public Type GetResponseType()
        {
            return typeof(OtvorZasuvkuStatus);
        }
        #endregion
    }
}
