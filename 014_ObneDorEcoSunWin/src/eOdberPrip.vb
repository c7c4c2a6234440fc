''' <summary>
''' Written from its caller (EditTypDokladu.3: the e-mail reports offered for a document type of the ODPFV, OVPFD, CP,
''' CD and FS movement ranges): report numbers of another version's report trees (orders received, offers, price
''' inquiries, ...). No report tree of this version has these reports, and their numbers are not known here, so each
''' member has a negative number of its own, which no tree node uses: the report editors of these ranges offer no
''' report, as in this version there is none.
''' </summary>
Public Enum eOdberPrip
    OprOdobra2 = -1
    OprOdobra3 = -2
    OprOdobra21 = -3
    OprReklamaciaNeakceptovana = -4
    OprOdobra23 = -5
    OprOdobra26 = -6
    OprOdobra27 = -7
    OprReklamacia = -8
    OprOdobra4 = -9
    OprReklamaciaVyriesena = -10
    OprReklamaciaSkladom = -11
    OprReklamaciaBezSkladu = -12
    OvpOtvoreniePonuky = -13
    OvpPredlzeniePonuky = -14
    OvpUzatvoreniePonuky = -15
    CpTermformaTuzemskAdresa = -16
    CpTermformaZahrAdresa = -17
    CdLiekovkaProcedurTermin = -18
    FsTermformaZahrAdresa = -19
End Enum
