using System;

namespace Nordevio.Library
{
	/// <summary>
	/// Derives from NordevioException, so handlers catching that base also catch this.
	/// </summary>
	public class UnknownDocumentException : NordevioException
	{
		public UnknownDocumentException() {}
		public UnknownDocumentException(string message) : base(message) {}
		public UnknownDocumentException(string message, Exception exception) : base(message, exception) {}
	}
}
