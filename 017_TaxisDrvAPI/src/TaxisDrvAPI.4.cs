/*
 * Looks up, reports on, writes and repairs receipts and service records on the CHDU, using the
 * driver returned by aqm() and the wl object, and turns most outcomes into status objects instead
 * of exceptions. Most methods wrap their work in try/finally and call wl.AutoCloseChduPort() when
 * wl is non-null, so the port is released on success and on failure alike. Three of them hand the
 * call to CallREST whenever xg is non-null and never touch local hardware. The two offline-receipt
 * repairs share a fixed order: SkontrolujCas checks the clock, PoskodenyOfflineDoklad finds the
 * last offline message, the caller's block id must match it, and the message is retyped,
 * restamped, written back and optionally sent through OdosliPoslNeodoslany. VymenaChduInterne
 * chains validations, service writes, NahrajAU, NahrajIU and an optional exception-48 setting, and
 * this order matters.
 */
using System;
using System.Reflection;
using System.Xml;
using System.Security.Cryptography.X509Certificates;
using TaxisDrv.CHDU;
using TaxisDrv.WebClient;
using TaxisDrv.Managed;
using TaxisDrv;
using TaxisDrvAPI.Common;
using TaxisZenvafen;
using TaxisZenvafen.client;
using TaxisDrvAPI.WatchDog;
using System.Web;
using Newtonsoft.Json;
using TaxisDrvAPI.Util;
using System.Threading;

namespace TaxisDrvAPI
{
    public partial class TaxisDrvAPI
    {
        /// <summary>
        /// Uses the first lookup key the caller filled in, in this priority: CHDU identifier, then
        /// a positive BlockId, then ExterneId within DatumOd to DatumDo, and last the receipt
        /// number with year and month. For example, pars with an empty identifier, BlockId 0 and
        /// ExterneId set searches by external id and ignores CisloDokladu. The result can be null,
        /// which VratDokladInfo reports as not found.
        /// </summary>
        private global::TaxisDrv.CHDU.ChduMessage   NajdiDoklad(TaxisDrvAPIDokladInfoPars pars)
        {
            if (!string.IsNullOrEmpty(pars.ChduIdentifikator))
            {
                return aqm().ReadMessage(pars.ChduIdentifikator);
            }

            if (pars.BlockId > 0)
            {
                return aqm().ReadMessage(pars.BlockId);
            }

            if (!string.IsNullOrEmpty(pars.ExterneId))
            {
                // The external-id search is limited to these four message types. Receipts stored
                // under any other type are not found by this key.
                EMessageType[] typy = new EMessageType[]
                {
                    EMessageType.R_Online,
                    EMessageType.P_Online,
                    EMessageType.R_PosleneCRFS,
                    EMessageType.P_PoleneCRFS
                };

                return xr(aqm(), pars.ExterneId, typy, pars.DatumOd, pars.DatumDo);
            }

            // This is the fallback when none of the three earlier keys is set, so it runs even if
            // CisloDokladu, Rok and Mesiac are left at defaults.
            return xr(aqm(), pars.CisloDokladu, pars.Rok, pars.Mesiac);
        }



