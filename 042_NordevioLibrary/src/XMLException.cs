using System;

namespace Nordevio.Library {
    /// <summary>
    /// Derives from NordevioException, so handlers for that type also catch this.
    /// </summary>
    public class XMLException : NordevioException {
        public XMLException() : base() {
        }

        public XMLException(String message) : base(message) {
        }

        public XMLException(String message, Exception exception) : base(message, exception) {
        }
    }
}
