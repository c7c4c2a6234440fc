using System;

namespace Nordevio.Library.Sequence {

	/// <summary>
	/// Derives from NordevioException, so handlers for that base type catch this too.
	/// </summary>
	public class BadFormatException : NordevioException {
		
		public BadFormatException() {
		}

		public BadFormatException(string message) : base(message) {
		}

		public BadFormatException(string message, Exception exception) : base(message, exception) {
		}

	}

}
