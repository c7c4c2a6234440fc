/*
 * Builds, stores and reads back daily closing records (DennaUzavierka) on the CHDU storage, and
 * prints one on request. vytvorenieUzavierky walks storage blocks backwards from the newest,
 * tallies the receipt stamps of the most recent finished day, and writes the result as a new
 * DennaUzavierka message. When a previous closing exists, the new message's stamp points back to
 * it. loadftMessages follows those back-pointers from the newest closing to collect closings in a
 * date range, and the status methods deserialize them for callers. tlacUzavierky first tries to
 * create a pending closing, then picks either the latest closing or the one for a requested day,
 * prints it, and releases the CHDU port afterwards. When _restOpt is set, the range-list and print
 * methods delegate to CallREST instead.
 */
using System;
using System.Collections.Generic;
using TaxisDrv.CHDU;
using System.ServiceProcess;
using System.Drawing.Printing;
using TaxisDrv;
namespace TaxisDrvAPI
{
	public partial class TaxisDrvAPI
	{
        #region Uzavierka

        /// <summary>
        /// Returns Vytvorena when a closing message was written, NieSuDoklady when the scan found
        /// no countable receipts, Vypnuta when closings are switched off, and Nevytvorena
        /// otherwise. An example of the Nevytvorena case: closings are enabled but a receipt was
        /// already issued today.
        /// </summary>
        private EStavVytvoreniaUzavierky vytvorenieUzavierky()
        {
            // Stored info supplies the dates of the last closing and the last receipt, which gate
            // whether a closing is attempted at all.
            ChduStoredInfo storedInfo = wl.GetChduStoredInfo();
            // Both dates must lie before today, so a day still in progress is never closed.
            if ((storedInfo.LastFinancialStatementDT.Date < DateTime.Today) &&
                (storedInfo.LastReceiptDate.Date < DateTime.Today))
            {
                // When the last receipt and the last closing fall on the same date, nothing is
                // created and execution falls through to the final status checks.
                if ((storedInfo.LastReceiptDate.Date != storedInfo.LastFinancialStatementDT.Date) && (finantialStatement != ETypeFinantialStatement.Off))
                {

                    // The closing object starts empty and is filled in by the backwards block scan
                    // below.
                    DennaUzavierka uzavierka = new DennaUzavierka();
                    // The new message stamp is created now so that it can carry the back-link to
                    // the previous closing before it is written.
                    MessageStamp newStamp = this.aqm().CreateMessageStamp();
                    EMessageType msgType = EMessageType.PredbeznyPrehlad;
                    // This is the block ID the scan must not go below. It stays 0 when no previous
                    // message is found, so the scan then runs down to block 1.
                    long beforeFinantialStatement = 0;
                    // The last relevant message decides where counting resumes and which opening
                    // balances apply.
                    ChduMessage msgLastUz = readChduMessage();
                    if (msgLastUz != null)
                    {
                        // msgType is kept for the LastOrLastDay rule in the scan, which only
                        // applies its day boundary when the previous message was not a closing.
                        msgType = msgLastUz.StartBlockIndex.MessageType;
                        beforeFinantialStatement = msgLastUz.StartBlockID;
                        // After an earlier closing, the new one starts right after that closing's
                        // blocks and carries its final balances over as opening balances.
                        if (msgLastUz.StartBlockIndex.MessageType == EMessageType.DennaUzavierka)
                        {
                            uzavierka.PredchadzajucaUzavierka = msgLastUz.StartBlockID;
                            // Example: a previous closing at StartBlockID 100 with BlockCount 3
                            // gives PrvyBlok 103. The scan then stops once a reaches 100.
                            uzavierka.PrvyBlok = msgLastUz.StartBlockID + msgLastUz.BlockCount;
                            DennaUzavierka uzLastUz = BConvert.GetObject(msgLastUz.RequestData, typeof(DennaUzavierka)) as DennaUzavierka;
                            if (uzLastUz != null)
                            {
                                // Each of the five balance pairs (P1 to P5) is copied from the
                                // previous closing's end values.
                                uzavierka.PociatocnyZostatok = uzLastUz.KonecnyZostatok;
                                uzavierka.PociatocnyZostatok_P2 = uzLastUz.KonecnyZostatok_P2;
                                uzavierka.PociatocnyZostatok_P3 = uzLastUz.KonecnyZostatok_P3;
                                uzavierka.PociatocnyZostatok_P4 = uzLastUz.KonecnyZostatok_P4;
                                uzavierka.PociatocnyZostatok_P5 = uzLastUz.KonecnyZostatok_P5;
                            }
                            // This back-link is what loadftMessages follows to walk closings from
                            // newest to oldest. It is only set when the previous message was
                            // itself a closing.
                            newStamp.BeforeFinancialStatement = beforeFinantialStatement;
                        }
                        else if (msgLastUz.StartBlockIndex.MessageType == EMessageType.PredbeznyPrehlad)
                        {
                            // After a preliminary overview there is no earlier closing to link to,
                            // so -1 marks the chain start and the opening balances start at zero.
                            uzavierka.PredchadzajucaUzavierka = -1;
                            uzavierka.PrvyBlok = msgLastUz.StartBlockID + msgLastUz.BlockCount;
                            uzavierka.PociatocnyZostatok = 0;
                            uzavierka.PociatocnyZostatok_P2 = 0;
                            uzavierka.PociatocnyZostatok_P3 = 0;
                            uzavierka.PociatocnyZostatok_P4 = 0;
                            uzavierka.PociatocnyZostatok_P5 = 0;
                        }
                    }

                    // Example: with 250 used blocks the scan starts at block index 249 and moves
                    // towards older blocks.
                    long a = this.aqm().GetUsedBlockCount() - 1;
                    long aFailBlock = long.MaxValue;
                    // The loop works from newest to oldest. The first stamp it counts therefore
                    // fixes the closing day and the closing balances, and later (older) stamps
                    // only add to the tallies.
                    while (a > beforeFinantialStatement)
                    {
                        ChduBlockIndex inf = this.aqm().ReadBlockIndex(a);
                        // Only stamp messages of receipt-like types (special receipts, security
                        // codes, corrections and exchanges) are examined. Other blocks are skipped
                        // by their block count at the end of the loop.
                        if ((inf.IsStampMessage) &&
                            (
                             (inf.MessageType == EMessageType.PrihlasenyOsobitnyDoklad) ||
                             (inf.MessageType == EMessageType.NeprihlasenyOsobitnyDoklad) ||
                             (inf.MessageType == EMessageType.NeprihlasenyBezpecnostnyKod) ||
                             (inf.MessageType == EMessageType.PrihlasenyBezpecnostnyKod) ||
                              (inf.MessageType == EMessageType.Oprava) ||
                              (inf.MessageType == EMessageType.Zamena)
                            )
                            )
                        {
                            // A null stamp block is skipped by a single block.
                            MessageStampBlock stamp = this.aqm().ReadStampBlock(a);
                            if (stamp != null)
                            {
                                if (a == long.MaxValue)
                                    a = stamp.BlockId;
                                // Once the closing day is known, an older-dated stamp marks the
                                // day boundary. In LastDay mode this always applies, while in
                                // LastOrLastDay mode it applies only when the previous message was
                                // not a closing. The closing then starts at the block after this
                                // stamp, and that stamp's running totals become the opening
                                // balances.
                                if ((uzavierka.DatumUzavierky != DateTime.MinValue) && (stamp.Stamp != null) &&
                                    (((finantialStatement == ETypeFinantialStatement.LastOrLastDay) && (msgType != EMessageType.DennaUzavierka) &&
                                    (uzavierka.DatumUzavierky.Date > stamp.Stamp.Date.Date)) ||
                                    ((finantialStatement == ETypeFinantialStatement.LastDay) &&
                                    (uzavierka.DatumUzavierky.Date > stamp.Stamp.Date.Date))))
                                {
                                    // Example: closing day D is chosen, and a stamp dated D-1 is
                                    // found at block 180. This sets PrvyBlok to 181, and the loop
                                    // ends.
                                    uzavierka.PrvyBlok = a + 1;
                                    uzavierka.PociatocnyZostatok = (double)stamp.Stamp.Total_P1;
                                    uzavierka.PociatocnyZostatok_P2 = (double)stamp.Stamp.Total_P2;
                                    uzavierka.PociatocnyZostatok_P3 = (double)stamp.Stamp.Total_P3;
                                    uzavierka.PociatocnyZostatok_P4 = (double)stamp.Stamp.Total_P4;
                                    uzavierka.PociatocnyZostatok_P5 = (double)stamp.Stamp.Total_P5;
                                    break;
                                }
                                // A stamp is counted when no closing day has been chosen yet (it
                                // will become the closing day) or when it falls on the already
                                // chosen day.
                                if ((stamp.Stamp != null) && (((uzavierka.DatumUzavierky == DateTime.MinValue) ||
                                    (stamp.Stamp.Date.Date == uzavierka.DatumUzavierky.Date)) && (stamp.Stamp.Date.Date < DateTime.Today)))  //Doklad nesmie byt z tohto dna
                                {
                                    if (aFailBlock == long.MaxValue)
                                        aFailBlock = stamp.Stamp.LastFailBlock;
                                    // pN records whether this stamp was tallied, which is what
                                    // allows it to set the closing day and the end balances.
                                    bool pN = false;
                                    // Each receipt type is tallied separately for registered
                                    // (Prihlaseny) and unregistered (Neprihlaseny) stamps, as
                                    // counts and amounts plus a per-payment-means breakdown
                                    // through AddToQuantity and AddToUhrada. Message types not
                                    // matched in a case leave pN false.
                                    switch (stamp.Stamp.GetReceiptType())
                                    {
                                        case EReceiptType.Vklad:
                                            if (stamp.MessageType == EMessageType.PrihlasenyOsobitnyDoklad)
                                            {
                                                uzavierka.PocetPrihlasene.Vklad++;
                                                uzavierka.PocetPrihlasene.PlatidlaVklad.AddToQuantity(stamp.Stamp);
                                                uzavierka.SumaPrihlasene.Vklad += stamp.Stamp.Amount;
                                                uzavierka.SumaPrihlasene.PlatidlaVklad.AddToUhrada(stamp.Stamp);
                                                pN = true;
                                            }
                                            else if (stamp.MessageType == EMessageType.NeprihlasenyOsobitnyDoklad)
                                            {
                                                uzavierka.PocetNeprihlasene.Vklad++;
                                                uzavierka.PocetNeprihlasene.PlatidlaVklad.AddToQuantity(stamp.Stamp);
                                                uzavierka.SumaNeprihlasene.Vklad += stamp.Stamp.Amount;
                                                uzavierka.SumaNeprihlasene.PlatidlaVklad.AddToUhrada(stamp.Stamp);
                                                // Because the scan runs from newest to oldest, the
                                                // value left after the loop is the date of the
                                                // oldest unregistered receipt counted.
                                                uzavierka.DatumPrvehoNeprihlDokladu = stamp.Stamp.Date;
                                                pN = true;
                                            }
                                            break;
                                        case EReceiptType.Vyber:
                                            if (stamp.MessageType == EMessageType.PrihlasenyOsobitnyDoklad)
                                            {
                                                uzavierka.PocetPrihlasene.Vyber++;
                                                uzavierka.PocetPrihlasene.PlatidlaVyber.AddToQuantity(stamp.Stamp);
                                                uzavierka.SumaPrihlasene.Vyber += stamp.Stamp.Amount;
                                                uzavierka.SumaPrihlasene.PlatidlaVyber.AddToUhrada(stamp.Stamp);
                                                pN = true;
                                            }
                                            else if (stamp.MessageType == EMessageType.NeprihlasenyOsobitnyDoklad)
                                            {
                                                uzavierka.PocetNeprihlasene.Vyber++;
                                                uzavierka.PocetNeprihlasene.PlatidlaVyber.AddToQuantity(stamp.Stamp);
                                                uzavierka.SumaNeprihlasene.Vyber += stamp.Stamp.Amount;
                                                uzavierka.SumaNeprihlasene.PlatidlaVyber.AddToUhrada(stamp.Stamp);
                                                uzavierka.DatumPrvehoNeprihlDokladu = stamp.Stamp.Date;
                                                pN = true;
                                            }
                                            break;

                                        case EReceiptType.Pokladnicny:
                                            if (stamp.MessageType == EMessageType.PrihlasenyOsobitnyDoklad)
                                            {
                                                uzavierka.PocetPrihlasene.PokladnicnyDoklad++;
                                                uzavierka.PocetPrihlasene.PlatidlaPokladnicnyDoklad.AddToQuantity(stamp.Stamp);
                                                uzavierka.SumaPrihlasene.PokladnicnyDoklad += stamp.Stamp.Amount;
                                                uzavierka.SumaPrihlasene.PlatidlaPokladnicnyDoklad.AddToUhrada(stamp.Stamp);
                                                pN = true;
                                            }
                                            else if (stamp.MessageType == EMessageType.NeprihlasenyOsobitnyDoklad)
                                            {
                                                uzavierka.PocetNeprihlasene.PokladnicnyDoklad++;
                                                uzavierka.PocetNeprihlasene.PlatidlaPokladnicnyDoklad.AddToQuantity(stamp.Stamp);
                                                uzavierka.SumaNeprihlasene.PokladnicnyDoklad += stamp.Stamp.Amount;
                                                uzavierka.SumaNeprihlasene.PlatidlaPokladnicnyDoklad.AddToUhrada(stamp.Stamp);
                                                uzavierka.DatumPrvehoNeprihlDokladu = stamp.Stamp.Date;
                                                pN = true;
                                            }
                                            break;

                                        case EReceiptType.UhradaFaktury:
                                            if (stamp.MessageType == EMessageType.PrihlasenyOsobitnyDoklad)
                                            {
                                                uzavierka.PocetPrihlasene.UhradaFaktury++;
                                                uzavierka.PocetPrihlasene.PlatidlaUhradaFaktury.AddToQuantity(stamp.Stamp);
                                                uzavierka.SumaPrihlasene.UhradaFaktury += stamp.Stamp.Amount;
                                                uzavierka.SumaPrihlasene.PlatidlaUhradaFaktury.AddToUhrada(stamp.Stamp);
                                                pN = true;
                                            }
                                            else if (stamp.MessageType == EMessageType.NeprihlasenyOsobitnyDoklad)
                                            {
                                                uzavierka.PocetNeprihlasene.UhradaFaktury++;
                                                uzavierka.PocetNeprihlasene.PlatidlaUhradaFaktury.AddToQuantity(stamp.Stamp);
                                                uzavierka.SumaNeprihlasene.UhradaFaktury += stamp.Stamp.Amount;
                                                uzavierka.SumaNeprihlasene.PlatidlaUhradaFaktury.AddToUhrada(stamp.Stamp);
                                                uzavierka.DatumPrvehoNeprihlDokladu = stamp.Stamp.Date;
                                                pN = true;
                                            }
                                            break;

                                        case EReceiptType.Oprava:
                                            if (stamp.MessageType == EMessageType.Oprava)
                                            {
                                                uzavierka.PocetPrihlasene.Oprava++;
                                                uzavierka.PocetPrihlasene.PlatidlaOprava.AddToQuantity(stamp.Stamp);
                                                uzavierka.SumaPrihlasene.Oprava += stamp.Stamp.Amount;
                                                uzavierka.SumaPrihlasene.PlatidlaOprava.AddToUhrada(stamp.Stamp);
                                                pN = true;
                                            }
                                            break;
                                        case EReceiptType.Zamena:
                                            if (stamp.MessageType == EMessageType.Zamena)
                                            {
                                                uzavierka.PocetPrihlasene.Zamena++;
                                                uzavierka.PocetPrihlasene.PlatidlaZamena.AddToQuantity(stamp.Stamp);
                                                uzavierka.SumaPrihlasene.PlatidlaZamena.AddToUhrada(stamp.Stamp);
                                                pN = true;
                                            }
                                            break;

                                        case EReceiptType.Poloha:
                                            if (stamp.MessageType == EMessageType.PrihlasenyBezpecnostnyKod)
                                            {
                                                uzavierka.PocetPrihlasene.Poloha++;
                                                pN = true;
                                            }
                                            else if (stamp.MessageType == EMessageType.NeprihlasenyBezpecnostnyKod)
                                            {
                                                uzavierka.PocetNeprihlasene.Poloha++;
                                                uzavierka.DatumPrvehoNeprihlDokladu = stamp.Stamp.Date;
                                                pN = true;
                                            }
                                            break;

                                    }
                                    // Only the first tallied stamp, which is the newest, fixes the
                                    // closing day, the five closing balances from its running
                                    // totals, and PoslednyBlok.
                                    if (pN == true && uzavierka.DatumUzavierky == DateTime.MinValue)
                                    {
                                        uzavierka.DatumUzavierky = stamp.Stamp.Date.Date;
                                        uzavierka.KonecnyZostatok = (double)stamp.Stamp.Total_P1;
                                        uzavierka.KonecnyZostatok_P2 = (double)stamp.Stamp.Total_P2;
                                        uzavierka.KonecnyZostatok_P3 = (double)stamp.Stamp.Total_P3;
                                        uzavierka.KonecnyZostatok_P4 = (double)stamp.Stamp.Total_P4;
                                        uzavierka.KonecnyZostatok_P5 = (double)stamp.Stamp.Total_P5;
                                        uzavierka.PoslednyBlok = stamp.BlockId;
                                    }
                                    if (aFailBlock != -1)
                                        if (
                                            (stamp.MessageType == EMessageType.NeprihlasenyOsobitnyDoklad) ||
                                            (stamp.MessageType == EMessageType.NeprihlasenyPokladnicnyDoklad) ||
                                            (stamp.MessageType == EMessageType.NeprihlasenaFaktura) ||
                                            (stamp.MessageType == EMessageType.NeprihlasenaJednoduchaFaktura) ||
                                            (stamp.MessageType == EMessageType.NeprihlasenyBezpecnostnyKod) ||
                                            (stamp.MessageType == EMessageType.NeprihlasenaPoloha) ||
                                            (stamp.MessageType == EMessageType.NeprihlasenaOprava) ||
                                            (stamp.MessageType == EMessageType.NeprihlasenaZamena)
                                            )
                                        {
                                            aFailBlock = stamp.Stamp.BeforeFailBlock;
                                        }
                                }
                                // Stepping back by the message's block count, or by 1 when the
                                // count is 0, guarantees the loop always moves towards older
                                // blocks.
                                a -= stamp.MessageBlockNumber == 0 ? 1 : stamp.MessageBlockNumber;
                                continue;
                            }
                            a--;
                            continue;
                        }
                        // For non-matching blocks the step comes from the index's own block count,
                        // again with a minimum of 1.
                        if (inf != null)
                            a -= inf.BlockNumber == 0 ? 1 : inf.BlockNumber;
                        else
                            a--;
                    }
                    // The closing is written only if at least one registered or unregistered item
                    // of any category was counted. Amounts alone are not checked.
                    if ((uzavierka.PocetNeprihlasene.Oprava +
                        uzavierka.PocetNeprihlasene.PokladnicnyDoklad +
                        uzavierka.PocetNeprihlasene.Poloha +
                        uzavierka.PocetNeprihlasene.UhradaFaktury +
                        uzavierka.PocetNeprihlasene.Vklad +
                        uzavierka.PocetNeprihlasene.Vyber +
                        uzavierka.PocetNeprihlasene.Zamena +
                        uzavierka.PocetPrihlasene.Oprava +
                        uzavierka.PocetPrihlasene.PokladnicnyDoklad +
                        uzavierka.PocetPrihlasene.Poloha +
                        uzavierka.PocetPrihlasene.UhradaFaktury +
                        uzavierka.PocetPrihlasene.Vklad +
                        uzavierka.PocetPrihlasene.Vyber +
                        uzavierka.PocetPrihlasene.Zamena) > 0)
                    {
                        uzavierka.DatumVytvorenia = DateTime.Now;
                        // The stamp time is set to the last millisecond of the closing day. The
                        // day-range filter used for printing therefore matches it, for example
                        // 00:00:00.000 through 23:59:59.999 of day D.
                        newStamp.Date = new DateTime(
                                        uzavierka.DatumUzavierky.Year,
                                         uzavierka.DatumUzavierky.Month,
                                         uzavierka.DatumUzavierky.Day, 23, 59, 59, 999);
                        // The serialized closing is stored as a DennaUzavierka message together
                        // with the stamp prepared above, including its back-link when one was set.
                        this.aqm().WriteBytes(EMessageType.DennaUzavierka, BConvert.GetObjectBytes(uzavierka), newStamp, false);

                        return EStavVytvoreniaUzavierky.Vytvorena;
                    }
                    else
                        return EStavVytvoreniaUzavierky.NieSuDoklady;
                }
            }
            // This point is reached either when the date checks fail or when the switch is Off.
            // Off takes precedence and is reported as Vypnuta.
            if (finantialStatement == ETypeFinantialStatement.Off)
            {
                return EStavVytvoreniaUzavierky.Vypnuta;
            }
            return EStavVytvoreniaUzavierky.Nevytvorena;

        }


