''' <summary>
''' Plain data holder for one catalogue item, with no methods, validation or calculations. It
''' carries identifying and descriptive values, then eight numbered price slots (1 to 8) that repeat
''' the same seven properties, so code that reads or writes prices must name each slot's properties
''' directly. Any agreement between the with-VAT and without-VAT amounts, PercentoDPH and the
''' Prirazka values comes from the callers, not from this class.
''' </summary>
Public Class Katalog
    Public Property Oid As Guid
    Public Property Cislo As String
    Public Property Nazov As String
    Public Property PercentoDPH As Decimal
    Public Property MJ As String
    Public Property Skupina As String
    Public Property Charakter As eCharakterKarty
    ''' <summary>
    ''' A reference-typed property, so it stays Nothing until assigned, while the Decimal and Date
    ''' properties start at zero and Date.MinValue.
    ''' </summary>
    Public Property ColnySadzobnik As ColnySadzobnik
    Public Property CenaDph1 As Decimal
    Public Property CenaBezDph1 As Decimal
    Public Property CenaBezDph1S As Decimal
    Public Property CenaDph1S As Decimal
    ''' <summary>
    ''' An unset validity date reads as Date.MinValue, which callers cannot tell apart from one that
    ''' was set to that value.
    ''' </summary>
    Public Property PlatnostCeny1 As Date
    Public Property Prirazka1 As Decimal
    Public Property DruhCeny1 As eDruhCeny

    ''' <summary>
    ''' Slot 2 repeats slot 1's layout, and slots 3 to 8 follow the same pattern.
    ''' </summary>
    Public Property CenaDph2 As Decimal
    Public Property CenaBezDph2 As Decimal
    Public Property CenaBezDph2S As Decimal
    Public Property CenaDph2S As Decimal
    Public Property PlatnostCeny2 As Date
    Public Property Prirazka2 As Decimal
    Public Property DruhCeny2 As eDruhCeny

    Public Property CenaDph3 As Decimal
    Public Property CenaBezDph3 As Decimal
    Public Property CenaBezDph3S As Decimal
    Public Property CenaDph3S As Decimal
    Public Property PlatnostCeny3 As Date
    Public Property Prirazka3 As Decimal
    Public Property DruhCeny3 As eDruhCeny

    Public Property CenaDph4 As Decimal
    Public Property CenaBezDph4 As Decimal
    Public Property CenaBezDph4S As Decimal
    Public Property CenaDph4S As Decimal
    Public Property PlatnostCeny4 As Date
    Public Property Prirazka4 As Decimal
    Public Property DruhCeny4 As eDruhCeny

    Public Property CenaDph5 As Decimal
    Public Property CenaBezDph5 As Decimal
    Public Property CenaBezDph5S As Decimal
    Public Property CenaDph5S As Decimal
    Public Property PlatnostCeny5 As Date
    Public Property Prirazka5 As Decimal
    Public Property DruhCeny5 As eDruhCeny

    Public Property CenaDph6 As Decimal
    Public Property CenaBezDph6 As Decimal
    Public Property CenaBezDph6S As Decimal
    Public Property CenaDph6S As Decimal
    Public Property PlatnostCeny6 As Date
    Public Property Prirazka6 As Decimal
    Public Property DruhCeny6 As eDruhCeny

    Public Property CenaDph7 As Decimal
    Public Property CenaBezDph7 As Decimal
    Public Property CenaBezDph7S As Decimal
    Public Property CenaDph7S As Decimal
    Public Property PlatnostCeny7 As Date
    Public Property Prirazka7 As Decimal
    Public Property DruhCeny7 As eDruhCeny

    Public Property CenaDph8 As Decimal

    Public Property CenaBezDph8 As Decimal
    Public Property CenaBezDph8S As Decimal
    Public Property CenaDph8S As Decimal
    Public Property PlatnostCeny8 As Date
    Public Property Prirazka8 As Decimal
    ''' <summary>
    ''' Slot 8 is the last slot.
    ''' </summary>
    Public Property DruhCeny8 As eDruhCeny
End Class
