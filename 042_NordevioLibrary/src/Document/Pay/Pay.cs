using System;
using System.Collections.Generic;
using System.Xml.Serialization;

namespace Nordevio.Library.Document.Pay {
	/// <summary>
	/// Values for smooth transition from standing order to direct debit.
	/// Can be used with PaymentOptions "standingorder" and "directdebit".
	/// </summary>
	public class DirectDebitExt : IVerifiable {
		/// <summary>
		/// Required.
		/// Allowed values: "SEPA" or "other".
		/// </summary>
		[XmlElement("DirectDebitScheme")]
		public string DirectDebitScheme { get; set; }

		/// <summary>
		/// Required.
		/// Allowed values: "OneOff" or "Recurrent".
		/// </summary>
		[XmlElement("DirectDebitType")]
		public string DirectDebitType { get; set; }

		///<summary>
		///Same function as in Payment. If MandateID, CreditorID and/or ContractID is being used, DirectDebitScheme="SEPA", or OriginatorsReferenceInformation is being used, VariableSymbol is not allowed.
		///</summary>
		[XmlElement("VariableSymbol")]
		public string VariableSymbol { get; set; }

		/// <summary>
		/// Same function as in Payment. If MandateID, CreditorID and/or ContractID is being used, DirectDebitScheme="SEPA", or OriginatorsReferenceInformation is being used, SpecificSymbol is not allowed.
		/// </summary>
		[XmlElement("SpecificSymbol")]
		public string SpecificSymbol { get; set; }

		///<summary>
		///Same function as in Payment. If MandateID, CreditorID and/or ContractID is being used, or DirectDebitScheme="SEPA", OriginatorsReferenceInformation is not allowed.
		///</summary>
		[XmlElement("OriginatorsReferenceInformation")]
		public string OriginatorsReferenceInformation { get; set; }

		/// <summary>
		/// MandateIdentifier (between debtor and creditor).
		/// Required when DirectDebitScheme="SEPA", "MandateID", "CreditorID" and/or "ContractID" is being used.
		/// </summary>
		[XmlElement("MandateID")]
		public string MandateID { get; set; }

		/// <summary>
		/// CreditorIdentifier.
		/// Required when DirectDebitScheme="SEPA", "MandateID", "CreditorID" and/or "ContractID" is being used.
		/// </summary>
		[XmlElement("CreditorID")]
		public string CreditorID { get; set; }

		/// <summary>
		/// ContractIdentifier.
		/// </summary>
		[XmlElement("ContractID")]
		public string ContractID { get; set; }

		/// <summary>
		/// Maximum debited amount.
		/// </summary>
		[XmlElement("MaxAmount")]
		public double? MaxAmount { get; set; }

		/// <summary>
		/// Date of validity.
		/// </summary>
		[XmlElement("ValidTillDate")]
		public DateTime? ValidTillDate { get; set; }

		#region IVerifiable Members

		public void Verify() {

			Nordevio.Library.Document.Verify.NotNullAndMatchMultipleChoice("DirectDebitScheme", DirectDebitScheme, Choices.DirectDebitScheme);
			Nordevio.Library.Document.Verify.NotNullAndMatchMultipleChoice("DirectDebitType", DirectDebitType, Choices.DirectDebitType);

			string explain1 = "MandateID, CreditorID and ContractID are used";
			string explain2 = "OriginatorsReferenceInformation is used";

			// Taking the SEPA scheme or setting any of MandateID, CreditorID or ContractID puts
			// the debit in mandate mode. Even ContractID alone then makes MandateID and CreditorID
			// required, and VariableSymbol, SpecificSymbol and OriginatorsReferenceInformation
			// must be absent.
			if (DirectDebitScheme == "SEPA" ||
					MandateID != null || CreditorID != null || ContractID != null) {

				Nordevio.Library.Document.Verify.NotNull("MandateID", MandateID);
				Nordevio.Library.Document.Verify.NotNull("CreditorID", CreditorID);

				// The reason text names the SEPA scheme when it applies, so the message points at
				// the scheme rather than at the identifiers.
				if (DirectDebitScheme == "SEPA") explain1 = "SEPA direct debit scheme selected";

				Nordevio.Library.Document.Verify.IsNull("VariableSymbol", VariableSymbol, explain1);
				Nordevio.Library.Document.Verify.IsNull("SpecificSymbol", SpecificSymbol, explain1);
				Nordevio.Library.Document.Verify.IsNull("OriginatorsReferenceInformation", OriginatorsReferenceInformation, explain1);

			}
			else
				if (OriginatorsReferenceInformation != null) {
					Nordevio.Library.Document.Verify.IsNull("VariableSymbol", VariableSymbol, explain2);
					Nordevio.Library.Document.Verify.IsNull("SpecificSymbol", SpecificSymbol, explain2);
				}

			// These format checks run in every branch, so a symbol that is allowed to be present
			// must still match its pattern.
			Nordevio.Library.Document.Verify.NullOrMatch("VariableSymbol", VariableSymbol, Nordevio.Library.Document.Verify.REGEX_VariableSymbol);
			Nordevio.Library.Document.Verify.NullOrMatch("SpecificSymbol", SpecificSymbol, Nordevio.Library.Document.Verify.REGEX_SpecificSymbol);
			Nordevio.Library.Document.Verify.NullOrPositive("MaxAmount", MaxAmount);
		}

