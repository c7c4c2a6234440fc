using System;
using System.Globalization;
using System.Text.RegularExpressions;
using System.Collections;
namespace Nordevio.Library.Document
{
	/// <summary>
	/// Tools for verifying value strings in NordevioDocument.
	/// </summary>
	public class Verify
	{
		/// <summary>
		/// Common culture for scientific notations.
		/// </summary>
		public static readonly CultureInfo cultureInfo = CultureInfo.CreateSpecificCulture("en-US");

		/// <summary>
		/// Regular expression for BIC. Example: GIBACZPX
		/// </summary>
		public static readonly String REGEX_BIC = "^[A-Z]{4}[A-Z]{2}[A-Z0-9]{2}([A-Z0-9]{3})?$";

		/// <summary>
		/// Regular expression for constant symbol. Example: 0700
		/// </summary>
		public static readonly String REGEX_ConstantSymbol = "^[0-9]{0,4}$";

		/// <summary>
		/// Regular expression for ISO-3166-2 country code. Example: CZE
		/// </summary>
		public static readonly String REGEX_CountryCode = "^[A-Z]{3}$";

		/// <summary>
		/// Regular expression for ISO-4217 currency code. Example: CZK
		/// </summary>
		public static readonly String REGEX_CurrencyCode = "^[A-Z]{3}$";

		/// <summary>
		/// Regular expression for IBAN. Example: CZ77 0700 0000 0006 7082 8199
		/// </summary>
		public static readonly String REGEX_IBAN = "^[A-Z]{2}[0-9]{2}[A-Z0-9]{0,30}$";

		/// <summary>
		/// Regular expression for specific symbol. Example: 4983143985
		/// </summary>
		public static readonly String REGEX_SpecificSymbol = "^[0-9]{0,10}$";

		/// <summary>
		/// Regular expression for variable symbol. Example: 0109147295
		/// </summary>
		public static readonly String REGEX_VariableSymbol = "^[0-9]{0,10}$";

		/// <summary>
		/// Despite the name, zero passes every check that uses this message; only values below zero
		/// are rejected.
		/// </summary>
		private static readonly String NOT_POSITIVE = "cannot be negative, but value {0} found"; 

		/// <summary>
		/// Verifies that object is not null.
		/// </summary>
		/// <param name="name">Name of the checked value. Usually type of input object.</param>
		/// <param name="obj">Checked object.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		public static void NotNull(String name, Object obj)
		{	if(obj == null)
			{	throw new InvalidValueException(name, "must not be null");
			};
		}

		/// <summary>
		/// Verifies that string is not zero length.
		/// </summary>
		/// <param name="name">Name of the checked value. Usually type of input object.</param>
		/// <param name="stringName">Checked string.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		private static void NotEmptyString(String name, String stringName)
		{	if(stringName.Length == 0)
			{	throw new InvalidValueException(name, "string cannot be zero length");
			};
		}

		/// <summary>
		/// Verifies that object is not null or empty string.
		/// </summary>
		/// <param name="name">Name of the checked value. Usually type of input object.</param>
		/// <param name="stringName">Checked string.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		public static void NotNullOrEmptyString(String name, String stringName)
		{	Verify.NotNull(name, stringName);
			// Order matters: the null check must run first, because NotEmptyString reads Length
			// and would throw a NullReferenceException on null.
			Verify.NotEmptyString(name, stringName);
		}

		/// <summary>
		/// Verifies that percentage is not null and is between 0 and 1 including end values.
		/// </summary>
		/// <param name="name">Name of the checked value. Usually type of input object.</param>
		/// <param name="value">Value to be tested.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		public static void NotNullAndIsPercentage(String name, double? value)
		{	Verify.NotNull(name, value);
			// Both ends are inclusive, so exactly 0 and exactly 1 pass. For a non-null nullable,
			// the comparison applies to the wrapped value.
			if(value < 0 || value > 1)
			{	throw new InvalidValueException(name, value + " is not between 0 and 1");
			};
		}

		/// <summary>
		/// Verifies that value is not null and matches the regular expression.
		/// </summary>
		/// <param name="name">Name of the checked value. Usually type of input object.</param>
		/// <param name="value">Value to be tested.</param>
		/// <param name="regex">Regular expression the string should match.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		public static void NotNullAndMatch(String name, String value, String regex)
		{	Verify.NotNull(name, value);
			// Singleline only changes what "." matches. The patterns here anchor with ^ and $, and
			// $ also matches before a final newline, so "CZK\n" still passes REGEX_CurrencyCode.
			if(!Regex.IsMatch(value, regex, RegexOptions.Singleline))
			{	throw new InvalidValueException(name, "'" + value + "' does not match " + regex);
			};
		}

