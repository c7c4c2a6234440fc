/*
 * Builds the signed SOAP request text for a receipt message or a location report. createXml first
 * runs ValidateMessage, then stamps the message with a software id, a new uuid and the request
 * time, and generates fresh element ids into the instance fields. It then builds the body with
 * createBody or createBodyGeoRequest and signs it. Signing hashes the body into a SignedInfo block
 * with the two-argument addSignature, signs that block through the key store, and wraps both in a
 * security header. setKeyStore must run before createXml, because every path through signing
 * dereferences the key store; the id fields and body are overwritten on each call.
 */
using System;
using System.Collections.Generic;
using System.Text;
using System.Security.Cryptography;
using System.IO;
using TaxisDrv.Common;
using TaxisDrv.Print;
using System.Security.Cryptography.X509Certificates;
using System.Security.Cryptography.Xml;

namespace TaxisDrv.WebClient
{
    public class MessageCreator
    {
        /// <summary>
        /// Null until setKeyStore is called. createXml uses it for security codes on receipt
        /// messages and, on both message kinds, for the token and signature value.
        /// </summary>
        private TaxisDrvKeyStore eKasaKeyStore;

        /// <summary>
        /// The id fields get new values on every createXml call and are read later in that same
        /// call by the body and signature builders. The matching ids inside one request depend on
        /// them not changing in between.
        /// </summary>
        private String binarySecurityTokenId;
        private String signatureId;
        /// <summary>
        /// Written as the id attribute on the body root and referenced as "#" plus this value from
        /// SignedInfo, which ties the digest to that element.
        /// </summary>
        private String reqId;
        private String SecTokenRefId;
        private String KeyInfoId;

        /// <summary>
        /// Read once from the VAT-rate settings when the type initializes; being internal and not
        /// readonly, code in the same assembly can reassign it, and DatumZmeny then reports the new
        /// value.
        /// </summary>
        internal static DateTime ChangeDate = TaxisDrvPovoleneSadzbyDPH.DphChangeDate;

        /// <summary>
        /// Sets key store with x509 certificate and private key.
        /// </summary>
        /// <param name="eKasaKeyStore"> Class representing key store with x509 certificate and private key.</param>
        public void setKeyStore(TaxisDrvKeyStore eKasaKeyStore)
        {
            // Stores the given reference; later calls on this instance use whatever key store was
            // set last.
            this.eKasaKeyStore = eKasaKeyStore;
        }

        /// <summary>
        /// Creates XML with SOAP envelope
        /// and with XML body.
        /// </summary>
        /// <param name="msg"> Receipt data message.</param>
        /// <returns>XML with SOAP envelope and with XML body.</returns>
        public String createXml(DataMessage msg)
        {
            // Runs before anything is written to msg or to this instance, so an invalid message
            // throws TaxisDrvWebClientValidateInputException and leaves both untouched.
            ValidateMessage(msg);

            // The message kind is read once here and picks both the body builder and whether
            // security codes are generated.
            bool SpravaR_polohy = msg.SpravaHlaseniaPolohy; // sprava typu R_polohy

            // Overwrites any swId the caller set; both body builders write this value into the
            // header.
            msg.swId = ResourceDecoder.Lookup(1840701361);
            // A new uuid is made on every call, so building the same message twice yields two
            // different uuids.
            msg.uuid = Guid.NewGuid().ToString();

            // Each id is a looked-up prefix followed by a new GUID, which keeps the ids unique
            // within one request and different across requests.
            reqId = ResourceDecoder.Lookup(1840694395) + Guid.NewGuid().ToString();
            binarySecurityTokenId = ResourceDecoder.Lookup(1840694385) + Guid.NewGuid().ToString();
            signatureId = ResourceDecoder.Lookup(1840694405) + Guid.NewGuid().ToString();
            SecTokenRefId = ResourceDecoder.Lookup(1840694426) + Guid.NewGuid().ToString();
            KeyInfoId = ResourceDecoder.Lookup(1840694447) + Guid.NewGuid().ToString();

            // Local time, not UTC; getDatetimeAsNormalizedString keeps only the first 22
            // characters of the formatted text and appends "Z".
            DateTime localCurrentDateTime = DateTime.Now;
            msg.requestDate = MessageUtils.getDatetimeAsNormalizedString(localCurrentDateTime);

            // Location reports carry no security codes, so CreateSecurityCodes and the key store
            // are not touched on this branch until signing.
            if (SpravaR_polohy == true) // sprava typu R_polohy je iba vo forme bodu bez securityCodes
                body = createBodyGeoRequest(msg);
            else
            {
                // Must run before createBody, because createBody writes msg.pkp and msg.okp as the
                // text of the security-code elements.
                msg.CreateSecurityCodes(eKasaKeyStore);
                // The result goes into the body field before signing, so GetBody afterwards
                // returns exactly the text that was digested.
                body = createBody(msg);
            }

            // The digest inside the header is computed over this exact body string. The same
            // string is then placed unchanged into the envelope; altering body between these two
            // steps would break the signature match.
            String bodyWithSignature = addSignature(body);

            // The envelope is assembled by plain concatenation: a looked-up prefix, the security
            // header, a looked-up separator, the body, then a looked-up suffix.
            String soap = ResourceDecoder.Lookup(1840694437) + bodyWithSignature + ResourceDecoder.Lookup(1840694515) + body + ResourceDecoder.Lookup(1840694539);

            return soap;
        }

        /// <summary>
        /// Returns the body from the most recent createXml call, or null if none has run yet.
        /// </summary>
        internal string GetBody()
        {
            return body;
        }

        /// <summary>
        /// Public and writable; createXml replaces it on every call.
        /// </summary>
        public string body;

        /// <summary>
        /// Static, so every instance sees the same date.
        /// </summary>
        public static DateTime DatumZmeny
        {
            get
            {
                return ChangeDate;
            }
        }

