using System;

namespace Nordevio.Library.Base32hex
{
	/// <summary>
	/// Exception for all exceptions of Base32Hex
	/// </summary>
	public class Base32hexException : NordevioException
	{
		/// <summary>
		/// Derives from NordevioException, so callers catching the base type also receive Base32hex
		/// encoding errors without a separate handler.
		/// </summary>
		public Base32hexException()
		{
		}

		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="message">Message of exception</param>
		public Base32hexException(string message) : base(message)
		{
		}

		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="message">Message of exception</param>
		/// <param name="exception">Inner exception</param>
		public Base32hexException(string message, Exception exception) : base(message, exception)
		{
		}
	}
}
