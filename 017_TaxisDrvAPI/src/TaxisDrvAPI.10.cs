/*
 * Exposes part of the TaxisDrvAPI partial class: trace event types and arguments, parameter and
 * result holders for version download, import, licence, server AU and connection tests, and
 * internal operations that fetch configuration text from a server response and optionally save it
 * to disk. LoadConfigsREST and LoadConfig both start with getinfo and stop on a null response or a
 * non-zero StateCode. They then validate any caller-supplied path with PathCheck and read values
 * out of the response by TaxisT keys. Several public and internal methods only forward to private
 * implementations such as StiahniVerziu, NacitajInfoTaxis, AuDecode or IuNahraj. The response
 * wrapper classes read each property from bosResponse on every access.
 */
using System;
using System.Security.Cryptography;
using System.IO;
using System.Xml;
using TaxisDrv;
using DocLib;
using TaxisDrvAPI.Common;
using Profesia.Helpers;
using Talterix;
using Newtonsoft.Json;
using System.Diagnostics;
using Newtonsoft.Json.Linq;
using System.Management;
using static Talterix.BosConnector;

namespace TaxisDrvAPI
{
    /// <summary>
    /// API rozhranie pre komunikaciu s programom TaxisClient.
    /// </summary>
    /// <remarks>
    /// Objekt poskytujuci rozhranie medzi vlastnym programom a programom TaxisClient.
    /// </remarks>
    public partial class TaxisDrvAPI
    {        
        #region Trace

        /// <summary>
        /// Navratove hodnoty pre tracovacie udalosti a ich vyznamy.
        /// </summary>
        public enum TaxisDrvAPITraceEventType : int
        {
            /// <summary>
            /// Numbering starts at 1, so 0, which is the default of the enum and of an unassigned
            /// TaxisDrvAPITraceArgs._eventType, matches no named member.
            /// </summary>
            Error = 1,
            Warning = 2,
            Info = 3
        }

        /// <summary>
        /// Navratovy objekt pri vyvolani tracovacej udalosti.
        /// </summary>
        /// <remarks>
        /// Obshauje atributy tracovacej udalosti - typ tracovacej udalosti a chybovu hlasku.
        /// </remarks>
        public class TaxisDrvAPITraceArgs
        {
            /// <summary>
            /// Parametre tracovacej udalosti.
            /// </summary>
            private TaxisDrv.TaxisDrv.TraceEventPars _returnParams;

            /// <summary>
            /// The parameters are stored without a null check; when they are null, Type and Message
            /// return whatever was assigned through their setters instead.
            /// </summary>
            internal TaxisDrvAPITraceArgs(TaxisDrv.TaxisDrv.TraceEventPars returnParams)
            {
                _returnParams = returnParams;
            }

            /// <summary>
            /// Typ tracovacej udalosti.
            /// </summary>
            public TaxisDrvAPI.TaxisDrvAPITraceEventType Type 
            {
                // An attached TraceEventPars always takes precedence: its EventType is cast to
                // this enum, so 2 becomes Warning, and a value outside 1 to 3 still casts but
                // matches no name. The setter only changes the fallback field, so it has no
                // visible effect while parameters are attached.
                get { if (_returnParams != null) return (TaxisDrvAPITraceEventType)_returnParams.EventType; else return _eventType; }
                set { _eventType = value; }
            }

            /// <summary>
            /// Chybova hlaska.
            /// </summary>
            public string Message 
            { 
                // Same precedence as Type: the attached parameters' Message is returned when
                // present, otherwise the text set here, which is null until assigned.
                get { if (_returnParams != null) return _returnParams.Message; else return _message; }
                set { _message = value; }
            }

            /// <summary>
            /// Nastavenie tyhu tracovacej udalosti.
            /// </summary>
            private TaxisDrvAPI.TaxisDrvAPITraceEventType _eventType;

            /// <summary>
            /// Nastavenie chybovej hlasky.
            /// </summary>
            private string _message;
        }

        /// <summary>
        /// Tracovacia callback funkcia poskytovana objektom TaxisDrv.
        /// </summary>
        /// <remarks>
        /// Callback funkcia sa vola v pripade, ze objekt TakisDrv vrati do rozhrania API chybovu hlasku.
        /// </remarks>
        /// <param name="args">Parametre tracovacej udalosti.</param>
        public delegate void TaxisDrvAPITraceHandler(TaxisDrvAPITraceArgs args);

