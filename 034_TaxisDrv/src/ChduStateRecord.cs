/*
 * Holds mutable license and usage state, mostly as plain get/set pairs. The constructor fills
 * placeholders: -1 for numbers, DateTime.MinValue for dates, and an issued-on date thirty days
 * ahead. UpdateCheck moves a stored count and date forward from service reports. LoadLicenseKey
 * turns a key string into a state, a remaining count and an issued-on date. The record is not
 * synchronized, so callers sharing one instance must coordinate their updates.
 */
using System;
using TaxisDrv.CHDU;

internal sealed partial class ChduStateRecord
{
	/// <summary>
	/// Owner, product and email are not set here and stay null. MinUsers stays 0, and state keeps
	/// the enum's default value until SetState or LoadLicenseKey runs.
	/// </summary>
	internal ChduStateRecord()
	{
		SetId(-1L);
		SetLevel(0);
		SetValidFrom(DateTime.MinValue);
		SetLastCheck(DateTime.MinValue);
		SetCheckCount(0);
		SetExpiry(DateTime.MinValue);
		SetBlockId(-1L);
		SetSequence(-1L);
		SetDuration(-1L);
		SetQuota(-1L);
		SetMaxUsers(-1L);
		SetDeadline(DateTime.MinValue);
		SetIsActive(false);
		SetByteCount(0L);
		SetRetries(0);
		SetInterval(0);
		SetHolder(string.Empty);
		// The issued-on time is thirty days after construction, the same value LoadLicenseKey sets
		// for an empty key.
		SetIssuedOn(DateTime.Now.AddDays(30.0));
		SetRemaining(-1L);
		SetComment(string.Empty);
		SetBalance(default(decimal));
		SetPrice(default(decimal));
		SetDiscount(default(decimal));
		SetTax(default(decimal));
		SetTotal(default(decimal));
	}

	internal long GetId()
	{
		return id;
	}

	internal void SetId(long value)
	{
		id = value;
	}

	internal int GetLevel()
	{
		return level;
	}

	internal void SetLevel(int value)
	{
		level = value;
	}

	internal DateTime GetValidFrom()
	{
		return validFrom;
	}

	internal void SetValidFrom(DateTime value)
	{
		validFrom = value;
	}

	internal DateTime GetLastCheck()
	{
		return lastCheck;
	}

	internal void SetLastCheck(DateTime value)
	{
		lastCheck = value;
	}

	internal int GetCheckCount()
	{
		return checkCount;
	}

	internal void SetCheckCount(int value)
	{
		checkCount = value;
	}

	internal DateTime GetExpiry()
	{
		return expiry;
	}

	internal void SetExpiry(DateTime value)
	{
		expiry = value;
	}

	internal long GetBlockId()
	{
		return blockId;
	}

	internal void SetBlockId(long value)
	{
		blockId = value;
	}

	internal long GetSequence()
	{
		return sequence;
	}

	internal void SetSequence(long value)
	{
		sequence = value;
	}

	internal long GetDuration()
	{
		return duration;
	}

	internal void SetDuration(long value)
	{
		duration = value;
	}

	internal string GetOwner()
	{
		return owner;
	}

	internal void SetOwner(string value)
	{
		owner = value;
	}

	internal string GetProduct()
	{
		return product;
	}

	internal void SetProduct(string value)
	{
		product = value;
	}

	internal decimal GetBalance()
	{
		return balance;
	}

	internal void SetBalance(decimal value)
	{
		balance = value;
	}

	internal decimal GetPrice()
	{
		return price;
	}

	internal void SetPrice(decimal value)
	{
		price = value;
	}

	internal decimal GetDiscount()
	{
		return discount;
	}

	internal void SetDiscount(decimal value)
	{
		discount = value;
	}

	internal decimal GetTax()
	{
		return tax;
	}

	internal void SetTax(decimal value)
	{
		tax = value;
	}

	internal decimal GetTotal()
	{
		return total;
	}

	internal void SetTotal(decimal value)
	{
		total = value;
	}

	internal long GetQuota()
	{
		return quota;
	}

	internal void SetQuota(long value)
	{
		quota = value;
	}

	internal long GetMaxUsers()
	{
		return maxUsers;
	}

	internal void SetMaxUsers(long value)
	{
		maxUsers = value;
	}

	internal long GetMinUsers()
	{
		return minUsers;
	}

	internal void SetMinUsers(long value)
	{
		minUsers = value;
	}

	internal DateTime GetDeadline()
	{
		return deadline;
	}

	internal void SetDeadline(DateTime value)
	{
		deadline = value;
	}

	internal bool GetIsActive()
	{
		return isActive;
	}

	internal void SetIsActive(bool value)
	{
		isActive = value;
	}

	internal long GetByteCount()
	{
		return byteCount;
	}