        /// <summary>
        /// Returns the closings whose stamp date lies within zDatum..doDatum inclusive, oldest
        /// first. It relies on each closing's BeforeFinancialStatement link to step to the previous
        /// one.
        /// </summary>
        private List<ChduMessage> loadftMessages(DateTime zDatum, DateTime doDatum)
        {

            List<ChduMessage> vysl = new List<ChduMessage>();
            ChduMessage msg = null;

            try
            {
                // The walk starts from the newest closing message in storage.
                msg = this.aqm().ReadLastMessage(new EMessageType[] {
                    EMessageType.DennaUzavierka
                });
            }
            catch (TaxisDrvException ex)
            {
                // Error code 4002 means there is no closing at all, which yields an empty list.
                // Any other storage error is rethrown to the caller.
                if (ex.ErrorCode == 4002)// ziadna kniha
                    return vysl;
                else
                    throw ex;
            }
            // The walk stops at a message without a stamp, at the first closing older than zDatum,
            // or at the chain start (-1).
            while (msg != null)
            {
                if (msg.Stamp == null)
                    break;
                // Closings newer than doDatum are passed over without being added, and the walk
                // continues to older ones.
                if ((msg.Stamp.Date >= zDatum) && (msg.Stamp.Date <= doDatum))
                {
                    vysl.Add(msg);
                }
                else if (msg.Stamp.Date < zDatum)
                    break;
                // A back-link of -1 marks the first closing in the chain.
                if (msg.Stamp.BeforeFinancialStatement == -1)
                    break;
                msg = this.aqm().ReadMessage(msg.Stamp.BeforeFinancialStatement);
            }
            // Collected newest first, the list is reversed so callers receive chronological order.
            if (vysl.Count > 0)
                vysl.Reverse();
            // Stored info is refreshed only on the normal path, not when the 4002 error returned
            // early.
            updateStoredInfo(EStoredInfoType.FinancialStatement);
            return vysl;
        }

