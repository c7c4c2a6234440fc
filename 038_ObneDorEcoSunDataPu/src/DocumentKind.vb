' Written from its callers (KontrolaSaldoHkData): the kinds of tDokladFS documents that the saldo/ledger check
' reads, named as those callers name them and valued as the eTpoh kind that tDokladFS.Tpoh holds, so the two compare.
Public Enum DocumentKind
    Nenastavene = eTpoh.ALL
    ''' <summary>Issued invoice (tDokladVE).</summary>
    FVB = eTpoh.VE
    ''' <summary>Received invoice (tDokladPE).</summary>
    FVU = eTpoh.PE
    PDFV = eTpoh.PDFV
    PDFD = eTpoh.PDFD
    ''' <summary>Issued advance (pro forma) invoice: "OBJ došlé/PF vystavené".</summary>
    PDFV_Zaloha = eTpoh.OD_PFV
    ''' <summary>Received advance (pro forma) invoice: "OBJ vystavené/PF došlé".</summary>
    PDFD_Zaloha = eTpoh.OV_PFD
    ODPFV = eTpoh.OD_PFV
End Enum
