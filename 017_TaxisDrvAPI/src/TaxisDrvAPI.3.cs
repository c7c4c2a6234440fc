/*
 * Handles a TaxisDrvAPI instance's work with the ICDU device and the TaxisSite service: resetting
 * and loading identity data, printing device information, fetching license and version
 * information, sending receipts and searching stored CHDU blocks for stamped messages. Reset and
 * receipt flows first call StartApiCall or InitApiCall, then read wl.GetStatus() for the register
 * key and CHDU id that TaxisSite calls need. Each per-document CallREST overload posts its
 * parameters as JSON through the generic CallREST when xg is set, and otherwise casts them to
 * RegisterReceiptRequest and sends them through wl.SendReceipt. Several methods release the CHDU
 * port in a finally block through wl.AutoCloseChduPort. The block-search methods walk the CHDU
 * backward, using each block index's BlockNumber as the step to the previous message.
 */
using System;

using System.Linq;
using System.Text;
using TaxisDrv.WebClient;
using System.Web;
using System.Web.Script.Serialization;
using System.IO;
using System.Xml;
using TaxisDrv.CHDU;

namespace TaxisDrvAPI
{
	public partial class TaxisDrvAPI
	{
		#region Login rutiny
		/// <summary>
		/// Resetuj ICDU a nacitaj slicne udaje zo zadaneho XML
		/// </summary>
		/// <param name="prms">Slicne udaje v StringXml</param>
		/// <returns></returns>
		public TaxisDrvAPIInitResult resetAU(ResetAuParams prms)
		{
			TaxisDrv.TaxisDrvStatusResult status;
			ChduDriver drv;
			TaxisDrvAPIInitResult retVal;
			string dic;
			//Status tohto API objektu
			//Start sa musi vykonat akcia
			TaxisStatus stat = StartApiCall(true);
			if (!stat.OK)
				return new TaxisDrvAPIInitResult(stat);

			status = wl.GetStatus();

			// A reset needs an existing register key; without one the method throws before the
			// driver is touched.
			if (string.IsNullOrEmpty(status.RegisterKey))
				throw new TaxisDrvAPIException(R.S.Error_AU_Key_Is_Empty);

			// retVal stays null unless the device branch below does a full device reset; null
			// selects the plain ResetAuthData path further down.
			retVal = null;

			drv = GetChduDrv();
			if (drv != null)
			{
				// The device is wiped only when the status reports both WriteAU and ExistsIU and
				// the driver reports the device as used; the DIC in the supplied XML must then
				// match the DIC in the current status.
				if (status.WriteAU && status.ExistsIU && drv.IsUsed())
				{

					//Zisti slicny udaj
					TaxisDrvKeyStore au = TaxisDrvKeyStore.LoadFromXml(prms.Xml, prms.Heslo);
					if (au.DIC != status.DIC)
						throw new TaxisDrvAPIException(R.S.Error_Reset_ICDU_AU_Incorrect_DIC);


					// ResetDeviceRequired gets a confirmation text and the DIC; only when it
					// returns true is the device stopped, reset, the auth cache cleared and the
					// identity data reloaded through LoadAU. A false result leaves retVal null, so
					// ResetAuthData runs instead.
					if (drv.ResetDeviceRequired(R.S.Error_Reset_ICDU_Not_Empty_Confirm, au.DIC))
					{
						drv.StopDevice();
						drv.ResetDevice();

						//Zavri aktualny kluc 
						ClearAUAuthDataCache(wl);

						//nacitaj znova slicne udaje
						retVal = LoadAU(prms.Xml, prms.Heslo);
					}
				}
			}

			if (retVal == null)
			{
				//Skontroluj ci to je spravny id chdu
				dic = drv.RequiredChduDev();
				// When the driver reports a required DIC, the XML identity data must carry that
				// same DIC, and the exception text ends with the required value; a null or empty
				// result skips this check.
				if (!string.IsNullOrEmpty(dic))
				{
					TaxisDrv.WebClient.TaxisDrvKeyStore au = TaxisDrv.WebClient.TaxisDrvKeyStore.LoadFromXml(prms.Xml, prms.Heslo);
					if (au.DIC != dic)
						throw new TaxisDrvAPIException(R.S.Error_Reset_ICDU_AU_Incorrect_DIC_Required + dic);
				}
				
				retVal = new TaxisDrvAPIInitResult(wl.ResetAuthData(prms.Xml, prms.Heslo));
			}

			// Only a successful reset is reported to TaxisSite.
			if (retVal.OK)
			{
				//Poznac si zmene na servery
				try
				{
					// Status is read again so that PoznacAU gets the register key, CHDU id and
					// expiration date as they stand after the reset; a service failure is rethrown
					// as TaxisDrvAPIException with the same message.
					status = wl.GetStatus();
					TaxisSite.PoznacAU(status.RegisterKey, status.ChduId , status.ExpirationDate);
				}
				catch (TaxisDrvSvcException exc)
				{
					throw new TaxisDrvAPIException(exc.Message);
				}
			}

			return retVal;
		}


		#endregion

