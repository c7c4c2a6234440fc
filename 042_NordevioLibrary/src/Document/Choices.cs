using System;
using System.Collections.Generic;

namespace Nordevio.Library.Document
{
	/// <summary>
	/// The allowed values of the enumerated fields and their numeric form in the sequence: a single
	/// choice travels as its index, a multiple choice (values separated by one space) as a bit set
	/// where the value at index i is bit i.
	/// </summary>
	public static class Choices
	{
		public static readonly String[] PaymentOptions = { "paymentorder", "standingorder", "directdebit" };

		public static readonly String[] DirectDebitScheme = { "other", "SEPA" };

		public static readonly String[] DirectDebitType = { "OneOff", "Recurrent" };

		public static readonly String[] Months = { "January", "February", "March", "April", "May", "June",
			"July", "August", "September", "October", "November", "December" };

		public static readonly String[] Periodicity = { "Daily", "Weekly", "Biweekly", "Monthly", "Bimonthly",
			"Quarterly", "Annually", "Semiannually" };

		/// <summary>
		/// Shortcut of each Periodicity value, at the same index.
		/// </summary>
		public static readonly String[] PeriodicityShortcuts = { "d", "w", "b", "m", "B", "q", "a", "s" };

		public static readonly String[] PaymentMeans = { "moneytransfer", "cash", "cashondelivery", "creditcard",
			"advance", "mutualoffset", "other" };

		public static Int32 EncodeMultipleChoices(String values, String[] choices)
		{
			Int32 result = 0;
			if (values == null)
				return result;
			foreach (String value in values.Split(' '))
			{
				Int32 index = Array.IndexOf(choices, value);
				if (index < 0)
					throw new InvalidValueException(value, "is not one of " + String.Join(", ", choices));
				result |= 1 << index;
			}
			return result;
		}

		public static String DecodeMultipleChoices(Int32 value, String[] choices)
		{
			List<String> values = new List<String>();
			for (Int32 i = 0; i < choices.Length; i++)
				if ((value & (1 << i)) != 0)
					values.Add(choices[i]);
			return values.Count == 0 ? null : String.Join(" ", values.ToArray());
		}

		public static Int32 EncodeSingleChoice(String value, String[] choices)
		{
			Int32 index = Array.IndexOf(choices, value);
			if (index < 0)
				throw new InvalidValueException(value ?? "null", "is not one of " + String.Join(", ", choices));
			return index;
		}

		public static String DecodeSingleChoice(Int32 value, String[] choices)
		{
			return value >= 0 && value < choices.Length ? choices[value] : null;
		}

		/// <summary>
		/// Maps a value of one list to the value at the same index of the other; null stays null.
		/// </summary>
		public static String MapSingleChoice(String value, String[] from, String[] to)
		{
			if (value == null)
				return null;
			Int32 index = Array.IndexOf(from, value);
			if (index < 0)
				throw new InvalidValueException(value, "is not one of " + String.Join(", ", from));
			return to[index];
		}
	}
}
