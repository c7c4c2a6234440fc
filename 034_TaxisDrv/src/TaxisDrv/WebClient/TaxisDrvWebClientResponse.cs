/*
 * Result of one SendMessage call: the error type and message, the request text that was sent, and
 * the parsed reply, which stays null when the service returned no body.
 */
namespace TaxisDrv.WebClient
{
    public class TaxisDrvWebClientResponse
    {
        /// <summary>
        /// Zero unless SendMessage recorded a failure, either from its own mapping (1002, 1006,
        /// 1008, 1005) or from a web client exception's type.
        /// </summary>
        private int errorType;

        private string message;

        private string requestMessage;

        private ResponseMessage responseMessage;

        public TaxisDrvWebClientResponse()
        {
        }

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

        public string Message
        {
            get
            {
                return this.message;
            }

            set
            {
                this.message = value;
            }
        }

        public string RequestMessage
        {
            get
            {
                return this.requestMessage;
            }

            set
            {
                this.requestMessage = value;
            }
        }

        public ResponseMessage ResponseMessage
        {
            get
            {
                return this.responseMessage;
            }

            set
            {
                this.responseMessage = value;
            }
        }
    }
}
