// Written from its callers (round 18, m): GridVykazOvereniaFMD (002) creates this client with the endpoint's and the
// login settings and awaits Verify for each product with its serial numbers. Verify sends one single-pack G110
// verify request per serial number through the generated SinglePackServicesClient and turns each answer into a
// PackVerification (state and reasons as the Models enums name them). The address comes from the settings only;
// without one, nothing is sent and the result carries the error.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Security.Cryptography.X509Certificates;
using System.ServiceModel;
using System.Threading.Tasks;
using ObneDor.EcoSun.Data;
using ObneDor.NmvsApiClient.Models;
using ObneDor.NmvsApiClient.SinglePackServices;

namespace ObneDor.NmvsApiClient
{
    /// <summary>
    /// Verifies packs at the NMVS through its single-pack service.
    /// </summary>
    public class NmvsApiClient
    {
        private readonly ServiceEndPointSettings endPointSettings;
        private readonly ServiceSettings settings;

        public NmvsApiClient(ServiceEndPointSettings endPointSettings, ServiceSettings settings)
        {
            this.endPointSettings = endPointSettings ?? ServiceEndPointSettings.CreateProductionEndPointSettings();
            this.settings = settings ?? new ServiceSettings();
        }

        /// <summary>
        /// Verifies each serial number of the product, one G110 request after another, in their order.
        /// With stopOnFirstError, the first serial whose call fails ends the run with that error and no data;
        /// otherwise such a serial is given as a pack of unknown state (reason unknown) and the run goes on.
        /// </summary>
        public async Task<DataResult<PackVerification[]>> Verify(Product product, IEnumerable<string> serialNumbers, bool stopOnFirstError)
        {
            if (product == null)
                return DataResult<PackVerification[]>.CreateWithErrorMessage("NMVS: nie je zadaný produkt.");

            string address = endPointSettings.ResolveAddress(settings);
            if (string.IsNullOrEmpty(address))
                return DataResult<PackVerification[]>.CreateWithErrorMessage("NMVS: adresa služby nie je nastavená.");

            SinglePackServicesClient client;
            try
            {
                client = CreateClient(address);
            }
            catch (Exception ex)
            {
                return DataResult<PackVerification[]>.CreateWithErrorMessage("NMVS: " + ex.Message);
            }

            var verifications = new List<PackVerification>();
            try
            {
                foreach (string serialNumber in serialNumbers ?? new string[0])
                {
                    PackVerification verification = null;
                    string error;
                    try
                    {
                        // The synchronous operation on a worker thread: Mono's WCF does not give the Task twin its
                        // operation's XmlSerializer format (it sends a data contract and awaits a wrapped answer).
                        G110Request request = CreateG110Request(product, serialNumber);
                        G110Response answer = await Task.Run(() => client.G110Verify(request)).ConfigureAwait(false);
                        error = GetError(answer);
                        if (error == null)
                            verification = ToPackVerification(serialNumber, answer.Pack);
                    }
                    catch (Exception ex)
                    {
                        error = ex.GetBaseException().Message;
                    }

                    if (error != null)
                    {
                        if (stopOnFirstError)
                            return DataResult<PackVerification[]>.CreateWithErrorMessage(
                                string.Format("NMVS: {0} {1}: {2}", product.ProductCode, serialNumber, error));
                        verification = new PackVerification(serialNumber, StateType.Unknown, new[] { ReasonType.Unknown });
                    }

                    verifications.Add(verification);
                }
            }
            finally
            {
                CloseClient(client);
            }

            return DataResult<PackVerification[]>.Create(verifications.ToArray());
        }

        private SinglePackServicesClient CreateClient(string address)
        {
            var uri = new Uri(address);
            bool secure = string.Equals(uri.Scheme, Uri.UriSchemeHttps, StringComparison.OrdinalIgnoreCase);
            bool withCertificate = !string.IsNullOrWhiteSpace(settings.CertificateFilePath);

            var binding = new BasicHttpBinding(secure ? BasicHttpSecurityMode.Transport : BasicHttpSecurityMode.None);
            if (secure && withCertificate)
                binding.Security.Transport.ClientCredentialType = HttpClientCredentialType.Certificate;

            var client = new SinglePackServicesClient(binding, new EndpointAddress(uri));
            if (withCertificate)
                client.ClientCredentials.ClientCertificate.Certificate =
                    new X509Certificate2(settings.CertificateFilePath, settings.PrivateKeyPassword ?? string.Empty);
            return client;
        }

        private static void CloseClient(SinglePackServicesClient client)
        {
            try
            {
                if (client.State == CommunicationState.Faulted)
                    client.Abort();
                else
                    client.Close();
            }
            catch (Exception)
            {
                client.Abort();
            }
        }

        private G110Request CreateG110Request(Product product, string serialNumber)
        {
            return new G110Request
            {
                Header = new SinglePackRequestHeader_Type
                {
                    ClientLoginId = settings.HeaderLoginID,
                    UserId = settings.HeaderUserID,
                    Password = settings.HeaderPassword,
                    ClientTrxId = Guid.NewGuid().ToString(),
                    Language = CultureInfo.CurrentUICulture.TwoLetterISOLanguageName,
                },
                Product = new SinglePackRequestProduct_Type
                {
                    ProductCode = product.ProductCode,
                    BatchId = product.BatchId,
                    BatchExpiryDate = product.BatchExpiryDate,
                },
                Pack = new SinglePackRequestPack_Type
                {
                    SerialNumber = serialNumber,
                },
            };
        }

        /// <summary>The error an answer reports, or null when it holds a pack.</summary>
        private static string GetError(G110Response response)
        {
            if (response == null || response.Header == null)
                return "prázdna odpoveď služby.";
            if (!response.Header.Success)
            {
                string code = response.Header.Code;
                string description = response.Header.Description;
                if (string.IsNullOrEmpty(code))
                    return string.IsNullOrEmpty(description) ? "služba požiadavku odmietla." : description;
                return string.IsNullOrEmpty(description) ? code : code + " " + description;
            }
            if (response.Pack == null)
                return "odpoveď služby neobsahuje balenie.";
            return null;
        }

        private static PackVerification ToPackVerification(string serialNumber, SinglePackResponsePack_Type pack)
        {
            StateType state;
            if (!Enum.TryParse(pack.State, true, out state) || !Enum.IsDefined(typeof(StateType), state))
                state = StateType.Unknown;

            ReasonType[] reasons = null;
            if (pack.Reason != null)
            {
                reasons = new ReasonType[pack.Reason.Length];
                for (int i = 0; i < pack.Reason.Length; i++)
                {
                    ReasonType reason;
                    if (!Enum.TryParse(pack.Reason[i], true, out reason) || !Enum.IsDefined(typeof(ReasonType), reason))
                        reason = ReasonType.Unknown;
                    reasons[i] = reason;
                }
            }

            return new PackVerification(string.IsNullOrEmpty(pack.SerialNumber) ? serialNumber : pack.SerialNumber, state, reasons);
        }
    }
}
