/*
 * Builds interval, preliminary and daily closure reports from the fiscal store returned by
 * GetCHDU(), and also handles device readiness checks, printer and serial settings, version lookup
 * and payment-method exchange. The interval closure walks blocks backwards from the newest block
 * in the requested date range toward the stored start block. For each in-range stamp it adds to
 * counts and sums, keeps the closing balance from the first block it meets and the opening balance
 * from the last. The filled report then goes to a shared template-printing step that renders HTML
 * or prints. Most operations call AutoCloseChduPort on wl in a finally block, so the port is
 * released on both success and failure paths.
 */
using System;
using System.Net;
using System.Net.Security;
using System.IO;
using System.IO.Compression;
using System.IO.Ports;
using System.Web;
using Newtonsoft.Json; 
using TaxisDrv;
using static TaxisDrv.Settings;
using TaxisDrv.Service;
using TaxisDrv.CHDU;
using TaxisDrv.Common;
using System.Management;
using System.Linq;
using System.Reflection;
using TaxisDrv.Print;
using TaxisDrv.Dail;
using TaxisDrvAPI.PowerShift;
using static TaxisDrv.Print.PrintSettings;
using System.Web.Services;
using System.Web.Services.Protocols;
using System.Web.Security;
using TaxisDrv.Backup;
using TalterixPosLib;
using TaxisDrv.Iface;
using System.Xml.XPath;
using TaxisDrvAPI;
using TaxisDrvAPI.PowerShift.V2;

namespace TaxisDrvAPI {
    public partial class TaxisDrvAPI 
    {
        #region IntervalovaUzavierka