		#region Informacie a vytlace
		/// <summary>
		/// Vytlaci info blok o ICDU
		/// </summary>
		/// <returns>Textova informacia za ICDU</returns>
		private string TlacInfoICDU(bool ACheckBottom)
		{
            string Retour;

			try
			{

				TaxisInfoStatus ICDUInfo;
				// Each placeholder name passed to AddPrintParam is filled into the INFO_ICDU
				// template; the calls are chained on the one prms object.
				PrintParams prms = new PrintParams();

				//ICdu info
                ICDUInfo = this.TaxisInfo();
				// Date values are formatted with R.S.Date_Time_Format plus seconds only when later
				// than DateTime.MinValue, otherwise the placeholder gets an empty string; counts
				// and totals go through ToString().
				prms
					.AddPrintParam("UNREAD_COUNT", ICDUInfo.PocetNeprihlasenych.ToString())
                    .AddPrintParam("UNREAD_DATEMIN", ICDUInfo.DatumNajstarsejSpravy > DateTime.MinValue ? ICDUInfo.DatumNajstarsejSpravy.ToString(R.S.Date_Time_Format + ":ss") : string.Empty)
					.AddPrintParam("UNSENT_7", ICDUInfo.JeVynimka48 ? R.S.Info_Yes : R.S.Info_No)
                    .AddPrintParam("ICDU_VERSION", ICDUInfo.Chdu.Verzia)
					.AddPrintParam("ICDU_SN", ICDUInfo.Chdu.SerioveCislo)
					.AddPrintParam("ICDU_SN_EXT", ICDUInfo.Chdu.ExterneSerioveCislo)
					.AddPrintParam("ICDU_BLC", ICDUInfo.Chdu.PocetBlokov.ToString())
					.AddPrintParam("LIC_SERVER", ICDUInfo.Message)
                    .AddPrintParam("TAXISDRV_VERSION", ICDUInfo.Verzia)
                    .AddPrintParam("LAST_DATETIME", ICDUInfo.DatumPoslednehoDokladu > DateTime.MinValue ? ICDUInfo.DatumPoslednehoDokladu.ToString(R.S.Date_Time_Format + ":ss") : string.Empty)
                    .AddPrintParam("LAST_NUM", ICDUInfo.PosledneCisloDokladu.ToString())
                    .AddPrintParam("TOTAL", ICDUInfo.Total.ToString())
                    .AddPrintParam("CLOSE_DATETIME", ICDUInfo.DatumPoslednejUzavierky > DateTime.MinValue ? ICDUInfo.DatumPoslednejUzavierky.ToString(R.S.Date_Time_Format + ":ss") : string.Empty)
					
					;


                // ACheckBottom true selects Check_Bottom_Table output, false selects Store_Table.
                TaxisDrvAPITlacTextParams print = new TaxisDrvAPITlacTextParams
                {
                    SablonaId = "INFO_ICDU",
                    PrintParams = prms,
                    TlacVystup = ACheckBottom ? TlacVystup.Check_Bottom_Table : TlacVystup.Store_Table
                };


				// xr is called with AClosePort false, so it leaves the port open and the finally
				// below closes it once, even when TaxisInfo or printing throws.
				Retour = xr(print, false);
			}
			finally
			{
				if (wl != null)
					wl.AutoCloseChduPort();
			}

			return Retour;
		}

		/// <summary>
		/// Vrati informacie o verzii zo servera
		/// </summary>
		/// <returns></returns>
		private TaxisDrvAPI.TaxisDrvAPIAktInfo InfoOVerzii()
		{
			TaxisDrv.TaxisDrvStatusResult status;
			// A connected CHDU is required because the TaxisSite call needs the register key and
			// CHDU id from this status.
			status = wl.GetStatus();

			//Mame CHDU ?
			if (!status.IsConnectedChdu)
				throw new TaxisDrvAPIException(R.S.Error_No_ICDU_present);

            Talterix.BosConnector.BosSetDataResponse inf = TaxisSite.InfoOVerzii(status.RegisterKey, status.ChduId, GetAssemblyVersion());

            TaxisDrvAPIAktInfo ret = new TaxisDrvAPIAktInfo(inf);
			return ret;
		}

		/// <summary>
		/// Vrati informaciu o licencii z web stranky
		/// </summary>
		/// <returns></returns>
		private TaxisDrvAPI.TaxisDrvAPILicInfo aqo()
		{
			TaxisDrv.TaxisDrvStatusResult status;
			status = wl.GetStatus();

			//Mame CHDU ?
			if (!status.IsConnectedChdu)
				throw new TaxisDrvAPIException(R.S.Error_No_ICDU_present);

			// dkp starts from wo and an empty wo throws a licensing error. When wq is set and dkp
			// contains "***", the DKP from the device status is sent instead; for example wo "***"
			// with wq true sends status.DKP.
			string dkp = wo;

			if (string.IsNullOrEmpty(wo))
				throw new TaxisDrvAPIException(R.S.Error_Licencing);

			if (wq && (dkp == null || dkp.Contains("***")))
			{
				dkp = status.DKP;
			}

			string pokId = string.Empty;
			// The driver version stays an empty string when wl is null.
			if (wl != null)
				pokId = wl.GetTaxisDrvVersion();

            Talterix.BosConnector.BosSetDataResponse inf = TaxisSite.InfoOLicencii(status.RegisterKey, status.ChduId, dkp??string.Empty, pokId);

            TaxisDrvAPILicInfo ret = new TaxisDrvAPILicInfo(inf);
			return ret;
		}

		private TaxisDrvAPI.TaxisDrvAPILicInfo InfoOLicencii_v2()
		{
			TaxisDrv.TaxisDrvStatusResult status;
			status = wl.GetStatus();

			//Mame CHDU ?
			if (!status.IsConnectedChdu)
				throw new TaxisDrvAPIException(R.S.Error_No_ICDU_present);

			// Same DKP selection as in aqo, except that when the status DKP is also empty,
			// forceDKPSignature is set and passed on to InfoOLicencii_v2.
			string dkp = wo;
			bool forceDKPSignature = false;

			if (string.IsNullOrEmpty(wo))
				throw new TaxisDrvAPIException(R.S.Error_Licencing);

			if (wq && (dkp == null || dkp.Contains("***")))
			{
				dkp = status.DKP;

				if (string.IsNullOrEmpty(dkp))
					forceDKPSignature = true;
			}

			string taxisDrvVersion = string.Empty;
			if (wl != null)
				taxisDrvVersion = wl.GetTaxisDrvVersion();

			var inf = TaxisSite.InfoOLicencii_v2(status.RegisterKey, status.ChduId, dkp ?? string.Empty, taxisDrvVersion, forceDKPSignature);

			TaxisDrvAPILicInfo ret = new TaxisDrvAPILicInfo(inf);
			return ret;
		}
		#endregion

		#region Licencovanie