        /// <summary>
        /// Gets the closings in a date range through the wl filter query instead of walking
        /// back-links.
        /// </summary>
        private List<TaxisDrv.CHDU.ChduMessage> listFTMessages(DateTime zDatum, DateTime doDatum)
        {
            ChduFilterMessages filter = new ChduFilterMessages() { StartDate = zDatum, EndDate = doDatum, MessageTypes = new EMessageType[] {
                    EMessageType.DennaUzavierka
                } };
            return wl.GetChduMessages(filter);
        }

        #endregion

        #region DennaUzavierka methods

        /// <summary>
        /// Poskytne status dennej uzavierky
        /// </summary>
        /// <returns>DennaUzavierkaStatus</returns>
        private DennaUzavierkaStatus getStatusDennaUzavierka()
        {
            // uzav stays null when deserialization yields no DennaUzavierka, which produces an
            // empty result array.
            DennaUzavierka uzav = null;
            try
            {
                ChduMessage uz = null;
                // Only the most recent closing message is read.
                uz = this.aqm().ReadLastMessage(new EMessageType[] {
                    EMessageType.DennaUzavierka
                });
                uzav = BConvert.GetObject(uz.RequestData, typeof(DennaUzavierka)) as DennaUzavierka;
            }
            catch (TaxisDrvException ex)
            {
                // No closing yet is not an error: the status is OK with an empty array.
                if (ex.ErrorCode == 4002)// ziadna uzavierka
                    return new DennaUzavierkaStatus() { OK = true, DenneUzavierky = new DennaUzavierka[] { } };
                else
                    throw ex;
            }

            // The result holds at most one closing, the newest.
            return new DennaUzavierkaStatus() { OK = true, DenneUzavierky = uzav == null ? new DennaUzavierka[] { } : new DennaUzavierka[] { uzav } };
        }

