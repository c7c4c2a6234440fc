using System;

namespace Nordevio.Library.Logos {

	/// <summary>
	/// Derives from NordevioException, so any handler catching that base also catches this.
	/// </summary>
	public class MissingLogoException : NordevioException {
		
		public MissingLogoException() {
		}

		public MissingLogoException(string message) : base(message) {
		}

		public MissingLogoException(string message, Exception exception) : base(message, exception) {
		}

	}

}
