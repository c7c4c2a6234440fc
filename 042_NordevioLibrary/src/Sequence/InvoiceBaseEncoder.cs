/*
 * Turns invoice-type documents into a flat positional field sequence and reads them back, using
 * the AddField, SkipField and Get members inherited from SequenceEncoder. Encode(InvoiceBase)
 * writes the parts in a fixed order: header, supplier, customer, single line, tax summaries,
 * monetary summary and payment means. DecodeInvoiceBase reads the same positions in the same
 * order, so the two sides must always change together. When a part is null, the encoder writes as
 * many skipped fields as that part would fill, which keeps later positions aligned. The concrete
 * document type comes from the subclass's GetNewDocument override.
 */
using System;
using Nordevio.Library.Document;
using Nordevio.Library.Document.Invoice;

namespace Nordevio.Library.Sequence
{
	internal abstract class InvoiceBaseEncoder : SequenceEncoder
	{
		/// <summary>
		/// Reads the four fields shared by supplier and customer, in the order EncodeParty writes
		/// them; each caller reads its own extra fields right after these.
		/// </summary>
		protected void DecodeParty(Party party)
		{
			party.PartyName = GetString();
			party.CompanyTaxID = GetString();
			party.CompanyVATID = GetString();
			party.CompanyRegisterID = GetString();
		}

		protected SupplierParty DecodeSupplierParty()
		{
			SupplierParty supplierParty = new SupplierParty();
			DecodeParty(supplierParty);
			supplierParty.PostalAddress = DecodePostalAddress();
			supplierParty.Contact = DecodeContact();
			return supplierParty;
		}

		protected PostalAddress DecodePostalAddress()
		{
			PostalAddress postalAddress = new PostalAddress();
			postalAddress.StreetName = GetString();
			postalAddress.BuildingNumber = GetString();
			postalAddress.CityName = GetString();
			postalAddress.PostalZone = GetString();
			postalAddress.State = GetString();
			postalAddress.Country = GetString();
			return postalAddress;
		}

		protected Contact DecodeContact()
		{
			Contact contact = new Contact();
			contact.Name = GetString();
			contact.Telephone = GetString();
			contact.EMail = GetString();
			return contact;
		}

		protected CustomerParty DecodeCustomerParty()
		{
			CustomerParty customerParty = new CustomerParty();
			DecodeParty(customerParty);
			customerParty.PartyIdentification = GetString();
			return customerParty;
		}

		protected SingleInvoiceLine DecodeSingleInvoiceLine()
		{
			SingleInvoiceLine singleInvoiceLine = new SingleInvoiceLine();
			singleInvoiceLine.OrderLineID = GetString();
			singleInvoiceLine.DeliveryNoteLineID = GetString();
			singleInvoiceLine.ItemName = GetString();
			singleInvoiceLine.ItemEANCode = GetString();
			singleInvoiceLine.PeriodFromDate = GetDate();
			singleInvoiceLine.PeriodToDate = GetDate();
			singleInvoiceLine.InvoicedQuantity = GetDouble();
			// When IsEmpty reports the decoded line as empty, the method returns null instead of
			// the object.
			return singleInvoiceLine.IsEmpty() ? null : singleInvoiceLine;
		}

		protected TaxCategorySummary DecodeTaxCategorySummary()
		{
			TaxCategorySummary taxCategorySummary = new TaxCategorySummary();
			taxCategorySummary.ClassifiedTaxCategory = GetDouble();
			taxCategorySummary.TaxExclusiveAmount = GetDouble();
			taxCategorySummary.TaxAmount = GetDouble();
			taxCategorySummary.AlreadyClaimedTaxExclusiveAmount = GetDouble();
			taxCategorySummary.AlreadyClaimedTaxAmount = GetDouble();
			return taxCategorySummary;
		}

		protected TaxCategorySummaries DecodeTaxCategorySummaries()
		{
			TaxCategorySummaries taxCategorySummaries = new TaxCategorySummaries();

			// The count prefix written by Encode(TaxCategorySummaries) says how many five-field
			// summaries follow. A null collection was written as 0, so it decodes as an empty
			// collection, not null.
			int count = GetIntValue();

			for (int i = 0; i < count; i++) taxCategorySummaries.Add(DecodeTaxCategorySummary());
			return taxCategorySummaries;
		}