		/// <summary>
		/// Nacita slicne udaje zo zadaneho XML a aktivuje licenciu
		/// </summary>
		/// <returns></returns>
		private TaxisDrvAPIInitResult LoadAU(string XmlData)
		{

			TaxisDrv.TaxisDrvStatusResult status;
			string dic;
			string dkp;
			TaxisDrvLicencia lic = null;

			// Loading identity data requires ExistsAU in the status; this check runs before
			// StartApiCall.
			status = wl.GetStatus();
			if (!status.ExistsAU)
				throw new TaxisDrvAPIException(R.S.Error_App_Is_Not_Activated);
				


			//Zisti slicny udaj
			System.Xml.XmlDocument au;
			AktivaciaLicenciePars licenceParams;
			dic = string.Empty;
			dkp = string.Empty;

			// A failed StartApiCall is returned as an init result, not thrown.
			TaxisStatus stat = StartApiCall(true);
			if (!stat.OK)
				return new TaxisDrvAPIInitResult(stat);

			try
			{
				au = new System.Xml.XmlDocument();
				au.LoadXml(XmlData);

				// The XPath queries use the tdrv prefix, so it must be mapped to the schema
				// namespace before DIC and DKP are selected under COMMON_DATA.
				XmlNamespaceManager nsmgr = new XmlNamespaceManager(au.NameTable);
				nsmgr.AddNamespace("tdrv", "http://dix.taxis.sk/xsd/DrvAU_Info.xsd");

				XmlNode nodeDIC = au.SelectSingleNode(  "/tdrv:COMMON_DATA/tdrv:DIC", nsmgr);
				XmlNode nodeDKP = au.SelectSingleNode("/tdrv:COMMON_DATA/tdrv:DKP", nsmgr);

				// This throw is inside the try, so it is caught just below and rethrown with the
				// Error_Licence_determine prefix; XML parse errors end as the same exception type.
				if (nodeDIC == null || nodeDKP == null || string.IsNullOrEmpty(nodeDIC.Value) || string.IsNullOrEmpty(nodeDKP.Value))
					throw new TaxisDrvSvcException(R.S.Error_Licence_Not_Found);

				dic = nodeDIC.Value;
				dkp = nodeDKP.Value;

			}
			catch (Exception exc)
			{
				throw new TaxisDrvSvcException(R.S.Error_Licence_determine + exc.Message);
			}

			

			//a teraz ci sme dostali slicny udaj, ktory je z DIC ktory ma prihlasenaa POKL.Ak ano, Nasledne autentifikuj sa a ziskaj certifikat
			if (!string.IsNullOrEmpty(status.DIC) && status.DIC != dic)
				throw new TaxisDrvAPIException(R.S.Error_DIC_Not_Valid);

			// As with DIC just above, DKP is compared only when the status already holds one, and
			// a mismatch throws the same Error_DIC_Not_Valid error.
			if (!string.IsNullOrEmpty(status.DKP) && status.DKP != dkp)
				throw new TaxisDrvAPIException(R.S.Error_DIC_Not_Valid);

			// A TaxisSite failure while fetching the license key is rethrown as
			// TaxisDrvAPIException with the service message.
			lic = null;
			try
			{
				//Nacitaj licencny kluc
				lic = TaxisSite.DajLicencnyKluc(status.RegisterKey, status.ChduId, dic, dkp, XmlData, GetAssemblyVersion());
			}
			catch (TaxisDrvSvcException exc)
			{
				throw new TaxisDrvAPIException(exc.Message);
			}

			//Vrat navratovy objekt
			TaxisDrvAPIInitResult retVal = new TaxisDrvAPIInitResult(wl.SetIdentityData(XmlData));
			// SetIdentityData has already run at this point, so the identity data are stored
			// whatever the license reply. A nonzero StateCode with a message adds warning 8;
			// StateCode 0 with a LicenciaId starts activation with DIC, DKP and that key; any
			// other reply adds nothing.
			if (lic.StateCode != 0 && !string.IsNullOrEmpty(lic.Message))
				retVal.AddWarning(8, lic.Message);
			else if (lic.StateCode == 0 && !string.IsNullOrEmpty(lic.LicenciaId))
			{
				//Vyroba licencneho objektu a pokus o aktivaciu
				licenceParams = new AktivaciaLicenciePars();
				licenceParams.Dic = dic;
				licenceParams.Dkp = dkp;
				licenceParams.LicencnyKluc = lic.LicenciaId;

				AktivaciaLicencie(licenceParams);

			}

			return retVal;
		}

		#endregion



		#region Rest API
		/// <summary>
		/// Zavola konfigurovanu metodu na web serveri
		/// </summary>
		/// <param name="aParams"></param>
		/// <returns></returns>
		private object CallREST(object aParams)
		{
			string action;
			Type resType;

			// aParams must implement IRestApiParams, which supplies the action and the response
			// type; any other object fails the cast with InvalidCastException.
			action = ((IRestApiParams)aParams).GetRestAction();
			resType = ((IRestApiParams)aParams).GetResponseType();

			return CallREST(aParams, action, resType);
		}

		private object CallREST(object aParams, string action, Type resType)
		{
			byte[] reqData;
			object retVal;
			string reqStr;
			string restUrl;
			System.Net.HttpWebRequest sendReq;

			// The action is appended directly to xg.Url with no separator added, so the base URL
			// must end where the action name can follow.
			restUrl = xg.Url + action;

			sendReq = (System.Net.HttpWebRequest)System.Net.WebRequest.Create(restUrl);

			// A timeout is set only when positive; zero or a negative value keeps the
			// HttpWebRequest default.
			if (xg.Timeout > 0)
				sendReq.Timeout = xg.Timeout;
			
			reqStr = aParams.SerializeToJson();

			string resStr = string.Empty;

			LogTrace("Request is: " + reqStr);

			// HTTP Basic authentication: the ASCII pair DKP:Heslo in Base64 for the DKP
			// authorization type, otherwise the user CHDULESS with DKP as the password.
			if (xg.AuthorizationType == EAuthorizationType.DKP)
				sendReq.Headers.Add("Authorization", "Basic " + Convert.ToBase64String(System.Text.ASCIIEncoding.ASCII.GetBytes(this.DKP + ":" + this.Heslo)));
			else
				sendReq.Headers.Add("Authorization", "Basic " + Convert.ToBase64String(System.Text.ASCIIEncoding.ASCII.GetBytes("CHDULESS:" + this.DKP)));

			sendReq.Method = "POST";

			System.Net.HttpWebResponse rcvRes = null;

