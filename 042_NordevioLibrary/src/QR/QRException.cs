using System;

namespace Nordevio.Library.QR {

	/// <summary>
	/// Because this derives from NordevioException, catching that base type also catches it.
	/// </summary>
	public class QRException : NordevioException {
		
		public QRException() {
		}

		public QRException(string message) : base(message) {
		}

		public QRException(string message, Exception exception) : base(message, exception) {
		}
	}

}