		/// <summary>
		/// Verifies that value is not null or empty string and matches the regular expression.
		/// </summary>
		/// <param name="name">Name of the checked value. Usually type of input object.</param>
		/// <param name="value">Value to be tested.</param>
		/// <param name="regex">Regular expression the string should match.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		public static void NotNullOrEmptyStringAndMatch(String name, String value, String regex)
		{	Verify.NotNull(name, value);
			// An empty string is rejected here even when the pattern would accept it. For example,
			// REGEX_ConstantSymbol allows zero digits, yet "" fails this method.
			Verify.NotEmptyString(name, value);
			// The match runs only after both the null and the empty checks, so Regex.IsMatch never
			// receives null.
			if(!Regex.IsMatch(value, regex, RegexOptions.Singleline))
			{	throw new InvalidValueException(name, "'" + value + "' does not match " + regex);
			};
		}

		/// <summary>
		/// Verifies that value is not null and is positive.
		/// </summary>
		/// <param name="name">Name of the checked value. Usually type of input object.</param>
		/// <param name="value">Value to be tested.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		public static void NotNullAndPositive(String name, double? value)
		{	Verify.NotNull(name, value);
			// Zero is accepted, as in every "Positive" check in this class. A null value never
			// reaches this comparison because NotNull throws first.
			if(value < 0)
			{	throw new InvalidValueException(name, String.Format(NOT_POSITIVE, value));
			};
		}

		/// <summary>
		/// Verifies that value is not null and is positive.
		/// </summary>
		/// <param name="name">Name of the checked value. Usually type of input object.</param>
		/// <param name="value">Value to be tested.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		public static void NotNullAndPositive(String name, int value)
		{	Verify.NotNull(name, value);
			// The int is boxed for NotNull and is never null, so only the sign is tested here.
			if(value < 0)
			{	throw new InvalidValueException(name, String.Format(NOT_POSITIVE, value));
			};
		}

		/// <summary>
		///Verifies that value is verifiable by any Verify* method.
		/// </summary>
		/// <param name="name">Name of the checked value. Usually type of input object.</param>
		/// <param name="verifiable">Value to be tested.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		public static void NotNullAndVerify(String name, IVerifiable verifiable)
		{	Verify.NotNull(name, verifiable);
			// Any InvalidValueException raised by the object's own Verify propagates unchanged to
			// the caller.
			verifiable.Verify();
		}

		/// <summary>
		/// Verifies that value is null or is in specified range including end values.
		/// </summary>
		/// <param name="name">Name of the checked value. Usually type of input object.</param>
		/// <param name="value">Value to be tested.</param>
		/// <param name="min">Minimal allowed value.</param>
		/// <param name="max">Maximal allowed value.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		public static void NullOrInRange(String name, int? value, int min, int max)
		{	if(value == null)
			{	return;
			};
			// Both bounds are inclusive. For example, with min 1 and max 31, the values 1 and 31
			// pass while 0 and 32 throw.
			if(value < min || value > max)
			{	String exceptionReason = String.Format("{0} is out of range [{1}..{2}]", value, min, max);
				// The message shows the rejected value and the range, for example "32 is out of
				// range [1..31]".
				throw new InvalidValueException(name, exceptionReason);
			};
		}

		/// <summary>
		/// Verifies that value is null or matches the regular expression.
		/// </summary>
		/// <param name="name">Name of the checked value. Usually type of input object.</param>
		/// <param name="value">Value to be tested.</param>
		/// <param name="regex">Regular expression the string should match.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		public static void NullOrMatch(String name, String value, String regex)
		{	if(value == null)
			{	return;
			};
			// A null value is accepted without testing, but an empty string is still tested and
			// passes only if the pattern accepts zero length.
			if(!Regex.IsMatch(value, regex, RegexOptions.Singleline))
			{	throw new InvalidValueException(name, "'" + value + "' does not match " + regex);
			};
		}

		/// <summary>
		/// Verifies that value is null or is positive.
		/// </summary>
		/// <param name="name">Name of the checked value. Usually type of input object.</param>
		/// <param name="value">Value to be tested.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		public static void NullOrPositive(String name, double? value)
		{	if(value == null)
			{	return;
			};
			// NaN compares false with 0, so it is not rejected here.
			if(value < 0)
			{	throw new InvalidValueException(name, String.Format(NOT_POSITIVE, value));
			};
		}

