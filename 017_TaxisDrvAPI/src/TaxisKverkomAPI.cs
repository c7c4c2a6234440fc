/*
 * Wraps the TaxisKverkom library for QR payments. The public constructor gathers settings and
 * caller values into a parameter dictionary for TaxisKverkom.CreateKverkom. The public methods
 * call static methods of TaxisKverkom.TaxisKverkom and copy each result field by field into the
 * caller's Taxis status types, with two private wrappers mapping notifications and transaction
 * info into PlatobnaTransakciaQr and InfoPlatobnejTransakcieQr. Exceptions raised inside their try
 * blocks are caught and handed to the exception constructor of the matching status type, so
 * callers get a status object instead of an exception. A null library response from the check and
 * info calls is reported as OK with error code 0.
 */
using System;
using System.Collections.Generic;
using System.Web;
using Newtonsoft.Json;
using TaxisKverkom;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Implementácia rozhrania služby Kverkom
    /// </summary>
    internal sealed class TaxisKverkomAPI : Utils
    {
        private IKverkom kverkom;
        public TaxisKverkomAPI(TaxisKverkomSettings settings, object localLogger, string providerName, string cashRegisterCode, string currency)
        {
            string zdroj = settings.Zdroj;

            // A null or empty Zdroj falls back to CASH_REGISTER_DATA_SOURCE_SALOON, so a data
            // source is always supplied to the library.
            if (string.IsNullOrEmpty(zdroj))
                zdroj = CASH_REGISTER_DATA_SOURCE_SALOON;

            // Keys are constants from TaxisKverkom.Utils. Values mix strings, the logger object
            // and settings values, and TypOverenia is stored as its int cast rather than as its
            // own type.
            Dictionary<object, object> paramDict = new Dictionary<object, object>
                {
                    { TaxisKverkom.Utils.DATA_SOURCE, zdroj },
                    { TaxisKverkom.Utils.LOCAL_LOGGER,localLogger },
                    { TaxisKverkom.Utils.PROVIDER_NAME, providerName },
                    { TaxisKverkom.Utils.CASH_REGISTER_CODE, cashRegisterCode },
                    { TaxisKverkom.Utils.CURRENCY, currency },
                    { TaxisKverkom.Utils.TIMEOUT, settings.Timeout },
                    { TaxisKverkom.Utils.RESTTIMEOUT, settings.RestTimeout },
                    { TaxisKverkom.Utils.DEBUG, settings.Debug },
                    { TaxisKverkom.Utils.MQTTCLIENTID, settings.MqttClientId },
                    { TaxisKverkom.Utils.TYP_OVERENIA, (int) settings.TypOverenia },
                };

            kverkom = TaxisKverkom.TaxisKverkom.CreateKverkom(paramDict);
        }

        /// <summary>
        /// Lets a caller supply the library parameter dictionary directly, skipping the settings
        /// mapping and the data source default of the public constructor.
        /// </summary>
        internal TaxisKverkomAPI(Dictionary<object, object> paramDict)
        {
            kverkom = TaxisKverkom.TaxisKverkom.CreateKverkom(paramDict);
        }

        /// <summary>
        /// Only the transaction id and creation date are copied into the status; this method does
        /// not set OK, ErrorCode or Message.
        /// </summary>
        public TaxisQrKodPlatbyStatus CreateTransaction(string payment)
        {
            try
            {
                NewPaymentStatus r = TaxisKverkom.TaxisKverkom.CreateTransaction(payment);
                TaxisQrKodPlatbyStatus status = new TaxisQrKodPlatbyStatus();
                // If the library returned null, reading TransactionId throws, and the catch below
                // turns that into an error status.
                status.IdTransakcie = r.TransactionId;
                status.Datum = r.Created;
                return status;
            }
            catch (Exception e)
            {
                return new TaxisQrKodPlatbyStatus(e);
            }
        }

        public TaxisQrTransakcieStatus GetAllTransactions(DateTime datum)
        {
            try
            {
                TransactionNotificationsStatus r = TaxisKverkom.TaxisKverkom.GetAllTransactions(datum);
                List<PlatobnaTransakciaQr> transactions = new List<PlatobnaTransakciaQr>();
                // A missing notification list yields an empty Transakcie array rather than null. A
                // null entry in the list becomes a null element, because the wrapper returns null
                // for it.
                if (r.Notifications != null)
                {
                    foreach (TransactionNotification n in r.Notifications)
                    {
                        transactions.Add(WrapTransactionNotification(n));
                    }
                }

                TaxisQrTransakcieStatus status = new TaxisQrTransakcieStatus();
                // OK depends only on ErrorCode being 0. For example, error code 3 gives OK false,
                // with the library's message kept alongside it.
                status.OK = r.ErrorCode == 0;
                status.ErrorCode = r.ErrorCode;
                status.Message = r.Message;
                status.Transakcie = transactions.ToArray();
                return status;
            }
            catch (Exception e)
            {
                return new TaxisQrTransakcieStatus(e);
            }
        }

        /// <summary>
        /// Convenience overload that wraps a bare transaction id in TransactionCheckParams and
        /// delegates to the parameter-object overload, where errors are caught.
        /// </summary>
        public TaxisOverQrKodPlatbyStatus CheckPaymentStatus(string transactionId)
        {
            TransactionCheckParams checkPoarams = new TransactionCheckParams();
            checkPoarams.TransactionId = transactionId;

            return CheckPaymentStatus(checkPoarams);
        }

        public TaxisOverQrKodPlatbyStatus CheckPaymentStatus(TransactionCheckParams checkParams)
        {
            try
            {
                TransactionNotificationStatus r = TaxisKverkom.TaxisKverkom.CheckPaymentObj(checkParams);
                // A null response counts as success with no transaction rather than as an error.
                // Callers must therefore check Transakcia for null even when OK is true, which
                // also happens when the response carries a null Notification.
                if (r != null)
                {
                    TaxisOverQrKodPlatbyStatus status = new TaxisOverQrKodPlatbyStatus();
                    status.OK = r.ErrorCode == 0;
                    status.ErrorCode = r.ErrorCode;
                    status.Message = r.Message;
                    status.Transakcia = WrapTransactionNotification(r.Notification);
                    return status;
                }
                else
                {
                    TaxisOverQrKodPlatbyStatus status = new TaxisOverQrKodPlatbyStatus();
                    status.OK = true;
                    status.ErrorCode = 0;
                    status.Transakcia = null;
                    status.Message = "OK";
                    return status;
                }
            }
            catch (Exception e)
            {
                return new TaxisOverQrKodPlatbyStatus(e);
            }
        }

        public TaxisInfoQrKoduPlatbyStatus GetTransactionInfo(string transactionId)
        {
            try
            {
                TransactionInfoStatus r = TaxisKverkom.TaxisKverkom.GetTransactionInfo(transactionId);
                // Same null handling as CheckPaymentStatus, except that Transakcia is not assigned
                // here and keeps the status type's default.
                if (r != null)
                {
                    TaxisInfoQrKoduPlatbyStatus status = new TaxisInfoQrKoduPlatbyStatus();
                    status.OK = r.ErrorCode == 0;
                    status.ErrorCode = r.ErrorCode;
                    status.Message = r.Message;
                    status.Transakcia = WrapTransactionInfo(r.TransactionInfo);
                    return status;
                }
                else
                {
                    TaxisInfoQrKoduPlatbyStatus status = new TaxisInfoQrKoduPlatbyStatus();
                    status.OK = true;
                    status.ErrorCode = 0;
                    status.Message = "OK";
                    return status;
                }
            }
            catch (Exception e)
            {
                return new TaxisInfoQrKoduPlatbyStatus(e);
            }
        }

        /// <summary>
        /// Copies the seven shared notification fields into the caller's model, renaming Iban to
        /// CisloUctu, CreditorName to NazovUctu and DataIntegrityHash to Hash. A null input returns
        /// null, so optional notifications pass through unchanged.
        /// </summary>
        private PlatobnaTransakciaQr WrapTransactionNotification(TransactionNotification n)
        {
            if (n != null)
            {
                PlatobnaTransakciaQr pt = new PlatobnaTransakciaQr();
                pt.IdTransakcie = n.TransactionId;
                pt.Suma = n.Amount;
                pt.Datum = n.ReceivedAt;
                pt.Status = n.Status;
                pt.CisloUctu = n.Iban;
                pt.NazovUctu = n.CreditorName;
                pt.Hash = n.DataIntegrityHash;
                return pt;
            }
            return null;
        }

        /// <summary>
        /// Copies the same seven fields as WrapTransactionNotification, plus the info-only dates,
        /// DKP, VAT, comment, topic, organization and request id. Null in gives null out.
        /// </summary>
        private InfoPlatobnejTransakcieQr WrapTransactionInfo(TransactionInfo n)
        {
            if (n != null)
            {
                InfoPlatobnejTransakcieQr pt = new InfoPlatobnejTransakcieQr();
                pt.IdTransakcie = n.TransactionId;
                pt.Suma = n.Amount;
                pt.Datum = n.ReceivedAt;
                pt.Status = n.Status;
                pt.CisloUctu = n.Iban;
                pt.NazovUctu = n.CreditorName;
                pt.Hash = n.DataIntegrityHash;
                pt.DatumVytvorenia = n.CreatedAt;
                pt.DKP = n.DKP;
                pt.VAT = n.VAT;
                pt.Komentar = n.Comment;
                pt.Topic = n.Topic;
                pt.DatumZaznamenaniaNOP = n.IndexedAt;
                pt.DatumParovania = n.MatchedAt;
                pt.KodBanky = n.OrganizationId;
                pt.NazovBanky = n.OrganizationName;
                pt.KodPoziadavky = n.RequestId;
                pt.DatumSpristupnenia = n.PublishedAt;
                return pt;
            }
            return null;
        }
    }
}
