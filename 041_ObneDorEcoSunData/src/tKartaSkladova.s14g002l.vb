' s14g002l: the other data version's costing figures on a stock card (002 uPanelEditKartaSkladova binds them for Alderio
' under "Predajné ceny: kalkulačné položky na karte"; 002 EditCP copies them by name into a price offer whose stock card
' is costed as a set). Stored values, edited on the card.
Partial Public Class tKartaSkladova
    ''' <summary>Hrubá marža v %.</summary>
    Public Property HrubaMarzaPercenta As Decimal
    ''' <summary>Základná provízia obchodného zástupcu v %.</summary>
    Public Property ZakladnaProviziaOZPercenta As Decimal
    ''' <summary>Náklady na montáž.</summary>
    Public Property NakladyNaMontaz As Decimal
    ''' <summary>Dopravné náklady.</summary>
    Public Property DopravneNaklady As Decimal
    ''' <summary>Dodatočné stavebné úpravy.</summary>
    Public Property DodatocneStavUpravy As Decimal
    ''' <summary>Zhotovenie elektrického prúdu (prípojky).</summary>
    Public Property ZhotoveniePrudu As Decimal
    ''' <summary>Inžiniering, povolenia, statika, posudky.</summary>
    Public Property InzPovolStatPozPos As Decimal
    ''' <summary>Extra dopravné.</summary>
    Public Property ExtraDopravne As Decimal
    ''' <summary>Iné subdodávky.</summary>
    Public Property IneSubdodavky As Decimal
End Class
