/*
 * Turns payment documents into the positional field sequence of SequenceEncoder and back. The
 * sequence is an invoice ID, then a counted list of payments, and each payment holds a counted
 * list of bank accounts and two optional extensions. The Encode and Decode methods mirror each
 * other field by field, so the order of reads here must match the order of writes below. Each
 * optional extension starts with a presence value of 1 or 0, which DecodeStandingOrderExt and
 * DecodeDirectDebitExt test before reading further. GetSequenceLength predicts the field total
 * from the same structure.
 */
using System;
using Nordevio.Library.Document;
using Nordevio.Library.Document.Pay;

namespace Nordevio.Library.Sequence
{
	internal abstract class PayBaseEncoder : SequenceEncoder
	{
		protected BankAccount DecodeBankAccount()
		{
			BankAccount account = new BankAccount();
			account.IBAN = GetString();
			account.BIC = GetString();
			return account;
		}

		protected BankAccounts DecodeBankAccounts()
		{
			BankAccounts accounts = new BankAccounts();

			// This is the count prefix from Encode(BankAccounts), followed by IBAN/BIC pairs. A
			// null collection was written as 0 and decodes as an empty collection.
			int count = GetIntValue();

			for (int i = 0; i < count; i++) accounts.BankAccount.Add(DecodeBankAccount());
			return accounts;
		}

		protected StandingOrderExt DecodeStandingOrderExt()
		{
			// A zero presence value means Encode wrote no standing-order fields, so nothing more
			// is read and the method returns null.
			if (GetIntValue() == 0) return null;

			StandingOrderExt standingOrderExt = new StandingOrderExt();

			standingOrderExt.Day = GetInt();
			standingOrderExt.Month = Choices.DecodeMultipleChoices(GetIntValue(), Choices.Months);
			// Periodicity is stored as a shortcut string, and MapSingleChoice maps it back to the
			// Periodicity value; this is the reverse of the mapping in Encode(StandingOrderExt).
			standingOrderExt.Periodicity = Choices.MapSingleChoice(GetString(), Choices.PeriodicityShortcuts,
			                                                       Choices.Periodicity);
			standingOrderExt.LastDate = GetDate();
			return standingOrderExt;
		}

		protected DirectDebitExt DecodeDirectDebitExt()
		{
			// This is the same presence check as for the standing order; a non-zero value is
			// followed by ten fields.
			if (GetIntValue() == 0) return null;

			DirectDebitExt directDebitExt = new DirectDebitExt();

			directDebitExt.DirectDebitScheme = Choices.DecodeSingleChoice(GetIntValue(), Choices.DirectDebitScheme);
			directDebitExt.DirectDebitType = Choices.DecodeSingleChoice(GetIntValue(), Choices.DirectDebitType);
			directDebitExt.VariableSymbol = GetString();
			directDebitExt.SpecificSymbol = GetString();
			directDebitExt.OriginatorsReferenceInformation = GetString();
			directDebitExt.MandateID = GetString();
			directDebitExt.CreditorID = GetString();
			directDebitExt.ContractID = GetString();
			directDebitExt.MaxAmount = GetDouble();
			directDebitExt.ValidTillDate = GetDate();
			return directDebitExt;
		}

		protected Payment DecodePayment()
		{
			Payment payment = new Payment();

			payment.PaymentOptions = Choices.DecodeMultipleChoices(GetIntValue(), Choices.PaymentOptions);
			payment.Amount = GetDouble();
			payment.CurrencyCode = GetString();
			payment.PaymentDueDate = GetDate();
			payment.VariableSymbol = GetString();
			payment.ConstantSymbol = GetString();
			payment.SpecificSymbol = GetString();
			payment.OriginatorsReferenceInformation = GetString();
			payment.PaymentNote = GetString();
			payment.BankAccounts = DecodeBankAccounts();
			payment.StandingOrderExt = DecodeStandingOrderExt();
			payment.DirectDebitExt = DecodeDirectDebitExt();
			return payment;
		}

		protected Payments DecodePayments()
		{
			Payments payments = new Payments();

			// The payment count written by Encode(Payments) decides how many payment groups are
			// read.
			int count = GetIntValue();

			for (int i = 0; i < count; i++) payments.Payment.Add(DecodePayment());
			return payments;
		}

		protected PayBase DecodePayBase()
		{
			// The cast needs the subclass's GetNewDocument to return a PayBase.
			PayBase payBase = (PayBase) GetNewDocument();
			payBase.InvoiceID = GetString();
			payBase.Payments = DecodePayments();
			return payBase;
		}

		protected override NordevioDocument DecodeInternal() { return DecodePayBase(); }

