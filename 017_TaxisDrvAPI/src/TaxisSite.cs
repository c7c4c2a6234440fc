/*
 * Builds and sends requests to a remote BOS REST service through BosConnector. The requests cover
 * licensing, version and anti-fraud queries, configuration and price-list downloads, and CHDU data
 * uploads. Each request method creates its own connector and sets credentials when a key is given.
 * It then tags the connector with the diacritic-free machine name and the assembly version through
 * SetBID. It sends one named request and, in most methods, turns a nonzero StateCode into a
 * TaxisDrvSvcException. The static WatchDogSvcSettings is this class's only mutable state, and
 * ReportVychodzi reads it in CustomUrl mode, so it must be assigned before that call.
 */
using System;
using System.Text;
using System.Xml.Serialization;
using System.Security.Principal;
using System.Security.Cryptography;
using System.Text.RegularExpressions;
using TaxisDrv;
using TaxisKverkom;
using Talterix; using static Talterix.BosConnector;
using Talterix.Pos;

namespace TaxisDrvAPI
{
	public partial class TaxisSite
	{
		/// <summary>
		/// Null until the WatchDogSvcSettings setter runs, and ReportVychodzi in CustomUrl mode
		/// reads its Url, Password and Login directly, so it must be set before such a call.
		/// </summary>
		private static TaxisDrvAPIWatchDogSvcSettings watchDogSvcSettings = null;

		public TaxisSite() 
		{
		}

		// ReSharper disable once StringLiteralTypo
		private static readonly Regex stripDiacriticsPoznamka = new Regex(@"\p{IsCombiningDiacriticalMarks}+", RegexOptions.Compiled);

		/// <summary>
		/// Decomposes the text to Unicode form D so an accented letter splits into a base letter
		/// plus combining marks, then deletes runs from the Combining Diacritical Marks block; for
		/// example "Počítač" becomes "Pocitac". Null or empty input is returned unchanged, and
		/// marks outside that block stay in the result.
		/// </summary>
		private static string StripDiacriticsPoznamka(string input)
		{
			if (string.IsNullOrEmpty(input))
				return input;

			var normalized = input.Normalize(System.Text.NormalizationForm.FormD);
			return stripDiacriticsPoznamka.Replace(normalized, string.Empty);
		}

		/// <summary>
		/// Supplies the client name passed to every SetBID call in this class, with diacritics
		/// removed; ReportVychodzi still sends the unmodified Environment.MachineName as
		/// customerHost.
		/// </summary>
		public static string GetMachineName()
		{
			var machineName = Environment.MachineName;
			machineName = StripDiacriticsPoznamka(machineName);

			return machineName;
		}

		public static TaxisDrvAPIWatchDogSvcSettings WatchDogSvcSettings
		{
			get { return watchDogSvcSettings; }
			set { watchDogSvcSettings = value; }
		}

		public static TaxisDrvLicencia DajLicencnyKluc(string chduKey, string chduId, string dic, string dkp, string iudata, string drvVer)
		{
			return DajLicencnyKlucSvc(chduKey, chduId, dic, dkp, iudata, drvVer);
		}

		public static TaxisDrvLicencia PoznacAU(string chduKey, string chduId, DateTime auexpiration)
		{
			return NastavAUExp(chduKey, chduId, auexpiration);
		}

		public static BosSetDataResponse InfoOVerzii(string chduKey, string chduId, string customerVer)
		{
			return InfoOVerziiSvc(chduKey, chduId, customerVer);
		}

		public static BosSetDataResponse DownloadAU(string chduKey, string chduId, string customerVer)
		{
			return DownloadAUSvc(chduKey, chduId, customerVer);
		}

		public static BosSetDataResponse InfoOLicencii(string chduKey, string chduId, string dkp)
		{
			// The three-argument form sends an empty version string in the same infoCHDULicences
			// request.
			return InfoOLicencii(chduKey, chduId, dkp, string.Empty);
		}

		public static BosSetDataResponse InfoOLicencii(string chduKey, string chduId, string dkp, string version)
		{
			return WatchdogService(chduKey, chduId, dkp, version);
		}

		public static BosSetDataResponse InfoOLicencii_v2(string chduKey, string chduId, string dkp, string version, bool enableEmpty)
		{
			return WatchdogService_v2(chduKey, chduId, dkp, version, enableEmpty);
		}