        /// <summary>
        /// Computes an interval closure by scanning fiscal store blocks from newest to oldest
        /// between two block-id bounds, using stamp dates to skip blocks after DatumDo and to stop
        /// at the first block before DatumOd. Tallies go into a new IntervalovaUzavierka, which is
        /// then rendered through IntervalovaUzavierka. Any exception during the scan returns an
        /// error status and nothing is rendered.
        /// </summary>
        private IntervalovaUzavierkaStatus xr(IntervalovaUzavierkaPars par)
        {
            // ziskat info
            var uzavierka = new IntervalovaUzavierka
            {
                DatumUzavierkyOd = par.DatumOd,
                DatumUzavierkyDo = par.DatumDo,
                PoslednyBlok = -1,
                DatumVytvorenia = DateTime.Now
            };
            // The VAT breakdown container exists only when RozpisDph is requested, and only
            // PokladnicnyDoklad blocks add rows to it further down.
            if (par.RozpisDph)
            {
                uzavierka.RozpisPD = new DennaUzavierkaRozpis(par.DatumDo);
            }

            try
            {
                GetCHDU().CreateMessageStamp();
                // StartChduID is the lowest block the scan may reach, and when positive it is also
                // passed as the reference id for locating the last block in the period.
                ChduStoredInfo chdustoredinfo = GetCHDU().GetChduStoredInfo();
                long lastblockid = 0;
                long firstblockid = 0;
                if (chdustoredinfo != null && chdustoredinfo.StartChduID > 0)
                {
                    // nacitat referencny block
                    lastblockid = chdustoredinfo.StartChduID;
                }
                // The starting point is the last block in the date range, capped by the caller's
                // maximum block id; for example a found id of 620 with a maximum of 500 starts the
                // walk at 500.
                long curblockid = IntervalovaUzavierkaLastBlockId(GetCHDU(), par.DatumOd, par.DatumDo, lastblockid);
                if (par.GetMaxBlockId() < curblockid)
                {
                    curblockid = par.GetMaxBlockId();
                }
                // The lower bound starts at the stored start id and is raised to the caller's
                // minimum when that is higher, so the scan never goes below either limit.
                firstblockid = chdustoredinfo.StartChduID;

                if (firstblockid < par.GetMinBlockId())
                {
                    firstblockid = par.GetMinBlockId();
                }
                // MaxValue marks that no block has been examined yet; the date lookup at the end
                // of the loop checks for it.
                Int64 lastcheck = Int64.MaxValue;
                MessageStampBlock msb;
                ChduBlockIndex blockindex;
                MessageStampBlock stampblock;
                // Remembers the highest block id of the walk, so that the fallback after the loop
                // can read it when no in-range stamp was found.
                long firstblockidinperiod = curblockid;
                // The bound is exclusive, so the block whose id equals firstblockid is never
                // examined; with firstblockid 10 and curblockid 13, single-block messages 13, 12
                // and 11 are visited.
                while (curblockid > firstblockid)
                {
                    lastcheck = curblockid;
                    blockindex = GetCHDU().ReadBlockIndex(curblockid);
                    bool blockread = false;
                    // Only stamp messages of these six types are read and tallied; every other
                    // block falls through to the generic step-back below.
                    if (blockindex.IsStampMessage)
                    {
                        if (blockindex.MessageType == EMessageType.Debet || blockindex.MessageType == EMessageType.Credit || blockindex.MessageType == EMessageType.PrintStub || blockindex.MessageType == EMessageType.PrintStubNotLogged || blockindex.MessageType == EMessageType.Action || blockindex.MessageType == EMessageType.NewFiscalCodeCheckMessage)
                        {
                            msb = GetCHDU().ReadStampBlock(curblockid);
                            if (msb != null)
                            {
                                if (msb.Stamp != null)
                                {
                                    // Because the walk goes from newer to older blocks, the first
                                    // stamp dated before DatumOd ends the whole scan.
                                    if (msb.Stamp.Date < par.DatumOd)
                                    {
                                        break; // this and any previous block are before start date 
                                    }
                                    else if (msb.Stamp.Date > par.DatumDo)
                                    {
                                        // A stamp newer than DatumDo is skipped by stepping back
                                        // over all blocks of its message; a block count of 0 is
                                        // treated as 1, so the loop always makes progress.
                                        curblockid -= (msb.MessageBlockNumber == 0 ? 1 : msb.MessageBlockNumber);
                                        continue; // this and any next block are after end date 
                                    }
                                    #region Platidlo - vklad, vyber, pokladnicny doklad, uhrada faktury, ...
                                    // Debet stamps go to the Prihlasene tallies and Credit stamps
                                    // to the Neprihlasene tallies; each tally bumps a count or
                                    // adds the amount, and also keeps the stamp in the matching
                                    // list.
                                    switch (msb.Stamp.GetReceiptType())
                                    {
                                        #region Vklad
                                        case EReceiptType.Vklad:
                                            if (msb.MessageType == EMessageType.Debet)
                                            {
                                                uzavierka.PocetPrihlasene.Vklad++;
                                                uzavierka.PocetPrihlasene.PlatidlaVklad.Add(msb.Stamp);

                                                uzavierka.SumaPrihlasene.Vklad += msb.Stamp.Amount;
                                                uzavierka.SumaPrihlasene.PlatidlaVklad.Add(msb.Stamp);
                                            }
                                            else if (msb.MessageType == EMessageType.Credit)
                                            {
                                                uzavierka.PocetNeprihlasene.Vklad++;
                                                uzavierka.PocetNeprihlasene.PlatidlaVklad.Add(msb.Stamp);

                                                uzavierka.SumaNeprihlasene.Vklad += msb.Stamp.Amount;
                                                uzavierka.SumaNeprihlasene.PlatidlaVklad.Add(msb.Stamp);
                                            }
                                            break;
                                        #endregion
                                        #region Vyber
                                        case EReceiptType.Vyber:
                                            if (msb.MessageType == EMessageType.Debet)
                                            {
                                                uzavierka.PocetPrihlasene.Vyber++;
                                                uzavierka.PocetPrihlasene.PlatidlaVyber.Add(msb.Stamp);

                                                uzavierka.SumaPrihlasene.Vyber += msb.Stamp.Amount;
                                                uzavierka.SumaPrihlasene.PlatidlaVyber.Add(msb.Stamp);
                                            }
                                            else if (msb.MessageType == EMessageType.Credit)
                                            {
                                                uzavierka.PocetNeprihlasene.Vyber++;
                                                uzavierka.PocetNeprihlasene.PlatidlaVyber.Add(msb.Stamp);

                                                uzavierka.SumaNeprihlasene.Vyber += msb.Stamp.Amount;
                                                uzavierka.SumaNeprihlasene.PlatidlaVyber.Add(msb.Stamp);
                                            }
                                            break;
                                        #endregion
                                        #region PokladnicnyDoklad
                                        case EReceiptType.PokladnicnyDoklad:
                                            if (msb.MessageType == EMessageType.Debet)
                                            {
                                                uzavierka.PocetPrihlasene.PokladnicnyDoklad++;
                                                uzavierka.PocetPrihlasene.PlatidlaPokladnicnyDoklad.Add(msb.Stamp);

                                                uzavierka.SumaPrihlasene.PokladnicnyDoklad += msb.Stamp.Amount;
                                                uzavierka.SumaPrihlasene.PlatidlaPokladnicnyDoklad.Add(msb.Stamp);
                                            }
                                            else if (msb.MessageType == EMessageType.Credit)
                                            {
                                                uzavierka.PocetNeprihlasene.PokladnicnyDoklad++;
                                                uzavierka.PocetNeprihlasene.PlatidlaPokladnicnyDoklad.Add(msb.Stamp);

                                                uzavierka.SumaNeprihlasene.PokladnicnyDoklad += msb.Stamp.Amount;
                                                uzavierka.SumaNeprihlasene.PlatidlaPokladnicnyDoklad.Add(msb.Stamp);
                                            }
                                            // The breakdown reads the full message for this block,
                                            // because the stamp block carries no VAT lines.
                                            if (par.RozpisDph)
                                            {
                                                ChduMessage chdumessage = GetCHDU().ReadMessage(curblockid);
                                                TaxisDrv.WebClient.DataMessage datamessage = new TaxisDrv.WebClient.DataMessage(chdumessage.Request,
                                                                            chdumessage.Response,
                                                                            chdumessage.PrintMessage,
                                                                            chdumessage.Stamp);

                                                if (datamessage != null)
                                                {
                                                    var rekapitulacia = datamessage.getRekapitulaciaDPH();
                                                    int rozpisy = 0;
                                                    if (rekapitulacia != null)
                                                    {
                                                        foreach (var taxisdrvitem in rekapitulacia.GetRozpisDPH())
                                                        {
                                                            rozpisy++;
                                                            uzavierka.RozpisPD.Add(new PolozkaRozpisuDPH()
                                                            {
                                                                Uroven = taxisdrvitem.Uroven.ConvertToEnum(UrovenDPH.B),
                                                                Sadzba = taxisdrvitem.Sadzba,
                                                                Zaklad = taxisdrvitem.Zaklad,
                                                                DPH = taxisdrvitem.DPH
                                                            });
                                                        }
                                                    }
                                                    // When the message has no breakdown lines and
                                                    // predates the VAT change date, three fixed rows are
                                                    // built from the message totals: 0 % tax-free, 20 %
                                                    // basic and 10 % reduced; an empty field counts as
                                                    // "0".
                                                    if (rozpisy == 0
                                                        && datamessage.createDateDT < TaxisDrv.Common.TaxisDrvPovoleneSadzbyDPH.GetDatumZmenyDPH())
                                                    {
                                                        uzavierka.RozpisPD.Add(new PolozkaRozpisuDPH
                                                        {
                                                            Uroven = UrovenDPH.B,
                                                            Sadzba = 0,
                                                            Zaklad = TaxisDrv.WebClient.MessageUtils.getDoubleFromString(String.IsNullOrEmpty(datamessage.getTaxFreeAmount()) ? "0" : datamessage.getTaxFreeAmount()),
                                                            DPH = 0
                                                        });
                                                        uzavierka.RozpisPD.Add(new PolozkaRozpisuDPH
                                                        {
                                                            Uroven = UrovenDPH.H,
                                                            Sadzba = 20,
                                                            Zaklad = TaxisDrv.WebClient.MessageUtils.getDoubleFromString(String.IsNullOrEmpty(datamessage.getTaxBaseBasic()) ? "0" : datamessage.getTaxBaseBasic()),
                                                            DPH = TaxisDrv.WebClient.MessageUtils.getDoubleFromString(String.IsNullOrEmpty(datamessage.getBasicVatAmount()) ? "0" : datamessage.getBasicVatAmount())
                                                        });
                                                        uzavierka.RozpisPD.Add(new PolozkaRozpisuDPH
                                                        {
                                                            Uroven = UrovenDPH.D1,
                                                            Sadzba = 10,
                                                            Zaklad = TaxisDrv.WebClient.MessageUtils.getDoubleFromString(String.IsNullOrEmpty(datamessage.getTaxBaseReduced()) ? "0" : datamessage.getTaxBaseReduced()),
                                                            DPH = TaxisDrv.WebClient.MessageUtils.getDoubleFromString(String.IsNullOrEmpty(datamessage.getReducedVatAmount()) ? "0" : datamessage.getReducedVatAmount())
                                                        });
                                                    }
                                                }
                                            }
                                            break;
                                        #endregion
                                        #region UhradaFaktury
                                        case EReceiptType.UhradaFaktury:
                                            if (msb.MessageType == EMessageType.Debet)
                                            {
                                                uzavierka.PocetPrihlasene.UhradaFaktury++;
                                                uzavierka.PocetPrihlasene.PlatidlaUhradaFaktury.Add(msb.Stamp);

                                                uzavierka.SumaPrihlasene.UhradaFaktury += msb.Stamp.Amount;
                                                uzavierka.SumaPrihlasene.PlatidlaUhradaFaktury.Add(msb.Stamp);
                                            }
                                            else if (msb.MessageType == EMessageType.Credit)
                                            {
                                                uzavierka.PocetNeprihlasene.UhradaFaktury++;
                                                uzavierka.PocetNeprihlasene.PlatidlaUhradaFaktury.Add(msb.Stamp);

                                                uzavierka.SumaNeprihlasene.UhradaFaktury += msb.Stamp.Amount;
                                                uzavierka.SumaNeprihlasene.PlatidlaUhradaFaktury.Add(msb.Stamp);
                                            }
                                            break;
                                        #endregion
                                        #region Oprava
                                        // Corrections count only when they arrive as Action
                                        // messages; the sum is increased by the stamp amount the
                                        // same way as for payments.
                                        case EReceiptType.Oprava:
                                            if (msb.MessageType == EMessageType.Action)
                                            {
                                                uzavierka.PocetPrihlasene.Oprava++;
                                                uzavierka.PocetPrihlasene.PlatidlaOprava.Add(msb.Stamp);

                                                uzavierka.SumaPrihlasene.Oprava += msb.Stamp.Amount;
                                                uzavierka.SumaPrihlasene.PlatidlaOprava.Add(msb.Stamp);
                                            }
                                            break;
                                        #endregion
                                        #region Zamena platidla
                                        case EReceiptType.ZamenaPlatidla:
                                            // A payment exchange adds to the count and to both
                                            // stamp lists, but changes no amount, since money only
                                            // moves between payment methods.
                                            if (msb.MessageType == EMessageType.NewFiscalCodeCheckMessage)
                                            {
                                                uzavierka.PocetPrihlasene.Zamena++;
                                                uzavierka.PocetPrihlasene.PlatidlaZamena.Add(msb.Stamp);
                                                uzavierka.SumaPrihlasene.PlatidlaZamena.Add(msb.Stamp);
                                            }

                                            break;
                                        #endregion
                                        #region Stav poloha
                                        // Position documents are only counted, split into logged
                                        // and not-logged print stubs; no stamp or amount is
                                        // recorded.
                                        case EReceiptType.VypisovaciDoklad:
                                            if (msb.MessageType == EMessageType.PrintStub)
                                            {
                                                uzavierka.PocetPrihlasene.Poloha++;
                                            }
                                            else if (msb.MessageType == EMessageType.PrintStubNotLogged)
                                            {
                                                uzavierka.PocetNeprihlasene.Poloha++;
                                            }
                                            break;
                                            #endregion
                                    }
                                    #endregion

                                    #region Konecny zostatok
                                    // The first in-range stamp met while walking backwards is the
                                    // newest one, so it alone sets the closing balances;
                                    // PoslednyBlok = -1 is the sign that none has been set yet.
                                    if (uzavierka.PoslednyBlok == -1) {
                                        // posledny block
                                        uzavierka.PoslednyBlok = curblockid;
                                        uzavierka.KonecnyZostatok = msb.Stamp.Total_P1;
                                        uzavierka.KonecnyZostatok_P2 = msb.Stamp.Total_P2;
                                        uzavierka.KonecnyZostatok_P3 = msb.Stamp.Total_P3;
                                        uzavierka.KonecnyZostatok_P4 = msb.Stamp.Total_P4;
                                        uzavierka.KonecnyZostatok_P5 = msb.Stamp.Total_P5;
                                        // An open upper date (DateTime.MaxValue) is replaced by
                                        // the date of the newest stamp actually found.
                                        if (par.DatumDo == DateTime.MaxValue) {
                                            uzavierka.DatumUzavierkyDo = msb.Stamp.Date;
                                        }
                                    }
                                    #endregion
                                    #region Pociatocny zostatok
                                    // prvy block
                                    uzavierka.PrvyBlok = curblockid;
                                    // These fields are overwritten for every in-range stamp, so
                                    // the values that remain come from the oldest one. The balance
                                    // before that block is its total minus its amount, and P1 also
                                    // adds Vydavok back; for example Total_P1 150, Amount_P1 30
                                    // and Vydavok 0 give 120.
                                    uzavierka.PociatocnyZostatok = msb.Stamp.Total_P1 - msb.Stamp.Amount_P1 + msb.Stamp.Vydavok;
                                    uzavierka.PociatocnyZostatok_P2 = msb.Stamp.Total_P2 - msb.Stamp.Amount_P2;
                                    uzavierka.PociatocnyZostatok_P3 = msb.Stamp.Total_P3 - msb.Stamp.Amount_P3;
                                    uzavierka.PociatocnyZostatok_P4 = msb.Stamp.Total_P4 - msb.Stamp.Amount_P4;
                                    uzavierka.PociatocnyZostatok_P5 = msb.Stamp.Total_P5 - msb.Stamp.Amount_P5;
                                    // With an open lower date, the start date follows each
                                    // processed stamp and ends at the date of the oldest stamp
                                    // included.
                                    if (par.DatumOd == DateTime.MinValue) {
                                        uzavierka.DatumUzavierkyOd = msb.Stamp.Date;
                                    }
                                    #endregion
                                }
                                // This step back also runs when the stamp is null, so a block
                                // without a stamp is skipped rather than read again.
                                curblockid -= (msb.MessageBlockNumber == 0 ? 1 : msb.MessageBlockNumber); // block containing chdu message has the same size as message
                            }
                            else
                            {
                                // When the stamp block cannot be read, the block count from the
                                // index is used instead, again with 0 treated as 1.
                                curblockid -= (blockindex.BlockNumber == 0 ? 1 : blockindex.BlockNumber);
                            }
                            blockread = true;
                        }
                    }// inak preskoc
                    // Blocks that were not tallied are skipped by their index block count, or by
                    // one when no index was returned.
                    if (!blockread)
                    {
                        if (blockindex != null)
                        {
                            curblockid -= (blockindex.BlockNumber == 0 ? 1 : blockindex.BlockNumber); // block containing chdu message has the same size as message
                        }
                        else
                        {
                            curblockid -= 1;
                        }
                    }

                    // With an open lower date but an explicit minimum block id, the start date is
                    // taken from the message of the block just examined. Read errors are ignored,
                    // so the previous start date stays.
                    if (par.DatumOd == DateTime.MinValue
                        && par.GetMinBlockId() != Int64.MinValue
                        && lastcheck != Int64.MaxValue
                        && lastcheck != -1)
                    {
                        try
                        {
                            var fm = GetCHDU().ReadMessage(lastcheck);
                            if (fm != null && fm.Stamp != null)
                            {
                                uzavierka.DatumUzavierkyOd = fm.Stamp.Date;
                            }
                        }
                        catch( Exception)
                        {
                            // preskoc
                        }
                    }
                }
                // When no in-range stamp was found, the starting block supplies both the opening
                // and closing balances, so the interval shows no movement between them.
                if (uzavierka.PoslednyBlok == -1)
                {
                    stampblock = GetCHDU().ReadStampBlock(firstblockidinperiod);
                    if (stampblock != null)
                    {
                        // posledny block
                        uzavierka.PoslednyBlok = firstblockidinperiod;
                        uzavierka.KonecnyZostatok = stampblock.Stamp.Total_P1;
                        uzavierka.KonecnyZostatok_P2 = stampblock.Stamp.Total_P2;
                        uzavierka.KonecnyZostatok_P3 = stampblock.Stamp.Total_P3;
                        uzavierka.KonecnyZostatok_P4 = stampblock.Stamp.Total_P4;
                        uzavierka.KonecnyZostatok_P5 = stampblock.Stamp.Total_P5;
                        if (par.DatumDo == DateTime.MaxValue)
                        {
                            uzavierka.DatumUzavierkyDo = stampblock.Stamp.Date;
                        }
                        // prvy block
                        uzavierka.PrvyBlok = curblockid;
                        uzavierka.PociatocnyZostatok = stampblock.Stamp.Total_P1;
                        uzavierka.PociatocnyZostatok_P2 = stampblock.Stamp.Total_P2;
                        uzavierka.PociatocnyZostatok_P3 = stampblock.Stamp.Total_P3;
                        uzavierka.PociatocnyZostatok_P4 = stampblock.Stamp.Total_P4;
                        uzavierka.PociatocnyZostatok_P5 = stampblock.Stamp.Total_P5;

                    }
                }
            }
            catch (Exception ex)
            {
                // Errors from reading the store end the call here, and the report is neither
                // rendered nor printed.
                return new IntervalovaUzavierkaStatus(ex);
            }
            
            // Interval closures reuse the daily closure template and add no extra print
            // parameters.
            var stat = IntervalovaUzavierka(uzavierka, par.TlacVystup, Consts.DednaUzavierkaSablonaId, null, par.Printer);

            return stat;
        }