		protected MonetarySummary DecodeMonetarySummary()
		{
			MonetarySummary monetarySummary = new MonetarySummary();
			monetarySummary.PayableRoundingAmount = GetDouble();
			monetarySummary.PaidDepositsAmount = GetDouble();
			return monetarySummary;
		}

		protected InvoiceBase DecodeInvoiceBase()
		{
			// The cast needs the subclass's GetNewDocument to return an InvoiceBase. Each read
			// below must sit at the position of the matching AddField or SkipField in
			// Encode(InvoiceBase).
			InvoiceBase invoiceBase = (InvoiceBase) GetNewDocument();
			invoiceBase.InvoiceID = GetString();
			invoiceBase.IssueDate = GetDate();
			invoiceBase.TaxPointDate = GetDate();
			invoiceBase.OrderID = GetString();
			invoiceBase.DeliveryNoteID = GetString();
			invoiceBase.LocalCurrencyCode = GetString();
			invoiceBase.ForeignCurrencyCode = GetString();
			invoiceBase.CurrRate = GetDouble();
			invoiceBase.ReferenceCurrRate = GetDouble();
			invoiceBase.SupplierParty = DecodeSupplierParty();
			invoiceBase.CustomerParty = DecodeCustomerParty();
			invoiceBase.NumberOfInvoiceLines = GetInt();
			invoiceBase.InvoiceDescription = GetString();
			invoiceBase.SingleInvoiceLine = DecodeSingleInvoiceLine();
			invoiceBase.TaxCategorySummaries = DecodeTaxCategorySummaries();
			invoiceBase.MonetarySummary = DecodeMonetarySummary();
			// Payment means are stored as one integer made by Choices.EncodeMultipleChoices and
			// turned back into choices here.
			invoiceBase.PaymentMeans = Choices.DecodeMultipleChoices(GetIntValue(), Choices.PaymentMeans);
			return invoiceBase;
		}

		protected override NordevioDocument DecodeInternal() { return DecodeInvoiceBase(); }

		protected void Encode(Contact contact)
		{
			if (contact != null)
			{
				AddField(contact.Name, 13, 20);
				AddField(contact.Telephone, 14, 12);
				AddField(contact.EMail, 15, 40);
			}
			else
			{
				// Three skips stand in for name, telephone and e-mail, so the fields after the
				// contact keep their positions.
				SkipField();
				SkipField();
				SkipField();
			}
		}

		protected void EncodeParty(Party party)
		{
			if (party != null)
			{
				AddField(party.PartyName, 17, 20);
				AddField(party.CompanyTaxID, 20, 12);
				AddField(party.CompanyVATID, 19, 14);
				AddField(party.CompanyRegisterID, 18, 14);
			}
			else
			{
				SkipField();
				SkipField();
				SkipField();
				SkipField();
			}
		}

		protected void Encode(CustomerParty customerParty)
		{
			EncodeParty(customerParty);

			// PartyIdentification follows the four party fields. With a null customer,
			// EncodeParty's four skips plus this one fill the same five positions that
			// DecodeCustomerParty reads.
			if (customerParty != null)
				AddField(customerParty.PartyIdentification, 15, 20);
			else
				SkipField();
		}

		protected void Encode(PostalAddress address)
		{
			if (address != null)
			{
				AddField(address.StreetName, 12, 20);
				AddField(address.BuildingNumber, 11, 3);
				AddField(address.CityName, 10, 20);
				AddField(address.PostalZone, 9, 10);
				AddField(address.State, 6, 10);
				AddField(address.Country, 999, 3);
			}
			else
			{
				SkipField();
				SkipField();
				SkipField();
				SkipField();
				SkipField();
				SkipField();
			}
		}

		protected void Encode(SupplierParty supplierParty)
		{
			EncodeParty(supplierParty);

			if (supplierParty != null)
			{
				Encode(supplierParty.PostalAddress);
				Encode(supplierParty.Contact);
			}
			else
			{
				// A null supplier still emits six address skips and three contact skips through
				// the null overloads, which makes 13 fields with the party skips.
				Encode((PostalAddress) null);
				Encode((Contact) null);
			}
		}