		/// <summary>
		/// Sends a status report about the CHDU and the installation and returns the server
		/// response; a null chduInfo returns null before any connector is created. CustomUrl mode
		/// goes to the configured URL as InfoOplatene, while any other mode goes to the fixed
		/// service as InfoOEkase, authenticated with the CHDU register key and external serial
		/// number.
		/// </summary>
		internal static BosSetDataResponse ReportVychodzi(TaxisDrvAPIWatchDogMode mode, TaxisDrvAPI taxisAPI, TaxisDrv.CHDU.ChduStoredInfo chduInfo, m pokca, double cenaSluzby, string historyKey)
		{
			if (chduInfo == null)
				return null;


			BosConnector bc = null;
			var requestName = string.Empty;
			if (mode == TaxisDrvAPIWatchDogMode.CustomUrl)
			{
				requestName = "InfoOplatene";
				bc = new BosConnector(WatchDogSvcSettings.Url);

				// Credentials are attached only when a password is configured; with an empty
				// password the connector keeps its default authentication.
				if (string.IsNullOrEmpty(WatchDogSvcSettings.Password) == false)
				{
					bc.AuthMethod = BosConnector.BosAuthMethod.K;
					bc.UserName = WatchDogSvcSettings.Login;
					bc.Password = WatchDogSvcSettings.Password;
				}
			}
			else
			{
				requestName = "InfoOEkase";
				bc = new BosConnector("http://taxis.example:6789/BosServer/RestServer");

				bc.AuthMethod = BosConnector.BosAuthMethod.H;
				bc.UserName = chduInfo.RegisterKey;
				bc.Password = chduInfo.ExternalSerialNumber;
			}

			// The middle argument is the same fixed value in every SetBID call in this class.
			bc.SetBID(GetMachineName(), "usid:*", TaxisDrvAPI.GetAssemblyVersion());
			var req = new BosSetDataRequest(requestName);
			// chduLastError carries the error code when it is positive and falls back to the
			// warning code otherwise, so LastErrorCode 0 with LastWarningCode 7 reports 7. Null
			// strings are sent as empty strings, and pokca is sent as its integer value.
			req.SetValue("driverVer", TaxisDrvAPI.GetAssemblyVersion())
			.SetValue("actDate", "yyyy-MM-dd HH:mm:ss")
			.SetValue("chduSerialNo", chduInfo.SerialNumber)
			.SetValue("chduExternalSerialNo", chduInfo.ExternalSerialNumber ?? string.Empty)
			.SetValue("chduLastError", chduInfo.LastErrorCode > 0 ? chduInfo.LastErrorCode : chduInfo.LastWarningCode)
			.SetValue("chduLastMessage", chduInfo.LastMessage ?? string.Empty)
			.SetValue("chduLastWriteBlock", chduInfo.LastWriteBlock)
			.SetValue("chduCntOfFails", chduInfo.FailCounts)
			.SetValue("chduOldestFailBlock", chduInfo.OldestFailBlock)
			.SetValue("chduCntOfAction", chduInfo.Total)
			.SetValue("chduCntOfActionP2", chduInfo.Total_P2)
			.SetValue("chduCntOfActionP3", chduInfo.Total_P3)
			.SetValue("chduCntOfActionP4", chduInfo.Total_P4)
			.SetValue("chduCntOfActionP5", chduInfo.Total_P5)
			.SetValue("chduLastReceiptDT", chduInfo.LastReceiptDate)
			.SetValue("chduLastReceiptNo", chduInfo.LastReceiptNumber)
			.SetValue("chduLastWriteDT", chduInfo.LastWriteDate)
			.SetValue("customerName", taxisAPI.NazovEKasy ?? string.Empty)
			.SetValue("customerIdt", taxisAPI.IdEKasy ?? string.Empty)
			.SetValue("customerHost", Environment.MachineName)
			.SetValue("customerHostType", (int)pokca)
			.SetValue("auExpiration", taxisAPI.DatumExpiracieAU);

			// ticketData is always present in the request, and it is empty when no software
			// licence object is loaded.
			if (TaxisDrvAPI.objSoftverLicenc != null)
				req.SetValue("ticketData", TaxisDrvAPI.objSoftverLicenc.GetSoftverLicTicket());
			else
				req.SetValue("ticketData", string.Empty);
				

			// The service charge fields are added only for a nonzero price, so a call with
			// cenaSluzby 0 sends no historyKey either.
			if (cenaSluzby != 0)
			{
				req.SetValue("serviceCharge", cenaSluzby);
				req.SetValue("serviceHistoryKey", historyKey);
			}

			var res = bc.SetData(req);
			// A nonzero StateCode is never returned. -401 and -403 become a fixed credentials
			// message, and any other code becomes the code and server text, so StateCode 12 with
			// Message "X" gives "12: X".
			if (res.StateCode != 0)
			{
				if (res.StateCode == -401 || res.StateCode == -403)
					throw new TaxisDrvSvcException("Nesprávne heslo alebo prihlasovacie meno.");

				throw new TaxisDrvSvcException(res.StateCode + ": " + res.Message);
			}

			return res;
		}

