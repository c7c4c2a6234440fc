Namespace EcoSun.Win.Pu
''' <summary>
''' s16 g012i: the print tree's parent ids by which TlacakJuPohybyPenaznyDennik.ChcemPridatVlastne picks its own reports
''' (in no part). The code shows no ids for them (no print tree registers the panel): the values are the next free ones in
''' the order the code lists them. PD is the cash desk by accounts (its own report RPT_JU_PokladnaPoUctoch).
''' </summary>
Public Class ETrieda
    Public Enum UT_JEDNOTLIVE
        RD = 0
        PU = 1
        IM = 2
        UZ = 3
        PS = 4
        ZO = 5
        PD = 6
        VS = 7
    End Enum
End Class
End Namespace