			try
			{
				// ContentLength is the UTF-8 byte count, not the character count, so a two-byte
				// character such as "č" is sized correctly before the body is written.
				reqData = System.Text.Encoding.UTF8.GetBytes(reqStr);

				sendReq.ContentType = "application/json; charset=utf-8";
				sendReq.ContentLength = reqData.Length;

				using (Stream requestStream = sendReq.GetRequestStream())
				{
					requestStream.Write(reqData, 0, reqData.Length);
				}

				rcvRes = (System.Net.HttpWebResponse)sendReq.GetResponse();

				using (var reader = new StreamReader(rcvRes.GetResponseStream()))
				{
					resStr = reader.ReadToEnd();
				}

				LogTrace("Response is: " + resStr);
				// The response body is logged, then deserialized to resType, which the caller
				// casts to the expected type.
				retVal = resStr.DeserializeFromJson(resType);
			}
			catch (Exception exc)
			{
				// Any failure in sending, receiving or deserializing is logged with its stack
				// trace and rethrown as TaxisDrvAPIException keeping the inner exception;
				// WriteTrace runs on both paths.
				LogTrace("REST Exception:" + exc.Message + "\r\nStackTrace:\r\n" + exc.StackTrace);
				throw new TaxisDrvAPIException(exc.Message, exc);
			}
			finally
			{
				this.WriteTrace();
			}

			return retVal;
		}

		/// <summary>
		/// Vola externeho REST service na zaklade konfiguracie - pre odoslanie uhrady faktury
		/// </summary>
		/// <param name="i"></param>
		/// <returns></returns>
		private TaxisDrvAPISendStatus CallREST(UhradaFakturyParams i)
		{
			// With xg set, the payment goes to the REST endpoint; otherwise it is sent locally
			// with a recapitulation that carries only the rounding value.
			if(xg != null)
				return (TaxisDrvAPISendStatus)CallREST((object)i);

			UhradaFakturyParams aIn = i;
			TaxisDrv.TaxisDrvRekap rekap = new TaxisDrv.TaxisDrvRekap();
			rekap.Zaokruhlenie = i.Zaokruhlenie;

			return CallREST((RegisterReceiptRequest)aIn, rekap);
		}
		/// <summary>
		/// Vola externeho REST service na zaklade konfiguracie - pre odoslanie vkladu do pokladne
		/// </summary>
		/// <param name="i"></param>
		/// <returns></returns>
		private TaxisDrvAPISendStatus CallREST(VkladParams i)
		{
			// A deposit sum is forced to be non-negative before either path, so -25 becomes 25.
			i.SetSum(Math.Abs(i.GetSum()));

			if (xg != null)
				return (TaxisDrvAPISendStatus)CallREST((object)i);

			return CallREST((RegisterReceiptRequest)i);
		}
		/// <summary>
		/// Vola externeho REST service na zaklade konfiguracie - pre odoslanie vyberu z pokladne
		/// </summary>
		/// <param name="i"></param>
		/// <returns></returns>
		/// <exception cref="TaxisDrvAPIException"></exception>
		private TaxisDrvAPISendStatus CallREST(VyberParams i)
		{
			// A withdrawal sum is forced to be non-positive, so both 25 and -25 become -25.
			i.SetSum(-1 * Math.Abs(i.GetSum()));
			if (xg != null)
				return (TaxisDrvAPISendStatus)CallREST((object)i);

			return CallREST((RegisterReceiptRequest)i);
		}
		/// <summary>
		/// Nahratie prilohy k dokladu, vola externu service
		/// </summary>
		/// <param name="aHtmlPriloha"></param>
		/// <param name="aReceiptId"></param>
		/// <returns></returns>
		private TaxisStatus CallRESTPridatPrilohu(byte[] aHtmlPriloha,string aReceiptId)
		{
			TaxisDrv.TaxisDrvStatusResult status;
			status = wl.GetStatus();
			// A connected CHDU is required; the attachment bytes and receipt id go to
			// NahrajChduData and its status is returned unchanged.
			if (!status.IsConnectedChdu)
				throw new TaxisDrvAPIException(R.S.Error_No_ICDU_present);

            var taxisStat = TaxisSite.NahrajChduData(status.RegisterKey, status.ChduId, aHtmlPriloha, aReceiptId);
			
			return taxisStat;
		}

		/// <summary>
		/// Vrati verziu, vola externu service
		/// </summary>
		/// <param name="i"></param>
		/// <returns></returns>
		private TaxisDrvAPI.TaxisDrvAPIVerzia CallRESTVerzia(TaxisDrvAPI.TaxisDrvAPIVerziaParams i)
		{
			TaxisDrv.TaxisDrvStatusResult status;
			status = wl.GetStatus();
			// A connected CHDU is required; the requested version is passed to DajVerziu with the
			// register key and CHDU id.
			if (!status.IsConnectedChdu)
				throw new TaxisDrvAPIException(R.S.Error_No_ICDU_present);

			TaxisDrvAPI.TaxisDrvAPIVerzia taxisStat = TaxisSite.DajVerziu(status.RegisterKey, status.ChduId, i.Verzia);

			return taxisStat;
		}

		#endregion Rest API


		/// <summary>
		/// Vola externeho REST service na zaklade konfiguracie - pre odoslanie pokladnicneho dokladu
		/// </summary>
		/// <param name="i"></param>
		private TaxisDrvAPISendStatus CallREST(PokladnicnyDokladParams i)
		{
			if (xg != null)
				return (TaxisDrvAPISendStatus)CallREST((object)i);

			// The locally sent receipt carries the recapitulation built from the parameters.
			return CallREST((RegisterReceiptRequest)i, i.GetRekapitulacia());
		}

		/// <summary>
		/// Vola externeho REST service na zaklade konfiguracie - pre odoslanie neplatneho dokladu
		/// </summary>
		/// <param name="i"></param>
		/// <returns></returns>
		/// <exception cref="TaxisDrvAPIException"></exception>
		private TaxisDrvAPISendStatus CallREST(NeplatnyDokladParams i)
		{
			if (xg != null)
				return (TaxisDrvAPISendStatus)CallREST((object)i);

			// An invalid document is sent with no recapitulation.
			return CallREST((RegisterReceiptRequest)i);
		}

		/// <summary>
		/// Odosle doklad zo zadaneho XML
		/// </summary>
		/// <param name="aDataXml"></param>
		/// <param name="aPrint"></param>
		/// <returns></returns>
		private TaxisDrvAPISendStatus OdosliDoklad(string aDataXml, TlacVystup aPrint)
		{
			TaxisDrv.TaxisDrv drv = wl;
			TaxisDrv.TaxisDrvSendRequest req = new TaxisDrv.TaxisDrvSendRequest();
			req.DataXml = aDataXml;
			// The TlacVystup value is cast straight to TaxisDrvPrintOptions, so both enums must
			// keep matching numeric values.
			req.Print = (global::TaxisDrv.TaxisDrvPrintOptions)(aPrint);

			return new TaxisDrvAPISendStatus(drv.SendReceipt(req));
		}

