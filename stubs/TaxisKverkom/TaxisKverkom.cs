// Stands in for the vendor library TaxisKverkom (instant QR payments: a payment request is
// registered, the bank's notification of the credit is matched to it), which is not in the
// repository. Written from the TaxIS API's calls only. It keeps the registered payments in
// memory: a new payment waits ("PENDING") until Credit records the bank's notification of it,
// which sets it to "PAID" with the credited amount.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using Newtonsoft.Json.Linq;

namespace TaxisKverkom
{
    /// <summary>Parameter names for CreateKverkom, and the default data source.</summary>
    public class Utils
    {
        public const string DATA_SOURCE = "DATA_SOURCE";
        public const string LOCAL_LOGGER = "LOCAL_LOGGER";
        public const string PROVIDER_NAME = "PROVIDER_NAME";
        public const string CASH_REGISTER_CODE = "CASH_REGISTER_CODE";
        public const string CURRENCY = "CURRENCY";
        public const string TIMEOUT = "TIMEOUT";
        public const string RESTTIMEOUT = "RESTTIMEOUT";
        public const string DEBUG = "DEBUG";
        public const string MQTTCLIENTID = "MQTTCLIENTID";
        public const string TYP_OVERENIA = "TYP_OVERENIA";
        public const string CASH_REGISTER_DATA_SOURCE_SALOON = "SALOON";

        // Parts of a payment link (QR payment request): base address, path, field separators.
        public const string KVERKOM_URL_PAYMENT_ROOT = "https://payme.example/";
        public const string KVERKOM_URL_DIP = "https://payme.example/dip/";
        public const string KVERKOM_PATH_PAYMENT = "/payment";
        public const string KVERKOM_PAYLINK_SEPARATOR = "|";
        public const string KVERKOM_PAYLINK_CAR = "&car=";
        public const string KVERKOM_PAYLINK_CUS = "&cus=";
        public const string KVERKOM_PAYLINK_NOTE = "&note=";
        public const string KVERKOM_KSS_DEFAULT = "0308";
        public const string AMOUNT_FORMAT = "0.00";
        public const string DATETIME_ISO_UTC_FORMAT = "yyyy-MM-ddTHH:mm:ssZ";

        public static double getDoubleFromString(string value)
        {
            return string.IsNullOrEmpty(value) ? 0.0 : double.Parse(value.Replace(',', '.'), CultureInfo.InvariantCulture);
        }

        public static float getFloatFromString(string value)
        {
            return string.IsNullOrEmpty(value) ? 0f : float.Parse(value.Replace(',', '.'), CultureInfo.InvariantCulture);
        }

        /// <summary>Number of digits after the decimal point in the text.</summary>
        public static int getDecimalPlaces(string value)
        {
            int dot = (value ?? string.Empty).Replace(',', '.').IndexOf('.');
            return dot < 0 ? 0 : value.Length - dot - 1;
        }

        public static string getDatetimeAsNormalizedString(DateTime value)
        {
            return value.ToString("yyyy-MM-ddTHH:mm:sszzz", CultureInfo.InvariantCulture);
        }
    }

    public interface IKverkom
    {
        string CashRegisterCode { get; }
    }

    public class NewPaymentStatus
    {
        public string TransactionId { get; set; }
        public DateTime Created { get; set; }
    }

    public class TransactionCheckParams
    {
        public string TransactionId { get; set; }
        public int CheckMode { get; set; }
        public int CheckTimeout { get; set; }
        public bool CheckAmount { get; set; }
    }

    public class TransactionNotification
    {
        public string TransactionId { get; set; }
        public decimal Amount { get; set; }
        public DateTime ReceivedAt { get; set; }
        public string Status { get; set; }
        public string Iban { get; set; }
        public string CreditorName { get; set; }
        public string DataIntegrityHash { get; set; }
    }

    public class TransactionInfo : TransactionNotification
    {
        public DateTime CreatedAt { get; set; }
        public string DKP { get; set; }
        public string VAT { get; set; }
        public string Comment { get; set; }
        public string Topic { get; set; }
        public DateTime IndexedAt { get; set; }
        public DateTime MatchedAt { get; set; }
        public string OrganizationId { get; set; }
        public string OrganizationName { get; set; }
        public string RequestId { get; set; }
        public DateTime PublishedAt { get; set; }
    }