		public static TaxisDrvAPI.TaxisDrvAPIVerzia DajVerziu(string chduKey, string chduId, string verzia)
		{
			return DajVerziuSvc(chduKey, chduId, verzia);
		}

		public static TaxisStatus NahrajChduData(string chduKey, string chduId, byte[] chduData, string pozn)
		{
			return NahrajChduDataSvc(chduKey, chduId, chduData, pozn);
		}

		/// <summary>
		/// Uploads the raw CHDU bytes as binary data under infoSubmitData, appending the note to
		/// the "EKDATA# note=" header; a null pozn leaves the note empty because string
		/// concatenation treats null as empty. The status is OK whenever BinaryUpload returns,
		/// since its result is not read, and failures surface only as exceptions.
		/// </summary>
		private static TaxisStatus NahrajChduDataSvc(string chduKey, string chduId, byte[] chduData, string pozn)
		{
			
				var bc = new BosConnector("http://taxis.example:6789/BosServer/RestServer");
				// Without a key no credentials are set; the same guard is repeated in every
				// request method below.
				if (!string.IsNullOrEmpty(chduKey))
				{
					bc.AuthMethod = BosConnector.BosAuthMethod.H;
					bc.UserName = chduKey;
					bc.Password = chduId;
				}

				bc.SetBID(GetMachineName(), "usid:*", TaxisDrvAPI.GetAssemblyVersion());

				bc.BinaryUpload("infoSubmitData", "EKDATA# note=" + pozn, chduData);
				TaxisStatus status = new TaxisStatus();
				status.OK = true;
				return status;
		}

		/// <summary>
		/// Downloads the driver package for the requested API version without throwing on a nonzero
		/// StateCode. The server code and message are copied in every case, but Data, Filename and
		/// OK are set only when the response has a non-empty byte array and a file name.
		/// </summary>
		private static TaxisDrvAPI.TaxisDrvAPIVerzia DajVerziuSvc(string chduKey, string chduId, string verzia)
		{
			var vrz = new TaxisDrvAPI.TaxisDrvAPIVerzia();
			var bc = new BosConnector("http://taxis.example:6789/BosServer/RestServer");
			if (!string.IsNullOrEmpty(chduKey))
			{
				bc.AuthMethod = BosConnector.BosAuthMethod.H;
				bc.UserName = chduKey;
				bc.Password = chduId;
			}

			bc.SetBID(GetMachineName(), "usid:*", TaxisDrvAPI.GetAssemblyVersion());

			var response = bc.BinaryDownload("infoDriverAPIVer", "api_ver=" + verzia, null);
			vrz.ErrorCode = response.StateCode;
			vrz.Message = response.Message;
			if (response.Data != null && !string.IsNullOrEmpty(response.FileName) && response.Data.Length > 0)
			{
				vrz.Data = response.Data;
				vrz.Filename = response.FileName;
				vrz.OK = true;
			}

			return vrz;
		}

		/// <summary>
		/// Queries licence information for customer identifier dkp and version through
		/// infoCHDULicences; any nonzero StateCode throws.
		/// </summary>
		private static BosSetDataResponse WatchdogService(string chduKey, string chduId, string dkp, string version)
		{
			var bc = new BosConnector("http://taxis.example:6789/BosServer/RestServer");
			if (!string.IsNullOrEmpty(chduKey))
			{
				bc.AuthMethod = BosConnector.BosAuthMethod.H;
				bc.UserName = chduKey;
				bc.Password = chduId;
			}

			bc.SetBID(GetMachineName(), "usid:*", TaxisDrvAPI.GetAssemblyVersion());

			var req = new BosSetDataRequest("infoCHDULicences");
			req.Values.Add("customerIdt", dkp);
			req.Values.Add("version", version);

			var res = bc.SetData(req);
			if (res.StateCode != 0)
			{
				if (res.StateCode == -401 || res.StateCode == -403)
					throw new TaxisDrvSvcException("Nesprávne heslo alebo prihlasovacie meno.");

				throw new TaxisDrvSvcException(res.StateCode + ": " + res.Message);
			}

			return res;
		}