	internal void SetByteCount(long value)
	{
		byteCount = value;
	}

	internal int GetRetries()
	{
		return retries;
	}

	internal void SetRetries(int value)
	{
		retries = value;
	}

	internal int GetInterval()
	{
		return interval;
	}

	internal void SetInterval(int value)
	{
		interval = value;
	}

	internal string GetHolder()
	{
		return holder;
	}

	internal void SetHolder(string value)
	{
		holder = value;
	}

	internal string GetEmail()
	{
		return email;
	}

	internal void SetEmail(string value)
	{
		email = value;
	}

	internal ELicenseState GetState()
	{
		return state;
	}

	internal void SetState(ELicenseState value)
	{
		state = value;
	}

	internal DateTime GetIssuedOn()
	{
		return issuedOn;
	}

	internal void SetIssuedOn(DateTime value)
	{
		issuedOn = value;
	}

	internal long GetRemaining()
	{
		return remaining;
	}

	internal void SetRemaining(long value)
	{
		remaining = value;
	}

	internal string GetComment()
	{
		return comment;
	}

	internal void SetComment(string value)
	{
		comment = value;
	}

	/// <summary>
	/// Sets the three holder-related fields in one call, in the order retries, interval, holder.
	/// </summary>
	internal void SetHolderInfo(int retriesValue, int intervalValue, string holderValue)
	{
		SetRetries(retriesValue);
		SetInterval(intervalValue);
		SetHolder(holderValue);
	}

	/// <summary>
	/// A report earlier than the stored expiry is ignored. A later or equal one is stored when its
	/// year or month differs from the stored one, or when aCarCount exceeds the stored count.
	/// Example: the stored date is the 10th of a month with count 3. A report on the 20th of that
	/// month with count 2 is ignored, and the same report with count 5 is stored. A report in the
	/// next month with count 1 is stored and lowers the count to 1.
	/// </summary>
	internal void UpdateCheck(int aCarCount, DateTime aServiceDateTime)
	{
		if (aServiceDateTime >= GetExpiry() && (aServiceDateTime.Year != GetExpiry().Year || aServiceDateTime.Month != GetExpiry().Month || GetCheckCount() < aCarCount))
		{
			SetCheckCount(aCarCount);
			SetExpiry(aServiceDateTime);
		}
	}

	/// <summary>
	/// Recognizes three key forms: empty, a key starting with the looked-up prefix, and any other
	/// eight-character key. A key that matches none of them leaves the record unchanged.
	/// </summary>
	internal void LoadLicenseKey(string key)
	{
		// A null or empty key restores the constructor's remaining count and thirty-day issued-on
		// date and marks the record Neaktivovana.
		if (string.IsNullOrEmpty(key))
		{
			SetRemaining(-1L);
			SetState(ELicenseState.Neaktivovana);
			SetIssuedOn(DateTime.Now.AddDays(30.0));
		}
		else if (key.StartsWith(ResourceDecoder.Lookup(1840683743)))
		{
			// Everything after the first character is parsed as the remaining count, and issued-on
			// becomes DateTime.MaxValue. If parsing fails, both keep their previous values, but
			// the state still becomes Aktivovana.
			long num;
			if (long.TryParse(key.Substring(1), out num))
			{
				SetRemaining(num);
				SetIssuedOn(DateTime.MaxValue);
			}
			SetState(ELicenseState.Aktivovana);
		}
		else if (key.Length == 8)
		{
			// Reads the key as a four-digit year, a two-digit month and a two-digit day, and sets
			// issued-on to 23:59:59 on that day. A part that fails to parse becomes 0. The
			// DateTime constructor rejects zero for year, month or day and throws
			// ArgumentOutOfRangeException.
			int num;
			int.TryParse(key.Substring(0, 4), out num);
			int num2;
			int.TryParse(key.Substring(4, 2), out num2);
			int num3;
			int.TryParse(key.Substring(6, 2), out num3);
			SetRemaining(-1L);
			SetIssuedOn(new DateTime(num, num2, num3, 23, 59, 59));
			SetState(ELicenseState.Obmedzena);
		}
	}

	private long id;

	private int level;

	private DateTime validFrom;

	private DateTime lastCheck;

	private int checkCount;

	private DateTime expiry;

	private long blockId;

	private long sequence;

	private long duration;

	private string owner;

	private string product;

	private decimal balance;

	private decimal price;

	private decimal discount;

	private decimal tax;

	private decimal total;

	private long quota;

	private long maxUsers;

	private long minUsers;

	private DateTime deadline;

	private bool isActive;

	private long byteCount;

	private int retries;

	private int interval;

	private string holder;

	private string email;

	private ELicenseState state;

	private DateTime issuedOn;

	private long remaining;

	private string comment;
}
