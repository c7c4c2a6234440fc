/*
 * Holds an immutable generic two-value tuple with value equality built from the default comparers
 * of T0 and T1. It is structured like Couple and PairRecord but uses its own hash seed and
 * separator text.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Text;

internal sealed class Pair<T0, T1>
{
	[DebuggerHidden]
	public Pair(T0 first, T1 second)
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
		// The result is the opening text, the first part, a separator and the second part,
		// followed by the same closing text Couple and PairRecord use. A null part adds nothing.
		StringBuilder stringBuilder = new StringBuilder(ResourceDecoder.Lookup(1840681483));
		stringBuilder.Append(first);
		stringBuilder.Append(ResourceDecoder.Lookup(1840681496));
		stringBuilder.Append(second);
		stringBuilder.Append(ResourceDecoder.Lookup(1840681508));
		return stringBuilder.ToString();
	}

	[DebuggerHidden]
	public override bool Equals(object obj)
	{
		// An exact type match is required, so a Couple or PairRecord holding the same values
		// compares unequal.
		Pair<T0, T1> other = obj as Pair<T0, T1>;
		return other != null && EqualityComparer<T0>.Default.Equals(first, other.first) && EqualityComparer<T1>.Default.Equals(second, other.second);
	}

	[DebuggerHidden]
	public override int GetHashCode()
	{
		// The seed differs from the other pair types. The combining step multiplies the running
		// value by -1521134295 and adds one part's hash, with wrap-around, first for the first
		// part and then for the second. Part order therefore affects the result, and null parts
		// count as 0.
		int num = 703045174;
		num = -1521134295 * num + EqualityComparer<T0>.Default.GetHashCode(first);
		return -1521134295 * num + EqualityComparer<T1>.Default.GetHashCode(second);
	}

	[DebuggerBrowsable(DebuggerBrowsableState.Never)]
	private readonly T0 first;

	[DebuggerBrowsable(DebuggerBrowsableState.Never)]
	private readonly T1 second;
}