		#endregion
	}

	public abstract class PayBase : NordevioDocument {
		[XmlElement("InvoiceID")]
		public string InvoiceID { get; set; }

		[XmlElement("Payments")]
		public Payments Payments { get; set; }

		public PayBase() : base() {
			// Payments starts as an empty list so callers can add payments without a null check.
			this.Payments = new Payments();
		}

		/// <summary>
		/// Document-level checks run before the payments are checked.
		/// </summary>
		public override void Verify() {
			base.Verify();
			Nordevio.Library.Document.Verify.NotNullAndVerify("Payments", this.Payments);
		}
	}

	[XmlRoot("Pay", Namespace = "http://www.nordevio.com/nordevio")]
	public class Pay : PayBase {

		/// <summary>
		/// This root element always reports the PAY header.
		/// </summary>
		public override Library.Header Header {
			get {
				return Library.Header.PAY;
			}
		}
	}

	public class Payment : IVerifiable {
		public Payment() {
			// BankAccounts starts as an empty list, so a new Payment passes the null check and
			// reaches the account checks.
			this.BankAccounts = new BankAccounts();
		}

		/// <summary>
		/// One of the following values: "paymentorder", "standingorder" or "directdebit".
		/// </summary>
		[XmlElement("PaymentOptions")]
		public string PaymentOptions { get; set; }

		[XmlElement("Amount")]
		public double? Amount { get; set; }

		[XmlElement("CurrencyCode")]
		public string CurrencyCode { get; set; }

		[XmlElement("PaymentDueDate")]
		public DateTime? PaymentDueDate { get; set; }

		[XmlElement("VariableSymbol")]
		public string VariableSymbol { get; set; }

		[XmlElement("ConstantSymbol")]
		public string ConstantSymbol { get; set; }

		[XmlElement("SpecificSymbol")]
		public string SpecificSymbol { get; set; }

		[XmlElement("OriginatorsReferenceInformation")]
		public string OriginatorsReferenceInformation { get; set; }

		[XmlElement("PaymentNote")]
		public string PaymentNote { get; set; }

		[XmlElement("BankAccounts")]
		public BankAccounts BankAccounts { get; set; }

		[XmlElement("StandingOrderExt")]
		public StandingOrderExt StandingOrderExt { get; set; }

		[XmlElement("DirectDebitExt")]
		public DirectDebitExt DirectDebitExt { get; set; }

		#region IVerifiable Members

		public void Verify() {

			// The returned array holds each selected option. Each one is checked separately below,
			// so several options can require several extensions at once.
			string[] paymentOptions = Nordevio.Library.Document.Verify.NotNullAndMatchMultipleChoice("PaymentOptions", PaymentOptions, Choices.PaymentOptions);
			Nordevio.Library.Document.Verify.NotNullAndMatch("CurrencyCode", CurrencyCode, Nordevio.Library.Document.Verify.REGEX_CurrencyCode);

			// OriginatorsReferenceInformation excludes all three symbols here, ConstantSymbol
			// included. Formats are checked only in the branch where symbols may appear.
			if (OriginatorsReferenceInformation != null) {
				string explain = "OriginatorsReferenceInformation is used";

				Nordevio.Library.Document.Verify.IsNull("VariableSymbol", VariableSymbol, explain);
				Nordevio.Library.Document.Verify.IsNull("ConstantSymbol", ConstantSymbol, explain);
				Nordevio.Library.Document.Verify.IsNull("SpecificSymbol", SpecificSymbol, explain);
			}
			else {
				Nordevio.Library.Document.Verify.NullOrMatch("VariableSymbol", VariableSymbol, Nordevio.Library.Document.Verify.REGEX_VariableSymbol);
				Nordevio.Library.Document.Verify.NullOrMatch("ConstantSymbol", ConstantSymbol, Nordevio.Library.Document.Verify.REGEX_ConstantSymbol);
				Nordevio.Library.Document.Verify.NullOrMatch("SpecificSymbol", SpecificSymbol, Nordevio.Library.Document.Verify.REGEX_SpecificSymbol);
			}

			Nordevio.Library.Document.Verify.NotNullAndVerify("BankAccounts", this.BankAccounts);

			// "paymentorder" needs no extension and any other value falls through the switch.
			// StandingOrderExt and DirectDebitExt are checked only when their option is selected.
			foreach (string paymentOption in paymentOptions) {
				switch (paymentOption) {
					case "standingorder":
						Nordevio.Library.Document.Verify.NotNullAndVerify("StandingOrderExt", this.StandingOrderExt);
						break;
					case "directdebit":
						Nordevio.Library.Document.Verify.NotNullAndVerify("DirectDebitExt", this.DirectDebitExt);
						break;
				}
			}

		}

