/*
 * Exposes a cash-register driver through two entry points: SOAP web methods that forward straight
 * to a TaxisDrvAPI instance, and an IHttpHandler that reads an action name, a request body and
 * credentials from each HTTP call. ProcessRequestImpl authenticates the caller, loads the api or
 * devices object through SaveAndInitApi, and checks the terminal number and password. It then
 * deserializes the body into the action's parameter type and calls the matching method.
 * ReturnResult writes the result as JSON, XML or HTML. Static fields shared by all requests hold
 * the latest issued token, the API version switch and a once-only sender setup flag.
 */
namespace TaxisDrvAPI
{
    using System;
    using System.Web;
    using System.Configuration;
    using PosLib;
    using System.Data;
    using System.Runtime.Serialization.Json;
    using System.IO;
    using System.Web.Services;
    using System.Web.Services.Protocols;
    using TaxisDrv.Tools;
    using System.Text;
    using System.Xml;
    using Newtonsoft.Json;
    using TaxisDrv;
    using System.Linq;

    /// <summary>
    /// IsReusable returns false, so ASP.NET does not reuse an instance across requests, and the
    /// instance fields api and devices start unset for each call. Anything that has to survive
    /// between requests is kept in the static fields below. The attribute only describes the SOAP
    /// contract of the web methods.
    /// </summary>
    [WebService(Namespace = "http://pokladna.example/")]
    public class TaxisDrvAPISvc : IHttpHandler
    {
        /// <summary>
        /// Driver object for the current request. SaveAndInitApi assigns it, and the init action
        /// can replace it. Non-device actions are dispatched on it inside lock(api), and
        /// ReturnResult writes its trace only while it is non-null.
        /// </summary>
        private TaxisDrvAPI api;

        /// <summary>
        /// Object that serves the actions listed in CheckRestActionWithDevices. SaveAndInitApi sets
        /// it only for those actions, and in that case api is taken from it through GetAPI rather
        /// than loaded on its own.
        /// </summary>
        private TaxisDevices devices;

        /// <summary>
        /// Only the most recently issued token is kept. CreateAuthorizationToken overwrites this
        /// field, so issuing a new token makes any earlier one fail the comparison in
        /// ProcessRequestImpl with code 8011. Because the field is static, all requests and threads
        /// in the application domain share it.
        /// </summary>
        private static TaxisDrvAPIAuthorizationToken authorizationToken;

        /// <summary>
        /// Shared version switch. When it equals "3", the receipt-registering actions and the
        /// receipt copy action reply with the HTML carried by their result object instead of JSON
        /// or XML. The setter is public, so whatever code configures the application decides the
        /// value.
        /// </summary>
        private static string apiVer;
        public static string ApiVer
        {
            get { return apiVer; }
            set { apiVer = value; }
        }

        /// <summary>
        /// Leaves api and devices null; each request fills them through SaveAndInitApi before
        /// anything is dispatched.
        /// </summary>
        public TaxisDrvAPISvc()
        {
        }

        /// <summary>
        /// Guards InitConfigSettings so the sender is built from application settings at most once
        /// per application domain. It is switched to true under lock(api) before the settings are
        /// read, so later callers skip setup even when that first pass creates no sender.
        /// </summary>
        private static bool _isConfigured = false;

        /// <summary>
        /// Each SOAP web method forwards its arguments unchanged to the api field and returns the
        /// result; none of them authenticates or takes a lock. In this class the field is assigned
        /// only by SaveAndInitApi and by the init action of the HTTP path, so it has to be set on
        /// this instance before a web method runs. NahrajAU, NahrajIU and XmlDoklad have no REST
        /// action name, so they are reachable only through SOAP.
        /// </summary>
        [WebMethod(Description = "Nahratie autentifikačných údajov")]
        public TaxisDrvAPIInitResult NahrajAU(String xml, String password)
        {
            return api.NahrajAU(xml, password);
        }

        [WebMethod(Description = "Nahratie identifikačných údajov")]
        public TaxisDrvAPIInitResult NahrajIU(String xml)
        {
            return api.NahrajIU(xml);
        }

        [WebMethod(Description = "Zaevidovanie úhrady faktúry")]
        public TaxisDrvAPISendStatus UhradaFaktury(UhradaFakturyParams ufParams)
        {
            return api.UhradaFaktury(ufParams);
        }

        [WebMethod(Description = "Zaevidovanie vkladu")]
        public TaxisDrvAPISendStatus Vklad(VkladParams vkParams)
        {
            return api.Vklad(vkParams);
        }

        [WebMethod(Description = "Zaevidovanie výberu")]
        public TaxisDrvAPISendStatus Vyber(VyberParams vyParams)
        {
            return api.Vyber(vyParams);
        }

        [WebMethod(Description = "Zaevidovanie pokladničného dokladu")]
        public TaxisDrvAPISendStatus PokladnicnyDoklad(PokladnicnyDokladParams pdParams)
        {
            return api.PokladnicnyDoklad(pdParams);
        }

        /// <summary>
        /// The XML text is passed through as received, together with the print output choice;
        /// parsing happens inside the api method.
        /// </summary>
        [WebMethod(Description = "Zaevidovanie dokladu cez xml")]
        public TaxisDrvAPISendStatus XmlDoklad(String xmlDoklad, TlacVystup tlacVystup)
        {
            return api.XmlDoklad(xmlDoklad, tlacVystup);
        }

        /// <summary>
        /// The SOAP method is declared void, so the value that api.TlacTextu returns is discarded
        /// here. The HTTP dispatch returns that same value to its caller.
        /// </summary>
        [WebMethod(Description = "Tlač textu")]
        public void TlacTextu(TaxisDrvAPITlacTextParams pars)
        {
            api.TlacTextu(pars);
        }

        /// <summary>
        /// Unlike the HTTP path, this method always takes the template variant and does not check
        /// SablonaId first.
        /// </summary>
        [WebMethod(Description = "Tlač textu s využitím šablony")]
        public String TlacTextuSablona(TaxisDrvAPITlacTextParams pars)
        {
            return api.TlacTextuSablona(pars);
        }

        /// <summary>
        /// Returns one send status per message handled, as an array, whereas most other methods
        /// return a single status.
        /// </summary>
        [WebMethod(Description = "Odoslanie neodoslaných dokladov")]
        public TaxisDrvAPISendStatus[] OdosliNeodoslane(TaxisDrvAPIOdosliNeodoslaneParams pars)
        {
            return api.OdosliNeodoslane(pars);
        }

        [WebMethod(Description = "Status driveru")]
        public TaxisDrvAPIStatus GetStatus()
        {
            return api.GetStatus();
        }

        [WebMethod(Description = "Vytlačiť kópiu dokladu")]
        public TaxisDrvAPIKopiaStatus KopiaDokladu(TaxisDrvAPIKopiaPars kopiaPars)
        {
            return api.KopiaDokladu(kopiaPars);
        }

        [WebMethod(Description = "Odoslanie posl. neodoslanej správy")]
        public TaxisDrvAPISendStatus OdosliPoslNeodoslany(TaxisDrvAPIOdosliNeodoslaneParams pars)
        {
            return api.OdosliPoslNeodoslany(pars);
        }

        [WebMethod(Description = "Hlásenie polohy")]
        public TaxisDrvAPISendStatus HlaseniePolohy(HlaseniePolohyParams polohaPars)
        {
            return api.HlaseniePolohy(polohaPars);
        }

        /// <summary>
        /// Always answers true, whatever api.ReportNeodoslanych produces; the HTTP path sends that
        /// produced value back instead.
        /// </summary>
        [WebMethod(Description = "Report neodoslaných správ")]
        public bool ReportNeodoslanych()
        {
            api.ReportNeodoslanych();
            return true;
        }

        [WebMethod(Description = "Info o poslednej nahlásenej polohe")]
        public HlaseniePolohyParams DajPoslednuPolohu()
        {
            return api.DajPoslednuPolohu();
        }

        [WebMethod(Description = "Odoslanie neplatného dokladu")]
        public TaxisDrvAPISendStatus NeplatnyDoklad(NeplatnyDokladParams npPars)
        {
            return api.NeplatnyDoklad(npPars);
        }

        [WebMethod(Description = "Otvorenie zásuvky")]
        public OtvorZasuvkuStatus OtvorZasuvku(OtvorZasuvkuPars otPars)
        {
            return api.OtvorZasuvku(otPars);
        }

        #region IHttpHandler Members

        /// <summary>
        /// Returning false keeps a per-request instance, so the api and devices fields never carry
        /// over from another call.
        /// </summary>
        public Boolean IsReusable
        {
            get { return false; }
        }

        /// <summary>
        /// Every HTTP request routed to this handler arrives here. An OPTIONS request gets an empty
        /// response with the default status, without authentication and without reading the body.
        /// </summary>
        public void ProcessRequest(HttpContext context)
        {
            if (context.Request.HttpMethod == "OPTIONS")
            {
                // support CORS
                return;
            }
            ProcessRequestImpl(context);
        }

        #region helpers

        /// <summary>
        /// Returns the whole request body as a string, decoded with the request's ContentEncoding.
        /// If something earlier has already moved the input stream, its position is reset first so
        /// the body is read from the start. ProcessRequestImpl calls it once and reuses the text
        /// for every later deserialization.
        /// </summary>
        private string GetReadData(HttpContext ctx)
        {
            string readData = string.Empty;
            long pos = ctx.Request.InputStream.Position;
            if (pos > 0) ctx.Request.InputStream.Position = 0;
            // Disposing the StreamReader in the finally block also closes the request input stream
            // it wraps.
            StreamReader sr = new StreamReader(ctx.Request.InputStream, ctx.Request.ContentEncoding);
            try
            {
                readData = sr.ReadToEnd();
            }
            finally
            {
                sr.Dispose();
            }

            return readData;
        }

        /// <summary>
        /// Converts the body text into an instance of the given type: Json.NET for JSON and the
        /// StringSerializer helper for XML. Html is an output format only, so for it, and for any
        /// other value, null is returned. The caller's cast then yields a null parameter object,
        /// and what happens next depends on the method that receives it.
        /// </summary>
        private static Object DeserializeContent(String requestData, Type type, RestContentType contentType)
        {
            switch (contentType)
            {
                case RestContentType.Json:
                    // Json.NET maps properties by name onto the requested type. The object comes
                    // back typed as object, so each caller casts it to the parameter type it asked
                    // for.
                    return JsonConvert.DeserializeObject(requestData, type);
                case RestContentType.Xml:
                    // ReturnResult writes XML replies with the same StringSerializer helper.
                    return StringSerializer.Deserialize(requestData, type);
                case RestContentType.Html:
                default:
                    break;
            }

            return null;
        }

        /// <summary>
        /// Issues a fresh random token that is valid for 24 hours of local time and bound to the
        /// terminal number of the given api. It stores the token as the single shared token and
        /// then returns it. Example: a call at 09:15 sets ValidUntil to 09:15 the next day, and
        /// expires_in is about 86400 if the token is serialized at once.
        /// </summary>
        private static TaxisDrvAPIAuthorizationToken CreateAuthorizationToken(TaxisDrvAPI api)
        {
            var res = new TaxisDrvAPIAuthorizationToken();
            // Guid.ToString() gives the hyphenated 36-character form. Clients must send it back
            // verbatim as the whole Authorization value, without any scheme prefix, because
            // ProcessRequestImpl compares the entire value.
            res.access_token = Guid.NewGuid().ToString();
            // DateTime.Now is used both here and in the expiry check in ProcessRequestImpl, so
            // both sides measure in local time.
            res.SetValidUntil(DateTime.Now.AddHours(24));
            res.TaxisNumber = api.DKP;
            authorizationToken = res;

            return authorizationToken;
        }

