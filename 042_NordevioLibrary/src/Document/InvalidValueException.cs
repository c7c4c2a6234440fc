using System;

namespace Nordevio.Library.Document {
	/// <summary>
	/// Exception for bad value of one data
	/// </summary>
	public class InvalidValueException : NordevioException {
		/// <summary>
		/// The (name, value) overload builds the message as name, colon, space, value.ToString();
		/// for example "Count" and 3 give "Count: 3". Passing a string value selects that overload,
		/// not the inner-exception one.
		/// </summary>
		public InvalidValueException() {
		}

		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="message">Message of exception</param>
		public InvalidValueException(string message) : base(message) {
		}

		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="message">Message of exception</param>
		/// <param name="exception">Inner exception</param>
		public InvalidValueException(string message, Exception exception) : base(message, exception) {
		}
		
		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="name">Name of data</param>
		/// <param name="value">Value of data</param>
		public InvalidValueException(string name, object value) : base(name + ": " + value.ToString()) {}
	}
}