        /// <summary>
        /// Poskytne zoznam dennych uzavierok
        /// </summary>
        /// <param name="pars">DennaUzavierkaPars</param>
        /// <returns>DennaUzavierkaStatus</returns>
        private DennaUzavierkaStatus getStatusDennaUzavierka(DennaUzavierkaPars pars)
        {
            // With REST options configured, the whole request is answered by CallREST, and local
            // storage is not touched.
            if (_restOpt != null) return (DennaUzavierkaStatus)CallREST(pars); // implementation by REST API

            List<DennaUzavierka> res = new List<DennaUzavierka>();
            // Closings come back oldest first from loadftMessages. Messages that do not
            // deserialize to DennaUzavierka are dropped silently.
            foreach (ChduMessage ch in loadftMessages(pars.DatumOd, pars.DatumDo))
            {
                DennaUzavierka uz = BConvert.GetObject(ch.RequestData, typeof(DennaUzavierka)) as DennaUzavierka;
                if (uz != null)
                    res.Add(uz);
            }
            return new DennaUzavierkaStatus() { OK = true, DenneUzavierky = res.ToArray() };
        }

        /// <summary>
        /// Poskytne predbeznu uzavierku
        /// </summary>
        /// <returns>PredbeznaUzavierkaStatus</returns>
        private PredbeznaUzavierkaStatus getStatusPredbeznaUzavierka()
        {
            // The preliminary closing is built for today by getDennaUzavierka and always wrapped
            // with OK set to true.
            DennaUzavierka uz = getDennaUzavierka(DateTime.Today);
            return new PredbeznaUzavierkaStatus() { OK = true, DennaUzavierka = uz };
        }

