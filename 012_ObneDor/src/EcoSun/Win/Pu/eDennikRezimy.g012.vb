' The modes the journal grid (uPanelGridDennik) and the general ledger overview (uPanelHlKnihaPrehladZaObd) compare
' against: no file of the first commit declares these enums. Written from their callers; the values are the numbers the
' same callers pass where they use plain integers (GridDennik sets typZobrazenieDennika = 1 for one account's movements,
' uPanelGridHlavnaKniha opens the overviews with 1 and 2 and its details with 2 = analytic account, 3 = synthetic account).
Namespace EcoSun.Win.Pu

    ''' <summary>What the journal grid shows (uPanelGridDennik.typZobrazenieDennika).</summary>
    Public Enum eTypZobrazenieDennika
        Dennik = 0
        HlavnaKnihaPohyby = 1
    End Enum

    ''' <summary>The general ledger overview the journal opens (FormHlavnaKnihaPrehlady.UkazPrehladyKarty's number).</summary>
    Public Enum eRezimHlavnejKnihyPrehlady
        ObratyNaUctoch = 1
        ObratyVeSkupine = 2
    End Enum

    ''' <summary>The overview uPanelHlKnihaPrehladZaObd computes: one account, or the accounts of a group (with the HS).</summary>
    Public Enum eTypPrehladuHK
        KonkrétnyÚčet = 1
        Skupina = 2
    End Enum

    ''' <summary>The record the journal's detail buttons open for the focused line.</summary>
    Public Enum eRezimUdajovDennika
        ObchodnyPartner = 1
        DefaultyUctov = 2
        SyntetickyUcet = 3
        Prehady = 4
    End Enum

    ''' <summary>The period dialogs' mode (PUVyberObdobia, HlavnaKnihaDennikVyberObdobia: 1 = the ledger's options).</summary>
    Public Enum eRezimVyberuObdobia
        Dennik = 0
        KontrolaUzavierky = 1
    End Enum

End Namespace
