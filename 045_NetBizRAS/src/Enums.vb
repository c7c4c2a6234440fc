''' <summary>
''' Typ zamietnutia tovaru
''' </summary>
Public Enum ProductValidity
    ''' <summary>
    ''' tovar je OK
    ''' </summary>
    Valid = 0
    ''' <summary>
    ''' tovar nemožeme objednať z externých príčin
    ''' </summary>
    Invalid = 1
    ''' <summary>
    ''' nedostatok tovaru na sklade
    ''' </summary>
    InvalidSoldOut = 2
    ''' <summary>
    ''' nesmieme objňať z obchodných príčin
    ''' </summary>
    DoNotOrder = 3
End Enum

''' <summary>
''' Použiyý typ zľavy
''' </summary>
Public Enum ProductType
    Standard = 0
    Discount = 1
    [Sale] = 2
    Introduction = 3
End Enum


''' <summary>
''' Same names and numbers as ProductType, so a cast between the two keeps the meaning.
''' </summary>
Public Enum ProductPriceType As Integer
    Standard = 0
    Discount = 1
    [Sale] = 2
    Introduction = 3
End Enum

Public Enum CategoryDisplayStyle As Integer
    Products = 0
    ChildCategories = 1
End Enum


''' <summary>
''' Values are implicit, 0 to 4 in this order, so reordering changes their numbers.
''' </summary>
Public Enum OrderStatus
    Created     ' Objednávka prijatá. Môže jednoducho prísť objednávka, kedy nevieme dopredu stanoviť dodaciu cenu
    Accepted    ' Akceptovaná objednávka. Budeme čakať na úhradu fakúry alebo takto
    Dispatched  ' Vyexpedovaná objednávka - zaväzujeme sa objednávku doručiť do určeného termínu
    Delivered   ' Doručená objednávka
    Cancelled   ' Zrušená objednávka. Dôvod je v komentári
End Enum

''' <summary>
''' Výsledok pokusu o zápis objednávky
''' </summary>
Public Enum eOrderWriteResult
    ''' <summary>
    ''' Implicitly 0, which makes OK the default of an unset result.
    ''' </summary>
    OK
    OrderExists
End Enum

Public Enum eKonverziaKodovania
    ''' <summary>
    ''' As 0, no conversion is what an unset field means.
    ''' </summary>
    Nič = 0
    UTF_CP1250 = 1
End Enum

''' <summary>
''' Platobná metóda
''' </summary>
Public Enum ePaymentMethod
    ''' <summary>
    ''' Bankový prevod
    ''' </summary>
    BankTransfer = 0
    ''' <summary>
    ''' na mieste v hotovosti
    ''' </summary>
    Cash = 10
    ''' <summary>
    ''' prevod cez internet
    ''' </summary>
    Online = 90
End Enum

Public Enum CustomerType
    ''' <summary>
    ''' As 0, an unset customer type reads as Citizen.
    ''' </summary>
    Citizen = 0
    Company = 1
End Enum