        #endregion Trace

        #region API functions

        #region Public

        /// <summary>
        /// Funkcia stiahne verziu programu.
        /// </summary>
        /// <param name="dparams">Vstupny objekt TaxisDrvAPIVerziaParams, ktorý poskytuje informácie pre stiahnutie verzie.</param>
        /// <returns>Funkcia vracia objekt TaxisDrvAPIVerzia, ktorý poskytuje informacie o stiahnutí verzie.</returns>
        public TaxisDrvAPIVerzia DownloadVerzie(TaxisDrvAPIVerziaParams dparams)
        {
            // Hands dparams to StiahniVerziu and returns its result unchanged; no validation of
            // the parameters happens in this method.
            return this.StiahniVerziu(dparams);
        }

        /// <summary>
        /// Vráti informácie InfoTaxis.
        /// </summary>
        internal InfoTaxisStatus InfoTaxis()            
        {
            // Thin internal wrapper that returns the status produced by NacitajInfoTaxis.
            return NacitajInfoTaxis();
        }

        #region Import

        /// <summary>
        /// Parametre funkcie ImportujDoklad.
        /// </summary>
        public class ImportujDokladParams
        {
            /// <summary>
            /// Vstupny subor, nastavenie cesty a nazvu.
            /// </summary>
            private string _filepath;
            /// <summary>
            /// Vystupný subor na zadanú cestu a nazov.
            /// </summary>
            private string _filepathAu;
            /// <summary>
            /// Chybn subor na zadanú cestu a nazov.
            /// </summary>
            private string _filepathChyb;
            /// <summary>
            /// Spracovaný subor na zadanú cestu a nazov.
            /// </summary>
            private string _filepathSpra;
            /// <summary>
            /// Formát vstupného súboru.
            /// </summary>
            private string _format;

            /// <summary>
            /// Vstupný súbor, parameter funkcie ImportujDoklad.
            /// </summary>
            public string VstupnySubor 
            {
                // ImportujDokladParams is a plain holder: every path and the format start as null
                // and are stored exactly as given, with no checks in this class.
                get { return _filepath; } 
                set { _filepath = value; } 
            }
            /// <summary>
            /// Výstupný súbor, parameter funkcie ImportujDoklad.
            /// </summary>
            public string VystupnySubor 
            {
                get { return _filepathAu; } 
                set { _filepathAu = value; }
            }
            /// <summary>
            /// Neplatný výstupný súbor, parameter funkcie ImportujDoklad.
            /// </summary>
            public string ChybnySubor 
            {
                get { return _filepathChyb; } 
                set { _filepathChyb = value; }
            }
            /// <summary>
            /// Spracovaný výstupný súbor, parameter funkcie ImportujDoklad.
            /// </summary>
            public string SpracovanySubor 
            {
                get { return _filepathSpra; } 
                set { _filepathSpra = value; }
            }
            /// <summary>
            /// Formát vstupného, výstupného, chybného a spracovaného súboru.
            /// </summary>
            public string Format 
            {
                get { return _format; } 
                set { _format = value; }
            }
        }

        #endregion Import

        #endregion Public

        #region Internal