        /// <summary>
        /// Builds the receipt summary from the stored message's Stamp, then tries to add QR code,
        /// OKP and receipt id parsed from the message contents. Failures in that optional step are
        /// swallowed, so a receipt with a valid Stamp is still returned with OK true and those
        /// three fields empty.
        /// </summary>
        private TaxisDrvAPIDokladInfoStatus     VratDokladInfo(TaxisDrvAPIDokladInfoPars pars)
        {
            try
            {

                global::TaxisDrv.CHDU.ChduMessage message = NajdiDoklad(pars);

                // A null from NajdiDoklad becomes error 4002 instead of an exception.
                if (message == null)
                {
                    return new TaxisDrvAPIDokladInfoStatus
                    {
                        OK = false,
                        ErrorCode = 4002,
                        Message = "Doklad sa nenasiel"
                    };                
                }

                // Every summary field below is read from Stamp, so a message without one is
                // rejected with 4010 before any parsing.
                if (message.Stamp == null)
                {
                    return new TaxisDrvAPIDokladInfoStatus
                    {
                        OK = false,
                        ErrorCode = 4010,
                        Message = "Nepodporovany format bloku."
                    };
                }

                // These start empty so that any failure in the parsing block below still leaves
                // valid values for the returned status.
                string qrCode = string.Empty;
                string okp = string.Empty;
                string receiptId = string.Empty;

                try
                {
                    // DataMessage is rebuilt from request, response, print text and stamp. An
                    // exception anywhere in this block is caught below and only leaves the three
                    // optional values empty.
                    DataMessage dataMessage = DataMessage.GetDataMessage(message.Request, message.Response, message.PrintMessage, message.Stamp);
                    if (dataMessage != null)
                    {
                        qrCode = dataMessage.createQrCode();
                        okp = dataMessage.getOkp();
                        receiptId = dataMessage.getReceiptId();

                        // skusam ziskat OKP aj zo SOAP spravy
                        if (string.IsNullOrEmpty(okp) && !string.IsNullOrEmpty(message.Request))
                        {
                            // This second attempt runs only when DataMessage gave no OKP and a
                            // stored request exists. Its own errors are ignored, so okp just stays
                            // empty.
                            try
                            {
                                XmlDocument xmlDoc = new XmlDocument();
                                // With no resolver, LoadXml does not fetch external entities or
                                // DTDs referenced by the stored request text.
                                xmlDoc.XmlResolver = null;
                                xmlDoc.LoadXml(message.Request);

                                XmlNamespaceManager nsmgr = new XmlNamespaceManager(xmlDoc.NameTable);

                                // The XPath prefixes must be bound to the namespace URIs from
                                // TaxisKonstanty. If the request uses different URIs,
                                // SelectSingleNode finds nothing and okp stays empty.
                                nsmgr.AddNamespace("soapenv", TaxisKonstanty.NajdiOkpSoapEnvNamespace);
                                nsmgr.AddNamespace("eet", TaxisKonstanty.NajdiOkpEetNamespace);

                                // Selects the odpoved_pkp attribute of Trzba/Data inside the SOAP
                                // body. Only the first match is used.
                                XmlNode node = xmlDoc.SelectSingleNode("//soapenv:Envelope/soapenv:Body/eet:Trzba/eet:Data/@odpoved_pkp", nsmgr);
                                if (node != null)
                                {
                                    okp = node.Value;
                                }
                            }
                            catch (Exception)
                            {
                                // do nothing
                            }
                        }
                    }
                }
                catch(Exception)
                {
                    // do nothing
                }

                return new TaxisDrvAPIDokladInfoStatus
                {
                    OK                      = true,
                    ErrorCode               = 0,
                    Message                 = string.Empty,
                    CisloDokladu            = message.Stamp.ReceiptNumber,
                    Datum                   = message.Stamp.Date,
                    ExterneCislo            = message.Stamp.ExternalId,
                    HodnotaDokladu          = message.Stamp.Amount,
                    Total                   = message.Stamp.Total,
                    TypDokladu              = message.Stamp.ReceiptType,
                    UniqueBlockIdentifier   = message.GetUniqueBlockIdentifier(aqm(), true),
                    QRCode                  = qrCode,
                    Okp                     = okp,
                    ReceiptId               = receiptId
                };
            }
            catch (Exception ex)
            {
                // Any exception outside the optional parsing, including from NajdiDoklad or
                // GetUniqueBlockIdentifier, is turned into a failed status by this constructor.
                return new TaxisDrvAPIDokladInfoStatus(ex);
            }
            finally
            {
                // Runs after every return above, including the not-found and no-stamp exits.
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }




        /// <summary>
        /// Opens cash drawer A or B. When zatvorPort is false the port is left as it is after the
        /// call, and the caller decides when to close it.
        /// </summary>
        private     OtvorZasuvkuStatus          OtvorZasuvkuInterne(OtvorZasuvkuPars pars, bool zatvorPort)
        {
            if (xg != null)
            {
                // This return comes before the try, so on the REST path no drawer mode is mapped
                // and AutoCloseChduPort is not called.
                return (OtvorZasuvkuStatus)CallREST((object)pars);
            }

            try
            {
                // A Typ that is neither A nor B passes CashDrawerNone to OpenCashDrawer.
                global::TaxisDrv.CHDU.ECashDrawerMode       mode = ECashDrawerMode.CashDrawerNone;

                if (pars.Typ == TypZasuvky.A)
                {
                    mode = ECashDrawerMode.CashDrawerA;
                }
                else if (pars.Typ == TypZasuvky.B)
                {
                    mode = ECashDrawerMode.CashDrawerB;
                }

                // Exceptions from OpenCashDrawer are not caught here. They reach the caller after
                // the finally block has run.
                return new OtvorZasuvkuStatus(wl.OpenCashDrawer(mode));
            }
            finally
            {
                if (zatvorPort && wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }




        /// <summary>
        /// Combines the driver status with the watchdog target, trace text, server time and cash
        /// register identity into one TaxisInfoStatus. Without xg it reads the status from the
        /// device once and closes the port afterwards.
        /// </summary>
        private TaxisInfoStatus StavTaxisuInterne()
        {
            if (xg != null)
            {
                return (TaxisInfoStatus)CallREST(null, "StavTaxisu", typeof(TaxisInfoStatus));
            }


            try
            {
                global::TaxisDrv.TaxisDrvStatusResult statusResult = wl.GetStatus();

                TaxisInfoStatus status = new TaxisInfoStatus(statusResult);
                // The status constructor does not set these extra fields, so they are filled in
                // one by one below.
                status.AutoLoginOfflineDocuments = AutoLoginOfflineDocuments;

                // ZistiUrlWatchDog is called again for each branch. Disabled maps to ep() and
                // TaxisUrl to eo(). CustomUrl uses the configured Url only when the settings exist
                // and the Url is non-empty. Every other case, including CustomUrl with a missing
                // Url, falls through to eq().
                if (ZistiUrlWatchDog() == TaxisDrvAPIWatchDogMode.TaxisWatchDogDisable)
                {
                    status.WatchDog = TaxisKonstantyHelper.ep();
                }
                else if (ZistiUrlWatchDog() == TaxisDrvAPIWatchDogMode.TaxisUrl)
                {
                    status.WatchDog = TaxisKonstantyHelper.eo();
                }
                else if (ZistiUrlWatchDog() == TaxisDrvAPIWatchDogMode.CustomUrl && TaxisSite.WatchDogSvcSettings != null && string.IsNullOrEmpty(TaxisSite.WatchDogSvcSettings.Url) == false)
                {
                    status.WatchDog = TaxisSite.WatchDogSvcSettings.Url;
                }
                else
                {
                    status.WatchDog = TaxisKonstantyHelper.eq();
                }

                // When xf is null the trace shows the same text as a disabled watchdog; otherwise
                // it joins xf.fr() and xf.apq() with " - ".
                if (xf == null)
                {
                    status.Trace = TaxisKonstantyHelper.ep();
                }
                else
                {
                    status.Trace = xf.fr() + " - " + xf.apq();
                }

                // If the last receipt date is within wt seconds of the local clock in either
                // direction, the local time is reported without a network query. For example, with
                // wt 60, a receipt 30 s old gives DateTime.Now, while one 2 minutes old triggers
                // GetNetworkTime.
                if (Math.Abs((DateTime.Now - statusResult.LastReceiptDate).TotalSeconds) <= wt)
                    status.DatumServera = DateTime.Now;
                else
                    status.DatumServera = NetworkTime.GetNetworkTime();

                status.IdEKasy = IdEKasy;
                status.NazovEKasy = NazovEKasy;

                return status;
            }
            finally
            {
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }








        /// <summary>
        /// Metoda vrati informacie o stave CHDU.
        /// </summary>
        /// <returns>novy objekt ChduInfoStatus</returns>
        private ChduInfoStatus StavChduInterne()
        {

            // Same REST hand-off as StavTaxisuInterne. Locally it wraps only the driver status,
            // without the watchdog, trace or time fields.
            if (xg != null)
            {
                return (ChduInfoStatus)CallREST(null, "StavChdu", typeof(ChduInfoStatus));
            }


            try
            {
                global::TaxisDrv.TaxisDrvStatusResult infoStatus = wl.GetStatus();
                return new ChduInfoStatus(new ChduInfo(infoStatus));

            }
            finally
            {
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }            
        }






        // Funkcia vracia informacie o identifikacnych udajoch IU.
        private IdentifikacneUdaje      IdentifikacneUdajeInterne()
        {
            // Exceptions of any kind are rethrown as TaxisDrvAPIException carrying only the
            // message text. The original exception object and its stack trace are not passed on.
            try
            {
                return new IdentifikacneUdaje(wl.GetIdentityData(false));
            }
            catch (global::TaxisDrv.TaxisDrvException ex)
            {
                throw new TaxisDrvAPIException(ex.Message);
            }
            catch (Exception ex)
            {
                throw new TaxisDrvAPIException(ex.Message);
            }
            finally
            {
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }





        /// <summary>
        /// Writes a user text service record with the caller's code and text, then reports where it
        /// landed: start block, block count and unique identifier. There is no catch, so write
        /// errors reach the caller after the port is closed.
        /// </summary>
        private ServisnyZapisStatus     ServisnyZapisInterne(ServisnyZapisPars pars)
        {
            try
            {
                global::TaxisDrv.CHDU.ServiceMessage serviceMessage  = new global::TaxisDrv.CHDU.ServiceMessage(global::TaxisDrv.CHDU.EServiceMessage.UserMessageText, pars.Kod, pars.Sprava);

                ChduResultWriteBlock                 writeBlock  = null;

                writeBlock = aqm().WriteServiceMessage(serviceMessage);

                ServisnyZapisStatus                  status = new ServisnyZapisStatus();
                status.BlockId       = writeBlock.StartBlockID;
                status.Pocet         = writeBlock.Count;
                status.Identifikator = writeBlock.UniqueBlockIdentifier;
                return status;
            }
            finally
            {
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }





        /// <summary>
        /// Returns the request and response of the last message among ten offline and repair types,
        /// and only while the CHDU reports itself locked. An unlocked CHDU gives OK false with the
        /// es() text. This method does not close the port itself; both repair methods that call it
        /// do so in their finally blocks.
        /// </summary>
        private PoskodenyOfflineDokladStatus    PoskodenyOfflineDoklad()
        {
            global::TaxisDrv.TaxisDrvStatusResult  statusResult = null;

            // GetStatus runs outside the try, so its exceptions propagate to the caller unchanged.
            statusResult = wl.GetStatus();

            if (statusResult.IsLockedChdu == false)
            {
                PoskodenyOfflineDokladStatus     nezamknute = new PoskodenyOfflineDokladStatus();
                nezamknute.OK        = false;
                nezamknute.Message   = TaxisKonstantyHelper.es();
                return nezamknute;
            }

            try
            {
                ChduMessage          lastMessage = null;

                // Both offline-sent and already-repaired types are included, so a receipt that was
                // repaired earlier can still be returned as the last one.
                EMessageType[] typy = new EMessageType[]
                {
                    EMessageType.RePay,
                    EMessageType.PPay,
                    EMessageType.R_PosleneCRFS,
                    EMessageType.P_PoleneCRFS,
                    EMessageType.BarPayRepair,
                    EMessageType.RePayRepair,
                    EMessageType.BarPay,
                    EMessageType.RePayRepaired,
                    EMessageType.BarPaySent,
                    EMessageType.RePayRepairedSent
                };

                lastMessage = wl.GetLastMessage(typy);

                PoskodenyOfflineDokladStatus         status = new PoskodenyOfflineDokladStatus();
                status.BlockId    = lastMessage.StartBlockID;
                status.XML        = lastMessage.Request;
                status.OdpovedFS  = lastMessage.Response;
                status.OK         = true;
                status.ErrorCode  = 0;
                status.Message    = string.Empty;
                return status;
            }
            catch (global::TaxisDrv.TaxisDrvException ex)
            {
                string message = ex.Message;

                // Driver error 4002 keeps its code but gets the et() text instead of the driver
                // message. Exceptions that are not TaxisDrvException are not caught here.
                if (ex.ErrorCode == 4002)
                {
                    message = TaxisKonstantyHelper.et();
                }

                PoskodenyOfflineDokladStatus chyba = new PoskodenyOfflineDokladStatus();
                chyba.OK       = false;
                chyba.ErrorCode = ex.ErrorCode;
                chyba.Message  = message;
                return chyba;     
            }            
        }




        /// <summary>
        /// Checks the local clock against network time when wt is positive; wt of zero or less
        /// always returns OK. tolerujNedostupnyCas decides whether an unreachable time source is
        /// accepted (OK) or reported as 5002. Any exception in the outer try is swallowed and also
        /// yields OK.
        /// </summary>
        private TaxisStatus SkontrolujCas(bool tolerujNedostupnyCas)
        {
            if (wt > 0)
            {
                try
                {
                    DateTime networkTime = DateTime.MinValue;

                    try
                    {
                        global::TaxisDrv.CHDU.ChduDriver   driver = aqm();

                        if (driver != null)
                        {
                            global::TaxisDrv.CHDU.ChduStoredInfo    storedInfo = driver.GetChduStoredInfo();

                            // If the stored last-receipt date is within wt seconds of now, the
                            // clock is treated as confirmed and no network query is made.
                            TimeSpan    odPoslednehoDokladu = DateTime.Now - storedInfo.LastReceiptDate;

                            if (Math.Abs(odPoslednehoDokladu.TotalSeconds) <= wt)
                            {
                                return new TaxisStatus();
                            }
                        }
                    }
                    catch (Exception)
                    {
                        // ignorujeme akukolvek chybu pri zistovani poslednej operacie v pokladnici
                    }


                    networkTime = NetworkTime.GetNetworkTime();

                    // GetNetworkTime reports an unavailable source as DateTime.MinValue, and the
                    // method checks for that value here.
                    if (networkTime == DateTime.MinValue)
                    {
                        if (tolerujNedostupnyCas == true)
                        {
                            return new TaxisStatus();
                        }
                        else
                        {
                            return new TaxisStatus
                            {
                                OK = false,
                                ErrorCode = 5002,
                                Message = TaxisKonstantyHelper.eu()
                            };
                        }
                    }

                    TimeSpan rozdiel = networkTime - DateTime.Now;

                    // Only a gap larger than wt seconds fails, with code 5003. The message names
                    // the largest whole unit that is non-zero. For example, network time 90
                    // minutes ahead with wt 30 gives TotalDays 0.06, which truncates to 0, and
                    // TotalHours 1.5, which truncates to 1, so the hours text is used with 1.
                    if (Math.Abs(rozdiel.TotalSeconds) > wt)
                    {
                        string  sprava = TaxisKonstantyHelper.ev();

                        // Abs is applied after truncation, so the message shows the size of the
                        // gap but not whether the local clock is ahead or behind.
                        if (Math.Abs((int)rozdiel.TotalDays) > 0)
                        {
                            sprava = sprava + string.Format(TaxisKonstantyHelper.ew(),      Math.Abs((int)rozdiel.TotalDays));
                        }
                        else if (Math.Abs((int)rozdiel.TotalHours) > 0)
                        {
                            sprava = sprava + string.Format(TaxisKonstantyHelper.ex(),      Math.Abs((int)rozdiel.TotalHours));
                        }
                        else if (Math.Abs((int)rozdiel.TotalMinutes) > 0)
                        {
                            sprava = sprava + string.Format(TaxisKonstantyHelper.ey(),      Math.Abs((int)rozdiel.TotalMinutes));
                        }
                        else if (Math.Abs((int)rozdiel.TotalSeconds) > 0)
                        {
                            sprava = sprava + string.Format(TaxisKonstantyHelper.ez(),      Math.Abs((int)rozdiel.TotalSeconds));
                        }

                        return new TaxisStatus
                        {
                            OK = false,
                            ErrorCode = 5003,
                            Message = sprava
                        };
                    }
                }
                catch (Exception)
                {
                }
            }

            return new TaxisStatus();
        }


        /// <summary>
        /// Replaces the request XML of the damaged offline receipt with the caller's XML, marks the
        /// message as a repair of that block and writes it back. It refuses when the clock check
        /// fails, when no damaged receipt is found, when the block differs from the caller's, or
        /// when any amount changed.
        /// </summary>
        private OpravaOfflineDokladuStatus      OpravaOfflineDokladuInterne(OpravaOfflineDokladuPars pars)
        {
            try
            {
                global::TaxisDrv.CHDU.ChduMessage               message = null;

                string                      chybovaSprava = string.Empty;
                int                         chybovyKod = 0;

                // Both repair methods pass false, so an unreachable time source blocks the repair
                // with 5002.
                TaxisStatus status = SkontrolujCas(false);

                if (status.OK == false)
                {
                    return new OpravaOfflineDokladuStatus(status);
                }

                PoskodenyOfflineDokladStatus    poskodeny = PoskodenyOfflineDoklad();

                
                if (poskodeny.OK == false)
                {
                    return new OpravaOfflineDokladuStatus()
                    {
                        OK = poskodeny.OK,
                        ErrorCode = poskodeny.ErrorCode,
                        Message = poskodeny.Message
                    };
                }


                // The caller must name exactly the block PoskodenyOfflineDoklad found. Any other
                // block id is refused with the fa() text before anything is read or written.
                if (poskodeny.BlockId != pars.BlockId)
                {
                    return new OpravaOfflineDokladuStatus
                    {
                        OK          = false,
                        ErrorCode   = 0,
                        Message     = TaxisKonstantyHelper.fa()
                    };
                }


                message = wl.GetMessage(poskodeny.BlockId);



                // The stored original and the caller's XML are parsed into the same type so the
                // totals below can be compared field by field.
                DataMessage     povodny = new DataMessage(message.Request, message.Response, message.PrintMessage, message.Stamp);
                DataMessage     opraveny = new DataMessage(pars.Xml);



                // The six totals are compared in this fixed order and only the first mismatch is
                // reported; all six use code 5004. The new XML may change other content but must
                // keep every one of these amounts.
                if (povodny.getAmount() != opraveny.getAmount())
                {
                    chybovaSprava = TaxisKonstantyHelper.fb();
                    chybovyKod = 5004;
                }
                else if (povodny.getBasicVatAmount() != opraveny.getBasicVatAmount())
                {
                    chybovaSprava = TaxisKonstantyHelper.fc();
                    chybovyKod = 5004;
                }
                else if (povodny.getReducedVatAmount() != opraveny.getReducedVatAmount())
                {
                    chybovaSprava = TaxisKonstantyHelper.fd();
                    chybovyKod = 5004;
                }
                else if (povodny.getTaxFreeAmount() != opraveny.getTaxFreeAmount())
                {
                    chybovaSprava = TaxisKonstantyHelper.fe();
                    chybovyKod = 5004;
                }
                else if (povodny.getTaxBaseBasic() != opraveny.getTaxBaseBasic())
                {
                    chybovaSprava = TaxisKonstantyHelper.ff();
                    chybovyKod = 5004;
                }
                else if (povodny.getTaxBaseReduced() != opraveny.getTaxBaseReduced())
                {
                    chybovaSprava = TaxisKonstantyHelper.fg();
                    chybovyKod = 5004;
                }

                if (chybovyKod != 0)
                {
                    return new OpravaOfflineDokladuStatus
                    {
                        OK          = false,
                        ErrorCode   = chybovyKod,
                        Message     = chybovaSprava
                    };
                }


                // upravime request a zapiseme naspat na kartu
                message.Request = pars.Xml;


                // Offline-sent and plain bar-pay types become BarPayRepair; RePay, PPay and
                // earlier re-pay repairs become RePayRepair. A message already typed BarPayRepair
                // or RePayRepair keeps its type.
                if (message.StartBlockIndex.MessageType == EMessageType.R_PosleneCRFS           ||
                    message.StartBlockIndex.MessageType == EMessageType.P_PoleneCRFS            ||
                    message.StartBlockIndex.MessageType == EMessageType.BarPay                   ||
                    message.StartBlockIndex.MessageType == EMessageType.BarPaySent)
                {
                    message.StartBlockIndex.MessageType = EMessageType.BarPayRepair;
                }
                else if (message.StartBlockIndex.MessageType == EMessageType.RePay                    ||
                         message.StartBlockIndex.MessageType == EMessageType.PPay                     ||
                         message.StartBlockIndex.MessageType == EMessageType.RePayRepaired            ||
                         message.StartBlockIndex.MessageType == EMessageType.RePayRepairedSent)
                {
                    message.StartBlockIndex.MessageType = EMessageType.RePayRepair;
                }




                MessageStamp    stamp = message.Stamp;

                // RepairBlock links the new record to the damaged block, and ErrorCode is cleared.
                // A message without a stamp is written without these links.
                if (stamp != null)
                {
                    stamp.RepairBlock = poskodeny.BlockId;
                    stamp.ErrorCode   = 0;
                }

                message.Stamp = stamp;


                try
                {
                    // The second argument to WriteMessage is false here, as in the date repair.
                    ChduResultWriteBlock                 writeBlock = aqm().WriteMessage(message, false);


                    TaxisDrvAPISendStatus       sendStatus = null;


                    // Sending is attempted only on request, with a 2000 timeout. Odoslane is true
                    // only when a send ran and returned ErrorCode 0, so a write that succeeded but
                    // was not sent still reports OK true.
                    if (pars.Odoslat)
                    {
                        TaxisDrvAPIOdosliNeodoslaneParams   odosliParams = new TaxisDrvAPIOdosliNeodoslaneParams();
                        odosliParams.Timeout = 2000;
                        sendStatus = OdosliPoslNeodoslany(odosliParams);
                    }



                    return new OpravaOfflineDokladuStatus
                    {
                        OK                      = true,
                        ErrorCode               = 0,
                        Message                 = string.Empty,
                        UniqueBlockIdentifier   = writeBlock.UniqueBlockIdentifier,
                        Odoslane                = (sendStatus != null && sendStatus.ErrorCode == 0)
                    };



                }
                catch (global::TaxisDrv.TaxisDrvException ex)
                {

                        return new OpravaOfflineDokladuStatus
                        {
                            OK = false,
                            ErrorCode = ex.ErrorCode,
                            Message = ex.Message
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




        /// <summary>
        /// Moves the damaged offline receipt to the caller's creation date, renumbering it when
        /// needed, rebuilds its request XML and writes it back as a repair record. It uses the same
        /// checks as OpravaOfflineDokladuInterne, with error code -1 for a block mismatch.
        /// </summary>
        private OpravaOfflineDokladuStatus      OpravaOfflineDokladuDatumInterne(OpravaOfflineDokladuDatumPars pars)
        {
            try
            {
                TaxisStatus status = SkontrolujCas(false);

                if (status.OK == false)
                {
                    return new OpravaOfflineDokladuStatus(status);
                }

                PoskodenyOfflineDokladStatus    poskodeny = PoskodenyOfflineDoklad();

                if (poskodeny.OK == false)
                {
                    return new OpravaOfflineDokladuStatus()
                    {
                        OK = poskodeny.OK,
                        ErrorCode = poskodeny.ErrorCode,
                        Message = poskodeny.Message
                    };
                }

                if (poskodeny.BlockId != pars.BlockId)
                {
                    return new OpravaOfflineDokladuStatus
                    {
                        OK          = false,
                        ErrorCode   = -1,
                        Message     = TaxisKonstantyHelper.fa()
                    };
                }

                global::TaxisDrv.CHDU.ChduMessage   message = wl.GetMessage(poskodeny.BlockId);

                int                         noveCislo = 0;

                EMessageType[] typyOdoslanych = new EMessageType[]
                {
                    EMessageType.R_Online,
                    EMessageType.P_Online
                };

                // The new date may not be earlier than the last online receipt. The receipt number
                // depends on that receipt's month: the same year and month continues its sequence,
                // for example LastReceiptNumber 41 gives 42, while any other month restarts at 1.
                global::TaxisDrv.CHDU.ChduMessage   poslednyDoklad = wl.GetLastMessage(typyOdoslanych);

                // If no online receipt with a stamp is returned, noveCislo stays 0 and the receipt
                // keeps its original number.
                if (poslednyDoklad != null && poslednyDoklad.Stamp != null)
                {
                    if (poslednyDoklad.Stamp.Date > pars.DatumVytvorenia)
                    {
                        return new OpravaOfflineDokladuStatus
                        {
                            OK          = false,
                            ErrorCode   = -1,
                            Message     = string.Format(TaxisKonstantyHelper.fh(), poslednyDoklad.Stamp.Date)
                        };
                    }

                    if (pars.DatumVytvorenia.Year != poslednyDoklad.Stamp.Date.Year || pars.DatumVytvorenia.Month != poslednyDoklad.Stamp.Date.Month)
                    {
                        noveCislo = 1;
                    }
                    else
                    {
                        noveCislo = poslednyDoklad.Stamp.LastReceiptNumber + 1;
                    }
                }

                DataMessage     dataMessage = new DataMessage(message.Request, message.Response, message.PrintMessage, message.Stamp);
                // The creation date is replaced in the normalized string form that DataMessage
                // expects.
                dataMessage.createDate = MessageUtils.getDatetimeAsNormalizedString(pars.DatumVytvorenia);

                // For a non-paragon the issue date always follows the new creation date. A paragon
                // keeps its issue date unless it would now be later than the creation date, in
                // which case it is set to the creation date.
                if (!dataMessage.JeParagon)
                {
                    dataMessage.issueDate = dataMessage.createDate;
                }
                else if (dataMessage.issueDateDT > dataMessage.createDateDT)
                {
                    dataMessage.issueDate = dataMessage.createDate;
                }

                if (noveCislo != 0)
                {
                    dataMessage.receiptId = noveCislo.ToString();
                }

                // The request body is regenerated from the changed DataMessage using the key store
                // from wl.GetKeyStore, so the stored request matches the new date and number.
                MessageCreator  creator = new MessageCreator();
                creator.setKeyStore(wl.GetKeyStore(wr, false));
                creator.createXml(dataMessage);

                message.Request = creator.body;

                // Only these four types are retyped here. BarPay, BarPaySent and earlier repair
                // types keep their type, unlike in OpravaOfflineDokladuInterne.
                if (message.StartBlockIndex.MessageType == EMessageType.R_PosleneCRFS ||
                    message.StartBlockIndex.MessageType == EMessageType.P_PoleneCRFS)
                {
                    message.StartBlockIndex.MessageType = EMessageType.BarPayRepair;
                }
                else if (message.StartBlockIndex.MessageType == EMessageType.RePay ||
                         message.StartBlockIndex.MessageType == EMessageType.PPay)
                {
                    message.StartBlockIndex.MessageType = EMessageType.RePayRepair;
                }

                MessageStamp    stamp = message.Stamp;

                // The stamp's Date and LastReceiptDate are both set to the new date. Receipt
                // numbers change only when a new number was chosen above.
                if (stamp != null)
                {
                    stamp.RepairBlock       = poskodeny.BlockId;
                    stamp.ErrorCode         = 0;
                    stamp.Date              = pars.DatumVytvorenia;
                    stamp.LastReceiptDate   = pars.DatumVytvorenia;

                    if (noveCislo != 0)
                    {
                        stamp.LastReceiptNumber = noveCislo;
                        stamp.ReceiptNumber     = noveCislo;
                    }
                }

                message.Stamp = stamp;

                // Writing, optional sending and error mapping work the same way as in
                // OpravaOfflineDokladuInterne.
                try
                {
                    ChduResultWriteBlock                 writeBlock = aqm().WriteMessage(message, false);

                    TaxisDrvAPISendStatus       sendStatus = null;

                    if (pars.Odoslat)
                    {
                        TaxisDrvAPIOdosliNeodoslaneParams   odosliParams = new TaxisDrvAPIOdosliNeodoslaneParams();
                        odosliParams.Timeout = 2000;
                        sendStatus = OdosliPoslNeodoslany(odosliParams);
                    }

                    return new OpravaOfflineDokladuStatus
                    {
                        OK                      = true,
                        ErrorCode               = 0,
                        Message                 = string.Empty,
                        UniqueBlockIdentifier   = writeBlock.UniqueBlockIdentifier,
                        Odoslane                = (sendStatus != null && sendStatus.ErrorCode == 0)
                    };
                }
                catch (global::TaxisDrv.TaxisDrvException ex)
                {
                    return new OpravaOfflineDokladuStatus
                    {
                        OK = false,
                        ErrorCode = ex.ErrorCode,
                        Message = ex.Message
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




        /// <summary>
        /// Resends one stored receipt identified by pars.Block, but only if its type is one of four
        /// offline types and its block range exactly matches StartBlock and EndBlock. All
        /// exceptions are returned as a status.
        /// </summary>
        public OdoslanieZabudnutehoDokladuStatus odoslanieZabudnutehoDokladu(OdoslanieZabudnutehoDokladuParams pars)
        {
            try
            {
                global::TaxisDrv.CHDU.ChduMessage   message = aqm().ReadMessage(pars.Block);

                if (message == null)
                {
                    // A missing message returns OK true with ErrorCode -1, so callers must check
                    // ErrorCode and not OK alone.
                    return new OdoslanieZabudnutehoDokladuStatus
                    {
                        OK          = true,
                        ErrorCode   = -1,
                        Message     = string.Format(TaxisKonstantyHelper.fk(), pars.Block)
                    };
                }

                EMessageType typ = message.StartBlockIndex.MessageType;

                if (typ != EMessageType.R_PosleneCRFS &&
                    typ != EMessageType.P_PoleneCRFS &&
                    typ != EMessageType.RePay &&
                    typ != EMessageType.PPay)
                {
                    return new OdoslanieZabudnutehoDokladuStatus
                    {
                        OK          = false,
                        ErrorCode   = -1,
                        Message     = string.Format(TaxisKonstantyHelper.fi(), pars.Block)
                    };
                }

                // EndBlock is compared with the start plus the block count. For example, a message
                // starting at 100 with 3 blocks passes only when StartBlock is 100 and EndBlock is
                // 103.
                if (message.StartBlockID != pars.StartBlock || message.StartBlockID + message.BlockCount != pars.EndBlock)
                {
                    return new OdoslanieZabudnutehoDokladuStatus
                    {
                        OK          = false,
                        ErrorCode   = -1,
                        Message     = string.Format(TaxisKonstantyHelper.fj(), pars.Block)
                    };
                }

                // The message is sent with the text form of wl as the second argument.
                global::TaxisDrv.TaxisDrvSendResult sendResult = wl.SendForgottenMessage(message, wl.ToString());

                return new OdoslanieZabudnutehoDokladuStatus(sendResult);
            }
            catch (Exception ex)
            {
                return new OdoslanieZabudnutehoDokladuStatus(ex);
            }
            finally
            {
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }




        /// <summary>
        /// Uses reflection on the runtime type of drv to find public or non-public static fields,
        /// and sets the first one whose declared type is exactly IdentityData to null. Without
        /// FlattenHierarchy, static fields declared on base classes are not searched. A field typed
        /// as a subclass does not match, and the loop stops after the first match.
        /// </summary>
        private void    VymazIdentifikacneUdaje(global::TaxisDrv.TaxisDrv drv)
        {
            FieldInfo[] fields = ((object)drv).GetType().GetFields(BindingFlags.NonPublic | BindingFlags.Static | BindingFlags.Public);
            foreach (FieldInfo f in fields)
            {
                if (f.FieldType == typeof(global::TaxisDrv.WebClient.IdentityData))
                {
                    f.SetValue(null, null);
                    break;
                }
            }
        }













        /// <summary>
        /// Moves the cash register to a new CHDU after checking the serial numbers, key, DIC and
        /// cash register code, then reloads AU and IU and records the exchange. Every check throws
        /// TaxisDrvAPIException, and the catch turns it into a failed status. Side effects made
        /// before a later failure, such as UseKeyForDIC and the service message, are kept; nothing
        /// here undoes them.
        /// </summary>
        private VymenaChduStatus    VymenaChduInterne(VymenaChduParams pars)
        {
            try
            {
                // The connected device must not still report the old serial number, so the
                // exchange runs against a different CHDU than the one named in SerialNumber.
                if (aqm().GetSerialNumber() == pars.SerialNumber)
                {
                    throw new TaxisDrvAPIException(TaxisKonstantyHelper.fn());
                }


                global::TaxisDrv.CHDU.ChduDriver            driver = aqm();

                global::TaxisDrv.CHDU.ChduStoredInfo info = driver.GetChduStoredInfo();
                // The connected device's stored serial, external serial and register key must all
                // equal the N values the caller supplied.
                if (pars.SerialNumberN != info.SerialNumber || pars.ExternalSerialNumberN != info.ExternalSerialNumber || pars.ChduKeyN != info.RegisterKey)
                {
                    throw new TaxisDrvAPIException(TaxisKonstantyHelper.fo());
                }



                global::TaxisDrv.WebClient.IdentityData     identityData = new global::TaxisDrv.WebClient.IdentityData(pars.IU);

                TaxisDrvKeyStore                keyStore = TaxisDrvKeyStore.LoadFromXml(pars.AU, pars.PasswordAu);


                // The new IU and the AU key store must agree on DIC and on cash register code
                // before anything is written.
                if (identityData.getDic() != keyStore.DIC)
                {
                    throw new TaxisDrvAPIException(TaxisKonstantyHelper.fp());
                }



                if (identityData.getCashRegisterCode() != keyStore.CashRegisterCode)
                {
                    throw new TaxisDrvAPIException(TaxisKonstantyHelper.fq());
                }



                TaxisInfoStatus                 infoStatus = TaxisInfo();

                if (infoStatus.Chdu.ChduStatus == TaxisDrvAPICHDUStatus.TaxisDrvAPICHDUStatusNotSet)
                {
                    throw new TaxisDrvAPIException(TaxisKonstantyHelper.fr());
                }

                // This check applies only when AU and IU are both already loaded. In that case the
                // new IU may not change the DIC.
                if (infoStatus.Chdu.JeNahrateAU && infoStatus.Chdu.JeNahrateIU && identityData.getDic() != infoStatus.Dic)
                {
                    throw new TaxisDrvAPIException(TaxisKonstantyHelper.eg());
                }

                TaxisSite.UseKeyForDIC(pars.ChduKey, pars.SerialNumber, TaxisKonstantyHelper.fs(), string.Format(TaxisKonstantyHelper.ft(), pars.SerialNumber, pars.ExternalSerialNumber, pars.SerialNumberN, pars.ExternalSerialNumberN, pars.BlockCount, pars.BlockCountN), pars.SerialNumberN);


                global::TaxisDrv.CHDU.ServiceMessage                 vymenaSprava = new global::TaxisDrv.CHDU.ServiceMessage();
                vymenaSprava.Message    = TaxisKonstantyHelper.fu() + pars.SerialNumber;
                vymenaSprava.Type       = (int)EServiceMessage.InitStoppedDevice;
                vymenaSprava.UserCode   = -1;
                // The exchange is written to the device as an InitStoppedDevice service record
                // with user code -1, before AU and IU are loaded.
                driver.WriteServiceMessage(vymenaSprava);


                // The device is stopped and reset only when AU and IU were both loaded and nh
                // returns true for the DIC and the exchange text.
                if (infoStatus.Chdu.JeNahrateAU && infoStatus.Chdu.JeNahrateIU && InitializationDriverDataExt.nh(driver, TaxisKonstantyHelper.fv() + pars.SerialNumber, identityData.getDic()))
                {
                    driver.StopDevice();
                    driver.ResetDevice();
                }


                TaxisDrvAPIInitResult           resultAU = NahrajAU(pars.AU, pars.PasswordAu);

                // Only a failure with a non-zero code stops the exchange here. OK false with
                // ErrorCode 0 continues to the next step.
                if (resultAU.OK == false && resultAU.ErrorCode != 0)
                {
                    return new VymenaChduStatus(resultAU);
                }


                TaxisDrvAPIInitResult           resultIU = NahrajIU(pars.IU);

                if (resultIU.OK == false && resultIU.ErrorCode != 0)
                {
                    return new VymenaChduStatus(resultIU);
                }


                // The status returned by NastavenieVynimky48 is not checked, so its outcome does
                // not change the result of the exchange.
                if (pars.Exception48)
                {
                    NastavenieVynimkyPars vynimkaPars = new NastavenieVynimkyPars();
                    vynimkaPars.Vynimka48 = true;
                    vynimkaPars.Dovod = TaxisKonstantyHelper.fw() + pars.SerialNumber;
                    NastavenieVynimky48(vynimkaPars);
                }


                // zapiseme zapisom info o sprave ze bola uspesna vymena pokladnice
                driver.WriteCorrectMessage(new VPRequest(pars), false);


                return new VymenaChduStatus
                {
                    OK          = true,
                    ErrorCode   = 0,
                    WarningCode = 0,
                    Message     = string.Empty
                };

            }
            catch (Exception ex)
            {
                return new VymenaChduStatus(ex);
            }
            finally
            {
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }






        /// <summary>
        /// Writes a sum correction record built from pars. aqv() runs first, and exceptions from it
        /// or from the write reach the caller after the port is closed.
        /// </summary>
        private OpravaSumyStatus        OpravaSumyInterne(OpravaSumyPars pars)
        {
            try
            {
                aqv();


                ChduResultWriteBlock            writeBlock = aqm().WriteCorrectMessage(new OKRequest(pars), false);

                return new OpravaSumyStatus(writeBlock);

            }
            finally
            {
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }


        /// <summary>
        /// Writes a receipt setting record built from pars as a correct message. There is no catch,
        /// so errors propagate after the port is closed.
        /// </summary>
        private NastavenieDokladuStatus     NastavenieDokladuInterne(NastavenieDokladuPars pars)
        {
            try
            {

                ChduResultWriteBlock            writeBlock = aqm().WriteCorrectMessage(new DKRequest(pars), false);

                return new NastavenieDokladuStatus(writeBlock);

            }
            finally
            {
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }













        /// <summary>
        /// Writes the exception-48 setting with its reason through wl. Unlike the two methods
        /// above, any exception is turned into a failed status.
        /// </summary>
        private NastavenieVynimkyStatus     NastavenieVynimkyInterne(NastavenieVynimkyPars pars)
        {
            try
            {

                ChduResultWriteBlock        writeBlock = wl.NastavVynimku48(new Vynimka48Message(pars.Vynimka48, pars.Dovod));

                return new NastavenieVynimkyStatus(writeBlock);

            }
            catch (Exception ex)
            {
               return new NastavenieVynimkyStatus(ex);
            }
            finally
            {
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }
    }
}