		/// <summary>
		/// Zavola tlac textu v template a/alebo priamo textu z argumentu template
		/// </summary>
		/// <param name="i"></param>
		/// <returns></returns>
		private bool xr(TaxisDrvAPITlacTextParams i)
		{
            if (xg != null)
            {
                // The REST response is cast to bool, so the endpoint must return a boolean.
                return (bool)CallREST((object)i);
			}

                try
                {
                    // The drawer is opened with type X before anything is printed.
                    if(i.OtvorZasuvku)
                    {
                        OtvorZasuvkuPars ot = new OtvorZasuvkuPars();
                        ot.Typ = TypZasuvky.X;
                        OtvorZasuvGen(ot, false);
                    }

					// Plain text is printed and then tlacPapiera runs for the slip target; true is
					// returned only when neither throws, and the port is closed in every case.
					wl.PrintPlainText(i.Text, i.NahraditRiadiaceZnaky , i.Printer);
                tlacPapiera(EPrintTarget.SLIP);

                    return true;
                }
                finally
                {
                    if (wl != null)
                        wl.AutoCloseChduPort();
                }
		}

		public void WriteTrace()
		{
			// WriteTrace does nothing when xf is null.
			if (xf != null)
			{
				xf.WriteLog();
			}
		}

		/// <summary>
		/// Zavola tlac textu v template a/alebo priamo textu z argumentu template
		/// </summary>
		/// <param name="i"></param>
		/// <param name="AClosePort"></param>
		/// <returns></returns>
		private string xr(TaxisDrvAPITlacTextParams i, bool AClosePort)
		{
			if (xg != null)
			{
				// This overload always uses the fixed action tlactextu and reads the response as a
				// string.
				string outstr = (string)CallREST((object)i,"tlactextu", typeof(string));
				return outstr;
			}

			try
			{
				// The text is built before the drawer opens, so a failure in GetText leaves the
				// drawer closed.
				var t = i.GetText();

				if (i.OtvorZasuvku)
				{
					OtvorZasuvkuPars ot = new OtvorZasuvkuPars();
					ot.Typ = TypZasuvky.X;
					OtvorZasuvGen(ot, false);
				}
				return wl.PrintPlainTextTemplated(t, (global::TaxisDrv.TaxisDrvPrintOptions)(i.TlacVystup), i.Printer);

			}
			finally
			{
				// The port is closed only when AClosePort is true, which lets callers such as
				// TlacInfoICDU print more before closing it themselves.
				if (AClosePort && wl != null)
					wl.AutoCloseChduPort();
			}
		}



		/// <summary>
		/// Vytvori a odosle pokladnicny doklad
		/// </summary>
		/// <param name="i"></param>
		private TaxisDrvAPISendStatus CallREST(RegisterReceiptRequest i)
		{
			// Sends with a null recapitulation.
			return CallREST(i, null);
		}

