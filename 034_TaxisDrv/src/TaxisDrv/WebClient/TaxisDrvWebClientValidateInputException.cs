/*
 * Input validation failure that always carries the InputValidationError type and no inner
 * exception.
 */
namespace TaxisDrv.WebClient
{
    /// <summary>
    /// Input validation exception.
    /// </summary>
    public class TaxisDrvWebClientValidateInputException : TaxisDrvWebClientException
    {
        public TaxisDrvWebClientValidateInputException(string message)
            : base(TaxisDrvErrorCode.WebClient.InputValidationError, message, null)
        {
        }
    }
}
