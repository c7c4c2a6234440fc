/*
 * Extension methods that sort EMessageType values into categories with switch statements, so
 * callers can write type.IsPrintType() or type.GetMessageGroup(). The categories overlap.
 * IsUsedChduMessage matches exactly the types grouped as Data, and IsPrintType matches the Print
 * group except PrintUnsendMessage. IsStoredMessageBlock mixes five System types with SendLogo from
 * the Print group. Every unlisted value falls to a default branch, so a new enum member must be
 * checked against each method.
 */
namespace TaxisDrv.CHDU
{
    public static class ExtensionMessageType
    {
        /// <summary>
        /// Returns true for the thirteen login, re-login and before-login result types, the same
        /// set GetMessageGroup maps to Data. Every other value, including UndefinedMessage, gives
        /// false.
        /// </summary>
        public static bool IsUsedChduMessage(this EMessageType value)
        {
            switch (value)
            {
                case EMessageType.LoginDocumentSuccess:
                case EMessageType.LoginDocumentFail:
                case EMessageType.ReLoginDocumentSuccess:
                case EMessageType.ReLoginDocumentFail:
                case EMessageType.LoginLocationSuccess:
                case EMessageType.LoginLocationFail:
                case EMessageType.ReLoginLocationSuccess:
                case EMessageType.ReLoginLocationFail:
                case EMessageType.LoginDocumentFailFS:
                case EMessageType.LoginLocationFailFS:
                case EMessageType.ReLoginDocumentFailFS:
                case EMessageType.ReLoginLocationFailFS:
                case EMessageType.BeforeLoginMessage:
                    return true;
                default:
                    return false;
            }
        }

        /// <summary>
        /// Covers nine print-related types. PrintUnsendMessage is grouped as Print by
        /// GetMessageGroup but returns false here.
        /// </summary>
        public static bool IsPrintType(this EMessageType value)
        {
            switch (value)
            {
                case EMessageType.SendLogo:
                case EMessageType.PrintTreasuryDocument:
                case EMessageType.PrintPaymentOfInvoices:
                case EMessageType.PrintDeposit:
                case EMessageType.PrintWithdrawalCash:
                case EMessageType.PrintParagon:
                case EMessageType.CopyDocument:
                case EMessageType.PrintText:
                case EMessageType.PrintFinancialStatement:
                    return true;
                default:
                    return false;
            }
        }

        #region Typy vyžadující zpracování bloku
        /// <summary>
        /// Covers six types. SendLogo is the only one that is also a print type; the other five
        /// belong to the System group.
        /// </summary>
        public static bool IsStoredMessageBlock(this EMessageType value)
        {
            switch (value)
            {
                case EMessageType.StartCHDU:
                case EMessageType.AuthData:
                case EMessageType.IdentityData:
                case EMessageType.FinancialStatement:
                case EMessageType.TurnsFinancialStatement:
                case EMessageType.SendLogo:
                    return true;
                default:
                    return false;
            }
        }
        #endregion

        #region IsTaxisMessage
        /// <summary>
        /// This is an exclusion test: only AuthData, IdentityData and StartCHDU return false. Any
        /// other value, including UndefinedMessage, counts as a Taxis message.
        /// </summary>
        public static bool IsTaxisMessage(this EMessageType value)
        {
            if (
                value == EMessageType.AuthData ||
                value == EMessageType.IdentityData ||
                value == EMessageType.StartCHDU
                )
                return false;
            else
                return true;
        }
        #endregion

        #region MessageGroup
        /// <summary>
        /// Maps each type to Undefined, System, Data or Print. UndefinedMessage and every unlisted
        /// value both return Undefined, so the result cannot tell an unknown type from the explicit
        /// undefined one.
        /// </summary>
        public static EMessageGroup GetMessageGroup(this EMessageType value)
        {
            switch (value)
            {
                case EMessageType.UndefinedMessage:
                    return EMessageGroup.Undefined;
                ///////////////////////////////////
                case EMessageType.StartCHDU:
                case EMessageType.AuthData:
                case EMessageType.IdentityData:
                case EMessageType.ServiceMessage:
                case EMessageType.ChangeVersionDriver:
                case EMessageType.ExportCHDU:
                case EMessageType.CorrectionReceiptNumber:
                case EMessageType.CorrectionTotal:
                case EMessageType.FinancialStatement:
                case EMessageType.TurnsFinancialStatement:
                case EMessageType.RepairFailDocument:
                case EMessageType.RepairFailLocation:
                case EMessageType.LicenseTaxIS:
                case EMessageType.ChangePayment:
                    return EMessageGroup.System;
                ///////////////////////////////////
                case EMessageType.LoginDocumentSuccess:
                case EMessageType.LoginDocumentFail:
                case EMessageType.ReLoginDocumentSuccess:
                case EMessageType.ReLoginDocumentFail:
                case EMessageType.LoginLocationSuccess:
                case EMessageType.LoginLocationFail:
                case EMessageType.ReLoginLocationSuccess:
                case EMessageType.ReLoginLocationFail:
                case EMessageType.LoginDocumentFailFS:
                case EMessageType.LoginLocationFailFS:
                case EMessageType.ReLoginDocumentFailFS:
                case EMessageType.ReLoginLocationFailFS:
                case EMessageType.BeforeLoginMessage:
                    return EMessageGroup.Data;
                ///////////////////////////////////
                case EMessageType.SendLogo:
                case EMessageType.PrintTreasuryDocument:
                case EMessageType.PrintPaymentOfInvoices:
                case EMessageType.PrintDeposit:
                case EMessageType.PrintWithdrawalCash:
                case EMessageType.PrintParagon:
                case EMessageType.CopyDocument:
                case EMessageType.PrintText:
                case EMessageType.PrintFinancialStatement:
                case EMessageType.PrintUnsendMessage:
                    return EMessageGroup.Print;
                ///////////////////////////////////
                default:
                    return EMessageGroup.Undefined;
            }
        }
        #endregion
    }
}