		/// <summary>
		/// Same query as WatchdogService under infoCHDULicences_V2, with two differences. StateCode
		/// 101 is returned to the caller, and with enableEmpty an empty dkp answered with -1 is
		/// rewritten to StateCode 0 and Message "OK". The checks run in order: credentials, then
		/// 101, then the empty case, so dkp "A" with -1 still throws "-1: ...".
		/// </summary>
		private static BosSetDataResponse WatchdogService_v2(string chduKey, string chduId, string dkp, string version, bool enableEmpty)
		{
			var bc = new BosConnector("http://taxis.example:6789/BosServer/RestServer");
			if (!string.IsNullOrEmpty(chduKey))
			{
				bc.AuthMethod = BosConnector.BosAuthMethod.H;
				bc.UserName = chduKey;
				bc.Password = chduId;
			}

			bc.SetBID(GetMachineName(), "usid:*", TaxisDrvAPI.GetAssemblyVersion());

			var req = new BosSetDataRequest("infoCHDULicences_V2");
			req.Values.Add("customerIdt", dkp);
			req.Values.Add("version", version);

			var res = bc.SetData(req);
			if (res.StateCode != 0)
			{
				if (res.StateCode == -401 || res.StateCode == -403)
					throw new TaxisDrvSvcException("Nesprávne heslo alebo prihlasovacie meno.");

				if (res.StateCode != 101)
				{
					if (enableEmpty && string.IsNullOrEmpty(dkp) && res.StateCode == -1)
					{
						res.StateCode = 0;
						res.Message = "OK";
						return res;
					}
					
					throw new TaxisDrvSvcException(res.StateCode + ": " + res.Message);
				}
			}

			return res;
		}

		/// <summary>
		/// Sends customerVer as the regKey value of an infoEKASAPIVer request.
		/// </summary>
		private static BosSetDataResponse InfoOVerziiSvc(string chduKey, string chduId, string customerVer)
		{
			var bc = new BosConnector("http://taxis.example:6789/BosServer/RestServer");
			if (!string.IsNullOrEmpty(chduKey))
			{
				bc.AuthMethod = BosConnector.BosAuthMethod.H;
				bc.UserName = chduKey;
				bc.Password = chduId;
			}

			bc.SetBID(GetMachineName(), "usid:*", TaxisDrvAPI.GetAssemblyVersion());

			var req = new BosSetDataRequest("infoEKASAPIVer");
			req.Values.Add("regKey", customerVer);

			var res = bc.SetData(req);
			if (res.StateCode != 0)
			{
				if (res.StateCode == -401 || res.StateCode == -403)
					throw new TaxisDrvSvcException("Nesprávne heslo alebo prihlasovacie meno.");

				throw new TaxisDrvSvcException(res.StateCode + ": " + res.Message);
			}

			return res;			
		}

		/// <summary>
		/// The infoAntiFraudChar request carries no values, so only the credentials and the BID
		/// identify the caller.
		/// </summary>
		private static BosSetDataResponse DownloadAUSvc(string chduKey, string chduId, string customerVer)
		{
			var bc = new BosConnector("http://taxis.example:6789/BosServer/RestServer");
			if (!string.IsNullOrEmpty(chduKey))
			{
				bc.AuthMethod = BosConnector.BosAuthMethod.H;
				bc.UserName = chduKey;
				bc.Password = chduId;
			}

			bc.SetBID(GetMachineName(), "usid:*", TaxisDrvAPI.GetAssemblyVersion());

			var req = new BosSetDataRequest("infoAntiFraudChar");

			var res = bc.SetData(req);
			if (res.StateCode != 0)
			{
				if (res.StateCode == -401 || res.StateCode == -403)
					throw new TaxisDrvSvcException("Nesprávne heslo alebo prihlasovacie meno.");

				throw new TaxisDrvSvcException(res.StateCode + ": " + res.Message);
			}

			return res;			
		}

