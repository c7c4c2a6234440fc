using System;

namespace Nordevio.Library 
{
	/// <summary>
	/// Default exception for all exceptions of Nordevio
	/// </summary>
	public class NordevioException : Exception
	{
		/// <summary>
		/// Parameterless constructor; the message falls back to the default text of Exception.
		/// Every library error derives from this type.
		/// </summary>
		public NordevioException()
		{
		}

		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="message">Message of exception</param>
		public NordevioException(string message) : base(message)
		{
		}

		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="message">Message of exception</param>
		/// <param name="exception">Inner exception</param>
		public NordevioException(string message, Exception exception) : base(message, exception)
		{
		}
	}
}
