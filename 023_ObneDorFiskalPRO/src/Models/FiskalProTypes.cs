namespace ObneDor.FiskalPRO.Models
{
    public enum FPayType
    {
        Payment = 0,
        Refund = 1,
        // Names the FiskalPRO driver (part 001) uses: cash and income are payments, Vratenie a refund.
        Cash = Payment,
        Valuta = Payment,
        Vratenie = Refund,
    }

    public enum FPAYDigitalType
    {
        None = 0,
        /// <summary>
        /// NonActive is a negative value that cannot collide with the real digital type codes 2 and
        /// 101.
        /// </summary>
        NonActive = -1000,
        Card = 2,
        QR = 101,
        // Names the FiskalPRO driver uses: Undefined (no digital payments on the device) sends no
        // FPAYT, like NonActive; QRCode is QR.
        Undefined = NonActive,
        QRCode = QR,
    }

    public enum FiskalProTyp
    {
        none = 0,
        TX = 1,
        Android = 2,
        // T6 and FACR name the TX register (FiskalProModelZariadenia.T6), SERV the Android one
        // (N86); the program (041) creates the driver with FACR or SERV. FiskalPRO and PVODisplay
        // are the driver's other device kinds, which this library does not talk to.
        T6 = TX,
        FACR = TX,
        SERV = Android,
        FiskalPRO = 3,
        PVODisplay = 4,
    }

    public enum FiskalProModelZariadenia 
    {
        none = 0,
        T6 = 1,
        N86 = 2,
    }

    public enum FiskalProTypUzavierky
    {
        denna = 0,
        prehladova = 1,
        intervalova = 2,
        detailna = 3,
        // Names the FiskalPRO driver uses: daily (Z), running/period (X), interval and detailed.
        DennaUzavierka = denna,
        Priebezna = prehladova,
        ObdobnaUzavierka = prehladova,
        IntervalovaUzavierka = intervalova,
        DetailnaUzavierka = detailna,
    }

    /// <summary>
    /// All members are 0, so every name compares equal to Ok and to each other.
    /// </summary>
    public enum FtFisStateEResult
    {
        Ok = 0,
        Upozorneni = 0,
        Chyba = 0,
        FatalniChyba = 0,
        JePotrebnaUdelatDenniUzaverku = 0,
    }
    /// <summary>
    /// Values are grouped by tens: 0 at start-up, 10 to 13 before documents and reports, 20 after
    /// the daily close.
    /// </summary>
    public enum FtFisStatePrikaz
    {
        PoStartuAplikace = 0,
        PredDokladem = 10,
        PredPrubehovymXReportem = 11,
        PredZReportem = 12,
        PredZReportemDetailniIntervalovi = 13,
        PoDenniUzaverce = 20,
    }
}