		/// <summary>
		/// Vytvori a odosle pokladnicny doklad
		/// </summary>
		/// <param name="i"></param>
		private TaxisDrvAPISendStatus CallREST(RegisterReceiptRequest i, TaxisDrv.TaxisDrvRekap rekapitulacia)
		{
			try
			{
				// When wm is false nothing is sent; the result copies the message and error code
				// of CurrentInitState.
				if (!wm)
				{
					var taxisStatus = new TaxisDrvAPISendStatus();
					taxisStatus.Message = this.CurrentInitState.Message;
					taxisStatus.ErrorCode = this.CurrentInitState.ErrorCode;

					return taxisStatus;
				}

				try
				{
					// An InitApiCall failure becomes an error status instead of an exception.
					InitApiCall();
				}
				catch (Exception exc)
				{
					return new TaxisDrvAPISendStatus(exc);
				}
				TaxisOverQrKodPlatbyStatus qrPlatba = null;
				// QR payment verification runs only when a QR check object exists, its error code
				// is 0 and it has a transaction id.
				if (i.GetOverQrKodPlatby() != null && i.GetOverQrKodPlatby().GetErrorCode() == 0 && !string.IsNullOrEmpty(i.GetOverQrKodPlatby().IdTransakcie))
				{
					try
					{
						qrPlatba = this.OverStavQrPlatby(new TaxisOverQrKodPlatbyParams(i.GetOverQrKodPlatby().IdTransakcie, i.GetOverQrKodPlatby().Suma));

						if (qrPlatba == null)
						{
							// A null verification reply yields error 9002 with the transaction id
							// appended to the message; a reply that is not OK is returned as the
							// status.
							return new TaxisDrvAPISendStatus() { OK = false, ErrorCode = 9002, Message = R.S.EC_OvQRIncorrectTransId + i.GetOverQrKodPlatby().IdTransakcie };
						}
						else if (!qrPlatba.OK)
							return new TaxisDrvAPISendStatus(qrPlatba);
						if (qrPlatba.Transakcia != null)
						{
							LogTrace(R.S.Info_System_QR_Response + qrPlatba.Transakcia + ": " + qrPlatba.Transakcia.Suma + ": " + qrPlatba.Transakcia.Mena + ":" + string.Format(R.S.Date_Print_Format + ":ss", qrPlatba.Transakcia.Datum));
						}
						//doplnenie info pre tlac
						if (i.PrintParams != null)
						{
							if (qrPlatba != null && qrPlatba.Transakcia != null)
							{
								// Transaction print values are added only for keys the caller has
								// not set, so caller values win; with no transaction only the
								// TRANSID placeholder gets the transaction id.
								foreach (var x in qrPlatba.Transakcia.GetPrintParams())
								{
									if (!i.PrintParams.ContainsKey(x.Key))
										i.PrintParams.Add(x.Key, x.Value);
								}
							}
							else
							{ 
								if(!i.PrintParams.ContainsKey(Placeholders.TRANSID))
									i.PrintParams.Add(Placeholders.TRANSID, i.GetOverQrKodPlatby().IdTransakcie);
							}
						}
					}
					catch (Exception exc)
					{
						// Any exception while verifying the QR payment is traced and returned as a
						// status, not thrown.
						WriteTrace();
						return new TaxisDrvAPISendStatus(exc);
					}
				}

				TaxisDrv.TaxisDrvSendRequest req = new TaxisDrv.TaxisDrvSendRequest();

				req.Printer = i.Printer;
				req.Print = (global::TaxisDrv.TaxisDrvPrintOptions)(i.TlacVystup);
				req.Rekapitulacia = rekapitulacia;
				try
				{
					// PripravDoklad gets wn, wu and the payment list from wl before the XML is
					// built; a failure here returns error 5001 with the exception message.
					i.PripravDoklad(wn, wu, wl.GetPayments());

					LogTrace(R.S.Info_System_RegDoc + i.GetDocType() + ": " + i.GetSum() + ":" + i.ExtId);
					req.DataXml = i.GetXmlPokladDoklad();
				}
				catch (Exception exc)
				{
					WriteTrace();
					return new TaxisDrvAPISendStatus() { Message = exc.Message, OK = false, ErrorCode = 5001 };
				}

				// The drawer opens before the receipt is sent, so it opens even if sending fails
				// later.
				if (i.OtvorZasuvku)
				{
					OtvorZasuvkuPars ot = new OtvorZasuvkuPars();
					ot.Typ = TypZasuvky.X;
					OtvorZasuvku(ot);
				}

				object index = null;

				TaxisDrv.TaxisDrvSendResult xmlresp = null;
				try
				{
					//pokus o vytvorenie dokladu. V pripade resetu ICDU pokusi prihlasenie / autentifikaciu
					var autStatus = StartApiCall(true);
					// StartApiCall is repeated right before SendReceipt; a non-OK result is
					// returned and the receipt is not sent.
					if (!autStatus.OK)
						return new TaxisDrvAPISendStatus(autStatus);

					xmlresp = wl.SendReceipt(req);

				}
				catch (Exception ex)
				{
					throw ex;
				}

				Talterix.BosConnector.BosSetDataResponse verzia = this.CallRESTVerzia(EPrintTarget.SLIP, i.GetSum(), i.GetDocType());

				// When the version check reports a positive StateCode and a send result exists,
				// its warning text is replaced and bit 256 is ORed into WarningCode, keeping
				// earlier bits; for example 4 becomes 260.
				if (verzia != null && verzia.StateCode > 0 && xmlresp != null)
				{
					xmlresp.WarningMessage = verzia.StateCode + R.S.W_TDrv_Version_NotMatch + verzia.Message;
					xmlresp.WarningCode = xmlresp.WarningCode | 256;
				}


				TaxisDrvAPISendStatus retVal = new TaxisDrvAPISendStatus(xmlresp);

				// UserMessage is copied into the result after construction.
				retVal.UserMessage = UserMessage;

				//Zapis do trace

				if (xf != null)
				{
					// Above log level 90, the serialized input, the receipt XML and the serialized
					// result are written to the FSFormattingData folder under the log path, named
					// by ExtId or, when ExtId is empty, by a yyyyMMdd_HHmmss timestamp.
					if (xf.GetLogLevel() > 90)
					{
						if (retVal != null)
						{
							index = retVal;
							var HTML = retVal.HTML;
						}

						string intid = $"cgIn:{TaxisDrv.Tools.StringSerializer.Serialize(i, true)}\r\nDalsie Data: {req.DataXml}\r\n\r\ncgOut:{TaxisDrv.Tools.StringSerializer.Serialize(index, true)}\r\n";

						string FilePLogN = System.IO.Path.Combine(xf.GetLogPath(), "FSFormattingData\\");

						if (!string.IsNullOrEmpty(i.ExtId))
						{
							System.IO.File.WriteAllText($"{FilePLogN}{i.ExtId}.txt",intid);
						}
						else
						{
							var dt =DateTime.Now.ToString("yyyyMMdd_HHmmss");
							string tt = $"{FilePLogN}{dt}.txt";
							System.IO.File.WriteAllText(tt, intid);
						}

						if (index is Exception exception2)
						{
							throw exception2;
						}
					}
				}

				LogTrace(R.S.Info_System_RegDocSuccess + retVal.ReceiptNumber + ",Id: " + retVal.ReceiptId + ",OKP: " + retVal.OKP + ",QRCode: " + retVal.QRCode + ", >>>> Block UniqueID: " + retVal.UniqueBlockIdentifier);
				// The result is recorded as the last transaction status before the trace is
				// written.
				this.SetLastTransactionStatus(R.S.Service_API_RegDoc, retVal, false);

				WriteTrace();
				try
				{
					// Pending documents are sent only after a send with ErrorCode 0, when either
					// AutoLoginOfflineDocuments is on with BASEDONPROPERTIES or the request says
					// YES, and only when OfflineCount is above 0 and bit 32 of WarningCode is
					// clear. Any exception here is caught and ignored, so the receipt result is
					// still returned.
					if (xmlresp.ErrorCode == 0)
					{
						if ((this.AutoLoginOfflineDocuments == true && i.OdosliNeodoslane == TypOdoslaniaNeodoslanych.BASEDONPROPERTIES) || i.OdosliNeodoslane == TypOdoslaniaNeodoslanych.YES)
						{
							//Odosli te neposlane doklady
							if (xmlresp.OfflineCount > 0 && (xmlresp.WarningCode & 32) == 0)
							{
								// aAutoClose is false because the finally of this method closes
								// the port.
								this.OdosliNeodoslane(new TaxisDrvAPIOdosliNeodoslaneParams(), false, false, false);
							}
						}
					}
				}
				catch (Exception exc)
				{
				}

				return retVal;
			}
			finally
			{
				// The port is closed on every exit, including the early returns.
				if (wl != null)
					wl.AutoCloseChduPort();
			}
		}