		/// <summary>
		/// Reports a new expiration date through infoSetAUExp and wraps the response in
		/// TaxisDrvLicencia. Here -401 and -403 get no special message and throw as "code:
		/// message".
		/// </summary>
		private static TaxisDrvLicencia NastavAUExp(string chduKey, string chduId, DateTime auexpiration)
		{
			var bc = new BosConnector("http://taxis.example:6789/BosServer/RestServer");
			if (!string.IsNullOrEmpty(chduKey))
			{
				bc.AuthMethod = BosConnector.BosAuthMethod.H;
				bc.UserName = chduKey;
				bc.Password = chduId;
			}

			bc.SetBID(GetMachineName(), "usid:*", TaxisDrvAPI.GetAssemblyVersion());

			var req = new BosSetDataRequest("infoSetAUExp");
			req.Values.Add("auexpiration", auexpiration);

			var res = bc.SetData(req);
			if (res.StateCode != 0)
				throw new TaxisDrvSvcException(res.StateCode + ": " + res.Message);

			return new TaxisDrvLicencia(res);			
		}
		
		/// <summary>
		/// Requests a licence key through the same infoCHDULicences action as WatchdogService. It
		/// sends dic as customerName together with the data and the driver version.
		/// </summary>
		private static TaxisDrvLicencia DajLicencnyKlucSvc(string chduKey, string chduId, string dic, string dkp, string iudata, string drvVer)
		{
			var bc = new BosConnector("http://taxis.example:6789/BosServer/RestServer");
			if (!string.IsNullOrEmpty(chduKey))
			{
				bc.AuthMethod = BosConnector.BosAuthMethod.H;
				bc.UserName = chduKey;
				bc.Password = chduId;
			}

			bc.SetBID(GetMachineName(), "usid:*", TaxisDrvAPI.GetAssemblyVersion());

			var req = new BosSetDataRequest("infoCHDULicences");
			req.Values.Add("customerName", dic);
			req.Values.Add("customerIdt", dkp);
			req.Values.Add("data", iudata);
			req.Values.Add("driverVer", drvVer);

			var res = bc.SetData(req);
			if (res.StateCode != 0)
			{
				// Codes 5000 through 5499 do not throw and reach the TaxisDrvLicencia constructor
				// with the response, while 4999 or 5500 throw. -401 and -403 fall below 5000 and
				// throw in the generic "code: message" form.
				if (res.StateCode < 5000 || res.StateCode >= 5500)
					throw new TaxisDrvSvcException(res.StateCode + ": " + res.Message);				
			}
			
			return new TaxisDrvLicencia(res);			
		}


		/// <summary>
		/// Posts CHDU data as text under infoSubmitData, with chduLicence sent as its decimal
		/// string in dataType.
		/// </summary>
		internal static BosSetDataResponse SendCHDUData(string chduKey, string chduId, int chduLicence, string chduData)
		{
			var bc = new BosConnector("http://taxis.example:6789/BosServer/RestServer");
			if (!string.IsNullOrEmpty(chduKey))
			{
				bc.AuthMethod = BosConnector.BosAuthMethod.H;
				bc.UserName = chduKey;
				bc.Password = chduId;
			}

			bc.SetBID(GetMachineName(), "usid:*", TaxisDrvAPI.GetAssemblyVersion());

			var req = new BosSetDataRequest("infoSubmitData");
			req.Values.Add("dataType", chduLicence.ToString());
			req.Values.Add("data", chduData);
			var res = bc.SetData(req);
			if (res.StateCode != 0)
			{
				if (res.StateCode == -401 || res.StateCode == -403)
					throw new TaxisDrvSvcException("Nesprávne heslo alebo prihlasovacie meno.");

				throw new TaxisDrvSvcException(res.StateCode + ": " + res.Message);
			}

			return res;
		}

		/// <summary>
		/// Same request as the four-argument overload, with three note fields added.
		/// </summary>
		internal static BosSetDataResponse SendCHDUData(string chduKey, string chduId, int chduLicence, string chduData, string chduPoznamka, string chduPoznamka2, string chduPoznamka3)
		{
			var bc = new BosConnector("http://taxis.example:6789/BosServer/RestServer");
			if (!string.IsNullOrEmpty(chduKey))
			{
				bc.AuthMethod = BosConnector.BosAuthMethod.H;
				bc.UserName = chduKey;
				bc.Password = chduId;
			}

			bc.SetBID(GetMachineName(), "usid:*", TaxisDrvAPI.GetAssemblyVersion());

			var req = new BosSetDataRequest("infoSubmitData");
			req.Values.Add("dataType", chduLicence.ToString());
			req.Values.Add("data", chduData);
			req.Values.Add("note", chduPoznamka);
			req.Values.Add("note2", chduPoznamka2);
			req.Values.Add("note3", chduPoznamka3);
			var res = bc.SetData(req);
			if (res.StateCode != 0)
			{
				if (res.StateCode == -401 || res.StateCode == -403)
					throw new TaxisDrvSvcException("Nesprávne heslo alebo prihlasovacie meno.");

				throw new TaxisDrvSvcException(res.StateCode + ": " + res.Message);
			}

			return res;
		}

