namespace ObneDor.FiskalPRO.Models
{
    public enum FPayType
    {
        Payment = 0,
        Refund = 1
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
        QR = 101
    }

    public enum FiskalProTyp
    {
        none = 0,
        TX = 1,
        Android = 2,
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