        /// <summary>
        /// Creates XML data message without SOAP envelope.
        /// </summary>
        /// <param name="msg"> Receipt data message.</param>
        /// <returns>XML data message without SOAP envelope.</returns>
        private String createBody(DataMessage msg)
        {
            // Compares the current clock, not the message dates. Once the change date is reached,
            // the five VAT fields are cleared on the caller's msg object itself, and the
            // IsNullOrEmpty checks below then drop those attributes from the output.
            // ValidateMessage has already checked the original values by this point.
            if (DateTime.Now >= DatumZmeny)
            {
                msg.ReducedVatAmount = string.Empty;
                msg.BasicVatAmount = string.Empty;
                msg.TaxBaseBasic = string.Empty;
                msg.TaxBaseReduced = string.Empty;
                msg.TaxFreeAmount = string.Empty;
            }

            // The serializer writes through the StringWriter into strWr, and the finished text is
            // read from strWr after the using block.
            StringBuilder strWr = new StringBuilder();
            XmlSerializer output = new XmlSerializer();
            using (StringWriter strSr = new StringWriter(strWr))
            {
                output.setOutput(strSr);

                // Root element with two fixed attributes and the reqId id attribute; SignedInfo's
                // Reference points back to this id.
                output.startTag(ResourceDecoder.Lookup(1840694544));
                output.attribute(ResourceDecoder.Lookup(1840694589), ResourceDecoder.Lookup(1840694601));
                output.attribute(ResourceDecoder.Lookup(1840694651), ResourceDecoder.Lookup(1840694667));
                output.attribute(ResourceDecoder.Lookup(1840694738), reqId);

                output.startTag(ResourceDecoder.Lookup(1840694757));
                output.attribute(ResourceDecoder.Lookup(1840695810), ResourceDecoder.Lookup(1840695824));

                // Header element; every value here except exception and sendingCount was set by
                // createXml just before this call.
                output.startTag(ResourceDecoder.Lookup(1840695873));
                output.attribute(ResourceDecoder.Lookup(1840700658), msg.exception);
                output.attribute(ResourceDecoder.Lookup(1840700674), msg.requestDate);
                output.attribute(ResourceDecoder.Lookup(1840700688), msg.sendingCount.ToString());
                output.attribute(ResourceDecoder.Lookup(1840700669), msg.swId);
                output.attribute(ResourceDecoder.Lookup(1840700733), msg.uuid);
                output.endTag(ResourceDecoder.Lookup(1840695873)); // Hlavicka

                // Data element. The required attributes are always written, even if null; the five
                // optional VAT attributes appear only when they are non-empty.
                output.startTag(ResourceDecoder.Lookup(1840695918));
                output.attribute(ResourceDecoder.Lookup(1840700869), msg.amount);
                if (!string.IsNullOrEmpty(msg.BasicVatAmount))
                {
                    output.attribute(ResourceDecoder.Lookup(1840694216), msg.BasicVatAmount);
                }
                output.attribute(ResourceDecoder.Lookup(1840694207), msg.CashRegisterCode);
                output.attribute(ResourceDecoder.Lookup(1840678637), msg.createDate);
                output.attribute(ResourceDecoder.Lookup(1840694227), msg.CustomerId);
                output.attribute(ResourceDecoder.Lookup(1840694242), msg.CustomerIdType);
                output.attribute(ResourceDecoder.Lookup(1840693261), msg.Dic);
                output.attribute(ResourceDecoder.Lookup(1840693251), msg.IcDph);
                output.attribute(ResourceDecoder.Lookup(1840693271), msg.Ico);
                output.attribute(ResourceDecoder.Lookup(1840700722), msg.invoiceNumber);
                output.attribute(ResourceDecoder.Lookup(1840693293), msg.issueDate);
                output.attribute(ResourceDecoder.Lookup(1840693309), msg.paragon);
                output.attribute(ResourceDecoder.Lookup(1840700766), msg.paragonNumber);
                output.attribute(ResourceDecoder.Lookup(1840678593), msg.receiptNumber);
                output.attribute(ResourceDecoder.Lookup(1840700778), msg.receiptType);
                if (!string.IsNullOrEmpty(msg.ReducedVatAmount))
                {
                    output.attribute(ResourceDecoder.Lookup(1840700792), msg.ReducedVatAmount);
                }
                output.attribute(ResourceDecoder.Lookup(1840693382), msg.ReferenceReceiptId);
                if (!string.IsNullOrEmpty(msg.TaxBaseBasic))
                {
                    output.attribute(ResourceDecoder.Lookup(1840700801), msg.TaxBaseBasic);
                }
                if (!string.IsNullOrEmpty(msg.TaxBaseReduced))
                {
                    output.attribute(ResourceDecoder.Lookup(1840700846), msg.TaxBaseReduced);
                }
                if (!string.IsNullOrEmpty(msg.TaxFreeAmount))
                {
                    output.attribute(ResourceDecoder.Lookup(1840700857), msg.TaxFreeAmount);
                }

                // Item elements are written only for "range" and "corrective" receipt types.
                // ValidateMessage guarantees a non-empty items list for those types, so foreach
                // never sees null here.
                if ("range".Equals(msg.receiptType) || "corrective".Equals(msg.receiptType))
                {
                    output.startTag(ResourceDecoder.Lookup(1840695926));
                    foreach (ReceiptItem item in msg.items)
                    {
                        output.startTag(ResourceDecoder.Lookup(1840695940));
                        output.attribute(ResourceDecoder.Lookup(1840693342), item.itemType);
                        output.attribute(ResourceDecoder.Lookup(1840685482), item.name);
                        output.attribute(ResourceDecoder.Lookup(1840693359), item.price);
                        output.attribute(ResourceDecoder.Lookup(1840693347), item.quantity);
                        output.attribute(ResourceDecoder.Lookup(1840693382), item.referenceReceiptId);
                        // The seller pair is written only when both values are present. For these
                        // receipt types ValidateMessage rejects an item that carries only one of
                        // them.
                        if (!string.IsNullOrEmpty(item.sellerId) && !string.IsNullOrEmpty(item.sellerIdType))
                        {
                            output.attribute(ResourceDecoder.Lookup(1840693441), item.sellerId);
                            output.attribute(ResourceDecoder.Lookup(1840693458), item.sellerIdType);
                        }
                        if (!string.IsNullOrEmpty(item.specialRegulation))
                        {
                            output.attribute(ResourceDecoder.Lookup(1840693433), item.specialRegulation);
                        }
                        output.attribute(ResourceDecoder.Lookup(1840693364), item.vatRate);
                        if (!string.IsNullOrEmpty(item.voucherNumber))
                        {
                            output.attribute(ResourceDecoder.Lookup(1840693421), item.voucherNumber);
                        }
                        output.endTag(ResourceDecoder.Lookup(1840695940)); // Polozka
                    }
                    output.endTag(ResourceDecoder.Lookup(1840695926)); // Polozky
                }

                output.endTag(ResourceDecoder.Lookup(1840695918)); // Data

                // Security-code block: the first element carries three fixed attributes and
                // msg.pkp as text, the second carries two fixed attributes and msg.okp. Both codes
                // come from CreateSecurityCodes.
                output.startTag(ResourceDecoder.Lookup(1840695955));
                output.startTag(ResourceDecoder.Lookup(1840695992));
                output.attribute(ResourceDecoder.Lookup(1840696008), ResourceDecoder.Lookup(1840696027));
                output.attribute(ResourceDecoder.Lookup(1840696045), ResourceDecoder.Lookup(1840696032));
                output.attribute(ResourceDecoder.Lookup(1840696051), ResourceDecoder.Lookup(1840696068));
                output.text(msg.pkp);
                output.endTag(ResourceDecoder.Lookup(1840695992));

                output.startTag(ResourceDecoder.Lookup(1840696087));
                output.attribute(ResourceDecoder.Lookup(1840696045), ResourceDecoder.Lookup(1840696103));
                output.attribute(ResourceDecoder.Lookup(1840696051), ResourceDecoder.Lookup(1840696124));
                output.text(msg.okp);
                output.endTag(ResourceDecoder.Lookup(1840696087));

                output.endTag(ResourceDecoder.Lookup(1840695955));

                output.endTag(ResourceDecoder.Lookup(1840694757));
                output.endTag(ResourceDecoder.Lookup(1840694544));

                // Flushing inside the using block pushes buffered output into strWr before the
                // writer is disposed.
                output.flush();
            }

            return strWr.ToString();
        }

