/*
 * Collects warning codes and message text during an initialization step. AddWarning merges codes
 * with a bitwise OR and joins messages on separate lines.
 */
using System;
using TaxisDrv.Common;

internal sealed partial class ChduInitResult
{
	internal ChduInitResult()
	{
		SetWarningCode(TaxisDrv.Common.TaxisDrvWarningCode.Empty);
		SetMessage(string.Empty);
	}

	public TaxisDrv.Common.TaxisDrvWarningCode GetWarningCode()
	{
		return warningCode;
	}

	public void SetWarningCode(TaxisDrv.Common.TaxisDrvWarningCode value)
	{
		warningCode = value;
	}

	public string GetMessage()
	{
		return message;
	}

	public void SetMessage(string value)
	{
		message = value;
	}

	/// <summary>
	/// Example: two calls leave both codes ORed together and the message "first", a newline, then
	/// "second". The first text gets no leading newline because the message starts empty.
	/// </summary>
	public void AddWarning(TaxisDrv.Common.TaxisDrvWarningCode code, string text)
	{
		SetWarningCode(GetWarningCode() | code);
		if (string.IsNullOrEmpty(GetMessage()))
		{
			SetMessage(text);
		}
		else
		{
			SetMessage(GetMessage() + Environment.NewLine + text);
		}
	}

	private TaxisDrv.Common.TaxisDrvWarningCode warningCode;

	private string message;
}