        /// <summary>
        /// Fetches configuration for every type flagged in i.Typ with a single getinfo call. For
        /// each flagged type it then returns the text (Read mode), writes it to a file (Write
        /// mode), or both. Exceptions thrown by getinfo are not caught in this method and reach the
        /// caller.
        /// </summary>
        internal LoadConfigsStatus LoadConfigsREST(LoadConfigsParams i)
        {
            Talterix.BosConnector.BosSetDataResponse r = this.getinfo(i.Typ);
            // A null response is reported as ErrorCode -1 with a fixed TaxisT message, before any
            // path is looked at.
            if (r == null)
                return new LoadConfigsStatus() { OK = false, ErrorCode = -1, Message = TaxisT.ÖŞİÚĘÖÙĘİ };
            // StateCode 0 means success; any other code is returned unchanged as ErrorCode
            // together with the server's own message.
            if (r.StateCode != 0)
                return new LoadConfigsStatus() { OK = false, ErrorCode = r.StateCode, Message = r.Message };

            // All caller-supplied paths are checked before any file is written, so one invalid
            // path fails the whole call and leaves every file untouched; each type reports its own
            // error text, and the PathCheck text itself is not returned.
            if (!String.IsNullOrEmpty(i.PathRestConfig))
            {
                string err = PathCheck(EConfigType.REST, i.PathRestConfig);
                if (!String.IsNullOrEmpty(err))
                    return new LoadConfigsStatus() { OK = false, ErrorCode = -1, Message = TaxisT.ČÛİËÝðÔßÔØÑÔŞ_ÜŞİÜíØÞÔØÖ_STUPNO__ÚÔØğİÞئĐí_STÚŞÛÑ };
            }
            if (!String.IsNullOrEmpty(i.PathWebConfig))
            {
                string err = PathCheck(EConfigType.WEB, i.PathWebConfig);
                if (!string.IsNullOrEmpty(err))
                    return new LoadConfigsStatus() { OK = false, ErrorCode = -1, Message = TaxisT.ÖŞİÚĘÓËÚßúÛĐÓ_ÜŞİÜíØÞÔØÖ_STUPNO__ÚÔØğİÞئĐí_STÚŞÛÑ };
            }
            if (!String.IsNullOrEmpty(i.PathPosConfig))
            {
                string err = PathCheck(EConfigType.POS, i.PathPosConfig);
                if (!String.IsNullOrEmpty(err))
                    return new LoadConfigsStatus() { OK = false, ErrorCode = -1, Message = TaxisT.ÚŞżÖŞİÔðÔßÔØÑÔŞ_STƏRÖÔÔØÖ_STUPNO__ÚÔØğİÞئĐí_STÚŞÛÑ };
            }
            if (!String.IsNullOrEmpty(i.PathKasaConfig))
            {
                string err = PathCheck(EConfigType.KASA, i.PathKasaConfig);
                if (!String.IsNullOrEmpty(err))
                    return new LoadConfigsStatus() { OK = false, ErrorCode = -1, Message = TaxisT.ûËÚŞÙĐøÚÑıñÙßθ_STƏRÖÔÔØÖ_STUPNO__ÚÔØğİÞئĐí_STÚŞÛÑ };
            }

            // Paths are resolved for all four types even if they are not flagged; an empty or null
            // override falls back to the default, for example PathPosConfig = "" uses
            // GetConfigPath(EConfigType.POS).
            string pathRest = String.IsNullOrEmpty(i.PathRestConfig) ? GetConfigPath(EConfigType.REST) : i.PathRestConfig;
            string pathWeb = String.IsNullOrEmpty(i.PathWebConfig) ? GetConfigPath(EConfigType.WEB) : i.PathWebConfig;
            string pathPos = String.IsNullOrEmpty(i.PathPosConfig) ? GetConfigPath(EConfigType.POS) : i.PathPosConfig;
            string pathKasa = String.IsNullOrEmpty(i.PathKasaConfig) ? GetConfigPath(EConfigType.KASA) : i.PathKasaConfig;

            // Starts as success with ErrorCode 0; a failed write below sets ErrorCode to -1 and
            // adds a message via AddError, but processing continues with the remaining types.
            LoadConfigsStatus result = new LoadConfigsStatus() { OK = true, ErrorCode = 0, Message = string.Empty };
            string rest, web, pos, kasa;
            // EConfigType is tested as a bit set: with Typ = REST | KASA only this block and the
            // KASA block run, and the WEB and POS result fields stay unassigned.
            if ((i.Typ & EConfigType.REST) == EConfigType.REST)
            {
                // The value is looked up with a type-specific TaxisT key; a null or empty value is
                // still returned in Read mode but causes the write to be skipped.
                rest = r.GetValue(TaxisT.ïøÔÔØÖðÑðúŞÝİÔٓöÜٌ);
                if ((i.Mode & LoadConfigMode.Read) == LoadConfigMode.Read)
                    result.ConfigFileREST = rest;
                // A write is skipped silently when either the target path or the fetched text is
                // empty, and WriteConfigFileREST is then not assigned, so it only names files that
                // were actually written.
                if ((i.Mode & LoadConfigMode.Write) == LoadConfigMode.Write && !String.IsNullOrEmpty(pathRest) && !String.IsNullOrEmpty(rest))
                    try
                    {
                        // File.WriteAllText replaces any existing file; WriteConfigFileREST is
                        // recorded only after the write returns without an exception.
                        File.WriteAllText(pathRest, rest);
                        result.WriteConfigFileREST = pathRest;
                    }
                    catch (Exception e)
                    {
                        result.ErrorCode = -1;
                        // The message is built from two TaxisT fragments around the target path,
                        // followed by the exception text; the WEB, POS and KASA blocks reuse the
                        // same fragments.
                        result.AddError(TaxisT.ÖŞİÓÖúÔ_STƏRÖÔÔØÖ_STUPNO__ÚÔØğİÞئĐí_ÜŞİÜíØÞÔØÖ + pathRest + TaxisT.ئĐí_ÚÔØğİÞĐâئİúÛ + e.Message);
                    }
            }

            // Same read and write pattern as REST, using the WEB key, the resolved pathWeb and the
            // WEB result fields.
            if ((i.Typ & EConfigType.WEB) == EConfigType.WEB)
            {
                web = r.GetValue(TaxisT.ïøÔÔØÖðÑðúŞÝİÔٓþÜٌ);
                if ((i.Mode & LoadConfigMode.Read) == LoadConfigMode.Read)
                    result.ConfigFileWEB = web;
                if ((i.Mode & LoadConfigMode.Write) == LoadConfigMode.Write && !String.IsNullOrEmpty(pathWeb) && !String.IsNullOrEmpty(web))
                    try
                    {
                        File.WriteAllText(pathWeb, web);
                        result.WriteConfigFileWEB = pathWeb;
                    }
                    catch (Exception e)
                    {
                        result.ErrorCode = -1;
                        result.AddError(TaxisT.ÖŞİÓÖúÔ_STƏRÖÔÔØÖ_STUPNO__ÚÔØğİÞئĐí_ÜŞİÜíØÞÔØÖ + pathWeb + TaxisT.ئĐí_ÚÔØğİÞĐâئİúÛ + e.Message);
                    }
            }

            // Same pattern for POS, with its own key, pathPos and ConfigFilePOS /
            // WriteConfigFilePOS.
            if ((i.Typ & EConfigType.POS) == EConfigType.POS)
            {
                pos = r.GetValue(TaxisT.ïøÔÔØÖðÑðúŞÝİÔٓÛÜٌ);
                if ((i.Mode & LoadConfigMode.Read) == LoadConfigMode.Read)
                    result.ConfigFilePOS = pos;
                if ((i.Mode & LoadConfigMode.Write) == LoadConfigMode.Write && !String.IsNullOrEmpty(pathPos) && !String.IsNullOrEmpty(pos))
                    try
                    {
                        File.WriteAllText(pathPos, pos);
                        result.WriteConfigFilePOS = pathPos;
                    }
                    catch (Exception e)
                    {
                        result.ErrorCode = -1;
                        result.AddError(TaxisT.ÖŞİÓÖúÔ_STƏRÖÔÔØÖ_STUPNO__ÚÔØğİÞئĐí_ÜŞİÜíØÞÔØÖ + pathPos + TaxisT.ئĐí_ÚÔØğİÞĐâئİúÛ + e.Message);
                    }
            }

            // Same pattern for KASA, with its own key, pathKasa and ConfigFileKASA /
            // WriteConfigFileKASA.
            if ((i.Typ & EConfigType.KASA) == EConfigType.KASA)
            {
                kasa = r.GetValue(TaxisT.ïøÔÔØÖðÑðúŞÝİÔٓðÜٌ);
                if ((i.Mode & LoadConfigMode.Read) == LoadConfigMode.Read)
                    result.ConfigFileKASA = kasa;
                if ((i.Mode & LoadConfigMode.Write) == LoadConfigMode.Write && !String.IsNullOrEmpty(pathKasa) && !String.IsNullOrEmpty(kasa))
                    try
                    {
                        File.WriteAllText(pathKasa, kasa);
                        result.WriteConfigFileKASA = pathKasa;
                    }
                    catch (Exception e)
                    {
                        result.ErrorCode = -1;
                        result.AddError(TaxisT.ÖŞİÓÖúÔ_STƏRÖÔÔØÖ_STUPNO__ÚÔØğİÞئĐí_ÜŞİÜíØÞÔØÖ + pathKasa + TaxisT.ئĐí_ÚÔØğİÞĐâئİúÛ + e.Message);
                    }
            }

            // The date is optional: missing or empty text leaves DateTime.MinValue, and text that
            // TryParse rejects is also reset to DateTime.MinValue, so Date is never left
            // half-parsed.
            DateTime date = DateTime.MinValue;
            string strdate = r.GetValue(TaxisT.ËİÝÑðÚÛÔÞÔÛİøÞöÙöÜŞ_ÚðßİËŞÔöÜٌ);
            if (!String.IsNullOrEmpty(strdate) && !DateTime.TryParse(strdate, out date))
                date = DateTime.MinValue;
            result.Date = date;

            return result;
        }