		/// <summary>
		/// Verifies that object is either null or verifiable by any Verify* method.
		/// </summary>
		/// <param name="verifiable">Value to be tested.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		public static void NullOrVerify(IVerifiable verifiable)
		{	if(verifiable != null)
			{	verifiable.Verify();
			};
		}

		/// <summary>
		/// Verifies that value is null.
		/// </summary>
		/// <param name="name">Name of the checked value. Usually type of input object.</param>
		/// <param name="value">Value to be tested.</param>
		/// <param name="reason">Message specifying the reason why the value is not allowed.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		public static void IsNull(String name, Object value, String reason)
		{	if(value != null)
				throw new InvalidValueException(name, "must be null, " + reason);
		}

		/// <summary>
		/// Verifies that either none or both of the values are null and that from is not after to.
		/// </summary>
		/// <param name="from">From Date to be tested.</param>
		/// <param name="to">To Date to be tested.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		public static void PeriodFromToDate(DateTime? from, DateTime? to)
		{	try
			{	if(from != null ||
					to != null)
				{	Verify.NotNull("PeriodFromDate", from);
					// Reached only when at least one date is set, so a lone date fails here with
					// the name of the missing side.
					Verify.NotNull("PeriodToDate", to);
					// Equal dates pass, so a one-day period where from equals to is valid.
					if(from > to)
					{	throw new InvalidValueException("PeriodFromDate is after PeriodToDate");
					};
				};
			}
			catch(InvalidValueException ive)
			{	throw ive;
			};
		}

		/// <summary>
		/// Verifies that exactly one of the values is not null.
		/// </summary>
		/// <param name="names">Names of the values separated by one space. Grammar: name of value goes to the same position in the string of names as the value to the array of values</param>
		/// <param name="values">Values to be tested.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		public static void Choice(String names, params Object[] values)
		{	try
			{	String foundValue = null;
				// Names must be separated by single spaces in the same order as values. A double
				// space yields an empty name, and fewer names than values makes valueNames[i]
				// throw IndexOutOfRangeException.
				String[] valueNames = names.Split(' ');
				for(int i = 0; i < values.Length; i++)
				{	if(values[i] != null)
					{	String valueName = valueNames[i];
						// The second non-null value triggers the conflict. The message names the
						// current value first and the earlier one second.
						if(foundValue != null)
						{	throw new InvalidValueException(String.Format("Conflict: {0} and {1} are mutually exclusive", valueName, foundValue));
						};
						// Remembers the first non-null name so that any later non-null value can
						// be reported against it.
						foundValue = valueName;
					};
				};
				// All values null, or an empty values array, means none of the choices was given.
				if(foundValue == null)
				{	throw new InvalidValueException("At least one field is required from: " + names);
				};
			}
			catch(InvalidValueException ive)
			{	throw ive;
			};
		}

		/// <summary>
		/// Verifies that value is one or more of the specified choices and that value occurs only once or not at all.
		/// </summary>
		/// <param name="name">Name of the checked value. Usually type of input object.</param>
		/// <param name="values">Value to be tested.</param>
		/// <param name="choices">Array of possible values.</param>
		/// <exception cref="InvalidValueException">Thrown when object is not valid.</exception>
		public static String[] NotNullAndMatchMultipleChoice(String name, String values, String[] choices)
		{	Hashtable uniqueValues = new Hashtable(); // used to test unique values
			// A null input returns null instead of throwing, even though the method name says
			// NotNull.
			if(values == null)
			{	return null;
			};
			// Split on a single space means leading, trailing or doubled spaces produce empty
			// items, and these are rejected just below.
			String[] vals = values.Split(' ');
			foreach(String val in vals)
			{	if(val == "")
					throw new InvalidValueException(name, "Empty value for " + name);
				// Items that match no choice are skipped silently. The method fails only when none
				// of the items matched at all.
				foreach(String choice in choices)
				{	if(val == choice)
					{	try
						{	uniqueValues.Add(val, null);
						}
						catch
						{	throw new InvalidValueException(name, "Duplicit values in " + name);
						};
					};
				};
			};
			// For example, "X Y" with choices {"A","B"} gives no keys and throws here, while "A X"
			// returns {"A"}.
			if(uniqueValues.Keys.Count == 0)
			{	throw new InvalidValueException(name, "Unknow value for " + name);
			};
			// Hashtable key order is not the input order, so callers must not rely on the order of
			// the returned array.
			String[] valuesReal = new String[uniqueValues.Keys.Count];
			// Only distinct recognised values are copied. A repeated recognised value has already
			// thrown during Hashtable.Add.
			uniqueValues.Keys.CopyTo(valuesReal, 0);
			return valuesReal;
		}
	}
}
