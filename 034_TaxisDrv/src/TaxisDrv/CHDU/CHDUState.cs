/*
 * Holds a mutable record of device counters, totals, identifiers and dates, plus a warning
 * accumulator. NextReceiptNumber starts at 1; every other field starts at its type default.
 */
namespace TaxisDrv.CHDU
{
	using global::TaxisDrv.Common;
	using System;
	public class CHDUState
	{
		public int NextReceiptNumber = 1;

		public int WarningCode;
		public string WarningMessage;

		public DateTime LastWriteDate;
		
		public string Version;
		public string SerialNumber;

		public DateTime OldestUnsendDate;

		public int LastReceiptNumber;
		public DateTime LastReceiptDate;
		public int LastOfflineNumber;

		public long LastFailBlock;
		public int FailCounts;

		public decimal Total;
		public decimal Total_P2;
		public decimal Total_P3;
		public decimal Total_P4;
		public decimal Total_P5;

		public bool Vynimka48;

		/// <summary>
		/// OR-combines codes as flags, so warnings 1 then 4 leave WarningCode 5, and appends each
		/// message on a new line.
		/// </summary>
		public void AddWarning(TaxisDrvWarningCode code, string message)
		{
			WarningCode |= (int)code;
			if (string.IsNullOrEmpty(WarningMessage))
			{
				WarningMessage = message;
			}
			else
			{
				WarningMessage = WarningMessage + Environment.NewLine + message;
			}
		}
	}
}
