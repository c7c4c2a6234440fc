using System;
using TaxisDrv;
using TaxisDrv.Common;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Navratová informácia o stave služby TaxisDrvApi.
    /// </summary>
    public class TaxisDrvAPIStatus
    {
        /// <summary>
        /// Navratová informácia o stave služby TaxisDrvApi.
        /// </summary>
        public TaxisDrvAPIStatus()
        {
            // Every constructor stamps the API version, so VerziaAPI is never left unset after
            // construction.
            this.VerziaAPI = TaxisDrvAPI.VerziaAPI;
        }

        /// <summary>
        /// Initializes a new instance of the <see cref="TaxisDrvAPIStatus"/> class.
        /// </summary>
        /// <param name="i">The i<see cref="TaxisStatus"/>.</param>
        internal TaxisDrvAPIStatus(TaxisStatus i)
        {
            // The argument must not be null, because it is dereferenced without a check.
            this.OK = i.OK;
            this.ErrorCode = i.ErrorCode;
            this.WarningCode = i.WarningCode;
            this.Message = i.Message;
            this.VerziaAPI = TaxisDrvAPI.VerziaAPI;
        }

        /// <summary>
        /// Initializes a new instance of the <see cref="TaxisDrvAPIStatus"/> class.
        /// </summary>
        /// <param name="i">The i<see cref="TaxisDrvStatusResult"/>.</param>
        internal TaxisDrvAPIStatus(TaxisDrvStatusResult i)
        {
            // Once a status result is stored, OK, Message, WarningCode, ErrorCode and
            // PocetNeprihlasenych are read from it, and their setters no longer affect what is
            // returned.
            this.SetStatusResult(i);
            this.VerziaAPI = TaxisDrvAPI.VerziaAPI;
            // The argument must not be null, because Version is read here and the property getters
            // then use the stored result.
            this.Verzia = i.Version;
        }

        /// <summary>
        /// Initializes a new instance of the <see cref="TaxisDrvAPIStatus"/> class.
        /// </summary>
        /// <param name="i">The i<see cref="Exception"/>.</param>
        internal TaxisDrvAPIStatus(Exception i)
        {
            this.OK = false;
            this.Message = i.Message;
            // Only the two driver exception types carry their own error code.
            if (i is TaxisDrvException)
            {
                var e = i as TaxisDrvException;
                this.ErrorCode = e.ErrorCode;
            }
            else if (i is TaxisDrvAPIException)
            {
                var e = i as TaxisDrvAPIException;
                this.ErrorCode = e.ErrorCode;
            }
            else
            {
                // Any other exception is reported with error code -1.
                this.ErrorCode = -1;
            }
            this.VerziaAPI = TaxisDrvAPI.VerziaAPI;
        }

        /// <summary>
        /// Vráti výsledok stavu z dll TaxisDrv.
        /// </summary>
        /// <returns>The <see cref="TaxisDrvStatusResult"/>.</returns>
        private TaxisDrvStatusResult GetStatusResult()
        {
            return statusResult;
        }

        /// <summary>
        /// Nastaví výsledok stavu z dll TaxisDrv.
        /// </summary>
        /// <param name="i">The i<see cref="TaxisDrvStatusResult"/>.</param>
        private void SetStatusResult(TaxisDrvStatusResult i)
        {
            statusResult = i;
        }

        /// <summary>
        /// The status result.
        /// </summary>
        private TaxisDrvStatusResult statusResult;

        /// <summary>
        /// The ok.
        /// </summary>
        private bool ok;
        /// <summary>
        /// Otázka pripravenosti služby na používanie API. True/False.
        /// </summary>
        public bool OK
        {
            get
            {
                // A stored status result takes precedence over the backing field.
                if (this.GetStatusResult() != null)
                {
                    return this.GetStatusResult().OK;
                }
                else
                {
                    return ok;
                }
            }
            set
            {
                ok = value;
            }
        }
        /// <summary>
        /// The message privatee.
        /// </summary>
        private string messagePrivatee = string.Empty;
        /// <summary>
        /// Textová informácia k stavu služby TaxisDrvApi.
        /// </summary>
        public string Message
        {
            get
            {
                // A stored status result takes precedence over the backing field.
                if (this.GetStatusResult() != null)
                {
                    return this.GetStatusResult().Message;
                }
                else
                {
                    return messagePrivatee;
                }
            }
            set
            {
                messagePrivatee = value;
            }
        }
        /// <summary>
        /// The warning code.
        /// </summary>
        private int warningCode;
        /// <summary>
        /// Kód varovania pri kontrole. Ak hodnota 0 nebola zistená chyba kontroly. Ak proporitá hodnota znamená zistenú chybu.
        /// </summary>
        public int WarningCode
        {
            get
            {
                // A stored status result takes precedence over the backing field.
                if (this.GetStatusResult() != null)
                {
                    return this.GetStatusResult().WarningCode;
                }
                else
                {
                    return warningCode;
                }
            }
            set
            {
                warningCode = value;
            }
        }
        /// <summary>
        /// The error code.
        /// </summary>
        private int errorCode;
        /// <summary>
        /// Indikácia chybového stavu.
        /// </summary>
        public int ErrorCode
        {
            get
            {
                // A stored status result takes precedence over the backing field.
                if (this.GetStatusResult() != null)
                {
                    return this.GetStatusResult().ErrorCode;
                }
                else
                {
                    return errorCode;
                }
            }
            set
            {
                errorCode = value;
            }
        }
        /// <summary>
        /// The user message.
        /// </summary>
        private string userMessagePrivate;
        /// <summary>
        /// Všeobecná textová informácia k hláseniu.
        /// </summary>
        public string UserMessage
        {
            get
            {
                return userMessagePrivate;
            }
            set
            {
                userMessagePrivate = value;
            }
        }
        /// <summary>
        /// The verziaPrivate.
        /// </summary>
        private string verziaPrivate;
        /// <summary>
        /// Verzia CHDU v ktorom je prevádzková pamäť čip.
        /// </summary>
        public string Verzia
        {
            get
            {
                return verziaPrivate;
            }
            set
            {
                verziaPrivate = value;
            }
        }
        /// <summary>
        /// The verzia apiPrivate.
        /// </summary>
        private string verzia_ApiPrivate;
        /// <summary>
        /// Verzia použitého api.
        /// </summary>
        public string VerziaAPI
        {
            get
            {
                return verzia_ApiPrivate;
            }
            set
            {
                verzia_ApiPrivate = value;
            }
        }
        /// <summary>
        /// Počet nepriradeným dokladov.
        /// </summary>
        public int PocetNeprihlasenych
        {
            get
            {
                // Without a status result the count is -1, which tells "unknown" apart from a real
                // count of 0.
                if (this.GetStatusResult() != null)
                {
                    return this.GetStatusResult().OfflineCount;
                }
                else
                {
                    return -1;
                }
            }
        }

    }
}