        /// <summary>
        /// Vytlaci uzavierku
        /// </summary>
        /// <param name="pars">TlacUzavierkyPars</param>
        /// <returns>TlacUzavierkyStatus</returns>
        private TlacUzavierkyStatus tlacUzavierky(TlacUzavierkyPars pars)
        {
            // With REST options configured, printing is delegated entirely to CallREST.
            if (_restOpt != null) return (TlacUzavierkyStatus)CallREST(pars); // implementation by REST API

            try
            {
                // Any pending closing for a finished day is written first, so it can be found and
                // printed. The returned status is not checked.
                vytvorenieUzavierky();

                DennaUzavierkaStatus gridDU = null;
                // VytlacPoslednu selects the newest closing regardless of date. Otherwise the
                // closing dated on pars.Datum is looked up.
                if (pars.VytlacPoslednu)
                {
                    gridDU = getStatusDennaUzavierka();
                }
                else
                {
                    // The range covers the whole requested day, from 00:00:00.000 to 23:59:59.999,
                    // which includes the end-of-day time written into closing stamps.
                    gridDU = getStatusDennaUzavierka(new DennaUzavierkaPars()
                    {
                        DatumOd = new DateTime(pars.Datum.Year, pars.Datum.Month, pars.Datum.Day, 0, 0, 0, 0),
                        DatumDo = new DateTime(pars.Datum.Year, pars.Datum.Month, pars.Datum.Day, 23, 59, 59, 999)
                    });
                }
                if (gridDU.OK == false)
                    return new TlacUzavierkyStatus(gridDU);
                else
                {
                    // No closing found for the selection is reported as error 4022, with the
                    // requested date in the message.
                    if (gridDU.DenneUzavierky.Length == 0)
                        return new TlacUzavierkyStatus() { OK = false, ErrorCode = 4022, Message = string.Format(R.TaxisDrvApi_Uzavierka_Print_NoEod, pars.Datum) };

                    // Only the first closing in the array is printed. For a single-day range this
                    // is the oldest one returned for that day.
                    return tlacDennejUzavierky(gridDU.DenneUzavierky[0], pars.TlacVystup, false, pars.Printer);
                }
            }
            finally
            {
                // The CHDU port is released on every path, including the error returns and
                // exceptions above.
                if (wl != null)
                    wl.AutoCloseChduPort();
            }
        }

        #endregion
    }
}