		protected void Encode(SingleInvoiceLine singleInvoiceLine)
		{
			if (singleInvoiceLine != null)
			{
				AddField(singleInvoiceLine.OrderLineID, 5, 10);
				AddField(singleInvoiceLine.DeliveryNoteLineID, 4, 10);
				AddField(singleInvoiceLine.ItemName, 2, 30);
				AddField(singleInvoiceLine.ItemEANCode, 3, 30);
				// Dates and the quantity use the AddField overloads without length arguments,
				// matching the GetDate and GetDouble reads in DecodeSingleInvoiceLine.
				AddField(singleInvoiceLine.PeriodFromDate);
				AddField(singleInvoiceLine.PeriodToDate);
				AddField(singleInvoiceLine.InvoicedQuantity);
			}
			else
			{
				SkipField();
				SkipField();
				SkipField();
				SkipField();
				SkipField();
				SkipField();
				SkipField();
			}
		}

		protected void Encode(TaxCategorySummary taxCategorySummary)
		{
			if (taxCategorySummary != null)
			{
				AddField(taxCategorySummary.ClassifiedTaxCategory);
				AddField(taxCategorySummary.TaxExclusiveAmount);
				AddField(taxCategorySummary.TaxAmount);
				AddField(taxCategorySummary.AlreadyClaimedTaxExclusiveAmount);
				AddField(taxCategorySummary.AlreadyClaimedTaxAmount);
			}
			else
			{
				SkipField();
				SkipField();
				SkipField();
				SkipField();
				SkipField();
			}
		}

		protected void Encode(TaxCategorySummaries taxCategorySummaries)
		{
			if (taxCategorySummaries == null)
			{
				// A null collection is written as count 0 with no entries after it.
				AddField(0);
				return;
			}

			// The count comes first so the decoder knows how many five-field groups to read;
			// GetSequenceLength counts the same five per summary.
			AddField(taxCategorySummaries.Count);

			foreach (TaxCategorySummary tcs in taxCategorySummaries.TaxCategorySummary) Encode(tcs);
		}

		protected void Encode(MonetarySummary monetarySummary)
		{
			if (monetarySummary != null)
			{
				AddField(monetarySummary.PayableRoundingAmount);
				AddField(monetarySummary.PaidDepositsAmount);
			}
			else
			{
				SkipField();
				SkipField();
			}
		}

		protected void Encode(InvoiceBase invoiceBase)
		{
			AddField(invoiceBase.InvoiceID, 21, 10);
			AddField(invoiceBase.IssueDate);
			AddField(invoiceBase.TaxPointDate);
			AddField(invoiceBase.OrderID, 7, 10);
			AddField(invoiceBase.DeliveryNoteID, 8, 10);
			AddField(invoiceBase.LocalCurrencyCode, 999, 3);
			AddField(invoiceBase.ForeignCurrencyCode, 999, 3);
			AddField(invoiceBase.CurrRate);
			AddField(invoiceBase.ReferenceCurrRate);
			Encode(invoiceBase.SupplierParty);
			Encode(invoiceBase.CustomerParty);
			AddField(invoiceBase.NumberOfInvoiceLines);
			AddField(invoiceBase.InvoiceDescription, 1, 30);
			Encode(invoiceBase.SingleInvoiceLine);
			Encode(invoiceBase.TaxCategorySummaries);
			Encode(invoiceBase.MonetarySummary);

			if (invoiceBase.PaymentMeans != null)
				AddField(Choices.EncodeMultipleChoices(invoiceBase.PaymentMeans, Choices.PaymentMeans));
			else
				SkipField();
		}

		protected override void EncodeInternal(NordevioDocument document) { Encode((InvoiceBase) document); }

		/// <summary>
		/// Counts the fields that Encode(InvoiceBase) writes. There are 9 header fields, 13
		/// supplier, 5 customer, 2 for line count and description, 7 for the single line, 1 summary
		/// count, 2 monetary and 1 payment means, which makes 40. Each tax summary adds 5, so two
		/// summaries give 50. This total must change whenever a field is added or removed.
		/// </summary>
		protected override int GetSequenceLength(NordevioDocument document)
		{
			TaxCategorySummaries taxSummaries = ((InvoiceBase) document).TaxCategorySummaries;
			return 40 + (taxSummaries != null ? taxSummaries.Count*5 : 0);
		}
	}
}
