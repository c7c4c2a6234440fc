' Ways to assign an item: new stock, non-stock or commission card, a dot item, or a text line;
' values step by ten.
Imports System.ComponentModel

Public Enum eSposobPriradenia
    <Description("Založiť skladovú kartu")>
    ZalozitSkladovu = 0
    <Description("Založiť neskladovú kartu")>
    ZalozitNeskladovu = 10
    <Description("Založiť komisnu kartu")>
    ZalozitKomisnu = 20
    <Description("Priradiť neskladovú(bodkovú) položku")>
    PriraditBodkovu = 30
    <Description("Vytvoriť textovú položku")>
    VytvoritTextovu = 40
End Enum
