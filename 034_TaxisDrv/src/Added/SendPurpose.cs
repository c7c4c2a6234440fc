namespace TaxisDrv
{
    // Why a message goes to the eKasa server: a new receipt, a stored one not sent yet, or one
    // found in the CHDU that the driver had forgotten.
    internal enum SendPurpose
    {
        Receipt = 0,
        Unsent = 1,
        ForgottenMessage = 2
    }
}