        /// <summary>
        /// Single-type counterpart of LoadConfigsREST. Here exceptions from getinfo are caught and
        /// returned as ErrorCode -1, with the exception message after a line break. The write step
        /// ends the call on its first failure.
        /// </summary>
        internal LoadConfigStatus LoadConfig(LoadConfigParams i)
        {
            Talterix.BosConnector.BosSetDataResponse r = null;
            try
            {
                r = this.getinfo(i.Typ);
            }
            catch (Exception e)
            {
                return new LoadConfigStatus() { OK = false, ErrorCode = -1, Message = TaxisT.ÖŞİÓÖúÔ_ÜŞİÜíØÞÔØÖ_STƏRÖÔÔØÖ_STUPNO__ÚÔØğİÞئĐí_STÚŞÛÑ + System.Environment.NewLine + e.Message };
            }
            // A null response and a thrown exception get different TaxisT messages, so callers can
            // tell the two cases apart.
            if (r == null)
                return new LoadConfigStatus() { OK = false, ErrorCode = -1, Message = TaxisT.ÖŞİÓÖúÔ_ÜŞİÜíØÞÔØÖ_STƏRÖÔÔØÖ_STUPNO__ÚÔßÙÑÙßøË_STÚŞÛÑ };
            if (r.StateCode != 0)
                return new LoadConfigStatus() { OK = false, ErrorCode = r.StateCode, Message = r.Message };

            // cfg stays empty unless i.Typ is exactly one of the four single types; REST | WEB, or
            // any other combination, selects no key, which later suppresses both the write and the
            // returned ConfigFile content.
            string cfg = string.Empty;
            // The default path is resolved from the full i.Typ value, combinations included,
            // before a caller override is considered.
            string path = this.GetConfigPath(i.Typ);
            switch (i.Typ)
            {
                case EConfigType.REST:
                    cfg = r.GetValue(TaxisT.ïøÔÔØÖðÑðúŞÝİÔٓöÜٌ);
                    break;
                case EConfigType.WEB:
                    cfg = r.GetValue(TaxisT.ïøÔÔØÖðÑðúŞÝİÔٓþÜٌ);
                    break;
                case EConfigType.POS:
                    cfg = r.GetValue(TaxisT.ïøÔÔØÖðÑðúŞÝİÔٓÛÜٌ);
                    break;
                case EConfigType.KASA:
                    cfg = r.GetValue(TaxisT.ïøÔÔØÖðÑðúŞÝİÔٓðÜٌ);
                    break;
                case EConfigType.REST | EConfigType.WEB:
                    break;
            }

            DateTime date = DateTime.MinValue;
            // Same optional date parsing as in LoadConfigsREST: empty or unparseable text gives
            // DateTime.MinValue.
            string strdate = r.GetValue(TaxisT.ËİÝÑðÚÛÔÞÔÛİøÞöÙöÜŞ_ÚðßİËŞÔöÜٌ);
            if (!String.IsNullOrEmpty(strdate) && !DateTime.TryParse(strdate, out date))
                date = DateTime.MinValue;

            // A caller path replaces the default and is validated with PathCheck against i.Typ;
            // the server request has already been made at this point, so a rejected path fails
            // after the fetch.
            if (!String.IsNullOrEmpty(i.Path))
            {
                path = i.Path;
                string err = PathCheck(i.Typ, path);
                if (!String.IsNullOrEmpty(err))
                    return new LoadConfigStatus() { OK = false, ErrorCode = -1, Message = TaxisT.ČÛİËÝðÔßÔØÑÔŞ_ÜŞİÜíØÞÔØÖ + i.Typ.ToString() + TaxisT.İÔØğÞôÞð_İÑðßØÞïúÛÕ_ÚÑŞÛİÖÞðÞĐ_öÛÔÒÔÙğþÔðÑ };
            }

            // Only Write mode touches the disk. With a path but an empty cfg the call succeeds
            // without writing. An exception from File.WriteAllText is wrapped by the
            // LoadConfigStatus(Exception) constructor and ends the call. If no path resolves at
            // all, the call fails with ErrorCode -1 but still returns cfg when Read is also set.
            if ((i.Mode & LoadConfigMode.Write) == LoadConfigMode.Write)
                if (!String.IsNullOrEmpty(path))
                {
                    try
                    {
                        if (!String.IsNullOrEmpty(cfg))
                            File.WriteAllText(path, cfg);
                    }
                    catch (Exception e)
                    {
                        return new LoadConfigStatus(e);
                    }
                }
                else
                    return new LoadConfigStatus() { OK = false, ErrorCode = -1, Message = TaxisT.ÓØøÞÑ_ÖŞİÚĘÓËÚßË_STƏRÖÔÔØÖ_STUPNO__ÜŞİÛîÐÙğØÞüÑ, ConfigFile = (i.Mode & LoadConfigMode.Read) == LoadConfigMode.Read ? cfg : string.Empty };

            // Success carries the parsed Date, and ConfigFile holds cfg only in Read mode, so Mode
            // = Write alone returns an empty string even after the file was written; the error
            // returns above do not set Date.
            return new LoadConfigStatus() { OK = true, ErrorCode = 0, Message = string.Empty, Date = date, ConfigFile = (i.Mode & LoadConfigMode.Read) == LoadConfigMode.Read ? cfg : string.Empty };
        }