		/// <summary>
		/// Pokus sa prihlasit a odoslat neodoslane doklady
		/// </summary>
		/// <returns></returns>
		private global::TaxisDrvAPI.TaxisDrvAPISendStatus[] OdosliNeodoslane(TaxisDrvAPIOdosliNeodoslaneParams i, bool aIbaJeden, bool aSlicneUdaje, bool aAutoClose)
		{

			// With xg set, the REST response is cast to an array of send statuses.
			if (xg != null)
				return (global::TaxisDrvAPI.TaxisDrvAPISendStatus[])CallREST((object)i);

			TaxisDrv.TaxisDrvSendResult[] resps;
			global::TaxisDrvAPI.TaxisDrvAPISendStatus[] retVal;

			try
			{
				InitApiCall();

				TaxisDrv.TaxisDrv drv = wl;
				TaxisDrv.TaxisDrvSendUnsentRequest ireq = new TaxisDrv.TaxisDrvSendUnsentRequest();
				ireq.FsServiceTimeout = i.Timeout;
				// PocetOdosl is 1 when aIbaJeden is set and 0 otherwise.
				ireq.PocetOdosl = aIbaJeden ? 1 : 0;

				resps = drv.SendUnsent(ireq);

				// Each driver result is wrapped one to one, then the slip is printed; a null
				// driver result returns null and prints nothing.
				if (resps != null)
				{
					retVal = new global::TaxisDrvAPI.TaxisDrvAPISendStatus[resps.Length];
					for (int y = 0; y != retVal.Length; y++)
						retVal[y] = new global::TaxisDrvAPI.TaxisDrvAPISendStatus(resps[y]);

					tlacPapiera(EPrintTarget.SLIP);

					return retVal;
				}
				else
				{
					return null;
				}
			}
			finally
			{
				// The port is closed only when aAutoClose is true, so CallREST can call this
				// without closing the port under itself.
				if (aAutoClose && wl != null)
					wl.AutoCloseChduPort();
			}
		}

		/// <summary>
		/// Vytlacenie neodoslanych sprav
		/// </summary>
		/// <returns></returns>
		private void xr(TlacNeodoslaneSpravyPars i)
		{
			if (xg != null)
			{
				// Both REST calls send null as the body; a non-null parameter object selects
				// tlacNeodoslane, null selects tlacNeodoslaneVsetky.
				if (i != null)
					CallREST((object)null, "tlacNeodoslane", typeof(void));
				else
					CallREST((object)null, "tlacNeodoslaneVsetky", typeof(void));
				return;
			}

			string printer = string.Empty;
			// With null parameters the local path prints to an empty printer name with a default
			// filter; otherwise it uses the given printer and the DatumOd to DatumDo range.
			if (i != null)
			{
				printer = i.Printer;
			}

			TaxisDrv.TaxisDrv.UnsentMessagesFilter filter = new TaxisDrv.TaxisDrv.UnsentMessagesFilter();
			if (i != null)
			{
				filter.DateFrom = i.DatumOd;
				filter.DateTo = i.DatumDo;
			}
			wl.PrintUnsent(printer, filter);

			tlacPapiera(EPrintTarget.SLIP);
			// The port is closed after the slip has been printed.
			wl.AutoCloseChduPort();

		}
		#region CHDU nacitavanie, defragmentacie

		/// <summary>
		/// Nacita peciatku spravy z bloku
		/// </summary>
		/// <param name="i"></param>
		/// <param name="bl"></param>
		/// <returns></returns>
		private MessageStamp ReadBlockContentStamp(ChduDriver i, long bl)
		{
			ChduBlockData data = i.ReadBlock(bl);

			// When the raw block data do not parse, they are decoded as UTF-8 without a BOM, two
			// literal phrases are replaced, and the text is parsed again; the result may still be
			// null.
			MessageStamp retVal = MessageStamp.CreateMessageStamp(data.Data);

			if (retVal == null)
			{
				//Toto riesi spetnu kompatibilitu
				string s = TaxisDrv.CHDU.BConvert.BytesToString(data.Data, new UTF8Encoding(false));
				s = s.Replace("No HTML body", "Ziaden HTML telo");
				s = s.Replace("N/A", "NA");
				retVal = MessageStamp.CreateMessageStamp(Encoding.UTF8.GetBytes(s));
			}

			return retVal;
		}
		/// <summary>
		/// Najdi prvu poziciu zapisu. Ak blockId neukazuje na stamp message, potom skus predchadzajuce pozicie dokym nenajdes blockId, ktory ukazuje na StampMessage
		/// </summary>
		/// <param name="i"></param>
		/// <param name="aBlockId"></param>
		/// <returns></returns>
		private TaxisDrv.CHDU.ChduBlockIndex GetStampMessageIndex(ChduDriver i, long aBlockId, out long aOutBlockId)
		{
			// The given block is used if it is a stamp message. Otherwise the search steps back by
			// BlockNumber, or by 1 when it is 0, at most twice, then scans one block at a time
			// from aBlockId - 1 down to 1. For example 20 with BlockNumber 3 tries 17, and if 17
			// has BlockNumber 0 it tries 16. When it finds nothing or goes below 0, it returns
			// null and -1.
			TaxisDrv.CHDU.ChduBlockIndex blockIndex = i.ReadBlockIndex(aBlockId);

			if (!blockIndex.IsStampMessage)
			{
				long trialId = aBlockId - (blockIndex.BlockNumber == 0 ? 1 : blockIndex.BlockNumber);
				if (trialId < 0)
				{
					blockIndex = null;
					aOutBlockId = -1;
				}
				else
				{
					blockIndex = i.ReadBlockIndex(trialId);
					if (!blockIndex.IsStampMessage)
					{
						trialId = trialId - (blockIndex.BlockNumber == 0 ? 1 : blockIndex.BlockNumber);
						if (trialId < 0)
						{
							blockIndex = null;
							aOutBlockId = -1;
						}
						else
						{
							blockIndex = i.ReadBlockIndex(trialId);
							if (!blockIndex.IsStampMessage)
							{
								blockIndex = null;
								aOutBlockId = -1;
								for (long triCount = aBlockId - 1; triCount > 0; triCount--)
								{
									ChduBlockIndex ix = i.ReadBlockIndex(triCount);
									if (ix.IsStampMessage)
									{
										blockIndex = ix;
										aOutBlockId = triCount;
										break;
									}
								}
							}
							else
								aOutBlockId = trialId;
						}
					}
					else
						aOutBlockId = trialId;
				}
			}
			else
				aOutBlockId = aBlockId;
			return blockIndex;
		}