		#endregion
	}

	public class Payments : XmlList<Payment> {

		public Payments() : base ("Payments") {
		}

		[XmlElement("Payment")]
		public List<Payment> Payment {
			// The getter returns the inherited list itself, so each repeated Payment element is
			// added to that list and no setter is needed.
			get {
				return list;
			}
		}


	}

	class PeriodicityHelper {
		/// <summary>
		/// Maps each periodicity to whether Day and Month may be given. Each call builds a new
		/// dictionary, so callers cannot change a shared table.
		/// </summary>
		internal static Dictionary<string, bool> GetPeriodicity() {
			var result = new Dictionary<string, bool>();
			result.Add("Daily", false);
			result.Add("Weekly", true);
			result.Add("Biweekly", true);
			result.Add("Monthly", true);
			result.Add("Bimonthly", true);
			result.Add("Quarterly", false);
			result.Add("Annually", false);
			result.Add("Semiannually", false);
			return result;
		}
	}

	/// <summary>
	/// Additional values for standing order.
	/// </summary>
	public class StandingOrderExt : IVerifiable {

		/// <summary>
		/// Day e.g. '10'.
		/// Parameter is not valid for Periodicity="Daily", "Quarterly", "Annually" or "Semiannually".
		/// </summary>
		[XmlElement("Day")]
		public int? Day { get; set; }

		/// <summary>
		/// Month e.g. 'August'.
		/// Parameter is not valid for Periodicity="Daily", "Quarterly", "Annually" or "Semiannually".
		/// </summary>
		[XmlElement("Month")]
		public string Month { get; set; }

		/// <summary>
		/// One of the following values: Periodicity="Daily", "Weekly", "Biweekly", "Monthly", "Bimonthly", "Quarterly", "Annually" or "Semiannually".
		/// </summary>
		[XmlElement("Periodicity")]
		public string Periodicity { get; set; }

		/// <summary>
		/// Due date of the last payment.
		/// </summary>
		[XmlElement("LastDate")]
		public DateTime? LastDate { get; set; }

		#region IVerifiable Members

		public void Verify() {

			string[] periodicities = Nordevio.Library.Document.Verify.NotNullAndMatchMultipleChoice("Periodicity", Periodicity, Choices.Periodicity);

			var periodicityTable = PeriodicityHelper.GetPeriodicity();

			// Each selected periodicity is looked up in the table. If it forbids Day and Month,
			// both must be null. Weekly and Biweekly limit Day to 1 to 7, and other allowed
			// periodicities limit it to 1 to 31. For example, "Weekly" with Day 10 fails, while
			// "Monthly" with Day 10 passes.
			foreach (var perio in periodicities)
				foreach (var dict in periodicityTable)
					if (perio == dict.Key)
						if (!dict.Value) {
							string explain = string.Format("periodicity {0} does not allow Day or Month to be specifies.", dict.Key);
							Nordevio.Library.Document.Verify.IsNull("Day", Day, explain);
							Nordevio.Library.Document.Verify.IsNull("Month", Month, explain);
						}
						else
							if (dict.Key == "Weekly" || dict.Key == "Biweekly")
								Nordevio.Library.Document.Verify.NullOrInRange("Day", Day, 1, 7);
							else
								Nordevio.Library.Document.Verify.NullOrInRange("Day", Day, 1, 31);

			// Month is optional and is checked against the month choices only when set.
			// Periodicities that forbid it have already required it to be null.
			if (Month != null) Nordevio.Library.Document.Verify.NotNullAndMatchMultipleChoice("Month", Month, Choices.Months);

		}

		#endregion
	}

}