        #region Import

        /// <summary>
        /// Forwards the combined AU and IU request to AuIuDATA and returns its status unchanged.
        /// </summary>
        internal AuIuStatus AuIu(AuIuParams i)
        {
            return this.AuIuDATA(i);
        }

        /// <summary>
        /// The Au and Iu overloads are chosen by parameter type: DecodeAuParams and DecodeIuParams
        /// route to AuDecode and IuDecode, NahrajAuParams and NahrajIuParams to AuNahraj and
        /// IuNahraj.
        /// </summary>
        internal AuStatus Au(DecodeAuParams i)
        {
            return this.AuDecode(i);
        }

        internal IuStatus Iu(DecodeIuParams i)
        {
            return this.IuDecode(i);
        }

        /// <summary>
        /// Passes the AuIuParams to an Iu overload chosen at compile time from the parameter type,
        /// and returns that IuStatus as an AuIuStatus.
        /// </summary>
        internal AuIuStatus NahrajAuIu(AuIuParams i)
        {
            return Iu(i);
        }

        /// <summary>
        /// Upload variant of Au, routed to AuNahraj.
        /// </summary>
        internal AuStatus Au(NahrajAuParams i)
        {
            return this.AuNahraj(i);
        }

        /// <summary>
        /// Upload variant of Iu, routed to IuNahraj.
        /// </summary>
        internal IuStatus Iu(NahrajIuParams i)
        {
            return this.IuNahraj(i);
        }

