/*
 * Holds an immutable generic two-value tuple with value equality. Equals compares each part with
 * its type's default comparer, and GetHashCode mixes both part hashes so that equal instances hash
 * alike.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Text;

internal sealed class Couple<T0, T1>
{
	[DebuggerHidden]
	public Couple(T0 first, T1 second)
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
		// Wraps the two parts in looked-up text pieces. A null part appends nothing, because
		// StringBuilder.Append(object) skips null.
		StringBuilder stringBuilder = new StringBuilder(ResourceDecoder.Lookup(1840681531));
		stringBuilder.Append(first);
		stringBuilder.Append(ResourceDecoder.Lookup(1840681546));
		stringBuilder.Append(second);
		stringBuilder.Append(ResourceDecoder.Lookup(1840681508));
		return stringBuilder.ToString();
	}

	[DebuggerHidden]
	public override bool Equals(object obj)
	{
		// The type must match exactly, so a Pair or PairRecord holding the same values is never
		// equal to a Couple.
		Couple<T0, T1> other = obj as Couple<T0, T1>;
		return other != null && EqualityComparer<T0>.Default.Equals(first, other.first) && EqualityComparer<T1>.Default.Equals(second, other.second);
	}

	[DebuggerHidden]
	public override int GetHashCode()
	{
		// The hash starts from the seed and, for each part, multiplies by -1521134295 and adds
		// that part's hash, wrapping on overflow. Swapping the parts therefore usually changes the
		// result. A null part contributes 0.
		int num = 869888909;
		num = -1521134295 * num + EqualityComparer<T0>.Default.GetHashCode(first);
		return -1521134295 * num + EqualityComparer<T1>.Default.GetHashCode(second);
	}

	[DebuggerBrowsable(DebuggerBrowsableState.Never)]
	private readonly T0 first;

	[DebuggerBrowsable(DebuggerBrowsableState.Never)]
	private readonly T1 second;
}
