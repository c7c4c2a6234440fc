''' <summary>
''' Holds data only, with no methods, constructor or validation, so each auto-implemented property
''' starts at its type default (Guid.Empty, zero, Nothing or Date.MinValue) and takes any value a
''' caller assigns. After the identifying and grouping properties come eight slots numbered 1 to 8,
''' each repeating the same seven properties: four Decimal amounts, a PlatnostCeny date, a Prirazka
''' Decimal and an eDruhCeny value. Nothing links the slots or the amounts within a slot, so any
''' relation between them must be kept by the code that fills them.
''' </summary>
Public Class Karta
    ''' <summary>
    ''' Stays Guid.Empty until assigned, because the class never generates one.
    ''' </summary>
    Public Property Oid As Guid
    Public Property Katalog As Guid
    Public Property Typ As eTypKarty
    ''' <summary>
    ''' Kept as a plain Decimal that no property here reads, so the CenaDph and CenaBezDph amounts
    ''' are not derived from it and can disagree with it.
    ''' </summary>
    Public Property PercentoDPH As Decimal
    Public Property Skupina As String
    Public Property CenaDph1Neviazana As Decimal
    Public Property CenaBezDph1Neviazana As Decimal
    Public Property CenaBezDph1SNeviazana As Decimal
    Public Property CenaDph1SNeviazana As Decimal
    ''' <summary>
    ''' A slot that is never filled leaves this at Date.MinValue, which the type alone cannot tell
    ''' apart from a deliberately set date.
    ''' </summary>
    Public Property PlatnostCeny1Neviazana As Date
    Public Property Prirazka1Neviazana As Decimal
    Public Property DruhCeny1Neviazana As eDruhCeny
    Public Property CenaDph2Neviazana As Decimal
    Public Property CenaBezDph2Neviazana As Decimal
    Public Property CenaBezDph2SNeviazana As Decimal
    Public Property CenaDph2SNeviazana As Decimal
    Public Property PlatnostCeny2Neviazana As Date
    Public Property Prirazka2Neviazana As Decimal
    Public Property DruhCeny2Neviazana As eDruhCeny
    Public Property CenaDph3Neviazana As Decimal
    Public Property CenaBezDph3Neviazana As Decimal
    Public Property CenaBezDph3SNeviazana As Decimal
    Public Property CenaDph3SNeviazana As Decimal
    Public Property PlatnostCeny3Neviazana As Date
    Public Property Prirazka3Neviazana As Decimal
    Public Property DruhCeny3Neviazana As eDruhCeny
    Public Property CenaDph4Neviazana As Decimal
    Public Property CenaBezDph4Neviazana As Decimal
    Public Property CenaBezDph4SNeviazana As Decimal
    Public Property CenaDph4SNeviazana As Decimal
    Public Property PlatnostCeny4Neviazana As Date
    Public Property Prirazka4Neviazana As Decimal
    Public Property DruhCeny4Neviazana As eDruhCeny
    Public Property CenaDph5Neviazana As Decimal
    Public Property CenaBezDph5Neviazana As Decimal
    Public Property CenaBezDph5SNeviazana As Decimal
    Public Property CenaDph5SNeviazana As Decimal
    Public Property PlatnostCeny5Neviazana As Date
    Public Property Prirazka5Neviazana As Decimal
    Public Property DruhCeny5Neviazana As eDruhCeny
    Public Property CenaDph6Neviazana As Decimal
    Public Property CenaBezDph6Neviazana As Decimal
    Public Property CenaBezDph6SNeviazana As Decimal
    Public Property CenaDph6SNeviazana As Decimal
    Public Property PlatnostCeny6Neviazana As Date
    Public Property Prirazka6Neviazana As Decimal
    Public Property DruhCeny6Neviazana As eDruhCeny
    Public Property CenaDph7Neviazana As Decimal
    Public Property CenaBezDph7Neviazana As Decimal
    Public Property CenaBezDph7SNeviazana As Decimal
    Public Property CenaDph7SNeviazana As Decimal
    Public Property PlatnostCeny7Neviazana As Date
    Public Property Prirazka7Neviazana As Decimal
    Public Property DruhCeny7Neviazana As eDruhCeny
    ''' <summary>
    ''' This is the last slot, so adding a ninth means adding all seven properties under the same
    ''' naming pattern.
    ''' </summary>
    Public Property CenaDph8Neviazana As Decimal
    Public Property CenaBezDph8Neviazana As Decimal
    Public Property CenaBezDph8SNeviazana As Decimal
    Public Property CenaDph8SNeviazana As Decimal
    Public Property PlatnostCeny8Neviazana As Date
    Public Property Prirazka8Neviazana As Decimal
    Public Property DruhCeny8Neviazana As eDruhCeny
End Class