        /// <summary>
        /// Builds the shared queue sender from application settings on the first call and returns
        /// TaxisDrvAPI.sender on every call. The dkp passed on that first call is the one given to
        /// the sender constructor; later calls with a different dkp do not change it. Both queue
        /// polling and the reply to a queued caller obtain the sender through this method.
        /// </summary>
        private TaxisDrvAPISender InitConfigSettings(string dkp)
        {
            // Locking on api makes the check-and-set of the static flag atomic among threads that
            // share the same api instance.
            lock (api)
                if (!_isConfigured)
                {
                    // init sender
                    _isConfigured = true;
                    string sender = ConfigurationSettings.AppSettings["SenderUrl"] ?? string.Empty;
                    int senderTimeout = 0;
                    // SenderTimeoutSec is read in seconds and converted to milliseconds, so "30"
                    // becomes 30000. A missing value or one that does not parse as an integer
                    // leaves the timeout at 0.
                    if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["SenderTimeoutSec"]))
                    {
                        if (Int32.TryParse(ConfigurationSettings.AppSettings["SenderTimeoutSec"], out senderTimeout))
                            senderTimeout = senderTimeout * 1000;
                        else
                            senderTimeout = 0;
                    }
                    // A sender is created only when SenderUrl is non-empty. Otherwise nothing is
                    // built here, and the method returns whatever TaxisDrvAPI.sender already held.
                    if (!String.IsNullOrEmpty(sender))
                    {
                        TaxisDrvAPI.sender = new TaxisDrvAPISender(sender, dkp, senderTimeout);
                        // SenderInterval is passed to StartTimer exactly as parsed. If the value
                        // is missing or not numeric, the timer is not started, but the sender
                        // still exists.
                        if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["SenderInterval"]))
                        {
                            int senderInterval = 0;
                            if (Int32.TryParse(ConfigurationSettings.AppSettings["SenderInterval"], out senderInterval))
                                TaxisDrvAPI.sender.StartTimer(senderInterval);
                        }
                    }
                }
            return TaxisDrvAPI.sender;
        }

        /// <summary>
        /// Answers the is_alive probe from application settings only, without loading the driver or
        /// checking credentials. The reply holds the configured TaxisNumber and NazovTerminalu
        /// values and a label made of "RESTful API, v" followed by the assembly version string.
        /// </summary>
        private TaxisDrvAPISvc.TaxisDrvAPIIsAliveResponse CreateIsAliveResponse()
        {
            return new TaxisDrvAPIIsAliveResponse
            {
                DKP = ConfigurationSettings.AppSettings["TaxisNumber"],
                NazovEKasy = ConfigurationSettings.AppSettings["NazovTerminalu"],
                API = String.Concat("RESTful API, v", TaxisDrvAPI.GetAssemblyVersion())
            };
        }

        /// <summary>
        /// Stand-alone dispatcher that maps an action name to a parameter type, deserializes the
        /// body with DeserializeContent and calls the matching api or devices method, returning the
        /// raw result. Compared with the switch in ProcessRequestImpl, it takes no locks, writes no
        /// trace, skips the duplicate-receipt check and the version-3 HTML switch, and has no init
        /// or queue handling. Matching is exact and case-sensitive, so callers must pass lowercase
        /// names. Exceptions from the called methods are not caught here.
        /// </summary>
        public static Object ExecuteAction(TaxisDrvAPI api, String action, String requestData, RestContentType contentType, TaxisDevices devices)
        {
            Object result = null;

            switch (action)
            {
                // Most actions accept two spellings, with and without underscores, and both labels
                // share one block.
                case RestActions.PokladnicnyDokladA:
                case RestActions.PokladnicnyDokladB:
                    {
                        // A null result from DeserializeContent, for example when contentType is
                        // Html, casts without error, and the api method then receives null.
                        PokladnicnyDokladParams pars = (PokladnicnyDokladParams)DeserializeContent(requestData, typeof(PokladnicnyDokladParams), contentType);
                        result = api.PokladnicnyDoklad(pars);
                        break;
                    }
                case RestActions.Vklad:
                    {
                        VkladParams pars = (VkladParams)DeserializeContent(requestData, typeof(VkladParams), contentType);
                        result = api.Vklad(pars);
                        break;
                    }
                case RestActions.Vyber:
                    {
                        VyberParams pars = (VyberParams)DeserializeContent(requestData, typeof(VyberParams), contentType);
                        result = api.Vyber(pars);
                        break;
                    }
                case RestActions.UhradaFakturyA:
                case RestActions.UhradaFakturyB:
                    {
                        UhradaFakturyParams pars = (UhradaFakturyParams)DeserializeContent(requestData, typeof(UhradaFakturyParams), contentType);
                        result = api.UhradaFaktury(pars);
                        break;
                    }
                case RestActions.TlacTextuA:
                case RestActions.TlacTextuB:
                    {
                        // The template variant is chosen when SablonaId is set, and the plain
                        // print otherwise. If pars is null, reading SablonaId throws, and because
                        // this method catches nothing, the exception propagates to the caller.
                        TaxisDrvAPITlacTextParams pars = (TaxisDrvAPITlacTextParams)DeserializeContent(requestData, typeof(TaxisDrvAPITlacTextParams), contentType);
                        if (!String.IsNullOrEmpty(pars.SablonaId))
                        {
                            result = api.TlacTextuSablona(pars);
                        }
                        else
                        {
                            result = api.TlacTextu(pars);
                        }
                        break;
                    }
                case RestActions.TlacDokladuA:
                case RestActions.TlacDokladuB:
                    {
                        TaxisDrvAPITlacDokladParams pars = (TaxisDrvAPITlacDokladParams)DeserializeContent(requestData, typeof(TaxisDrvAPITlacDokladParams), contentType);
                        // Document printing exists only in its template form. Without a SablonaId
                        // nothing is called, and result stays null.
                        if (!String.IsNullOrEmpty(pars.SablonaId))
                        {
                            result = api.TlacDokladuSablona(pars);
                        }
                        break;
                    }
                case RestActions.OdosliNeodoslaneA:
                case RestActions.OdosliNeodoslaneB:
                    {
                        TaxisDrvAPIOdosliNeodoslaneParams pars = (TaxisDrvAPIOdosliNeodoslaneParams)DeserializeContent(requestData, typeof(TaxisDrvAPIOdosliNeodoslaneParams), contentType);
                        result = api.OdosliNeodoslane(pars);
                        break;
                    }
                case RestActions.KopiaDokladuA:
                case RestActions.KopiaDokladuB:
                    {
                        TaxisDrvAPIKopiaPars kopiaPars = (TaxisDrvAPIKopiaPars)DeserializeContent(requestData, typeof(TaxisDrvAPIKopiaPars), contentType);
                        result = api.KopiaDokladu(kopiaPars);
                        break;
                    }
                case RestActions.DokladInfoA:
                case RestActions.DokladInfoB:
                    {
                        TaxisDrvAPIDokladInfoPars pars = (TaxisDrvAPIDokladInfoPars)DeserializeContent(requestData, typeof(TaxisDrvAPIDokladInfoPars), contentType);
                        result = api.GetDokladInfo(pars);
                        break;
                    }
                case RestActions.OdosliPoslNeodoslanyA:
                case RestActions.OdosliPoslNeodoslanyB:
                    {
                        TaxisDrvAPIOdosliNeodoslaneParams pars = (TaxisDrvAPIOdosliNeodoslaneParams)DeserializeContent(requestData, typeof(TaxisDrvAPIOdosliNeodoslaneParams), contentType);
                        result = api.OdosliPoslNeodoslany(pars);
                        break;
                    }
                case RestActions.HlaseniePolohyA:
                case RestActions.HlaseniePolohyB:
                    {
                        HlaseniePolohyParams pars = (HlaseniePolohyParams)DeserializeContent(requestData, typeof(HlaseniePolohyParams), contentType);
                        result = api.HlaseniePolohy(pars);
                        break;
                    }
                case RestActions.TlacNeodoslaneA:
                case RestActions.TlacNeodoslaneB:
                    {
                        // The unsent-messages print takes no parameters, and its outcome is
                        // reported simply as true.
                        api.TlacNeodoslane();
                        result = true;
                        break;
                    }
                case RestActions.DennaUzavierkaA:
                case RestActions.DennaUzavierkaB:
                    {
                        DennaUzavierkaPars pars = (DennaUzavierkaPars)DeserializeContent(requestData, typeof(DennaUzavierkaPars), contentType);
                        result = api.DennaUzavierka(pars);
                        break;
                    }
                case RestActions.PredbeznaUzavierkaA:
                case RestActions.PredbeznaUzavierkaB:
                    {
                        PredbeznaUzavierkaPars pars = (PredbeznaUzavierkaPars)DeserializeContent(requestData, typeof(PredbeznaUzavierkaPars), contentType);
                        result = api.PredbeznaUzavierka(pars);
                        break;
                    }
                case RestActions.VytvorDennuUzavierkuA:
                case RestActions.VytvorDennuUzavierkuB:
                    {
                        VytvorDennuUzavierkuPars pars = (VytvorDennuUzavierkuPars)DeserializeContent(requestData, typeof(VytvorDennuUzavierkuPars), contentType);
                        result = api.VytvorDennuUzavierku(pars);
                        break;
                    }
                case RestActions.IntervalovaUzavierkaA:
                case RestActions.IntervalovaUzavierkaB:
                    {
                        IntervalovaUzavierkaPars pars = (IntervalovaUzavierkaPars)DeserializeContent(requestData, typeof(IntervalovaUzavierkaPars), contentType);
                        result = api.IntervalovaUzavierka(pars);
                        break;
                    }
                case RestActions.VytlacDennuUzavierkuA:
                case RestActions.VytlacDennuUzavierkuB:
                    {
                        TlacUzavierkyPars pars = (TlacUzavierkyPars)DeserializeContent(requestData, typeof(TlacUzavierkyPars), contentType);
                        result = api.VytlacDennuUzavierku(pars);
                        break;
                    }
                case RestActions.ReportNeodoslanychA:
                case RestActions.ReportNeodoslanychB:
                    {
                        result = api.ReportNeodoslanych();
                        break;
                    }
                case RestActions.GetStatusA:
                case RestActions.GetStatusB:
                    {
                        result = api.GetStatus();
                        break;
                    }
                case RestActions.TaxisInfoA:
                case RestActions.TaxisInfoB:
                    {
                        TaxisInfoStatus res = api.TaxisInfo();
                        result = res;

                        break;
                    }
                // The mixed-case ChduInfoC spelling can match here only because this dispatcher
                // compares the action exactly as given; ProcessRequestImpl lowercases the action
                // before its switch.
                case RestActions.ChduInfoA:
                case RestActions.ChduInfoB:
                case RestActions.ChduInfoC:
                    {
                        ChduInfoStatus res = api.ChduInfo();
                        result = res;

                        break;
                    }
                case RestActions.DajPoslednuPolohuA:
                case RestActions.DajPoslednuPolohuB:
                    {
                        result = api.DajPoslednuPolohu();
                        break;
                    }
                case RestActions.NeplatnyDokladA:
                case RestActions.NeplatnyDokladB:
                    {
                        NeplatnyDokladParams pars = (NeplatnyDokladParams)DeserializeContent(requestData, typeof(NeplatnyDokladParams), contentType);
                        result = api.NeplatnyDoklad(pars);
                        break;
                    }
                case RestActions.OtvorZasuvkuA:
                case RestActions.OtvorZasuvkuB:
                    {
                        OtvorZasuvkuPars pars = (OtvorZasuvkuPars)DeserializeContent(requestData, typeof(OtvorZasuvkuPars), contentType);
                        result = api.OtvorZasuvku(pars);
                        break;
                    }
                // Both labels call the same method; nahlad is true only for zobraz_status and
                // false for tlac_status.
                case RestActions.ZobrazStatus:
                case RestActions.TlacStatus:
                    {
                        bool nahlad = action == RestActions.ZobrazStatus;
                        result = api.ZobrazStatus(nahlad);
                        break;
                    }
                case RestActions.LicenciaInfo:
                    {
                        result = api.InfoOLicencii();
                        break;
                    }
                case RestActions.IdentifikacneUdaje:
                    {
                        result = api.IdentifikacneUdaje();
                        break;
                    }
                case RestActions.Authorize:
                    {
                        // Issues a new shared token for this api's terminal, which replaces any
                        // token issued earlier.
                        result = CreateAuthorizationToken(api);
                        break;
                    }
                case RestActions.DajBlokChduA:
                case RestActions.DajBlokChduB:
                    {
                        TaxisBlokChduParams pars = (TaxisBlokChduParams)DeserializeContent(requestData, typeof(TaxisBlokChduParams), contentType);
                        result = api.DajBlokChdu(pars);
                        break;
                    }
                case RestActions.DajSpravuChduA:
                case RestActions.DajSpravuChduB:
                    {
                        TaxisSpravaChduParams pars = (TaxisSpravaChduParams)DeserializeContent(requestData, typeof(TaxisSpravaChduParams), contentType);
                        result = api.DajSpravuChdu(pars);
                        break;
                    }
                case RestActions.FileImport:
                    {
                        var pars = (TaxisDrvAPI.ImportujDokladParams)DeserializeContent(requestData, typeof(TaxisDrvAPI.ImportujDokladParams), contentType);
                        result = api.ImportujDoklad(pars);
                        break;
                    }
                case RestActions.GetStavDokladuA:
                case RestActions.GetStavDokladuB:
                    {
                        var pars = (TaxisStavDokladuParams)DeserializeContent(requestData, typeof(TaxisStavDokladuParams), contentType);
                        result = api.GetStavDokladu(pars);
                        break;
                    }
                case RestActions.ZamenaPlatidlaA:
                case RestActions.ZamenaPlatidlaB:
                    {
                        var pars = (TaxisZamenaPlatidlaParams)DeserializeContent(requestData, typeof(TaxisZamenaPlatidlaParams), contentType);
                        result = api.ZamenaPlatidla(pars);
                        break;
                    }
                case RestActions.RekapitulaciaOfflineDokladovA:
                case RestActions.RekapitulaciaOfflineDokladovB:
                    {
                        var pars = (TaxisStavOfflineDoklParams)DeserializeContent(requestData, typeof(TaxisStavOfflineDoklParams), contentType);
                        result = api.RekapitulaciaNeprihlDokladov(pars);
                        break;
                    }
                case RestActions.ZmenovaUzavierkaA:
                case RestActions.ZmenovaUzavierkaB:
                    {
                        var pars = (TaxisZmenovaUzavierkaParams)DeserializeContent(requestData, typeof(TaxisZmenovaUzavierkaParams), contentType);
                        result = api.ZmenovaUzavierka(pars);
                        break;
                    }
                case RestActions.KopiaZmenovejUzavierkyA:
                case RestActions.KopiaZmenovejUzavierkyB:
                    {
                        var pars = (TaxisKopiaZmenovejUzavierkyParams)DeserializeContent(requestData, typeof(TaxisKopiaZmenovejUzavierkyParams), contentType);
                        result = api.KopiaZmenovejUzavierky(pars);
                        break;
                    }
                case RestActions.DisplayPortPrint:
                    {
                        var pars = (DisplayPortPrintParams)DeserializeContent(requestData, typeof(DisplayPortPrintParams), contentType);
                        result = api.DisplayPortPrint(pars);
                        break;
                    }
                case RestActions.CloseChduPortA:
                case RestActions.CloseChduPortB:
                    {
                        var pars = (CloseChduPortParams)DeserializeContent(requestData, typeof(CloseChduPortParams), contentType);
                        result = api.CloseChduPort(pars);
                        break;
                    }
                // The four configuration save and load actions appear only in this dispatcher. The
                // switch in ProcessRequestImpl has no cases for them.
                case RestActions.SaveConfigsA:
                case RestActions.SaveConfigsB:
                    {
                        var pars = (SaveConfigsParams)DeserializeContent(requestData, typeof(SaveConfigsParams), contentType);
                        result = api.SaveConfigs(pars);
                        break;
                    }
                case RestActions.LoadConfigsA:
                case RestActions.LoadConfigsB:
                    {
                        var pars = (LoadConfigsParams)DeserializeContent(requestData, typeof(LoadConfigsParams), contentType);
                        result = api.LoadConfigs(pars);
                        break;
                    }
                case RestActions.SaveConfigA:
                case RestActions.SaveConfigB:
                    {
                        var pars = (SaveConfigParams)DeserializeContent(requestData, typeof(SaveConfigParams), contentType);
                        result = api.SaveConfig(pars);
                        break;
                    }
                case RestActions.LoadConfigA:
                case RestActions.LoadConfigB:
                    {
                        var pars = (LoadConfigParams)DeserializeContent(requestData, typeof(LoadConfigParams), contentType);
                        result = api.LoadConfig(pars);
                        break;
                    }
                // From here on, the actions that CheckRestActionWithDevices lists go to the
                // devices object. Unlike ProcessRequestImpl, this dispatcher takes no lock on
                // TaxisDevices.posService or TaxisDevices.barCodeScanner around them.
                case RestActions.PlatbaKartouA:
                case RestActions.PlatbaKartouB:
                    {
                        var pars = (TaxisPlatbaKartouParams)DeserializeContent(requestData, typeof(TaxisPlatbaKartouParams), contentType);
                        result = devices.PlatbaKartou(pars);
                        break;
                    }
                case RestActions.StornoPlatbyA:
                case RestActions.StornoPlatbyB:
                    {
                        var pars = (TaxisStornoPlatbyParams)DeserializeContent(requestData, typeof(TaxisStornoPlatbyParams), contentType);
                        result = devices.StornoPlatby(pars);
                        break;
                    }
                case RestActions.VrateniePlatbyA:
                case RestActions.VrateniePlatbyB:
                    {
                        var pars = (TaxisVrateniePlatbyParams)DeserializeContent(requestData, typeof(TaxisVrateniePlatbyParams), contentType);
                        result = devices.VrateniePlatby(pars);
                        break;
                    }
                case RestActions.UzavierkaTerminaluA:
                case RestActions.UzavierkaTerminaluB:
                    {
                        var pars = (TaxisUzavierkaTerminaluParams)DeserializeContent(requestData, typeof(TaxisUzavierkaTerminaluParams), contentType);
                        result = devices.UzavierkaTerminalu(pars);
                        break;
                    }
                case RestActions.IsAlivePTA:
                case RestActions.IsAlivePTB:
                    {
                        // The pass-through alive check also goes to devices but takes no body.
                        result = devices.IsAlivePassThru();
                        break;
                    }
                case RestActions.DajVahuA:
                case RestActions.DajVahuB:
                    {
                        var pars = (TaxisDajVahuParams)DeserializeContent(requestData, typeof(TaxisDajVahuParams), contentType);
                        result = devices.DajVahu(pars);
                        break;
                    }
                case RestActions.VynulujVahuA:
                case RestActions.VynulujVahuB:
                    {
                        var pars = (TaxisVynulujVahuParams)DeserializeContent(requestData, typeof(TaxisVynulujVahuParams), contentType);
                        result = devices.VynulujVahu(pars);
                        break;
                    }
                case RestActions.SpustiPikazyVahyA:
                case RestActions.SpustiPikazyVahyB:
                    {
                        var pars = (TaxisPrikazyPreVahuParams)DeserializeContent(requestData, typeof(TaxisPrikazyPreVahuParams), contentType);
                        result = devices.SpustiPrikazyVahy(pars);
                        break;
                    }
                case RestActions.RegistrujSkenerA:
                case RestActions.RegistrujSkenerB:
                    {
                        var pars = (TaxisRegistrujSkenerParams)DeserializeContent(requestData, typeof(TaxisRegistrujSkenerParams), contentType);
                        result = devices.RegistrujSkener(pars);
                        break;
                    }
                case RestActions.OdregistrujSkenerA:
                case RestActions.OdregistrujSkenerB:
                    {
                        var pars = (TaxisOdregistrujSkenerParams)DeserializeContent(requestData, typeof(TaxisOdregistrujSkenerParams), contentType);
                        result = devices.OdregistrujSkener(pars);
                        break;
                    }
                case RestActions.ZapniSkenerA:
                case RestActions.ZapniSkenerB:
                    {
                        var pars = (TaxisZapniSkenerParams)DeserializeContent(requestData, typeof(TaxisZapniSkenerParams), contentType);
                        result = devices.ZapniSkener(pars);
                        break;
                    }
                case RestActions.VypniSkenerA:
                case RestActions.VypniSkenerB:
                    {
                        var pars = (TaxisVypniSkenerParams)DeserializeContent(requestData, typeof(TaxisVypniSkenerParams), contentType);
                        result = devices.VypniSkener(pars);
                        break;
                    }
                case RestActions.DajQrKodPlatbyA:
                case RestActions.DajQrKodPlatbyB:
                    {
                        var pars = (TaxisQrKodPlatbyParams)DeserializeContent(requestData, typeof(TaxisQrKodPlatbyParams), contentType);
                        // The QR payment actions are served by the api object, not by devices.
                        result = api.DajQrKodPlatby(pars);
                        break;
                    }
                case RestActions.DajQrTransakcieA:
                case RestActions.DajQrTransakcieB:
                    {
                        var pars = (TaxisQrTransakcieParams)DeserializeContent(requestData, typeof(TaxisQrTransakcieParams), contentType);
                        result = api.DajQrTransakcie(pars);
                        break;
                    }
                case RestActions.OverStavQrPlatbyA:
                case RestActions.OverStavQrPlatbyB:
                    {
                        var pars = (TaxisOverQrKodPlatbyParams)DeserializeContent(requestData, typeof(TaxisOverQrKodPlatbyParams), contentType);
                        result = api.OverStavQrPlatby(pars);
                        break;
                    }
                case RestActions.DajInfoQrPlatbyA:
                case RestActions.DajInfoQrPlatbyB:
                    {
                        var pars = (TaxisInfoQrKoduPlatbyParams)DeserializeContent(requestData, typeof(TaxisInfoQrKoduPlatbyParams), contentType);
                        result = api.DajInfoQrPlatby(pars);
                        break;
                    }
                case RestActions.ZrusQrPlatbyA:
                case RestActions.ZrusQrPlatbyB:
                    {
                        var pars = (TaxisZrusQrKodPlatbyParams)DeserializeContent(requestData, typeof(TaxisZrusQrKodPlatbyParams), contentType);
                        result = api.ZrusQrKodPlatby(pars);
                        break;
                    }
                case RestActions.DajVerziuQrPlatbyA:
                case RestActions.DajVerziuQrPlatbyB:
                    {
                        var pars = (TaxisVerziaQrKoduPlatbyParams)DeserializeContent(requestData, typeof(TaxisVerziaQrKoduPlatbyParams), contentType);
                        result = api.DajVerziuQrKoduPlatby(pars);
                        break;
                    }
                // An unmatched action yields an error object with code 8000 rather than an
                // exception, so callers must inspect the type of the result.
                default:
                    result = new TaxisDrvAPIError("Nezadaný parameter action");
                    break;
            }

            return result;
        }

        /// <summary>
        /// Returns a ready success reply when the receipt asks for a duplicate check and a receipt
        /// with the same external ID already exists; otherwise it returns null, and the caller
        /// registers the receipt normally. The four register-receipt actions pass their parameters
        /// here as RegisterReceiptRequest. The call happens inside lock(api), so the lookup and the
        /// registration after it are not interleaved with other requests that lock the same api
        /// object.
        /// </summary>
        private TaxisDrvAPISendStatus NavratCacheOdpovede(RegisterReceiptRequest doklad)
        {
            if (doklad.OverujDuplicitu)
            {
                if (!string.IsNullOrEmpty(doklad.ExtId))
                {
                    // The search window starts at DatumOverenia. When that value is unset
                    // (DateTime.MinValue), it starts at the last closing date that TaxisInfo
                    // reports instead. Example: ExtId "A1", no DatumOverenia and a last closing
                    // yesterday at 22:00 means receipts with external ID A1 from yesterday 22:00
                    // up to now are looked up.
                    DateTime datOveruj = doklad.DatumOverenia;
                    if (datOveruj == DateTime.MinValue)
                        datOveruj = api.TaxisInfo().DatumPoslednejUzavierky;

                    var docInfo = api.GetDokladInfo(new TaxisDrvAPIDokladInfoPars() { ExterneId = doklad.ExtId, DatumOd = datOveruj, DatumDo = DateTime.Now});
                    // Only a successful lookup short-circuits. A failed or empty lookup falls
                    // through to null, so the receipt is then registered.
                    if (docInfo.OK)
                    {
                        // The reply is built from the stored receipt: its QR code, block
                        // identifier, receipt id and number. CisloDokladu is converted to text
                        // because the send status holds the number as a string, and the message
                        // tells the client the answer came from the existing receipt.
                        return new TaxisDrvAPISendStatus()
                        {
                            QRCode = docInfo.QRCode,
                            UniqueBlockIdentifier = docInfo.UniqueBlockIdentifier,
                            OK = true,
                            ReceiptId = docInfo.ReceiptId,
                            ReceiptNumber = docInfo.CisloDokladu.ToString(),
                            Message = "Odpoveď v cache. Doklad s daným externým ID už existuje. ID:" + doklad.ExtId
                        };
                    }
                }
            }
            return null;
        }

        /// <summary>
        /// Tells whether an action is served by the devices object. The list has eleven actions in
        /// both spellings: the PlatbaKartou, StornoPlatby, VrateniePlatby and UzavierkaTerminalu
        /// actions, the three scale (Vahu/Vahy) actions and the four Skener actions. The argument
        /// is lowercased here, so the callers' own ToLower changes nothing. is_alive_pt is not
        /// listed, so SaveAndInitApi loads it through the api path.
        /// </summary>
        private static bool CheckRestActionWithDevices(string s)
        {
            switch (s.ToLower())
            {
                case RestActions.PlatbaKartouA:
                case RestActions.PlatbaKartouB:
                case RestActions.StornoPlatbyA:
                case RestActions.StornoPlatbyB:
                case RestActions.VrateniePlatbyA:
                case RestActions.VrateniePlatbyB:
                case RestActions.UzavierkaTerminaluA:
                case RestActions.UzavierkaTerminaluB:
                case RestActions.DajVahuA:
                case RestActions.DajVahuB:
                case RestActions.VynulujVahuA:
                case RestActions.VynulujVahuB:
                case RestActions.SpustiPikazyVahyA:
                case RestActions.SpustiPikazyVahyB:
                case RestActions.RegistrujSkenerA:
                case RestActions.RegistrujSkenerB:
                case RestActions.OdregistrujSkenerA:
                case RestActions.OdregistrujSkenerB:
                case RestActions.ZapniSkenerA:
                case RestActions.ZapniSkenerB:
                case RestActions.VypniSkenerA:
                case RestActions.VypniSkenerB:
                    return true;
            }

            return false;
        }

        /// <summary>
        /// Loads the driver objects this request needs. For device actions it fetches devices with
        /// the caller's password and takes api from it; for all others it fetches api directly. If
        /// either getter returns null, the field is simply left null. Errors are written to the
        /// response here, but the method returns normally either way, so the caller decides what to
        /// do next by checking api.
        /// </summary>
        private void SaveAndInitApi(String action, String username, String password, HttpContext ctx, RestContentType contentType)
        {
            try
            {
                if (CheckRestActionWithDevices(action.ToLower()))
                {
                    devices = TaxisDrvAPICore.GetCurrentDevices(password);
                    if (devices == null) return;
                    api = devices.GetAPI();
                    if (api == null) return;
                }
                else
                {
                    // The init action calls the same getter with true instead of false.
                    api = TaxisDrvAPICore.GetCurrentAPI(false, password);
                    if (api == null) return;
                }
            }
            catch (Exception ex)
            {
                // Driver error 5005 is reported as 403, with the user name in the status text; the
                // int overload of ReturnResult puts that code and text into the error body. Any
                // other failure becomes status 500, with the exception message under code 8000
                // through the string overload and an empty action name.
                if (ex is TaxisDrvAPIException)
                {
                    TaxisDrvAPIException tex = (TaxisDrvAPIException)ex;
                    if (tex.ErrorCode == 5005)
                    {
                        ctx.Response.StatusCode = 403;
                        ctx.Response.StatusDescription = "RestAPI užívateľ '" + username + "' je zablokovaný pre prístup do tohto terminálu";
                        ReturnResult(ctx, tex.ErrorCode, action, contentType);
                        return;
                    }
                }
                ctx.Response.StatusCode = 500;
                ReturnResult(ctx, string.Empty, ex.Message, contentType);
            }
        }

        /// <summary>
        /// Handles one REST call from start to finish, and the order matters. Content type and
        /// action are read first, and is_alive is answered before the body is read or any
        /// credential is checked. Next the body is read once, credentials are resolved into a
        /// terminal number (dkp) and a password (device), and the driver is loaded and matched
        /// against them. Only then is the action dispatched. Queue actions can swap in a queued
        /// action and body, and the result of a queued call is also pushed back to its caller
        /// through the sender before the normal reply is written.
        /// </summary>
        private void ProcessRequestImpl(HttpContext ctx)
        {
            Object result = null;

            // JSON is the default both for parsing and for replying; only a Content-Type
            // containing application/xml switches to XML. Html is never chosen from the request,
            // only by the ApiVer "3" branches further down.
            RestContentType contentType = RestContentType.Json;
            if (ctx.Request.ContentType.Contains("application/xml"))
            {
                contentType = RestContentType.Xml;
            }

            string action;
            string dkp;
            string callerPK = null;
            String device = String.Empty;

            string authorization = String.Empty;
            // The credential comes from the Authorization header. Failing that, it comes from a
            // request value of the same name, which ASP.NET looks up in the query string, form,
            // cookies and server variables. If neither is present, it is an empty string.
            string clientToken = ctx.Request.Headers["Authorization"] ?? ctx.Request["Authorization"] ?? string.Empty;

            action = ctx.Request["action"] ?? string.Empty;
            // A missing action gets 501 with code 8005. The int overload of ReturnResult uses the
            // status description set just before the call as the error message.
            if (String.IsNullOrEmpty(action))
            {
                ctx.Response.StatusCode = 501;
                ctx.Response.StatusDescription = "Nezadaný parameter action";
                ReturnResult(ctx, 8005, action, contentType);

                return;
            }

            // is_alive is compared before any lowercasing, so only the exact lowercase name skips
            // authentication.
            if (action == RestActions.IsAlive)
            {
                ReturnResult(ctx, action, CreateIsAliveResponse(), contentType);

                return;
            }

            dkp = String.Empty;
            device = String.Empty;

            // The body is read here once and reused by every later deserialization, including the
            // login data for authorize.
            var requestData = GetReadData(ctx);

            try
            {
                // Three credential forms are accepted. With no credential, only authorize may
                // proceed, and the body must contain a JSON user name and password whatever the
                // request content type is. A value starting with "Basic " is decoded as user and
                // password. Any other value must equal the currently stored token and still be
                // within its validity.
                if (string.IsNullOrEmpty(clientToken) && action == RestActions.Authorize)
                {
                    try
                    {
                        // The user name becomes dkp and the password becomes device, which is
                        // later compared with api.Heslo.
                        var authInfo = (AuthorizationInfo)JsonConvert.DeserializeObject(requestData, typeof(AuthorizationInfo));
                        // A body that deserializes to null, such as the JSON literal null, is
                        // rejected with 401 and code 8001. Malformed JSON throws and is reported
                        // through the inner catch with code 8002.
                        if (authInfo != null)
                        {
                            dkp = authInfo.UserName;
                            device = authInfo.Password;
                        }
                        else
                        {
                            ctx.Response.StatusCode = 401;
                            ctx.Response.StatusDescription = "Neplatné parametre v tele správy.";
                            ReturnResult(ctx, 8001, action, contentType);

                            return;
                        }
                    }
                    catch (Exception ex)
                    {
                        ctx.Response.StatusCode = 401;
                        ctx.Response.StatusDescription = "Neplatné alebo chýbajúce údaje autorizácie: " + ex.Message + ".";
                        ReturnResult(ctx, 8002, action, contentType);
                        return;
                    }
                }
                else if (!String.IsNullOrEmpty(clientToken))
                {
                    // A Basic credential is Base64 of user:password, decoded here as ISO-8859-2
                    // text and split on ':'. The prefix check is case-sensitive, so "basic " goes
                    // to the token branch and fails with 8011. Base64 text that cannot be decoded
                    // throws and ends in the outer catch with 401 and code 8002.
                    if (clientToken.StartsWith("Basic "))
                    {
                        string authFromHeader = Encoding.GetEncoding("iso-8859-2").GetString(Convert.FromBase64String(clientToken.Substring(6)));
                        var headerValue = authFromHeader.Split(new char[] { ':' });
                        // A user name of exactly TaxisNumber means the second part is the terminal
                        // number and device stays empty, so no password is checked later.
                        // Otherwise the user name is the terminal number and the second part is
                        // the password. Example: "0123:pw" gives dkp "0123" and device "pw". A
                        // decoded value without ':' makes headerValue[1] throw, and the outer
                        // catch answers 401 with code 8002.
                        if (headerValue[0] == "TaxisNumber")
                        {
                            dkp = headerValue[1];
                        }
                        else
                        {
                            dkp = headerValue[0];
                            device = headerValue[1];
                        }
                    }
                    else
                    {
                        // The token is matched by exact string comparison against the single
                        // stored token. The terminal number is taken from the token, and device
                        // stays empty, so the password check further down is skipped. A token past
                        // its ValidUntil gets 403 with 8010; any other string gets 403 with 8011.
                        if (authorizationToken != null && authorizationToken.access_token == clientToken)
                        {
                            dkp = authorizationToken.TaxisNumber;
                            if (authorizationToken.ValidUntil < DateTime.Now)
                            {
                                ctx.Response.StatusCode = 403;
                                ctx.Response.StatusDescription = "Platnosť predloženého token expirovala.";
                                ReturnResult(ctx, 8010, action, contentType);
                                return;
                            }
                        }
                        else
                        {
                            ctx.Response.StatusCode = 403;
                            ctx.Response.StatusDescription = "Nesprávny token.";
                            ReturnResult(ctx, 8011, action, contentType);
                            return;
                        }
                    }
                }
                else
                {
                    // No credential on an action other than authorize gets 401 and code 8001. No
                    // status description is set here, so the error message is whatever the
                    // response already carries.
                    ctx.Response.StatusCode = 401;
                    ReturnResult(ctx, 8001, action, contentType);
                    return;
                }
            }
            catch (Exception ex)
            {
                // Any exception while credentials are decoded is reported as 401 with code 8002,
                // and the exception text is appended to the status description.
                ctx.Response.StatusCode = 401;
                ctx.Response.StatusDescription = "Chyba autorizácie: " + ex.Message + ".";
                ReturnResult(ctx, 8002, action, contentType);
                return;
            }

            // The driver is loaded only now, after credentials are known, because the device path
            // needs the password. If loading fails, api stays null, and the identity checks below
            // are skipped.
            SaveAndInitApi(action, dkp, device, ctx, contentType);
            if (api != null)
            {
                // The loaded driver must belong to the terminal the caller named. A mismatch gets
                // 403 with 8003, and a supplied password that differs from api.Heslo gets 403 with
                // 8004. An empty password skips the second check, which is what happens for token
                // logins and TaxisNumber logins.
                if (api.DKP != dkp)
                {
                    ctx.Response.StatusCode = 403;
                    ctx.Response.StatusDescription = "RestAPI užívateľ '" + dkp + "' nemá prístup do tohto terminálu.";
                    ReturnResult(ctx, 8003, action, contentType);

                    return;
                }

                if (!String.IsNullOrEmpty(device) && (device != api.Heslo))
                {
                    ctx.Response.StatusCode = 403;
                    ctx.Response.StatusDescription = "RestAPI užívateľ '" + dkp + "' nemá prístup do tohto terminálu.";
                    ReturnResult(ctx, 8004, action, contentType);

                    return;
                }
            }

            result = null;

            // Direct device actions run here, outside the api lock. The PlatbaKartou,
            // StornoPlatby, VrateniePlatby and UzavierkaTerminalu actions lock
            // TaxisDevices.posService, the four Skener actions lock TaxisDevices.barCodeScanner,
            // and the scale actions take no lock. Two requests for the same locked object
            // therefore run one after the other.
            if (CheckRestActionWithDevices(action.ToLower()))
            {
                // vstup a vystup pre zariadenia
                try
                {
                    switch (action.ToLower())
                    {
                        case RestActions.PlatbaKartouA:
                        case RestActions.PlatbaKartouB:
                            {
                                // The lock covers both parsing the body and the device call, so a
                                // second request on the same object waits until this one has
                                // returned.
                                lock (TaxisDevices.posService)
                                {
                                    var pars = (TaxisPlatbaKartouParams)DeserializeContent(requestData, typeof(TaxisPlatbaKartouParams), contentType);
                                    result = devices.PlatbaKartou(pars);
                                }
                                break;
                            }
                        case RestActions.StornoPlatbyA:
                        case RestActions.StornoPlatbyB:
                            {
                                lock (TaxisDevices.posService)
                                {
                                    var pars = (TaxisStornoPlatbyParams)DeserializeContent(requestData, typeof(TaxisStornoPlatbyParams), contentType);
                                    result = devices.StornoPlatby(pars);
                                }
                                break;
                            }
                        case RestActions.VrateniePlatbyA:
                        case RestActions.VrateniePlatbyB:
                            {
                                lock (TaxisDevices.posService)
                                {
                                    var pars = (TaxisVrateniePlatbyParams)DeserializeContent(requestData, typeof(TaxisVrateniePlatbyParams), contentType);
                                    result = devices.VrateniePlatby(pars);
                                }
                                break;
                            }
                        case RestActions.UzavierkaTerminaluA:
                        case RestActions.UzavierkaTerminaluB:
                            {
                                lock (TaxisDevices.posService)
                                {
                                    var pars = (TaxisUzavierkaTerminaluParams)DeserializeContent(requestData, typeof(TaxisUzavierkaTerminaluParams), contentType);
                                    result = devices.UzavierkaTerminalu(pars);
                                }
                                break;
                            }
                        case RestActions.DajVahuA:
                        case RestActions.DajVahuB:
                            {
                                var pars = (TaxisDajVahuParams)DeserializeContent(requestData, typeof(TaxisDajVahuParams), contentType);
                                result = devices.DajVahu(pars);
                                break;
                            }
                        case RestActions.VynulujVahuA:
                        case RestActions.VynulujVahuB:
                            {
                                var pars = (TaxisVynulujVahuParams)DeserializeContent(requestData, typeof(TaxisVynulujVahuParams), contentType);
                                result = devices.VynulujVahu(pars);
                                break;
                            }
                        case RestActions.SpustiPikazyVahyA:
                        case RestActions.SpustiPikazyVahyB:
                            {
                                var pars = (TaxisPrikazyPreVahuParams)DeserializeContent(requestData, typeof(TaxisPrikazyPreVahuParams), contentType);
                                result = devices.SpustiPrikazyVahy(pars);
                                break;
                            }
                        case RestActions.RegistrujSkenerA:
                        case RestActions.RegistrujSkenerB:
                            {
                                lock (TaxisDevices.barCodeScanner)
                                {
                                    var pars = (TaxisRegistrujSkenerParams)DeserializeContent(requestData, typeof(TaxisRegistrujSkenerParams), contentType);
                                    result = devices.RegistrujSkener(pars);
                                }
                                break;
                            }
                        case RestActions.OdregistrujSkenerA:
                        case RestActions.OdregistrujSkenerB:
                            {
                                lock (TaxisDevices.barCodeScanner)
                                {
                                    var pars = (TaxisOdregistrujSkenerParams)DeserializeContent(requestData, typeof(TaxisOdregistrujSkenerParams), contentType);
                                    result = devices.OdregistrujSkener(pars);
                                }
                                break;
                            }
                        case RestActions.ZapniSkenerA:
                        case RestActions.ZapniSkenerB:
                            {
                                lock (TaxisDevices.barCodeScanner)
                                {
                                    var pars = (TaxisZapniSkenerParams)DeserializeContent(requestData, typeof(TaxisZapniSkenerParams), contentType);
                                    result = devices.ZapniSkener(pars);
                                }
                                break;
                            }
                        case RestActions.VypniSkenerA:
                        case RestActions.VypniSkenerB:
                            {
                                lock (TaxisDevices.barCodeScanner)
                                {
                                    var pars = (TaxisVypniSkenerParams)DeserializeContent(requestData, typeof(TaxisVypniSkenerParams), contentType);
                                    result = devices.VypniSkener(pars);
                                }
                                break;
                            }
                        default:
                            break;
                    }
                }
                catch (Exception ex)
                {
                    // Device errors default to code 6000, but a driver exception supplies its own
                    // code. If the driver exception is wrapped as the inner exception, its code is
                    // used and its message is placed in front of the outer message. Code 5001 also
                    // sets HTTP 400; any other code keeps the status already on the response.
                    // Example: an outer exception wrapping driver error 5001 gives status 400 and
                    // a message made of the inner text, a newline and the outer text.
                    var message = ex.Message;
                    var error = 6000;
                    if (ex is TaxisDrvAPIException)
                        error = ((TaxisDrvAPIException)ex).ErrorCode;
                    else if (ex.InnerException != null && ex.InnerException is TaxisDrvAPIException)
                    {
                        error = ((TaxisDrvAPIException)ex.InnerException).ErrorCode;
                        message = ((TaxisDrvAPIException)ex.InnerException).Message + Environment.NewLine + message;
                    }

                    if (error == 5001) // BadRequest
                        ctx.Response.StatusCode = 400;
                    result = new TaxisDrvAPIError(error, message);
                }
            }
            else if (api != null)
            {
                // Non-device actions run inside lock(api), so requests that share this api object
                // are handled one at a time. That includes the duplicate-receipt check and the
                // registration that follows it.
                lock (api)
                {
                    // Status, info and ChduInfo polls and authorize are kept out of the request
                    // trace. The comparison runs before the action is lowercased, which is why the
                    // mixed-case C spellings are listed as well.
                    if ((action != RestActions.GetStatusA) && (action != RestActions.GetStatusB) &&
                       (action != RestActions.GetStatusC) && (action != RestActions.TaxisInfoA) &&
                       (action != RestActions.TaxisInfoB) && (action != RestActions.TaxisInfoC) &&
                       (action != RestActions.ChduInfoA) && (action != RestActions.ChduInfoB) &&
                       (action != RestActions.ChduInfoC) && (action != RestActions.Authorize))
                    {
                        api.WriteTrace("Nový request. Metóda: " + action + " request: " + requestData);
                    }

                    try
                    {
                        // From here on the action is lowercased, so the switch below matches
                        // whatever letter case the caller used. The earlier is_alive and authorize
                        // checks compared the text as it was received.
                        action = action.ToLower();
                        // The queue actions fetch a pending request from the sender and then
                        // process it as if it had arrived directly. check_remote_queue keys the
                        // remote queue with the PK request value, or with CheckTimeout_:_ followed
                        // by the terminal number when no PK is given. check_queue uses the
                        // sender's own authorization value and its local queue. The chosen
                        // authorization is reused when the result is sent back.
                        if (action == RestActions.CheckQueue || action == RestActions.CheckRemoteQueue)
                        {
                            TaxisDrvAPISender tcc = InitConfigSettings(dkp);
                            object queueInfo = null;
                            if (action == RestActions.CheckRemoteQueue)
                            {
                                authorization = ctx.Request["PK"];
                                if (String.IsNullOrEmpty(authorization))
                                    authorization = "CheckTimeout_:_" + dkp;

                                queueInfo = tcc.GetRemoteHttpQueue(authorization);
                            }
                            else
                            {
                                authorization = tcc.GetAuthorization();
                                queueInfo = tcc.GetHttpQueue();
                            }
                            if (api != null)
                            {
                                api.WriteTrace("Vysledok request:" + Environment.NewLine +
                                               StringSerializer.Serialize(queueInfo));
                            }
                            // With a non-zero StateCode, the queue status itself is the reply and
                            // nothing is dispatched. For 888, an extra GetRemoteHttp call is made
                            // first, carrying the check_remote_queue name as payload and a
                            // callerPK that is still null at this point. Both early returns call
                            // WriteTrace without arguments after the reply is written.
                            if (((TaxisDrvAPISender.TaxisDrvAPIGroupStatus)queueInfo).StateCode != 0)
                            {
                                if (((TaxisDrvAPISender.TaxisDrvAPIGroupStatus)queueInfo).StateCode == 888)
                                    tcc.GetRemoteHttp(callerPK, RestActions.CheckRemoteQueue, authorization);

                                ReturnResult(ctx, action, queueInfo, contentType);
                                if (api != null)
                                    api.WriteTrace();
                                return;
                            }
                            // Otherwise the queued item replaces the request, and its action, body
                            // and PK become the current ones. A body starting with '<' is treated
                            // as XML; any other body keeps the content type of the polling
                            // request. An empty queued action returns the queue status. A
                            // non-empty callerPK later makes the result go back through the
                            // sender.
                            action = ((TaxisDrvAPISender.TaxisDrvAPIGroupStatus)queueInfo).Action;
                            requestData = ((TaxisDrvAPISender.TaxisDrvAPIGroupStatus)queueInfo).Content;
                            if (!string.IsNullOrEmpty(requestData) && requestData[0] == '<')
                                contentType = RestContentType.Xml;
                            callerPK = ((TaxisDrvAPISender.TaxisDrvAPIGroupStatus)queueInfo).PK;
                            if (String.IsNullOrEmpty(action))
                            {
                                ReturnResult(ctx, action, queueInfo, contentType);
                                if (api != null)
                                    api.WriteTrace();
                                return;
                            }
                        }
                        // The driver is loaded again because a queued action may need devices or a
                        // different api; for direct calls this repeats the earlier load. A queued
                        // action name is not lowercased, so it has to be lowercase already to
                        // match a case.
                        SaveAndInitApi(action, dkp, device, ctx, contentType);
                        switch (action)
                        {
                            // For receipt registration, the duplicate check runs first, and on a
                            // hit its reply is returned without registering again. For ApiVer "3"
                            // the reply switches to HTML whether it came from the duplicate check
                            // or from api.PokladnicnyDoklad.
                            case RestActions.PokladnicnyDokladA:
                            case RestActions.PokladnicnyDokladB:
                                {
                                    PokladnicnyDokladParams pars = (PokladnicnyDokladParams)DeserializeContent(requestData, typeof(PokladnicnyDokladParams), contentType);
                                    // The lookup needs the parsed receipt, so the body is
                                    // deserialized first. A null pars makes NavratCacheOdpovede
                                    // throw, and the catch below reports that with code 5000.
                                    result = NavratCacheOdpovede(pars);
                                    if (ApiVer == "3")
                                        contentType = RestContentType.Html;
                                    if (result != null)
                                        break;

                                    result = api.PokladnicnyDoklad(pars);
                                    break;
                                }
                            // Same pattern as the receipt action: duplicate check, optional HTML
                            // reply, then registration.
                            case RestActions.Vklad:
                                {
                                    VkladParams pars = (VkladParams)DeserializeContent(requestData, typeof(VkladParams), contentType);
                                    result = NavratCacheOdpovede(pars);
                                    if (ApiVer == "3")
                                        contentType = RestContentType.Html;
                                    if (result != null)
                                        break;

                                    result = api.Vklad(pars);
                                    break;
                                }
                            // Same duplicate check and version-3 HTML handling as the other
                            // receipt actions.
                            case RestActions.Vyber:
                                {
                                    VyberParams pars = (VyberParams)DeserializeContent(requestData, typeof(VyberParams), contentType);
                                    result = NavratCacheOdpovede(pars);
                                    if (ApiVer == "3")
                                        contentType = RestContentType.Html;
                                    if (result != null)
                                        break;

                                    result = api.Vyber(pars);
                                    break;
                                }
                            // Same duplicate check and version-3 HTML handling as the other
                            // receipt actions.
                            case RestActions.UhradaFakturyA:
                            case RestActions.UhradaFakturyB:
                                {
                                    UhradaFakturyParams pars = (UhradaFakturyParams)DeserializeContent(requestData, typeof(UhradaFakturyParams), contentType);
                                    result = NavratCacheOdpovede(pars);
                                    if (ApiVer == "3")
                                        contentType = RestContentType.Html;
                                    if (result != null)
                                        break;

                                    result = api.UhradaFaktury(pars);
                                    break;
                                }
                            case RestActions.TlacTextuA:
                            case RestActions.TlacTextuB:
                                {
                                    TaxisDrvAPITlacTextParams pars = (TaxisDrvAPITlacTextParams)DeserializeContent(requestData, typeof(TaxisDrvAPITlacTextParams), contentType);
                                    // If pars is null, reading SablonaId throws, and the catch
                                    // below reports it with code 5000.
                                    if (!String.IsNullOrEmpty(pars.SablonaId))
                                    {
                                        result = api.TlacTextuSablona(pars);
                                    }
                                    else
                                    {
                                        result = api.TlacTextu(pars);
                                    }
                                    break;
                                }
                            case RestActions.TlacDokladuA:
                            case RestActions.TlacDokladuB:
                                {
                                    TaxisDrvAPITlacDokladParams pars = (TaxisDrvAPITlacDokladParams)DeserializeContent(requestData, typeof(TaxisDrvAPITlacDokladParams), contentType);
                                    // Without a SablonaId no method is called, and the reply is
                                    // the serialized null result.
                                    if (!String.IsNullOrEmpty(pars.SablonaId))
                                    {
                                        result = api.TlacDokladuSablona(pars);
                                    }
                                    break;
                                }
                            case RestActions.OdosliNeodoslaneA:
                            case RestActions.OdosliNeodoslaneB:
                                {
                                    TaxisDrvAPIOdosliNeodoslaneParams pars = (TaxisDrvAPIOdosliNeodoslaneParams)DeserializeContent(requestData, typeof(TaxisDrvAPIOdosliNeodoslaneParams), contentType);
                                    result = api.OdosliNeodoslane(pars);
                                    break;
                                }
                            case RestActions.KopiaDokladuA:
                            case RestActions.KopiaDokladuB:
                                {
                                    TaxisDrvAPIKopiaPars kopiaPars = (TaxisDrvAPIKopiaPars)DeserializeContent(requestData, typeof(TaxisDrvAPIKopiaPars), contentType);
                                    // In version 3 the copy is returned as the HTML property of
                                    // TaxisDrvAPIKopiaStatus, the one other type the Html branch
                                    // of ReturnResult handles.
                                    if (ApiVer == "3")
                                        contentType = RestContentType.Html;
                                    result = api.KopiaDokladu(kopiaPars);
                                    break;
                                }
                            case RestActions.DokladInfoA:
                            case RestActions.DokladInfoB:
                                {
                                    TaxisDrvAPIDokladInfoPars pars = (TaxisDrvAPIDokladInfoPars)DeserializeContent(requestData, typeof(TaxisDrvAPIDokladInfoPars), contentType);
                                    result = api.GetDokladInfo(pars);
                                    break;
                                }
                            case RestActions.OdosliPoslNeodoslanyA:
                            case RestActions.OdosliPoslNeodoslanyB:
                                {
                                    TaxisDrvAPIOdosliNeodoslaneParams pars = (TaxisDrvAPIOdosliNeodoslaneParams)DeserializeContent(requestData, typeof(TaxisDrvAPIOdosliNeodoslaneParams), contentType);
                                    result = api.OdosliPoslNeodoslany(pars);
                                    break;
                                }
                            case RestActions.HlaseniePolohyA:
                            case RestActions.HlaseniePolohyB:
                                {
                                    HlaseniePolohyParams pars = (HlaseniePolohyParams)DeserializeContent(requestData, typeof(HlaseniePolohyParams), contentType);
                                    result = api.HlaseniePolohy(pars);
                                    break;
                                }
                            case RestActions.TlacNeodoslaneA:
                            case RestActions.TlacNeodoslaneB:
                                {
                                    api.TlacNeodoslane();
                                    result = true;
                                    break;
                                }
                            case RestActions.DennaUzavierkaA:
                            case RestActions.DennaUzavierkaB:
                                {
                                    DennaUzavierkaPars pars = (DennaUzavierkaPars)DeserializeContent(requestData, typeof(DennaUzavierkaPars), contentType);
                                    result = api.DennaUzavierka(pars);
                                    break;
                                }

                            case RestActions.PredbeznaUzavierkaA:
                            case RestActions.PredbeznaUzavierkaB:
                                {
                                    PredbeznaUzavierkaPars pars = (PredbeznaUzavierkaPars)DeserializeContent(requestData, typeof(PredbeznaUzavierkaPars), contentType);
                                    result = api.PredbeznaUzavierka(pars);
                                    break;
                                }

                            case RestActions.VytvorDennuUzavierkuA:
                            case RestActions.VytvorDennuUzavierkuB:
                                {
                                    VytvorDennuUzavierkuPars pars = (VytvorDennuUzavierkuPars)DeserializeContent(requestData, typeof(VytvorDennuUzavierkuPars), contentType);
                                    result = api.VytvorDennuUzavierku(pars);
                                    break;
                                }
                            case RestActions.IntervalovaUzavierkaA:
                            case RestActions.IntervalovaUzavierkaB:
                                {
                                    IntervalovaUzavierkaPars pars = (IntervalovaUzavierkaPars)DeserializeContent(requestData, typeof(IntervalovaUzavierkaPars), contentType);
                                    result = api.IntervalovaUzavierka(pars);
                                    break;
                                }
                            case RestActions.VytlacDennuUzavierkuA:
                            case RestActions.VytlacDennuUzavierkuB:
                                {
                                    TlacUzavierkyPars pars = (TlacUzavierkyPars)DeserializeContent(requestData, typeof(TlacUzavierkyPars), contentType);
                                    result = api.VytlacDennuUzavierku(pars);
                                    break;
                                }

                            case RestActions.ReportNeodoslanychA:
                            case RestActions.ReportNeodoslanychB:
                                {
                                    result = api.ReportNeodoslanych();
                                    break;
                                }
                            case RestActions.GetStatusA:
                            case RestActions.GetStatusB:
                                {
                                    result = api.GetStatus();
                                    break;
                                }
                            case RestActions.TaxisInfoA:
                            case RestActions.TaxisInfoB:
                                {
                                    TaxisInfoStatus res = api.TaxisInfo();
                                    result = res;

                                    break;
                                }
                            case RestActions.ChduInfoA:
                            case RestActions.ChduInfoB:
                            case RestActions.ChduInfoC:
                                {
                                    ChduInfoStatus res = api.ChduInfo();
                                    result = res;

                                    break;
                                }
                            case RestActions.DajPoslednuPolohuA:
                            case RestActions.DajPoslednuPolohuB:
                                {
                                    result = api.DajPoslednuPolohu();
                                    break;
                                }
                            // init forces a reload of the driver with the caller's password. If
                            // the reload throws, the message is written at once and api keeps its
                            // previous value, so the code below still reads that instance's init
                            // state. A null init state is answered with code 8888 and returns
                            // early, and a null api gives a null result.
                            case RestActions.Init:
                                {
                                    // reload api
                                    try
                                    {
                                        api = TaxisDrvAPICore.GetCurrentAPI(true, device);
                                    }
                                    catch (Exception ex)
                                    {
                                        ReturnResult(ctx, action, ex.Message, contentType);
                                    }
                                    if (api != null)
                                    {
                                        result = api.CurrentInitState;
                                        if (result == null)
                                        {
                                            ReturnResult(ctx, 8888, action, contentType);
                                            return;
                                        }
                                    }
                                    else
                                    {
                                        result = null;
                                    }
                                    break;
                                }
                            case RestActions.NeplatnyDokladA:
                            case RestActions.NeplatnyDokladB:
                                {
                                    NeplatnyDokladParams pars = (NeplatnyDokladParams)DeserializeContent(requestData, typeof(NeplatnyDokladParams), contentType);
                                    result = api.NeplatnyDoklad(pars);
                                    break;
                                }
                            case RestActions.OtvorZasuvkuA:
                            case RestActions.OtvorZasuvkuB:
                                {
                                    OtvorZasuvkuPars pars = (OtvorZasuvkuPars)DeserializeContent(requestData, typeof(OtvorZasuvkuPars), contentType);
                                    result = api.OtvorZasuvku(pars);
                                    break;
                                }
                            case RestActions.ZobrazStatus:
                            case RestActions.TlacStatus:
                            {
                                // nahlad is true only for zobraz_status.
                                bool nahlad = action == RestActions.ZobrazStatus;
                                result = api.ZobrazStatus(nahlad);
                                break;
                                }
                            case RestActions.LicenciaInfo:
                            {
                                result = api.InfoOLicencii();
                                break;
                                }
                            case RestActions.IdentifikacneUdaje:
                                {
                                    result = api.IdentifikacneUdaje();
                                    break;
                                }
                            // A caller who is already authenticated, by Basic or by a still-valid
                            // token, may ask for a new token here. It replaces the stored one, so
                            // the token used for this call stops being accepted.
                            case RestActions.Authorize:
                                {
                                    result = CreateAuthorizationToken(api);
                                    break;
                                }
                            case RestActions.DajBlokChduA:
                            case RestActions.DajBlokChduB:
                                {
                                    TaxisBlokChduParams pars = (TaxisBlokChduParams)DeserializeContent(requestData, typeof(TaxisBlokChduParams), contentType);
                                    result = api.DajBlokChdu(pars);
                                    break;
                                }
                            case RestActions.DajSpravuChduA:
                            case RestActions.DajSpravuChduB:
                                {
                                    TaxisSpravaChduParams pars = (TaxisSpravaChduParams)DeserializeContent(requestData, typeof(TaxisSpravaChduParams), contentType);
                                    result = api.DajSpravuChdu(pars);
                                    break;
                                }
                            case RestActions.FileImport:
                                {
                                    var pars = (TaxisDrvAPI.ImportujDokladParams)DeserializeContent(requestData, typeof(TaxisDrvAPI.ImportujDokladParams), contentType);
                                    result = api.ImportujDoklad(pars);
                                    break;
                                }
                            case RestActions.GetStavDokladuA:
                            case RestActions.GetStavDokladuB:
                                {
                                    var pars = (TaxisStavDokladuParams)DeserializeContent(requestData, typeof(TaxisStavDokladuParams), contentType);
                                    result = api.GetStavDokladu(pars);
                                    break;
                                }
                            case RestActions.ZamenaPlatidlaA:
                            case RestActions.ZamenaPlatidlaB:
                                {
                                    var pars = (TaxisZamenaPlatidlaParams)DeserializeContent(requestData, typeof(TaxisZamenaPlatidlaParams), contentType);
                                    result = api.ZamenaPlatidla(pars);
                                    break;
                                }
                            case RestActions.RekapitulaciaOfflineDokladovA:
                            case RestActions.RekapitulaciaOfflineDokladovB:
                                {
                                    var pars = (TaxisStavOfflineDoklParams)DeserializeContent(requestData, typeof(TaxisStavOfflineDoklParams), contentType);
                                    result = api.RekapitulaciaNeprihlDokladov(pars);
                                    break;
                                }
                            case RestActions.ZmenovaUzavierkaA:
                            case RestActions.ZmenovaUzavierkaB:
                                {
                                    var pars = (TaxisZmenovaUzavierkaParams)DeserializeContent(requestData, typeof(TaxisZmenovaUzavierkaParams), contentType);
                                    result = api.ZmenovaUzavierka(pars);
                                    break;
                                }
                            case RestActions.KopiaZmenovejUzavierkyA:
                            case RestActions.KopiaZmenovejUzavierkyB:
                                {
                                    var pars = (TaxisKopiaZmenovejUzavierkyParams)DeserializeContent(requestData, typeof(TaxisKopiaZmenovejUzavierkyParams), contentType);
                                    result = api.KopiaZmenovejUzavierky(pars);
                                    break;
                                }
                            case RestActions.DisplayPortPrint:
                                {
                                    var pars = (DisplayPortPrintParams)DeserializeContent(requestData, typeof(DisplayPortPrintParams), contentType);
                                    result = api.DisplayPortPrint(pars);
                                    break;
                                }
                            case RestActions.CloseChduPortA:
                            case RestActions.CloseChduPortB:
                                {
                                    var pars = (CloseChduPortParams)DeserializeContent(requestData, typeof(CloseChduPortParams), contentType);
                                    result = api.CloseChduPort(pars);
                                    break;
                                }
                            // Device actions reach this switch only when they come from the queue,
                            // because direct ones were handled in the device branch above. They
                            // take the same posService and barCodeScanner locks, nested inside the
                            // api lock.
                            case RestActions.PlatbaKartouA:
                            case RestActions.PlatbaKartouB:
                                {
                                    lock (TaxisDevices.posService)
                                    {
                                        var pars = (TaxisPlatbaKartouParams)DeserializeContent(requestData, typeof(TaxisPlatbaKartouParams), contentType);
                                        result = devices.PlatbaKartou(pars);
                                    }
                                    break;
                                }
                            case RestActions.StornoPlatbyA:
                            case RestActions.StornoPlatbyB:
                                {
                                    lock (TaxisDevices.posService)
                                    {
                                        var pars = (TaxisStornoPlatbyParams)DeserializeContent(requestData, typeof(TaxisStornoPlatbyParams), contentType);
                                        result = devices.StornoPlatby(pars);
                                    }
                                    break;
                                }
                            case RestActions.VrateniePlatbyA:
                            case RestActions.VrateniePlatbyB:
                                {
                                    lock (TaxisDevices.posService)
                                    {
                                        var pars = (TaxisVrateniePlatbyParams)DeserializeContent(requestData, typeof(TaxisVrateniePlatbyParams), contentType);
                                        result = devices.VrateniePlatby(pars);
                                    }
                                    break;
                                }
                            case RestActions.UzavierkaTerminaluA:
                            case RestActions.UzavierkaTerminaluB:
                                {
                                    lock (TaxisDevices.posService)
                                    {
                                        var pars = (TaxisUzavierkaTerminaluParams)DeserializeContent(requestData, typeof(TaxisUzavierkaTerminaluParams), contentType);
                                        result = devices.UzavierkaTerminalu(pars);
                                    }
                                    break;
                                }
                            // is_alive_pt is not listed by CheckRestActionWithDevices, so it
                            // arrives here directly. It locks posService like the payment actions
                            // but takes no parameters.
                            case RestActions.IsAlivePTA:
                            case RestActions.IsAlivePTB:
                                {
                                    lock (TaxisDevices.posService)
                                    {
                                        result = devices.IsAlivePassThru();
                                    }
                                    break;
                                }
                            // Scale actions take no lock here either.
                            case RestActions.DajVahuA:
                            case RestActions.DajVahuB:
                                {
                                    var pars = (TaxisDajVahuParams)DeserializeContent(requestData, typeof(TaxisDajVahuParams), contentType);
                                    result = devices.DajVahu(pars);
                                    break;
                                }
                            case RestActions.VynulujVahuA:
                            case RestActions.VynulujVahuB:
                                {
                                    var pars = (TaxisVynulujVahuParams)DeserializeContent(requestData, typeof(TaxisVynulujVahuParams), contentType);
                                    result = devices.VynulujVahu(pars);
                                    break;
                                }
                            case RestActions.SpustiPikazyVahyA:
                            case RestActions.SpustiPikazyVahyB:
                                {
                                    var pars = (TaxisPrikazyPreVahuParams)DeserializeContent(requestData, typeof(TaxisPrikazyPreVahuParams), contentType);
                                    result = devices.SpustiPrikazyVahy(pars);
                                    break;
                                }
                            case RestActions.RegistrujSkenerA:
                            case RestActions.RegistrujSkenerB:
                                {
                                    lock (TaxisDevices.barCodeScanner)
                                    {
                                        var pars = (TaxisRegistrujSkenerParams)DeserializeContent(requestData, typeof(TaxisRegistrujSkenerParams), contentType);
                                        result = devices.RegistrujSkener(pars);
                                    }
                                    break;
                                }
                            case RestActions.OdregistrujSkenerA:
                            case RestActions.OdregistrujSkenerB:
                                {
                                    lock (TaxisDevices.barCodeScanner)
                                    {
                                        var pars = (TaxisOdregistrujSkenerParams)DeserializeContent(requestData, typeof(TaxisOdregistrujSkenerParams), contentType);
                                        result = devices.OdregistrujSkener(pars);
                                    }
                                    break;
                                }
                            case RestActions.ZapniSkenerA:
                            case RestActions.ZapniSkenerB:
                                {
                                    lock (TaxisDevices.barCodeScanner)
                                    {
                                        var pars = (TaxisZapniSkenerParams)DeserializeContent(requestData, typeof(TaxisZapniSkenerParams), contentType);
                                        result = devices.ZapniSkener(pars);
                                    }
                                    break;
                                }
                            case RestActions.VypniSkenerA:
                            case RestActions.VypniSkenerB:
                                {
                                    lock (TaxisDevices.barCodeScanner)
                                    {
                                        var pars = (TaxisVypniSkenerParams)DeserializeContent(requestData, typeof(TaxisVypniSkenerParams), contentType);
                                        result = devices.VypniSkener(pars);
                                    }
                                    break;
                                }
                            // QR payment actions go to the api object, as in ExecuteAction.
                            case RestActions.DajQrKodPlatbyA:
                            case RestActions.DajQrKodPlatbyB:
                                {
                                    var pars = (TaxisQrKodPlatbyParams)DeserializeContent(requestData, typeof(TaxisQrKodPlatbyParams), contentType);
                                    result = api.DajQrKodPlatby(pars);
                                    break;
                                }
                            case RestActions.DajQrTransakcieA:
                            case RestActions.DajQrTransakcieB:
                                {
                                    var pars = (TaxisQrTransakcieParams)DeserializeContent(requestData, typeof(TaxisQrTransakcieParams), contentType);
                                    result = api.DajQrTransakcie(pars);
                                    break;
                                }
                            case RestActions.OverStavQrPlatbyA:
                            case RestActions.OverStavQrPlatbyB:
                                {
                                    var pars = (TaxisOverQrKodPlatbyParams)DeserializeContent(requestData, typeof(TaxisOverQrKodPlatbyParams), contentType);
                                    result = api.OverStavQrPlatby(pars);
                                    break;
                                }
                            case RestActions.DajInfoQrPlatbyA:
                            case RestActions.DajInfoQrPlatbyB:
                                {
                                    var pars = (TaxisInfoQrKoduPlatbyParams)DeserializeContent(requestData, typeof(TaxisInfoQrKoduPlatbyParams), contentType);
                                    result = api.DajInfoQrPlatby(pars);
                                    break;
                                }
                            case RestActions.ZrusQrPlatbyA:
                            case RestActions.ZrusQrPlatbyB:
                                {
                                    var pars = (TaxisZrusQrKodPlatbyParams)DeserializeContent(requestData, typeof(TaxisZrusQrKodPlatbyParams), contentType);
                                    result = api.ZrusQrKodPlatby(pars);
                                    break;
                                }
                            case RestActions.DajVerziuQrPlatbyA:
                            case RestActions.DajVerziuQrPlatbyB:
                                {
                                    var pars = (TaxisVerziaQrKoduPlatbyParams)DeserializeContent(requestData, typeof(TaxisVerziaQrKoduPlatbyParams), contentType);
                                    result = api.DajVerziuQrKoduPlatby(pars);
                                    break;
                                }
                            // An unknown action sets 501 and a description naming it. That text
                            // becomes the error message, with code 8000 through the message-only
                            // constructor.
                            default:
                                ctx.Response.StatusCode = 501;
                                ctx.Response.StatusDescription = "Nerozpoznaný parameter action: " + action;
                                result = new TaxisDrvAPIError(ctx.Response.StatusDescription);
                                break;
                        }
                    }
                    catch (Exception ex)
                    {
                        // Same exception mapping as the device branch, except that the default
                        // code is 5000.
                        var message = ex.Message;
                        var error = 5000;
                        if (ex is TaxisDrvAPIException)
                            error = ((TaxisDrvAPIException)ex).ErrorCode;
                        else if (ex.InnerException != null && ex.InnerException is TaxisDrvAPIException)
                        {
                            error = ((TaxisDrvAPIException)ex.InnerException).ErrorCode;
                            message = ((TaxisDrvAPIException)ex.InnerException).Message + Environment.NewLine + message;
                        }

                        if (error == 5001) // BadRequest
                            ctx.Response.StatusCode = 400;
                        result = new TaxisDrvAPIError(error, message);
                    }
                }
            }

            // For an action taken from the queue, the result is also sent back through the sender
            // to the caller identified by callerPK. While the sender answers with StateCode 2, the
            // call is repeated up to RemoteDeviceRequestsSyncTries more times; any other state
            // stops the loop. Example: with 3 tries and state 2 every time, GetRemoteHttp runs
            // four times in total and each attempt is traced. The local HTTP reply is written
            // afterwards either way.
            if (string.IsNullOrEmpty(callerPK) == false)
            {
                TaxisDrvAPISender gCC = InitConfigSettings(dkp);
                // The full result object is sent, including error objects produced by the catches
                // above, with the authorization value chosen during the queue poll.
                var callResult = gCC.GetRemoteHttp(callerPK, result, authorization);
                if (api != null)
                    api.WriteTrace(
                       "PK:" + callerPK + Environment.NewLine +
                       StringSerializer.Serialize(result) + Environment.NewLine +
                        Environment.NewLine + StringSerializer.Serialize(callResult));
                int i = 0;
                while (i < gCC.RemoteDeviceRequestsSyncTries)
                {
                    if (callResult.StateCode != 2)
                        break;
                    callResult = gCC.GetRemoteHttp(callerPK, result, authorization);
                    if (api != null)
                        api.WriteTrace("Opakuj 'GetRemoteHttp', pokus:" + i + Environment.NewLine +
                                       callerPK + Environment.NewLine +
                                       StringSerializer.Serialize(callResult));

                    // i counts only the retries; the first call above is not counted.
                    i++;

                }

            }


            // The final reply uses the action name as it stands after the queue replacement and
            // lowercasing, and the content type as possibly switched to XML or HTML above.
            ReturnResult(ctx, action, result, contentType);
            return;
        }
        /// <summary>
        /// Error reply whose message is the status description already set on the response, so
        /// callers assign StatusDescription before calling.
        /// </summary>
        private void ReturnResult(HttpContext ctx, int errorCode, string action, RestContentType contentType)
        {
            ReturnResult(ctx, action, new TaxisDrvAPIError(errorCode, ctx.Response.StatusDescription), contentType);
        }

        /// <summary>
        /// Error reply with code 8000 and the given text. The overload is chosen by static type: a
        /// string held in an object variable goes to the object overload and is serialized as a
        /// plain value instead.
        /// </summary>
        private void ReturnResult(HttpContext ctx, string action, string message, RestContentType contentType)
        {
            ReturnResult(ctx, action, new TaxisDrvAPIError(message), contentType);
        }

        /// <summary>
        /// Serializes the result in the chosen format, then writes, flushes and traces it. JSON and
        /// XML both go through StringSerializer. Html serializes nothing: it sends the HTML
        /// property of a TaxisDrvAPIKopiaStatus and casts any other object to
        /// TaxisDrvAPISendStatus, which matches what the ApiVer "3" branches produce on success.
        /// </summary>
        private void ReturnResult(HttpContext ctx, string action, object result, RestContentType contentType)
        {
            string serializedResult = String.Empty;
            if (contentType == RestContentType.Json)
            {
                serializedResult = StringSerializer.JsonSerialize(result);
                ctx.Response.ContentType = "application/json";

            }
            else if (contentType == RestContentType.Xml)
            {
                serializedResult = StringSerializer.Serialize(result);
                ctx.Response.ContentType = "application/xml";
            }
            else if (contentType == RestContentType.Html)
            {
                if (result is TaxisDrvAPIKopiaStatus)
                {
                    serializedResult = ((TaxisDrvAPIKopiaStatus)result).HTML;
                }
                else
                {
                    serializedResult = ((TaxisDrvAPISendStatus)result).HTML;
                }
                ctx.Response.ContentType = "text/html";

            }
            // Flushing sends the reply out before the trace below is written.
            ctx.Response.Write(serializedResult);
            ctx.Response.Flush();

            // Uses the same exclusion list as the request trace, and errors written before api is
            // loaded are never traced. Because the action has been lowercased by then in the
            // normal path, the lowercase A and B spellings are the ones that apply.
            if (api != null &&
                (action != RestActions.GetStatusA) && (action != RestActions.GetStatusB) &&
                (action != RestActions.GetStatusC) && (action != RestActions.TaxisInfoA) &&
                (action != RestActions.TaxisInfoB) && (action != RestActions.TaxisInfoC) &&
                (action != RestActions.ChduInfoA) && (action != RestActions.ChduInfoB) &&
                (action != RestActions.ChduInfoC) && (action != RestActions.Authorize))
            {
                api.WriteTrace("Vysledok request:" + action + " request: " + serializedResult);
            }
        }

        #endregion helpers

        #endregion  IHttpHandler Members

        #region custom class

        /// <summary>
        /// Login body accepted by authorize when no credential is supplied. UserName becomes the
        /// terminal number, and Password becomes the password later compared with api.Heslo. It is
        /// private and sealed, and ProcessRequestImpl uses it only for JSON deserialization.
        /// </summary>
        private sealed class AuthorizationInfo
        {
            private string _username;
            private string _password;

            public string UserName
            {
                get { return _username; }
                set { _username = value; }
            }

            public string Password
            {
                get { return _password; }
                set { _password = value; }
            }
        }

        /// <summary>
        /// Token reply returned by authorize. access_token and expires_in are public, while
        /// ValidUntil and TaxisNumber are internal. Code outside the assembly, and serializers that
        /// read only public members, see neither of the internal ones.
        /// </summary>
        public class TaxisDrvAPIAuthorizationToken
        {
            private string _token;
            private DateTime _valid;
            private string _dkp;

            public TaxisDrvAPIAuthorizationToken()
            {
            }

            public string access_token
            {
                get { return _token; }
                set { _token = value; }
            }

            /// <summary>
            /// Seconds left until ValidUntil, recomputed on every read and negative once the token
            /// has expired. Convert.ToInt32 rounds the fractional seconds to the nearest whole
            /// number, so 86399.6 becomes 86400.
            /// </summary>
            public int expires_in
            {
                get
                {
                    return Convert.ToInt32((this.ValidUntil - DateTime.Now).TotalSeconds);
                }
            }

            /// <summary>
            /// Read-only from outside, set through SetValidUntil. ProcessRequestImpl compares it
            /// with DateTime.Now to reject expired tokens.
            /// </summary>
            internal DateTime ValidUntil
            {
                get { return _valid; }
            }

            internal void SetValidUntil(DateTime value)
            {
                _valid = value;
            }
            /// <summary>
            /// Terminal number copied from api.DKP when the token is issued. A later request with
            /// this token uses it as dkp, and it must match the loaded api's DKP or the request
            /// gets 8003.
            /// </summary>
            internal string TaxisNumber
            {
                get { return _dkp; }
                set { _dkp = value; }
            }
        }

        /// <summary>
        /// Error body written on every failure path of the handler. The parameterless constructor
        /// lets serializers create it. The message-only constructor fixes the code at 8000, which
        /// covers unknown actions and exception messages passed as strings.
        /// </summary>
        public class TaxisDrvAPIError
        {
            private int _errorCode;
            private string _message;

            public TaxisDrvAPIError()
            {
            }

            public TaxisDrvAPIError(int errorCode, string message)
            {
                this.ErrorCode = errorCode;
                this.Message = message;
            }

            public TaxisDrvAPIError(string message)
            {
                this.Message = message;
                this.ErrorCode = 8000;
            }

            public int ErrorCode
            {
                get { return _errorCode; }
                set { _errorCode = value; }
            }

            public string Message
            {
                get { return _message; }
                set { _message = value; }
            }
        }

        /// <summary>
        /// Reply to is_alive, filled from configuration by CreateIsAliveResponse and served without
        /// authentication.
        /// </summary>
        public class TaxisDrvAPIIsAliveResponse
        {
            private string _dkp;
            private string _nazovEKasy;
            private string _api;

            public TaxisDrvAPIIsAliveResponse()
            {
            }

            public string DKP
            {
                get { return _dkp; }
                set { _dkp = value; }
            }

            public string NazovEKasy
            {
                get { return _nazovEKasy; }
                set { _nazovEKasy = value; }
            }

            public string API
            {
                get { return _api; }
                set { _api = value; }
            }
        }

        /// <summary>
        /// Action names matched against the action request value. Most come in two spellings, with
        /// and without underscores, both lowercase because ProcessRequestImpl lowercases the action
        /// before its main switch. The capitalised C variants appear only in the trace exclusion
        /// checks, where the action is compared before lowercasing.
        /// </summary>
        public struct RestActions
        {
            public const String PokladnicnyDokladA = "pokladnicny_doklad";
            public const String PokladnicnyDokladB = "pokladnicnydoklad";
            public const String Vklad = "vklad";
            public const String Vyber = "vyber";
            public const String UhradaFakturyA = "uhrada_faktury";
            public const String UhradaFakturyB = "uhradafaktury";
            public const String TlacTextuA = "tlactextu";
            public const String TlacTextuB = "tlac_textu";
            public const String TlacDokladuA = "tlacdokladu";
            public const String TlacDokladuB = "tlac_dokladu";
            public const String OdosliNeodoslaneA = "odosli_neodoslane";
            public const String OdosliNeodoslaneB = "odoslineodoslane";
            public const String KopiaDokladuA = "kopia_dokladu";
            public const String KopiaDokladuB = "kopiadokladu";
            public const String DokladInfoA = "get_doklad_info";
            public const String DokladInfoB = "getdokladinfo";
            public const String OdosliPoslNeodoslanyA = "odosli_posl_neodoslany";
            public const String OdosliPoslNeodoslanyB = "odosliposlneodoslany";
            public const String HlaseniePolohyA = "hlasenie_polohy";
            public const String HlaseniePolohyB = "hlaseniepolohy";
            public const String TlacNeodoslaneA = "tlac_neodoslane";
            public const String TlacNeodoslaneB = "tlacneodoslane";
            public const String TlacNeodoslaneSpravyA = "tlacneodoslanespravy";
            public const String TlacNeodoslaneSpravyB = "tlac_neodoslane_spravy";
            public const String DennaUzavierkaA = "denna_uzavierka";
            public const String DennaUzavierkaB = "dennauzavierka";
            public const String VytvorDennuUzavierkuA = "vytvor_dennu_uzavierku";
            public const String VytvorDennuUzavierkuB = "vytvordennuuzavierku";
            public const String PredbeznaUzavierkaA = "predbezna_uzavierka";
            public const String PredbeznaUzavierkaB = "predbeznauzavierka";
            public const String IntervalovaUzavierkaA = "intervalova_uzavierka";
            public const String IntervalovaUzavierkaB = "intervalovauzavierka";
            public const String VytlacDennuUzavierkuA = "vytlac_dennu_uzavierku";
            public const String VytlacDennuUzavierkuB = "vytlacdennuuzavierku";
            public const String ReportNeodoslanychA = "report_neodoslanych";
            public const String ReportNeodoslanychB = "reportneodoslanych";
            public const String GetStatusA = "get_status";
            public const String GetStatusB = "getstatus";
            public const String GetStatusC = "GetStatus";
            public const String TaxisInfoA = "taxis_info";
            public const String TaxisInfoB = "taxisinfo";
            public const String TaxisInfoC = "TaxisInfo";
            public const String ChduInfoA = "chdu_info";
            public const String ChduInfoB = "chduinfo";
            public const String ChduInfoC = "ChduInfo";
            public const String DajPoslednuPolohuA = "daj_poslednu_polohu";
            public const String DajPoslednuPolohuB = "dajposlednupolohu";
            /// <summary>
            /// init reloads the driver and is handled only in ProcessRequestImpl, not in
            /// ExecuteAction.
            /// </summary>
            public const String Init = "init";
            public const String NeplatnyDokladA = "neplatny_doklad";
            public const String NeplatnyDokladB = "neplatnydoklad";
            public const String OtvorZasuvkuA = "otvor_zasuvku";
            public const String OtvorZasuvkuB = "otvorzasuvku";
            public const String ZobrazStatus = "zobraz_status";
            public const String TlacStatus = "tlac_status";
            public const String LicenciaInfo = "licencia_info";
            public const String Authorize = "authorize";
            public const String IdentifikacneUdaje = "identifikacne_udaje";
            /// <summary>
            /// is_alive, check_queue and check_remote_queue are handled before the dispatch switch
            /// in ProcessRequestImpl, and only is_alive needs no credentials.
            /// </summary>
            public const String IsAlive = "is_alive";
            public const String CheckQueue = "check_queue";
            public const String CheckRemoteQueue = "check_remote_queue";
            public const String DajBlokChduA = "daj_blok_chdu";
            public const String DajBlokChduB = "dajblokchdu";
            public const String DajSpravuChduA = "daj_spravu_chdu";
            public const String DajSpravuChduB = "dajspravuchdu";
            public const String FileImport = "file_import";
            public const String GetStavDokladuA = "get_stav_dokladu";
            public const String GetStavDokladuB = "getstavdokladu";
            public const String ZamenaPlatidlaA = "zamena_platidla";
            public const String ZamenaPlatidlaB = "zamenaplatidla";
            public const String RekapitulaciaOfflineDokladovA = "rekapitulacia_neprihl_dokladov";
            public const String RekapitulaciaOfflineDokladovB = "rekapitulacianeprihldokladov";
            public const String ZmenovaUzavierkaA = "zmenova_uzavierka";
            public const String ZmenovaUzavierkaB = "zmenovauzavierka";
            public const String KopiaZmenovejUzavierkyA = "kopia_zmenovej_uzavierky";
            public const String KopiaZmenovejUzavierkyB = "kopiazmenovejuzavierky";
            /// <summary>
            /// print has a single spelling, as do vklad, vyber, zobraz_status, tlac_status,
            /// licencia_info, authorize, identifikacne_udaje, init and file_import.
            /// </summary>
            public const String DisplayPortPrint = "print";
            public const String IsTaxisReadyA = "is_taxis_ready";
            public const String IsTaxisReadyB = "istaxisready";
            public const String CloseChduPortA = "closechduport";
            public const String CloseChduPortB = "close_chdu_port";
            public const String SaveConfigsA = "saveconfigs";
            public const String SaveConfigsB = "save_configs";
            public const String LoadConfigsA = "loadconfigs";
            public const String LoadConfigsB = "load_configs";
            public const String SaveConfigA = "saveconfig";
            public const String SaveConfigB = "save_config";
            public const String LoadConfigA = "loadconfig";
            public const String LoadConfigB = "load_config";
            public const String PlatbaKartouA = "platba_kartou";
            public const String PlatbaKartouB = "platbakartou";
            public const String StornoPlatbyA = "storno_platby";
            public const String StornoPlatbyB = "stornoplatby";
            public const String VrateniePlatbyA = "vratenie_platby";
            public const String VrateniePlatbyB = "vratenieplatby";
            public const String UzavierkaTerminaluA = "uzavierka_terminalu";
            public const String UzavierkaTerminaluB = "uzavierkaterminalu";
            public const String IsAlivePTA = "is_alive_pt";
            public const String IsAlivePTB = "isalivept";
            public const String DajVahuA = "daj_vahu";
            public const String DajVahuB = "dajvahu";
            public const String VynulujVahuA = "vynuluj_vahu";
            public const String VynulujVahuB = "vynulujvahu";
            public const String SpustiPikazyVahyA = "spusti_prikazy_vahy";
            public const String SpustiPikazyVahyB = "spustiprikazyvahy";
            public const String RegistrujSkenerA = "registruj_skener";
            public const String RegistrujSkenerB = "registrujskener";
            public const String OdregistrujSkenerA = "odregistruj_skener";
            public const String OdregistrujSkenerB = "odregistrujskener";
            public const String ZapniSkenerA = "zapni_skener";
            public const String ZapniSkenerB = "zapniskener";
            public const String VypniSkenerA = "vypni_skener";
            public const String VypniSkenerB = "vypniskener";
            public const String DajQrKodPlatbyA = "daj_qr_kod_platby";
            public const String DajQrKodPlatbyB = "dajqrkodplatby";
            /// <summary>
            /// Here the A spelling is the one without underscores, as it is for TlacTextu,
            /// TlacDokladu, CloseChduPort, the config actions and ZrusQrPlatby. The dispatchers
            /// treat A and B alike.
            /// </summary>
            public const String DajQrTransakcieA = "dajqrtransakcie";
            public const String DajQrTransakcieB = "daj_qr_transakcie";
            public const String OverStavQrPlatbyA = "over_stav_qr_platby";
            public const String OverStavQrPlatbyB = "overstavqrplatby";
            public const String DajInfoQrPlatbyA = "daj_info_qr_platby";
            public const String DajInfoQrPlatbyB = "dajinfoqrplatby";
            public const String ZrusQrPlatbyA = "zrusqrplatby";
            public const String ZrusQrPlatbyB = "zrus_qr_platby";
            public const String DajVerziuQrPlatbyA = "daj_verziu_qr_platby";
            public const String DajVerziuQrPlatbyB = "dajverziuqrplatby";
        }

        /// <summary>
        /// Xml and Json come from the request Content-Type, and Html is set only by the ApiVer "3"
        /// branches and affects only the reply. DeserializeContent returns null for Html, which is
        /// why those branches switch to it after parsing the body.
        /// </summary>
        public enum RestContentType
        {
            Xml,
            Json,
            Html
        }
        #endregion
    }
}