		/// <summary>
		/// Requests configuration files of kind typ, sent as a decimal string in dataType.
		/// </summary>
		public static BosSetDataResponse GetConfigFiles(string chduKey, string chduId, int typ)
		{
			var bc = new BosConnector("http://taxis.example:6789/BosServer/RestServer");
			if (!string.IsNullOrEmpty(chduKey))
			{
				bc.AuthMethod = BosConnector.BosAuthMethod.H;
				bc.UserName = chduKey;
				bc.Password = chduId;
			}

			bc.SetBID(GetMachineName(), "usid:*", TaxisDrvAPI.GetAssemblyVersion());

			var req = new BosSetDataRequest("infoDownloadConfigFiles");
			req.Values.Add("dataType", typ.ToString());
			var res = bc.SetData(req);
			if (res.StateCode != 0)
			{
				if (res.StateCode == -401 || res.StateCode == -403)
					throw new TaxisDrvSvcException("Nesprávne heslo alebo prihlasovacie meno.");

				throw new TaxisDrvSvcException(res.StateCode + ": " + res.Message);
			}

			return res;
		}

		/// <summary>
		/// Requests infoDwShare with dic as enID, dkp as customerIdt and the given aesKey, plus a
		/// fixed XML template as mesFormat.
		/// </summary>
		internal static BosSetDataResponse DownloadShareMES(string chduKey, string chduId, string dic, string dkp, string aesKey)
		{
			var bc = new BosConnector("http://taxis.example:6789/BosServer/RestServer");
			if (!string.IsNullOrEmpty(chduKey))
			{
				bc.AuthMethod = BosConnector.BosAuthMethod.H;
				bc.UserName = chduKey;
				bc.Password = chduId;
			}

			bc.SetBID(GetMachineName(), "usid:*", TaxisDrvAPI.GetAssemblyVersion());

			BosDataRequest req = new BosSetDataRequest("infoDwShare");
			req.Values.Add("enID", dic);
			req.Values.Add("customerIdt", dkp);
			req.Values.Add("aesKey", aesKey);
			req.Values.Add("mesFormat", "<MES><ID></ID><NAZ></NAZ><ADR></ADR><OPIS></OPIS><ICDPH_EX></ICDPH_EX><IDAN_EX></IDAN_EX></MES>");

			BosSetDataResponse res = bc.SetData(req);
			if (res.StateCode != 0)
			{
				if (res.StateCode == -401 || res.StateCode == -403)
					throw new TaxisDrvSvcException("Nesprávne heslo alebo prihlasovacie meno.");

				throw new TaxisDrvSvcException(res.StateCode + ": " + res.Message);
			}

			return res;
		}

		/// <summary>
		/// Requests infoDownloadPLU, placing dic in the dataType field and dkp in customerIdt
		/// alongside aesKey.
		/// </summary>
		internal static BosSetDataResponse DownloadPriceList(string chduKey, string chduId, string dic, string dkp, string aesKey)
		{
			var bc = new BosConnector("http://taxis.example:6789/BosServer/RestServer");
			if (!string.IsNullOrEmpty(chduKey))
			{
				bc.AuthMethod = BosConnector.BosAuthMethod.H;
				bc.UserName = chduKey;
				bc.Password = chduId;
			}

			bc.SetBID(GetMachineName(), "usid:*", TaxisDrvAPI.GetAssemblyVersion());

			BosSetDataRequest req = new BosSetDataRequest("infoDownloadPLU");
			req.Values.Add("dataType", dic);
			req.Values.Add("customerIdt", dkp);
			req.Values.Add("aesKey", aesKey);

			BosSetDataResponse res = bc.SetData(req);
			if (res.StateCode != 0)
			{
				if (res.StateCode == -401 || res.StateCode == -403)
					throw new TaxisDrvSvcException("Nesprávne heslo alebo prihlasovacie meno.");

				throw new TaxisDrvSvcException(res.StateCode + ": " + res.Message);
			}

			return res;
		}
	}
}
