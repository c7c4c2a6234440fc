/*
 * Provides static helpers for numeric key checks: decimal and hex parsing, remainder and quotient,
 * a test against two stored expected values, and regrouping of dash-separated keys.
 */
using System;
using System.Globalization;
using System.Text;

internal sealed partial class LicenseCrypto
{
	internal static long ExpectedModulo = 17L;

	internal static long ExpectedQuotient = 0L;

	internal static long Modulo(long value, long divisor)
	{
		return value % divisor;
	}

	internal static long Divide(long value, long divisor)
	{
		return value / divisor;
	}

	internal static long ParseDecimal(string text)
	{
		return Convert.ToInt64(text);
	}

	internal static long ParseHex(string text)
	{
		return long.Parse(text, NumberStyles.HexNumber);
	}

	internal static bool MatchesExpected(long aCAN, long aIdentificator)
	{
		return aCAN == ExpectedModulo && aIdentificator == ExpectedQuotient;
	}

	/// <summary>
	/// Needs exactly six dash-separated groups and returns an empty string otherwise. It joins
	/// groups 4 down to 1 without dashes, dropping the first and last group; for example,
	/// "A-B-C-D-E-F" gives "EDCB".
	/// </summary>
	internal static string ReverseKeyGroups(string key)
	{
		string[] array = key.Split(new char[]{'-'});
		if (array.Length != 6)
		{
			return string.Empty;
		}
		StringBuilder stringBuilder = new StringBuilder();
		for (int num = 4; num > 0; num--)
		{
			stringBuilder.Append(array[num]);
		}
		return stringBuilder.ToString();
	}
}
