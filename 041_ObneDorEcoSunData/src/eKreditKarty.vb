Imports System.ComponentModel

''' <summary>
''' Only Overiť has an explicit value. OK, Prebieha and Neopravnene take 1, 2 and 3 in order.
''' </summary>
Public Enum ePotvrdenieAktivacie
    Overiť = 0
    OK
    Prebieha
    Neopravnene
End Enum

''' <summary>
''' Implicit values are 0, 1 and 2 in declaration order.
''' </summary>
Public Enum ePocStavVysporiadanieTyp
    <Description("Neurčené")> neurcene
    <Description("Bez preddavku")> bezPreddavku
    <Description("S preddavkom")> sPreddavkom
End Enum

''' <summary>
''' Each value equals the user limit; for example, do_10_používateľov is 10. A numeric
''' comparison treats neobmedzený as 99.
''' </summary>
Public Enum ePocetPouzivatelovVTZ
    _1_používateľ = 1
    do_10_používateľov = 10
    do_20_používateľov = 20
    neobmedzený = 99
End Enum
Public Enum ePocetPouzivatelovUTZ
    _1_používateľ = 1
    do_10_používateľov = 10
    do_20_používateľov = 20
    neobmedzený = 99
End Enum

Public Enum ePlatnostKarty
    <Description("Platná karta")> PlatnaKarta = 0
    <Description("Neplatná karta")> NeplatnaKarta = 1
    <Description("Neplatná po vypredaní")> NeplatnaPoVypredani = 2
    <Description("Neobjednávať")> Neobjednavat = 3
    ' s14g002l: the other data version's 'not introduced yet' (002 uPanelEditKartaNeskladova keeps it out of the list)
    <Browsable(False)> Nezavedena = 4
    ' s15g002q: the other data version's card states (002 FormGenerovanieObjednavokZasoby: a current-contract card, and cancelled, blocked and suspended cards left out of orders)
    <Browsable(False)> AktualnyKontrakt = 5
    <Browsable(False)> Zrusena = 6
    <Browsable(False)> Blokovana = 7
    <Browsable(False)> Pozastavene = 8
End Enum

Public Enum ePrepravaPoziadavkaStav
    Nevybavená = 0
    Vybavená = 1
End Enum
