/*
 * Drives a cash register workflow around a CHDU storage device. Initialize builds the ChduDriver,
 * reads the identity and key-store blocks back from the device, validates them, loads print
 * templates and creates the web client, then stores the outcome in the result field that gates
 * every later send. Receipts and resends go through CoreSend, which posts a DataMessage, writes
 * request and response to the CHDU as a success or fail block with a MessageStamp, and can print.
 * Fail blocks are chained through Stamp.BeforeFailBlock, and SendUnsent, WasSendBeforeFailBlock
 * and GetUnsentMessages walk that chain. Driver, identity, key store, settings and trace handlers
 * are static, so all instances share them.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Text;
using System.Xml.Serialization;
using System.Web;
using System.Net;
using System.Security.Cryptography;
using System.Net.Security;
using System.Security.Cryptography.X509Certificates;
using TaxisDrv.WebClient;
using System.Collections;
using TaxisDrv.Print;
using TaxisDrv.CHDU;
using System.Drawing.Imaging;
using TaxisDrv.Tools;
using TaxisDrv.Common;
using System.Net.NetworkInformation;

namespace TaxisDrv
{
    /// <summary>
    /// Hidden from COM interop. Because nearly all state below is static, creating a second
    /// instance does not give it a separate driver, identity or key store; it only replaces
    /// instanceId.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public class TaxisDrv
    {
        #region konstanty, premenne
        /// <summary>
        /// Severity carried in TraceEventPars.EventType. Error, Warning, Info and TraceCode each
        /// have a static helper further down; Debug has no helper in this class and must be raised
        /// by building TraceEventPars directly.
        /// </summary>
        public enum TraceEventType
        {
            Error = 1,
            Warning = 2,
            Info = 3,
            TraceCode = 4,
            Debug = 5
        }

        /// <summary>
        /// Recreated by every Initialize and loaded from settings.PrintTemplatesPath. It stays null
        /// until then, and the template, payment, mailing and cash-drawer methods dereference it,
        /// so they need a prior Initialize.
        /// </summary>
        internal static TaxisDrvPrint PrintEngine = null;
        /// <summary>
        /// Set only through SetIdentity, which also switches test mode. Remains null until an
        /// IdentityData block is read from the CHDU or supplied through SetIdentityData, and
        /// ResetAuthData clears it after a CHDU reset.
        /// </summary>
        internal static IdentityData CurrentIdentity = null;

        /// <summary>
        /// Multicast delegate behind the TraceEvent event. The Trace helpers do nothing while it is
        /// null.
        /// </summary>
        private static TraceEventHandler TraceEventHandlers;

        /// <summary>
        /// Either read back from the CHDU AuthData block by GetKeyStore during Initialize or
        /// assigned by SetAuthData/ResetAuthData. GetStatus, ValidateIdentityData and the web
        /// client all read it.
        /// </summary>
        internal static TaxisDrvKeyStore ActiveKeyStore = null;
        internal static TaxisDrvWebClient WebClient = null;
        /// <summary>
        /// Replaced only by Initialize, and only after the API key check succeeds. SetIdentityData,
        /// SetAuthData and ResetAuthData re-run Initialize with this same object, so it must hold
        /// the settings of a previous successful call.
        /// </summary>
        internal static Settings currentSettings = null;
        /// <summary>
        /// Mirrors the CHDU flag: read from ChduStoredInfo.Vynimka48 during Initialize and
        /// overwritten by NastavVynimku48 once the CHDU write has returned.
        /// </summary>
        internal static bool ExceptionState48 = false;
        private static System.Net.WebProxy ip_Proxy = null;
        private static ChduDriver m_ChduDriver = null;
        /// <summary>
        /// Written only by SetTestMode, which SetIdentity calls. Together with sendMode it decides
        /// in ValidSendReceiptMode whether sending through a non-hardware port is allowed.
        /// </summary>
        private static bool m_AllowTest = false;

        /// <summary>
        /// Per-instance initialization outcome. It starts as not OK with code 100, Initialize
        /// replaces it, and CoreSend refuses to send while OK is false. SetIdentityData,
        /// SetAuthData and ResetAuthData return this field after re-initializing, not a local copy.
        /// </summary>
        private TaxisDrvInitResult result = new TaxisDrvInitResult() { OK = false, ErrorCode = 100, Message = "TaxisDrv nie je inicializován" };
        #endregion
        #region internal's
        /// <summary>
        /// Static, so each new instance overwrites the GUID of the previous one. CheckKeyStore
        /// compares API keys against it, which means only the string from the most recently
        /// constructed instance (its ToString) passes.
        /// </summary>
        internal static string instanceId = string.Empty;
        /// <summary>
        /// Starts as Prod. SetIdentity switches it to Test for two specific DIC values and has no
        /// path that sets it back to Prod. GetServiceUrl and ValidSendReceiptMode both read it.
        /// </summary>
        internal static TaxisDrvWebClientSendMode sendMode = TaxisDrvWebClientSendMode.Prod;
        #endregion

        public TaxisDrv()
        {
            // A fresh GUID per construction; it becomes the API key that Initialize and
            // SendForgottenMessage require.
            instanceId = GUID();
        }

        /// <summary>
        /// Resends stored fail messages one at a time. Each pass reads the current last fail
        /// message, resends it through CoreSend in Unsent mode, and then reads the last fail
        /// message again. The loop ends when no fail message remains, when the limit is reached, on
        /// any error, or on warning bit 32. The final comparison of block IDs stops processing if a
        /// send did not move the chain head, because otherwise the same block would be resent
        /// forever.
        /// </summary>
        public TaxisDrvSendResult[] SendUnsent(TaxisDrvSendUnsentRequest request)
        {
            List<TaxisDrvSendResult> results = new List<TaxisDrvSendResult>();
            // A limit of zero or less means no limit. With PocetOdosl = 3 at most three messages
            // are sent: n becomes 1, 2 and 3, and the fourth pass breaks before sending.
            int counter = request.PocetOdosl <= 0 ? Int32.MaxValue : request.PocetOdosl; // limit
            int n = 0;

            ChduMessage message = ChduDriver.ReadLastFailMessage();

            while (message != null)
            {
                if (n >= counter) break;
                n++;

                MessageStamp stamp = message.Stamp;
                // Only an original fail block (LoginDocumentFail or LoginLocationFail, not a
                // ReLogin variant) whose stamp has no first-block marker yet (-1) records its own
                // block ID as FirstLoginMessageBlock. The stamp object is then passed to CoreSend
                // and stored with the resent block.
                if (stamp != null && stamp.FirstLoginMessageBlock == -1)
                    if (message.StartBlockIndex.MessageType == EMessageType.LoginDocumentFail
                        || message.StartBlockIndex.MessageType == EMessageType.LoginLocationFail
                        )
                        stamp.FirstLoginMessageBlock = message.StartBlockID;

                // The stored request XML is resent unchanged. Print options and printer come from
                // the caller, although CoreSend prints only for fresh receipts, not for resends.
                TaxisDrvSendRequest requestSend = new TaxisDrvSendRequest()
                {
                    DataXml = message.Request,
                    Print = request.Print,
                    Printer = request.Printer
                };


                TaxisDrv.ChduStoredData storedData = new TaxisDrv.ChduStoredData();
                storedData.MessageStamp = stamp;
                // The print parameters saved with the original block are restored so that CoreSend
                // updates the existing store through SetParams instead of creating a new one.
                storedData.PrintParams = global::TaxisDrv.Print.PrintParamsStore.FromXml(message.PrintMessage);

                // In Unsent mode CoreSend increments sendingCount, keeps the stored creation date
                // and external id, and writes ReLogin blocks.
                TaxisDrvSendResult result = CoreSend(requestSend, storedData, SendPurpose.Unsent, request.FsServiceTimeout);

                results.Add(result);

                // CoreSend reports 1006 for a data-format rejection. The CHDU is locked through a
                // LockChdu service message, and the results collected so far are returned without
                // touching further messages.
                if (result.ErrorCode == 1006)
                {
                    ChduDriver.WriteServiceMessage(new global::TaxisDrv.CHDU.ServiceMessage(global::TaxisDrv.CHDU.EServiceMessage.LockChdu, 0, string.Empty));
                    return results.ToArray(); // datovy format nespravny, skonci
                }
                else if (result.ErrorCode != 0 || (result.WarningCode & 32) > 0) break;

                // ak sa nezmenila posledna chybna sprava, spracovanie sa zastavi
                long oldBlockID = message.StartBlockID;
                // After a successful resend the chain head must have moved to a different block.
                // An unchanged StartBlockID means the resend left the chain as it was, so the
                // exception prevents an endless loop.
                message = ChduDriver.ReadLastFailMessage();
                if (message != null && oldBlockID == message.StartBlockID)
                    throw new TaxisDrvException(1, "Process stopped due invalid ChduMessage structure");
            }

            return results.ToArray();
        }

        /// <summary>
        /// Returns true if blockID is still part of the fail chain, either as the current last fail
        /// message or as a block reached through Stamp.BeforeFailBlock links. For example, with a
        /// chain 50 → 30 → 10, blockID 30 matches the link stored on block 50 and returns true.
        /// blockID 20 follows 50, 30 and 10 and returns false once block 10's link is -1. A message
        /// without a stamp also ends the walk.
        /// </summary>
        private bool WasSendBeforeFailBlock(long blockID)
        {
            ChduMessage previos = ChduDriver.ReadLastFailMessage();
            while (previos != null)
            {
                if (previos.StartBlockID == blockID)
                    return true;

                // A stamp with BeforeFailBlock = -1 marks the oldest entry of the chain.
                if(previos.Stamp != null &&  previos.Stamp.BeforeFailBlock != -1)
                {
                    if (previos.Stamp.BeforeFailBlock == blockID)
                        return true;
                    else
                        previos = ChduDriver.ReadMessage(previos.Stamp.BeforeFailBlock);
                } else
                {
                    previos = null;
                }   
            }

            return false;
        }

        #region public's
        /// <summary>
        /// Resends a stored message that is no longer in the fail chain under a new stamp that
        /// points back to it through RepairBlock. The key must equal instanceId; CheckKeyStore
        /// returns true on a mismatch, which yields code 104. message.Stamp must be non-null
        /// because its fields are copied without a check. Nothing is printed, and the timeout comes
        /// from currentSettings, so Initialize must have run.
        /// </summary>
        public TaxisDrvSendResult SendForgottenMessage(ChduMessage message, string key)
        {
            if(this.CheckKeyStore(key))
                return new TaxisDrvSendResult()
                {
                    ErrorMessage = "Neplatné API KEY",
                    ErrorCode = 104
                };

            // A block still reachable in the fail chain will be resent by SendUnsent, so sending
            // it here as well is refused with code -1.
            if(this.WasSendBeforeFailBlock(message.StartBlockID))
                return new TaxisDrvSendResult()
                {
                    ErrorMessage = "Sprava bola odoslana skor(!?)",
                    ErrorCode = -1
                };


            var oldStamp = message.Stamp;
            // A fresh stamp from the driver; only amount, external id, receipt number and type are
            // carried over, while fail-chain fields keep the values the driver gave them.
            var stamp = ChduDriver.CreateMessageStamp();

            stamp.Amount = oldStamp.Amount;
            stamp.ExternalId = oldStamp.ExternalId;
            stamp.ReceiptNumber = oldStamp.ReceiptNumber;
            stamp.ReceiptType = oldStamp.ReceiptType;
            // CoreSend resets RepairBlock to -1 for every resend except ForgottenMessage, so this
            // link to the original block survives into the written block.
            stamp.RepairBlock = message.StartBlockID;


            // If the old stamp had no first-block marker and the message is an original fail, this
            // block becomes the first one. If the old stamp already had a marker, the new stamp
            // also points at this message's block ID rather than copying the old marker. Otherwise
            // the value from CreateMessageStamp is kept.
            if (message.Stamp != null && message.Stamp.FirstLoginMessageBlock == -1 && 
                (message.StartBlockIndex.MessageType == EMessageType.LoginDocumentFail || message.StartBlockIndex.MessageType == EMessageType.LoginLocationFail))
            {
                stamp.FirstLoginMessageBlock = message.StartBlockID;
            }
            else
            {
                if (message.Stamp != null && message.Stamp.FirstLoginMessageBlock != -1)
                    stamp.FirstLoginMessageBlock = message.StartBlockID;
            }


            TaxisDrvSendRequest requestSend = new TaxisDrvSendRequest()
            {
                DataXml = message.Request,
                Print = TaxisDrvPrintOptions.No,
                Printer = string.Empty
            };


            TaxisDrv.ChduStoredData storedData = new TaxisDrv.ChduStoredData();
            storedData.MessageStamp = stamp;
            storedData.PrintParams = global::TaxisDrv.Print.PrintParamsStore.FromXml(message.PrintMessage);

            // ForgottenMessage mode makes CoreSend keep RepairBlock and, when sending fails, link
            // the new block into the current fail chain.
            TaxisDrvSendResult result = CoreSend(requestSend, storedData, SendPurpose.ForgottenMessage, currentSettings.FsServiceTimeout);

            return result;
        }



        public TaxisDrvStatusResult GetStatus()
        {
            // Same as GetStatus(printer) with no printer name, so the printer check inside the
            // CHDU status uses an empty name.
            return GetStatus(string.Empty);
        }

        /// <summary>
        /// Nacita aktualny status EET systemu a vrati vysledky v podobe objektu TaxisDrvStatusResult.
        /// </summary>
        /// <returns></returns>
        public TaxisDrvStatusResult GetStatus(string printer)
        {
            // Collects a status snapshot without throwing. Identity values come first and are then
            // overwritten by key-store DKP and DIC when a key store exists. CHDU fields are filled
            // only while the port is open, reopening it first when AutoDisconnect is set.
            // Exceptions from the final CHDU status query become OK = false with the exception's
            // message; a missing driver also ends up there through the general catch.
            TaxisDrvStatusResult rt = new TaxisDrvStatusResult();

            rt.OK = true;
            rt.ExistsAU = ActiveKeyStore != null;
            rt.ExistsIU = CurrentIdentity != null;
            rt.Version = GetTaxisDrvVersion();
            rt.FSServiceMode = sendMode;
            rt.FSServiceUrl = GetServiceUrl();

            if (CurrentIdentity != null)
            {
                rt.DKP = CurrentIdentity.getCashRegisterCode();
                rt.DIC = CurrentIdentity.getDic();
            }

            if (ActiveKeyStore != null)
            {
                rt.ExpirationDate = ActiveKeyStore.ExpirationDate;
                rt.DKP = ActiveKeyStore.CashRegisterCode;
                rt.DIC = ActiveKeyStore.DIC;

                // TimeSpan.Days truncates. A certificate that expires in 10 days and 5 hours gives
                // 10 < 30 and adds the warning; an already expired one gives zero or a negative
                // number and warns as well.
                if ((rt.ExpirationDate - DateTime.Now).Days < 30)
                {
                    rt.AddWarning(TaxisDrvWarningCode.ExpireCertificate, string.Format("Platnost certifikátu prevádzkovateľa vyprší za {0} dní, aktualizujte prosím certifikát.", (rt.ExpirationDate - DateTime.Now).Days));
                }
            }

            if (PrintEngine != null && PrintEngine.Definitions != null)
                rt.PrintTemplatesPath = PrintEngine.Definitions.TemplatesPath;

            if (ChduDriver != null)
            {
                if (!ChduDriver.IsOpenPort)
                {
                    // With AutoDisconnect the port may have been closed by AutoCloseChduPort, so
                    // CheckConnection(true) is tried before reading. If it still is not open,
                    // every CHDU field keeps its default.
                    if (currentSettings != null && currentSettings.ChduSettings != null && currentSettings.ChduSettings.AutoDisconnect)
                        ChduDriver.CheckConnection(true);
                }

                if (ChduDriver.IsOpenPort)
                {
                    rt.IsConnectedChdu = ChduDriver.IsOpenPort;
                    rt.IsLockedChdu = ChduDriver.IsLockChdu();
                    // Each block-ID getter returns -1 when that block type has never been written,
                    // so these flags show whether the SU, AU and IU blocks exist on the device.
                    rt.WriteSU = ChduDriver.GetChduState().GetAutentificationId() != -1;
                    rt.WriteAU = ChduDriver.GetChduState().GetIdentificationId() != -1;
                    rt.WriteIU = ChduDriver.GetChduState().GetLoginId() != -1;
                    rt.IsException48 = ChduDriver.GetChduState().IsVynimka48();
                    rt.ExistsTaxisMessage = ChduDriver.ExistsTaxisMessages;
                    rt.RegisterKey = ChduDriver.GetStateNote();
                    rt.ChduId = ChduDriver.GetSerialNumber();
                    rt.ChduExtSN = ChduDriver.GetChduState().GetExtSerialNumber();
                    rt.ChduVersion = ChduDriver.GetVersion();
                    rt.ChduPortName = ChduDriver.ConnectionPortName;
                    rt.ChduBlocks = ChduDriver.GetUsedBlockCount();

                    rt.Total = ChduDriver.GetChduState().GetTotal();
                    rt.Total_P2 = ChduDriver.GetChduState().GetTotalP2();
                    rt.Total_P3 = ChduDriver.GetChduState().GetTotalP3();
                    rt.Total_P4 = ChduDriver.GetChduState().GetTotalP4();
                    rt.Total_P5 = ChduDriver.GetChduState().GetTotalP5();

                    rt.OfflineCount = ChduDriver.GetChduState().GetFailSendMessageCounter();
                    rt.LastReceiptNumber = ChduDriver.GetChduState().GetLastReceiptNumber();
                    rt.LastReceiptDate = ChduDriver.GetChduState().GetLastReceiptDateTime();
                    rt.LastOfflineMessageDate = ChduDriver.GetChduState().GetLastOfflineMessageDateTime();
                    rt.LastFinancialStatementDate = ChduDriver.GetChduState().GetLastFinancialStatementDateTime();
                    rt.ExpirationLicense = ChduDriver.GetChduState().GetExpirationLicense();
                    rt.LicenseState = ChduDriver.GetChduState().GetLicenseState();
                }
            }

            try
            {
                // AllRuning checks are evaluated at the current time, and only their warning code
                // and message are merged into the result; a TaxisDrvException also supplies its
                // error code.
                CHDUState state = ChduDriver.GetStatus(CHDUCheckOptions.AllRuning, DateTime.Now, true, false, printer);

                rt.AddWarnings(state.WarningCode, state.WarningMessage);
            }
            catch (TaxisDrvException ex)
            {
                rt.OK = false;
                rt.ErrorCode = ex.ErrorCode;
                rt.Message = ex.Message;
            }
            catch (Exception ex)
            {
                rt.OK = false;
                rt.Message = ex.Message;
            }

            return rt;
        }

        public ChduStoredInfo GetChduStoredInfo()
        {
            // Returns null instead of throwing when Initialize has not yet created a driver.
            if (TaxisDrv.ChduDriver != null)
                return TaxisDrv.ChduDriver.GetChduStoredInfo();
            return null;
        }

        /// <summary>
        /// Nacita a verifikuje identity data zo suboru
        /// </summary>
        /// <param name="fileName">Nazov a cesta k suboru</param>
        /// <returns>V pripade chyby vrati vracia text chyby</returns>
        public TaxisDrvInitResult SetIdentityDataFromFile(string fileName)
        {
            // File errors, such as a missing file, are thrown here before SetIdentityData's try
            // block and therefore reach the caller as exceptions rather than as a result object.
            string data = File.ReadAllText(fileName);
            return SetIdentityData(data);
        }

        /// <summary>
        /// Nacita a verifikuje identity data
        /// </summary>
        /// <param name="xml">Nacitane data identity dat</param>
        /// <returns>V pripade chyby vracia text chyby</returns>
        public TaxisDrvInitResult SetIdentityData(string xml)
        {
            try
            {
                // Parses the identity XML. When a key store is already loaded, DIC, DKP and expiry
                // are checked before anything is written, so a mismatching identity never reaches
                // the CHDU.
                IdentityData ident = new IdentityData(xml);

                if (ActiveKeyStore != null)
                {
                    TaxisDrvInitResult init = ValidateIdentityData(ident, ActiveKeyStore);

                    if (!init.OK)
                        return init;
                }

                // The raw XML is stored as the IdentityData block first; Initialize below reads
                // the identity back from this block.
                ChduDriver.WriteMessageParts(EMessageType.IdentityData, xml, string.Empty, string.Empty, null, false);

                SetIdentity(ident);


                // Inserts KEY_FS (the CHDU serial number) and VERSION elements just before the
                // closing IDENTIFIKACIA tag. If that tag is missing, Replace leaves the XML
                // unchanged and it is sent as it is.
                string dataXmlLocationLog = xml.Replace("</IDENTIFIKACIA>", "<KEY_FS>" + ChduDriver.GetSerialNumber() + "</KEY_FS><VERSION>" + GetTaxisDrvVersion() + "</VERSION></IDENTIFIKACIA>");
                BobinetInterface.SendData(ResourceDecoder.Lookup(1840697360), dataXmlLocationLog);


                // Re-initializes without recreating the driver, which reloads identity and key
                // store from the CHDU, rebuilds the print engine and web client, and replaces the
                // result field that is returned below.
                Initialize(currentSettings, false);

                return result;
            }
            catch (TaxisDrvWebClientException ex)
            {
                // Web-client failures report their ErrorType as the error code; the other branches
                // use the exception's ErrorCode or 999 for anything else.
                TaxisDrvInitResult result = new TaxisDrvInitResult();
                result.OK = false;
                result.ErrorCode = ex.ErrorType;
                result.Message = ex.Message;

                return result;
            }
            catch (TaxisDrvException ex)
            {
                TaxisDrvInitResult result = new TaxisDrvInitResult();
                result.OK = false;
                result.ErrorCode = ex.ErrorCode;
                result.Message = ex.Message;

                return result;
            }
            catch (Exception ex)
            {
                TaxisDrvInitResult result = new TaxisDrvInitResult();
                result.OK = false;
                result.ErrorCode = 999;
                result.Message = ex.Message;

                return result;
            }
        }


        /// <summary>
        /// Nacita a verifikuje autentifikacne data (AU) zo suboru
        /// </summary>
        /// <param name="fileName">Nazov a cesta k suboru</param>
        /// <returns>V pripade chyby vracia text chyby</returns>
        public TaxisDrvInitResult SetAuthDataFromFile(string fileName, string passwd)
        {
            // As with SetIdentityDataFromFile, file errors are thrown to the caller instead of
            // being turned into a result.
            string data = File.ReadAllText(fileName);
            return SetAuthData(data, passwd);
        }


        /// <summary>
        /// Nacita a verifikuje autentifikacne data (AU)
        /// </summary>
        /// <param name="xml">Nacitane autentifikacne data v TaxisDrvKeyStore</param>
        /// <returns>V pripade chyby vrati nazov chyby</returns>

        public TaxisDrvInitResult SetAuthData(string xml, string passwd)
        {
            try
            {
                // The password is needed to load the key store; a wrong password or bad XML ends
                // in one of the catch blocks below.
                TaxisDrvKeyStore ks = TaxisDrvKeyStore.LoadFromXml(xml, passwd);

                if (CurrentIdentity != null)
                {
                    // Identity and certificate must agree on DIC and DKP, and the certificate must
                    // not be expired, before the AuthData block is written.
                    TaxisDrvInitResult init = ValidateIdentityData(CurrentIdentity, ks);

                    if (!init.OK)
                        return init;
                }

                ChduDriver.WriteMessageParts(EMessageType.AuthData, xml, string.Empty, string.Empty, null, false);

                ActiveKeyStore = ks;
                // The password is kept in the settings because Initialize reloads the key store
                // from the CHDU with settings.KeyStorePassword.
                if (currentSettings != null)
                    currentSettings.KeyStorePassword = passwd;

                Initialize(currentSettings, false);

                return result;
            }
            catch (TaxisDrvException ex)
            {
                TaxisDrvInitResult result = new TaxisDrvInitResult();
                result.OK = false;
                result.ErrorCode = ex.ErrorCode;
                result.Message = ex.Message;

                return result;
            }
            catch (Exception ex)
            {
                TaxisDrvInitResult result = new TaxisDrvInitResult();
                result.OK = false;
                result.ErrorCode = 999;
                result.Message = ex.Message;
                return result;
            }
        }

        
        #region ResetAuthData

        /// <summary>
        /// Like SetAuthData, but a DIC (101) or DKP (102) mismatch with the current identity is
        /// resolved by resetting the CHDU. This happens only when the device already holds both the
        /// AU and the identity block. An expired certificate (103), a missing driver or a device
        /// without those blocks returns the validation error unchanged.
        /// </summary>
        public TaxisDrvInitResult ResetAuthData(string xml, string passwd)
        {
            try
            {
                TaxisDrvKeyStore ks = TaxisDrvKeyStore.LoadFromXml(xml, passwd);

                if (CurrentIdentity != null)
                {
                    TaxisDrvInitResult init = ValidateIdentityData(CurrentIdentity, ks);

                    if (!init.OK)
                    {
                        if ((init.ErrorCode == 101 || init.ErrorCode == 102) && ChduDriver != null)
                        {
                            var info = ChduDriver.GetChduStoredInfo();
                            if (info.AutentificationID != -1 && info.IdentificationID != -1)
                            {
                                // After the reset the cached identity is dropped so that
                                // validation against the new certificate does not fail again; the
                                // Initialize call below loads whatever identity the CHDU then
                                // holds.
                                ChduDriver.ResetChdu("Reset AU");
                                CurrentIdentity = null;
                            }
                            else
                            {
                                return init;
                            }
                        }
                        else
                        {
                            return init;
                        }
                    }
                }

                // The new certificate is written as an AuthData block and becomes active, just as
                // in SetAuthData.
                ChduDriver.WriteMessageParts(EMessageType.AuthData, xml, string.Empty, string.Empty, null, false);

                ActiveKeyStore = ks;
                if (currentSettings != null)
                    currentSettings.KeyStorePassword = passwd;

                Initialize(currentSettings, false);

                return result;
            }
            catch (TaxisDrvException ex)
            {
                TaxisDrvInitResult result = new TaxisDrvInitResult();
                result.OK = false;
                result.ErrorCode = ex.ErrorCode;
                result.Message = ex.Message;

                return result;
            }
            catch (Exception ex)
            {
                TaxisDrvInitResult result = new TaxisDrvInitResult();
                result.OK = false;
                result.ErrorCode = 999;
                result.Message = ex.Message;
                return result;
            }
        }
        #endregion

        /// <summary>
        /// Reprints a stored CHDU message. A null message gives 4002, and blocks written before the
        /// current identification block give 4020. Text and financial-statement blocks are
        /// rewrapped for the printer and written as CopyDocument without a stamp. Login documents
        /// are regenerated through PrintFSResult as a copy. CopyDocument blocks are rewritten with
        /// a completed stamp. printTo only affects login documents.
        /// </summary>
        private TaxisDrvPrintResult Print(ChduMessage message, TaxisDrvPrintOptions printTo, string printer)
        {
            if (message == null)
            {
                TaxisDrvPrintResult notFound = new TaxisDrvPrintResult();
                notFound.ErrorCode = 4002;
                notFound.Message = ResourceDecoder.Lookup(1840697780);
                return notFound;
            }

            // Block IDs grow with each write. With IdentificationID 200, a message at block 150
            // belongs to an earlier identity and is refused.
            if (ChduDriver != null && message.StartBlockID < ChduDriver.GetChduStoredInfo().IdentificationID)
            {
                TaxisDrvPrintResult denied = new TaxisDrvPrintResult();
                denied.ErrorCode = 4020;
                denied.Message = string.Format(ResourceDecoder.Lookup(1840697496));
                return denied;
            }

            EMessageType messageType = message.StartBlockIndex.MessageType;

            if (messageType == EMessageType.PrintText)
            {
                ChduDriver.WriteBytes(EMessageType.CopyDocument, TaxisDrvPrint.StripAndWrapBytes(message.RequestData.ToArray(), printer, GetEncoding()), true);
            }
            else if (messageType == EMessageType.LoginDocumentSuccess || messageType == EMessageType.LoginDocumentFail)
            {
                DataMessage dm = new DataMessage(message.Request, message.Response, message.PrintMessage, message.Stamp);
                // The external id is restored so that the regenerated copy shows the same
                // identifier as the original receipt.
                if (!string.IsNullOrEmpty(message.Stamp.ExternalId))
                    dm.setExternalId(message.Stamp.ExternalId);

                // print2Copy = true makes PrintFSResult use the copy template and write the output
                // as a CopyDocument block.
                return PrintFSResult(dm, message.Stamp, true, printTo, printer);
            }
            else if (messageType == EMessageType.CopyDocument)
            {
                // The stored stamp is completed by the driver before the copy is written with it.
                message.Stamp = ChduDriver.FillFullStamp(message.Stamp);
                ChduDriver.WriteBytes(EMessageType.CopyDocument, TaxisDrvPrint.StripAndWrapBytes(message.RequestData.ToArray(), printer, GetEncoding()), message.Stamp, true);
            }
            else if (messageType == EMessageType.PrintFinancialStatement)
            {
                ChduDriver.WriteBytes(EMessageType.CopyDocument, TaxisDrvPrint.StripAndWrapBytes(message.RequestData.ToArray(), printer, GetEncoding()), true);
            }
            else
            {
                TaxisDrvPrintResult unsupported = new TaxisDrvPrintResult();
                unsupported.ErrorCode = 4020;
                unsupported.Message = string.Format(ResourceDecoder.Lookup(1840697689), (int)messageType, messageType);
                return unsupported;
            }

            // Reached after a successful write; a new result with no error fields set signals
            // success.
            return new TaxisDrvPrintResult();
        }

        public TaxisDrvPrintResult PrintCopyExternalId(string externalId, TaxisDrvPrintOptions printTo, string printer)
        {
            // Only original document blocks, successful or failed, are searched for the external
            // id; ReLogin blocks are not included.
            ChduMessage message = ChduDriver.ReadMessageFromExternalId(externalId, new EMessageType[] { EMessageType.LoginDocumentSuccess, EMessageType.LoginDocumentFail });

            return Print(message, printTo, printer);
        }

        public TaxisDrvPrintResult PrintCopy(string chduIdentifikator, TaxisDrvPrintOptions printTo, string printer)
        {
            ChduMessage message = ChduDriver.ReadMessage(chduIdentifikator);
            return Print(message, printTo, printer);
        }

        public TaxisDrvPrintResult PrintCopy(long blockID, TaxisDrvPrintOptions printTo, string printer)
        {
            ChduMessage message = ChduDriver.ReadMessage(blockID);

            return Print(message, printTo, printer);
        }


        public TaxisDrvPrintResult PrintCopy(int receiptNumber, int year, int month, TaxisDrvPrintOptions printTo, string printer)
        {
            // Looks the receipt up by number within the given year and month, because receipt
            // numbers are not unique across those periods on their own.
            ChduMessage message = ChduDriver.ReadMessage(receiptNumber, year, month);
            return Print(message, printTo, printer);
        }

        #region message's

        /// <summary>
        /// Export zoznamu doposiaľ odoslaných správ do súboru
        /// </summary>
        /// <param name="fileName">Názov súboru</param>
        /// <param name="filter">Filter urcujuci, ktore spravy sa exportuji</param>
        public void ExportChduMessages(string fileName, IChduFilter filter, ChangeExportingChduState changeExporting)
        {
            // Exports whole messages that match the filter, starting at the beginning of the CHDU
            // with no minimum block count; progress is reported through changeExporting.
            ChduDriver cd = ChduDriver;

            ChduExportSettings settings = new ChduExportSettings();
            settings.FileName = fileName;
            settings.Filter = filter;
            settings.ExportMode = EFilterMode.Messages;
            settings.StartChdu = true;
            settings.MinimalExportBlockCount = 0;
            settings.ChangeExporting = changeExporting;
            cd.ExportCHDU(settings);
        }

        public void ExportChduBlocks(string fileName, EChduSaveOptionsMode mode, string separator, bool startChdu, ChangeExportingChduState changeExporting)
        {
            TaxisDrv.ChduDriver.ExportBlocks(fileName, mode, separator, startChdu, changeExporting);
        }

        public List<ChduMessage> GetChduMessages(IChduFilter filter)
        {
            return TaxisDrv.ChduDriver.GetMessages(filter);
        }

        /// <summary>
        /// Converts CHDU messages into DataMessage objects. Messages whose content cannot be parsed
        /// are skipped silently, so the array can be shorter than GetChduMessages' list for the
        /// same filter.
        /// </summary>
        public DataMessage[] GetMessages(IChduFilter filter)
        {
            List<DataMessage> dms = new List<DataMessage>();
            DataMessage dm;
            foreach (ChduMessage item in TaxisDrv.ChduDriver.GetMessages(filter))
                try
                {
                    dm = new DataMessage(item.Request, item.Response, item.PrintMessage, item.Stamp);
                    dms.Add(dm);
                }
                catch (Exception)
                {
                }
            return dms.ToArray();
        }

        public ChduMessage GetLastMessage(EMessageType[] types, EReadMessageMode mode)
        {
            return TaxisDrv.ChduDriver.ReadLastMessage(types, mode);
        }

        /// <summary>
        /// Nacita posledny platny Message urciteho typu
        /// </summary>
        /// <param name="types"></param>
        /// <returns></returns>
        public ChduMessage GetLastMessage(EMessageType[] types)
        {
            return TaxisDrv.ChduDriver.ReadLastMessage(types);
        }

        public ChduMessage GetMessage(long blockId)
        {
            return ChduDriver.ReadMessage(blockId);
        }

        public string GetLastMessageRequest(EMessageType[] types)
        {
            // Returns null instead of throwing when no message of the given types exists.
            ChduMessage message = TaxisDrv.ChduDriver.ReadLastMessage(types);
            if (message != null)
                return message.Request;
            return null;
        }
        #endregion
        public void ResetPort()
        {
            ChduDriver.ResetDevice();
        }

        /// <summary>
        /// Opens the cash drawer and reports the outcome as a result instead of throwing. The
        /// Settings mode is replaced with the mode from the print definitions, which needs
        /// PrintEngine; without it the general catch reports OK = false with no error code set.
        /// </summary>
        public TaxisDrvResult OpenCashDrawer(ECashDrawerMode mode)
        {
            try
            {
                if (mode == ECashDrawerMode.Settings)
                    mode = PrintEngine.Definitions.Settings.ECashDrawerMode;

                ChduDriver.OpenCashDrawer(mode);

                TaxisDrvResult ret = new TaxisDrvResult();
                ret.OK = true;
                ret.ErrorCode = 0;
                ret.WarningCode = 0;
                ret.Message = string.Empty;

                return ret;
            }
            catch (TaxisDrvException ex)
            {
                TaxisDrvResult ret = new TaxisDrvResult();
                ret.OK = false;
                ret.ErrorCode = ex.ErrorCode;
                ret.Message = ex.Message;

                return ret;
            }
            catch (Exception ex)
            {
                TaxisDrvResult ret = new TaxisDrvResult();
                ret.OK = false;
                ret.Message = ex.Message;
                return ret;
            }
        }

        /// <summary>
        /// Aktualizuje nastavenie vynimky 48 v CHDU a driveri
        /// </summary>
        /// <param name="msg">Vynimka 48 Nastavenia</param>
        /// <returns>Vysledok zapisu do CHDU</returns>
        public ChduResultWriteBlock NastavVynimku48(Vynimka48Message msg)
        {
            // The CHDU write comes first; if it throws, the exception propagates and
            // ExceptionState48 keeps its old value.
            ChduResultWriteBlock result = ChduDriver.WriteCorrectMessage(msg, false);

            ExceptionState48 = msg.Vynimka48;

            return result;
        }

        /// <summary>
        /// reload re-reads the definitions, optionally computing checksums; with reload false, only
        /// checksums are computed when requested, and with both false nothing happens. A missing
        /// engine or definitions throws instead.
        /// </summary>
        public void ReloadPrintDefinitions(bool reload, bool calculateChecksum)
        {
            if (PrintEngine != null && PrintEngine.Definitions != null)
            {
                if (reload)
                    PrintEngine.Definitions.Reload(calculateChecksum);
                else if (calculateChecksum)
                    PrintEngine.Definitions.CalculateChecksum();
            }
            else
            {
                if(PrintEngine == null)
                    throw new Exception("TaxisDrvPrint is null");

                if (PrintEngine.Definitions == null)
                    throw new Exception("TaxisDrvPrint.Definitions is null");
            }
        }

        public ChduResultWriteBlock AktivaciaLicencie(string licencnyKluc)
        {
            // Needs CurrentIdentity, whose DKP and DIC go into the license message next to the
            // key. Initialize calls this with a key obtained from settings.GetParamValue when the
            // license is not active.
            ChduDriver cd = ChduDriver;
            LicenseMessage msg = new LicenseMessage();
            msg.Key = licencnyKluc;
            msg.Dkp = CurrentIdentity.getCashRegisterCode();
            msg.Dic = CurrentIdentity.getDic();

            ChduResultWriteBlock result = cd.WriteLicense(msg, CurrentIdentity.getCashRegisterCode());
            return result;
        }

        public global::TaxisDrv.Print.PrintSettings.PaymentDefs GetPayments()
        {
            return PrintEngine.Definitions.Settings.Payments;
        }

        public global::TaxisDrv.Print.PrintSettings.MailingDefs GetMailingDefinitions()
        {
            return PrintEngine.Definitions.Settings.Mailings;
        }
        #endregion

        #region events's
        /// <summary>
        /// The add and remove accessors are marked Synchronized, which for static members locks on
        /// the type, so concurrent subscriptions do not lose handlers.
        /// </summary>
        public static event TraceEventHandler TraceEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { TraceEventHandlers += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { TraceEventHandlers -= value; }
        }



        /// <summary>
        /// Payload passed to trace handlers: severity, text and an optional exception (only
        /// TraceError and OnTraceEvent(Exception) set it).
        /// </summary>
        public class TraceEventPars
        {
            private TraceEventType eventType;
            private string message;
            private Exception exception;

            public TraceEventType EventType
            {
                get { return this.eventType; }
                set { this.eventType = value; }
            }

            public string Message
            {
                get { return this.message; }
                set { this.message = value; }
            }

            public Exception Exception
            {
                get { return this.exception; }
                set { this.exception = value; }
            }
        }

        public delegate void TraceEventHandler(TraceEventPars tracePars);


        /// <summary>
        /// The delegate is copied to a local before the call, so an unsubscribe between the null
        /// check and the call cannot null it. ex must not be null, since its Message is read.
        /// </summary>
        public static void OnTraceEvent(Exception ex)
        {
            if (TraceEventHandlers != null)
            {
                TraceEventHandler handler = TraceEventHandlers;
                TraceEventPars traceEventPars = new TraceEventPars();
                traceEventPars.Message = ex.Message;
                traceEventPars.Exception = ex;
                traceEventPars.EventType = TraceEventType.Error;

                handler(traceEventPars);
            }
        }

        /// <summary>
        /// Each Trace helper builds its payload and passes it to OnTraceEvent(pars); with no
        /// subscribers the call has no effect.
        /// </summary>
        public static void TraceError(string message, Exception ex)
        {
            TraceEventPars traceEventPars = new TraceEventPars();
            traceEventPars.Message = message;
            traceEventPars.EventType = TraceEventType.Error;
            traceEventPars.Exception = ex;

            OnTraceEvent(traceEventPars);
        }

        public static void TraceWarning(string message)
        {
            TraceEventPars traceEventPars = new TraceEventPars();
            traceEventPars.Message = message;
            traceEventPars.EventType = TraceEventType.Warning;

            OnTraceEvent(traceEventPars);
        }

        public static void TraceInfo(string message)
        {
            TraceEventPars traceEventPars = new TraceEventPars();
            traceEventPars.Message = message;
            traceEventPars.EventType = TraceEventType.Info;

            OnTraceEvent(traceEventPars);
        }

        public static void TraceTraceCode(string message)
        {
            TraceEventPars traceEventPars = new TraceEventPars();
            traceEventPars.Message = message;
            traceEventPars.EventType = TraceEventType.TraceCode;

            OnTraceEvent(traceEventPars);
        }

        /// <summary>
        /// Static, so the proxy is shared by every instance.
        /// </summary>
        public static System.Net.WebProxy Proxy
        {
            get { return ip_Proxy; }
            set { ip_Proxy = value; }
        }





        /// <summary>
        /// Handlers run synchronously on the caller's thread, and any exception from a handler
        /// propagates into the method that traced.
        /// </summary>
        public static void OnTraceEvent(TraceEventPars pars)
        {
            if (TraceEventHandlers != null)
                TraceEventHandlers(pars);
        }
        #endregion

        #region getters/setters
        internal static IdentityData GetIdentity()
        {
            return CurrentIdentity;
        }

        /// <summary>
        /// Switches the driver into test mode when the identity has one of two fixed DIC values,
        /// and out of it for any other DIC. A null identity leaves both test flags unchanged and
        /// only clears CurrentIdentity.
        /// </summary>
        internal static void SetIdentity(IdentityData value)
        {
            if (value != null)
            {
                if (value.getDic() == "1020035498" || value.getDic() == "2021143541")
                {
                    sendMode = TaxisDrvWebClientSendMode.Test;
                    // sendMode becomes Test here, but the else branch only clears m_AllowTest. A
                    // later non-test identity therefore keeps sendMode at Test, and
                    // ValidSendReceiptMode then blocks sending through a non-hardware port.
                    SetTestMode(true);
                }
                else
                    SetTestMode(false);
            }

            CurrentIdentity = value;
        }



        /// <summary>
        /// Public read-only access; the driver is replaced only by Initialize through
        /// SetChduDriver.
        /// </summary>
        public static ChduDriver ChduDriver
        {
            get { return m_ChduDriver; }
        }

        internal static void SetChduDriver(ChduDriver value)
        {
            m_ChduDriver = value;
        }

        internal static bool IsSetupModeActive()
        {
            // Without settings (before the first Initialize) setup mode counts as off.
            if (currentSettings == null) return false;
            return currentSettings.IsSetupMode;
        }

        internal static bool IsTestModeEnabled()
        {
            return m_AllowTest;
        }

        internal static void SetTestMode(bool value)
        {
            m_AllowTest = value;
        }

        internal static string GetServiceUrl()
        {
            // Each service URL comes from ResourceDecoder by a numeric key; sendMode decides
            // whether the production or the test entry is returned.
            string ret = ResourceDecoder.Lookup(1840699109);
            if (sendMode == TaxisDrvWebClientSendMode.Test)
                ret = ResourceDecoder.Lookup(1840699178);

            return ret;
        }
        #endregion

        public string GetTaxisDrvVersion()
        {
            return CryptoHelper.GetVersion();
        }

        public CHDUState GetCHDUState()
        {
            // Runs only the hardware checks at the current time, with no printer check and no
            // printer name.
            return ChduDriver.GetStatus(CHDUCheckOptions.Hardware, DateTime.Now, true, false, string.Empty);
        }

        /// <summary>
        /// With enableCached, the current identity is returned without touching the device.
        /// Otherwise the IdentityData block is read from the CHDU, reopening the port when
        /// AutoDisconnect is set. Returns null when there is no driver or the port stays closed. A
        /// missing block (4002) is rethrown as 4025, which Initialize tolerates in setup mode.
        /// </summary>
        public IdentityData GetIdentityData(bool enableCached)
        {
            if (enableCached && GetIdentity() != null)
                return GetIdentity();

            if (ChduDriver != null)
            {
                try
                {
                    if (!ChduDriver.IsOpenPort)
                    {
                        if (currentSettings != null && currentSettings.ChduSettings != null && currentSettings.ChduSettings.AutoDisconnect)
                            ChduDriver.CheckConnection(true);
                    }

                    if (ChduDriver.IsOpenPort)
                    {
                        string xmldata = ChduDriver.ReadMessage(EMessageType.IdentityData);
                        return new IdentityData(xmldata);
                    }
                }
                catch (TaxisDrvException ex)
                {
                    if (ex.ErrorCode == 4002)
                        throw new TaxisDrvException(4025, "Pokladňa nie je inicializovaná");

                    throw ex;
                }
            }

            return null;
        }

        public TaxisDrvKeyStore GetKeyStore(string password, bool enableCached)
        {
            // Mirrors GetIdentityData: cached key store when allowed, otherwise the AuthData block
            // loaded with the given password. Read and load errors propagate, and Initialize
            // decides whether to tolerate them.
            if (enableCached && ActiveKeyStore != null)
                return ActiveKeyStore;

            if (ChduDriver != null)
            {
                if (!ChduDriver.IsOpenPort)
                {
                    if (currentSettings != null && currentSettings.ChduSettings != null && currentSettings.ChduSettings.AutoDisconnect)
                        ChduDriver.CheckConnection(true);
                }

                if (ChduDriver.IsOpenPort)
                {
                    string xmldata = ChduDriver.ReadMessage(EMessageType.AuthData);

                    return TaxisDrvKeyStore.LoadFromXml(xmldata, password);
                }
            }

            return null;
        }

        public TaxisDrvPicture GetLogo()
        {
            TaxisDrvPicture lgo = new TaxisDrvPicture();

            try
            {
                // Any read failure is swallowed and an empty picture is returned. Format is set
                // only after the read succeeds, and the stored bytes are always labelled as PNG.
                lgo.Data = ChduDriver.ReadMessageBytes(EMessageType.SendLogo);
                lgo.Format = ImageFormat.Png;
            }
            catch (Exception)
            {
            }

            return lgo;
        }

        public void SetLogo(TaxisDrvPicture logo)
        {
            // The logo is written to the CHDU first, so a write failure leaves the cached
            // identity's logo unchanged.
            ChduDriver.WriteBytes(EMessageType.SendLogo, logo.Data, false);
            if (GetIdentity() != null)
                GetIdentity().Logo = logo;
        }

        #region private's
        /// <summary>
        /// Checks DIC (101), then DKP (102), then expiry (103) and returns the first failure. For
        /// an expiry five days ago, Days is -5 and the message shows 5. An expiry twelve hours ago
        /// truncates to 0 days but still fails, because the comparison uses the full DateTime.
        /// </summary>
        private TaxisDrvInitResult ValidateIdentityData(IdentityData ident, TaxisDrvKeyStore ks)
        {
            if (ident.getDic() != ks.DIC)
            {
                TaxisDrvInitResult result = new TaxisDrvInitResult();
                result.OK = false;
                result.Message = "DIC NESÚHLASÍ S DIC V CERTIFIKÁTE POUŽITOM PRI KOMUNIKÁCII S EET";
                result.ErrorCode = 101;
                
                return result;
            }

            if (ident.getCashRegisterCode() != ks.CashRegisterCode)
            {
                TaxisDrvInitResult result = new TaxisDrvInitResult();
                result.OK = false;
                result.Message = "DKP NESÚHLASÍ S DKP V CERTIFIKÁTE POUŽITOM PRI KOMUNIKÁCII S EET";
                result.ErrorCode = 102;

                return result;
            }

            if (ks.ExpirationDate < DateTime.Now)
            {
                TaxisDrvInitResult result = new TaxisDrvInitResult();
                result.OK = false;
                result.Message = string.Format("CERTIFIKÁT POUŽÍVANÝ PRI KOMUNIKÁCII S EET PREŠIEL JEHO PLATNOSŤ - EXPIRÁCIA {0} dní dozadu, ", Math.Abs((ks.ExpirationDate - DateTime.Now).Days));
                result.ErrorCode = 103;

                return result;
            }

            return new TaxisDrvInitResult() { OK = true };
        }
        #endregion

        public TaxisDrvInitResult Initialize(Settings settings)
        {
            // The public entry point always recreates the CHDU driver; the internal
            // re-initializations after identity or key changes keep the existing one.
            return Initialize(settings, true);
        }

        
        /// <summary>
        /// Runs the full initialization in a fixed order: VAT rates, API key check, driver,
        /// identity, key store, print engine, license, validation, warnings, logo and web client.
        /// Each later step relies on the earlier ones. Every exception after the API key check
        /// becomes an error result, with 999 for non-driver exceptions, and that result also blocks
        /// CoreSend.
        /// </summary>
        private TaxisDrvInitResult Initialize(Settings settings, bool initCHDU)
        {
            // Allowed VAT rates are applied before the API key is checked, so they change even
            // when initialization is rejected with 104.
            TaxisDrvPovoleneSadzbyDPH.ApplyRateIdentifiers(settings.PovoleneSadzbyDPH);

            // The result field is replaced first, so a failure anywhere below leaves a not-OK
            // result that stops CoreSend.
            result = new TaxisDrvInitResult();


            TraceInfo("Inicializacia TaxisDrv");
            // An empty key or one different from instanceId fails with 104 before currentSettings
            // is replaced, so the previous settings stay in effect.
            if (string.IsNullOrEmpty(settings.ApiKey) || CheckKeyStore(settings.ApiKey))
            {
                result.OK = false;
                result.Message = "Neplatné API KEY";
                result.ErrorCode = 104;
                return result;
            }
            currentSettings = settings;


            try
            {
                #region HardwareConfiguration
                TraceInfo("HardwareConfiguration");
                if (initCHDU)
                {
                    // An open port of the previous driver is stopped before it is replaced, so the
                    // new driver can open the device.
                    if (ChduDriver != null && ChduDriver.IsOpenPort)
                        ChduDriver.StopDevice();


                    SetChduDriver(new ChduDriver(settings.ChduSettings, settings.ApiKey));

                    // The caller's printer-status callback is attached to the new driver before it
                    // initializes.
                    if (settings.CheckPrinterStatus != null)
                        ChduDriver.CheckPrinterStatus += settings.CheckPrinterStatus;

                    ChduDriver.Initialize(false);
                }
                TraceInfo(ResourceDecoder.Lookup(1840698571));

                #endregion


                #region LoadIdentityResult
                TraceInfo("LoadIdentityResult");
                try
                {
                    SetIdentity(GetIdentityData(false));
                }
                catch (TaxisDrvException ex)
                {
                    // A failed identity load always clears the cached identity. Only setup mode
                    // with an uninitialized cash register (4025) continues without one; any other
                    // error aborts initialization.
                    if (GetIdentity() != null)
                        SetIdentity(null);

                    if (!(settings.IsSetupMode && ex.ErrorCode == 4025))
                        throw ex; // ak to nie je setupMode
                }
                #endregion

                #region LoadKeyStore
                try
                {
                    // Reloads the key store from the CHDU with the stored password instead of
                    // using the cached one.
                    ActiveKeyStore = GetKeyStore(settings.KeyStorePassword, false);
                }
                catch (Exception ex)
                {
                    ActiveKeyStore = null;

                    // A failure is tolerated only in setup mode with no password configured, which
                    // is the state before the certificate has been supplied.
                    if (!(settings.IsSetupMode && string.IsNullOrEmpty(settings.KeyStorePassword)))
                        throw ex; // ak to nie je setupMode
                }
                TraceInfo(ResourceDecoder.Lookup(1840698620));
                #endregion

                #region InitTaxisDrvPrint

                TraceInfo("InitTaxisDrvPrint");
                // A new print engine per initialization, so templates are always reloaded from
                // settings.PrintTemplatesPath.
                PrintEngine = new TaxisDrvPrint();
                PrintEngine.LoadDefintions(settings.PrintTemplatesPath);

                #endregion

                #region InitOnlyRunningInfo
                TraceInfo("InitOnlyRunningInfo");


                if (ChduDriver != null && ChduDriver.IsOpenPort)
                {
                    ChduStoredInfo info = ChduDriver.GetChduStoredInfo();
                    // The exception-48 flag is taken over from the device's stored info each time
                    // the port is open during initialization.
                    ExceptionState48 = info.Vynimka48;

                    if (CurrentIdentity != null)
                    {
                        Exception initException = null;

                        // When the settings provide a GetParamValue callback, a failed license
                        // check is kept instead of thrown, so that activation with a key from the
                        // callback can be tried first.
                        try
                        {
                            // v tejto metode je volanie novej metody na kontrolu licencie
                            ChduDriver.CheckLicenseDate(CurrentIdentity.getCashRegisterCode(), DateTime.Now);
                        }
                        catch (Exception ex)
                        {
                            if (settings.GetParamValue == null)
                                throw ex;
                            else
                                initException = ex;
                        }

                        // Activation is tried when the check failed or the license state is not
                        // Aktivovana. Any error during activation is ignored. If the license is
                        // still not active and the check had failed, the original exception is
                        // thrown; if the check had passed, initialization continues even though
                        // activation failed.
                        if (settings.GetParamValue != null && (initException != null || ChduDriver.GetChduState().GetLicenseState() != ELicenseState.Aktivovana))
                        {
                            try
                            {
                                ChduStoredInfo chduInfo = ChduDriver.GetChduStoredInfo();
                                var licKeySettings = new LicenseKeySettings();
                                licKeySettings.ChduId = chduInfo.SerialNumber;
                                licKeySettings.RegisterKey = chduInfo.RegisterKey;
                                licKeySettings.Dic = CurrentIdentity.getDic();
                                licKeySettings.Dkp = CurrentIdentity.getCashRegisterCode();
                                // The callback gets the CHDU serial number, register key, DIC and
                                // DKP so it can return a matching key. A null return fails at
                                // ToString and is swallowed by the empty catch.
                                string key = settings.GetParamValue(SettingParamNames.LicenseKey, licKeySettings).ToString();

                                if (!string.IsNullOrEmpty(key))
                                    AktivaciaLicencie(key);
                            }
                            catch (Exception)
                            { }

                            if (ChduDriver.GetChduState().GetLicenseState() != ELicenseState.Aktivovana && initException != null)
                                throw initException;
                        }
                    }
                }

                #endregion

                #region ValidateIdentityResult
                // Outside setup mode both identity and key store are required here:
                // ValidateIdentityData dereferences them, and a missing one ends in the general
                // catch with 999. In setup mode validation runs only when both are present.
                if ((ActiveKeyStore != null && CurrentIdentity != null) || (!settings.IsSetupMode))
                {
                    result = ValidateIdentityData(GetIdentity(), ActiveKeyStore);

                    // informuj o blizkej expiracii certifikatu
                    if ((ActiveKeyStore.ExpirationDate - DateTime.Now).Days < 30 && result.ErrorCode != 103)
                    {
                        result.AddWarning(TaxisDrvWarningCode.ExpireCertificate, string.Format("Platnost certifikátu prevádzkovateľa vyprší za {0} dní, aktualizujte prosím certifikát.", (ActiveKeyStore.ExpirationDate - DateTime.Now).Days));
                    }
                }

                if (!result.OK)
                    return result;
                #endregion

                #region ValidateState
                if (ChduDriver != null && ChduDriver.IsOpenPort)
                {
                    // Warnings collected under the InitializeDriver code are merged unless the
                    // driver reports the NeboloPrectene state.
                    ChduInitResult initState = ChduDriver.CollectWarnings(TaxisDrvWarningCode.InitializeDriver);
                    if (initState.GetState() != global::TaxisDrv.CHDU.EMessageResultState.NeboloPrectene)
                        result.AddWarningInfo(initState);
                }
                #endregion

                #region LoadLogo
                // Needs a loaded identity at this point. GetLogo itself never throws; it returns
                // an empty picture when no logo block exists.
                GetIdentity().Logo = GetLogo();
                #endregion

                #region InitWebClient
                TraceInfo("InitWebClient");
                // The web client is bound to the key store loaded above, so it is rebuilt whenever
                // the certificate changes through SetAuthData or ResetAuthData.
                WebClient = new TaxisDrvWebClient(ActiveKeyStore);
                #endregion

                TraceInfo("OK");

                result.OK = true;
            }
            catch (TaxisDrvException ex)
            {
                result.ErrorCode = ex.ErrorCode;
                result.Message = ex.Message;
                result.OK = false;

                return result;
            }
            catch (Exception ex)
            {
                result.ErrorCode = 999;
                result.Message = ex.Message;
                result.OK = false;

                return result;
            }

            result.OK = true;
            return result;
        }

        public TaxisDrvSendResult SendLocation(TaxisDrvSendRequest receiptData)
        {
            TraceInfo("SendLocation start");
            // Location reports are never printed. CoreSend treats them as location messages
            // through DataMessage.SpravaHlaseniaPolohy, so they get no receipt number and zero
            // amounts.
            receiptData.Print = TaxisDrvPrintOptions.No;

            TaxisDrvSendResult ret = CoreSend(receiptData, null, SendPurpose.Receipt, currentSettings.FsServiceTimeout);
            TraceInfo("SendLocation end");
            return ret;
        }


        public TaxisDrvPrintSettings GetPrintSettings()
        {
            TaxisDrvPrintSettings res = new TaxisDrvPrintSettings();

            // Quantity precision falls back to 4 when no print settings are loaded; price
            // precision is always 2.
            res.QuantityPrecision = (PrintEngine != null && PrintEngine.Definitions != null && PrintEngine.Definitions.Settings != null) ? PrintEngine.Definitions.Settings.QuantityPrecision : 4;
            res.PricePrecision = 2;

            return res;
        }

        public TaxisDrvSendResult SendReceipt(TaxisDrvSendRequest receiptData)
        {
            TraceInfo("SendReceipt - start");

            // A fresh receipt: CoreSend takes the next receipt number from the CHDU, stores the
            // block, and prints according to receiptData.Print.
            TaxisDrvSendResult ret = CoreSend(receiptData, null, SendPurpose.Receipt, currentSettings.FsServiceTimeout);
            TraceInfo("SendReceipt - end");
            return ret;
        }

        private Encoding GetEncoding()
        {
            // The printer encoding comes from the loaded print settings; otherwise a fixed
            // encoding whose name comes from ResourceDecoder is used.
            if (PrintEngine != null && PrintEngine.Definitions != null && PrintEngine.Definitions.Settings != null)
                return PrintEngine.Definitions.Settings.Encoding;

            return Encoding.GetEncoding(ResourceDecoder.Lookup(1840679911));
        }

        public TaxisDrvSendResult PrintPlainText(string textToPrinter, bool replaceControls, string printer)
        {
            // Printer readiness is checked before any conversion, and this exception is thrown to
            // the caller, not wrapped in the result.
            if (!ChduDriver.IsPrinterReady()) 
                throw new TaxisDrvException(4028, "Tlačiareň nie je pripravená");

            if (replaceControls)
                textToPrinter = PrintEngine.ReplaceControls(textToPrinter);

            // The text is wrapped for the target printer after the control replacement, so
            // replaced sequences count toward the line length.
            textToPrinter = TaxisDrvPrint.WrapText(textToPrinter, printer);

            try
            {
                Encoding enc = GetEncoding();

                // Stored as a PrintText block; only TaxisDrvException from this write is turned
                // into an error result, while other exceptions propagate.
                ChduResultWriteBlock block = ChduDriver.WriteBytes(EMessageType.PrintText, enc.GetBytes(textToPrinter), true);

                TaxisDrvSendResult result = new TaxisDrvSendResult();
                result.ErrorCode = 0;
                result.ErrorMessage = string.Empty;
                result.BlockId = block.StartBlockID;
                result.UniqueBlockIdentifier = block.UniqueBlockIdentifier;

                return result;
            }
            catch (TaxisDrvException ex)
            {
                TaxisDrvSendResult result = new TaxisDrvSendResult();
                result.ErrorCode = ex.ErrorCode;
                result.ErrorMessage = ex.Message;
                return result;
                
            }
        }

        string GUID()
        {
            return Guid.NewGuid().ToString();
        }

        bool CheckKeyStore(string key)
        {
            // Returns true when the key does not match instanceId. Callers treat true as an
            // invalid API key (code 104).
            return key != instanceId;
        }

        public override string ToString()
        {
            // Exposes instanceId, the value CheckKeyStore compares API keys against.
            return instanceId;
        }

        public string PrintPlainTextTemplated(string paramsXml, TaxisDrvPrintOptions output, string printer)
        {
            return PrintTextTemplated(paramsXml, output, EMessageType.PrintText, printer);
        }

        /// <summary>
        /// Accepts either a serialized DataMessage (recognised by the substring
        /// "&lt;DataMessage&gt;") or serialized PrintParams. The template key comes from their
        /// "printDefinitionMode" parameter. The DataMessage path checks that the template exists
        /// (2001); the PrintParams path passes the key to the engine. Printer output is written as
        /// a block of the given print type only with ToPrinter, and the fixed-up HTML is always
        /// returned.
        /// </summary>
        public string PrintTextTemplated(string paramsXml, TaxisDrvPrintOptions output, EMessageType printMessageType, string printer)
        {
            if (!global::TaxisDrv.CHDU.ExtensionMessageType.IsPrintType(printMessageType))
                throw new TaxisDrvException(4021, string.Format("Nepovoleny tip pre tlačovu správu: {0}", (int)printMessageType));

            // Readiness matters only when printer output is requested; HTML-only output works with
            // the printer offline.
            if ((output & TaxisDrvPrintOptions.ToPrinter) > 0 && !ChduDriver.IsPrinterReady())
                throw new TaxisDrvException(4028, "Tlačiareň nie je pripravená");

            PrintParams pp = null;
            DataMessage dm = null;
            string printKey = null;

            if (paramsXml.Contains("<DataMessage>"))
            {
                dm = new DataMessage(paramsXml);
                printKey = dm.PrintParams["printDefinitionMode"];
            }
            else
            {
                pp = (PrintParams)StringSerializer.Deserialize(paramsXml, typeof(PrintParams));
                printKey = pp["printDefinitionMode"];
            }

            if (string.IsNullOrEmpty(printKey))
                throw new TaxisDrvException(2002, "ID/Kod sablony nie je nazadany");

            string doc = string.Empty;

            if (dm != null)
            {
                if (!PrintEngine.Definitions.ContainsKey(printKey))
                    throw new TaxisDrvException(2001, "Sablona " + printKey + " nebola najdena");

                PrintDefinition pd = PrintEngine.Definitions[printKey];

                doc = PrintEngine.GenerateHTML(pd, PrintEngine.Definitions.Settings, dm, GetIdentity(), false, true);
            }
            else
            {
                doc = PrintEngine.GenerateHTML(pp, GetIdentity(), printKey, true);
            }

            if ((output & TaxisDrvPrintOptions.ToPrinter) > 0)
            {
                byte[] dataToPrint = Html2Printer.GeneratePrintOutput(doc, PrintEngine.Definitions.Settings, printer);
                ChduDriver.WriteBytes(printMessageType, dataToPrint, true);
            }

            return PrintEngine.FixHTML(doc);
        }

        /// <summary>
        /// Vrati dokument, ktory bol najdeny pod klucom parametra printDefinitionKey
        /// </summary>
        /// <param name="printDefinitionKey">Klic podla ktoreho sa najde definicia HTML dokmentu</param>
        /// <param name="pp">Parametre, by mohli byt dosadene do finalneho HTML dokumentu</param>
        /// <param name="headerData">Data hlavicky dokumentu</param>
        /// <param name="footerData">Data paty dokumentu</param>
        /// <param name="itemData">Data itemov dokumentu</param>
        /// <param name="output">Volby kam sa ma dokument odoslat</param>
        /// <returns></returns>
        public string PrintTextSpecial(string printDefinitionKey, PrintParams pp, object headerData, object footerData, IEnumerable<object> itemData, TaxisDrvPrintOptions output, EMessageType printMessageType, string printer)
        {
            // Same checks and output handling as PrintTextTemplated, but the template key,
            // parameters and header, item and footer data are passed directly instead of being
            // parsed from XML.
            if (!global::TaxisDrv.CHDU.ExtensionMessageType.IsPrintType(printMessageType))
                throw new TaxisDrvException(4021, string.Format("Nepovoleny tip pre tlačovu správu: {0}", (int)printMessageType));

            if ((output & TaxisDrvPrintOptions.ToPrinter) > 0 && !ChduDriver.IsPrinterReady())
                throw new TaxisDrvException(4028, "Tlačiareň nie je pripravená");

            if (string.IsNullOrEmpty(printDefinitionKey))
                throw new TaxisDrvException(2002, "ID/Kod sablony nie je nazadany");

            if (!PrintEngine.Definitions.ContainsKey(printDefinitionKey))
                throw new TaxisDrvException(2001, "Sablona " + printDefinitionKey + " nebola najdena");

            PrintDefinition pd = PrintEngine.Definitions[printDefinitionKey];

            string doc = PrintEngine.GenerateHTML(pd, PrintEngine.Definitions.Settings, GetIdentity(), pp, headerData, itemData, footerData, true);

            if ((output & TaxisDrvPrintOptions.ToPrinter) > 0)
            {
                byte[] dataToPrint = Html2Printer.GeneratePrintOutput(doc, PrintEngine.Definitions.Settings, printer);
                ChduDriver.WriteBytes(printMessageType, dataToPrint, true);
            }

            return PrintEngine.FixHTML(doc);
        }

        public string ReplaceVariables(string source, string printDefinitionKey, PrintParams pp, object customObject)
        {
            // A DataMessage passed as the custom object goes into the DataMessage slot and is not
            // also read through reflection. An empty template key leaves pd null, so the template
            // name placeholders cannot be resolved.
            DataMessage dm = customObject as DataMessage;
            if (dm != null)
                customObject = null;


            PrintDefinition pd = null;
            if (!String.IsNullOrEmpty(printDefinitionKey))
                pd = PrintEngine.Definitions[printDefinitionKey];

            return ReplaceVariables(source, pd, dm, GetIdentity(), PrintEngine.Definitions.Settings, pp, customObject);
        }
        /// <summary>
        /// Replaces every {{name#options}} placeholder in the text. Options are separated by ';',
        /// each is one letter with its value from the third character on: F format, A alignment, W
        /// field width, D extra text, H hide, P padding character, S wrap width. The first source
        /// that returns non-null wins: identity, DataMessage, print settings, external parameters,
        /// custom object properties, then the template name placeholders; anything else becomes an
        /// empty string.
        /// </summary>
        private string ReplaceVariables(string html, PrintDefinition pd, DataMessage dm, IdentityData identity, PrintSettings settings, PrintParams pp, object customObject)
        {
            string result = html;

            // nahodna hodnota, aby sa zabranilo nekonecnej slucke
            int failsaveCounter = 100;
            int pos = 0, endPos = 0, paramWidth = 0;
            string paramText = null;
            string othersParms = null;
            string paramValue = null;
            string format = null;
            string paramEx = null;
            char alignment = 'L';
            int printWidth = 0;

            string resultValue = string.Empty;
            bool hideIfNull = false;
            char paramChar = ' ';

            
            // vlastnosti custom objektu

            System.Reflection.PropertyInfo[] customObjectProperties = null;
            if (customObject != null)
                customObjectProperties = customObject.GetType().GetProperties();

            while (failsaveCounter > 0)
            {
                failsaveCounter--;

                hideIfNull = true;

                // The search resumes at the position of the last replacement, so a replacement
                // value that itself contains "{{" is scanned again.
                pos = result.IndexOf("{{", pos);
                if (pos == -1) break;

                // The closing marker is searched from the start of the text; if the first "}}" is
                // not after the current "{{", replacement stops and the rest is left as it is.
                endPos = result.IndexOf("}}");
                if (endPos <= pos) break;

                paramWidth = 0;
                paramText = null;
                format = null;
                alignment = 'L';
                printWidth = 0;
                // For "{{DIC#W:12;A:R}}" the name is "DIC", and the options "W:12" and "A:R" give
                // a 12-character field aligned right.
                paramValue = result.Substring(pos + 2, endPos - pos - 2);
                paramEx = null;
                resultValue = null;

                int pos1 = paramValue.IndexOf('#');
                paramChar = ' ';
                if (pos1 > -1)
                {
                    othersParms = paramValue.Substring(pos1 + 1);
                    paramValue = paramValue.Substring(0, pos1);
                    foreach (string prm in othersParms.Split(';'))
                    {
                        switch (prm[0])
                        {
                            case 'F':
                                format = prm.Substring(2);
                                break;
                            case 'A':
                                alignment = prm[2];
                                break;
                            case 'W':
                                // A digit after "W:" gives an explicit width; any other character,
                                // such as "W:*", uses the full line length from the print
                                // settings. The S option follows the same rule.
                                if (char.IsDigit(prm[2]))
                                    paramWidth = Convert.ToInt32(prm.Substring(2));
                                else
                                    paramWidth = settings.LineLength;

                                break;
                            case 'D':
                                paramEx = prm.Substring(2);
                                break;
                            case 'H':
                                hideIfNull = true;
                                break;

                            case 'P':
                                paramChar = prm[2];
                                break;

                            case 'S':
                                if (char.IsDigit(prm[2]))
                                    printWidth = Convert.ToInt32(prm.Substring(2));
                                else
                                    printWidth = settings.LineLength;
                                break;
                        }
                    };
                }
                else
                {
                    othersParms = string.Empty;
                }


                #region PARAM HODNOTY
                // hodnota nebola najdena
                resultValue = null;

                // hodnoty vytiahnem z Identity dat
                if (resultValue == null)
                    resultValue = identity.GetParam(paramValue);

                // z dataMessage paramterov
                if (resultValue == null && dm != null)
                    resultValue = dm.GetParam(paramValue, format);

                // z apliakcnych paramterov
                if (resultValue == null && settings != null)
                    resultValue = settings.ResolveFieldValue(paramValue);

                // z externych paramterov
                if (resultValue == null && pp != null && pp.ContainsKey(paramValue))
                    resultValue = pp[paramValue];

                // a z Custom objektu
                if (resultValue == null && customObject != null)
                {
                    foreach (System.Reflection.PropertyInfo custObjItem in customObjectProperties)
                    {
                        if (custObjItem.Name == paramValue)
                        {
                            // The property is read through reflection. A format string is applied
                            // only to DateTime values; every other value uses ToString, and null
                            // becomes an empty string.
                            object objValue = custObjItem.GetValue(customObject, null);

                            if (!string.IsNullOrEmpty(format))
                            {
                                if (objValue is DateTime)
                                    resultValue = ((DateTime)objValue).ToString(format);
                                else
                                    resultValue = (objValue ?? string.Empty).ToString();
                            }
                            else
                            {
                                resultValue = (objValue ?? string.Empty).ToString();
                            }
                        }
                    }
                }

                // hodnota sa nenasla, skusia sa vnutorne parametre
                if (resultValue == null)
                {
                    if (paramValue == "#TEMPLATE_FILE_NAME#")
                        resultValue = pd.FileName;
                    else if (paramValue == "#TEMPLATE_NAME#")
                        resultValue = pd.Type;
                    else if (paramValue == "#TEXT_FOR_INVALID_DOCUMENT#")
                        resultValue = settings.NeplatnyDokladTxt;
                    else if (hideIfNull)
                        resultValue = string.Empty;
                    else
                    {
                        resultValue = "[KLIC '" + paramValue + "' SA NEPODARILO NAJST]";
                    }
                }
                #endregion

                paramText = resultValue;

                // With a wrap width, long values are cut into HTML-encoded chunks, each followed
                // by the settings' line break. For a 25-character value with S:10 and W:8, chunks
                // 0–9 and 10–19 are emitted, zvysok becomes 5 and the loop stops. Since 5 < 8, the
                // remaining five characters are padded to 8.
                if (printWidth > 0)
                {
                    if (resultValue.Length > printWidth)
                    {
                        paramText = string.Empty;
                        int vlozene = 0;
                        int zvysok = 0;

                        do
                        {
                            paramText = paramText + HttpUtility.HtmlEncode(resultValue.Substring(vlozene, printWidth)) + settings.LineBreak;

                            zvysok = resultValue.Length - vlozene - printWidth;
                            vlozene += printWidth;
                        } while (zvysok >= printWidth);

                        if (zvysok < paramWidth)
                            paramText = paramText + HttpUtility.HtmlEncode(resultValue.Substring(vlozene).PadRight(paramWidth, paramChar));
                        else
                            paramText = paramText + HttpUtility.HtmlEncode(resultValue.Substring(vlozene)) + settings.LineBreak + ResourceDecoder.Lookup(1840681836).PadRight(paramWidth, paramChar);
                    }
                    else if (paramWidth > 0)
                    {
                        // Without wrapping, a value longer than the field width is emitted whole,
                        // followed by a line break and the padded looked-up text; a shorter value
                        // is padded to the width.
                        if (resultValue.Length > paramWidth)
                        {
                            paramText = HttpUtility.HtmlEncode(resultValue) + settings.LineBreak + ResourceDecoder.Lookup(1840681836).PadRight(paramWidth, paramChar);
                        }
                        else
                        {
                            paramText = HttpUtility.HtmlEncode(resultValue.PadRight(paramWidth, paramChar));
                        }
                    }
                }
                else if (paramWidth > 0)
                {
                    // Without a wrap width, the value is truncated to the field width or padded
                    // according to the alignment, and it is not HTML-encoded. Centring pads only
                    // on the left: width 10 with a 4-character value gives PadLeft(10 − 3) = 7,
                    // i.e. three padding characters before it.
                    if (paramText.Length > paramWidth)
                    {
                        paramText = paramText.Substring(0, paramWidth);
                    }
                    else if (alignment == 'L')
                    {
                        paramText = paramText.PadRight(paramWidth, paramChar);
                    }
                    else if (alignment == 'R')
                    {
                        paramText = paramText.PadLeft(paramWidth, paramChar);
                    }
                    else if (alignment == 'C')
                    {
                        paramText = paramText.PadLeft(paramWidth - (paramWidth - paramText.Length) / 2, paramChar);
                    }
                }

                // The placeholder, including both markers, is replaced by the formatted text.
                result = result.Substring(0, pos) + paramText + result.Substring(endPos + 2);
            }

            return result;
        }


        /// <summary>
        /// Vygeneruje doklad a podla volby ho vytlaci
        /// </summary>
        private TaxisDrvPrintResult PrintFSResult(DataMessage message, MessageStamp stamp, bool print2Copy, TaxisDrvPrintOptions printMode, string printer)
        {
            EMessageType emt;
            TaxisDrvPrintResult returnPrintResult = new TaxisDrvPrintResult();
            // Builds the receipt HTML, optionally writes it to the printer as a CHDU block and
            // returns the HTML. Every failure is caught and reported as 2100 with message and
            // stack trace, which CoreSend copies into its own result.
            try
            {
                // An original receipt with no receipt id, unless it is of the one receipt type
                // looked up here, is forced to printer-only output, which also removes any HTML
                // output.
                if (string.IsNullOrEmpty(message.receiptId) && message.receiptType != ResourceDecoder.Lookup(1840689806) && !print2Copy)
                {
                    printMode = TaxisDrvPrintOptions.ToPrinter;
                }

                TraceInfo("PrintFSResult - start prerpacvovanie dat na text a nasledne do tlaciarne");
                TraceInfo("PrintFSResult - GenerateHTML");
                string textValue = PrintEngine.GenerateHTML(message, PrintEngine.Definitions.Settings, GetIdentity(), print2Copy, true);
                // HTML is returned only when ToHTML is requested; the printer path below uses the
                // unfixed text.
                if ((printMode & TaxisDrvPrintOptions.ToHTML) > 0)
                    returnPrintResult.HTML = PrintEngine.FixHTML(textValue);
                else
                    returnPrintResult.HTML = string.Empty;

                TraceInfo("PrintFSResult - GenerateHTML OK");

                // odoslame to do tlaciarne iba ak je to pozadovene
                if ((printMode & TaxisDrvPrintOptions.ToPrinter) == 0)
                    return returnPrintResult;
                TraceInfo("PrintFSResult: Generate bytes for printer");

                byte[] toPrintBytes = Html2Printer.GeneratePrintOutput(textValue, PrintEngine.Definitions.Settings, printer);

                TraceInfo("PrintFSResult: Generate bytes for printer done");

                // Copies are always written as CopyDocument. Originals get a print block type
                // chosen by receipt type; for one type the paragon flag "aktivny" picks
                // PrintParagon instead of PrintTreasuryDocument. Unmatched types stay PrintText.
                emt = EMessageType.PrintText;
                if (print2Copy)
                    emt = EMessageType.CopyDocument;
                else if (message.receiptType == ResourceDecoder.Lookup(1840689783))
                {
                    if (message.paragon.Equals("aktivny", StringComparison.CurrentCultureIgnoreCase))
                        emt = EMessageType.PrintParagon;
                    else
                        emt = EMessageType.PrintTreasuryDocument;
                }
                else if (message.receiptType == ResourceDecoder.Lookup(1840689797))
                    emt = EMessageType.PrintPaymentOfInvoices;
                else if (message.receiptType == ResourceDecoder.Lookup(1840689806))
                    emt = EMessageType.PrintTreasuryDocument;
                else if (message.receiptType == ResourceDecoder.Lookup(1840689760))
                    emt = EMessageType.PrintWithdrawalCash;
                else if (message.receiptType == ResourceDecoder.Lookup(1840689769))
                    emt = EMessageType.PrintDeposit;

                TraceInfo("... PrintFSResult - size " + toPrintBytes.Length);
                // The stamp is completed by the driver and then stored with the printed block.
                stamp = ChduDriver.FillFullStamp(stamp);
                ChduDriver.WriteBytes(emt, toPrintBytes, stamp, true);
                TraceInfo("PrintFSResult - OK");
                TraceInfo("PrintFSResult - end");
            }
            catch (Exception ex)
            {
                returnPrintResult.ErrorCode = 2100;
                returnPrintResult.Message = "Pokusal som sa zapísať Dátový blok do tlačiarne, ale tlačiareň pri spracovaní nareagovala chybou" + 
                    Environment.NewLine + ex.Message + Environment.NewLine + ex.StackTrace;
            }

            return returnPrintResult;
        }

        private bool IsValidStateForUnsent(DataMessage data, UnsentMessagesFilter filter)
        {
            // A null filter accepts everything. MinValue and MaxValue mean that bound is not set;
            // set bounds are inclusive on the creation date.
            if (filter != null)
            {
                if(filter.DateFrom != DateTime.MinValue)
                {
                    if (data.createDateDT < filter.DateFrom)
                        return false;
                }

                if(filter.DateTo != DateTime.MaxValue)
                {
                    if (data.createDateDT > filter.DateTo)
                        return false;
                }
            }

            return true;
        }

        /// <summary>
        /// Walks the fail chain from the last fail message back through BeforeFailBlock, keeping
        /// the messages that pass the date filter. The filter only excludes entries; the walk still
        /// follows their links. Any parse or read error ends the walk and keeps what was collected.
        /// The list is reversed, so the oldest unsent message comes first.
        /// </summary>
        public DataMessage[] GetUnsentMessages(UnsentMessagesFilter filter)
        {
            List<DataMessage> list = new List<DataMessage>();
            ChduMessage message = ChduDriver.ReadLastFailMessage();
            while (message != null)
            {
                try
                {
                    DataMessage item = new DataMessage(message.Request, message.Response, message.PrintMessage, message.Stamp);
                    if (IsValidStateForUnsent(item, filter))
                    {
                        list.Add(item);
                    }

                    if (message.Stamp.BeforeFailBlock != -1)
                        message = ChduDriver.ReadMessage(message.Stamp.BeforeFailBlock);
                    else
                        message = null;

                }
                catch (Exception)
                {
                    message = null;
                }
            }

            if (list.Count > 0)
                list.Reverse();

            return list.ToArray();
        }

        public void PrintUnsent(string printer, UnsentMessagesFilter filter)
        {
            // Prints the unsent messages that pass the filter; the generated HTML is discarded in
            // this overload.
            DataMessage[] messages = GetUnsentMessages(filter);
            PrintUnsent(messages, printer, filter);
        }

        /// <summary>
        /// Builds one HTML document: a header and a summary section from a fixed template (with the
        /// filter texts as parameters), one section per message using the unsent-message template
        /// for its receipt type, then a footer. It is written as a PrintUnsendMessage block and the
        /// HTML is returned.
        /// </summary>
        public string PrintUnsent(DataMessage[] dataMessages, string printer, UnsentMessagesFilter filter)
        {
            PrintDefinition pdNeodoslane = PrintEngine.Definitions[ResourceDecoder.Lookup(1840699522)];
            StringBuilder sb = new StringBuilder();
            TaxisDrvPrint.AppendHtmlHeader(sb, pdNeodoslane, PrintEngine.Definitions.Settings);
            DataMessage dm = new DataMessage(true);

            if (filter != null)
            {
                PrintParams par = filter.GetFilterParams();
                foreach (string key in par.Keys)
                    dm.PrintParams.Add(key, par[key]);
            }

            sb.AppendLine(PrintEngine.GenerateHTML(pdNeodoslane, PrintEngine.Definitions.Settings, dm, GetIdentity(), false, false));
            foreach (DataMessage dtm in dataMessages)
                sb.AppendLine(PrintEngine.GenerateHTML(PrintEngine.Definitions.GetUnsentDefinition(dtm.receiptType), PrintEngine.Definitions.Settings, dtm, GetIdentity(), false, false));

            TaxisDrvPrint.AppendHtmlFooter(sb);

            byte[] dataToPrint = Html2Printer.GeneratePrintOutput(sb.ToString(), PrintEngine.Definitions.Settings, printer);
            ChduDriver.WriteBytes(EMessageType.PrintUnsendMessage, dataToPrint, true);

            return sb.ToString();
        }


        /// <summary>
        /// Sends one message and records it on the CHDU. The request is parsed and validated, CHDU
        /// state is refreshed, and the message is posted. Depending on the outcome, a success
        /// block, an unlinked fail block (data rejected) or a linked fail block (sending failed) is
        /// written with an updated stamp. Fresh receipts are printed after the write. SendPurpose
        /// decides between fresh and resend block types and how the fail chain is updated.
        /// </summary>
        private TaxisDrvSendResult CoreSend(TaxisDrvSendRequest data, ChduStoredData chduStoreData, SendPurpose mode, int fsServiceTimeout)
        {

            // Nothing is sent while the last Initialize failed. Its error and warning codes are
            // combined bitwise into one error code.
            if (!result.OK)
            {
                TaxisDrvSendResult ret = new TaxisDrvSendResult();
                ret.ErrorCode = result.ErrorCode | result.WarningCode;
                ret.ErrorMessage = result.Message;
                return ret;
            }

            // Sending through a non-hardware port is refused (4035) unless test mode is fully
            // enabled.
            if (!ValidSendReceiptMode())
            {
                TaxisDrvSendResult modeResult = new TaxisDrvSendResult();
                modeResult.ErrorCode = 4035;
                modeResult.ErrorMessage = "TaxisDrv je v testovacom režime.";
                return modeResult;
            }

            TaxisDrvSendResult sr = new TaxisDrvSendResult();

            // Filled only after a successful or offline Receipt send, so the catch block can hand
            // a used receipt number back to the CHDU state when a later step throws.
            int receiptNumber = 0;
            DateTime receiptNumberDate = DateTime.MinValue;

            try
            {
                TraceInfo("Start CoreSend");

                DataMessage dataMessage = new DataMessage();
                dataMessage.VatSummary = data.Rekapitulacia;
                // Loading, VAT summary merging and validation throw on bad input; the catch turns
                // this into the exception's code, or 3001 for other exception types.
                dataMessage.Load(data.DataXml);
                dataMessage.MergeVatSummary();

                dataMessage.SetIdentityData(GetIdentity());
                dataMessage.ValidateDataMessage(GetIdentity());

                TraceInfo("DataMessage serialize done");

                TraceInfo("CoreSend - RefreshState");
                DateTime dateIssueReceipt = DateTime.Now;
                // Refreshes and updates the CHDU state at the issue time. The printer is checked
                // only when ToPrinter is requested. The returned state supplies the next receipt
                // number, the exception-48 flag and the current fail-chain head and count.
                CHDUState chduState = ChduDriver.GetStatus(CHDUCheckOptions.All, dateIssueReceipt, true, (data.Print & TaxisDrvPrintOptions.ToPrinter) != 0, data.Printer); //true = updateCHDUState
                sr.WarningCode = chduState.WarningCode;
                sr.WarningMessage = chduState.WarningMessage;
                sr.Vydavok = dataMessage.getVydavok();

                TraceInfo("CoreSend - RefreshState done");

                // Resends increment sendingCount, keep an existing creation date and reuse the
                // external id stored in the original stamp.
                if (mode != SendPurpose.Receipt)
                {
                    dataMessage.sendingCount += 1;
                    if (string.IsNullOrEmpty(dataMessage.createDate))
                        dataMessage.setCreateDateDT(DateTime.Now);

                    if (chduStoreData != null && chduStoreData.MessageStamp != null)
                        dataMessage.setExternalId(chduStoreData.MessageStamp.ExternalId);
                }
                else
                {
                    // A fresh receipt takes the CHDU's next receipt number and exception-48 flag.
                    // Location reports get no number and are never printed.
                    dataMessage.setException(chduState.Vynimka48);
                    if (!dataMessage.SpravaHlaseniaPolohy)
                    {

                        dataMessage.receiptNumber = chduState.NextReceiptNumber.ToString();
                    }
                    else
                    {
                        data.Print = TaxisDrvPrintOptions.No;
                    }

                    dataMessage.setCreateDateDT(DateTime.Now);

                    //set IssueDateTime - Paragon doesn't own date of creation and date of issue
                    if (dataMessage.NieJeParagon)
                    {
                        // For documents that are not paragons the issue date equals the creation
                        // date; a paragon keeps its own issue date.
                        dataMessage.setIssueDateDT(dataMessage.createDateDT);
                    }
                }

                // An external id of 40 characters fails here with 3002 before anything is sent.
                if (!string.IsNullOrEmpty(dataMessage.getExternalId()) && dataMessage.getExternalId().Length > 36)
                    throw new TaxisDrvException(3002, string.Format("Externalid ma dlzku nad 36 znakov ({0})", dataMessage.getExternalId().Length));


                TraceInfo("CoreSend - sendMessage");

                TaxisDrvWebClientResponse response = WebClient.SendMessage(dataMessage, fsServiceTimeout, ChduDriver);

                TraceInfo("CoreSend - sendMessage done");

                int retCode = 0;

                bool isFailReceipt = false;
                // 0 is success, and 1002 is handled as offline, so the message is stored as
                // unsent. For other codes with an EKasa error code, the code is parsed; without
                // one the error is returned at once and nothing is written to the CHDU.
                if (response.ErrorType != 0 && response.ErrorType != 1002)
                {
                    if (response.ResponseMessage != null && !string.IsNullOrEmpty(response.ResponseMessage.getEkasaErrorCode()))
                    {
                        int.TryParse(response.ResponseMessage.getEkasaErrorCode(), out retCode);

                        // 1006 is kept only for EKasa codes from -135 to -2. For example, "-100"
                        // stays 1006, while "-1", any positive number or non-numeric text (parsed
                        // as 0) becomes 1008. Both are treated as rejected data that will never be
                        // resent.
                        if (response.ErrorType == 1006)
                        {
                            isFailReceipt = true;

                            // tvl. - toto vyhodnotenie nie je dosledne ak sa jedna o chybu odpovede v policku CODE 
                            //       - kedysi sa pouzivali klasicke cisla -xxx ale v poslednej dobe (max io2.1)
                            //       - su cisla v tvare textovych reprezentacii napr. "VALIDATION_ERROR_BAD_FORMAT" ked posle chybu so zaporym typom cisla
                            //       - tak to da do zoznamu odchytavania -1 -135
                            //       - pozitivne cisla posle rovno                      

                            if (retCode < -135 || retCode > -2)
                                response.ErrorType = 1008;

                        }
                        else if (response.ErrorType == 1008)
                        {
                            isFailReceipt = true;
                        }

                    } else
                    {
                        TaxisDrvSendResult res = new TaxisDrvSendResult();
                        res.ErrorCode = response.ErrorType;
                        res.ErrorMessage = response.Message;
                        return res;
                    }


                }
                else if (mode == SendPurpose.Receipt)
                {
                    // Receipt number and date are remembered for the repair in the catch block,
                    // covering failures during the CHDU write or printing.
                    receiptNumberDate = dataMessage.createDateDT;
                    if (!int.TryParse(dataMessage.receiptNumber, out receiptNumber))
                        receiptNumber = 0;
                }
                string requestMsg = response.RequestMessage;

                string responseMsg = string.Empty;
                if (response.ResponseMessage != null)
                {
                    responseMsg = response.ResponseMessage.getBody();
                    dataMessage.setReceiptId(response.ResponseMessage.getReceiptId());
                }


                // Fresh receipts get a new stamp and print parameters built from the message.
                // Resends update the stored parameters and clear RepairBlock, except in
                // ForgottenMessage mode, where it must keep pointing at the original block.
                if (chduStoreData == null)
                {
                    chduStoreData = new ChduStoredData();
                    chduStoreData.MessageStamp = ChduDriver.CreateMessageStamp();
                    chduStoreData.PrintParams = new global::TaxisDrv.Print.PrintParamsStore(dataMessage);
                }
                else
                {
                    chduStoreData.PrintParams.SetParams(dataMessage, false);

                    if (mode != SendPurpose.ForgottenMessage)
                        chduStoreData.MessageStamp.RepairBlock = -1;
                }

                // 0 unless an EKasa error code was parsed above.
                chduStoreData.MessageStamp.ErrorCode = retCode;

                string toFactory = chduStoreData.PrintParams.ToXml();


                // Resends and paragons stamp the receipt number with the current time; other fresh
                // receipts use the issue date.
                DateTime pre_date = (mode != SendPurpose.Receipt || !string.IsNullOrEmpty(dataMessage.paragon)) ? DateTime.Now : dataMessage.issueDateDT;
                if (!dataMessage.SpravaHlaseniaPolohy)
                {
                    // Rejected messages (1006/1008) record neither receipt number nor amounts, so
                    // they do not count toward the stored figures.
                    if (!isFailReceipt)
                    {
                        chduStoreData.MessageStamp.SetReceiptNumber(dataMessage.receiptNumber, pre_date, mode == SendPurpose.Receipt);

                        chduStoreData.MessageStamp.Amount = dataMessage.getTotal();
                        chduStoreData.MessageStamp.Amount_P1 = dataMessage.getAmountM_P1();
                        chduStoreData.MessageStamp.Amount_P2 = dataMessage.getAmountM_P2();
                        chduStoreData.MessageStamp.Amount_P3 = dataMessage.getAmountM_P3();
                        chduStoreData.MessageStamp.Amount_P4 = dataMessage.getAmountM_P4();
                        chduStoreData.MessageStamp.Amount_P5 = dataMessage.getAmountM_P5();

                        chduStoreData.MessageStamp.Vydavok = dataMessage.getVydavok();

                    }
                    chduStoreData.MessageStamp.ReceiptType = dataMessage.receiptType;

                } else
                {
                    // Location reports carry no amounts and are typed as Poloha.
                    chduStoreData.MessageStamp.Amount = 0;
                    chduStoreData.MessageStamp.Amount_P1 = 0;
                    chduStoreData.MessageStamp.Amount_P2 = 0;
                    chduStoreData.MessageStamp.Amount_P3 = 0;
                    chduStoreData.MessageStamp.Amount_P4 = 0;
                    chduStoreData.MessageStamp.Amount_P5 = 0;
                    chduStoreData.MessageStamp.Vydavok = 0;

                    chduStoreData.MessageStamp.SetReceiptType(EReceiptType.Poloha);
                }
                chduStoreData.MessageStamp.ExternalId = dataMessage.getExternalId();

                // Receipt id, QR code, OKP and receipt number are returned only for messages that
                // were not rejected.
                if (!isFailReceipt)
                {
                    sr.ReceiptId = dataMessage.receiptId;
                    sr.QRCode = dataMessage.createQrCode();
                    sr.OKP = dataMessage.okp;
                    sr.ReceiptNumber = dataMessage.receiptNumber;
                }

                ChduResultWriteBlock block = null;

                if (response.ErrorType == 0)
                {

                    // A successful resend removes the message from the fail chain. For a stamp
                    // with BeforeFailBlock 30 and FailCounts 3, LastFailBlock becomes 30,
                    // BeforeFailBlock becomes -1 and FailCounts becomes 2, before FillStamp(...,
                    // true) completes the stamp.
                    if (mode != SendPurpose.Receipt)
                    {
                        chduStoreData.MessageStamp.LastFailBlock = chduStoreData.MessageStamp.BeforeFailBlock;
                        chduStoreData.MessageStamp.BeforeFailBlock = -1;
                        chduStoreData.MessageStamp.FailCounts -= 1;
                        chduStoreData.MessageStamp = ChduDriver.FillStamp(chduStoreData.MessageStamp, true);

                        if (dataMessage.SpravaHlaseniaPolohy)
                            block = ChduDriver.WriteMessageParts(EMessageType.ReLoginLocationSuccess, requestMsg, responseMsg, toFactory, chduStoreData.MessageStamp, false);
                        else
                            block = ChduDriver.WriteMessageParts(EMessageType.ReLoginDocumentSuccess, requestMsg, responseMsg, toFactory, chduStoreData.MessageStamp, false);
                    }
                    else
                    {
                        if (dataMessage.SpravaHlaseniaPolohy)
                            block = ChduDriver.WriteMessageParts(EMessageType.LoginLocationSuccess, requestMsg, responseMsg, toFactory, chduStoreData.MessageStamp, false);
                        else
                        {
                            // update TOTAL, vydavok sa odpocitava od P1
                            chduStoreData.MessageStamp.Total_P1 += dataMessage.getTotal(dataMessage.getAmountM_P1() - dataMessage.getVydavok());
                            chduStoreData.MessageStamp.Total_P2 += dataMessage.getTotal(dataMessage.getAmountM_P2());
                            chduStoreData.MessageStamp.Total_P3 += dataMessage.getTotal(dataMessage.getAmountM_P3());
                            chduStoreData.MessageStamp.Total_P4 += dataMessage.getTotal(dataMessage.getAmountM_P4());
                            chduStoreData.MessageStamp.Total_P5 += dataMessage.getTotal(dataMessage.getAmountM_P5());


                            block = ChduDriver.WriteMessageParts(EMessageType.LoginDocumentSuccess, requestMsg, responseMsg, toFactory, chduStoreData.MessageStamp, false);
                        }

                        // Printing happens only here for successful fresh receipts. print2Copy is
                        // false because mode is Receipt, and a print error is reported through sr
                        // even though the block was already written.
                        if (data.Print != TaxisDrvPrintOptions.No)
                        {
                            TaxisDrvPrintResult printFSResult = PrintFSResult(dataMessage, chduStoreData.MessageStamp, mode != SendPurpose.Receipt, data.Print, data.Printer);

                            if (printFSResult != null)
                            {
                                sr.HTML = printFSResult.HTML;

                                if (printFSResult.ErrorCode > 0)
                                {
                                    sr.ErrorCode = printFSResult.ErrorCode;
                                    sr.ErrorMessage = printFSResult.Message;
                                }
                            }
                        }
                    }
                }
                else // ak sa nepodari vygenerovat/verifikovat odpoved
                {
                    // Rejected data is stored as a fail block without linking it into the fail
                    // chain, so SendUnsent never sees it. ResponseMessage is non-null here because
                    // this path needs an EKasa error code.
                    if (response.ErrorType == 1008 || response.ErrorType == 1006) // chybny format dat, bad request - nikdy sa neodosle 
                    {
                        chduStoreData.MessageStamp = ChduDriver.FillStamp(chduStoreData.MessageStamp, false);

                        if (dataMessage.SpravaHlaseniaPolohy)
                            block = ChduDriver.WriteMessageParts(mode != SendPurpose.Receipt ? EMessageType.ReLoginLocationFail : EMessageType.LoginLocationFail, requestMsg, responseMsg, toFactory, chduStoreData.MessageStamp, false);
                        else
                            block = ChduDriver.WriteMessageParts(mode != SendPurpose.Receipt ? EMessageType.ReLoginDocumentFail : EMessageType.LoginDocumentFail, requestMsg, responseMsg, toFactory, chduStoreData.MessageStamp, false);

                        TaxisDrvSendResult failResult = new TaxisDrvSendResult();
                        failResult.ErrorCode = response.ErrorType;
                        failResult.ErrorMessage = response.Message + ResourceDecoder.Lookup(1840681836) + response.ResponseMessage.getEkasaErrorCode() + ResourceDecoder.Lookup(1840681836) + response.ResponseMessage.getResponseErrorMessage() + ResourceDecoder.Lookup(1840681836) + response.ResponseMessage.getText() + ResourceDecoder.Lookup(1840681836) + string.Join("\r\n", response.ResponseMessage.getValidationErrors().ToArray());
                        return failResult;
                    }
                    else
                    {
                        // odosielanie zlyhalo, doklad sa uklada ako neodoslany
                        if (mode != SendPurpose.Receipt)
                        {
                            // For resends the stamp is completed without success. ForgottenMessage
                            // additionally links the new block to the current fail-chain head; in
                            // Unsent mode the stamp keeps its existing links.
                            chduStoreData.MessageStamp = ChduDriver.FillStamp(chduStoreData.MessageStamp, false);
                            if (mode == SendPurpose.ForgottenMessage)
                            {
                                chduStoreData.MessageStamp.BeforeFailBlock = chduState.LastFailBlock;
                                chduStoreData.MessageStamp.LastFailBlock = chduState.LastFailBlock;
                                chduStoreData.MessageStamp.FailCounts = chduState.FailCounts + 1;
                            }

                            if (dataMessage.SpravaHlaseniaPolohy)
                                block = ChduDriver.WriteMessageParts(mode != SendPurpose.Receipt ? EMessageType.ReLoginLocationFail : EMessageType.LoginLocationFail, requestMsg, responseMsg, toFactory, chduStoreData.MessageStamp, false);
                            else
                                block = ChduDriver.WriteMessageParts(mode != SendPurpose.Receipt ? EMessageType.ReLoginDocumentFail : EMessageType.LoginDocumentFail, requestMsg, responseMsg, toFactory, chduStoreData.MessageStamp, false);
                        }
                        else
                        {
                            // A fresh receipt joins the fail chain. With the CHDU at LastFailBlock
                            // 50 and FailCounts 2, the stamp gets BeforeFailBlock 50 and
                            // FailCounts 3, and GetUnsentMessages later follows BeforeFailBlock
                            // back to block 50.
                            chduStoreData.MessageStamp.BeforeFailBlock = chduState.LastFailBlock;
                            chduStoreData.MessageStamp.LastFailBlock = chduState.LastFailBlock;
                            chduStoreData.MessageStamp.FailCounts = chduState.FailCounts + 1;

                            if (dataMessage.SpravaHlaseniaPolohy)
                                block = ChduDriver.WriteMessageParts(EMessageType.LoginLocationFail, requestMsg, responseMsg, toFactory, chduStoreData.MessageStamp, false);
                            else
                            {
                                // update TOTAL
                                chduStoreData.MessageStamp.Total_P1 += dataMessage.getTotal(dataMessage.getAmountM_P1() - dataMessage.getVydavok());
                                chduStoreData.MessageStamp.Total_P2 += dataMessage.getTotal(dataMessage.getAmountM_P2());
                                chduStoreData.MessageStamp.Total_P3 += dataMessage.getTotal(dataMessage.getAmountM_P3());
                                chduStoreData.MessageStamp.Total_P4 += dataMessage.getTotal(dataMessage.getAmountM_P4());
                                chduStoreData.MessageStamp.Total_P5 += dataMessage.getTotal(dataMessage.getAmountM_P5());

                                block = ChduDriver.WriteMessageParts(EMessageType.LoginDocumentFail, requestMsg, responseMsg, toFactory, chduStoreData.MessageStamp, false);
                            }

                            // An unsent fresh receipt is still printed, so the customer gets a
                            // document while the message waits for SendUnsent.
                            if (data.Print != TaxisDrvPrintOptions.No)
                            {
                                TaxisDrvPrintResult printFSResult = PrintFSResult(dataMessage, chduStoreData.MessageStamp, mode != SendPurpose.Receipt, data.Print, data.Printer);

                                if (printFSResult != null)
                                {
                                    sr.HTML = printFSResult.HTML;

                                    if (printFSResult.ErrorCode > 0)
                                    {
                                        sr.ErrorCode = printFSResult.ErrorCode;
                                        sr.ErrorMessage = printFSResult.Message;
                                    }
                                }
                            }
                        }
                    }


                    // Offline (1002) is reported as warning bit 32 rather than an error;
                    // SendUnsent stops on that bit.
                    if (response.ErrorType == 1002)
                    {
                        sr.WarningMessage = response.Message;
                        sr.WarningCode = 32;
                    }
                    else
                    {
                        sr.ErrorCode = response.ErrorType;
                        sr.ErrorMessage = response.Message;
                    }

                    if (response.ErrorType == 1006 && response.ResponseMessage != null)
                    {
                        sr.ErrorMessage = response.ResponseMessage.getEkasaErrorCode() + ResourceDecoder.Lookup(1840681836) + response.ResponseMessage.getResponseErrorMessage() + ResourceDecoder.Lookup(1840681836) + response.ResponseMessage.getText() + ResourceDecoder.Lookup(1840681836) + string.Join("\r\n", response.ResponseMessage.getValidationErrors().ToArray());
                    }
                }

                // The fail count from the stamp as written; after a successful resend it is one
                // lower than before.
                sr.OfflineCount = chduStoreData.MessageStamp.FailCounts;

                if (block != null)
                {
                    sr.BlockId = block.StartBlockID;
                    sr.UniqueBlockIdentifier = block.UniqueBlockIdentifier;
                }
            }
            catch (Exception ex)
            {
                // A receipt number already taken from the CHDU is handed back so that the next
                // receipt can reuse it.
                if (receiptNumberDate != DateTime.MinValue && receiptNumber != 0)
                    ChduDriver.GetChduState().RepairReceiptNumber(receiptNumber, receiptNumberDate);


                TaxisDrvException tax_ews = ex as TaxisDrvException;
                if(tax_ews != null)
                {
                    sr.ErrorCode = tax_ews.ErrorCode;
                    sr.ErrorMessage = tax_ews.Message;
                }
                else
                {
                    sr.ErrorCode = 3001;
                    sr.ErrorMessage = ex.Message + Environment.NewLine + ex.StackTrace;
                }


                try
                {
                    // Every exception is also logged to the CHDU as an ExceptionHandle service
                    // message. Errors from that write are ignored, so the original error stays in
                    // the result.
                    ChduDriver.WriteServiceMessage(new global::TaxisDrv.CHDU.SendReceiptServiceMessage(global::TaxisDrv.CHDU.EServiceMessage.ExceptionHandle, sr.ErrorCode, sr.QRCode, sr.UniqueBlockIdentifier, ex.Message + Environment.NewLine + ex.StackTrace));
                }catch(Exception)
                {
                }
               
            }

            return sr;
        }




        public void AutoCloseChduPort()
        {
            // Closes the port only when AutoDisconnect is configured.
            AutoCloseChduPort(false);
        }
        public void AutoCloseChduPort(bool always)
        {
            // With always = true the port is closed regardless of settings; this needs a driver
            // created by Initialize.
            if(always || (currentSettings != null && currentSettings.ChduSettings != null && currentSettings.ChduSettings.AutoDisconnect))
                ChduDriver.ClosePort();
        }

        /// <summary>
        /// Returns true for hardware ports. For any other port it also requires test mode to be
        /// enabled and sendMode to be Test, which SetIdentity sets only for the two fixed DIC
        /// values. For example, a non-hardware port with any other DIC makes CoreSend return 4035.
        /// </summary>
        private bool ValidSendReceiptMode()
        {
            // Ak je na pozadi chdu / FS v testovacom rezime a kvalifikovany certifikat je povoleny test
            if (ChduDriver != null && ChduDriver.Port != null && !ChduDriver.Port.IsHardwarePort)
            {
                if(!IsTestModeEnabled() ||  sendMode != TaxisDrvWebClientSendMode.Test)
                    return false;
            }

            return true;
        }

        /// <summary>
        /// Pairs the stamp and print parameters that CoreSend stores with a block. Callers pass one
        /// when resending; for fresh receipts CoreSend creates it.
        /// </summary>
        public class ChduStoredData
        {
            private MessageStamp messageStamp;
            private global::TaxisDrv.Print.PrintParamsStore printParams;

            public MessageStamp MessageStamp
            {
                get { return this.messageStamp; }
                set { this.messageStamp = value; }
            }

            public global::TaxisDrv.Print.PrintParamsStore PrintParams
            {
                get { return this.printParams; }
                set { this.printParams = value; }
            }
        }

        public class UnsentMessagesFilter
        {
            private DateTime dateFrom;
            private DateTime dateTo;

            /// <summary>
            /// MinValue and MaxValue mean no lower or upper bound; IsValidStateForUnsent and
            /// GetFilterParams both test for these exact values.
            /// </summary>
            public UnsentMessagesFilter()
            {
                DateFrom = DateTime.MinValue;
                DateTo = DateTime.MaxValue;
            }

            public DateTime DateFrom { get => dateFrom; set => dateFrom = value; }
            public DateTime DateTo { get => dateTo; set => dateTo = value; }

            /// <summary>
            /// Produces the parameters for the unsent-report template. With no bounds, DateFilter
            /// is "Nevybrany". Otherwise it lists the set bounds, joined by ", " when both are set.
            /// DateFilterFrom and DateFilterTo are added only for the bounds that are set, and the
            /// title entry is always present.
            /// </summary>
            public PrintParams GetFilterParams()
            {
                PrintParams parms = new PrintParams();
                if (DateFrom == DateTime.MinValue && DateTo == DateTime.MaxValue)
                {
                    parms.Add("DateFilter", "Nevybrany");
                    parms.Add("Title_20150220180803", "Tlač neodoslaných dokladov");
                }
                else
                {
                    StringBuilder sb = new StringBuilder();

                    if (DateFrom != DateTime.MinValue)
                        sb.Append(string.Format("Datum od: {0}", DateFrom));

                    if (DateTo != DateTime.MaxValue)
                        sb.Append((sb.Length > 0 ? ", " : string.Empty) + string.Format("Datum do: {0}", DateTo));

                    parms.Add("DateFilter", sb.ToString());
                    parms.Add("Title_20150220180803", "Tlač neodoslaných dokladov");
                }


                if (DateFrom != DateTime.MinValue)
                    parms.Add("DateFilterFrom", string.Format("Datum od: {0}", DateFrom));

                if (DateTo != DateTime.MaxValue)
                    parms.Add("DateFilterTo", string.Format("Datum od: {0}", DateTo));

                return parms;
            }
        }
    }
}