    public class TransactionNotificationsStatus
    {
        public int ErrorCode { get; set; }
        public string Message { get; set; }
        public TransactionNotification[] Notifications { get; set; }
    }

    public class TransactionNotificationStatus
    {
        public int ErrorCode { get; set; }
        public string Message { get; set; }
        public TransactionNotification Notification { get; set; }
    }

    public class TransactionInfoStatus
    {
        public int ErrorCode { get; set; }
        public string Message { get; set; }
        public TransactionInfo TransactionInfo { get; set; }
    }

    public static class TaxisKverkom
    {
        private sealed class Client : IKverkom
        {
            public string CashRegisterCode { get; set; }
        }

        private static readonly object sync = new object();
        private static readonly List<TransactionInfo> payments = new List<TransactionInfo>();
        private static Client client;

        public static IKverkom CreateKverkom(Dictionary<object, object> parameters)
        {
            object code;
            parameters.TryGetValue(Utils.CASH_REGISTER_CODE, out code);
            client = new Client { CashRegisterCode = code as string };
            return client;
        }

        /// <summary>Registers a payment request; the request is JSON text with its amount,
        /// account and comment.</summary>
        public static NewPaymentStatus CreateTransaction(string payment)
        {
            JObject request = string.IsNullOrWhiteSpace(payment) ? new JObject() : JObject.Parse(payment);
            lock (sync)
            {
                var info = new TransactionInfo
                {
                    TransactionId = Guid.NewGuid().ToString("N"),
                    Amount = Value<decimal>(request, "amount"),
                    Iban = Value<string>(request, "iban"),
                    CreditorName = Value<string>(request, "creditorName"),
                    Comment = Value<string>(request, "comment"),
                    DKP = client != null ? client.CashRegisterCode : null,
                    Status = "PENDING",
                    CreatedAt = DateTime.Now
                };
                payments.Add(info);
                return new NewPaymentStatus { TransactionId = info.TransactionId, Created = info.CreatedAt };
            }
        }

        /// <summary>The bank's notification that the payment was credited.</summary>
        public static void Credit(string transactionId, decimal amount)
        {
            lock (sync)
            {
                TransactionInfo info = Find(transactionId);
                info.Amount = amount;
                info.Status = "PAID";
                info.ReceivedAt = DateTime.Now;
                info.MatchedAt = info.ReceivedAt;
            }
        }

        public static TransactionNotificationsStatus GetAllTransactions(DateTime from)
        {
            lock (sync)
            {
                return new TransactionNotificationsStatus
                {
                    Message = "OK",
                    Notifications = payments.Where(p => p.CreatedAt >= from).Cast<TransactionNotification>().ToArray()
                };
            }
        }

        public static TransactionNotificationStatus CheckPaymentObj(TransactionCheckParams check)
        {
            lock (sync)
            {
                TransactionInfo info = payments.FirstOrDefault(p => p.TransactionId == check.TransactionId);
                if (info == null)
                {
                    return new TransactionNotificationStatus { ErrorCode = 404, Message = "Unknown transaction " + check.TransactionId };
                }
                return new TransactionNotificationStatus { Message = info.Status, Notification = info };
            }
        }

        public static TransactionInfoStatus GetTransactionInfo(string transactionId)
        {
            lock (sync)
            {
                TransactionInfo info = payments.FirstOrDefault(p => p.TransactionId == transactionId);
                if (info == null)
                {
                    return new TransactionInfoStatus { ErrorCode = 404, Message = "Unknown transaction " + transactionId };
                }
                return new TransactionInfoStatus { Message = info.Status, TransactionInfo = info };
            }
        }

        private static TransactionInfo Find(string transactionId)
        {
            TransactionInfo info = payments.FirstOrDefault(p => p.TransactionId == transactionId);
            if (info == null)
            {
                throw new KeyNotFoundException(transactionId);
            }
            return info;
        }

        private static T Value<T>(JObject request, string name)
        {
            JToken token = request.Properties().Where(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase)).Select(p => p.Value).FirstOrDefault();
            return token == null || token.Type == JTokenType.Null ? default(T) : token.ToObject<T>();
        }
    }
}