        /// <summary>
        /// Creates XML location report message without SOAP envelope.
        /// </summary>
        /// <param name="msg"> Receipt data message.</param>
        /// <returns>XML data message without SOAP envelope.</returns>
        private String createBodyGeoRequest(DataMessage msg)
        {
            // Same root element and reqId as createBody, so the signature reference works the same
            // way; the child element, header and data differ from the receipt body.
            StringBuilder strWr = new StringBuilder();
            XmlSerializer output = new XmlSerializer();
            using (StringWriter strSr = new StringWriter(strWr))
            {
                output.setOutput(strSr);

                output.startTag(ResourceDecoder.Lookup(1840694544));
                output.attribute(ResourceDecoder.Lookup(1840694589), ResourceDecoder.Lookup(1840694601));
                output.attribute(ResourceDecoder.Lookup(1840694651), ResourceDecoder.Lookup(1840694667));
                output.attribute(ResourceDecoder.Lookup(1840694738), reqId);

                output.startTag(ResourceDecoder.Lookup(1840696143));
                output.attribute(ResourceDecoder.Lookup(1840695810), ResourceDecoder.Lookup(1840695824));

                // Header for a location report: the same attributes as the receipt header minus
                // the exception attribute.
                output.startTag(ResourceDecoder.Lookup(1840695873));
                output.attribute(ResourceDecoder.Lookup(1840700674), msg.requestDate);
                output.attribute(ResourceDecoder.Lookup(1840700688), msg.sendingCount.ToString());
                output.attribute(ResourceDecoder.Lookup(1840700669), msg.swId);
                output.attribute(ResourceDecoder.Lookup(1840700733), msg.uuid);
                output.endTag(ResourceDecoder.Lookup(1840695873)); // Hlavicka

                // Data holds the cash register code, create date and Dic, then a single location
                // element.
                output.startTag(ResourceDecoder.Lookup(1840696171));
                output.attribute(ResourceDecoder.Lookup(1840694207), msg.CashRegisterCode);
                output.attribute(ResourceDecoder.Lookup(1840678637), msg.createDate);
                output.attribute(ResourceDecoder.Lookup(1840693261), msg.Dic);

                output.startTag(ResourceDecoder.Lookup(1840696178));

                // Only one location form is written, chosen in this order: a non-empty
                // municipality writes the address, else a non-null axisX writes coordinates, else
                // a non-null locationOther writes free text. If none is set, the location element
                // stays empty.
                if (!string.IsNullOrEmpty(msg.municipality))
                {
                    output.startTag(ResourceDecoder.Lookup(1840696221));
                    output.attribute(ResourceDecoder.Lookup(1840693583), msg.buildingNumber);
                    output.attribute(ResourceDecoder.Lookup(1840693594), msg.municipality);
                    output.attribute(ResourceDecoder.Lookup(1840693607), msg.postalCode);
                    output.attribute(ResourceDecoder.Lookup(1840693622), msg.propertyRegistrationNumber);
                    output.attribute(ResourceDecoder.Lookup(1840693653), msg.streetName);
                    output.endTag(ResourceDecoder.Lookup(1840696221));
                }
                else if (msg.axisX != null)
                {
                    output.startTag(ResourceDecoder.Lookup(1840696225));
                    output.attribute(ResourceDecoder.Lookup(1840693543), msg.axisX);
                    output.attribute(ResourceDecoder.Lookup(1840693563), msg.axisY);
                    output.endTag(ResourceDecoder.Lookup(1840696225));
                }
                else if (msg.locationOther != null)
                {
                    output.startTag(ResourceDecoder.Lookup(1840696241));
                    output.text(msg.locationOther);
                    output.endTag(ResourceDecoder.Lookup(1840696241));
                }

                output.endTag(ResourceDecoder.Lookup(1840696178));

                output.endTag(ResourceDecoder.Lookup(1840696171)); // Data

                output.endTag(ResourceDecoder.Lookup(1840696143));
                output.endTag(ResourceDecoder.Lookup(1840694544));

                output.flush();
            }

            return strWr.ToString();
        }

