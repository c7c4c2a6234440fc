/*
 * Exception that carries a numeric error type taken from TaxisDrvErrorCode.WebClient and an
 * optional content string; SendMessage copies its ErrorType into the response when it catches one.
 */
using System;

namespace TaxisDrv.WebClient
{
    /// <summary>
    /// Public exception for WebClient.
    /// </summary>
    public class TaxisDrvWebClientException : Exception
    {
        /// <summary>
        /// Extra text passed with the error; null when the three-argument constructor is used.
        /// </summary>
        private string content;

        private int errorType;

        public TaxisDrvWebClientException(TaxisDrvErrorCode.WebClient errorType, string message, Exception innerException)
            : base(message, innerException)
        {
            // The enum is stored as an int, so it compares directly with the plain numbers used
            // elsewhere, such as 1002.
            this.ErrorType = (int)errorType;
        }

        public TaxisDrvWebClientException(TaxisDrvErrorCode.WebClient errorType, string message, Exception innerException, string content)
            : base(message, innerException)
        {
            this.ErrorType = (int)errorType;
            this.Content = content;
        }

        /// <summary>
        /// Returns content passed verbously with exception.
        /// </summary>
        public string Content
        {
            get
            {
                return this.content;
            }

            set
            {
                this.content = value;
            }
        }

        /// <summary>
        /// Returns error type.
        /// </summary>
        public int ErrorType
        {
            get
            {
                return this.errorType;
            }

            set
            {
                this.errorType = value;
            }
        }
    }
}
