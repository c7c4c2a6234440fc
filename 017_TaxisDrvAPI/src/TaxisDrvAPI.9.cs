/*
 * Exposes the public operations of the API as one partial class: read-only properties over backing
 * fields, a synchronized trace event, initialization and closing, and a long list of document,
 * closing-report, printing, configuration and QR-payment operations. Most public methods only
 * forward to a private or internal overload of xr, or to another helper, that is chosen at compile
 * time by the parameter type and argument count. Many of them first test xg; when it is set, the
 * request goes to CallREST instead and the returned object is cast to the expected status type.
 * Operations that print or read documents run inside try/finally and call AutoCloseChduPort on wl,
 * when wl is not null, so that the call is made even after an exception. The local QR-payment
 * overloads return error 9001 when wz is null and otherwise work through wz's transaction methods.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Net;
using System.Web;
using System.Xml.Serialization;
using System.Threading;
using System.Timers;
using System.Web.Services;
using System.Web.Configuration;
using System.Collections;
using TaxisDrv;
using System.IO;
using System.Diagnostics;
using Newtonsoft.Json;
using System.Runtime.Serialization.Formatters.Binary;
using System.Drawing;
using TaxisDrv.Print;
using System.Drawing.Imaging;
using System.Runtime.CompilerServices;
using TaxisDrv.PDFPrinting;
using TaxisKverkom;
using TaxisDrvAPI.Rest;
using TaxisDrvAPI.ServiceProcess;
using System.Web.Services.Protocols;
using System.Management;
using TaxisDrvAPI.Common;
using TaxisDrvAPI.PDF;
using TaxisDrvAPI.Properties;

namespace TaxisDrvAPI
{
    public partial class TaxisDrvAPI
    {
        /// <summary>
        /// Constant of type m built from the value 1; HlaseniePolohy passes it to this.xr after
        /// every location send.
        /// </summary>
        private const m HlasenieStav = (m)1;
        /// <summary>
        /// Message type built from the value 27; both QR print paths below pass it to
        /// PrintTextTemplated.
        /// </summary>
        private const TaxisDrv.CHDU.EMessageType QrPlatbaSprava = (TaxisDrv.CHDU.EMessageType)27;

        /// <summary>
        /// The five properties have getters only, so callers of this class can read the backing
        /// fields but not change them through these members.
        /// </summary>
        public Boolean Ready
        {
            get { return wm; }
        }
        public String DKP
        {
            get { return wo; }
        }
        public String DIC
        {
            get { return wp; }
        }
        public String Heslo
        {
            get { return wr; }
        }
        public Boolean AutoLoginOfflineDocuments
        {
            get { return ws; }
        }

        #region Event Trace
        /// <summary>
        /// Invokes xi only when at least one handler is attached; with no subscribers the call does
        /// nothing.
        /// </summary>
        public void OnTrace(TaxisDrvAPITraceArgs args)
        {
            if (xi != null) xi(args);
        }

        // event pro trasování
        public event TaxisDrvAPITraceHandler Trace
        {
            // MethodImplOptions.Synchronized on an instance accessor locks the instance, so
            // concurrent add and remove calls cannot lose a delegate while combining it.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                xi += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                xi -= value;
            }
        }
        #endregion Event Trace
        public TaxisDrvAPIInitResult Init(TaxisDrvAPISettings settings)
        {
            // Unlike NahrajAU, exceptions are not caught here and reach the caller.
            return this.xr(settings);
        }
        public void Close()
        {
            this.xt();
        }

        #region Obslužné metódy
        public TaxisDrvAPIInitResult NahrajAU(String xml, String heslo)
        {
            // Any exception from loading is turned into a failed TaxisDrvAPIInitResult, so callers
            // get a result object instead of an exception.
            try
            {
                return this.xr(xml, heslo);
            }
            catch (Exception e)
            {
                return new TaxisDrvAPIInitResult(e);
            }
        }
        public TaxisDrvAPIInitResult ResetAU(ResetAuParams prms)
        {
            return resetAU(prms);
        }
        public TaxisDrvAPIInitResult NahrajIU(String xml)
        {
            return this.arf(xml);
        }
        #endregion Obslužné metódy

        #region Test pripojenia TaxisDrvAPI
        public TaxisDrvAPITestPripojeniaResult TestPripojenia()
        {
            TaxisDrvAPITestPripojeniaResult res = new TaxisDrvAPITestPripojeniaResult();

            // Both endpoints are checked one after the other by CheckConnect.Test; a slow first
            // check delays the second.
            res.FinancnaSprava = CheckConnect.Test(q.ed(2121070014));
            res.TaxisDrv = CheckConnect.Test(q.ed(2121070147));

            res.TimeServer = new CheckConnectResult();
            // The stopwatch measures only the GetNetworkTime call, not the two endpoint checks
            // above.
            global::System.Diagnostics.Stopwatch sw = new Stopwatch();
            sw.Start();
            res.DatumACas = NetworkTime.GetNetworkTime();
            sw.Stop();
            // Ok is false exactly when DatumACas equals DateTime.MinValue; the elapsed
            // milliseconds are stored either way, for example Ok false with 3000 ms.
            res.TimeServer = 
            new CheckConnectResult() { 
                Ok = res.DatumACas != DateTime.MinValue, 
                ElapsedMilliseconds = sw.ElapsedMilliseconds, 
                Message = string.Empty 
            };
            return res;
        }
        #endregion Test pripojenia TaxisDrvAPI

        // UhradaFaktury
        public TaxisDrvAPISendStatus UhradaFaktury(UhradaFakturyParams ufParams)
        {
            // UhradaFaktury, Vklad, Vyber, PokladnicnyDoklad and NeplatnyDoklad all call the name
            // xr; the parameter type alone decides which overload runs.
            return this.xr(ufParams);
        }

        // Vklad
        public TaxisDrvAPISendStatus Vklad(VkladParams vkParams)
        {
            return this.xr(vkParams);
        }

        // Vyber
        public TaxisDrvAPISendStatus Vyber(VyberParams vyParams)
        {
            return this.xr(vyParams);
        }

        // Import
        public TaxisDrvAPISendStatus ImportujDoklad(ImportujDokladParams impDoklad)
        {
            return l.dg(this, impDoklad);
        }

        //PokladnicnyDoklad
        public TaxisDrvAPISendStatus PokladnicnyDoklad(PokladnicnyDokladParams pdParams)
        {
            return this.xr(pdParams);
        }

        // NeplatnyDoklad
        public TaxisDrvAPISendStatus NeplatnyDoklad(NeplatnyDokladParams ndParams)
        {
            return this.xr(ndParams);
        }

        // XmlDoklad
        public TaxisDrvAPISendStatus XmlDoklad(String xmlDoklad, TlacVystup tlacVystup)
        {
            // The document comes as a raw XML string together with the chosen print output.
            return this.xr(xmlDoklad, tlacVystup);            
        }
        
        // TlacTextSablony (tlac textových dokumentov)
        public Boolean TlacTextu(TaxisDrvAPITlacTextParams pars)
        {
            // The one-argument overload returns Boolean, while TlacTextuSablona below uses the
            // two-argument overload, which returns the rendered String.
            return this.xr(pars);
        }

        public String TlacTextuSablona(TaxisDrvAPITlacTextParams pars)
        {
            return this.xr(pars, true);
        }

        // TlacDoklSablony (tlac dokladu cez sablony)
        public String TlacDokladuSablona(TaxisDrvAPITlacDokladParams pars)
        {
            try
            {
                // The drawer request is built here with Typ X and the second argument false; its
                // return value is discarded, so a failed status does not stop the print, but an
                // exception leaves the method through the finally block.
                if (pars.OtvorZasuvku)
                {
                    OtvorZasuvkuPars pOtZas = new OtvorZasuvkuPars();
                    pOtZas.Typ = TypZasuvky.X;
                    this.xr(pOtZas, false);
                }
                // The template id is attached to the document as a print parameter before
                // printing, so the printer call sees it.
                pars.Doklad.AddPrintParam(q.ed(2121070103), pars.SablonaId);
                // The TlacVystup value is cast to TaxisDrvPrintOptions by its numeric value; the
                // rendered text is returned to the caller.
                String html = wl.PrintPlainTextTemplated(pars.Doklad.__na09b80655b30dbee09a11763(), (global::TaxisDrv.TaxisDrvPrintOptions)pars.TlacVystup, pars.Printer);
                return html;
            }
            finally
            {
                // Runs even when printing throws, so AutoCloseChduPort is called on every path
                // where wl exists.
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }

        // OdosliNeodoslaneSpravy (odosli neodoslane spravy v cache)
        public TaxisDrvAPISendStatus[] OdosliNeodoslane(TaxisDrvAPIOdosliNeodoslaneParams pars)
        {
            // Shares its overload with OdosliPoslNeodoslany, which passes true as the first flag
            // instead of false and keeps only the first status.
            return this.xr(pars, false, true, true);
        }

        // TlacNeodoslaneSpravy 
        public void TlacNeodoslane()
        {
            // Uses a default TlacNeodoslaneSpravyPars, so callers who need options must use
            // TlacNeodoslaneSpravy.
            var pars = new TlacNeodoslaneSpravyPars();
            this.xr(pars);
        }

        public void TlacNeodoslaneSpravy(TlacNeodoslaneSpravyPars pars)
        {
            this.xr(pars);
        }

        // HlaseniePolohy
        public TaxisDrvAPISendStatus HlaseniePolohy(HlaseniePolohyParams polohaPars)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            // When xg is set, the request is handed to CallREST and nothing below runs; if the
            // returned object is of another type, the cast throws InvalidCastException, while a
            // null result is returned as null.
            if (xg != null)
            {
                return (TaxisDrvAPISendStatus)this.CallREST((object)polohaPars);
            }
            #endregion

            try
            {
                // A failed status from ari stops the method before any data is sent and is wrapped
                // into the send status.
                TaxisStatus ts = ari(true);
                if (!ts.OK)
                {
                    return new TaxisDrvAPISendStatus(ts);
                }

                // zosúlaď pocet hlaseni v rade API a DRV (mohlo dojst k zmene z iného zariadenia)
                aqv();

                // zisti identifikaciu prevadzkarni (obsahuje okrem ine kluce DIC, DKP)
                if (!polohaPars.PovolUNemobilnej)
                {
                    // The mobile-premises check runs only when PovolUNemobilnej is false; a null
                    // identity result lets the request through, and only an identity with
                    // JeMobilna false is rejected with 5001.
                    TaxisDrv.WebClient.IdentityData id = this.wl.GetIdentityData(true);
                    if (id != null)
                    {
                        if (!id.JeMobilna)
                        {
                            // WriteTrace is called before each early return as well, so rejected
                            // requests are traced like sent ones.
                            this.WriteTrace();
                            return new TaxisDrvAPISendStatus()
                            {
                                Message = q.ed(2121070283),
                                ErrorCode = 5001
                            };
                        }
                    }
                }

                // Any exception from aqd becomes a 5001 status that carries the exception message,
                // and nothing is sent.
                try
                {
                    polohaPars.aqd();
                }
                catch (Exception e)
                {
                    this.WriteTrace();
                    return new TaxisDrvAPISendStatus()
                    {
                        Message = e.Message,
                        ErrorCode = 5001
                    };
                }


                TaxisDrv.TaxisDrvSendRequest sr = new TaxisDrv.TaxisDrvSendRequest();
                // The request body is the XML produced by polohaPars.lh().
                sr.DataXml = polohaPars.lh();
                TaxisDrv.TaxisDrvSendResult res = this.wl.SendLocation(sr);

                // Runs after SendLocation whatever result came back, before the status is
                // evaluated.
                this.xr(HlasenieStav);

                this.WriteTrace();
                TaxisDrvAPISendStatus tds = new TaxisDrvAPISendStatus(res);
                // A failed result with ErrorCode 0 but a positive BlockId is treated as success:
                // BlockId 17 with ErrorCode 0 gives OK true, while BlockId 0 stays a failure.
                if (!tds.OK && tds.ErrorCode == 0 && res.BlockId > 0)
                {
                    tds.OK = true;
                }
                // The status also carries the current UserMessage of this instance.
                tds.UserMessage = this.UserMessage;
                return tds;
            }
            finally
            {
                // Calls AutoCloseChduPort on wl on every exit, including the early returns inside
                // the try.
                if (this.wl != null)
                {
                    this.wl.AutoCloseChduPort();
                }
            }
        }

        public ReportNeodoslaneStatus ReportNeodoslanych()
        {
            return aqt();
        }

        // IdentifikacneUdaje
        public IdentifikacneUdaje IdentifikacneUdaje()
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                // The REST call sends no body; the route comes from q.ed and the expected result
                // type is passed explicitly.
                return (IdentifikacneUdaje)this.CallREST(null, q.ed(2121070424), typeof(IdentifikacneUdaje));
            }
            #endregion

            return aqr();
        }

        // StatusPripojenia
        public TaxisInfoStatus TaxisInfo()
        {
            return aqp();
        }

        // StavZariadenia
        public ChduInfoStatus ChduInfo()
        {
            return aqq();
        }

        // OtvorZasuvku 
        public OtvorZasuvkuStatus OtvorZasuvku(OtvorZasuvkuPars zasuvkaPars)
        {
            // Passes true as the second argument, whereas TlacDokladuSablona passes false to the
            // same overload when it opens the drawer before printing.
            return this.xr(zasuvkaPars, true);            
        }


        // DennaUzavierka
        public DennaUzavierkaStatus DennaUzavierka(DennaUzavierkaPars uzavierkaPars)
        {
            try
            {
                // AutoCloseChduPort runs in finally even when the closing report throws; the
                // exception still reaches the caller.
                return this.xr(uzavierkaPars);
            }
            finally
            {
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }


        // PredbeznaUzavierka
        public PredbeznaUzavierkaStatus PredbeznaUzavierka(PredbeznaUzavierkaPars pars)
        {
            return this.xr(pars);
        }

        // IntervalovaUzavierka
        public IntervalovaUzavierkaStatus IntervalovaUzavierka(IntervalovaUzavierkaPars pars)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (IntervalovaUzavierkaStatus)this.CallREST((object)pars);
            }
            #endregion
            try
            {
                // Same pattern as DennaUzavierka: the local path always calls AutoCloseChduPort on
                // wl afterwards, whether xr succeeds or throws.
                return this.xr(pars);
            }
            finally
            {
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }

        // VytvorUzavierku
        public VytvorDennuUzavierkuStatus VytvorDennuUzavierku(VytvorDennuUzavierkuPars pars)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (VytvorDennuUzavierkuStatus)this.CallREST((object)pars);
            }
            #endregion
            // The only work is the aqv call; its result becomes StavVytvorenia of a successful
            // status.
            try 
            {
                // sychronizácia počtu odoslaných vo vzduchu s TAXIS-om
                EStavVytvoreniaUzavierky stav = aqv();

                return new VytvorDennuUzavierkuStatus()
                {
                    OK = true,
                    ErrorCode = 0,
                    WarningCode = 0,
                    Message = String.Empty,
                    StavVytvorenia = stav
                };
            }
            catch (Exception e)
            {
                // Any exception, including one from aqv, is returned as a failed status instead of
                // being thrown.
                return new VytvorDennuUzavierkuStatus(e);
            }
            finally
            {
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }

        // TlacUzavierky
        public TlacUzavierkyStatus VytlacDennuUzavierku(TlacUzavierkyPars tlacPars)
        {
            return this.xr(tlacPars);
        }

        // ExportChdu
        public ExportChduStatus ExportChdu(ExportChduPars exportPars)
        {
            return this.xr(exportPars);
        }

        // KopiaDokladu
        public TaxisDrvAPIKopiaStatus KopiaDokladu(TaxisDrvAPIKopiaPars kopiaPars)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (TaxisDrvAPIKopiaStatus)this.CallREST((object)kopiaPars);
            }
            #endregion
            try
            {
                // The lookup key is chosen in this order: ChduIdentifikator, then a positive
                // BlockId, then ExterneId, then the all-zero case, then number with year and
                // month; with BlockId 5 and ExterneId set, BlockId wins.
                TaxisDrv.TaxisDrvPrintResult res;
                try
                {
                    if (!String.IsNullOrEmpty(kopiaPars.ChduIdentifikator))
                    {
                        res = wl.PrintCopy(kopiaPars.ChduIdentifikator, (global::TaxisDrv.TaxisDrvPrintOptions)(kopiaPars.TlacVystup), kopiaPars.Printer);
                    }
                    else if (kopiaPars.BlockId > 0)
                    {
                        res = wl.PrintCopy(kopiaPars.BlockId, (global::TaxisDrv.TaxisDrvPrintOptions)(kopiaPars.TlacVystup), kopiaPars.Printer);
                    }
                    else if (!String.IsNullOrEmpty(kopiaPars.ExterneId))
                    {
                        res = wl.PrintCopyExternalId(kopiaPars.ExterneId, (global::TaxisDrv.TaxisDrvPrintOptions)(kopiaPars.TlacVystup), kopiaPars.Printer);
                    }
                    else if (kopiaPars.CisloDokladu == 0 && kopiaPars.Mesiac == 0 && kopiaPars.Rok == 0)
                    {
                        // When no identifier is given and CisloDokladu, Mesiac and Rok are all
                        // zero, the copy goes through this.xr with only the print options and
                        // printer.
                        res = this.xr((global::TaxisDrv.TaxisDrvPrintOptions)kopiaPars.TlacVystup, kopiaPars.Printer);
                    }
                    else
                    {
                        // Note the argument order here: number, year, then month.
                        res = wl.PrintCopy(kopiaPars.CisloDokladu, kopiaPars.Rok, kopiaPars.Mesiac, (global::TaxisDrv.TaxisDrvPrintOptions)(kopiaPars.TlacVystup), kopiaPars.Printer);
                    }
                    return new TaxisDrvAPIKopiaStatus(res);
                }
                catch (TaxisDrv.TaxisDrvException e)
                {
                    return new TaxisDrvAPIKopiaStatus()
                    {
                        OK = false,
                        ErrorCode = e.ErrorCode,
                        Message = e.Message
                    };
                }
            }
            finally
            {
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }

        // GetDokladInfo
        public TaxisDrvAPIDokladInfoStatus GetDokladInfo(TaxisDrvAPIDokladInfoPars doklPars)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (TaxisDrvAPIDokladInfoStatus)this.CallREST((object)doklPars);
            }
            #endregion
            return arj(doklPars);
        }

        // OdosliPoslNeodoslany (odosle posledny neodoslany doklad)
        public TaxisDrvAPISendStatus OdosliPoslNeodoslany(TaxisDrvAPIOdosliNeodoslaneParams pars)
        {
            TaxisDrvAPISendStatus[] statusy = this.xr(pars, true, true, true);
            // Returns null when the overload returns null or an empty array, so callers must check
            // for null before reading the status.
            if (statusy != null && statusy.Length > 0)
            {
                return statusy[0];
            }
            return null;
        }

        // ServisnyZapis
        public ServisnyZapisStatus ServisnyZapis(ServisnyZapisPars servisPars)
        {
            return this.xr(servisPars);
        }

        // OpravaOfflineDokladu
        public OpravaOfflineDokladuStatus OpravaOfflineDokladu(OpravaOfflineDokladuPars opravaPars)
        {
            return this.xr(opravaPars);
        }

        // OpravaOfflineDokladu s datumom splatnosti faktury
        public OpravaOfflineDokladuStatus OpravaOfflineDokladuDatum(OpravaOfflineDokladuDatumPars opravaPars)
        {
            return this.xr(opravaPars);
        }

        // OdoslanieZabudnutehoDokladu
        [EditorBrowsable(EditorBrowsableState.Never)]
        public OdoslanieZabudnutehoDokladuStatus OdoslanieZabudnutehoDokladu(OdoslanieZabudnutehoDokladuParams pars)
        {
            // The EditorBrowsable attribute only hides this method from IDE completion lists; it
            // stays public and callable.
            return this.odoslanieZabudnutehoDokladu(pars);
        }

        // VymenaChdu
        public VymenaChduStatus VymenaChdu(VymenaChduParams pars)
        {
            return this.xr(pars);
        }

        public PoskodenyOfflineDokladStatus GetPoskodenyOfflineDoklad()
        {
            return aqs();
        }

        // OpravaCelkovejSumy
        public OpravaSumyStatus OpravaCelkovejSumy(OpravaSumyPars pars)
        {
            return this.xr(pars);
        }

        // NastavenieCislaDokladu
        public NastavenieDokladuStatus NastavenieCislaDokladu(NastavenieDokladuPars pars)
        {
            return this.xr(pars);
        }

        // NastavenieVynimky48
        public NastavenieVynimkyStatus NastavenieVynimky48(NastavenieVynimkyPars pars)
        {
            return this.xr(pars);
        }

        // Aktibacia licencie
        public AktivaciaLicencieStatus AktivaciaLicencie(AktivaciaLicenciePars pars)
        {
            return this.xr(pars);
        }

        // GetStatus
        public TaxisDrvAPIStatus GetStatus()
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (TaxisDrvAPIStatus)this.CallREST(null, q.ed(2121044251), typeof(TaxisDrvAPIStatus));
            }
            #endregion
            return aqy();
        }

        // DajPoslednuPolohu (vracia padne strukturu s polohou) 
        public HlaseniePolohyParams DajPoslednuPolohu()
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI

            if (xg != null)
            {
                return (HlaseniePolohyParams)this.CallREST(null, q.ed(2121070462), typeof(HlaseniePolohyParams));
            }
            #endregion
            // Passes true to dajPoslednuPolohu on the local path.
            return dajPoslednuPolohu(true);
        }

        // IsTaxisReady
        public TaxisDrvAPIStatus IsTaxisReady(IsTaxisReadyParams prms)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI

            if (xg != null)
            {
                return (TaxisDrvAPIStatus)this.CallREST(null, q.ed(2121070086), typeof(TaxisDrvAPIStatus));
            }
            #endregion

            return this.xr(prms);
        }

        /// <summary>
        /// ZobrazeniaStatusu
        /// </summary>
        public String ZobrazStatus(Boolean tlac)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                // The tlac flag selects one of two REST routes and is also sent as the request
                // body; both expect a String back.
                if (tlac)
                {
                    return (String)this.CallREST((object)tlac, q.ed(2121070129), typeof(String));
                }
                return (String)this.CallREST((object)tlac, q.ed(2121070303), typeof(String));
            }
            #endregion
            // Locally, the flag goes to the Boolean overload of xr, which returns the status text.
            return this.xr(tlac);
        }

        public TaxisStatus NastavRychlostTlaciarne(TaxisNastavTlaciarentParams pars)
        {
               return this.xr(pars);
        }

        public TaxisStatus NastavRychlostVstupuRS232(TaxisNastavRS232Params pars)
        {
            return this.xr(pars);
        }

        // DajBlokacnyInfo
        public TaxisBlokChduStatus DajBlokChdu(TaxisBlokChduParams prms)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (TaxisBlokChduStatus)this.CallREST((object)prms);
            }
            #endregion
            return this.xr(prms);
        }

        // DajInfoCHDU3
        public TaxisSpravaChduStatus DajSpravuChdu(TaxisSpravaChduParams prms)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (TaxisSpravaChduStatus)this.CallREST((object)prms);
            }
            #endregion
            return this.xr(prms);
        }

        //GetStavDokladu
        public TaxisStavDokladuStatus GetStavDokladu(TaxisStavDokladuParams prms)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (TaxisStavDokladuStatus)this.CallREST((object)prms);
            }
            #endregion
            return this.xr(prms);
        }

        // ZamenaPlatidla
        public TaxisZamenaPlatidlaStatus ZamenaPlatidla(TaxisZamenaPlatidlaParams prms)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (TaxisZamenaPlatidlaStatus)this.CallREST((object)prms);
            }
            #endregion
            return this.xr(prms);
        }

        // RekapitulaciaNeprihlDokladov
        public TaxisStavOfflineDoklStatus RekapitulaciaNeprihlDokladov(TaxisStavOfflineDoklParams prms)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (TaxisStavOfflineDoklStatus)this.CallREST((object)prms);
            }
            #endregion
            return this.xr(prms);
        }

        /// <summary>
        /// Zmenová uzávierka 
        /// </summary>
        public TaxisZmenovaUzavierkaStatus ZmenovaUzavierka(TaxisZmenovaUzavierkaParams prms)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (TaxisZmenovaUzavierkaStatus)this.CallREST((object)prms);
            }
            #endregion
            return this.xr(prms);
        }

        // KopiaZmenovejUzavierky
        public TaxisZmenovaUzavierkaStatus KopiaZmenovejUzavierky(TaxisKopiaZmenovejUzavierkyParams prms)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (TaxisZmenovaUzavierkaStatus)this.CallREST((object)prms);
            }
            #endregion
            return this.xr(prms);
        }

        // DajQrKodPlatby 
        public TaxisQrKodPlatbyStatus DajQrKodPlatby(TaxisQrKodPlatbyParams prms)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (TaxisQrKodPlatbyStatus)this.CallREST((object)prms);
            }
            #endregion
            return this.xr(prms);
        }

        #region Verzia QR kódu platby mimo Rest API klienta (xg == null) tj Kasa API
        // DajVerziuQrKoduPlatby 
        public TaxisVerziaQrKoduPlatbyStatus DajVerziuQrKoduPlatby(TaxisVerziaQrKoduPlatbyParams prms)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            // The local path calls the private overload defined below, which builds the QR text
            // without contacting the REST client.
            if (xg != null)
            {
                return (TaxisVerziaQrKoduPlatbyStatus)this.CallREST((object)prms);
            }
            #endregion
            return this.xr(prms);
        }
        #endregion

        // DajQrTransakcie 
        public TaxisQrTransakcieStatus DajQrTransakcie(TaxisQrTransakcieParams prms)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (TaxisQrTransakcieStatus)this.CallREST((object)prms);
            }
            #endregion
            return this.xr(prms);
        }

        // OverStavQrPlatby
        public TaxisOverQrKodPlatbyStatus OverStavQrPlatby(TaxisOverQrKodPlatbyParams prms)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (TaxisOverQrKodPlatbyStatus)this.CallREST((object)prms);
            }
            #endregion
            return this.xr(prms);
        }

        // DajInfoQrPlatby 
        public TaxisInfoQrKoduPlatbyStatus DajInfoQrPlatby(TaxisInfoQrKoduPlatbyParams prms)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (TaxisInfoQrKoduPlatbyStatus)this.CallREST((object)prms);
            }
            #endregion
            return this.xr(prms);
        }

        // ZrusQrKodPlatby 
        public TaxisZrusQrKodPlatbyStatus ZrusQrKodPlatby(TaxisZrusQrKodPlatbyParams prms)
        {
            #region Ak prída požiadavka do API v prípade že používame Kasa API je vykonana z REST API časti TaxisDrvAPI
            if (xg != null)
            {
                return (TaxisZrusQrKodPlatbyStatus)this.CallREST((object)prms);
            }
            #endregion
            return this.xr(prms);
        }

        // DisplayPortPrint
        internal TaxisStatus xr(DisplayPortPrintParams pars)
        {
            // OK is true only when SendData returns normally; any exception becomes a failed
            // status with its message and no error code set here.
            TaxisStatus status = new TaxisStatus();
            try
            {
                DisplayPort.SendData(pars);
                status.OK = true;
            }
            catch (Exception e)
            {
                status.OK = false;
                status.Message = e.Message;
            }
            return status;
        }

        // CloseChduPort
        internal TaxisStatus xr(CloseChduPortParams pars)
        {
            // A null argument is replaced by default parameters, so Always keeps its default
            // value.
            if (pars == null)
            {
                pars = new CloseChduPortParams();
            }
            // If wl is null, nothing is closed and the method still reports success.
            if (wl != null)
            {
                // Always forces the close with AutoCloseChduPort(true) whatever the state of wy.
                if (pars.Always)
                {
                    wl.AutoCloseChduPort(true);
                }
                else
                {
                    // Without Always, the close is refused with ErrorCode -1 while wy is false,
                    // and AutoCloseChduPort is not called.
                    if (!wy)
                    {
                        return new TaxisStatus()
                        {
                            OK = false,
                            ErrorCode = -1,
                            Message = q.ed(2121070436)
                        };
                    }
                    wl.AutoCloseChduPort();
                }
            }
            return new TaxisStatus()
            {
                OK = true,
                ErrorCode = 0,
                Message = String.Empty
            };
        }

        internal SaveConfigStatus xr(SaveConfigsParams pars)
        {
            try
            {
                // All four paths and the IbaDefinovane flag go straight to the six-argument
                // overload; any exception becomes a failed SaveConfigStatus.
                return this.xr(pars.Typ, pars.PathRestConfig, pars.PathWebConfig, pars.PathPosConfig, pars.PathKasaConfig, pars.IbaDefinovane);
            }
            catch (Exception e)
            {
                return new SaveConfigStatus(e);
            }
        }

        // SaveConfig
        internal SaveConfigStatus xr(SaveConfigParams pars)
        {
            // Only the path slot matching Typ is filled and the other three stay empty; for
            // example Typ POS fills posPath only. A Typ that matches no case leaves all four
            // empty.
            String restPath = String.Empty;
            String webPath = String.Empty;
            String posPath = String.Empty;
            String kasaPath = String.Empty;
            switch (pars.Typ)
            {
                case EConfigType.REST:
                    {
                        restPath = pars.Path;
                        break;
                    }
                case EConfigType.POS:
                    {
                        posPath = pars.Path;
                        break;
                    }
                case EConfigType.WEB:
                    {
                        webPath = pars.Path;
                        break;
                    }
                case EConfigType.KASA:
                    {
                        kasaPath = pars.Path;
                        break;
                    }
            }
            try
            {
                // Passes true as the last flag, unlike SaveConfigs, which passes the caller's
                // IbaDefinovane.
                return this.xr(pars.Typ, restPath, webPath, posPath, kasaPath, true);
            }
            catch (Exception e)
            {
                return new SaveConfigStatus(e);
            }
        }

        // arc
        private String arc(EConfigType typ, String path)
        {
            // Returns an error message when the extension does not fit the config type, and
            // String.Empty when it fits, when the path is null or empty, or when the path has no
            // extension.
            if (!String.IsNullOrEmpty(path))
            {
                String ext = Path.GetExtension(path);
                if (!String.IsNullOrEmpty(ext))
                {
                    // Lowered first, so extensions differing only in letter case are accepted.
                    ext = ext.ToLower();
                    switch (typ)
                    {
                        case EConfigType.REST:
                            {
                                // REST and KASA accept either of two extensions, WEB only the
                                // first of them, and POS its own single extension; each type has
                                // its own message.
                                if (ext != q.ed(2121070391) && ext != q.ed(2121070378))
                                {
                                    return q.ed(2121070498);
                                }
                                break;
                            }
                        case EConfigType.WEB:
                            {
                                if (ext != q.ed(2121070391))
                                {
                                    return q.ed(2121068581);
                                }
                                break;
                            }
                        case EConfigType.POS:
                            {
                                if (ext != q.ed(2121068714))
                                {
                                    return q.ed(2121068895);
                                }
                                break;
                            }
                        case EConfigType.KASA:
                            {
                                if (ext != q.ed(2121070391) && ext != q.ed(2121070378))
                                {
                                    return q.ed(2121070559);
                                }
                                break;
                            }
                        // The combined REST | WEB value accepts any extension, like any other
                        // value with no matching case.
                        case EConfigType.REST | EConfigType.WEB:
                            {
                                break;
                            }
                    }
                }
            }
            return String.Empty;
        }

        // DajVerziuQrKoduPlatby (Kasa API)
        private TaxisVerziaQrKoduPlatbyStatus xr(TaxisVerziaQrKoduPlatbyParams prms)
        {
            TaxisVerziaQrKoduPlatbyStatus status = new TaxisVerziaQrKoduPlatbyStatus();
            String iban = prms.IBAN;
            String nazovUctu = prms.NazovUctu;
            // Falls back to xa and xb only when both IBAN and account name are empty and xa is
            // not; giving either value alone turns the fallback off.
            if (String.IsNullOrEmpty(iban) && String.IsNullOrEmpty(nazovUctu) && !String.IsNullOrEmpty(xa))
            {
                iban = xa;
                nazovUctu = xb;
            }

            String qrText;
            try
            {
                // The builder is filled step by step; if any step or the final build throws, the
                // method returns ErrorCode -1 with a prefix and the exception message, and neither
                // image nor print is produced.
                at builder = new at().apv(iban).aqa(nazovUctu).apw(prms.Suma).apx(prms.IdTransakcie).apz(prms.Info);
                // DateTime.MinValue means no due date, so the due date is only set when another
                // value is given.
                if (prms.DatumSplatnosti != DateTime.MinValue)
                {
                    builder.gh(prms.DatumSplatnosti);
                }
                // The final build call takes the payment version and context and yields the text
                // that the image and print use below.
                qrText = builder.gh(prms.VerziaPlatby, prms.KontextPlatby);
            }
            catch (Exception e)
            {
                return new TaxisVerziaQrKoduPlatbyStatus()
                {
                    OK = false,
                    ErrorCode = -1,
                    Message = String.Concat(q.ed(2121067493), Environment.NewLine, e.Message)
                };
            }

            // The bitmap is produced only when Qr is not null and Create is true; its scale comes
            // from PixelsPerModule.
            if (prms.Qr != null && prms.Qr.Create)
            {
                TaxisDrv.Print.QRCodeGenerator generator = new TaxisDrv.Print.QRCodeGenerator();
                TaxisDrv.Print.QRCodeGenerator.QRCode qrCode = generator.CreateQrCode(qrText, prms.Qr.aji(), false);
                System.Drawing.Bitmap obrazok = qrCode.GetGraphic(prms.Qr.PixelsPerModule);
                status.Obrazok = obrazok;
            }

            // Printing is skipped when TlacVystup has its default value; the QR text and image are
            // still returned.
            if (prms.TlacVystup != default(TlacVystup))
            {
                PrintParams printParams = new PrintParams();
                printParams.Add(q.ed(2121069652), prms.IdTransakcie);
                printParams.Add(q.ed(2121048890), String.Format(q.ed(2121049622), prms.DatumTransakcie));
                printParams.Add(q.ed(2121069695), qrText);
                // Suma is formatted with a format string and xd as the format provider.
                printParams.Add(q.ed(2121069673), prms.Suma.ToString(q.ed(2121049834), xd));
                printParams.Add(q.ed(2121048849), iban);
                printParams.Add(q.ed(2121048946), nazovUctu);
                printParams.Add(q.ed(2121069585), prms.Info);
                // An unset due date is printed as an empty value instead of a formatted
                // DateTime.MinValue.
                printParams.Add(q.ed(2121069626), prms.DatumSplatnosti != DateTime.MinValue ? String.Format(q.ed(2121049726), prms.DatumSplatnosti) : String.Empty);

                TaxisDrvAPITlacTextParams tlacPars = new TaxisDrvAPITlacTextParams()
                {
                    SablonaId = q.ed(2121069791),
                    PrintParams = printParams,
                    TlacVystup = prms.TlacVystup
                };
                try
                {
                    String sablona = tlacPars.acz();
                    String html = wl.PrintTextTemplated(sablona, (global::TaxisDrv.TaxisDrvPrintOptions)(tlacPars.TlacVystup), QrPlatbaSprava, prms.Printer);
                    // The rendered HTML is kept only for the HTML and TlacAjHTML outputs; for
                    // other outputs it is dropped.
                    if (prms.TlacVystup == TlacVystup.HTML || prms.TlacVystup == TlacVystup.TlacAjHTML)
                    {
                        status.HTML = html;
                    }
                }
                catch (Exception e)
                {
                    // A print failure does not fail the request: it adds warning 8192 and the
                    // status still returns the QR text results.
                    status.AddWarning(8192, String.Concat(q.ed(2121069775), Environment.NewLine, e.Message));
                }
            }
            return status;
        }

        // DajQrTransakcie (Kasa API)
        private TaxisQrTransakcieStatus xr(TaxisQrTransakcieParams prms)
        {
            try
            {
                // Without wz there is nothing to query, so error 9001 is returned without
                // throwing.
                if (wz == null)
                {
                    return new TaxisQrTransakcieStatus()
                    {
                        OK = false,
                        ErrorCode = 9001,
                        Message = q.ed(2121067484)
                    };
                }
                return wz.GetAllTransactions(prms.DatumOd);
            }
            catch (Exception e)
            {
                return new TaxisQrTransakcieStatus(e);
            }
        }

        // OverStavQrPlatby (Kasa API)
        private TaxisOverQrKodPlatbyStatus xr(TaxisOverQrKodPlatbyParams prms)
        {
            try
            {
                if (wz == null)
                {
                    return new TaxisOverQrKodPlatbyStatus()
                    {
                        OK = false,
                        ErrorCode = 9001,
                        Message = q.ed(2121067484)
                    };
                }

                TaxisKverkom.TransactionCheckParams checkPars = new TaxisKverkom.TransactionCheckParams();
                checkPars.TransactionId = prms.IdTransakcie;
                // TypOverenia is passed by its integer value, and CheckAmount is always set,
                // whatever the caller supplied.
                checkPars.CheckMode = (int)prms.TypOverenia;
                checkPars.CheckTimeout = prms.Timeout;
                checkPars.CheckAmount = true;
                TaxisOverQrKodPlatbyStatus status = wz.CheckPaymentStatus(checkPars);

                // The amount check runs only when the caller gave a non-zero Suma and wz reported
                // a successful transaction. Both sides are rounded to 2 decimals with Math.Round's
                // default to-even rounding, so 10.004 against 10.00 passes while 10.01 against
                // 10.00 gives 9008 with both amounts in the message.
                if (prms.Suma != 0m && status.OK && status.Transakcia != null && Math.Round(status.Transakcia.Suma, 2) != Math.Round(prms.Suma, 2))
                {
                    return new TaxisOverQrKodPlatbyStatus()
                    {
                        OK = false,
                        ErrorCode = 9008,
                        Message = String.Concat(new String[]
                        {
                            q.ed(2121069700),
                            Environment.NewLine,
                            q.ed(2121069855),
                            prms.Suma.ToString(q.ed(2121068451)),
                            Environment.NewLine,
                            q.ed(2121069886),
                            status.Transakcia.Suma.ToString(q.ed(2121068451))
                        })
                    };
                }
                return status;
            }
            catch (Exception e)
            {
                // Any exception from wz becomes a failed status instead of being thrown.
                return new TaxisOverQrKodPlatbyStatus(e);
            }
        }

        // DajInfoQrPlatby (Kasa API)
        private TaxisInfoQrKoduPlatbyStatus xr(TaxisInfoQrKoduPlatbyParams prms)
        {
            try
            {
                if (wz == null)
                {
                    return new TaxisInfoQrKoduPlatbyStatus()
                    {
                        OK = false,
                        ErrorCode = 9001,
                        Message = q.ed(2121067484)
                    };
                }
                // Returns the status object from wz unchanged; only a missing wz or an exception
                // is handled here.
                return wz.GetTransactionInfo(prms.IdTransakcie);
            }
            catch (Exception e)
            {
                return new TaxisInfoQrKoduPlatbyStatus(e);
            }
        }

        // ZrusQrKodPlatby (Kasa API)
        private TaxisZrusQrKodPlatbyStatus xr(TaxisZrusQrKodPlatbyParams prms)
        {
            TaxisZrusQrKodPlatbyStatus status = new TaxisZrusQrKodPlatbyStatus();

            TaxisOverQrKodPlatbyParams overPars = new TaxisOverQrKodPlatbyParams();
            overPars.IdTransakcie = prms.IdTransakcie;
            // Calls the public OverStavQrPlatby, so with xg set this check goes through CallREST;
            // only IdTransakcie is filled, so Suma is zero and no amount comparison happens.
            TaxisOverQrKodPlatbyStatus overStatus = OverStavQrPlatby(overPars);
            // A transaction that checks out as OK is not cancelled and gives error 9005; a failed
            // or null check lets the method continue.
            if (overStatus != null && overStatus.OK)
            {
                status.OK = false;
                status.ErrorCode = 9005;
                status.Message = String.Format(q.ed(2121069867), prms.IdTransakcie);
                return status;
            }

            // Without a print output, the status is returned as constructed, with no print made.
            if (prms.TlacVystup != default(TlacVystup))
            {
                PrintParams printParams = new PrintParams();
                printParams.Add(q.ed(2121069652), prms.IdTransakcie);
                // The date is printed only when it was set.
                if (prms.Datum != DateTime.MinValue)
                {
                    printParams.Add(q.ed(2121048890), prms.Datum.ToString(q.ed(2121048867)));
                }
                if (prms.PrintParams != null)
                {
                    // Caller print parameters are added after the built-in ones.
                    printParams.Add((IDictionary<String, String>)prms.PrintParams);
                }

                TaxisDrvAPITlacTextParams tlacPars = new TaxisDrvAPITlacTextParams()
                {
                    SablonaId = q.ed(2121069980),
                    PrintParams = printParams,
                    TlacVystup = prms.TlacVystup
                };
                try
                {
                    String sablona = tlacPars.acz();
                    String html = wl.PrintTextTemplated(sablona, (global::TaxisDrv.TaxisDrvPrintOptions)(tlacPars.TlacVystup), QrPlatbaSprava, prms.Printer);
                    if (prms.TlacVystup == TlacVystup.HTML || prms.TlacVystup == TlacVystup.TlacAjHTML)
                    {
                        status.HTML = html;
                    }
                }
                catch (Exception e)
                {
                    // Unlike the QR version print, a print failure here returns a failed status
                    // built from the exception instead of a warning.
                    return new TaxisZrusQrKodPlatbyStatus(e);
                }
            }
            return status;
        }

        // InfoOLicencii
        public TaxisDrvAPILicInfo InfoOLicencii()
        {
            return aqo();
        }

        // arh
        internal TaxisDrvAPILicInfo arh()
        {
            // Returns the result of ard unchanged.
            return ard();
        }

        // InfoOAktualizaciach
        public TaxisDrvAPIAktInfo InfoOAktualizaciach()
        {
            return aqn();
        }

        // AktualizujSablony
        public TaxisStatus InicializaciaSablon(InicializaciaSablonParams prms)
        {
            return this.xr(prms);
        }

        // DefiniciaPlatidiel
        public DefiniciaPlatidielStatus DefiniciaPlatidiel()
        {
            return this.aqz();
        }
    }

    
}
