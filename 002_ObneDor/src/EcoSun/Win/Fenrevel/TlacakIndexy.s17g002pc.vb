Namespace EcoSun.Win.Fenrevel
' s17 g002pc: another version's names of the print rows of TlacakObjektFenrevel, which the print classes compare with
' oTlacakTree.ParentIndex / Index / GetIndex(); no part holds them. Each value is the id the hub gives the row in
' pridajRiadok (the row's Index, which is also its ParentIndex), read from the row's caption and the report it prints.

''' <summary>Rows that print through TlacakDL (group 13, issued documents).</summary>
Public Enum ECOSUNNameFENREVEL
    DL = 131                    ' Dodací list
    DL_EN = 139                 ' Dodací list EN
    DL_CZ = 147                 ' Dodací list CZ
    DL_DE = 148                 ' Dodací list DE
    DL_HU = 149                 ' Dodací list HU
    VYSKLIST = 140              ' Vyskladňovací list
    POTOPRITOV = 141            ' Potvrdenie o prijatí tovaru
    VYSKLISTSP = 1401           ' Vyskladňovací list - skladové pozície (RPT_FENREVEL_VYSKLIST_SP)
    PrevodkaVyskl = 1402        ' Vyskladňovací list with AZ (RPT_FENREVEL_VYSKLIST_AZ)
    PolozkyObjednavok = 1410    ' Dodací list - Položky objednávok
    SSCC_Stitok = 1416          ' Tlač SSCC štítku
    Stitok = 1417               ' Tlač štítku (RPT_FENREVEL_DL_TlacStitkuRoofing)
    DL_DE2 = 1482               ' Dodací list zušľachťovák (RPT_FENREVEL_DL_DE_zuslachtovak)
    POTOPRITOV_EN = 15102       ' Potvrdenie o prijatí tovaru EN
    ' the other version's second row of the same two reports; this hub has one row each
    POTOPRITOVList = POTOPRITOV
    POTOPRITOV_ENList = POTOPRITOV_EN
End Enum

''' <summary>The language rows of the delivery note that open the TlacakDLparametre page (GetIndex()).</summary>
Public Enum TypClassComponentByCode
    TlacakDLparametreEN = 139
    TlacakDLparametreCZ = 147
    TlacakDLparametreDE = 148
    TlacakDLparametreHU = 149
End Enum

''' <summary>The invoice rows that open the TlacakFVparametre page (GetIndex()).</summary>
Public Enum eTypTlacaka
    FAKTURA_ZM = 135            ' Faktúra v zahraničnej mene
    FAKTURA_EN = 136
    FAKTURA_DE = 137
    FAKTURA_HU = 138
    FAKTURA_RO = 145
    FAKTURA_CZ = 146
    ObjednavkaPrijata = 162     ' Potvrdenie objednávky (group 16, received orders; the hub gives it TlacakODparametre)
End Enum

''' <summary>The stock rows that print through TlacakInvPodklad (group 21).</summary>
Public Enum eTlacNodeOrigPoradie
    FENREVEL_InventurnyPodklad = 211
    FENREVEL_StavSkladu = 212
End Enum

''' <summary>The rows that print through TlacakNevybObj.</summary>
Public Enum TlacakTree
    Objednavky = 163                              ' group 16 (uPanelGridODPFV; the class lists tDokladODPFV for it)
    ObjednavkyPrijate = 177                       ' group 17 (uPanelGridOVPFD; the class lists tDokladOVPFD for it)
    VyrobaPokrytieObjednavkyDoslePotreba = 1611   ' Pokrytie objednávok výrobou
    VyrobaPokrytieObjednavkyVystavene = 1613      ' Pokrytie objednávok tovaru
End Enum
End Namespace