        /// <summary>
        /// Creates the security header with the signature of the XML body.
        /// </summary>
        /// <param name="body">XML data message (document).</param>
        /// <returns>XML security header with the signature of the XML body.</returns>
        private String addSignature(String body)
        {
            // The token text goes into the BinarySecurityToken element below under
            // binarySecurityTokenId.
            String binarySecurityToken = eKasaKeyStore.CreateSecToken();

            // The overload builds SignedInfo with the body's digest. The signature value is
            // computed over this exact string, which is then embedded raw with output.xml, so the
            // signed bytes and the embedded bytes are the same text.
            String signedInfo = addSignature(body, reqId);
            String SignatureValue = eKasaKeyStore.CreateSignatureValue(signedInfo);

            XmlSerializer output = new XmlSerializer();
            StringBuilder sb = new StringBuilder();
            using (StringWriter sr = new StringWriter(sb))
            {
                output.setOutput(sr);

                // Header nesting: outer element, then an element with two fixed attributes,
                // holding the token element and then the Signature element with SignedInfo,
                // SignatureValue and KeyInfo, in that order.
                output.startTag(ResourceDecoder.Lookup(1840696287));

                output.startTag(ResourceDecoder.Lookup(1840696298));
                output.attribute(ResourceDecoder.Lookup(1840696310), ResourceDecoder.Lookup(1840695301));
                output.attribute(ResourceDecoder.Lookup(1840694651), ResourceDecoder.Lookup(1840694667));

                // The security token element: two fixed attributes, the binarySecurityTokenId id,
                // and the key store's token text.
                output.startTag(ResourceDecoder.Lookup(1840695405));
                output.attribute(ResourceDecoder.Lookup(1840695438), ResourceDecoder.Lookup(1840695451));
                output.attribute(ResourceDecoder.Lookup(1840695542), ResourceDecoder.Lookup(1840695558));
                output.attribute(ResourceDecoder.Lookup(1840694738), binarySecurityTokenId);
                output.text(binarySecurityToken);
                output.endTag(ResourceDecoder.Lookup(1840695405));

                // Signature element carrying signatureId and a fixed namespace-style attribute,
                // which the SignedInfo overload also writes.
                output.startTag(ResourceDecoder.Lookup(1840695658));
                output.attribute(ResourceDecoder.Lookup(1840695671), signatureId);
                output.attribute(ResourceDecoder.Lookup(1840695694), ResourceDecoder.Lookup(1840695711));

                output.xml(signedInfo);

                output.startTag(ResourceDecoder.Lookup(1840695734));
                output.text(SignatureValue);
                output.endTag(ResourceDecoder.Lookup(1840695734));

                // KeyInfo holds a reference element with SecTokenRefId, which in turn points to
                // the token.
                output.startTag(ResourceDecoder.Lookup(1840695774));
                output.attribute(ResourceDecoder.Lookup(1840695671), KeyInfoId);
                output.startTag(ResourceDecoder.Lookup(1840695789));
                output.attribute(ResourceDecoder.Lookup(1840694738), SecTokenRefId);
                output.startTag(ResourceDecoder.Lookup(1840696843));
                // The reference value is a looked-up prefix joined to binarySecurityTokenId,
                // linking KeyInfo to the token element written above with the same id.
                output.attribute(ResourceDecoder.Lookup(1840696854), ResourceDecoder.Lookup(1840683743) + binarySecurityTokenId);
                output.attribute(ResourceDecoder.Lookup(1840695542), ResourceDecoder.Lookup(1840695558));
                output.endTag(ResourceDecoder.Lookup(1840696843));
                output.endTag(ResourceDecoder.Lookup(1840695789));
                output.endTag(ResourceDecoder.Lookup(1840695774));

                output.endTag(ResourceDecoder.Lookup(1840695658));
                output.endTag(ResourceDecoder.Lookup(1840696298));
                output.endTag(ResourceDecoder.Lookup(1840696287));

                output.flush();
                sr.Close();
            }

            return sb.ToString();
        }

        /// <summary>
        /// Creates the signed info element with the digest of the XML body.
        /// </summary>
        /// <param name="body">XML data message (document).</param>
        /// <param name="reqId">Id of the signed XML body.</param>
        /// <returns>XML signed info element.</returns>
        private String addSignature(String body, String reqId)
        {
            // Produces only the SignedInfo fragment. Its single Reference points at "#"+reqId and
            // carries the digest of the complete body string.
            StringBuilder sb = new StringBuilder();
            XmlSerializer output = new XmlSerializer();
            using (StringWriter sr = new StringWriter(sb))
            {
                // The digest is taken over the body text as passed in, before any output is
                // written.
                string DigestValue = TaxisDrvKeyStore.CreateDigestValue(body);
                output.setOutput(sr);

                // SignedInfo element with the same fixed attribute as the Signature element plus
                // the namespace attribute also used on the body root.
                output.startTag(ResourceDecoder.Lookup(1840696876));
                output.attribute(ResourceDecoder.Lookup(1840695694), ResourceDecoder.Lookup(1840695711));
                output.attribute(ResourceDecoder.Lookup(1840694589), ResourceDecoder.Lookup(1840694601));

                // Canonicalization method element with one nested element that has two fixed
                // attributes.
                output.startTag(ResourceDecoder.Lookup(1840696888));
                output.attribute(ResourceDecoder.Lookup(1840696920), ResourceDecoder.Lookup(1840696936));
                output.startTag(ResourceDecoder.Lookup(1840696986));
                output.attribute(ResourceDecoder.Lookup(1840697021), ResourceDecoder.Lookup(1840696936));
                output.attribute(ResourceDecoder.Lookup(1840697038), ResourceDecoder.Lookup(1840697053));
                output.endTag(ResourceDecoder.Lookup(1840696986));
                output.endTag(ResourceDecoder.Lookup(1840696888));

                // Signature method element with one fixed algorithm attribute.
                output.startTag(ResourceDecoder.Lookup(1840697071));
                output.attribute(ResourceDecoder.Lookup(1840696920), ResourceDecoder.Lookup(1840697078));
                output.endTag(ResourceDecoder.Lookup(1840697071));

                // The URI is "#" followed by reqId. For example, with reqId equal to a prefix plus
                // GUID g, the URI is "#" plus that prefix plus g, matching the body root's id.
                output.startTag(ResourceDecoder.Lookup(1840697150));
                output.attribute(ResourceDecoder.Lookup(1840696854), "#" + reqId);

                // Transforms wrapper holding one transform element, which reuses the looked-up
                // value from the canonicalization element.
                output.startTag(ResourceDecoder.Lookup(1840697163));

                output.startTag(ResourceDecoder.Lookup(1840697175));
                output.attribute(ResourceDecoder.Lookup(1840696920), ResourceDecoder.Lookup(1840696936));
                output.endTag(ResourceDecoder.Lookup(1840697175));

                output.endTag(ResourceDecoder.Lookup(1840697163));

                // Digest method element with one fixed algorithm attribute.
                output.startTag(ResourceDecoder.Lookup(1840697188));
                output.attribute(ResourceDecoder.Lookup(1840696920), ResourceDecoder.Lookup(1840697230));
                output.endTag(ResourceDecoder.Lookup(1840697188));

                // The base text produced by CreateDigestValue is written as the element text.
                output.startTag(ResourceDecoder.Lookup(1840697248));
                output.text(DigestValue);
                output.endTag(ResourceDecoder.Lookup(1840697248));

                output.endTag(ResourceDecoder.Lookup(1840697150));
                output.endTag(ResourceDecoder.Lookup(1840696876));
                output.flush();
            }

            return sb.ToString();
        }

        private double getPrice(String v)
        {
            return Convert.ToDouble(v, PrintSettings.englishCulture);
        }

