namespace ObneDor.FiskalPRO.Models
{
    public enum TransactionType
    {
        SalesDocument = 0,
        StornoSalesDocument = 1,
        Return = 2,
        Invoice = 10,
        StornoInvoice = 11,
        MoneyIn = 20,
        MoneyOut = 21,
        NonFiscalDocument = 30,
        // Names the FiskalPRO driver (part 001) uses; the values follow its TypDokladu.
        Predaj = SalesDocument,
        StornoPredaja = StornoSalesDocument,
        Navrat = Return,
        UhradaFaktury = Invoice,
        StornoUhradyFaktury = StornoInvoice,
        VlozeniePenazi = MoneyIn,
        Deposit = MoneyIn,
        VyberPenazi = MoneyOut,
        Withdrawal = MoneyOut,
        InyDoklad = NonFiscalDocument,
        FreeLine = NonFiscalDocument,
    }

    /// <summary>
    /// These values match device return codes: 6 OK, 12 not allowed, 16 to 18 card in progress,
    /// accepted or declined.
    /// </summary>
    public enum PaymentResultType
    {
        Initiated = 16,
        Accepted = 17,
        Declined = 18,
        AlreadyAccepted = 6,
        NotAllowed = 12,
        // Names the FiskalPRO driver uses for the FTCLOSE reply: 6 (ACK) closed, 1 (paper out:
        // printed once paper is in, the document counts as closed), 5 (last document cancelled).
        Ok = 6,
        OkReportWasPrinted = 1,
        Cancelled = 5,
    }

    /// <summary>
    /// Each item type maps to a short device code through ToCustomString.
    /// </summary>
    public enum FtItemType
    {
        Positive = 10,
        ReturnedContainer = 11,
        Returned = 12,
        Correction = 13,
        Discount = 14,
        Advance = 15,
        Voucher = 16,
        // Names the FiskalPRO driver uses: sale (K), returned goods (V), correction (O), discount
        // (Z), returned packaging (VO).
        TiltThanWorth = Positive,
        Credited = Returned,
        AddedTo = Correction,
        ReduceFrom = Discount,
        Paid = ReturnedContainer,
    }

    /// <summary>
    /// Each value maps to a short device code through ToCustomString; None gives an empty code.
    /// </summary>
    public enum FtItemSpecialRegulation
    {
        None = 0,
        VATReverseCharge = 10,
        VATExemptionGood = 11,
        TravelAgency = 12,
        UsedGood = 13,
        Artwork = 14,
        CollectiblesAndAntiques = 15,
    }
}