        #endregion Import

        #endregion Internal

        #endregion API functions

        #region Classes for API

        /// <summary>
        /// Navratovy objekt s informaciami o verziach.
        /// </summary>
        [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1724")]
        public class TaxisDrvAPIAktInfo : Talterix.BosSiteResponse
        {
            /// <summary>
            /// Only code in this assembly can create this wrapper from a server response; every
            /// property below reads bosResponse again on each access.
            /// </summary>
            internal TaxisDrvAPIAktInfo(Talterix.BosConnector.BosSetDataResponse r)
                : base(r)
            {
            }

            /// <summary>
            /// Minimálna verzie   
            /// </summary>
            public string MinVerzia
            {
                // Version strings are returned exactly as GetValue yields them for their TaxisT
                // keys, with no parsing or comparison done here.
                get { return bosResponse.GetValue(TaxisT.ÖÛÔÓÔÙÑðúŞÝİÔٓMinVerzia); }
            }

            /// <summary>
            /// Aktualna verzia
            /// </summary>           
            public string AktVerzia
            {
                get { return bosResponse.GetValue(TaxisT.ËİÝÑúÒÑÔٓAktVerzia); }
            }

            /// <summary>
            /// Datum minimalnej verzie
            /// </summary>
            public DateTime DatumMinVerzie
            {
                // Date properties go through GetValueDT, which performs the conversion to DateTime
                // for the given key.
                get { return bosResponse.GetValueDT(TaxisT.ËİÝÑðÚÛÔÞÔÛİøÞöÙöÜŞ_žöÙÝİù_ÑúÒÑTٌ); }
            }

            /// <summary>
            /// Datum aktualnej verzie
            /// </summary>
            public DateTime DatumAktVerzie
            {
                get { return bosResponse.GetValueDT(TaxisT.DatumAktVerzie); }
            }

            /// <summary>
            /// Datum, od ktoreho je verzia povinna
            /// </summary>
            public DateTime VerziaPovinnaOd
            {
                get { return bosResponse.GetValueDT(TaxisT.ËİÝÑðúúÝİÖáśÓĐÕÔðØÜŞ_ËÛÔöŞä); }
            }

            /// <summary>
            /// Nova povinna verzia
            /// </summary>
            public string NovaPovinnaVerzia
            {
                get { return bosResponse.GetValue(TaxisT.ÖÛÔÓÔÙÑðúŞÝİÔٓöإ); }
            }
        }

        /// <summary>
        /// Navratovy objekt s informaciami o licencii
        /// </summary>
        [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1724")]
        public class TaxisDrvAPILicInfo : Talterix.BosSiteResponse
        {
            /// <summary>
            /// The public parameterless constructor passes null to the base in place of a response;
            /// only the internal constructor attaches server data.
            /// </summary>
            public TaxisDrvAPILicInfo()
                : base(null)
            {
            }
            internal TaxisDrvAPILicInfo(Talterix.BosConnector.BosSetDataResponse r)
                : base(r)
            {
            }

            /// <summary>
            /// Retazec SW
            /// </summary>
            public string Software
            {
                // Software and Licencia are read as strings by their TaxisT keys.
                get { return bosResponse.GetValue(TaxisT.ËİòËÓł); }
            }
            /// <summary>
            /// Retazec Licencia
            /// </summary>
            public string Licencia
            {
                get { return bosResponse.GetValue(TaxisT.ËİòÚţÙðÚŞöÙÑðú); }
            }
            /// <summary>
            /// Retazec DatumAktivacie
            /// </summary>
            public DateTime DatumAktivacie
            {
                // ErrorCode and StateCode below both return base.StateCode and discard any
                // assignment. StateCode is excluded from Newtonsoft.Json and XmlSerializer output,
                // so a serialized object carries the code once, as ErrorCode.
                get { return bosResponse.GetValueDT(TaxisT.DatumAktivacie); }
            }
            /// <summary>
            /// Kód chyby odpovede
            /// </summary>
            public int ErrorCode { get { return base.StateCode; } set { } }
            /// <summary>
            /// Kód chyby odpovede
            /// </summary>
            [JsonIgnore]
            [System.Xml.Serialization.XmlIgnore]
            public int StateCode { get { return base.StateCode; } set { } }
        }

        /// <summary>
        /// Navratovy objekt s informaciami o AU na serveri
        /// </summary>
        [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1724")]
        public class TaxisDrvAPIServerAU : Talterix.BosSiteResponse
        {
            /// <summary>
            /// As in TaxisDrvAPILicInfo, this constructor attaches no response, and the internal
            /// one wraps server data.
            /// </summary>
            public TaxisDrvAPIServerAU()
                : base(null)
            {
            }

            internal TaxisDrvAPIServerAU(Talterix.BosConnector.BosSetDataResponse r)
                : base(r)
            {
            }

            /// <summary>
            /// Retazec DKP
            /// </summary>
            public string DKP
            {
                // DKP and AU are plain string lookups by TaxisT keys.
                get { return bosResponse.GetValue(TaxisT.âİÑÙğĐ_AU); }
            }
            /// <summary>
            /// Retazec AU
            /// </summary>
            public string AU
            {
                get { return bosResponse.GetValue(TaxisT.ÓùĘŞÙÝİù_ÚÔðÖÑ); }
            }
            /// <summary>
            /// Retazec DatumUpload
            /// </summary>
            public DateTime DatumUpload
            {
                // DatumUpload is converted by GetValueDT. The ErrorCode and StateCode pair below
                // behaves as in TaxisDrvAPILicInfo: both mirror base.StateCode, ignore
                // assignments, and only ErrorCode is serialized.
                get { return bosResponse.GetValueDT(TaxisT.ÓùĘŞÙÝİù_ÑúÒİËô); }
            }
            /// <summary>
            /// Kód chyby odpovede
            /// </summary>
            public int ErrorCode { get { return base.StateCode; } set { } }
            /// <summary>
            /// Kód chyby odpovede
            /// </summary>
            [JsonIgnore]
            [System.Xml.Serialization.XmlIgnore]
            public int StateCode { get { return base.StateCode; } set { } }
        }

        /// <summary>
        /// Parametre pre stiahnutie verzie pomocou DownloadVerzie
        /// </summary>
        public class TaxisDrvAPIVerziaParams
        {
            /// <summary>
            /// Nazov verzie.
            /// </summary>
            private string _verzia;
            
            /// <summary>
            /// Nazov verzie na stiahnutie.
            /// </summary>
            public string Verzia
            {
                // The requested version name is stored as given; DownloadVerzie passes the whole
                // object on to StiahniVerziu.
                get { return _verzia; }
                set { _verzia = value; }
            }
        }

        /// <summary>
        /// Navratovy objekt pri vyvolani funkcie DownloadVerzie
        /// </summary>
        public class TaxisDrvAPIVerzia : TaxisStatus
        {
            /// <summary>
            /// Atribút stiahnuteho suboru
            /// </summary>
            private byte[] _data;
            /// <summary>
            /// Atribút ulozeho suboru
            /// </summary>
            private string _filename;
            /// <summary>
            /// Atribút tagu(suboru)
            /// </summary>
            private string _version;

            /// <summary>
            /// Obsah stiahnuteho suboru.
            /// </summary>
            public byte[] Data
            {
                // Plain storage with no checks: Data, Filename and Version are null until
                // assigned, while the success and error fields come from the TaxisStatus base.
                get { return _data; }
                set { _data = value; }
            }
            /// <summary>
            /// Nazov suboru.
            /// </summary>
            public string Filename
            {
                get { return _filename; }
                set { _filename = value; }
            }
            /// <summary>
            /// Funkcia vracia tag súboru verzie
            /// </summary>
            public string Version
            {
                get { return _version; }
                set { _version = value; }
            }
        }

        /// <summary>
        /// Vysledok testovania pripojenia
        /// </summary>
        public class TaxisDrvAPITestPripojeniaResult
        {
            /// <summary>
            /// Test VLAZenvaFen
            /// </summary>
            private global::TaxisDrvAPI.Common.CheckConnectResult _VLAZenvaFen;
            /// <summary>
            /// Test Financnej sprave
            /// </summary>
            private global::TaxisDrvAPI.Common.CheckConnectResult _FinSpr;
            /// <summary>
            /// Test TimeServer
            /// </summary>
            private global::TaxisDrvAPI.Common.CheckConnectResult _TimeServer;
            /// <summary>
            /// Datum a cas
            /// </summary>
            private DateTime _acas;


            /// <summary>
            /// Pole kontroly spojenia s 'Finansnou spravou'
            /// </summary>
            public global::TaxisDrvAPI.Common.CheckConnectResult FinancnaSprava
            {
                // All three CheckConnectResult values are null until assigned, and DatumACas stays
                // DateTime.MinValue until set.
                get { return _FinSpr; }
                set { _FinSpr = value; }
            }

            /// <summary>
            /// Pole kontroly spojenia s 'TaxisDrv'
            /// </summary>
            public global::TaxisDrvAPI.Common.CheckConnectResult TaxisDrv
            {
                // The property name TaxisDrv differs from its backing field _VLAZenvaFen. Keep the
                // two in step when renaming.
                get { return _VLAZenvaFen; }
                set { _VLAZenvaFen = value; }
            }

            /// <summary>
            /// Pole kontroly spojenia s 'TimeServer'
            /// </summary>
            public global::TaxisDrvAPI.Common.CheckConnectResult TimeServer
            {
                get { return _TimeServer; }
                set { _TimeServer = value; }
            }

            /// <summary>
            /// Datum a cas na serveru FS
            /// </summary>
            public DateTime DatumACas
            {
                get { return _acas; }
                set { _acas = value; }
            }
        }

        #endregion Classes for API

        #region ZnovaNacitajKonfig

        /// <summary>
        /// Orders two TaxisDokladInfo by DatumVystavenia via its CompareTo: an earlier i gives a
        /// negative result and equal dates give 0. Used as a Comparison for List.Sort, it therefore
        /// lists the oldest document first.
        /// </summary>
        private static int Compare(TaxisDokladInfo i, TaxisDokladInfo j)
        {
            return i.DatumVystavenia.CompareTo(j.DatumVystavenia);
        }

        #endregion ZnovaNacitajKonfig
    }
}
