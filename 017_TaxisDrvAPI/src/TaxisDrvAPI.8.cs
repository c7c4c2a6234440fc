/*
 * Collects receipts stored with a StampMessage that have no matching StampAndFinalMessage,
 * produces and reprints shift closures, mails rendered HTML, reprints the newest document, lists
 * payment definitions, reports device and identity info, checks and loads au/iu data, and builds
 * payment links with optional QR images. Block reads and writes go through aqm(), with calls such
 * as ReadBlockIndex, ReadMessage and WriteBytes. Printing calls such as PrintTextSpecial,
 * PrintCopy and AutoCloseChduPort are made on wl. Many handlers report failure through the OK,
 * ErrorCode and Message fields of a status object instead of throwing. The shift-closure handlers
 * call RekapitulaciaNeprihlDokladov and the mail helpers, and close the port in finally blocks.
 * The au/iu loaders decode first, then open the stored keystore with a password, then call
 * NahrajAU or NahrajIU.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Drawing;

namespace TaxisDrvAPI
{
    public partial class TaxisDrvAPI
    {
        /// <summary>
        /// Walks block ids downward from the value returned by xr(aqm(), DatumOd, DatumDo, 0) and
        /// pairs each StampMessage with a StampAndFinalMessage entry seen earlier in the walk. It
        /// then follows the fail chain of the last stamp read, sorts the results and, when any
        /// exist, renders them with PrintTextSpecial. Any exception, including a duplicate key on
        /// Dictionary.Add, returns a status built from that exception.
        /// </summary>
        private TaxisStavOfflineDoklStatus xr(TaxisStavOfflineDoklParams parameters)
        {
            try
            {
                // Both dictionaries are keyed by aqj(). unregistered receives every StampMessage
                // entry, matched or not. registered receives StampAndFinalMessage entries and is
                // only used for lookups.
                Dictionary<string, TaxisDokladInfo> unregistered = new Dictionary<string, TaxisDokladInfo>();
                Dictionary<string, TaxisDokladInfo> registered = new Dictionary<string, TaxisDokladInfo>();
                long blockId = xr(aqm(), parameters.DatumOd, parameters.DatumDo, 0);
                TaxisDrv.CHDU.ChduStoredInfo storedInfo = aqm().GetChduStoredInfo();
                TaxisDrv.CHDU.MessageStampBlock lastStampBlock = null;
                // Counts only entries left without DatumPrihlasenia. For example, three
                // StampMessage entries of which one matches a registered entry give three list
                // items and a count of 2.
                int unregisteredCount = 0;
                // Block ids shrink on each pass, so a StampAndFinalMessage stored at a higher id
                // than its StampMessage is met first and is already in registered when the
                // StampMessage is checked. StartChduID itself is never read.
                while (blockId > storedInfo.StartChduID)
                {
                    TaxisDrv.CHDU.ChduBlockIndex blockIndex = aqm().ReadBlockIndex(blockId);
                    // Only blocks flagged as stamp messages with one of these two types are
                    // parsed; every other block is stepped over by its block count.
                    if (blockIndex.IsStampMessage && (blockIndex.MessageType == TaxisDrv.CHDU.EMessageType.StampMessage || blockIndex.MessageType == TaxisDrv.CHDU.EMessageType.StampAndFinalMessage))
                    {
                        TaxisDrv.CHDU.MessageStampBlock stampBlock = aqm().ReadStampBlock(blockId);
                        if (stampBlock != null)
                        {
                            if (stampBlock.Stamp != null)
                            {
                                // This is set even for stamps outside the range. After the loop it
                                // holds the stamp with the lowest block id that was read, and that
                                // stamp seeds the fail-chain walk.
                                lastStampBlock = stampBlock;
                                // A stamp dated before DatumOd ends the whole scan. One dated
                                // after DatumDo is stepped over by its MessageBlockNumber and the
                                // scan goes on.
                                if (stampBlock.Stamp.Date < parameters.DatumOd)
                                {
                                    break;
                                }
                                else if (stampBlock.Stamp.Date > parameters.DatumDo)
                                {
                                    blockId -= stampBlock.MessageBlockNumber;
                                    continue;
                                }
                                TaxisDokladInfo newInfo = new TaxisDokladInfo();
                                newInfo.DatumVystavenia = stampBlock.Stamp.Date;
                                newInfo.ExterneCislo = stampBlock.Stamp.ExternalId;
                                newInfo.HodnotaDokladu = stampBlock.Stamp.Amount;
                                newInfo.TypDokladu = stampBlock.Stamp.ReceiptType;
                                newInfo.PoradoveCislo = stampBlock.Stamp.ReceiptNumber;
                                newInfo.wj(stampBlock.Stamp.FirstLoginMessageBlock);
                                newInfo.IdentifikatorBlokuChdu = stampBlock.GetUniqueBlockIdentifier(aqm(), true);
                                TaxisDokladInfo doklad = newInfo;
                                if (blockIndex.MessageType == TaxisDrv.CHDU.EMessageType.StampMessage)
                                {
                                    doklad.wj(stampBlock.StartBlockId);
                                    // Three keys are tried in fixed order: aqj(), then
                                    // ExterneCislo, then wk(). The first hit supplies
                                    // DatumPrihlasenia from that registered entry's
                                    // DatumVystavenia, and the remaining keys are not tried.
                                    if (registered.ContainsKey(doklad.aqj()))
                                    {
                                        TaxisDokladInfo registeredDoklad = registered[doklad.aqj()];
                                        doklad.DatumPrihlasenia = new DateTime?(registeredDoklad.DatumVystavenia);
                                    }
                                    else if (registered.ContainsKey(doklad.ExterneCislo))
                                    {
                                        TaxisDokladInfo registeredDoklad = registered[doklad.ExterneCislo];
                                        doklad.DatumPrihlasenia = new DateTime?(registeredDoklad.DatumVystavenia);
                                    }
                                    else if (registered.ContainsKey(doklad.wk()))
                                    {
                                        TaxisDokladInfo registeredDoklad = registered[doklad.wk()];
                                        doklad.DatumPrihlasenia = new DateTime?(registeredDoklad.DatumVystavenia);
                                    }
                                    if (!doklad.DatumPrihlasenia.HasValue)
                                    {
                                        unregisteredCount++;
                                    }
                                    // A second entry with the same aqj() key makes Add throw, and
                                    // the outer catch then turns the whole call into an error
                                    // status.
                                    unregistered.Add(doklad.aqj(), doklad);
                                }
                                else if (blockIndex.MessageType == TaxisDrv.CHDU.EMessageType.StampAndFinalMessage)
                                {
                                    // A duplicate aqj() key here also throws and ends the call
                                    // with an error status.
                                    registered.Add(doklad.aqj(), doklad);
                                }
                            }
                            // A stamp block is stepped over by MessageBlockNumber even when its
                            // Stamp is null, not by the index BlockNumber.
                            blockId -= stampBlock.MessageBlockNumber;
                            continue;
                        }
                        // Reached only when ReadStampBlock returned null. A BlockNumber of 0 is
                        // treated as 1 so that blockId still decreases.
                        blockId -= blockIndex.BlockNumber == 0L ? 1L : blockIndex.BlockNumber;
                        continue;
                    }
                    // Non-stamp blocks advance by their BlockNumber (0 counts as 1), and a null
                    // index advances by one.
                    if (blockIndex != null)
                    {
                        blockId -= blockIndex.BlockNumber == 0L ? 1L : blockIndex.BlockNumber;
                    }
                    else
                    {
                        blockId--;
                    }
                }
                // When no stamp was read, the fail chain is not walked and only the main scan
                // results are used.
                if (lastStampBlock != null)
                {
                    // Follows LastFailBlock, then each BeforeFailBlock, until -1 is reached or a
                    // message or its stamp cannot be read.
                    long failBlockId = lastStampBlock.Stamp.LastFailBlock;
                    while (failBlockId != -1L)
                    {
                        TaxisDrv.CHDU.ChduMessage failMessage = aqm().ReadMessage(failBlockId);
                        if (failMessage == null || failMessage.Stamp == null)
                        {
                            break;
                        }
                        TaxisDokladInfo failInfo = new TaxisDokladInfo();
                        failInfo.DatumVystavenia = failMessage.Stamp.Date;
                        failInfo.ExterneCislo = failMessage.Stamp.ExternalId;
                        failInfo.HodnotaDokladu = failMessage.Stamp.Amount;
                        failInfo.TypDokladu = failMessage.Stamp.ReceiptType;
                        failInfo.PoradoveCislo = failMessage.Stamp.ReceiptNumber;
                        failInfo.wj(failMessage.Stamp.FirstLoginMessageBlock == -1 ? failMessage.StartBlockID : failMessage.Stamp.FirstLoginMessageBlock);
                        failInfo.IdentifikatorBlokuChdu = failMessage.GetUniqueBlockIdentifier(aqm(), true);
                        TaxisDokladInfo failDoklad = failInfo;
                        // Entries already collected are not added again, so a key met twice in the
                        // chain does not throw. New entries get the same three-key lookup and
                        // counting as in the main scan.
                        if (!unregistered.ContainsKey(failDoklad.aqj()))
                        {
                            if (registered.ContainsKey(failDoklad.aqj()))
                            {
                                TaxisDokladInfo registeredDoklad = registered[failDoklad.aqj()];
                                failDoklad.DatumPrihlasenia = new DateTime?(registeredDoklad.DatumVystavenia);
                            }
                            else if (registered.ContainsKey(failDoklad.ExterneCislo))
                            {
                                TaxisDokladInfo registeredDoklad = registered[failDoklad.ExterneCislo];
                                failDoklad.DatumPrihlasenia = new DateTime?(registeredDoklad.DatumVystavenia);
                            }
                            else if (registered.ContainsKey(failDoklad.wk()))
                            {
                                TaxisDokladInfo registeredDoklad = registered[failDoklad.wk()];
                                failDoklad.DatumPrihlasenia = new DateTime?(registeredDoklad.DatumVystavenia);
                            }
                            if (!failDoklad.DatumPrihlasenia.HasValue)
                            {
                                unregisteredCount++;
                            }
                            unregistered.Add(failDoklad.aqj(), failDoklad);
                        }
                        failBlockId = failMessage.Stamp.BeforeFailBlock;
                    }
                }
                List<TaxisDokladInfo> doklady = unregistered.Values.ToList();
                // If xq is null, a Comparison wrapping the static xr overload is created and
                // stored in xq for reuse, and the list is then sorted with it.
                Comparison<TaxisDokladInfo> comparison = xq;
                if (comparison == null)
                {
                    comparison = new Comparison<TaxisDokladInfo>(TaxisDrvAPI.xr);
                    xq = comparison;
                }
                doklady.Sort(comparison);
                TaxisDrv.PrintParams printParams = new TaxisDrv.PrintParams();
                // Five print parameters are added: each range end in two formats, and the
                // unregistered count as text. Keys and formats come from q.ed.
                printParams.Add(q.ed(2121066547), string.Format(q.ed(2121049726), i_DatumOd(parameters)));
                printParams.Add(q.ed(2121066528), string.Format(q.ed(2121049726), parameters.DatumDo));
                printParams.Add(q.ed(2121066701), string.Format(q.ed(2121049622), parameters.DatumOd));
                printParams.Add(q.ed(2121066743), string.Format(q.ed(2121049622), parameters.DatumDo));
                printParams.Add(q.ed(2121066721), unregisteredCount.ToString());
                string html = string.Empty;
                // With no entries nothing is printed and HTML stays empty. The status then carries
                // an empty array and a count of 0.
                if (doklady.Count > 0)
                {
                    // TlacVystup is cast directly to TaxisDrvPrintOptions, so the numeric values
                    // of the two enums have to line up.
                    html = this.wl.PrintTextSpecial(q.ed(2121066626), printParams, (object)null, (object)null, (IEnumerable<object>)doklady.ToArray(), (global::TaxisDrv.TaxisDrvPrintOptions)(parameters.TlacVystup), TaxisDrv.CHDU.EMessageType.AfterCreditNote, parameters.Printer);
                }
                // NeprihlaseneDoklady includes matched entries that have DatumPrihlasenia set,
                // while PocetAktualneNeprihlasenych counts only the unmatched ones.
                return new TaxisStavOfflineDoklStatus()
                {
                    NeprihlaseneDoklady = doklady.ToArray(),
                    PocetAktualneNeprihlasenych = unregisteredCount,
                    HTML = html
                };
            }
            catch (Exception ex)
            {
                return new TaxisStavOfflineDoklStatus(ex);
            }
        }

        /// <summary>
        /// Returns DatumOd unchanged; it supplies the first formatted print value above.
        /// </summary>
        private static DateTime i_DatumOd(TaxisStavOfflineDoklParams parameters)
        {
            return parameters.DatumOd;
        }

        /// <summary>
        /// Picks a start block and start date, then computes the closure through the
        /// IntervalovaUzavierkaPars overload of xr without printing. It writes the closure unless
        /// Predbezna is set, renders it when output or a mail recipient calls for it, adds the
        /// recap when requested, and mails the HTML unless Predbezna is set.
        /// </summary>
        private TaxisZmenovaUzavierkaStatus xr(TaxisZmenovaUzavierkaParams parameters)
        {
            // Created before the try block so the catch can copy whatever Uzavierka and HTML were
            // already filled in.
            TaxisZmenovaUzavierkaStatus status = new TaxisZmenovaUzavierkaStatus();
            try
            {
                // Stays MinValue unless the last LastFinancialStatement exists and is more than 31
                // days old.
                DateTime datumOd = DateTime.MinValue;
                long lastBlock = aqm().FindLastBlock(new TaxisDrv.CHDU.EMessageType[]
                {
                    TaxisDrv.CHDU.EMessageType.LastFinancialStatement
                }, -1L);
                // With no LastFinancialStatement block, the last FinancialStatement block is used
                // and datumOd stays MinValue.
                if (lastBlock == -1L)
                {
                    lastBlock = aqm().FindLastBlock(new TaxisDrv.CHDU.EMessageType[]
                    {
                        TaxisDrv.CHDU.EMessageType.FinancialStatement
                    }, -1L);
                }
                else
                {
                    TaxisDrv.CHDU.MessageStamp stamp = aqm().ReadMessageStamp(lastBlock);
                    // Compares whole days from today. A statement 20 days old leaves MinValue, and
                    // so does one exactly 31 days old, since 31 does not exceed 31.0. One 40 days
                    // old moves datumOd to midnight on the 1st of the current month. A null stamp
                    // also leaves MinValue.
                    if (stamp != null && (DateTime.Today - stamp.Date.Date).TotalDays > 31.0)
                    {
                        datumOd = new DateTime(DateTime.Now.Year, DateTime.Now.Month, 1, 0, 0, 0);
                    }
                }
                IntervalovaUzavierkaPars uzavierkaPars = new IntervalovaUzavierkaPars();
                uzavierkaPars.DatumOd = datumOd;
                uzavierkaPars.DatumDo = DateTime.Now;
                uzavierkaPars.nq(lastBlock);
                uzavierkaPars.RozpisDph = parameters.RozpisDph;
                // Nie keeps the calculation from printing; rendering happens later through the
                // five-argument xr overload.
                uzavierkaPars.TlacVystup = TlacVystup.Nie;
                IntervalovaUzavierkaStatus uzavierkaStatus = xr(uzavierkaPars);
                status.Uzavierka = uzavierkaStatus.Uzavierka;
                // The record is written before printing, recap and mail. A later failure therefore
                // leaves it stored while the returned status reports the exception.
                if (!parameters.Predbezna)
                {
                    TaxisDrv.CHDU.ChduResultWriteBlock writeResult = aqm().WriteBytes(TaxisDrv.CHDU.EMessageType.LastFinancialStatement, TaxisDrv.CHDU.BConvert.GetObjectBytes(uzavierkaStatus.Uzavierka), null, false);
                    status.UniqueBlockIdentifier = writeResult.UniqueBlockIdentifier;
                }
                // Rendering also happens when TlacVystup is Nie but arg finds a recipient for the
                // rest action's document, so that there is HTML to mail.
                if (parameters.TlacVystup != TlacVystup.Nie || arg(parameters.GetRestAction()))
                {
                    PrintParams printParams = null;
                    // Only a preliminary closure gets this extra print parameter; otherwise
                    // printParams stays null.
                    if (parameters.Predbezna)
                    {
                        printParams = new PrintParams();
                        printParams.AddPrintParam(q.ed(2121066680), q.ed(2121066660));
                    }
                    uzavierkaStatus = xr(uzavierkaStatus.Uzavierka, parameters.TlacVystup, q.ed(2121066844), printParams, parameters.Printer);
                    status.HTML = uzavierkaStatus.HTML;
                }
                // The recap uses the date range stored in the computed closure, not any date from
                // the request.
                if (parameters.RekapitulaciaND)
                {
                    TaxisStavOfflineDoklParams offlineParams = new TaxisStavOfflineDoklParams();
                    offlineParams.DatumOd = status.Uzavierka.DatumUzavierkyOd;
                    offlineParams.DatumDo = status.Uzavierka.DatumUzavierkyDo;
                    offlineParams.TlacVystup = parameters.TlacVystup;
                    TaxisStavOfflineDoklStatus offlineStatus = this.RekapitulaciaNeprihlDokladov(offlineParams);
                    status.HTML_Rekapitulacie = offlineStatus.HTML;
                    status.NeprihlaseneDoklady = offlineStatus.NeprihlaseneDoklady;
                }
                if (!parameters.Predbezna)
                {
                    // The body is the closure HTML, two line breaks, then the recap HTML. Nothing
                    // is sent when no recipient is defined, and the returned bool is ignored.
                    xr(parameters.GetRestAction(), q.ed(2121066834), status.HTML + Environment.NewLine + Environment.NewLine + status.HTML_Rekapitulacie, null);
                }
            }
            catch (Exception ex)
            {
                // The returned error status carries the Uzavierka and HTML gathered so far, but
                // not UniqueBlockIdentifier or the recap fields.
                return new TaxisZmenovaUzavierkaStatus(ex)
                {
                    Uzavierka = status.Uzavierka,
                    HTML = status.HTML
                };
            }
            finally
            {
                // Runs after both the normal return and the error return.
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
            return status;
        }

        /// <summary>
        /// Loads an earlier closure by UniqueBlockIdentifier, or locates it from DatumPo, and
        /// deserializes it from RequestData. It optionally renders the closure and adds the recap.
        /// With no message found it returns OK false and ErrorCode -1. Only the inner block catches
        /// exceptions, so failures while locating the message reach the caller after the port is
        /// closed.
        /// </summary>
        private TaxisZmenovaUzavierkaStatus xr(TaxisKopiaZmenovejUzavierkyParams parameters)
        {
            try
            {
                TaxisZmenovaUzavierkaStatus result;
                TaxisDrv.CHDU.ChduMessage message = null;
                // A given identifier takes precedence, and the message read with it is used
                // without checking its type.
                if (!string.IsNullOrEmpty(parameters.UniqueBlockIdentifier))
                {
                    message = this.aqm().ReadMessage(parameters.UniqueBlockIdentifier);
                }
                else
                {
                    // MinValue and DatumPo are passed as the two dates. A result of -1 leaves
                    // message null.
                    long blockId = xr(this.aqm(), DateTime.MinValue, parameters.DatumPo, 0);
                    if (blockId != -1L)
                    {
                        message = this.aqm().ReadMessage(blockId);
                        // A block that is not itself a LastFinancialStatement is replaced by the
                        // block its stamp names in LastTurnsFinancialStatement. If there is no
                        // stamp, or that field is -1, message becomes null.
                        if (message != null && message.StartBlockIndex.MessageType != TaxisDrv.CHDU.EMessageType.LastFinancialStatement)
                        {
                            if (message.Stamp != null && message.Stamp.LastTurnsFinancialStatement != -1L)
                            {
                                message = this.aqm().ReadMessage(message.Stamp.LastTurnsFinancialStatement);
                            }
                            else
                            {
                                message = null;
                            }
                        }
                    }
                }
                if (message != null)
                {
                    TaxisZmenovaUzavierkaStatus status = new TaxisZmenovaUzavierkaStatus();
                    // A failure during deserialization, printing or the recap still keeps every
                    // field already filled in the returned error status.
                    try
                    {
                        status.Uzavierka = TaxisDrv.CHDU.BConvert.GetObject<IntervalovaUzavierka>(message.RequestData);
                        status.UniqueBlockIdentifier = message.GetUniqueBlockIdentifier(this.aqm(), true);
                        if (parameters.TlacVystup != TlacVystup.Nie)
                        {
                            IntervalovaUzavierkaStatus uzavierkaStatus = this.xr(status.Uzavierka, parameters.TlacVystup, q.ed(2121066844), null, parameters.Printer);
                            status.HTML = uzavierkaStatus.HTML;
                        }
                        if (parameters.RekapitulaciaND)
                        {
                            TaxisStavOfflineDoklParams offlineParams = new TaxisStavOfflineDoklParams();
                            offlineParams.DatumOd = status.Uzavierka.DatumUzavierkyOd;
                            offlineParams.DatumDo = status.Uzavierka.DatumUzavierkyDo;
                            offlineParams.TlacVystup = parameters.TlacVystup;
                            TaxisStavOfflineDoklStatus offlineStatus = this.RekapitulaciaNeprihlDokladov(offlineParams);
                            status.HTML_Rekapitulacie = offlineStatus.HTML;
                            status.NeprihlaseneDoklady = offlineStatus.NeprihlaseneDoklady;
                        }
                        return status;
                    }
                    catch (Exception ex)
                    {
                        TaxisZmenovaUzavierkaStatus errorStatus = new TaxisZmenovaUzavierkaStatus(ex);
                        errorStatus.HTML = status.HTML;
                        errorStatus.HTML_Rekapitulacie = status.HTML_Rekapitulacie;
                        errorStatus.Uzavierka = status.Uzavierka;
                        errorStatus.UniqueBlockIdentifier = status.UniqueBlockIdentifier;
                        errorStatus.NeprihlaseneDoklady = status.NeprihlaseneDoklady;
                        result = errorStatus;
                        return result;
                    }
                }
                // Reached when no message was found by identifier or by date.
                result = new TaxisZmenovaUzavierkaStatus();
                result.OK = false;
                result.ErrorCode = -1;
                result.Message = q.ed(2121066852);
                return result;
            }
            finally
            {
                if (this.wl != null)
                {
                    this.wl.AutoCloseChduPort();
                }
            }
        }

        /// <summary>
        /// Returns true only when mailing definitions exist, one matches documentId, and its MailTo
        /// is non-empty. Nothing is sent.
        /// </summary>
        private bool arg(string documentId)
        {
            TaxisDrv.Print.PrintSettings.MailingDefs mailingDefs = this.wl.GetMailingDefinitions();
            if (mailingDefs != null)
            {
                TaxisDrv.Print.PrintSettings.MailDef mailDef = mailingDefs.GetMailDefForDocument(documentId);
                if (mailDef != null && !string.IsNullOrEmpty(mailDef.MailTo))
                {
                    return true;
                }
            }
            return false;
        }

        /// <summary>
        /// Returns false without any lookup when body is empty, and false when no definition or
        /// recipient exists. Otherwise it returns the result of the three-argument xr.
        /// </summary>
        private bool xr(string documentId, string subject, string body, PrintParams printParams)
        {
            if (!string.IsNullOrEmpty(body))
            {
                TaxisDrv.Print.PrintSettings.MailingDefs mailingDefs = this.wl.GetMailingDefinitions();
                if (mailingDefs != null)
                {
                    TaxisDrv.Print.PrintSettings.MailDef mailDef = mailingDefs.GetMailDefForDocument(documentId);
                    if (mailDef != null && !string.IsNullOrEmpty(mailDef.MailTo))
                    {
                        // A non-empty subject in the definition replaces the caller's subject.
                        // Either one then goes through ReplaceVariables, with printParams.st()
                        // when printParams is given and null otherwise.
                        if (!string.IsNullOrEmpty(mailDef.Subject))
                        {
                            subject = mailDef.Subject;
                        }
                        subject = this.wl.ReplaceVariables(subject, string.Empty, (printParams != null) ? printParams.st() : null, null);
                        return this.xr(mailDef.MailTo, subject, body);
                    }
                }
            }
            return false;
        }

        /// <summary>
        /// Sends through TaxisSite.SendMail using RegisterKey and SerialNumber from the stored
        /// info. Returns true only for StateCode 0. An empty recipient and any exception both give
        /// false, so callers cannot tell the two cases apart.
        /// </summary>
        private bool xr(string mailTo, string subject, string body)
        {
            try
            {
                if (!string.IsNullOrEmpty(mailTo))
                {
                    TaxisDrv.CHDU.ChduStoredInfo storedInfo = this.aqm().GetChduStoredInfo();
                    Talterix.BosConnector.BosSetDataResponse response = TaxisSite.SendMail(storedInfo.RegisterKey, storedInfo.SerialNumber, mailTo, subject, body);
                    return response.StateCode == 0;
                }
            }
            catch (Exception)
            {
                return false;
            }
            return false;
        }

        /// <summary>
        /// Passes the newest LastMessage or StampMessage block to PrintCopy. There is no catch, so
        /// exceptions reach the caller, but the finally block still closes the port.
        /// </summary>
        private TaxisDrv.TaxisDrvPrintResult xr(TaxisDrv.TaxisDrvPrintOptions options, string printer)
        {
            TaxisDrv.TaxisDrvPrintResult result;
            try
            {
                long lastBlock = this.aqm().FindLastBlock(new TaxisDrv.CHDU.EMessageType[]
                {
                    TaxisDrv.CHDU.EMessageType.LastMessage,
                    TaxisDrv.CHDU.EMessageType.StampMessage
                }, -1L);
                result = this.wl.PrintCopy(lastBlock, options, printer);
            }
            finally
            {
                if (this.wl != null)
                {
                    this.wl.AutoCloseChduPort();
                }
            }
            return result;
        }

        /// <summary>
        /// Reads payment slots 1 to 5 inclusive and always yields five entries in slot order. There
        /// is no try block, so an exception from GetPayments or GetPayment propagates instead of
        /// becoming an error status.
        /// </summary>
        private DefiniciaPlatidielStatus aqz()
        {
            List<DefiniciaPlatidla> platidla = new List<DefiniciaPlatidla>();
            TaxisDrv.Print.PrintSettings.PaymentDefs payments = this.wl.GetPayments();
            for (int index = 1; index <= 5; index++)
            {
                TaxisDrv.Print.PrintSettings.PaymentDef payment = payments.GetPayment(index);
                platidla.Add(new DefiniciaPlatidla
                {
                    Index = payment.Index,
                    Mena = payment.Currency,
                    Nazov = payment.Payment,
                    PocetDesatinnychMiest = payment.DecimalPlaces,
                    VydavaSa = payment.ChangeMoney
                });
            }
            DefiniciaPlatidielStatus status = new DefiniciaPlatidielStatus();
            // Success is reported whenever the loop completes.
            status.OK = true;
            status.ErrorCode = 0;
            status.Platidla = platidla.ToArray();
            DefiniciaPlatidielStatus result = status;
            return result;
        }

        /// <summary>
        /// Status and network are always set. The four fields below are copied only when TaxisInfo
        /// returned a non-null status. A failure reading identity data sets OK false and a message
        /// but keeps everything already filled.
        /// </summary>
        internal InfoTaxisStatus ara()
        {
            InfoTaxisStatus status = new InfoTaxisStatus();
            status.status = TaxisInfo();
            status.network = new TaxisNetworkState(TestPripojenia());
            if (status.status != null)
            {
                status.dkp = status.status.Dkp;
                status.SetDatumPoslednehoDokladu(status.status.DatumPoslednehoDokladu);
                status.SetDatumNajstarsejSpravy(status.status.DatumNajstarsejSpravy);
                status.SetExpiraciaAU(status.status.ExpiraciaAU);
            }
            try
            {
                status.iu = new TaxisIdentityData(this.wl.GetIdentityData(false));
            }
            catch (TaxisDrv.TaxisDrvException driverException)
            {
                status.OK = false;
                status.Message = driverException.Message;
                status.ErrorCode = driverException.ErrorCode;
            }
            catch (Exception exception)
            {
                status.OK = false;
                status.Message = exception.Message;
                status.ErrorCode = 4025;
            }
            return status;
        }

        /// <summary>
        /// Checks au and iu without loading them: it parses au, opens its keystore with pass, and
        /// parses iu. It reports the first failure in the order au, keystore, iu, then checks that
        /// the keystore and iu agree. An empty au or iu is skipped, so two empty inputs return a
        /// default status.
        /// </summary>
        private AuIuStatus xr(AuIuParams parameters)
        {
            AuIuStatus status = new AuIuStatus();
            // Holds the text of the failure that will be reported. The keystore message overwrites
            // it only when au parsed, and the iu message only when both au and keystore succeeded.
            string errorMessage = string.Empty;
            bool hasAu = !string.IsNullOrEmpty(parameters.au);
            bool hasIu = !string.IsNullOrEmpty(parameters.iu);
            if (hasAu)
            {
                try
                {
                    status.au = new AuData(parameters.au);
                }
                catch (Exception auException)
                {
                    status.au = null;
                    errorMessage = auException.Message;
                }
                try
                {
                    status.keystore = new TaxisAuthKeystore(parameters.au, parameters.pass);
                }
                catch (Exception keystoreException)
                {
                    status.keystore = null;
                    if (status.au != null)
                    {
                        errorMessage = keystoreException.Message;
                    }
                }
            }
            if (hasIu)
            {
                try
                {
                    status.iu = new TaxisIdentityData(new TaxisDrv.WebClient.IdentityData(parameters.iu));
                }
                catch (Exception iuException)
                {
                    status.iu = null;
                    if (status.au != null && status.keystore != null)
                    {
                        errorMessage = iuException.Message;
                    }
                }
            }
            if (hasAu && status.au == null)
            {
                status.OK = false;
                status.ErrorCode = 400;
                if (parameters != null && !string.IsNullOrEmpty(parameters.au))
                {
                    status.Message = q.ed(2121066945) + Environment.NewLine + errorMessage;
                    return status;
                }
                status.Message = q.ed(2121066886);
                return status;
            }
            else
            {
                if (hasAu && status.keystore == null)
                {
                    if (parameters != null && !string.IsNullOrEmpty(parameters.au))
                    {
                        // The message chosen depends on whether pass is empty or not.
                        if (string.IsNullOrEmpty(parameters.pass))
                        {
                            status.Message = q.ed(2121067131);
                        }
                        else
                        {
                            status.Message = q.ed(2121067111);
                        }
                        status.OK = false;
                        status.ErrorCode = 400;
                        return status;
                    }
                    return status;
                }
                else
                {
                    if (hasIu && status.iu == null)
                    {
                        if (parameters != null && !string.IsNullOrEmpty(parameters.iu))
                        {
                            status.OK = false;
                            status.ErrorCode = 400;
                            status.Message = q.ed(2121067025) + Environment.NewLine + errorMessage;
                            return status;
                        }
                        status.OK = false;
                        status.ErrorCode = 400;
                        status.Message = q.ed(2121067222) + Environment.NewLine + errorMessage;
                        return status;
                    }
                    else
                    {
                        // The cross-check runs only when all three objects exist. A different
                        // cashRegisterCode marks the status failed with code 400. If the codes
                        // match, a different dic sets its own message and code 400.
                        if (status.keystore != null && status.au != null && status.iu != null)
                        {
                            if (status.keystore.cashRegisterCode != status.iu.organizationUnit.cashRegisterCode)
                            {
                                status.OK = false;
                                status.Message = q.ed(2121067263);
                                status.ErrorCode = 400;
                            }
                            else if (status.keystore.dic != status.iu.dic)
                            {
                                status.Message = q.ed(2121067166);
                                status.ErrorCode = 400;
                            }
                        }
                        return status;
                    }
                }
            }
        }

        /// <summary>
        /// Parses au and opens its keystore with pass, each in its own try block. An unparsable au
        /// gives code 400 whatever the keystore result. A keystore failure gives code 400 with a
        /// message chosen by whether pass is empty. Success leaves the default status with au and
        /// keystore set.
        /// </summary>
        private AuStatus xr(DecodeAuParams parameters)
        {
            AuStatus status = new AuStatus();
            string errorMessage = string.Empty;
            try
            {
                status.au = new AuData(parameters.au);
            }
            catch (Exception auException)
            {
                status.au = null;
                errorMessage = auException.Message;
            }
            try
            {
                status.keystore = new TaxisAuthKeystore(parameters.au, parameters.pass);
            }
            catch (Exception keystoreException)
            {
                status.keystore = null;
                if (status.au != null)
                {
                    errorMessage = keystoreException.Message;
                }
            }
            if (status.au == null)
            {
                status.OK = false;
                status.ErrorCode = 400;
                if (parameters != null && !string.IsNullOrEmpty(parameters.au))
                {
                    status.Message = q.ed(2121066945) + Environment.NewLine + errorMessage;
                    return status;
                }
                status.Message = q.ed(2121066886);
                return status;
            }
            else
            {
                if (status.keystore == null)
                {
                    if (parameters != null && !string.IsNullOrEmpty(parameters.au))
                    {
                        if (string.IsNullOrEmpty(parameters.pass))
                        {
                            status.Message = q.ed(2121067131);
                        }
                        else
                        {
                            status.Message = q.ed(2121067111);
                        }
                        status.OK = false;
                        status.ErrorCode = 400;
                    }
                    return status;
                }
                return status;
            }
        }

        /// <summary>
        /// Any parse exception gives OK false, code 400, and one of two messages chosen by whether
        /// iu was non-empty, followed by the exception text.
        /// </summary>
        private IuStatus xr(DecodeIuParams parameters)
        {
            IuStatus status = new IuStatus();
            try
            {
                status.iu = new TaxisIdentityData(new TaxisDrv.WebClient.IdentityData(parameters.iu));
            }
            catch (Exception ex)
            {
                if (parameters != null && !string.IsNullOrEmpty(parameters.iu))
                {
                    status.OK = false;
                    status.ErrorCode = 400;
                    status.Message = q.ed(2121067025) + Environment.NewLine + ex.Message;
                    return status;
                }
                status.OK = false;
                status.ErrorCode = 400;
                status.Message = q.ed(2121067222) + Environment.NewLine + ex.Message;
                return status;
            }
            return status;
        }

        /// <summary>
        /// Loads au and then iu, each only when given. An au failure returns at once, so iu is not
        /// loaded. AuOk and IuOk record each step, and the failing step's OK, codes and message are
        /// copied to the combined status. The same pass is used for the new au and for opening the
        /// keystore before loading iu.
        /// </summary>
        private AuIuStatus xs(AuIuParams parameters)
        {
            try
            {
                AuIuStatus status = new AuIuStatus();
                if (!string.IsNullOrEmpty(parameters.au))
                {
                    NahrajAuParams auParams = new NahrajAuParams();
                    auParams.au = parameters.au;
                    auParams.pass = parameters.pass;
                    auParams.passOld = parameters.passOld;
                    AuStatus auStatus = this.xr(auParams);
                    status.au = auStatus.au;
                    status.AuOk = auStatus.OK;
                    if (!auStatus.OK)
                    {
                        status.OK = auStatus.OK;
                        status.ErrorCode = auStatus.ErrorCode;
                        status.WarningCode = auStatus.WarningCode;
                        status.Message = auStatus.Message;
                        return status;
                    }
                }
                if (!string.IsNullOrEmpty(parameters.iu))
                {
                    NahrajIuParams iuParams = new NahrajIuParams();
                    iuParams.iu = parameters.iu;
                    iuParams.pass = parameters.pass;
                    IuStatus iuStatus = this.xr(iuParams);
                    status.iu = iuStatus.iu;
                    status.IuOk = iuStatus.OK;
                    if (!iuStatus.OK)
                    {
                        status.OK = iuStatus.OK;
                        status.ErrorCode = iuStatus.ErrorCode;
                        status.WarningCode = iuStatus.WarningCode;
                        status.Message = iuStatus.Message;
                        return status;
                    }
                }
                return status;
            }
            catch (Exception ex)
            {
                return new AuIuStatus(ex);
            }
        }

        /// <summary>
        /// Decodes au for the returned status. If the device already holds an AU, it opens the
        /// existing keystore with passOld before calling NahrajAU. A failure there throws with the
        /// inner message and stack trace and is caught below as an AuStatus built from the
        /// exception. A failing NahrajAU result overwrites OK, codes and message of the decode
        /// status.
        /// </summary>
        private AuStatus xr(NahrajAuParams parameters)
        {
            AuStatus status;
            try
            {
                DecodeAuParams decodeParams = new DecodeAuParams();
                decodeParams.au = parameters.au;
                decodeParams.pass = parameters.pass;
                status = this.xr(decodeParams);
                TaxisDrv.TaxisDrvStatusResult driverStatus = this.wl.GetStatus();
                if (driverStatus.ExistsAU)
                {
                    try
                    {
                        this.wl.GetKeyStore(parameters.passOld, false);
                    }
                    catch (Exception keystoreException)
                    {
                        throw new TaxisDrvAPIException(q.ed(2121067169) + Environment.NewLine + keystoreException.Message + keystoreException.StackTrace);
                    }
                }
                TaxisDrvAPIInitResult initResult = this.NahrajAU(parameters.au, parameters.pass);
                if (!initResult.OK)
                {
                    status.OK = initResult.OK;
                    status.ErrorCode = initResult.ErrorCode;
                    status.WarningCode = initResult.WarningCode;
                    status.Message = initResult.Message;
                }
            }
            catch (Exception ex)
            {
                return new AuStatus(ex);
            }
            return status;
        }

        /// <summary>
        /// Loads iu only when it decodes cleanly; otherwise the decode status is returned
        /// unchanged. An AU must exist and its keystore must open with pass, checked in that order,
        /// before NahrajIU runs. Either failure becomes an IuStatus built from the exception.
        /// </summary>
        private IuStatus xr(NahrajIuParams parameters)
        {
            IuStatus status;
            try
            {
                DecodeIuParams decodeParams = new DecodeIuParams();
                decodeParams.iu = parameters.iu;
                status = this.xr(decodeParams);
                if (status.iu != null && status.OK)
                {
                    TaxisDrv.TaxisDrvStatusResult driverStatus = this.wl.GetStatus();
                    if (!driverStatus.ExistsAU)
                    {
                        throw new TaxisDrvAPIException(q.ed(2121047133));
                    }
                    try
                    {
                        this.wl.GetKeyStore(parameters.pass, false);
                    }
                    catch (Exception keystoreException)
                    {
                        throw new TaxisDrvAPIException(q.ed(2121067169) + Environment.NewLine + keystoreException.Message + keystoreException.StackTrace);
                    }
                    TaxisDrvAPIInitResult initResult = this.NahrajIU(parameters.iu);
                    if (!initResult.OK)
                    {
                        status.OK = initResult.OK;
                        status.ErrorCode = initResult.ErrorCode;
                        status.WarningCode = initResult.WarningCode;
                        status.Message = initResult.Message;
                    }
                }
            }
            catch (Exception ex)
            {
                return new IuStatus(ex);
            }
            return status;
        }

        /// <summary>
        /// When wz is null, returns code 9001 without doing anything else. Otherwise it creates a
        /// transaction with wz.CreateTransaction, builds the URL with calls chained on a new at
        /// instance, and optionally adds a QR image and a printout.
        /// </summary>
        private TaxisQrKodPlatbyStatus xr(TaxisQrKodPlatbyParams parameters)
        {
            TaxisQrKodPlatbyStatus status = null;
            if (this.wz == null)
            {
                status = new TaxisQrKodPlatbyStatus();
                status.OK = false;
                status.ErrorCode = 9001;
                status.Message = q.ed(2121067484);
                return status;
            }
            status = this.wz.CreateTransaction(parameters.InfoKverkom);
            // Only failures with a non-zero ErrorCode stop here; a status with OK false and
            // ErrorCode 0 continues.
            if (!status.OK && status.ErrorCode != 0)
            {
                return status;
            }
            string iban = parameters.IBAN;
            string nazovUctu = parameters.NazovUctu;
            // The xa and xb fallback applies only when both IBAN and account name are empty. A
            // request giving just one of them uses both values as given.
            if (string.IsNullOrEmpty(iban) && string.IsNullOrEmpty(nazovUctu) && !string.IsNullOrEmpty(this.xa))
            {
                iban = this.xa;
                nazovUctu = this.xb;
            }
            string url;
            try
            {
                // The chain receives IBAN, account name, Suma, the transaction's IdTransakcie and
                // Info. Any exception from it returns a new status with ErrorCode -1, without the
                // transaction data.
                at builder = new at().apv(iban).aqa(nazovUctu).apw(parameters.Suma).apx(status.IdTransakcie).apz(parameters.Info);
                // MinValue means no due date, so the one-argument gh call is made only when a date
                // is set. The two-argument gh call yields the URL.
                if (parameters.DatumSplatnosti != DateTime.MinValue)
                {
                    builder.gh(parameters.DatumSplatnosti);
                }
                url = builder.gh(parameters.VerziaPlatby, parameters.KontextPlatby);
            }
            catch (Exception ex)
            {
                return new TaxisQrKodPlatbyStatus
                {
                    OK = false,
                    ErrorCode = -1,
                    Message = q.ed(2121067493) + Environment.NewLine + ex.Message
                };
            }
            status.Url = url;
            Bitmap bitmap = null;
            // An image is made only when Qr is given and Create is set; the bitmap is stored in
            // Obrazok.
            if (parameters.Qr != null && parameters.Qr.Create)
            {
                TaxisDrv.Print.QRCodeGenerator qrcodeGenerator = new TaxisDrv.Print.QRCodeGenerator();
                TaxisDrv.Print.QRCodeGenerator.QRCode qrcode = qrcodeGenerator.CreateQrCode(url, parameters.Qr.aji(), false);
                bitmap = qrcode.GetGraphic(parameters.Qr.PixelsPerModule);
                status.Obrazok = bitmap;
            }
            if (parameters.TlacVystup != TlacVystup.Nie)
            {
                // The parameters carry transaction id, date, URL, formatted sum, IBAN, account
                // name, info and due date, with the due date empty when DatumSplatnosti is
                // MinValue.
                PrintParams printParams = new PrintParams();
                printParams.Add(q.ed(2121069652), status.IdTransakcie);
                printParams.Add(q.ed(2121048890), string.Format(q.ed(2121049622), status.Datum));
                printParams.Add(q.ed(2121069695), url);
                printParams.Add(q.ed(2121069673), parameters.Suma.ToString(q.ed(2121049834), xd));
                printParams.Add(q.ed(2121048849), iban);
                printParams.Add(q.ed(2121048946), nazovUctu);
                printParams.Add(q.ed(2121069585), parameters.Info);
                printParams.Add(q.ed(2121069626), (parameters.DatumSplatnosti != DateTime.MinValue) ? string.Format(q.ed(2121049726), parameters.DatumSplatnosti) : string.Empty);
                TaxisDrvAPITlacTextParams tlacParams = new TaxisDrvAPITlacTextParams();
                tlacParams.SablonaId = q.ed(2121069791);
                tlacParams.PrintParams = printParams;
                tlacParams.TlacVystup = parameters.TlacVystup;
                TaxisDrvAPITlacTextParams tlacTextParams = tlacParams;
                try
                {
                    string template = tlacTextParams.acz();
                    string html = this.wl.PrintTextTemplated(template, (global::TaxisDrv.TaxisDrvPrintOptions)(tlacTextParams.TlacVystup), TaxisDrv.CHDU.EMessageType.AfterCreditNote, parameters.Printer);
                    // Printing runs for every output other than Nie, but HTML is kept only for the
                    // HTML and TlacAjHTML outputs.
                    if (parameters.TlacVystup == TlacVystup.HTML || parameters.TlacVystup == TlacVystup.TlacAjHTML)
                    {
                        status.HTML = html;
                    }
                }
                catch (Exception printException)
                {
                    // A print failure becomes warning 8192. The status keeps its OK value, URL and
                    // image from the earlier steps.
                    status.AddWarning(8192, q.ed(2121069775) + Environment.NewLine + printException.Message);
                }
            }
            return status;
        }
    }
}
