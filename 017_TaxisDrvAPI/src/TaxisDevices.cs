/*
 * Routes point-of-sale device operations (card payments, voids, refunds, terminal closings, scale
 * readings, scale commands and barcode scanning) either to CallRest, when REST settings are
 * present, or to local device calls. Each local variant wraps its device call in try/catch and
 * turns a failure into a status object that carries the exception. Terminal operations build a
 * TaxisPosTerminalStatus from the PosResponse and may render receipts through PrintReceipt, which
 * can store HTML back on that status. Scanner registration keeps a list of target URLs, and
 * OnScanned forwards each scanned code by HTTP to every entry. Scale and platform access are
 * serialized through static locks.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using TalterixPosLib;
using TaxisDrv;
using System.Net;
using System.IO;

namespace TaxisDrvAPI
{
    public class TaxisDevices {
        /// <summary>
        /// Owning API object, used for trace output and for the print component that PrintReceipt
        /// calls.
        /// </summary>
        private TaxisDrvAPI api;
        /// <summary>
        /// Null means nothing is registered. The first registration creates the list and hooks
        /// OnScanned, and removing the last entry resets it to null, so a later registration hooks
        /// OnScan again.
        /// </summary>
        private List<TaxisRegistrujSkenerParams> registeredScanners;
        /// <summary>
        /// When this is non-null, every dispatching method except TerminalIsAlive takes the
        /// CallRest branch instead of the local device call.
        /// </summary>
        private TaxisDrvAPIRestSvcSettings restSvcSettings;
        public TaxisDevices(TaxisDrvAPI api){
            this.api = api;
        }
        /// <summary>
        /// Static, so the serialization holds across every TaxisDevices instance in the process,
        /// not just within one object.
        /// </summary>
        internal static readonly object ScaleLock = new object();
        internal static readonly object PlatformLock = new object();
        internal static readonly object TerminalLock = new object();
        internal static readonly object ScannerLock = new object();
        /// <summary>
        /// The parameter object must implement IRestApiParams, which supplies the REST action and
        /// the response type; any other object fails the cast with InvalidCastException.
        /// </summary>
        private object CallRest(object i) {
            string action = ((IRestApiParams)i).GetRestAction();
            Type responseType = ((IRestApiParams)i).GetResponseType();
            return CallRest(i, action, responseType);
        }
        private object CallRest(object i,string action,Type responseType){
            return null;
        }
        internal TaxisDrvAPI GetApi() {
            return api;
        }
        /// <summary>
        /// The same dispatch repeats in the methods below: with REST settings the params go to
        /// CallRest and the result is cast to the status type, otherwise the matching Local method
        /// runs.
        /// </summary>
        internal TaxisPosTerminalStatus PlatbaKartou(TaxisPlatbaKartouParams i) {
            if (restSvcSettings != null) {
                return (TaxisPosTerminalStatus)CallRest((object)i);
            } else return PlatbaKartouLocal(i);
        }
        internal TaxisPosTerminalStatus StornoPlatby(TaxisStornoPlatbyParams i) {
            if (restSvcSettings != null) {
                return (TaxisPosTerminalStatus)CallRest((object)i);
            } else return StornoPlatbyLocal(i);
        }
        internal TaxisPosTerminalStatus VrateniePlatby(TaxisVrateniePlatbyParams i) {
            if (restSvcSettings != null) {
                return (TaxisPosTerminalStatus)CallRest((object)i);
            } else return VrateniePlatbyLocal(i);
        }
        internal TaxisPosTerminalStatus UzavierkaTerminalu(TaxisUzavierkaTerminaluParams i) {
            if (restSvcSettings != null) {
                return (TaxisPosTerminalStatus)CallRest((object)i);
            } else return UzavierkaTerminaluLocal(i);
        }
        /// <summary>
        /// Has no REST branch and always queries the local terminal.
        /// </summary>
        internal TaxisPosTerminalIsAliveStatus TerminalIsAlive() {
            return TerminalIsAliveLocal();
        }
        internal TaxisDajVahuStatus DajVahu(TaxisDajVahuParams i) {
            if (restSvcSettings != null) {
                return (TaxisDajVahuStatus)CallRest((object)i);
            } else return DajVahuLocal(i);
        }
        internal TaxisStatus VynulujVahu(TaxisVynulujVahuParams i) {
            if (restSvcSettings != null) {
                return (TaxisDajVahuStatus)CallRest((object)i);
            } else return VynulujVahuLocal(i);
        }
        internal TaxisPrikazyPreVahuStatus PrikazyPreVahu(TaxisPrikazyPreVahuParams i) {
            if (restSvcSettings != null) {
                return (TaxisPrikazyPreVahuStatus)CallRest((object)i);
            } else return PrikazyPreVahuLocal(i);
        }
        public TaxisStatus RegistrujSkener(TaxisRegistrujSkenerParams prms) {
            if (restSvcSettings != null) {
                return (TaxisPrikazyPreVahuStatus)CallRest((object)prms);
            } else return RegistrujSkenerLocal(prms);
        }
        internal TaxisStatus OdregistrujSkener(TaxisOdregistrujSkenerParams i) {
            if (restSvcSettings != null) {
                return (TaxisPrikazyPreVahuStatus)CallRest((object)i);
            } else return OdregistrujSkenerLocal(i);
        }
        public TaxisStatus ZapniSkener(TaxisZapniSkenerParams prms) {
            if (restSvcSettings != null) {
                return (TaxisPrikazyPreVahuStatus)CallRest((object)prms);
            } else return ZapniSkenerLocal(prms);
        }
        internal TaxisStatus VypniSkener(TaxisVypniSkenerParams i) {
            if (restSvcSettings != null) {
                return (TaxisPrikazyPreVahuStatus)CallRest((object)i);
            } else return VypniSkenerLocal(i);
        }
        /// <summary>
        /// pr is declared outside the try, so the catch can still attach a terminal response that
        /// was received before a later step threw.
        /// </summary>
        private TaxisPosTerminalStatus PlatbaKartouLocal(TaxisPlatbaKartouParams i) {
            PosResponse pr = null;
            try {
                pr = PosTerminal.Payment(i.Suma, i.SumaGastro, i.VarSymbol, i.IdTransakcie);
                TaxisPosTerminalStatus ps = new TaxisPosTerminalStatus(pr);
                
                // The merchant copy is printed only for approved payments. PIN-verified payments
                // print it unless the setting is Nikdy, and other verification methods print it
                // only when the setting is Vzdy. For example, an approved non-PIN payment with any
                // setting other than Vzdy prints no merchant copy.
                if (pr.Status == PosResponseStatus.Approved) {
                    if (pr.VerifMethod == PosVerifyMethod.PIN && i.TlacPreObchodnika != TaxisSposobTlaceObchodnika.Nikdy) {
                        // The merchant copy always uses TlacVystup.Tlacit, whatever output mode
                        // the caller asked for.
                        PrintReceipt(ps, TlacVystup.Tlacit, q.ed(2121043922), i.Printer, i.PrintParams);
                    } else if (pr.VerifMethod != PosVerifyMethod.PIN && i.TlacPreObchodnika == TaxisSposobTlaceObchodnika.Vzdy) {
                        PrintReceipt(ps, TlacVystup.Tlacit, q.ed(2121043922), i.Printer, i.PrintParams);
                    }
                }

                // The customer receipt is skipped for TlacNie. With TlacIbaNeuspesne set it prints
                // only when the status is not Approved, so an approved payment produces no
                // receipt.
                if (i.TlacVystup != TlacVystup.TlacNie) {
                    if (!i.TlacIbaNeuspesne || pr.Status != PosResponseStatus.Approved) {
                        PrintReceipt(ps, i.TlacVystup, q.ed(2121043961), i.Printer, i.PrintParams);
                    }
                }

                return ps;
            }catch(Exception ex){
                return new TaxisPosTerminalStatus(ex, pr);
            }
        }
        /// <summary>
        /// Unlike payment and refund, a void prints whenever output is requested, without checking
        /// TlacIbaNeuspesne or the approval status.
        /// </summary>
        private TaxisPosTerminalStatus StornoPlatbyLocal(TaxisStornoPlatbyParams i) {
            PosResponse pr=null;
            try {
                pr = PosTerminal.Cancel(i.Suma, i.IdStornoTransakcie, i.VarSymbol, i.IdTransakcie);
                TaxisPosTerminalStatus ps = new TaxisPosTerminalStatus(pr);

                if (i.TlacVystup != TlacVystup.TlacNie) {
                    PrintReceipt(ps, i.TlacVystup, q.ed(2121043945), i.Printer, i.PrintParams);
                }
                
                return ps;
            } catch (Exception ex) {
                return new TaxisPosTerminalStatus(ex, pr);
            }
        }
        private TaxisPosTerminalStatus VrateniePlatbyLocal(TaxisVrateniePlatbyParams i) {
            PosResponse pr = null;
            try {
                pr = PosTerminal.Refund(i.Suma, i.VarSymbol, i.IdTransakcie);
                TaxisPosTerminalStatus ps = new TaxisPosTerminalStatus(pr);

                if (i.TlacVystup != TlacVystup.TlacNie) {
                    if (!i.TlacIbaNeuspesne || pr.Status != PosResponseStatus.Approved) {
                        PrintReceipt(ps, i.TlacVystup, q.ed(2121043865), i.Printer, i.PrintParams);
                    }
                }

                return ps;
            } catch (Exception ex) {
                return new TaxisPosTerminalStatus(ex, pr);
            }
        }
        /// <summary>
        /// Picks the device from TypVahy under that device's lock. A TypVahy matching neither
        /// branch leaves dv at 0, which comes back as a normal weight reading.
        /// </summary>
        private TaxisDajVahuStatus DajVahuLocal(TaxisDajVahuParams i) {
            try {
                decimal dv = 0;
                if (i.TypVahy == TypVahy.Vaha) {
                    lock (ScaleLock) {
                        dv = PosScale.GetWeight();
                    }
                } else if (i.TypVahy == TypVahy.Plosina) {
                    lock (PlatformLock) {
                        dv = PosScalePlatform.GetWeight();
                    }
                }

                TaxisDajVahuStatus dvs = new TaxisDajVahuStatus();
                dvs.Vaha = dv;

                return dvs;
            } catch (Exception ex) {
                return new TaxisDajVahuStatus(ex);
            }
        }
        /// <summary>
        /// Zeroing the Vaha type is refused with ErrorCode -1, Plosina is tared under PlatformLock,
        /// and any other type returns a default status without touching a device.
        /// </summary>
        private TaxisStatus VynulujVahuLocal(TaxisVynulujVahuParams i) {
            try {
                if (i.TypVahy == TypVahy.Vaha) {
                    TaxisStatus tsu = new TaxisStatus();
                    tsu.OK = false;
                    tsu.ErrorCode = -1;
                    tsu.Message = q.ed(2121043849);
                    return tsu;
                } else if (i.TypVahy == TypVahy.Plosina) {
                    lock (PlatformLock) {
                        PosScalePlatform.Tare();
                    }
                }

                return new TaxisStatus();
            } catch (Exception ex) {
                return new TaxisStatus(ex);
            }
        }
        /// <summary>
        /// Commands always go to the platform device, under PlatformLock.
        /// </summary>
        private TaxisPrikazyPreVahuStatus PrikazyPreVahuLocal(TaxisPrikazyPreVahuParams i) {
            try {
                lock (PlatformLock) {
                    PosScalePlatform.ExecCmd(i.Prikazy);
                }

                return new TaxisPrikazyPreVahuStatus();
            } catch (Exception ex) {
                return new TaxisPrikazyPreVahuStatus(ex);
            }
        }
        /// <summary>
        /// Rejects an empty URL, skips duplicates, stores the params and hooks the scanner callback
        /// on the first registration only. The trace is written before validation, so rejected
        /// attempts are logged too.
        /// </summary>
        private TaxisStatus RegistrujSkenerLocal(TaxisRegistrujSkenerParams i) {
            try {
                api.xt(q.ed(2121041997) + i.Url);
                api.WriteTrace();

                bool firstRegistration = false;
                if (string.IsNullOrEmpty(i.Url)) {
                    // The throw is caught below and turned into an error status.
                    throw new TaxisDrvAPIException(-1, q.ed(2121042038));
                }
                
                if (this.registeredScanners == null) {
                    this.registeredScanners = new List<TaxisRegistrujSkenerParams>();
                    firstRegistration = true;
                } else {
                    foreach (TaxisRegistrujSkenerParams p in this.registeredScanners) {
                        if (p.Url.ToUpper() == i.Url.ToUpper()) {
                            TaxisStatus ots = new TaxisStatus();
                            // A duplicate returns a status carrying a message rather than adding a
                            // second entry.
                            ots.Message = q.ed(2121041957) + i.Url + q.ed(2121042131);
                            return ots;
                        }
                    }
                }
                this.registeredScanners.Add(i);
                if (firstRegistration) {
                    // Runs once for each newly created list, so repeated registrations do not hook
                    // OnScanned more than once.
                    PosScanner.OnScan(this.OnScanned);
                }
                return new TaxisStatus();
            } catch (Exception ex) {
                return new TaxisStatus(ex);
            }
        }
        /// <summary>
        /// Removes every entry whose URL matches case-insensitively. Unregistering when nothing is
        /// registered returns a default status.
        /// </summary>
        private TaxisStatus OdregistrujSkenerLocal(TaxisOdregistrujSkenerParams i) {
            try {
                if (this.registeredScanners != null) {
                    int index = 0;
                    // index advances only when nothing was removed, so adjacent matches are not
                    // skipped. For example, removing "A" from [A, a, B] removes at index 0 twice,
                    // then keeps B and ends.
                    while (index < this.registeredScanners.Count) {
                        TaxisRegistrujSkenerParams p = this.registeredScanners[index];
                        if (p.Url.ToUpper() == i.Url.ToUpper()) {
                            this.registeredScanners.RemoveAt(index);
                        } else {
                            index++;
                        }
                    }

                    if (this.registeredScanners.Count == 0) {
                        // Resetting to null makes the next registration count as the first and
                        // hook the scanner again.
                        this.registeredScanners = null;
                    }
                }
                return new TaxisStatus();
            } catch (Exception ex) {
                return new TaxisStatus(ex);
            }
        }
        /// <summary>
        /// Feeds a code through the same forwarding path as a hardware scan, passing no device.
        /// </summary>
        public void ScanCode(string scanCode) {
            OnScanned(scanCode, null);
        }
        /// <summary>
        /// Traces the number of registered targets, which can be zero, and then forwards the code
        /// to each target in list order.
        /// </summary>
        private void OnScanned(string scanCode, IPosScanner dev) {
            int count = 0;
            if (this.registeredScanners != null) {
                count = registeredScanners.Count;
            }
            api.xt(q.ed(2121042150) + count.ToString());
            api.WriteTrace();
            if (this.registeredScanners != null) {
                foreach (TaxisRegistrujSkenerParams p in this.registeredScanners) {
                    SendScanCode(p, new PosScanCode(scanCode));
                }
            }
        }
        /// <summary>
        /// Replaces a placeholder in the registered URL with the scanned code and sends the request
        /// with the registered HTTP method.
        /// </summary>
        private void SendScanCode(TaxisRegistrujSkenerParams i, PosScanCode j) {
            HttpWebRequest request;
            string url = i.Url;
            url = url.Replace(q.ed(2121042061), j.Code);
            api.xt(q.ed(2121042110) + url);
            request = (HttpWebRequest)HttpWebRequest.Create(url);

            string json = Newtonsoft.Json.JsonConvert.SerializeObject(j);
            request.Method = i.Method.ToUpper();
            // Only the send is inside the try; a failure there is traced and not rethrown, so one
            // unreachable target does not stop forwarding to the rest.
            try {
                if (i.Method.ToUpper() == q.ed(2121042087)) {
                    // For this method no body is sent; the response is fetched and disposed at
                    // once.
                    using (request.GetResponse()) {
                    }
                } else {
                    byte[] data = Encoding.UTF8.GetBytes(json);
                    request.ContentType = q.ed(2121049225);
                    // HttpWebRequest requires ContentLength to be set before GetRequestStream; it
                    // cannot be changed once the stream is open.
                    request.ContentLength = data.Length;
                    using (var stream = request.GetRequestStream()) {
                        stream.Write(data, 0, data.Length);
                    }
                }
            } catch(Exception ex) {
                api.xt(q.ed(2121042269) + ex.Message);
            }
            // Flushes the trace on both success and failure.
            api.WriteTrace();
        }
        private TaxisStatus ZapniSkenerLocal(TaxisZapniSkenerParams i) {
            try {
                PosScanner.Start();
                return new TaxisStatus();
            } catch (Exception ex) {
                return new TaxisStatus(ex);
            }
        }
        private TaxisStatus VypniSkenerLocal(TaxisVypniSkenerParams i) {
            try {
                PosScanner.Stop();
                return new TaxisStatus();
            } catch (Exception ex) {
                return new TaxisStatus(ex);
            }
        }
        private TaxisPosTerminalStatus UzavierkaTerminaluLocal(TaxisUzavierkaTerminaluParams i) {
            PosResponse pr = null;
            try {
                // Predbezna selects a subtotal instead of a closing total, and the receipt
                // template further down is chosen by the same flag.
                pr = i.Predbezna ? PosTerminal.SubTotal(i.IdTransakcie) : PosTerminal.CloseTotal(i.IdTransakcie);
                TaxisPosTerminalStatus ps = new TaxisPosTerminalStatus(pr);
                if (i.TlacVystup != TlacVystup.TlacNie) {
                    PrintReceipt(ps, i.TlacVystup, i.Predbezna ? q.ed(2121042283) : q.ed(2121042302), i.Printer, i.PrintParams);
                }
                return ps;
            } catch (Exception ex) {
                return new TaxisPosTerminalStatus(ex, pr);
            }
        }
        private TaxisPosTerminalIsAliveStatus TerminalIsAliveLocal() {
            try {
                PosIsAliveState state = PosTerminal.IsAlive();
                TaxisPosTerminalIsAliveStatus ps = new TaxisPosTerminalIsAliveStatus(state);
                return ps;
            } catch (Exception ex) {
                return new TaxisPosTerminalIsAliveStatus(ex);
            }
        }
        /// <summary>
        /// A null PrintParams is replaced with a default instance. The template-rendering call is
        /// inside an empty catch, so a rendering failure leaves the status unchanged; an exception
        /// thrown before that try still reaches the caller's catch.
        /// </summary>
        private void PrintReceipt(TaxisPosTerminalStatus i,TlacVystup j,string x,string y,PrintParams  n) {
            if (n == null) {
                n = new PrintParams();
            }
            i.ajd(n, TaxisDrvAPI.xd);
            TaxisDrvAPITlacTextParams tp = new TaxisDrvAPITlacTextParams();
            tp.SablonaId = x;
            tp.PrintParams = n;
            tp.TlacVystup = j;
            try {
                string ox = tp.acz();
                // The enum cast converts by underlying numeric value, so TlacVystup values must
                // stay aligned with TaxisDrvPrintOptions.
                string html= api.wl.PrintTextTemplated(ox, (global::TaxisDrv.TaxisDrvPrintOptions)(tp.TlacVystup), TaxisDrv.CHDU.EMessageType.PaymentTag, y);
                // HTML is kept on the status only for the HTML output modes; plain printing
                // discards the rendered text.
                if (j == TlacVystup.HTML || j == TlacVystup.TlacAjHTML) {
                    i.HTML = html;
                }
            }catch(Exception){ }
        }
    }
}