        /// <summary>
        /// Vytlaci dennu uzavierku, volitelne tlaci aj HTML vystup vrati v sprave PD
        /// </summary>
        /// <param name="uzavierka"></param>
        /// <param name="tlacvystup">HTML alebo tlac PD blokov</param>
        /// <param name="sablonaid">Id sablony podla ktorej sa vytvori HTML vystup</param>  
        /// <param name="printparams">parametre pre vytvurenie HTML</param>
        /// <returns></returns>
        private IntervalovaUzavierkaStatus IntervalovaUzavierka(IntervalovaUzavierka uzavierka, TlacVystup tlacvystup, String sablonaid, PrintParams printparams, String printer)
        {
            // The status always carries the computed closure, even when nothing is printed or when
            // rendering fails.
            IntervalovaUzavierkaStatus status = new IntervalovaUzavierkaStatus
            {
                Uzavierka = uzavierka
            };
            // With netlacit the closure is returned as data only, with no template call.
            if (tlacvystup != TlacVystup.netlacit)
            {
                //Vytvorenie parametrov pre tlac.
                PrintParams pp = new PrintParams();
                // Base print parameters come from the closure itself; caller-supplied parameters
                // are added afterwards through pp.Add.
                uzavierka.PrintParams(pp, xd, wl.GetPayments());
                if (printparams != null)
                {
                    pp.Add(printparams);
                }
                //tlacenie HTML cez webovu sablonu
                TaxisDrvAPITlacTextParams par = new TaxisDrvAPITlacTextParams
                {
                    SablonaId = sablonaid,
                    PrintParams = pp,
                    TlacVystup = tlacvystup
                };
                try
                {
                    String html = par.ToJSTaxisDrvDefinitions();
                    // The TlacVystup value is cast directly to TaxisDrvPrintOptions, so the two
                    // enums are matched by their underlying numeric values. Rendering errors are
                    // swallowed, so a failed print still returns the closure without HTML.
                    status.HTML = wl.PrintTextTemplated(html, (global::TaxisDrv.TaxisDrvPrintOptions)(tlacvystup), EMessageType.PrintDenna, printer);
                }
                catch (Exception) { }
            }
            return status;
        }

