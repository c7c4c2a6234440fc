/*
 * Drives a fiscal device over TCP by turning each typed method into one or more text commands sent
 * through SendDataAsync or SendDataAndReadReturnCodeAsync. The constructor only builds the
 * TcpClient, so Open must connect it before any command is sent. Close or Dispose mark the client
 * so the next Open recreates it. Each command is encoded by PrepareSendData and written to the
 * shared NetworkStream. The reply is a two-byte length, the payload and a checked LRC byte. Data
 * replies are decoded as code page 1250 and passed as lines or fields to result classes;
 * command-only replies must be an ACK. A missing reply or a failure triggers TryReconnect and a
 * resend, and traffic can be appended to a log file while LogujFiskalKomunikaciu is set.
 */
using ObneDor.FiskalPRO.Extensions;
using ObneDor.FiskalPRO.Models;
using System;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using System.Threading.Tasks;

namespace ObneDor.FiskalPRO
{
    public class FiskalProService : IDisposable
    {
        /// <summary>
        /// Appends timestamped lines to a log file. The lock serializes writers because each entry
        /// is queued on the thread pool, so several writes can run at once.
        /// </summary>
        public static class DebugLogger
        {
            private static readonly object zamok = new object();
            /// <summary>
            /// Read once during type initialization rather than on each write, so later changes to
            /// LogujFiskalKomunikaciuCesta are not picked up by Zapis.
            /// </summary>
            private static readonly string cestaLogu = LogujFiskalKomunikaciuCesta;

            public static void Zapis(string sprava)
            {
                lock (zamok)
                {
                    // Append mode adds to an existing file instead of replacing it, and the using
                    // block closes the file after every line.
                    using (StreamWriter writer = new StreamWriter(cestaLogu, true))
                    {
                        writer.WriteLine($"{DateTime.Now:yyyy-MM-dd HH:mm:ss}  {sprava}");
                    }
                }
            }
        }

        /// <summary>
        /// Checked by the TX-only commands, which throw before sending anything when the model is
        /// different.
        /// </summary>
        private readonly FiskalProTyp model;

        private readonly string hostName;

        private readonly int port;

        /// <summary>
        /// Replaced by CreateTcpClient whenever tcpDisposed is set or TryReconnect finds it
        /// disconnected, because a closed TcpClient cannot connect again.
        /// </summary>
        private TcpClient tcpClient;

        /// <summary>
        /// Set by Open from the connected client and shared by every exchange;
        /// SendDataAndReadInternalAsync asserts that it is non-null, so Open must succeed first.
        /// </summary>
        private NetworkStream dataStream;

        /// <summary>
        /// When true, each outgoing command and each non-null reply is queued to DebugLogger.
        /// </summary>
        public static bool LogujFiskalKomunikaciu;

        public static string LogujFiskalKomunikaciuCesta;

        /// <summary>
        /// Starts true, but the constructor's CreateTcpClient clears it. Close and Dispose set it
        /// again so that the next Open builds a fresh client.
        /// </summary>
        private bool tcpDisposed = true;

        /// <summary>
        /// Only builds the client; no connection is made until Open is called.
        /// </summary>
        public FiskalProService(FiskalProTyp model, string hostName, int port)
        {
            this.model = model;
            this.hostName = hostName;
            this.port = port;

            CreateTcpClient();
        }

        /// <summary>
        /// Connection errors are returned as the exception message in chyba instead of being
        /// thrown. The result is the client's Connected state after the attempt.
        /// </summary>
        public bool Open(ref string chyba)
        {
            chyba = null;

            if (tcpDisposed)
                CreateTcpClient();

            try
            {
                tcpClient.Connect(hostName, port);
                dataStream = tcpClient.GetStream();
            }
            catch (Exception ex)
            {
                chyba = ex.Message;
            }

            // The stream is null when connecting fails on a new client, so timeouts are set only
            // once a stream exists. Reads get 60 s and writes 30 s, the same values
            // CreateTcpClient gives the client.
            if (dataStream != null)
            {
                dataStream.ReadTimeout = 60000;
                dataStream.WriteTimeout = 30000;
            }

            return tcpClient.Connected;
        }

        /// <summary>
        /// Closing happens only while connected, but tcpDisposed is set in every case so that Open
        /// will create a new client.
        /// </summary>
        public void Close()
        {
            if (tcpClient != null && tcpClient.Connected)
            {
                tcpClient.Close();
                dataStream.Close();
            }

            tcpDisposed = true;
        }