        /// <summary>
        /// Returns its argument unchanged; the item sign checks below pass NumericPrice through it.
        /// </summary>
        private double getQuantity(double q)
        {
            return q;
        }

        /// <summary>
        /// This method throws `TaxisDrvWebClientValidateInputException` at the first rule that
        /// fails. It does not collect all the errors.
        /// </summary>
        internal void ValidateMessage(DataMessage msg)
        {
            // A non-empty municipality requires a non-empty streetName, and municipality may be at
            // most 100 characters.
            if (!String.IsNullOrEmpty(msg.municipality))
            {
                if (msg.streetName == null || msg.streetName == String.Empty)
                {
                    throw new TaxisDrvWebClientValidateInputException("Ak je definovaná 'Adresa' - POVINNÝ bod, je povinné zadanie bodu - Názov ulice");
                }

                if (msg.municipality.Length > 100)
                {
                    throw new TaxisDrvWebClientValidateInputException("Povolená je maximálna veľkosť atribútu - 'municipality' = 100 znakov");
                }
            }

            // Tested on non-null rather than non-empty, so an empty streetName with no
            // municipality still throws at the next check.
            if (msg.streetName != null)
            {
                if (msg.municipality == null || msg.municipality == String.Empty)
                {
                    throw new TaxisDrvWebClientValidateInputException("Ak je definovaná 'Adresa' - POVINNÝ bod, je povinné zadanie bodu - Názov obce");
                }

                if (msg.streetName.Length > 100)
                {
                    throw new TaxisDrvWebClientValidateInputException("Povolená je maximálna veľkosť atribútu - 'streetName' = 100 znakov");
                }
            }

            // The coordinate pair works like the address pair: each non-null coordinate needs the
            // other to be non-empty, and each may be at most 20 characters.
            if (msg.axisX != null)
            {
                if (msg.axisY == null || msg.axisY == String.Empty)
                {
                    throw new TaxisDrvWebClientValidateInputException("Ak je definovaná 'Adresa v GPS súradniciach' - POVINNÝ bod, je povinné zadanie bodu - GPS Y-koordinát");
                }

                if (msg.axisX.Length > 20)
                {
                    throw new TaxisDrvWebClientValidateInputException("Povolená je maximálna veľkosť atribútu - 'axisX' = 20 znakov");
                }
            }

            if (msg.axisY != null)
            {
                if (msg.axisX == null || msg.axisX == String.Empty)
                {
                    throw new TaxisDrvWebClientValidateInputException("Ak je definovaná 'Adresa v GPS súradniciach' - POVINNÝ bod, je povinné zadanie bodu - GPS X-koordinát");
                }

                if (msg.axisY.Length > 20)
                {
                    throw new TaxisDrvWebClientValidateInputException("Povolená je maximálna veľkosť atribútu - 'axisY' = 20 znakov");
                }
            }

            // A null paragonNumber passes; otherwise it may be at most 10 characters.
            if (msg.paragonNumber != null && msg.paragonNumber.Length > 10)
            {
                throw new TaxisDrvWebClientValidateInputException("Povolená je maximálna veľkosť atribútu - 'paragonNumber' = 10 znakov");
            }

            // CustomerId and CustomerIdType must be given together or both left empty.
            if (!String.IsNullOrEmpty(msg.CustomerId) || !String.IsNullOrEmpty(msg.CustomerIdType))
            {
                if (String.IsNullOrEmpty(msg.CustomerId) || String.IsNullOrEmpty(msg.CustomerIdType))
                {
                    throw new TaxisDrvWebClientValidateInputException("Pre definíciu Adresy pre údaje z dokladu, musia byť definované oba body - 'receiptPaymentDocumentData' a 'invoicePaymentAdditionalData'");
                }
            }

            if (msg.invoiceNumber != null && msg.invoiceNumber.Length > 50)
            {
                throw new TaxisDrvWebClientValidateInputException("Povolená je maximálna veľkosť atribútu - 'invoiceNumber' = 50 znakov");
            }

            // paragon "0" is not allowed together with the corrective, cashdeposit or withdrawal
            // receipt types.
            if ("0".Equals(msg.paragon))
            {
                if ("corrective".Equals(msg.receiptType) || "cashdeposit".Equals(msg.receiptType) || "withdrawal".Equals(msg.receiptType))
                {
                    throw new TaxisDrvWebClientValidateInputException("Ak sú tržby typu 'opravný doklad', 'vklad pokladničného fondu' alebo 'výber pokladničného fondu', bod - 'receiptPaymentDocumentType' MUSÍ byť definovaný");
                }
            }

            // Tested on non-null, so even an empty CustomerId is rejected for these three receipt
            // types.
            if (msg.CustomerId != null)
            {
                if ("corrective".Equals(msg.receiptType) || "cashdeposit".Equals(msg.receiptType) || "withdrawal".Equals(msg.receiptType))
                {
                    throw new TaxisDrvWebClientValidateInputException("Ak sú tržby typu - 'opravný doklad', 'vklad pokladničného fondu' alebo 'výber pokladničného fondu', bod 'Adresu' definovať NEMÔŽETE");
                }
            }

            // The amount is parsed with the invariant English culture and must lie within
            // ±10000000.0, bounds included; for example "10000000.01" throws.
            if (msg.amount != null)
            {
                double nAmount = getPrice(msg.amount);
                if (nAmount < -10000000.0 || nAmount > 10000000.0)
                {
                    throw new TaxisDrvWebClientValidateInputException("Hodnota 'amount' " + msg.amount + " je mimo povoleného intervalu <-99999999.99, 99999999.99>");
                }
            }

            // DateTime.MinValue stands for an unset date, so an unset issue date skips this
            // lower-bound check.
            if (msg.issueDateDT > DateTime.MinValue && msg.issueDateDT < new DateTime(2019, 4, 1))
            {
                throw new TaxisDrvWebClientValidateInputException("Dátum a čas začatia evidovania tržby nesmie byť skorší ako: '01.04.2019'");
            }

            if (msg.createDateDT > DateTime.MinValue && msg.createDateDT < new DateTime(2019, 4, 1))
            {
                throw new TaxisDrvWebClientValidateInputException("Dátum a čas vykonania tržby nesmie byť skorší ako: '01.04.2019'");
            }

            // With an issue date set and the create date left at MinValue, this check throws,
            // because MinValue is earlier than any set date.
            if (msg.createDateDT < msg.issueDateDT)
            {
                throw new TaxisDrvWebClientValidateInputException("Dátum a čas začatia evidovania 'receiptCreated' (date) NEMÔŽE byť menší ako 'receiptIssued' (date)");
            }

            // Only messages where JeParagon is true may have differing issue and create dates.
            if (msg.issueDateDT != msg.createDateDT && !msg.JeParagon)
            {
                throw new TaxisDrvWebClientValidateInputException("Pri daňových dokladoch a vydaných faktúrach DOKLADOV musia byť oba bodu - 'receiptIssued' a 'receiptCreated' overovaciek rovnaké");
            }

            // The invoice number is required exactly when receiptType is "faktura" and rejected
            // for every other type, including null.
            if (msg.receiptType == "faktura")
            {
                if (String.IsNullOrEmpty(msg.invoiceNumber))
                {
                    throw new TaxisDrvWebClientValidateInputException("Ak sú tržby typu 'faktúry' bod 'invoiceNumber' definovaný MUSÍ byť");
                }
            }
            else
            {
                if (!String.IsNullOrEmpty(msg.invoiceNumber))
                {
                    throw new TaxisDrvWebClientValidateInputException("Ak NIE sú tržby typu 'faktúra' bod 'invoiceNumber' definovaný NEMÔŽETE");
                }
            }

            // These three receipt types may carry neither VAT fields nor items.
            if (msg.receiptType == "faktura" || msg.receiptType == "cashdeposit" || msg.receiptType == "withdrawal")
            {
                if (!String.IsNullOrEmpty(msg.TaxBaseBasic) || !String.IsNullOrEmpty(msg.TaxBaseReduced) || !String.IsNullOrEmpty(msg.TaxFreeAmount) || !String.IsNullOrEmpty(msg.BasicVatAmount) || !String.IsNullOrEmpty(msg.ReducedVatAmount))
                {
                    throw new TaxisDrvWebClientValidateInputException("Ak sú tržby typu - 'faktúra', 'vklad pokladničného fondu' alebo 'výber pokladničného fondu', body 'Adresu' definovať nemôžete");
                }

                if (msg.items != null && msg.items.Count > 0)
                {
                    throw new TaxisDrvWebClientValidateInputException("Ak sú tržby typu - 'faktúra', 'vklad pokladničného fondu' alebo 'výber pokladničného fondu', body 'Položky' definovať nemôžete");
                }
            }

            // The remaining rules apply only to "range" and "corrective" receipts, which must have
            // at least one item.
            if ("range".Equals(msg.receiptType) || "corrective".Equals(msg.receiptType))
            {
                if (msg.items == null || msg.items.Count == 0)
                {
                    throw new TaxisDrvWebClientValidateInputException("Ak sú tržby typu 'daňový doklad' alebo 'opravný doklad', bod - 'receiptPaymentDocumentItems' MUSÍ byť definovaný");
                }

                // With VP items present there must be at least one K item and at most one VP item.
                // The loop then makes all S, Z and accepted VP items share one NumericUnitPrice,
                // and any other item kind throws.
                if (msg.HasVpItems)
                {
                    if (msg.KItemCount == 0)
                        throw new TaxisDrvWebClientValidateInputException("Pri definícií bodu 'canceledReceiptId' musí byť 'receiptPaymentDocumentType' = 'Oprava'");

                    if (msg.VpItemCount > 1)
                        throw new TaxisDrvWebClientValidateInputException("Pri definícií bodu 'canceledReceiptId' nesmie byť v Položkách bodu'receiptPaymentDocumentTypePrice' - 'denila' viac ako 1");

                    // -1 marks "not seen yet", so a real value of -1 would be taken as unset.
                    // vatR4 tracks the first accepted VP item's unit price and vatR5 the first S
                    // or Z item's.
                    double vatR4 = -1;
                    double vatR5 = -1;

                    foreach (ReceiptItem ReceiptItem in msg.items)
                    {
                        if (ReceiptItem.ItemKind == ReceiptItemType.VP)
                        {
                            // A VP item counts only if its unit price passes
                            // JeValidnaSadzaPreUroven with the level GetUrovenS derives; a failing
                            // VP item is skipped without error.
                            if (TaxisDrvPovoleneSadzbyDPH.JeValidnaSadzaPreUroven(msg.createDateDT, ReceiptItem.NumericUnitPrice, TaxisDrvPovoleneSadzbyDPH.GetUrovenS(msg.createDateDT, ReceiptItem.NumericUnitPrice), ResourceDecoder.Lookup(1840691947), false))
                            {
                                if (vatR4 == -1) vatR4 = ReceiptItem.NumericUnitPrice;

                                if (vatR5 != -1 && vatR4 != vatR5)
                                    throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840708407));
                            }
                        }
                        else if (ReceiptItem.ItemKind == ReceiptItemType.S)
                        {
                            // The first S or Z item fixes vatR5. For example, S at 20 then Z at 20
                            // passes, but S at 20 then Z at 10 throws at the equality check.
                            if (vatR5 == -1) vatR5 = ReceiptItem.NumericUnitPrice;

                            if (vatR5 != ReceiptItem.NumericUnitPrice)
                                throw new TaxisDrvWebClientValidateInputException("Ak sú tržby typu 'Opravný doklad', 'ciastkové stornovanie' bodu 'receiptPaymentDocumentTypePrice' MÚ musia byť rovnaké");

                            if (vatR4 != -1 && vatR4 != vatR5)
                                throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840708407));
                        }
                        else if (ReceiptItem.ItemKind == ReceiptItemType.Z)
                        {
                            if (vatR5 == -1) vatR5 = ReceiptItem.NumericUnitPrice;

                            if (vatR5 != ReceiptItem.NumericUnitPrice)
                                throw new TaxisDrvWebClientValidateInputException("Ak sú tržby typu 'Opravný doklad', 'ciastkové stornovanie' bodu 'receiptPaymentDocumentTypePrice' MÚ musia byť rovnaké");

                            if (vatR4 != -1 && vatR4 != vatR5)
                                throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840708407));
                        }
                        else
                        {
                            throw new TaxisDrvWebClientValidateInputException("Nedefinovaný typ položky " + ReceiptItem.itemType);
                        }
                    }
                }

                // With OZ items present there must be at least one K item. Each OZ item with a
                // non-zero unit price that passes the rate check needs some S item with the same
                // unit price, otherwise it throws.
                if (msg.HasOzItems)
                {
                    if (msg.KItemCount == 0)
                        throw new TaxisDrvWebClientValidateInputException("Pri definícií bodu 'canceledReceiptId' musí byť 'receiptPaymentDocumentType' = 'Oprava'");

                    bool taxCategoryOZ = false;
                    foreach (ReceiptItem ReceiptItem in msg.items)
                    {
                        if (ReceiptItem.ItemKind == ReceiptItemType.OZ && ReceiptItem.NumericUnitPrice != 0)
                        {
                            if (TaxisDrvPovoleneSadzbyDPH.JeValidnaSadzaPreUroven(msg.createDateDT, ReceiptItem.NumericUnitPrice, TaxisDrvPovoleneSadzbyDPH.GetUrovenS(msg.createDateDT, ReceiptItem.NumericUnitPrice), ResourceDecoder.Lookup(1840691947), false))
                            {
                                // Reset for each OZ item, so one matching S item does not count
                                // for a later OZ item with a different unit price.
                                taxCategoryOZ = false;
                                foreach (ReceiptItem ReceiptItemS in msg.items)
                                {
                                    if (ReceiptItemS.ItemKind == ReceiptItemType.S && ReceiptItemS.NumericUnitPrice == ReceiptItem.NumericUnitPrice)
                                    {
                                        taxCategoryOZ = true;
                                        break;
                                    }
                                }

                                if (taxCategoryOZ == false)
                                    throw new TaxisDrvWebClientValidateInputException("Pri definícií bodu 'canceledReceiptId' musí byť v Položkách bodu 'receiptPaymentDocumentTypePrice' aspoň jedna položka per 'VP' a v zozname musí byť 'vs' (vat rate) jej odpovediaca 'S'");
                            }
                        }
                    }
                }

                // Set once any item takes the branch that adds to Upper, and it turns on the
                // per-rate balance check after the loop.
                bool zeroAmountItem = false;

                // Keyed by the item's NumericUnitPrice: Lower sums NumericPrice of items in the
                // first branch below, and Upper sums NumericPrice of items in the second branch.
                Dictionary<double, CheckTypePrice> itemsTOTALexcludingVAT = new Dictionary<double, CheckTypePrice>();

                foreach (ReceiptItem ReceiptItem in msg.items)
                {
                    TaxisDrvPovoleneSadzbyDPH.JeValidnaSadzaPreUroven(msg.createDateDT, ReceiptItem.NumericUnitPrice, ReceiptItem.vatLevel, ReceiptItem.ItemKind.ToString());

                    // An item with specialRegulation may have an empty vatRate or one starting
                    // with '0'; any other first character is rejected and shown in the message.
                    if (!string.IsNullOrEmpty(ReceiptItem.specialRegulation))
                    {
                        if (!string.IsNullOrEmpty(ReceiptItem.vatRate) && ReceiptItem.vatRate[0] != '0')
                            throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840709130) + ReceiptItem.vatRate[0] + ")");
                    }

                    // Seller id and type must be given together, as with the customer pair.
                    if (!String.IsNullOrEmpty(ReceiptItem.sellerId) || !String.IsNullOrEmpty(ReceiptItem.sellerIdType))
                    {
                        if (String.IsNullOrEmpty(ReceiptItem.sellerId) || String.IsNullOrEmpty(ReceiptItem.sellerIdType))
                        {
                            throw new TaxisDrvWebClientValidateInputException("V prípade pôvodu tržby z eKasa Klienta, pre položku tržby 'SZ', MUSÍ byť definované oba atribúty 'sellerIdentification' a 'sellerIdentificationType'");
                        }
                    }

                    // Each item type has its own rules on price sign, reference receipt id and
                    // voucher number; an itemType that matches none of the looked-up values throws
                    // at the final else.
                    string itemType = ReceiptItem.itemType;
                    if (itemType == ResourceDecoder.Lookup(1840691947))
                    {
                        // Zero is allowed; only a negative price is rejected in this branch.
                        if (getQuantity(ReceiptItem.NumericPrice) < 0)
                        {
                            throw new TaxisDrvWebClientValidateInputException("Pre typ položky 'S' bod 'receiptPaymentDocumentTypePrice' MUSÍ byť >'0' ");
                        }
                        if (!String.IsNullOrEmpty(ReceiptItem.referenceReceiptId))
                        {
                            throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840709550));
                        }
                        if (!String.IsNullOrEmpty(ReceiptItem.voucherNumber))
                        {
                            throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840708773));
                        }

                        // Creates the per-rate entry on first use, then adds this item's price to
                        // Lower.
                        if (!itemsTOTALexcludingVAT.ContainsKey(ReceiptItem.NumericUnitPrice))
                            itemsTOTALexcludingVAT.Add(ReceiptItem.NumericUnitPrice, new CheckTypePrice());

                        itemsTOTALexcludingVAT[ReceiptItem.NumericUnitPrice].Lower += ReceiptItem.NumericPrice;
                    }
                    else if (itemType == ResourceDecoder.Lookup(1840691881))
                    {
                        // Zero is allowed; only a positive price is rejected. This branch also
                        // adds to Upper and turns on the balance check.
                        if (getQuantity(ReceiptItem.NumericPrice) > 0)
                        {
                            throw new TaxisDrvWebClientValidateInputException("Pre typ položky 'Z' bod 'receiptPaymentDocumentTypePrice' MUSÍ byť <'0') ");
                        }
                        if (!String.IsNullOrEmpty(ReceiptItem.referenceReceiptId))
                        {
                            throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840709550));
                        }
                        if (!String.IsNullOrEmpty(ReceiptItem.voucherNumber))
                        {
                            throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840708773));
                        }
                        zeroAmountItem = true;

                        if (!itemsTOTALexcludingVAT.ContainsKey(ReceiptItem.NumericUnitPrice))
                            itemsTOTALexcludingVAT.Add(ReceiptItem.NumericUnitPrice, new CheckTypePrice());

                        itemsTOTALexcludingVAT[ReceiptItem.NumericUnitPrice].Upper += ReceiptItem.NumericPrice;
                    }
                    else if (itemType == ResourceDecoder.Lookup(1840687845))
                    {
                        // Price must not be positive, and reference and voucher are both
                        // forbidden; nothing is added to the per-rate totals.
                        if (getQuantity(ReceiptItem.NumericPrice) > 0)
                        {
                            throw new TaxisDrvWebClientValidateInputException("Pre typ položky 'OZ' bod 'receiptPaymentDocumentTypePrice' MUSÍ byť <'0') ");
                        }
                        if (!String.IsNullOrEmpty(ReceiptItem.referenceReceiptId))
                        {
                            throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840709550));
                        }
                        if (!String.IsNullOrEmpty(ReceiptItem.voucherNumber))
                        {
                            throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840708773));
                        }
                    }
                    else if (itemType == ResourceDecoder.Lookup(1840687816))
                    {
                        // Price must not be positive, a reference receipt id is required, and a
                        // voucher is forbidden.
                        if (getQuantity(ReceiptItem.NumericPrice) > 0)
                        {
                            throw new TaxisDrvWebClientValidateInputException("Pre typ položky 'PD' bod 'receiptPaymentDocumentTypePrice' MUSÍ byť <'0' ");
                        }
                        if (String.IsNullOrEmpty(ReceiptItem.referenceReceiptId))
                        {
                            throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840702175));
                        }
                        if (!String.IsNullOrEmpty(ReceiptItem.voucherNumber))
                        {
                            throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840708773));
                        }
                    }
                    else if (itemType == ResourceDecoder.Lookup(1840691897))
                    {
                        // The price sign is not checked here; a reference receipt id is required
                        // and a voucher is forbidden.
                        if (String.IsNullOrEmpty(ReceiptItem.referenceReceiptId))
                        {
                            throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840702175));
                        }
                        if (!String.IsNullOrEmpty(ReceiptItem.voucherNumber))
                        {
                            throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840708773));
                        }
                    }
                    else if (itemType == ResourceDecoder.Lookup(1840687933))
                    {
                        // Neither a reference receipt id nor a voucher is allowed, and the price
                        // sign is not checked.
                        if (!String.IsNullOrEmpty(ReceiptItem.referenceReceiptId))
                        {
                            throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840709550));
                        }
                        if (!String.IsNullOrEmpty(ReceiptItem.voucherNumber))
                        {
                            throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840708773));
                        }
                    }
                    else if (itemType == ResourceDecoder.Lookup(1840687892))
                    {
                        // A voucher number is required and a reference receipt id is forbidden.
                        if (!String.IsNullOrEmpty(ReceiptItem.referenceReceiptId))
                        {
                            throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840709550));
                        }
                        if (String.IsNullOrEmpty(ReceiptItem.voucherNumber))
                        {
                            throw new TaxisDrvWebClientValidateInputException(ResourceDecoder.Lookup(1840702404));
                        }
                    }
                    else
                    {
                        throw new TaxisDrvWebClientValidateInputException("Nedefinovaný typ položky '" + ReceiptItem.itemType + "'");
                    }

                    // This check and the two pair checks after it read only message-level fields,
                    // so they repeat for every item. Any item-type error above is reported before
                    // them.
                    if (msg.createDateDT < TaxisDrvPovoleneSadzbyDPH.DphChangeDate)
                    {
                        if (String.IsNullOrEmpty(msg.TaxFreeAmount) || ((String.IsNullOrEmpty(msg.TaxBaseBasic) && String.IsNullOrEmpty(msg.BasicVatAmount)) || (String.IsNullOrEmpty(msg.TaxBaseReduced) || String.IsNullOrEmpty(msg.ReducedVatAmount))))
                        {
                            throw new TaxisDrvWebClientValidateInputException("Body tené a dátum tržby < ako 01.01.2019, body 'ciastoka', 'Adresa', 'LokalizaciaInaForma' MUSIA byť definované");
                        }
                    }

                    // The basic tax base and basic VAT amount must be given together.
                    if (!String.IsNullOrEmpty(msg.TaxBaseBasic) || !String.IsNullOrEmpty(msg.BasicVatAmount))
                    {
                        if (String.IsNullOrEmpty(msg.TaxBaseBasic) || String.IsNullOrEmpty(msg.BasicVatAmount))
                        {
                            throw new TaxisDrvWebClientValidateInputException("Body 'receiptData' a 'invoicePaymentAdditionalData' MUSIA byť definované");
                        }
                    }

                    // The reduced tax base and reduced VAT amount must be given together.
                    if (!String.IsNullOrEmpty(msg.TaxBaseReduced) || !String.IsNullOrEmpty(msg.ReducedVatAmount))
                    {
                        if (String.IsNullOrEmpty(msg.TaxBaseReduced) || String.IsNullOrEmpty(msg.ReducedVatAmount))
                        {
                            throw new TaxisDrvWebClientValidateInputException("Body 'Adresa popisny' a 'LokalizaciaInaForma' MUSIA byť definované");
                        }
                    }

                    // Item price must lie within ±10000000.0, bounds included, the same range as
                    // the total amount.
                    if (ReceiptItem.NumericPrice < -10000000.0 || ReceiptItem.NumericPrice > 10000000.0)
                    {
                        throw new TaxisDrvWebClientValidateInputException("Hodnota 'receiptPaymentDocumentTypePrice' " + ReceiptItem.price + " je mimo povoleného intervalu <-99999999.99, 99999999.99>");
                    }

                    // The null test must come first, because the length check that follows would
                    // throw NullReferenceException on a null name.
                    if (ReceiptItem.name == null || ReceiptItem.name == String.Empty)
                    {
                        throw new TaxisDrvWebClientValidateInputException("Zadajte obchodný názov položky/služby");
                    }

                    if (ReceiptItem.name.Length > 255)
                    {
                        throw new TaxisDrvWebClientValidateInputException("Povolená je maximálna veľkosť atribútu obchodného názvu položky/služby 'name' = 255 znakov");
                    }
                    // Quantity must lie between 0 and 10000000.0 inclusive, so zero is allowed.
                    if (ReceiptItem.NumericQuantity < 0 || ReceiptItem.NumericQuantity > 10000000.0)
                    {
                        throw new TaxisDrvWebClientValidateInputException("Hodnota 'receiptPaymentDocumentTypeQuantity' " + ReceiptItem.quantity + " je mimo povoleného intervalu <0, 99999999.99>");
                    }
                }

                // For each rate, the rounded absolute value of Upper must not exceed the rounded
                // Lower. For example, items at 5.00 and 3.00 give Lower 8.00, and one at -9.00
                // gives Upper -9.00; 9.00 > 8.00 throws, while -8.004 rounds to 8.00 and passes.
                if (zeroAmountItem)
                {
                    foreach (double rate in itemsTOTALexcludingVAT.Keys)
                    {
                        if (Math.Round(Math.Abs(itemsTOTALexcludingVAT[rate].Upper), 2) > Math.Round(itemsTOTALexcludingVAT[rate].Lower, 2))
                            throw new TaxisDrvWebClientValidateInputException("Sú-li v opravovanom dokumente obsiahnuté položky typu 'Prispievky na povinné poistenie a príspevky EKS', reštituovaný doklad MUSÍ obsahovať zároveň položku typu 'Služba' pre rovnakú daňovu sadzbu DPH, pre daňové sadzby '" + rate.ToString() + "' aktuálne neplatí\n");
                    }
                }
            }
        }

    }
}
