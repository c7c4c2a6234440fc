' How a purchase movement relates to reservations: none, drawing, breaking, uncovered issue, later
' covering of a negative issue, or settling an opening deficit; values 0 to 5.
Imports System.ComponentModel

Public Enum eSposobPohybuNakupu
    <Description("Bez rezervácie")>
    BezRezervacie
    <Description("Čerpanie rezervácie")>
    Rezervacia
    <Description("Narušenie rezervácie")>
    Narusenie
    <Description("Nepokrytý výdaj")>
    Nepokryty
    <Description("Dodatočné pokrytie záporného výdaja")>
    DodatocnePokrytie
    <Description("Vyrovnanie počiatočného deficitu")>
    VyrovnaniePociatocneho
End Enum