        public void Dispose()
        {
            Close();

            // Disposes the stream even when Close skipped it because the client was no longer
            // connected.
            if (tcpClient != null)
            {
                dataStream?.Dispose();
            }

            tcpDisposed = true;
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Returns the decoded reply when readData is true, or string.Empty after an ACK otherwise.
        /// A null result (no reply or a dropped connection) leads to TryReconnect and a resend
        /// without reducing attemps.
        /// </summary>
        public async Task<string> SendDataAsync(string data, bool readData, CancellationToken cancellationToken = default(CancellationToken))
        {
            if (LogujFiskalKomunikaciu)
            {
                try
                {
                    // Logging runs on the thread pool so a slow file write doesn't delay the
                    // exchange.
                    Task.Run(() => DebugLogger.Zapis(data));
                }
                catch
                {
                    //ignorujem
                }
            }

            // Encoding is done once, so every resend writes identical bytes.
            byte[] sendData = data.PrepareSendData();
            int attemps = 2;
            do
            {
                try
                {
                    string result = await SendDataInternalAsync(sendData, readData, cancellationToken);
                    if (result != null)
                    {
                        if (LogujFiskalKomunikaciu)
                        {
                            try
                            {
                                Task.Run(() => DebugLogger.Zapis(result));
                            }
                            catch
                            {
                                //ignorujem
                            }
                        }

                        return result;
                    }
                }
                catch (Exception)
                {
                    // With attemps at 2, a first failure leaves 1 and falls through to
                    // TryReconnect for another try. A second failure reaches 0 and rethrows, for
                    // example a FiskalProException for a bad LRC or a non-ACK code.
                    attemps--;
                    if (attemps == 0)
                    {
                        throw;
                    }
                }

                TryReconnect();
            }
            while (attemps > 0);

            return string.Empty;
        }

        /// <summary>
        /// Like SendDataAsync, but returns the first raw reply byte as a status code instead of
        /// decoding text or requiring an ACK. Every pass reduces attemps, whatever its outcome.
        /// </summary>
        public async Task<byte> SendDataAndReadReturnCodeAsync(string data, CancellationToken cancellationToken = default(CancellationToken))
        {
            if (LogujFiskalKomunikaciu)
            {
                try
                {
                    Task.Run(() => DebugLogger.Zapis(data));
                }
                catch
                {
                    //ignorujem
                }
            }

            byte[] sendData = data.PrepareSendData();
            int attemps = 2;
            do
            {
                try
                {
                    byte[] receivedData = await SendDataAndReadInternalAsync(sendData, cancellationToken);
                    if (receivedData != null)
                    {
                        if (LogujFiskalKomunikaciu)
                        {
                            try
                            {
                                // The reply is decoded only for the log; the returned value stays
                                // the raw first byte.
                                string receivedDataString = Encoding.GetEncoding(1250).GetString(receivedData);
                                Task.Run(() => DebugLogger.Zapis(receivedDataString));
                            }
                            catch
                            {
                                //ignorujem
                            }
                        }

                        // Callers cast this byte to PaymentResultType or compare it with 6.
                        return receivedData[0];
                    }
                }
                catch (Exception)
                {
                    if (attemps == 0)
                    {
                        throw;
                    }
                }

                attemps--;
                TryReconnect();
            }
            while (attemps > 0);

            // Reached after two passes that returned no response, so callers see 4 as the status
            // byte.
            return 4;
        }

        public async Task<FrInfoResult> FrInfoAsync(CancellationToken cancellationToken = default(CancellationToken))
        {
            // The reply text is split into lines, and FrInfoResult parses them.
            string data = await SendDataAsync("FRINFO", readData: true, cancellationToken);
            return new FrInfoResult(data.SplitToLines());
        }

        public async Task<string> FtFisStateAsyncString(FtFisStatePrikaz param, CancellationToken cancellationToken = default(CancellationToken))
        {
            // The enum's numeric value is appended directly; a member with value 3 sends
            // FTFISSTATE3.
            string data = await SendDataAsync($"FTFISSTATE{(short)param}", readData: true, cancellationToken);
            return data;
        }

        /// <summary>
        /// Sends the same request as FtFisStateAsyncString, but parses the lines into
        /// FtFisStateResult.
        /// </summary>
        public async Task<FtFisStateResult> FtFisStateAsync(FtFisStatePrikaz param, CancellationToken cancellationToken = default(CancellationToken))
        {
            string data = await SendDataAsync($"FTFISSTATE{(short)param}", readData: true, cancellationToken);
            return new FtFisStateResult(data.SplitToLines());
        }

        public async Task<FrVatInfoResult> FrVatInfoAsync(CancellationToken cancellationToken = default(CancellationToken))
        {
            string data = await SendDataAsync("FRVATINFO", readData: true, cancellationToken);
            return new FrVatInfoResult(data.SplitToLines());
        }

        public Task<string> FrDpkAsync(CancellationToken cancellationToken = default(CancellationToken))
        {
            return SendDataAsync("FRDPK", readData: true, cancellationToken);
        }

        public async Task FsImpNrAsync(ushort id, CancellationToken cancellationToken = default(CancellationToken))
        {
            // With readData false the device must answer with ACK; any other first byte raises
            // FiskalProException with that byte as its code.
            await SendDataAsync($"FSIMPNR{id}", readData: false, cancellationToken);
        }

        public async Task<DateTime> FrRtcAsync(CancellationToken cancellationToken = default(CancellationToken))
        {
            string data = await SendDataAsync("FRRTC", readData: true, cancellationToken);
            // Only the first 14 characters are parsed, from year to second, in invariant culture.
            // A shorter reply makes Substring throw, and a differently shaped one makes ParseExact
            // throw.
            return DateTime.ParseExact(data.Substring(0, 14), "yyyyMMddHHmmss", CultureInfo.InvariantCulture);
        }

        public async Task<FtEKasaState> FtEKasaStateAsync(CancellationToken cancellationToken = default(CancellationToken))
        {
            string data = await SendDataAsync("FTEKASASTATE", readData: true, cancellationToken);
            // This reply is split on backslashes rather than lines.
            return new FtEKasaState(data.SplitToBackslashes());
        }

        public async Task<FrStatResult> FrStatAsync(CancellationToken cancellationToken = default(CancellationToken))
        {
            string data = await SendDataAsync("FRSTAT", readData: true, cancellationToken);
            return new FrStatResult(data.SplitToLines());
        }

        public async Task FtUidAsync(string uid, CancellationToken cancellationToken = default(CancellationToken))
        {
            await SendDataAsync("FTUID" + uid, readData: false, cancellationToken);
        }

        public async Task FtUidAsync(Guid guid, CancellationToken cancellationToken = default(CancellationToken))
        {
            // The GUID is sent in its default hyphenated 36-character form.
            await FtUidAsync(guid.ToString(), cancellationToken);
        }

        public async Task FtOpenAsync(TransactionType transactionType, CancellationToken cancellationToken = default(CancellationToken))
        {
            await SendDataAsync($"FTOPEN{(int)transactionType}", readData: false, cancellationToken);
        }

        public async Task<FtDocInfoResult> FtDocInfoAsync(bool ignoreEmptyNumbers, CancellationToken cancellationToken = default(CancellationToken))
        {
            string data = await SendDataAsync("FTDOCINFO", readData: true, cancellationToken);
            return new FtDocInfoResult(data.SplitToLines(), ignoreEmptyNumbers);
        }

        /// <summary>
        /// Sends the same FTDOCINFO command as FtDocInfoAsync, but returns true only when the whole
        /// reply is one character whose code is 340. Any other reply gives false.
        /// </summary>
        public async Task<bool> FtChybnaLicenciaDph2025Async(CancellationToken cancellationToken = default(CancellationToken))
        {
            string data = await SendDataAsync("FTDOCINFO", readData: true, cancellationToken);
            if (data.Length == 1)
            {
                if (data[0] == 340) return true;
            }
            return false;
        }

        public async Task FtCluidAsync(string uid, CancellationToken cancellationToken = default(CancellationToken))
        {
            await SendDataAsync("FTCLUID" + uid, readData: false, cancellationToken);
        }

        public async Task FtCluidAsync(Guid guid, CancellationToken cancellationToken = default(CancellationToken))
        {
            await FtCluidAsync(guid.ToString(), cancellationToken);
        }

        public async Task FtRefNrAsync(string reference, CancellationToken cancellationToken = default(CancellationToken))
        {
            await SendDataAsync("FTREFNR" + reference, readData: false, cancellationToken);
        }

        public async Task FiDisAsync(string text, decimal discountValue, short vatIndex, CancellationToken cancellationToken = default(CancellationToken))
        {
            // Discount text, amount and VAT index are three separate commands sent in this order,
            // so a failure partway leaves the earlier ones already sent.
            await SendDataAsync("FIDIST" + text, readData: false, cancellationToken);
            await SendDataAsync("FIDISA" + discountValue.InvariantValue(), readData: false, cancellationToken);
            await SendDataAsync($"FIDISV{vatIndex}", readData: false, cancellationToken);
        }

        public async Task FdDisAsync(string text, decimal discountValue, CancellationToken cancellationToken = default(CancellationToken))
        {
            // Sends the text and then the amount, with no VAT index command.
            await SendDataAsync("FDDIST" + text, readData: false, cancellationToken);
            await SendDataAsync("FDDISA" + discountValue.InvariantValue(), readData: false, cancellationToken);
        }

        public async Task FItemAsync(FtItemType type, string text, decimal quantity, decimal unitPrice, decimal totalPrice, short vatIndex, bool netto, string goodsNumber, string barcode, string serialNumber, string measureUnit, string reference, FtItemSpecialRegulation specialRegulation, CancellationToken cancellationToken = default(CancellationToken))
        {
            // Returned and Correction items need a reference of at most 44 characters. These
            // checks run before anything is sent, so invalid input sends no part of the item.
            if (type == FtItemType.Returned || type == FtItemType.Correction)
            {
                if (string.IsNullOrEmpty(reference))
                {
                    throw new ArgumentException("Parameter je povinný!", "reference");
                }

                if (reference.Length < 0 || reference.Length > 44)
                {
                    throw new ArgumentOutOfRangeException("reference", "Nepovolený počet znakov (1-44)");
                }
            }

            // Every field is its own exchange. Total, unit price, type, text, quantity and the
            // netto flag are always sent; optional fields follow only when non-empty, then the VAT
            // index, then the optional special regulation.
            await SendDataAsync("FITEMA" + totalPrice.InvariantValue(), readData: false, cancellationToken);
            await SendDataAsync("FITEMP" + unitPrice.InvariantValue(), readData: false, cancellationToken);
            await SendDataAsync("FITEMH" + type.ToCustomString(), readData: false, cancellationToken);
            await SendDataAsync("FITEMT" + text, readData: false, cancellationToken);
            await SendDataAsync("FITEMQ" + quantity.InvariantValue(), readData: false, cancellationToken);
            await SendDataAsync("FITEMN" + netto.InvariantValue(), readData: false, cancellationToken);
            if (!string.IsNullOrEmpty(goodsNumber))
            {
                await SendDataAsync("FITEMI" + goodsNumber, readData: false, cancellationToken);
            }

            if (!string.IsNullOrEmpty(barcode))
            {
                await SendDataAsync("FITEMB" + barcode, readData: false, cancellationToken);
            }

            if (!string.IsNullOrEmpty(serialNumber))
            {
                await SendDataAsync("FITEMS" + serialNumber, readData: false, cancellationToken);
            }

            if (!string.IsNullOrEmpty(measureUnit))
            {
                await SendDataAsync("FITEMU" + measureUnit, readData: false, cancellationToken);
            }

            if (!string.IsNullOrEmpty(reference))
            {
                await SendDataAsync("FITEMO" + reference, readData: false, cancellationToken);
            }

            await SendDataAsync($"FITEMV{vatIndex}", readData: false, cancellationToken);
            // Zero means no special regulation, so FITEMG is omitted.
            if (specialRegulation != 0)
            {
                await SendDataAsync("FITEMG" + specialRegulation.ToCustomString(), readData: false, cancellationToken);
            }
        }

        public async Task FTotaAsync(decimal total, CancellationToken cancellationToken = default(CancellationToken))
        {
            await SendDataAsync("FTOTA" + total.InvariantValue(), readData: false, cancellationToken);
        }

        /// <summary>
        /// References are sent first, then the payment index, an optional digital payment type and
        /// the amount. Only refunds add FPAYB, carrying the enum's numeric value.
        /// </summary>
        public async Task FPayAsync(short paymentIndex, decimal documentTotal, FPayType type, FPAYDigitalType digitalType, string reference, string cardReference, CancellationToken cancellationToken = default(CancellationToken))
        {
            if (!string.IsNullOrEmpty(reference))
            {
                await SendDataAsync("FPAYR" + reference, readData: false, cancellationToken);
            }

            if (!string.IsNullOrEmpty(cardReference))
            {
                await SendDataAsync("FPAYC" + cardReference, readData: false, cancellationToken);
            }

            await SendDataAsync($"FPAYI{paymentIndex}", readData: false, cancellationToken);

            // Both 0 and NonActive mean no digital type, so FPAYT is skipped.
            if (digitalType != 0 && digitalType != FPAYDigitalType.NonActive)
            {
                await SendDataAsync($"FPAYT{(int)digitalType}", readData: false, cancellationToken);
            }

            await SendDataAsync("FPAYA" + documentTotal.InvariantValue(), readData: false, cancellationToken);
            if (type == FPayType.Refund)
            {
                await SendDataAsync($"FPAYB{(int)type}", readData: false, cancellationToken);
            }
        }

        public async Task<bool> FrCardRetInfo(CancellationToken cancellationToken = default(CancellationToken))
        {
            string data = await SendDataAsync("FRCARDRETINFO", readData: true, cancellationToken);
            // True only when the whole decoded reply is the single character with code 6.
            return data == "\u0006";
        }

        public async Task FtHeadAsync(string text, CancellationToken cancellationToken = default(CancellationToken))
        {
            await SendDataAsync("FTHEAD" + text, readData: false, cancellationToken);
        }

        public async Task FdCopyAsync(CancellationToken cancellationToken = default(CancellationToken))
        {
            await SendDataAsync("FDCOPY", readData: false, cancellationToken);
        }

        public async Task FsPrnJrnDocAsync(string id, string nr, CancellationToken cancellationToken = default(CancellationToken))
        {
            // Always throws before any command is sent, whatever the arguments are.
            throw new Exception("Nepodporované Tx ani Androidom");
        }

        public async Task FTextAsync(string text, CancellationToken cancellationToken = default(CancellationToken))
        {
            await SendDataAsync("FTEXT" + text, readData: false, cancellationToken);
        }

        public async Task FtFooterAsync(short line, string text, CancellationToken cancellationToken = default(CancellationToken))
        {
            await SendDataAsync($"FTFOOTER{line}{text}", readData: false, cancellationToken);
        }

        public async Task<PaymentResultType> FtCloseAsync(CancellationToken cancellationToken = default(CancellationToken))
        {
            // The first reply byte is cast straight to PaymentResultType.
            byte returnCode = await SendDataAndReadReturnCodeAsync("FTCLOSE", cancellationToken);
            return (PaymentResultType)returnCode;
        }

        public async Task FxRepContinuousAsync(CancellationToken cancellationToken = default(CancellationToken))
        {
            // Uses the same FXREPF prefix as FxRepIntervalAsync, but with no date appended.
            await SendDataAsync("FXREPF", readData: false, cancellationToken);
        }

        public async Task FxRepIntervalAsync(DateTime from, DateTime to, CancellationToken cancellationToken = default(CancellationToken))
        {
            // Only the date parts are sent, as yyyyMMdd, with the start date before the end date;
            // times are dropped.
            await SendDataAsync("FXREPF" + from.ToString("yyyyMMdd"), readData: false, cancellationToken);
            await SendDataAsync("FXREPT" + to.ToString("yyyyMMdd"), readData: false, cancellationToken);
        }

        public async Task FzRepAsync(CancellationToken cancellationToken = default(CancellationToken))
        {
            await SendDataAsync("FZREP", readData: false, cancellationToken);
        }

        public async Task FDispAsync(short line, string text, CancellationToken cancellationToken = default(CancellationToken))
        {
            // Sends the row and then the text as two commands.
            await SendDataAsync($"FDISPR{line}", readData: false, cancellationToken);
            await SendDataAsync("FDISPT" + text, readData: false, cancellationToken);
        }

        public async Task<FtGetLastZDataResult> FtGetLastZdataAsync(CancellationToken cancellationToken = default(CancellationToken))
        {
            // The model check runs before any send, so other models never receive this command.
            if (model != FiskalProTyp.TX)
                throw new Exception("Príkaz FTGETLASTZDATA je podporovaný iba pre TX");

            string data = await SendDataAsync("FTGETLASTZDATA", readData: true, cancellationToken);
            // The reply is split on semicolons for FtGetLastZDataResult;
            // FtGetLastZdataAsyncDataOnly returns the same reply unsplit.
            return new FtGetLastZDataResult(data.SplitToSemicolons());
        }

        public async Task<string> FtGetLastZdataAsyncDataOnly(CancellationToken cancellationToken = default(CancellationToken))
        {
            if (model != FiskalProTyp.TX)
                throw new Exception("Príkaz FTGETLASTZDATA je podporovaný iba pre TX");

            string data = await SendDataAsync("FTGETLASTZDATA", readData: true, cancellationToken);
            return data;
        }

        public async Task<FrMoneyIoResult> FrMoneyIoAsync(CancellationToken cancellationToken = default(CancellationToken))
        {
            if (model != FiskalProTyp.TX)
                throw new Exception("Príkaz FRMONEYIO je podporovaný iba pre TX");

            string data = await SendDataAsync("FRMONEYIO", readData: true, cancellationToken);
            return new FrMoneyIoResult(data.SplitToSemicolons());
        }

        public async Task<decimal> FrMoneyIrAsync(CancellationToken cancellationToken = default(CancellationToken))
        {
            if (model != FiskalProTyp.TX)
                throw new Exception("Príkaz FRMONEYIR je podporovaný iba pre TX");

            string data = await SendDataAsync("FRMONEYIR", readData: true, cancellationToken);
            // The reply must be a plain invariant-culture number, such as 125.50; anything else
            // makes Convert.ToDecimal throw.
            return Convert.ToDecimal(data, CultureInfo.InvariantCulture);
        }

        public async Task<string> FrLocAsync(short locId, CancellationToken cancellationToken = default(CancellationToken))
        {
            if (model != FiskalProTyp.TX)
                throw new Exception("Príkaz FRLOC je podporovaný iba pre TX");

            string data = await SendDataAsync($"FRLOC{locId}", readData: true, cancellationToken);

            // Regex pre vytiahnutie hodnoty medzi Loc:' a '
            Match match = Regex.Match(data, @"Loc:'(.*?)'");
            // A reply of Loc:'abc' returns abc. When the pattern is absent, the whole reply is
            // returned unchanged.
            if (match.Success && match.Groups.Count > 1)
            {
                // Vrátime obsah v skupine 1 (bez okolitých apostrofov)
                data = match.Groups[1].Value;
            }

            return data;
        }

        public async Task FsLocAsync(short locId, string value, CancellationToken cancellationToken = default(CancellationToken))
        {
            // Location id and value are joined with no separator.
            await SendDataAsync($"FSLOC{locId}{value}", readData: false, cancellationToken);
        }

        public async Task FsRstAsync(CancellationToken cancellationToken = default(CancellationToken))
        {
            await SendDataAsync("FSRST", readData: false, cancellationToken);
        }

        public async Task<PaymentResultType> FtCardStartAsync(decimal amountToPay, CancellationToken cancellationToken = default(CancellationToken))
        {
            byte returnCode = await SendDataAndReadReturnCodeAsync("FTCARDSTART" + amountToPay.InvariantValue(), cancellationToken);
            return (PaymentResultType)returnCode;
        }

        public async Task<FtCardInfoResult> FtCardInfoAsync(Guid guid, CancellationToken cancellationToken = default(CancellationToken))
        {
            // The GUID is appended in its default hyphenated form.
            string data = await SendDataAsync($"FTCARDINFO{guid}", readData: true, cancellationToken);
            return new FtCardInfoResult(data.SplitToLines());
        }

        public async Task<PaymentResultType> FtCardCancelLastAsync(decimal amountToCancel, CancellationToken cancellationToken = default(CancellationToken))
        {
            // The amount is negated before formatting, so cancelling 12.50 sends -12.50.
            byte returnCode = await SendDataAndReadReturnCodeAsync("FTCARDCANCELLAST" + (-amountToCancel).InvariantValue(), cancellationToken);
            return (PaymentResultType)returnCode;
        }

        public async Task<FtErrUidResult> FtErrUidAsync(CancellationToken cancellationToken = default(CancellationToken))
        {
            string data = await SendDataAsync("FTERRUID", readData: true, cancellationToken);
            return new FtErrUidResult(data.SplitToBackslashes());
        }

        public async Task FtSignalAsync(short signal, CancellationToken cancellationToken = default(CancellationToken))
        {
            await SendDataAsync($"FTSIGNAL{signal}", readData: false, cancellationToken);
        }

        public async Task<bool> FrQrInfoAsync(CancellationToken cancellationToken = default(CancellationToken))
        {
            byte returnCode = await SendDataAndReadReturnCodeAsync("FRQRINFO", cancellationToken);
            // A return byte of 6 counts as success; any other byte gives false.
            return returnCode == 6;
        }

        /// <summary>
        /// NoDelay is set on both the client and its socket so that short commands go out without
        /// Nagle buffering. The timeouts match those Open sets on the stream.
        /// </summary>
        private void CreateTcpClient()
        {
            tcpClient = new TcpClient();
            tcpClient.NoDelay = true;
            tcpClient.Client.NoDelay = true;
            tcpClient.ReceiveTimeout = 60000;
            tcpClient.SendTimeout = 30000;

            tcpDisposed = false;
        }

        /// <summary>
        /// Acts only when the client reports it is disconnected: it closes the old client and
        /// stream, builds a new client and calls Open. Any exception gives false, and a client that
        /// is still connected returns true with nothing done.
        /// </summary>
        private bool TryReconnect()
        {
            string chyba = string.Empty;
            if (!tcpClient.Connected)
            {
                try
                {
                    tcpClient.Close();
                    dataStream?.Close();
                    CreateTcpClient();
                    return Open(ref chyba);
                }
                catch
                {
                    return false;
                }
            }

            return true;
        }

        public bool IsConnected()
        {
            // Requires a client, a stream from a successful Open, and the client's Connected flag,
            // which reflects the last socket operation.
            if (tcpClient == null)
                return false;

            if (dataStream == null)
                return false;

            return tcpClient.Connected;
        }

        /// <summary>
        /// The reply frame is two length bytes, high byte first, then that many payload bytes, then
        /// one LRC byte checked against GetLRC of the payload.
        /// </summary>
        private async Task<byte[]> SendDataAndReadInternalAsync(byte[] data, CancellationToken cancellationToken = default(CancellationToken))
        {
            System.Diagnostics.Debug.Assert(dataStream != null);

            byte[] responseData;
            int lrc;
            // Any exception inside this block, including timeouts and a closed connection, becomes
            // null, which callers treat as a cue to reconnect and resend.
            try
            {
                await dataStream.FlushAsync(cancellationToken);
                await dataStream.WriteAsync(data, 0, data.Length, cancellationToken);
                int responseDataLengthFirstByte = dataStream.ReadByte();
                int responseDataLengthSecondByte = dataStream.ReadByte();
                // Length bytes 0x01 and 0x2C give 1*256+44 = 300 payload bytes.
                int responseDataLength = (responseDataLengthFirstByte * 256) + responseDataLengthSecondByte;

                responseData = new byte[responseDataLength];

                int bytesRead = 0;
                // ReadAsync can return fewer bytes than requested, so the loop runs until the
                // declared length is filled. A read of 0 means the peer closed, which is reported
                // as null.
                while (bytesRead < responseDataLength)
                {
                    int read = await dataStream.ReadAsync(responseData, bytesRead, responseDataLength - bytesRead, cancellationToken);
                    if (read == 0)
                        return null;

                    bytesRead += read;
                }

                // The LRC byte follows the payload directly.
                lrc = dataStream.ReadByte();
            }
            catch
            {
                //Timeout , spadlé spojenie a pod
                return null;
            }

            // The check sits outside the try, so a mismatch propagates as FiskalProException(-2)
            // instead of null, and SendDataAsync counts it as a failed attempt.
            if (lrc != responseData.GetLRC())
            {
                throw new FiskalProException(-2);
            }

            return responseData;
        }

        private async Task<string> SendDataInternalAsync(byte[] data, bool readData, CancellationToken cancellationToken = default(CancellationToken))
        {
            // A null from the exchange is passed through unchanged so that callers can reconnect
            // and retry.
            byte[] responseData = await SendDataAndReadInternalAsync(data, cancellationToken);
            if (responseData != null)
            {
                if (readData)
                {
                    // Data replies are decoded as Windows-1250 text with no ACK check.
                    string response = Encoding.GetEncoding(1250).GetString(responseData);
                    return response;
                }

                // Command-only replies must start with 6. Any other first byte becomes the
                // FiskalProException code, whose message comes from FiskalProNavratoveKody.
                if (responseData[0] != 6 /* ACK */)
                {
                    throw new FiskalProException(responseData[0]);
                }

                return string.Empty;
            }

            //neodpovedá, alebo sa rozpadlo spojenie
            return null;
        }
    }
}