        #endregion


        #region PredbeznaUzavierka

        /// <summary>
        /// Produces the preliminary closure either through CallREST, when xg is set, or locally.
        /// Locally it initialises, fetches the closure, checks that data came back and optionally
        /// prints it with the preliminary template.
        /// </summary>
        private PredbeznaUzavierkaStatus xr(PredbeznaUzavierkaPars par)
        {

            if( xg != null)
            {
                // This return happens before the try, so the REST path skips the AutoCloseChduPort
                // call in the finally block.
                return (PredbeznaUzavierkaStatus)this.CallREST(par);
            }
            try
            {

              
                // Initialisation must happen before PredbeznaUzavierkaBC and the printing below,
                // which use wl.
                EnsureTaxisInit();

                PredbeznaUzavierkaStatus status = PredbeznaUzavierkaBC();

                if (status.OK == false)
                {
                    return status;
                }
                // A successful status without closure data becomes error 4022, so callers can rely
                // on DennaUzavierka being set whenever OK is true.
                if (status.DennaUzavierka == null)
                {
                    var st = new PredbeznaUzavierkaStatus();
                    st.OK = false;
                    st.ErrorCode = 4022;
                    st.Message = "DennaUzavierka nevratila ziadne data";
                    return st;
                }

                // Printing is optional, and only the HTML from the print status is copied back;
                // the print status's own error fields are not merged in.
                if( par.TlacVystup != TlacVystup.netlacit)
                {
                    var stat1 = TlacUzavierky(status.DennaUzavierka, par.TlacVystup, true, par.Printer);
                    status.HTML = stat1.HTML;
                }
                return status;

            }
            finally
            {
                // Runs on every local exit, including the early returns above.
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }
        #endregion

        #region TlacUzavierky

        /// <summary>
        /// Vytlaci dennu ci uzavierku v zavislosti od parametra predbeznaUzavierka. Volitelne tlaci aj HTML vystup vrati v sprave PD
        /// </summary>
        /// <param name="uzavierka"></param>
        /// <param name="tlacvystup">HTML alebo tlac PD blokov</param>
        /// <param name="predbeznaUzavierka"></param>
        /// <param name="printer"></param>
        /// <returns></returns>
        private TlacUzavierkyStatus TlacUzavierky(DennaUzavierka uzavierka, TlacVystup tlacvystup, bool predbeznaUzavierka, String printer)
        {
            // Renders a daily or preliminary closure: parameters come from the closure, and the
            // flag picks the template id.
            PrintParams pp = new PrintParams();
            uzavierka.PrintParams(pp, xd, wl.GetPayments());

            //tlacenie HTML cez webovu sablonu
            TaxisDrvAPITlacTextParams par = new TaxisDrvAPITlacTextParams
            {
                SablonaId = predbeznaUzavierka ? Consts.PredbeznaUzavierkaSablonaId : Consts.DednaUzavierkaSablonaId,
                PrintParams = pp,
                TlacVystup = tlacvystup
            };
            // Unlike the interval rendering, any exception here is turned into an error status
            // instead of being ignored.
            try
            {
                String html = par.ToJSTaxisDrvDefinitions();
                string html2 = wl.PrintTextTemplated(html, (global::TaxisDrv.TaxisDrvPrintOptions)(par.TlacVystup), EMessageType.PrintDenna, printer);
                var st = new TlacUzavierkyStatus();
                st.HTML = html2;
                return st;
            }
            catch (Exception ex)
            {
                return new TlacUzavierkyStatus(ex);
            }
        }
        #endregion

        #region IsTaxisReady
        /// <summary>
        /// Vrati status zariadenia.
        /// </summary>
        /// <returns></returns>
        private TaxisDrvAPIStatus xr(IsTaxisReadyParams par)
        {
            // A negative MaxRozdielDatumov turns off the clock comparison, and a Datum of
            // DateTime.MinValue skips it as well.
            if (par.MaxRozdielDatumov >= 0 )
            {
                // skontrolovat rozdiel casu
                try
                {


                    if( par.Datum != DateTime.MinValue)
                    {

                        // The difference is caller time minus local time, and its sign is dropped
                        // by Math.Abs before it is compared or reported.
                        TimeSpan diff = par.Datum - DateTime.Now;

                        if( Math.Abs(diff.TotalSeconds) > par.MaxRozdielDatumov)
                        {
                            string message = "Zadaný čas sa lýši od aktuálneho o:";
                            // Only the largest nonzero whole unit is reported, truncated toward
                            // zero; a caller 2 h 30 min ahead gives " 2 hod". A difference under
                            // one second adds no unit.
                            if( Math.Abs((int)diff.TotalDays) > 0 )
                            {
                                message += String.Format(" {0} d",Math.Abs((int)diff.TotalDays));
                            } else if (Math.Abs((int)diff.TotalHours) > 0)
                            {
                                message += String.Format(" {0} hod", Math.Abs((int)diff.TotalHours));
                            }
                            else if (Math.Abs((int)diff.TotalMinutes) > 0)
                            {
                                message += String.Format(" {0} min", Math.Abs((int)diff.TotalMinutes));
                            }
                            else if (Math.Abs((int)diff.TotalSeconds) > 0)
                            {
                                message += String.Format(" {0} s", Math.Abs((int)diff.TotalSeconds));
                            }

                            TaxisDrvAPIStatus error = new TaxisDrvAPIStatus();
                            error.OK = false;
                            error.ErrorCode = 5003;
                            error.Message = message;

                            return error;
                        }


                    }
                }
                catch(Exception ex)
                {
                    // Any failure during the comparison is reported as code 8888 with the
                    // exception text.
                    TaxisDrvAPIStatus error = new TaxisDrvAPIStatus();
                    error.OK = false;
                    error.ErrorCode = 8888;
                    error.Message = ex.Message;

                    return error;
                }
            }
            TaxisDrvStatusResult status = wl.GetStatus(par.Printer);

            // Bit 0 of WarningCode on an otherwise successful device status is turned into a
            // failure with ErrorCode 1. For example, WarningCode 3 fails, while 2 still passes.
            if ( status != null && status.ErrorCode == ErrorConstants.ERR_SUCCESS && (status.WarningCode & 1) ==  1)
            {
                status.OK = false;
                status.ErrorCode = 1;
            }

            return new TaxisDrvAPIStatus(status);
        }

        /// <summary>
        /// Vrati status zariadenia.
        /// </summary>
        /// <returns></returns>
        private TaxisDrvAPIStatus GetTaxisStatus()
        {
            try
            {
                TaxisDrvAPIStatus stat = null;

                // Initialisation runs first, and on failure its status is returned without
                // querying the device.
                TaxisStatus init = InitTaxisBC(true);
                if (!init.OK)
                {
                    stat = new TaxisDrvAPIStatus(init);
                }
                else
                {

                    stat = new TaxisDrvAPIStatus(wl.GetStatus());
                }


                // UserMessage is copied onto the status on both the init-failure and the success
                // path.
                stat.UserMessage = UserMessage;
                return stat;
            }
            catch (Exception ex)
            {
                return new TaxisDrvAPIStatus(ex);
            } finally
            {
                if( wl != null )
                {
                    wl.AutoCloseChduPort();
                }
            }
        }
        #endregion

        #region Nastavenia

     

        #region NastavTlaciaren
        /// <summary>
        /// Nastavi rychlost tlace a kontrolu tlaciarne pred tlacom
        /// </summary>
        /// <param name="par">Nastavovacie parametre</param>
        /// <returns></returns>
        private TaxisStatus NastavTlaciaren(TaxisNastavTlaciarentParams par)
        {
            try
            {
                // Baud rate is set before the ready-check flag, so a failure on the first call
                // leaves the second unchanged.
                GetCHDU().SetPrinterBaudRate(par.Rychlost);
                GetCHDU().SetPrinterCheckReady(par.KontrolovatPripojenie);

                TaxisStatus stat = new TaxisStatus();
                stat.OK = true;
                stat.ErrorCode = ErrorConstants.ERR_SUCCESS;
                stat.Message = String.Empty;
                return stat;
            }
            catch (TaxisDrvException tex)
            {
                TaxisStatus stat = new TaxisStatus();
                stat.OK = false;
                stat.ErrorCode = tex.ErrorCode;
                stat.Message = tex.Message;
                return stat;
            }
            catch (Exception ex)
            {
                TaxisStatus stat = new TaxisStatus();
                stat.OK = false;
                stat.ErrorCode = -1;
                stat.Message = ex.Message;
                return stat;
            }
            finally
            {
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }
        #endregion

        #region NastavRS232
        /// <summary>
        /// Nastavi rychlost komunikacie RS232.
        /// </summary>
        /// <param name="par">Nastavovacie parametre</param>
        /// <returns></returns>
        private TaxisStatus NastavSeriovhuRychlostRS232(TaxisNastavRS232Params par)
        {
            try
            {
                // Any exception is wrapped in the status instead of being thrown to the caller.
                GetCHDU().SetBaudRateRS232(par.Rychlost);
                TaxisStatus stat = new TaxisStatus();
                stat.OK = true;
                stat.ErrorCode = ErrorConstants.ERR_SUCCESS;
                stat.Message = String.Empty;
                return stat;
            }
            catch (Exception ex)
            {
                return new TaxisStatus(ex);
            }
        }
        #endregion

        #endregion

        #region Info o verzii

        /// <summary>
        /// Reports the FileVersion resource of the running assembly's file, which is read from disk
        /// and may differ from its AssemblyVersion.
        /// </summary>
        public static string GetAssemblyVersion()
        {
            return getAssemblyVersion(Assembly.GetExecutingAssembly());
        }

        /// <summary>
        /// Works for any loaded assembly, but it needs a Location path, which
        /// FileVersionInfo.GetVersionInfo reads.
        /// </summary>
        internal static string getAssemblyVersion(Assembly sa)
        {
            System.Diagnostics.FileVersionInfo fileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(sa.Location);
            return fileVersionInfo.FileVersion;
        }


        /// <summary>
        /// Returns the folder holding the running assembly, taken from its Location.
        /// </summary>
        public static string GetAssemblyPath()
        {
            Assembly thisExe;
            thisExe = System.Reflection.Assembly.GetExecutingAssembly();

            return Path.GetDirectoryName(thisExe.Location);
        }
        #endregion

        /// <summary>
        /// Moves an amount between two payment methods of the same currency. It writes a correction
        /// message to the fiscal store and then prints a receipt from the exchange template. The
        /// store write happens before printing, so a print failure still returns the write result.
        /// </summary>
        private TaxisZamenaPlatidlaStatus xr( TaxisZamenaPlatidlaParams par)
        {
            try
            {
                EnsureTaxisInit();

                TaxisDrv.Print.PrintSettings.PaymentDefs plats = wl.GetPayments();

                // The enum values of ZobratZ and VlozitDo are used directly as indexes into
                // GetPayment.
                PaymentDef from = plats.GetPayment((int)par.ZobratZ);
                PaymentDef to = plats.GetPayment((int)par.VlozitDo);

                // Moving money between different currencies is refused with code 8014 before
                // anything is written.
                if ( from.Currency != to.Currency)
                {
                    TaxisZamenaPlatidlaStatus tzstat = new TaxisZamenaPlatidlaStatus();
                    tzstat.OK = false;
                    tzstat.ErrorCode = 8014;
                    tzstat.Message = string.Format("Platidlo z a do musli byt rovnakej meny. {0} != {1}", from.Currency, to.Currency);
                    return tzstat;
                }

                CorrectMessagePayment cp = new CorrectMessagePayment( par);

                // The correction is written before any printing, so it exists in the store even
                // when the receipt cannot be printed.
                ChduResultWriteBlock result =  GetCHDU().WriteCorrectMessage(cp, false);

                PrintParams pp = new PrintParams();
                pp.AddPrintParam(Consts.PRINTDATE_KEY, DateTime.Now.ToString(Consts.PRINTDATE_FORMAT));
                pp.AddPrintParam(Consts.PRINTTIME_KEY, DateTime.Now.ToString(Consts.PRINTTIME_FORMAT));

                pp.AddPrintParam(Consts.NAZOV_PLATIDLA_Z_KEY, from.Payment);
                // The source method shows the amount negated and the target shows it positive; for
                // example an amount of 25 prints as -25 from and 25 to, in PLATIDLO_CASTKA_FORMAT.
                pp.AddPrintParam(Consts.CASTKA_Z_KEY, (-1 * cp.GetAmount()).ToString(Consts.PLATIDLO_CASTKA_FORMAT));
                pp.AddPrintParam(Consts.MENA_Z_KEY, from.Currency);

                pp.AddPrintParam(Consts.NAZOV_PLATIDLA_DO_KEY, to.Payment);
                pp.AddPrintParam(Consts.CASTKA_DO_KEY, cp.GetAmount().ToString(Consts.PLATIDLO_CASTKA_FORMAT));
                pp.AddPrintParam(Consts.MENA_DO_KEY, to.Currency);

                pp.AddPrintParam(Consts.COMMENT_KEY, par.Dovod);

                //tlacenie HTML cez webovu sablonu
                TaxisDrvAPITlacTextParams templPars = new TaxisDrvAPITlacTextParams()
                {
                    SablonaId = Consts.ZamenaPlatidlaSablonaId,
                    PrintParams = pp,
                    TlacVystup = par.TlacVystup
                };

                string html = String.Empty;
                try
                {
                    // A print failure returns the write result without HTML rather than an error,
                    // because the correction has already been stored.
                    html = wl.PrintTextTemplated(templPars.ToJSTaxisDrvDefinitions(), (global::TaxisDrv.TaxisDrvPrintOptions)(templPars.TlacVystup), EMessageType.ChangePaymentMethodMessage, templPars.Printer);
                }
                catch (Exception) {
                    return new TaxisZamenaPlatidlaStatus(result);
                }

                TaxisZamenaPlatidlaStatus zpstat = new TaxisZamenaPlatidlaStatus(result);
                zpstat.HTML = html;

                return zpstat;
            }finally
            {
                // The port is closed on every exit, including the currency mismatch and
                // print-failure returns.
                if (wl != null)
                {
                    wl.AutoCloseChduPort();
                }
            }
        }
    }
}
