/*
 * Runs CHDU-facing requests for the TaxisDrvAPI partial class: it checks identity data before
 * activating a licence key, reads single blocks and whole messages, follows a receipt through its
 * resend attempts, lists unsent data, exports the log to a file, and builds a daily closure by
 * walking the log backwards. The work goes through the object in wl and the ChduDriver returned by
 * aqm(); the closure code also reads the mode held in wx. Block numbers below zero are taken
 * relative to GetUsedBlockCount(), so -1 means the last used block. Most handlers catch exceptions
 * and return them inside their status object with OK, ErrorCode and Message. JeSpravaVoFiltri,
 * NajdiDalsiuSpravuDokladu and DajPoslednuUzavierku are helpers for CitajSpravuChdu,
 * ZistiStavDokladu and VytvorDennuUzavierku.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Xml.Serialization;
using System.Xml.XPath;
using System.Runtime.Remoting;
using TaxisDrv.CHDU;
using Microsoft.Win32;
using TaxisDrv.WebClient;
using TaxisDrv;
using TaxisZenvafen.DataSignatures;
using TalterixPosLibService;
using TalterixPosLibService.Service;
using TaxisZenvafen.DataSignatures.DataSignatureProviders;
using TaxisZenvafen.Crypto;
using System.Net;
using TaxisDrvAPI;
using TalterixPosUtils;

namespace TaxisDrvAPI
{
    public partial class TaxisDrvAPI
    {
        /// <summary>
        /// Checks the identity data returned by wl against the request before sending the licence
        /// key. A cash register code mismatch returns error 102 and a DIČ mismatch returns error
        /// 101. Only when both match does the key go to wl.AktivaciaLicencie, and the status is
        /// then built from the write result. Any exception is returned as a status, so callers
        /// always get an object and never an exception.
        /// </summary>
        private AktivaciaLicencieStatus AktivujLicenciu(AktivaciaLicenciePars pars)
        {
            AktivaciaLicencieStatus aktivaciaLicencieStatus;
            AktivaciaLicencieStatus aktivaciaLicencieStatus2;
            AktivaciaLicencieStatus aktivaciaLicencieStatus4;
            // The branches below all assign aktivaciaLicencieStatus4, which is the value returned
            // after the finally block has run.
            try
            {
                // The identity data is read fresh here, before any comparison is made with the
                // caller's values.
                TaxisDrv.WebClient.IdentityData identityData = wl.GetIdentityData(true);
                // The register code is compared before the DIČ, so a request that mismatches both
                // reports only error 102.
                if (identityData.getCashRegisterCode() != pars.Dkp)
                {
                    AktivaciaLicencieStatus aktivaciaLicencieStatus3 = new AktivaciaLicencieStatus();
                    aktivaciaLicencieStatus3.OK = false;
                    aktivaciaLicencieStatus3.ErrorCode = 102;
                    aktivaciaLicencieStatus3.Message = "ERR-102: Kód prevádzky je rôzny od pečate z DIČ.";
                    aktivaciaLicencieStatus2 = aktivaciaLicencieStatus3;
                    aktivaciaLicencieStatus4 = aktivaciaLicencieStatus2;
                }
                else if (identityData.getDic() != pars.Dic)
                {
                    AktivaciaLicencieStatus aktivaciaLicencieStatus5 = new AktivaciaLicencieStatus();
                    aktivaciaLicencieStatus5.OK = false;
                    aktivaciaLicencieStatus5.ErrorCode = 101;
                    aktivaciaLicencieStatus5.Message = "ERR-101: DIČ organizácie je rôzne od DIČ v certifikáte.";
                    aktivaciaLicencieStatus = aktivaciaLicencieStatus5;
                    aktivaciaLicencieStatus4 = aktivaciaLicencieStatus;
                }
                else
                {
                    // Reached only when both identity values equal the request, so a key is never
                    // written for a register whose identity does not match.
                    ChduResultWriteBlock chduResultWriteBlock = wl.AktivaciaLicencie(pars.LicencnyKluc);
                    AktivaciaLicencieStatus aktivaciaLicencieStatus6 = new AktivaciaLicencieStatus(chduResultWriteBlock);
                    aktivaciaLicencieStatus = aktivaciaLicencieStatus6;
                    aktivaciaLicencieStatus4 = aktivaciaLicencieStatus;
                }
            }
            catch (Exception ex)
            {
                // Failures from GetIdentityData or from the activation call become a status built
                // from the exception, rather than propagating.
                aktivaciaLicencieStatus = new AktivaciaLicencieStatus(ex);
                aktivaciaLicencieStatus4 = aktivaciaLicencieStatus;
            }
            finally
            {
                // The port is closed on every path, including both early error results and the
                // exception path. The null check keeps the finally block itself from throwing.
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
            return aktivaciaLicencieStatus4;
        }


        /// <summary>
        /// Returns the most recent location request, parsed into HlaseniePolohyParams. Nothing is
        /// caught here, so lookup or parse failures reach the caller. The port is still closed
        /// first when autoClosePort is true, which lets callers keep the port open across several
        /// calls by passing false.
        /// </summary>
        public HlaseniePolohyParams dajPoslednuPolohu(bool autoClosePort)
        {
            HlaseniePolohyParams hlaseniePolohyParams;
            try
            {
                // Both location message kinds are passed, so whichever of the initial or update
                // request is latest is the one returned as text.
                string text = wl.GetLastMessageRequest(new EMessageType[]
                {
                EMessageType.CreateRequestLocationMessage,
                EMessageType.CreateUpdateRequestLocationMessage
                });

                // The raw request text is handed to aqc as it stands; what that string may contain
                // when no message exists is decided inside wl, not here.
                hlaseniePolohyParams = HlaseniePolohyParams.aqc(text);
            }
            finally
            {
                // The port is closed only on request. The finally block runs even when the lookup
                // throws, so an exception does not leave the port open if the caller asked for it
                // to be closed.
                if (autoClosePort)
                {
                    if (wl != null)
                    {
                        wl.AutoCloseChduPort();
                    }
                }
            }
            return hlaseniePolohyParams;
        }
        /// <summary>
        /// Passes the caller's two flags straight to wl.ReloadPrintDefinitions. A default
        /// TaxisStatus means success and an exception-built status means failure. Unlike
        /// AktivujLicenciu, this method does not close the port afterwards.
        /// </summary>
        private TaxisStatus InicializujSablony(InicializaciaSablonParams pars)
        {
            TaxisStatus taxisStatus;
            try
            {
                wl.ReloadPrintDefinitions(pars.InicializovatSablony, pars.PrepocitatKontrolySucet);
                taxisStatus = new TaxisStatus();
            }
            catch (Exception ex)
            {
                taxisStatus = new TaxisStatus(ex);
            }
            return taxisStatus;
        }
        /// <summary>
        /// Reads one raw CHDU block and copies its print flag, message type, payload and index
        /// value into the status. A negative number is offset from the used block count. Errors
        /// from the driver, such as an index that is still out of range after the offset, come back
        /// as a status built from the exception.
        /// </summary>
        private TaxisBlokChduStatus CitajBlokChdu(TaxisBlokChduParams pars)
        {
            try
            {
                long num = pars.CisloBloku;
                // Worked example: with 50 used blocks, -1 becomes 49 (the last block) and -50
                // becomes 0. A value of -51 stays negative and is passed to ReadBlock as it
                // stands.
                if (num < 0L)
                {
                    num += aqm().GetUsedBlockCount();
                }
                ChduBlockData chduBlockData = aqm().ReadBlock(num);
                TaxisBlokChduStatus taxisBlokChduStatus = new TaxisBlokChduStatus();
                taxisBlokChduStatus.OK = true;
                taxisBlokChduStatus.JeTlaceny = chduBlockData.BlockIndex.IsPrinted;
                // The cast keeps the numeric value of the CHDU message type. This assumes
                // TypSpravy and EMessageType use the same underlying numbers.
                taxisBlokChduStatus.TypSpravy = (TypSpravy)(chduBlockData.BlockIndex.MessageType);
                taxisBlokChduStatus.Data = chduBlockData.Data;
                taxisBlokChduStatus.IndexBloku = chduBlockData.BlockIndex.Value;
                return taxisBlokChduStatus;
            }
            catch (Exception ex)
            {
                return new TaxisBlokChduStatus(ex);
            }
        }


        /// <summary>
        /// Decides whether a message type passes an optional filter. A null filter, or one whose
        /// type list is null or empty, lets every type through. Otherwise the type must appear in
        /// TypySprav.
        /// </summary>
        private bool JeSpravaVoFiltri(EMessageType messageType, TaxisFilterSpravy filter)
        {
            if (filter == null)
            {
                return true;
            }
            if (filter.TypySprav == null || filter.TypySprav.Length == 0)
            {
                return true;
            }
            // Membership is tested after casting EMessageType to TypSpravy, so this also relies on
            // the two enums sharing their numeric values.
            if (Array.IndexOf<TypSpravy>(filter.TypySprav, (TypSpravy)(messageType)) >= 0)
            {
                return true;
            }
            return false;
        }
        /// <summary>
        /// Finds a whole CHDU message and returns its request, response, print data, service data
        /// and stamp. CisloBloku picks the starting block, and a negative value also makes the
        /// search run backwards. CisloSpravy gives how many steps to take through messages that
        /// pass Filter; its sign is ignored because only Math.Abs is used. When CisloSpravy is
        /// zero, no search is done and the message is read at the starting block.
        /// </summary>
        private TaxisSpravaChduStatus CitajSpravuChdu(TaxisSpravaChduParams pars)
        {
            try
            {
                long num = aqm().GetUsedBlockCount();
                long i = pars.CisloBloku;
                // The offset works as in CitajBlokChdu: with 100 used blocks, -1 starts at block
                // 99.
                if (i < 0L)
                {
                    i += num;
                }
                if (pars.CisloSpravy != 0L)
                {
                    // Each pass of this loop is one step to another message that passes the
                    // filter. The search direction comes from the sign of the original CisloBloku,
                    // not from the adjusted i.
                    for (int j = 0; j < Math.Abs(pars.CisloSpravy); j++)
                    {
                        if (pars.CisloBloku < 0L)
                        {
                            // The stamp block is reset on each pass, so every step reads at least
                            // one block before the filter is checked.
                            MessageStampBlock messageStampBlock = null;
                            while (messageStampBlock == null || !JeSpravaVoFiltri(messageStampBlock.MessageType, pars.Filter))
                            {
                                // Walking backwards past block 0 without a match ends the search
                                // with the not-found exception, which the catch below turns into a
                                // status.
                                if (i < 0L)
                                {
                                    throw new Exception("ERR_SpravaNenajdena: Zadaná správa s daným blokom nebola nájdená.");
                                }
                                messageStampBlock = aqm().ReadStampBlock(i);
                                if (messageStampBlock != null)
                                {
                                    // Steps i back by the message length recorded in the stamp
                                    // block. Example: a stamp block at BlockId 99 with
                                    // MessageBlockNumber 3 moves i to 96. The filter test that
                                    // follows runs on the block just read, so i has already moved
                                    // when a match ends the loop. A null stamp block leaves i
                                    // unchanged, and the same block is read again.
                                    i = messageStampBlock.BlockId - messageStampBlock.MessageBlockNumber;
                                }
                            }
                        }
                        else
                        {
                            ChduBlockIndex chduBlockIndex = null;
                            // Going forwards, a block counts as a match only when it is a
                            // stamp-message block and its type passes the filter. Non-stamp blocks
                            // are skipped one at a time.
                            while (chduBlockIndex == null || (!chduBlockIndex.IsStampMessage || !JeSpravaVoFiltri(chduBlockIndex.MessageType, pars.Filter)))
                            {
                                // Reaching the used block count ends the forward search with the
                                // same not-found exception.
                                if (num <= i)
                                {
                                    throw new Exception("ERR_SpravaNenajdena: Zadaná správa s daným blokom nebola nájdená.");
                                }
                                chduBlockIndex = aqm().ReadBlockIndex(i);

                                // On the final step, the loop breaks right after the read, without
                                // testing the match or advancing. Example: with CisloSpravy 1 and
                                // CisloBloku 5, only the index at block 5 is read, and the message
                                // at 5 is returned. With CisloSpravy 2, the first step leaves i
                                // one past the first matching block, and the second step takes
                                // that position.
                                if (j == Math.Abs(pars.CisloSpravy) - 1)
                                {
                                    break;
                                }
                                // On earlier steps, i moves past the block just read before the
                                // match test, so the next step starts after the block that
                                // matched.
                                i += 1L;
                            }
                        }
                    }
                }
                // The message is read at the final i. Any error from the read, such as i not being
                // the start of a message, ends in the catch below.
                ChduMessage chduMessage = aqm().ReadMessage(i);
                TaxisSpravaChduStatus taxisSpravaChduStatus = new TaxisSpravaChduStatus();
                taxisSpravaChduStatus.ZaciatokSpravy = chduMessage.StartBlockID;
                taxisSpravaChduStatus.PocetBlokov = chduMessage.BlockCount;
                taxisSpravaChduStatus.JeTlacena = chduMessage.StartBlockIndex.IsPrinted;
                taxisSpravaChduStatus.TypSpravy = (TypSpravy)(chduMessage.StartBlockIndex.MessageType);
                taxisSpravaChduStatus.Request = chduMessage.Request;
                taxisSpravaChduStatus.Response = chduMessage.Response;
                taxisSpravaChduStatus.PrintParams = chduMessage.PrintMessage;
                taxisSpravaChduStatus.ServiceMessage = chduMessage.ServiceMessage;
                // The stamp bytes are decoded as UTF-8 text for the caller; other encodings are
                // not tried.
                taxisSpravaChduStatus.Stamp = Encoding.UTF8.GetString(chduMessage.StampData.ToArray());
                taxisSpravaChduStatus.IndexBloku = chduMessage.StartBlockIndex.Value;
                return taxisSpravaChduStatus;
            }
            catch (Exception ex)
            {
                return new TaxisSpravaChduStatus(ex);
            }
        }
        /// <summary>
        /// Scans forward from startBlockId to the end of the used blocks for the next resend
        /// request of one receipt. Only stamp blocks of type CreatePrintRequest1En or
        /// CreatePrintRequest1EnAfterFailure are checked. The receipt number must equal
        /// receiptNumber, and CompareExternalId must accept externalId. It returns the full message
        /// that starts at the matching block, or null when the scan reaches the end.
        /// </summary>
        private ChduMessage NajdiDalsiuSpravuDokladu(long startBlockId, int receiptNumber, DateTime date, string externalId)
        {
            long num = aqm().GetUsedBlockCount();
            while (startBlockId < num)
            {
                ChduBlockIndex chduBlockIndex = aqm().ReadBlockIndex(startBlockId);

                // The type comes from the cheap block index, so a stamp block is read only for
                // request-type blocks that are marked as stamp messages.
                if ((chduBlockIndex.MessageType == EMessageType.CreatePrintRequest1EnAfterFailure) || (chduBlockIndex.MessageType == EMessageType.CreatePrintRequest1En))
                {
                    if (chduBlockIndex.IsStampMessage)
                    {
                        MessageStampBlock messageStampBlock = aqm().ReadStampBlock(startBlockId);

                        // Stamp blocks that are missing, or that have no stamp, are skipped
                        // instead of failing the scan.
                        if (messageStampBlock != null && messageStampBlock.Stamp != null && (messageStampBlock.Stamp.ReceiptNumber == receiptNumber) && (messageStampBlock.Stamp.CompareExternalId(externalId)))
                        {
                            return aqm().ReadMessage(startBlockId);
                        }
                    }
                }
                // The scan moves one block at a time, so it also visits the blocks inside longer
                // messages. Those blocks are excluded only by the index checks above.
                startBlockId += 1L;
            }
            return null;
        }
        /// <summary>
        /// Reports whether a receipt was registered and how many attempts it took, starting from
        /// the message at CisloBloku. The start must be one of the four print message types and
        /// must have a stamp; otherwise error 5001 is thrown and then returned as a status. If the
        /// start is a failure-type message, later resend requests for the same receipt number and
        /// external id are followed until a non-failure message is found or none is left.
        /// </summary>
        private TaxisStavDokladuStatus ZistiStavDokladu(TaxisStavDokladuParams pars)
        {
            try
            {
                // A negative block number is not offset here as it is in the read methods. It goes
                // straight to the 5001 error.
                if (pars.CisloBloku >= 0L)
                {
                    TaxisDrvAPIDokladInfoPars taxisDrvAPIDokladInfoPars = new TaxisDrvAPIDokladInfoPars();
                    taxisDrvAPIDokladInfoPars.BlockId = pars.CisloBloku;
                    taxisDrvAPIDokladInfoPars.ChduIdentifikator = pars.ChduIdentifikator;
                    ChduMessage chduMessage = this.xr(taxisDrvAPIDokladInfoPars);
                    // Only these four print types count as receipt messages. Any other message at
                    // the block leads to the 5001 error below.
                    if (chduMessage.StartBlockIndex.MessageType == EMessageType.CreatePrintMessageAfterFailure || chduMessage.StartBlockIndex.MessageType == EMessageType.CreatePrintMessage || chduMessage.StartBlockIndex.MessageType == EMessageType.CreatePrintRequest1EnAfterFailure || chduMessage.StartBlockIndex.MessageType == EMessageType.CreatePrintRequest1En)
                    {
                        if (chduMessage != null && chduMessage.Stamp != null)
                        {
                            // num counts messages in the chain, and the starting message is the
                            // first. The state starts as Neprihlaseny with DateTime.MinValue as
                            // the date, which is what is returned if no registered message is
                            // found.
                            int num = 1;
                            TaxisStavDokladu taxisStavDokladu = TaxisStavDokladu.Neprihlaseny;
                            DateTime minValue = DateTime.MinValue;
                            long num2 = chduMessage.StartBlockID + chduMessage.BlockCount;

                            ChduMessage chduMessage2 = chduMessage;
                            // The loop follows the chain only while the current message is one of
                            // the failure types. Example: a failure request at block 10 that spans
                            // 3 blocks leads to a search from block 13. If a CreatePrintRequest1En
                            // for the same receipt is found at block 20, num becomes 2 and the
                            // loop stops.
                            while (chduMessage2 != null && (chduMessage2.StartBlockIndex.MessageType != EMessageType.CreatePrintMessage && chduMessage2.StartBlockIndex.MessageType != EMessageType.CreatePrintRequest1En))
                            {
                                num2 = chduMessage2.StartBlockID + chduMessage2.BlockCount;
                                // Each search starts right after the latest message found, so a
                                // message already counted is never found again. The receipt number
                                // and external id always come from the latest message in the
                                // chain.
                                chduMessage2 = this.NajdiDalsiuSpravuDokladu(num2, chduMessage.Stamp.ReceiptNumber, chduMessage.Stamp.Date, chduMessage.Stamp.ExternalId);
                                if (chduMessage2 != null)
                                {
                                    chduMessage = chduMessage2;
                                    num++;
                                }
                            }

                            string qrCode = string.Empty;
                            // After the loop, chduMessage is the last message found. Its type
                            // decides the reported state, and only a registered message supplies a
                            // date and a QR code.
                            if (chduMessage.StartBlockIndex.MessageType == EMessageType.CreatePrintMessage || chduMessage.StartBlockIndex.MessageType == EMessageType.CreatePrintRequest1En)
                            {
                                taxisStavDokladu = TaxisStavDokladu.Prihlaseny;
                                minValue = chduMessage.Stamp.Date;
                                try
                                {
                                    // Building the QR code is best effort. If GetDataMessage
                                    // returns null or any step throws, QRCode stays an empty
                                    // string and the status is still returned.
                                    DataMessage dataMessage = DataMessage.GetDataMessage(chduMessage.Request, chduMessage.Response, chduMessage.PrintMessage, chduMessage.Stamp);
                                    if (dataMessage != null)
                                    {
                                        qrCode = dataMessage.createQrCode();
                                    }
                                }
                                catch (Exception)
                                {
                                }
                            }
                            else
                            {
                                taxisStavDokladu = TaxisStavDokladu.Neprihlaseny;
                            }
                            // Receipt number, external id, amount and type all come from the last
                            // message in the chain. UniqueBlockIdentifier is computed from that
                            // message with the driver returned by aqm().
                            return new TaxisStavDokladuStatus
                            {
                                OK = true,
                                ErrorCode = 0,
                                Message = string.Empty,
                                AktualnyStavDokladu = taxisStavDokladu,
                                PocetPrihlaseni = num,
                                DatumPrihlasenia = minValue,
                                CisloDokladu = chduMessage.Stamp.ReceiptNumber,
                                ExterneCislo = chduMessage.Stamp.ExternalId,
                                HodnotaDokladu = chduMessage.Stamp.Amount,
                                TypDokladu = chduMessage.Stamp.ReceiptType,
                                UniqueBlockIdentifier = chduMessage.GetUniqueBlockIdentifier(aqm(), true),
                                QRCode= qrCode
                            };
                        }
                    }
                }
                // Reached for a negative block number, for a non-receipt type, and for a message
                // with no stamp. The catch turns it into a status that carries the exception.
                throw new TaxisDrvAPIException(5001, string.Format("Zadaný blok s číslom '{0}' nie je blok doklad.", pars.CisloBloku));
            }
            catch (Exception ex)
            {
                return new TaxisStavDokladuStatus(ex);
            }
        }

        /// <summary>
        /// Lists data not yet sent, split into location reports and receipts. When xg is set, the
        /// result is whatever CallREST returns for that message text, and no local data is read.
        /// Otherwise every unsent message from wl becomes either a Poloha or a Doklad, and
        /// xr(m.NeodoslaneSpravy) is called on both the empty and the non-empty path before
        /// returning.
        /// </summary>
        private ReportNeodoslaneStatus ReportNeodoslane()
        {
            // This branch returns before wl is used, so neither GetUnsentMessages nor xr runs in
            // that case.
            if (xg != null)
            {
                return (ReportNeodoslaneStatus)this.CallREST(null, "ERR-803: Táto metóda nie je dostupná v registračnej pokladni. Volaná metóda je určená pre ExtPOS aplikácie.\nRegistračná pokladňa dáta odosiela automaticky. Neodoslané dáta zo služby ExtPOS nebudú v bloku.", typeof(ReportNeodoslaneStatus));
            }

            // A new, default UnsentMessagesFilter is passed, so any narrowing of the result is
            // decided by its defaults inside wl.
            DataMessage[] unsentMessages2 = wl.GetUnsentMessages(new TaxisDrv.TaxisDrv.UnsentMessagesFilter());
            if (unsentMessages2.Length > 0)
            {
                List<Doklad> list = new List<Doklad>();
                List<Poloha> list2 = new List<Poloha>();
                DataMessage[] array = unsentMessages2;
                foreach (DataMessage dataMessage in array)
                {
                    // The flag on each message decides the list: location messages go to list2 and
                    // all others are treated as receipts in list.
                    if (dataMessage.SpravaHlaseniaPolohy)
                    {
                        List<Poloha> list3 = list2;
                        Poloha poloha = new Poloha();
                        // axisX fills Lon and axisY fills Lat. An empty or null coordinate becomes
                        // 0 instead of being parsed, so a missing position shows up as 0,0.
                        poloha.Lon = ((!string.IsNullOrEmpty(dataMessage.axisX)) ? TaxisDrv.WebClient.MessageUtils.getFloatFromString(dataMessage.axisX) : 0f);
                        poloha.Lat = ((!string.IsNullOrEmpty(dataMessage.axisY)) ? TaxisDrv.WebClient.MessageUtils.getFloatFromString(dataMessage.axisY) : 0f);
                        poloha.InaAdresa = dataMessage.locationOther;
                        poloha.Mesto = dataMessage.municipality;
                        poloha.Ulica = dataMessage.streetName;
                        poloha.Psc = dataMessage.postalCode;
                        poloha.SupisneCislo = dataMessage.propertyRegistrationNumber;
                        poloha.OrientacneCislo = dataMessage.buildingNumber;
                        poloha.DatumVyhotovenia = dataMessage.issueDateDT;
                        poloha.DatumVytvorenia = dataMessage.createDateDT;
                        list3.Add(poloha);
                    }
                    else
                    {
                        List<Doklad> list4 = list;
                        Doklad doklad = new Doklad();
                        doklad.Typ = dataMessage.receiptType;
                        // The receipt amount is parsed without an empty check, unlike the
                        // coordinates above, so an unparseable amount fails inside
                        // getFloatFromString.
                        doklad.Suma = TaxisDrv.WebClient.MessageUtils.getFloatFromString(dataMessage.amount);
                        doklad.CisloDokladu = dataMessage.receiptNumber;
                        doklad.CisloParagonu = dataMessage.paragonNumber;
                        doklad.DatumVyhotovenia = dataMessage.issueDateDT;
                        doklad.DatumVytvorenia = dataMessage.createDateDT;
                        list4.Add(doklad);
                    }
                }
                // This runs only after every message has been converted, so a conversion failure
                // above leaves it uncalled.
                this.xr(m.NeodoslaneSpravy);
                return new ReportNeodoslaneStatus
                {
                    NeodoslaneDokaldy = list.ToArray(),
                    NeodoslanePolohy = list2.ToArray()
                };
            }
            this.xr(m.NeodoslaneSpravy);
            return new ReportNeodoslaneStatus();
        }
        /// <summary>
        /// Turns the request into a ChduFilterMessages and exports through the driver's ExportCHDU.
        /// The block range, date range, type list and message group are copied as given; an empty
        /// type list is passed when none are requested. Driver errors keep their own error code,
        /// and other failures are returned with code -1.
        /// </summary>
        private ExportChduStatus ExportujChdu(ExportChduPars pars)
        {
            List<EMessageType> list = new List<EMessageType>();
            if (pars.TypSpravy != null && pars.TypSpravy.Length > 0)
            {
                TypSpravy[] typSpravy = pars.TypSpravy;
                foreach (TypSpravy typSpravy2 in typSpravy)
                {
                    // Each requested type is cast to EMessageType by numeric value, as in
                    // JeSpravaVoFiltri.
                    list.Add((global::TaxisDrv.CHDU.EMessageType)(typSpravy2));
                }
            }
            ChduFilterMessages chduFilterMessages = new ChduFilterMessages();
            chduFilterMessages.StartBlockId = pars.BlockIdOd;
            chduFilterMessages.EndBlockId = pars.BlockIdDo;
            chduFilterMessages.StartDate = pars.DatumOd;
            chduFilterMessages.EndDate = pars.DatumDo;
            chduFilterMessages.MessageTypes = list.ToArray();
            chduFilterMessages.MessageGroup = (global::TaxisDrv.CHDU.EMessageGroup)(pars.SkupinaSprav);
            ChduFilterMessages filter = chduFilterMessages;
            try
            {
                // FilterChdu is the default mode, so an export type that is neither binary nor
                // comma-delimited is handled as a binary CHDU export.
                EFilterMode filterMode = EFilterMode.FilterChdu;
                bool StartChdu = false;
                // Only the comma-delimited export sets StartChdu to true and switches to message
                // mode.
                if (pars.TypExportu == TypExportuChdu.BinarneChdu)
                {
                    filterMode = EFilterMode.FilterChdu;
                }
                else if (pars.TypExportu == TypExportuChdu.CommaDelimitedMessages)
                {
                    StartChdu = true;
                    filterMode = EFilterMode.Messages;
                }
                ChduDriver chduDriver = aqm();
                ChduExportSettings chduExportSettings = new ChduExportSettings();
                chduExportSettings.FileName = pars.Subor;
                chduExportSettings.Filter = filter;
                chduExportSettings.ExportMode = filterMode;
                chduExportSettings.StartChdu = StartChdu;
                chduExportSettings.MinimalExportBlockCount = 0L;
                chduExportSettings.ChangeExporting = null;
                Exportstate exportstate = chduDriver.ExportCHDU(chduExportSettings);
                ExportChduStatus exportChduStatus = new ExportChduStatus(exportstate);
                return exportChduStatus;
            }
            catch (TaxisDrvException ex)
            {
                // TaxisDrvException is caught first, so its specific ErrorCode reaches the caller
                // instead of the generic -1.
                ExportChduStatus exportChduStatus = new ExportChduStatus();
                exportChduStatus.OK = false;
                exportChduStatus.ErrorCode = ex.ErrorCode;
                exportChduStatus.Message = ex.Message;
                return exportChduStatus;
            }
            catch (Exception ex2)
            {
                // Any other exception is reported with ErrorCode -1 and its message.
                ExportChduStatus exportChduStatus = new ExportChduStatus();
                exportChduStatus.OK = false;
                exportChduStatus.ErrorCode = -1;
                exportChduStatus.Message = ex2.Message;
                return exportChduStatus;
            }
        }

        /// <summary>
        /// Builds a daily closure from the CHDU log. First it seeds the starting point and balances
        /// from the last closure message, if there is one. Then it walks backwards from the newest
        /// used block to just after that message, tallying counts, amounts and payment breakdowns
        /// for registered and unregistered records. The newest tallied record fixes the closure day
        /// and the closing balances. Depending on wx, a record from an earlier day stops the walk
        /// and supplies the opening balances. datum is used only when nothing is tallied.
        /// </summary>
        private DennaUzavierka VytvorDennuUzavierku(DateTime datum)
        {
            DennaUzavierka dennaUzavierka = new DennaUzavierka();
            dennaUzavierka.DatumVytvorenia = DateTime.Now;
            // The stamp is created here and receives only BeforeFinancialStatement below; it is
            // not returned.
            MessageStamp messageStamp = aqm().CreateMessageStamp();

            // num is the lower bound for the backward walk. It stays 0 when there is no earlier
            // closure message, so the walk then covers the whole used log down to block 1.
            long num = 0L;
            ChduMessage chduMessage = this.DajPoslednuUzavierku();
            EMessageType eMessageType = EMessageType.CreateRequestRapidFinancialStatement;

            // eMessageType keeps the type of the previous closure message for the stop rule
            // further down. Its initial value applies only when there is no previous message.
            if (chduMessage != null)
            {
                eMessageType = chduMessage.StartBlockIndex.MessageType;
                num = chduMessage.StartBlockID;
                // After a full closure, the new report starts right after that message. Its stored
                // closing balances become both the opening and the closing balances, so a day with
                // no records still carries them forward. If the stored data cannot be read as
                // DennaUzavierka, the balances are left at their defaults.
                if (chduMessage.StartBlockIndex.MessageType == EMessageType.CreateRapidFinancialStatement)
                {
                    dennaUzavierka.PredchadzajucaUzavierka = chduMessage.StartBlockID;
                    dennaUzavierka.PrvyBlok = (chduMessage.StartBlockID + chduMessage.BlockCount);
                    DennaUzavierka dennaUzavierka2 = BConvert.GetObject(chduMessage.RequestData, typeof(DennaUzavierka)) as DennaUzavierka;
                    if (dennaUzavierka2 != null)
                    {
                        dennaUzavierka.PociatocnyZostatok = dennaUzavierka2.KonecnyZostatok;
                        dennaUzavierka.PociatocnyZostatok_P2 = dennaUzavierka2.KonecnyZostatok_P2;
                        dennaUzavierka.PociatocnyZostatok_P3 = dennaUzavierka2.KonecnyZostatok_P3;
                        dennaUzavierka.PociatocnyZostatok_P4 = dennaUzavierka2.KonecnyZostatok_P4;
                        dennaUzavierka.PociatocnyZostatok_P5 = dennaUzavierka2.KonecnyZostatok_P5;
                        dennaUzavierka.KonecnyZostatok = dennaUzavierka2.KonecnyZostatok;
                        dennaUzavierka.KonecnyZostatok_P2 = dennaUzavierka2.KonecnyZostatok_P2;
                        dennaUzavierka.KonecnyZostatok_P3 = dennaUzavierka2.KonecnyZostatok_P3;
                        dennaUzavierka.KonecnyZostatok_P4 = dennaUzavierka2.KonecnyZostatok_P4;
                        dennaUzavierka.KonecnyZostatok_P5 = dennaUzavierka2.KonecnyZostatok_P5;
                    }
                    messageStamp.BeforeFinancialStatement = num;
                }
                else if (chduMessage.StartBlockIndex.MessageType == EMessageType.CreateRequestRapidFinancialStatement)
                {
                    // After a closure request message, -1 marks that there is no previous closure,
                    // and every balance starts at zero.
                    dennaUzavierka.PredchadzajucaUzavierka = -1L;
                    dennaUzavierka.PrvyBlok = (chduMessage.StartBlockID + chduMessage.BlockCount);
                    dennaUzavierka.PociatocnyZostatok = 0.0;
                    dennaUzavierka.PociatocnyZostatok_P2 = 0.0;
                    dennaUzavierka.PociatocnyZostatok_P3 = 0.0;
                    dennaUzavierka.PociatocnyZostatok_P4 = 0.0;
                    dennaUzavierka.PociatocnyZostatok_P5 = 0.0;
                    dennaUzavierka.KonecnyZostatok = 0.0;
                    dennaUzavierka.KonecnyZostatok_P2 = 0.0;
                    dennaUzavierka.KonecnyZostatok_P3 = 0.0;
                    dennaUzavierka.KonecnyZostatok_P4 = 0.0;
                    dennaUzavierka.KonecnyZostatok_P5 = 0.0;
                }
            }
            // The walk starts at the last used block. Example: with 200 used blocks and a previous
            // closure starting at block 150, blocks from 199 down to 151 are examined.
            long num2 = aqm().GetUsedBlockCount() - 1L;

            // Blocks at or below the previous closure are never visited, so records are not
            // counted twice across closures.
            while (num2 > num)
            {
                ChduBlockIndex chduBlockIndex3 = aqm().ReadBlockIndex(num2);
                if (chduBlockIndex3.IsStampMessage)
                {
                    // Only stamp blocks of these six types are tallied. Any other block falls
                    // through to the index-based step at the end of the loop.
                    if (chduBlockIndex3.MessageType == EMessageType.CreatePrintMessage || chduBlockIndex3.MessageType == EMessageType.CreatePrintMessageAfterFailure || chduBlockIndex3.MessageType == EMessageType.CreateRequestLocationMessage || chduBlockIndex3.MessageType == EMessageType.CreateUpdateRequestLocationMessage || chduBlockIndex3.MessageType == EMessageType.CreatePrintCorrectionMessage || chduBlockIndex3.MessageType == EMessageType.CreatePrintReplaceMessage)
                    {
                        MessageStampBlock messageStampBlock = aqm().ReadStampBlock(num2);
                        if (messageStampBlock != null)
                        {
                            // True when the record falls on a calendar day before the closure day.
                            // While DatumUzavierky is still MinValue, this is always false, so the
                            // first tallied record can never stop the walk.
                            bool predchadzajuciDen = dennaUzavierka.DatumUzavierky.Date > messageStampBlock.Stamp.Date.Date;
                            // The stop rule depends on wx. With LastDay or Off, the walk always
                            // stops at the first earlier-day record. With LastOrLastDay, it stops
                            // there only when the previous closure message was not a full
                            // CreateRapidFinancialStatement. In that case the walk instead
                            // continues to the previous closure, keeping the opening balances
                            // seeded from it, and earlier-day records are skipped by the date
                            // check below. Other wx values never stop early.
                            if ((this.wx == ETypeFinantialStatement.LastOrLastDay && eMessageType != EMessageType.CreateRapidFinancialStatement && predchadzajuciDen)
                                || ((this.wx == ETypeFinantialStatement.LastDay || this.wx == ETypeFinantialStatement.Off) && predchadzajuciDen))
                            {
                                // The day's first block is the one after the stopping record, and
                                // that record's running totals become the opening balances for all
                                // five payment totals.
                                dennaUzavierka.PrvyBlok = num2 + 1L;
                                dennaUzavierka.PociatocnyZostatok = (double)messageStampBlock.Stamp.Total_P1;
                                dennaUzavierka.PociatocnyZostatok_P2 = (double)messageStampBlock.Stamp.Total_P2;
                                dennaUzavierka.PociatocnyZostatok_P3 = (double)messageStampBlock.Stamp.Total_P3;
                                dennaUzavierka.PociatocnyZostatok_P4 = (double)messageStampBlock.Stamp.Total_P4;
                                dennaUzavierka.PociatocnyZostatok_P5 = (double)messageStampBlock.Stamp.Total_P5;
                                break;
                            }
                            if (messageStampBlock.Stamp != null)
                            {
                                // A record is tallied when no closure day has been set yet or when
                                // it falls on the closure day. Records from other days move the
                                // walk on without being counted.
                                if (dennaUzavierka.DatumUzavierky == DateTime.MinValue || messageStampBlock.Stamp.Date.Date == dennaUzavierka.DatumUzavierky.Date)
                                {
                                    bool flag = false;
                                    // Each receipt type is matched with the message types it
                                    // counts for. A CreatePrintMessage counts as registered and an
                                    // AfterFailure message counts as unregistered. Any other
                                    // pairing leaves flag false, so that record neither counts nor
                                    // sets the closure day.
                                    switch (messageStampBlock.Stamp.GetReceiptType())
                                    {
                                        case EReceiptType.Standard:
                                            if (messageStampBlock.MessageType == EMessageType.CreatePrintMessage)
                                            {
                                                dennaUzavierka.PocetPrihlasene.Vklad++;
                                                dennaUzavierka.PocetPrihlasene.PlatidlaVklad.jv(messageStampBlock.Stamp);
                                                dennaUzavierka.SumaPrihlasene.Vklad += messageStampBlock.Stamp.Amount;
                                                dennaUzavierka.SumaPrihlasene.PlatidlaVklad.jy(messageStampBlock.Stamp);
                                                flag = true;
                                            }
                                            else if (messageStampBlock.MessageType == EMessageType.CreatePrintMessageAfterFailure)
                                            {
                                                dennaUzavierka.PocetNeprihlasene.Vklad++;
                                                dennaUzavierka.PocetNeprihlasene.PlatidlaVklad.jv(messageStampBlock.Stamp);
                                                dennaUzavierka.SumaNeprihlasene.Vklad += messageStampBlock.Stamp.Amount;
                                                dennaUzavierka.SumaNeprihlasene.PlatidlaVklad.jy(messageStampBlock.Stamp);
                                                // Because the walk runs backwards, each unregistered
                                                // record overwrites this date with an earlier one.
                                                // When the walk ends, it holds the earliest
                                                // unregistered record of the day.
                                                dennaUzavierka.DatumPrvehoNeprihlDokladu = messageStampBlock.Stamp.Date;
                                                flag = true;
                                            }
                                            break;
                                        case EReceiptType.Withdraw:
                                            if (messageStampBlock.MessageType == EMessageType.CreatePrintMessage)
                                            {
                                                dennaUzavierka.PocetPrihlasene.Vyber++;
                                                dennaUzavierka.PocetPrihlasene.PlatidlaVyber.jv(messageStampBlock.Stamp);
                                                dennaUzavierka.SumaPrihlasene.Vyber += messageStampBlock.Stamp.Amount;
                                                dennaUzavierka.SumaPrihlasene.PlatidlaVyber.jy(messageStampBlock.Stamp);
                                                flag = true;
                                            }
                                            else if (messageStampBlock.MessageType == EMessageType.CreatePrintMessageAfterFailure)
                                            {
                                                dennaUzavierka.PocetNeprihlasene.Vyber++;
                                                dennaUzavierka.PocetNeprihlasene.PlatidlaVyber.jv(messageStampBlock.Stamp);
                                                dennaUzavierka.SumaNeprihlasene.Vyber += messageStampBlock.Stamp.Amount;
                                                dennaUzavierka.SumaNeprihlasene.PlatidlaVyber.jy(messageStampBlock.Stamp);
                                                dennaUzavierka.DatumPrvehoNeprihlDokladu = messageStampBlock.Stamp.Date;
                                                flag = true;
                                            }
                                            break;
                                        case EReceiptType.InAndWithdraw:
                                            if (messageStampBlock.MessageType == EMessageType.CreatePrintMessage)
                                            {
                                                dennaUzavierka.PocetPrihlasene.PokladnicnyDoklad++;
                                                dennaUzavierka.PocetPrihlasene.PlatidlaPokladnicnyDoklad.jv(messageStampBlock.Stamp);
                                                dennaUzavierka.SumaPrihlasene.PokladnicnyDoklad += messageStampBlock.Stamp.Amount;
                                                dennaUzavierka.SumaPrihlasene.PlatidlaPokladnicnyDoklad.jy(messageStampBlock.Stamp);
                                                flag = true;
                                            }
                                            else if (messageStampBlock.MessageType == EMessageType.CreatePrintMessageAfterFailure )
                                            {
                                                dennaUzavierka.PocetNeprihlasene.PokladnicnyDoklad++;
                                                dennaUzavierka.PocetNeprihlasene.PlatidlaPokladnicnyDoklad.jv(messageStampBlock.Stamp);
                                                dennaUzavierka.SumaNeprihlasene.PokladnicnyDoklad += messageStampBlock.Stamp.Amount;
                                                dennaUzavierka.SumaNeprihlasene.PlatidlaPokladnicnyDoklad.jy(messageStampBlock.Stamp);
                                                dennaUzavierka.DatumPrvehoNeprihlDokladu = messageStampBlock.Stamp.Date;
                                                flag = true;
                                            }
                                            break;
                                        case EReceiptType.BillPay:
                                            if (messageStampBlock.MessageType == EMessageType.CreatePrintMessage)
                                            {
                                                dennaUzavierka.PocetPrihlasene.UhradaFaktury++;
                                                dennaUzavierka.PocetPrihlasene.PlatidlaUhradaFaktury.jv(messageStampBlock.Stamp);
                                                dennaUzavierka.SumaPrihlasene.UhradaFaktury += messageStampBlock.Stamp.Amount;
                                                dennaUzavierka.SumaPrihlasene.PlatidlaUhradaFaktury.jy(messageStampBlock.Stamp);
                                                flag = true;
                                            }
                                            else if (messageStampBlock.MessageType == EMessageType.CreatePrintMessageAfterFailure)
                                            {
                                                dennaUzavierka.PocetNeprihlasene.UhradaFaktury++;
                                                dennaUzavierka.PocetNeprihlasene.PlatidlaUhradaFaktury.jv(messageStampBlock.Stamp);
                                                dennaUzavierka.SumaNeprihlasene.UhradaFaktury += messageStampBlock.Stamp.Amount;
                                                dennaUzavierka.SumaNeprihlasene.PlatidlaUhradaFaktury.jy(messageStampBlock.Stamp);
                                                dennaUzavierka.DatumPrvehoNeprihlDokladu = messageStampBlock.Stamp.Date;
                                                flag = true;
                                            }
                                            break;
                                        case EReceiptType.Finacial:
                                            if (messageStampBlock.MessageType == EMessageType.CreatePrintCorrectionMessage)
                                            {
                                                dennaUzavierka.PocetPrihlasene.Oprava++;
                                                dennaUzavierka.PocetPrihlasene.PlatidlaOprava.jv(messageStampBlock.Stamp);
                                                dennaUzavierka.SumaPrihlasene.Oprava += messageStampBlock.Stamp.Amount;
                                                dennaUzavierka.SumaPrihlasene.PlatidlaOprava.jy(messageStampBlock.Stamp);
                                                flag = true;
                                            }
                                            break;
                                        case EReceiptType.Replace:
                                            if (messageStampBlock.MessageType == EMessageType.CreatePrintReplaceMessage)
                                            {
                                                dennaUzavierka.PocetPrihlasene.Zamena++;
                                                dennaUzavierka.PocetPrihlasene.PlatidlaZamena.jv(messageStampBlock.Stamp);
                                                // Replacement records add to the count and the
                                                // payment breakdowns, but no amount is added to a
                                                // Zamena sum.
                                                dennaUzavierka.SumaPrihlasene.PlatidlaZamena.jy(messageStampBlock.Stamp);
                                                flag = true;
                                            }
                                            break;
                                        case EReceiptType.PersonalLocation:
                                            // Location records are only counted; they add no
                                            // amounts or payment breakdowns. An update request
                                            // counts as unregistered and also moves the
                                            // first-unregistered date.
                                            if (messageStampBlock.MessageType == EMessageType.CreateRequestLocationMessage)
                                            {
                                                dennaUzavierka.PocetPrihlasene.Poloha++;
                                                flag = true;
                                            }
                                            else if (messageStampBlock.MessageType == EMessageType.CreateUpdateRequestLocationMessage)
                                            {
                                                dennaUzavierka.PocetNeprihlasene.Poloha++;
                                                dennaUzavierka.DatumPrvehoNeprihlDokladu = messageStampBlock.Stamp.Date;
                                                flag = true;
                                            }
                                            break;
                                    }
                                    // The first tallied record, which is the newest in the log,
                                    // fixes the closure day, the closing balances from its running
                                    // totals and PoslednyBlok. Later, older records cannot change
                                    // these.
                                    if (flag && dennaUzavierka.DatumUzavierky == DateTime.MinValue)
                                    {
                                        dennaUzavierka.DatumUzavierky = messageStampBlock.Stamp.Date.Date;
                                        dennaUzavierka.KonecnyZostatok = (double)messageStampBlock.Stamp.Total_P1;
                                        dennaUzavierka.KonecnyZostatok_P2 = (double)messageStampBlock.Stamp.Total_P2;
                                        dennaUzavierka.KonecnyZostatok_P3 = (double)messageStampBlock.Stamp.Total_P3;
                                        dennaUzavierka.KonecnyZostatok_P4 = (double)messageStampBlock.Stamp.Total_P4;
                                        dennaUzavierka.KonecnyZostatok_P5 = (double)messageStampBlock.Stamp.Total_P5;
                                        dennaUzavierka.PoslednyBlok = messageStampBlock.BlockId;
                                    }
                                }
                            }
                            // Steps back over the whole message by its recorded block count,
                            // treating 0 as 1 so the walk always moves. Example: a record at block
                            // 120 with MessageBlockNumber 3 makes 117 the next block examined.
                            long num4 = num2;
                            long num5 = messageStampBlock.MessageBlockNumber;
                            if (num5 == 0L)
                            {
                                num5 = 1L;
                            }
                            num2 = num4 - num5;
                            continue;
                        }
                        // When no stamp block can be read, the walk moves back a single block.
                        num2 -= 1L;
                        continue;
                    }
                }
                // Untallied blocks are skipped by the block count in their index, again treating 0
                // as 1. A null index moves back a single block.
                if (chduBlockIndex3 != null)
                {
                    long num6 = chduBlockIndex3.BlockNumber;
                    if (num6 == 0L)
                    {
                        num6 = 1L;
                    }
                    num2 -= num6;
                }
                else
                {
                    num2 -= 1L;
                }
            }
            // When no record was tallied, the closure day falls back to the caller's datum.
            // Closing balances then keep whatever was seeded from the previous closure, or zero.
            if (dennaUzavierka != null && dennaUzavierka.DatumUzavierky == DateTime.MinValue)
            {
                dennaUzavierka.DatumUzavierky = datum;
            }
            return dennaUzavierka;
        }

        /// <summary>
        /// Returns the newest closure message of either type, read with its data, or whatever
        /// GetLastMessage returns when there is none. The method exists so VytvorDennuUzavierku can
        /// seed the report from that message.
        /// </summary>
        private ChduMessage DajPoslednuUzavierku()
        {
            ChduMessage result = null;
            try
            {
                // Both closure types are asked for together, so a closure request and a full
                // closure compete, and the latest one wins.
                result = wl.GetLastMessage(new EMessageType[]
                {
                    EMessageType.CreateRequestRapidFinancialStatement,
                    EMessageType.CreateRapidFinancialStatement
                }, EReadMessageMode.WithData);
            }
            catch (TaxisDrvException ex)
            {
                // Only error 4002 is retried; any other driver error is rethrown to the caller.
                // Exceptions that are not TaxisDrvException are not caught here at all.
                if (ex.ErrorCode != 4002)
                {
                    throw ex;
                }
                // The retry asks only for closure requests, so after error 4002 a full closure
                // message is never returned.
                result = wl.GetLastMessage(new EMessageType[]
                {
                    EMessageType.CreateRequestRapidFinancialStatement
                }, EReadMessageMode.WithData);
            }
            return result;
        }
    }
}
