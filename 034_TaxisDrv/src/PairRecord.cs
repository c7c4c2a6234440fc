/*
 * Holds an immutable generic two-value tuple with value equality. Equals compares each part with
 * its default comparer, and GetHashCode mixes them in a fixed order so that equal records give
 * equal hashes.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Text;

internal sealed class PairRecord<T0, T1>
{
	[DebuggerHidden]
	public PairRecord(T0 first, T1 second)
	{
		this.first = first;
		this.second = second;
	}

	public T0 GetFirst()
	{
		return first;
	}

	public T1 GetSecond()
	{
		return second;
	}

	[DebuggerHidden]
	public override string ToString()
	{
		// Emits opening text, the first part, a separator specific to this type and the second
		// part, and ends with the closing text shared with Couple and Pair. A null part is skipped
		// by Append.
		StringBuilder stringBuilder = new StringBuilder(ResourceDecoder.Lookup(1840681561));
		stringBuilder.Append(first);
		stringBuilder.Append(ResourceDecoder.Lookup(1840681578));
		stringBuilder.Append(second);
		stringBuilder.Append(ResourceDecoder.Lookup(1840681508));
		return stringBuilder.ToString();
	}

	[DebuggerHidden]
	public override bool Equals(object obj)
	{
		// Only another PairRecord with the same type arguments can be equal, even when a Pair or
		// Couple holds identical values.
		PairRecord<T0, T1> other = obj as PairRecord<T0, T1>;
		return other != null && EqualityComparer<T0>.Default.Equals(first, other.first) && EqualityComparer<T1>.Default.Equals(second, other.second);
	}

	[DebuggerHidden]
	public override int GetHashCode()
	{
		// The hash multiplies the running value by -1521134295 and adds a part's hash, once per
		// part, wrapping on overflow. Because this seed differs from Pair's and Couple's, equal
		// values in different pair types usually hash differently.
		int num = 181866046;
		num = -1521134295 * num + EqualityComparer<T0>.Default.GetHashCode(first);
		return -1521134295 * num + EqualityComparer<T1>.Default.GetHashCode(second);
	}

	[DebuggerBrowsable(DebuggerBrowsableState.Never)]
	private readonly T0 first;

	[DebuggerBrowsable(DebuggerBrowsableState.Never)]
	private readonly T1 second;
}
