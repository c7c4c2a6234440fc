using System;

namespace Nordevio.Library.Checksum
{
	/// <summary>
	/// Exception for Checksum operations
	/// </summary>
	public class ChecksumException : NordevioException
	{
		/// <summary>
		/// Derives from NordevioException, so a single catch of the base type also covers failed
		/// checksum checks.
		/// </summary>
		public ChecksumException()
		{
		}

		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="message">Message of exception</param>
		public ChecksumException(string message) : base(message)
		{
		}

		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="message">Message of exception</param>
		/// <param name="exception">Inner exception</param>
		public ChecksumException(string message, Exception exception) : base(message, exception)
		{
		}
	}
}