		protected void Encode(BankAccount bankAccount)
		{
			if (bankAccount != null)
			{
				AddField(bankAccount.IBAN, 999, 34);
				AddField(bankAccount.BIC, 999, 11);
			}
			else
			{
				SkipField();
				SkipField();
			}
		}

		protected void Encode(BankAccounts bankAccounts)
		{
			if (bankAccounts == null)
			{
				AddField(0);
				return;
			}

			AddField(bankAccounts.Count);

			foreach (BankAccount ba in bankAccounts.BankAccount) Encode(ba);
		}

		protected void Encode(Payment payment)
		{
			if (payment != null)
			{
				AddField(Choices.EncodeMultipleChoices(payment.PaymentOptions, Choices.PaymentOptions));
				AddField(payment.Amount);
				AddField(payment.CurrencyCode, 999, 3);
				AddField(payment.PaymentDueDate);
				AddField(payment.VariableSymbol, 7, 10);
				AddField(payment.ConstantSymbol, 5, 4);
				AddField(payment.SpecificSymbol, 6, 10);
				AddField(payment.OriginatorsReferenceInformation, 12, 35);
				AddField(payment.PaymentNote, 1, 140);
				Encode(payment.BankAccounts);
				Encode(payment.StandingOrderExt);
				Encode(payment.DirectDebitExt);
			}
			else
			{
				AddField(0); // PaymentOptions is empty set => 0 elements in SET
				SkipField();
				SkipField();
				SkipField();
				SkipField();
				SkipField();
				SkipField();
				SkipField();
				Encode((BankAccounts) null);
				Encode((StandingOrderExt) null);
				Encode((DirectDebitExt) null);
			}
		}

		protected void Encode(DirectDebitExt directDebitExt)
		{
			if (directDebitExt != null)
			{
				AddField(1); // singleton set
				AddField(Choices.EncodeSingleChoice(directDebitExt.DirectDebitScheme, Choices.DirectDebitScheme));
				AddField(Choices.EncodeSingleChoice(directDebitExt.DirectDebitType, Choices.DirectDebitType));
				AddField(directDebitExt.VariableSymbol, 4, 10);
				AddField(directDebitExt.SpecificSymbol, 3, 10);
				AddField(directDebitExt.OriginatorsReferenceInformation, 11, 35);
				AddField(directDebitExt.MandateID, 10, 35);
				AddField(directDebitExt.CreditorID, 9, 35);
				AddField(directDebitExt.ContractID, 8, 35);
				AddField(directDebitExt.MaxAmount);
				AddField(directDebitExt.ValidTillDate);
			}
			else AddField(0);
		}

		protected void Encode(StandingOrderExt standingOrderExt)
		{
			if (standingOrderExt != null)
			{
				AddField(1); // singleton set
				AddField(standingOrderExt.Day);

				// A null month set is written as a skipped field, so Periodicity and LastDate stay
				// in their positions.
				if (standingOrderExt.Month != null)
					AddField(Choices.EncodeMultipleChoices(standingOrderExt.Month, Choices.Months));
				else
					SkipField();

				// The arguments are reversed from the decoder's call, so the Periodicity value is
				// stored as its shortcut.
				AddField(Choices.MapSingleChoice(standingOrderExt.Periodicity, Choices.Periodicity,
				                                 Choices.PeriodicityShortcuts));
				AddField(standingOrderExt.LastDate);
			}
			else AddField(0); // empty set
		}

		protected void Encode(Payments payments)
		{
			AddField(payments.Count);

			foreach (Payment payment in payments.Payment) Encode(payment);
		}

		protected void Encode(PayBase payBase)
		{
			AddField(payBase.InvoiceID, 2, 10);
			Encode(payBase.Payments);
		}

		protected override void EncodeInternal(NordevioDocument document) { Encode((PayBase) document); }

		/// <summary>
		/// Counts the fields that Encode(PayBase) writes. The starting 2 covers the invoice ID and
		/// the payment count. Each payment adds 12: options, eight scalar fields, the bank account
		/// count and two presence values. Each bank account adds 2, a standing order 4 and a direct
		/// debit 10. For example, one payment with one account and a standing order gives 2 + 12 +
		/// 2 + 4 = 20.
		/// </summary>
		protected override int GetSequenceLength(NordevioDocument document)
		{
			PayBase payBase = (PayBase) document;
			int length = 2; // numPayments

			foreach (Payment payment in payBase.Payments.Payment)
			{
				length += 12 + 2*payment.BankAccounts.Count;
				if (payment.StandingOrderExt != null) length += 4;
				if (payment.DirectDebitExt != null) length += 10;
			}

			return length;
		}
	}
}