		/// <summary>
		/// Vrati blockId poslednej spravy s peciatkou, ktora nie je novsia ako aDateTo
		/// </summary>
		/// <param name="i"></param>
		/// <param name="aDateFrom"></param>
		/// <param name="aDateTo"></param>
		/// <param name="resultBlockId"></param>
		/// <returns></returns>
		private long GetStampMessageIndexFromTo(ChduDriver i, DateTime aDateFrom, DateTime aDateTo, long resultBlockId)
		{
			// An inverted range returns -1; aDateFrom is used only in this check.
			if (aDateTo < aDateFrom)
				return -1;

			long start = resultBlockId;

			// If the last used block resolves to a stamp dated no later than aDateTo, that stamp's
			// block id is returned without searching. For example, with 100 used blocks, block 99
			// resolving to a suitable stamp at 97 returns 97.
			long last = i.GetUsedBlockCount() - 1;
			long middle = last - 1;
			bool found = false;

			//Ak to je posl blok
			if (last >= 0)
			{
				long outId = 0;
				ChduBlockIndex ix = GetStampMessageIndex(i, last, out outId);
				if (ix != null)
				{
					MessageStamp lastStamp = ReadBlockContentStamp(i, outId); ;
					if (lastStamp.Date <= aDateTo)
					{
						middle = outId;
						found = true;
					}
				}
			}
			if (!found)
			{
				long outMsgId;
				// Otherwise a binary search runs over start..last. Each probe resolves to the
				// nearest stamp at or before it; a probe with no stamp or no parsable stamp
				// discards the upper half. If the loop never runs, middle keeps last - 1.
				while (start <= last)
				{
					middle = start + (last - start) / 2;

					ChduBlockIndex ix = GetStampMessageIndex(i, middle, out outMsgId);

					if (ix == null)
					{
						last = middle - 1;
						if (start > last)
						{
							middle = -1;
						}

					}
					else
					{
						MessageStamp stampMsg = ReadBlockContentStamp(i, outMsgId);

						if (stampMsg == null)
							last = middle - 1;
						else
						{
							if (stampMsg.Date <= aDateTo)
								start = middle + 1;
							else
								last = middle - 1;

							// When the range empties, the last probed stamp's id is returned if
							// its date fits, otherwise the probe minus its BlockNumber; -1 is
							// returned when the final probe found no stamp.
							if (start > last)
							{
								if (stampMsg.Date <= aDateTo)
									middle = outMsgId;
								else
									middle = middle - ix.BlockNumber;
							}
						}
					}
				}
			}


			return middle;
		}

		/// <summary>
		/// Najde v Chdu spravu s peciatkou podla externeho Id, od posledneho bloku smerom k prvemu
		/// </summary>
		/// <param name="i"></param>
		/// <param name="aUniqueBlockDirId"></param>
		/// <param name="aFilter"></param>
		/// <param name="aDateFrom"></param>
		/// <param name="aDateTo"></param>
		/// <returns></returns>
		private TaxisDrv.CHDU.ChduMessage GetStampedMessage(ChduDriver i, string aUniqueBlockDirId, TaxisDrv.CHDU.EMessageType[] aFilter, DateTime aDateFrom, DateTime aDateTo)
		{
			// The search starts at the last used block, or at the date-bounded start point when
			// aDateTo is not MaxValue; a -1 start skips the loop and returns null.
			long last = i.GetUsedBlockCount() - 1;
			long middle = last;

			ChduBlockIndex ix;
			MessageStamp lastStamp;
			ChduBlockData data;

			ChduStoredInfo info = i.GetChduStoredInfo();

			//Na preskoc
			if (aDateTo != DateTime.MaxValue)
			{

				middle = GetStampMessageIndexFromTo(i, aDateFrom, aDateTo, 0);
			}

			//Od posledneho dokumentu po prvy dokument
			while (middle > info.StartChduID)
			{
				ix = i.ReadBlockIndex(middle);

				if (ix != null && ix.IsStampMessage)
				{
					// A null filter accepts every message type.
					if (aFilter == null || aFilter.Contains(ix.MessageType))
					{
						data = i.ReadBlock(middle);
						if (data != null)
						{
							lastStamp = MessageStamp.CreateMessageStamp(data.Data);
							if (lastStamp != null)
							{
								//Sprava je starsia ako datum od, dalej sa nehlada
								if (lastStamp.Date < aDateFrom)
									return null;

								// The first stamp, from the newest, whose external id matches is
								// read as a full message starting at that block.
								if (lastStamp.CompareExternalId(aUniqueBlockDirId))
								{
									return i.ReadMessage(middle);
								}
							}
						}
					}
				}

				// The step back is BlockNumber, or 1 when it is 0 or the index is missing; the
				// loop stops before reaching StartChduID.
				if (ix != null && ix.BlockNumber != 0)
					middle -= ix.BlockNumber;
				else
					middle--;
			}

			return null;

		}

		private TaxisDrv.CHDU.ChduMessage GetStampedMessage(ChduDriver i,int aReceiptNumber , int aYear, int aMonth)
		{
			long last = i.GetUsedBlockCount() - 1;

			ChduStoredInfo info = i.GetChduStoredInfo();


			// Every block from the newest back to just above StartChduID is read in full, so this
			// walk costs one block read per step.
			while (last > info.StartChduID)
			{
				ChduBlockData data = i.ReadBlock(last);

				// Only the two receipt message types are checked; the receipt number must match
				// first, then the month and year of LastReceiptDate, and the newest match is
				// returned.
				if (data.BlockIndex.MessageType == TaxisDrv.CHDU.EMessageType.MTReceiptMessage || data.BlockIndex.MessageType == TaxisDrv.CHDU.EMessageType.MTReceiptMessageExt)
				{
					MessageStamp msgStamp = MessageStamp.CreateMessageStamp(data.Data);
					if (msgStamp != null)
					{
						if (msgStamp.ReceiptNumber == aReceiptNumber)
						{
							var lastReceiptsDate = msgStamp.LastReceiptDate;
							if (lastReceiptsDate.Month == aMonth)
							{
								if (msgStamp.LastReceiptDate.Year == aYear)
								{
									return i.ReadMessage(data.ID);
								}
							}
						}
					}
				}
				// A BlockNumber of 0 steps back one block, so the walk always moves toward
				// StartChduID.
				last = last - (data.BlockIndex.BlockNumber == 0 ? 1 : data.BlockIndex.BlockNumber);
			}

			return null;
		}

		#endregion
	}
}
