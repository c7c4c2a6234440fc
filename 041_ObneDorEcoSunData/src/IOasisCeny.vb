''' <summary>
''' Declares the price members an implementing class must expose: eight numbered price slots, each
''' with the same six members, then a purchase-price group and a unit count. The interface holds no
''' logic. Every value, and how the members of a slot relate to one another, comes from the
''' implementing class.
''' </summary>
Public Interface IOasisCeny

    ''' <summary>
    ''' This is slot 1. Slots 2 to 8 repeat these six members with only the digit changed, so code
    ''' that walks the slots by number must handle all eight alike.
    ''' </summary>
    Property CenaBezDph1 As Decimal
    Property CenaDph1 As Decimal
    Property CenaBezDph1S As Decimal
    Property CenaDph1S As Decimal
    Property PlatnostCeny1 As Date
    Property Prirazka1 As Decimal


    Property CenaBezDph2 As Decimal
    Property CenaDph2 As Decimal
    Property CenaBezDph2S As Decimal
    Property CenaDph2S As Decimal
    Property PlatnostCeny2 As Date
    Property Prirazka2 As Decimal

    Property CenaBezDph3 As Decimal
    Property CenaDph3 As Decimal
    Property CenaBezDph3S As Decimal
    Property CenaDph3S As Decimal
    Property PlatnostCeny3 As Date
    Property Prirazka3 As Decimal

    Property CenaBezDph4 As Decimal
    Property CenaDph4 As Decimal
    Property CenaBezDph4S As Decimal
    Property CenaDph4S As Decimal
    Property PlatnostCeny4 As Date
    Property Prirazka4 As Decimal

    Property CenaBezDph5 As Decimal
    Property CenaDph5 As Decimal
    Property CenaBezDph5S As Decimal
    Property CenaDph5S As Decimal
    Property PlatnostCeny5 As Date
    Property Prirazka5 As Decimal

    Property CenaBezDph6 As Decimal
    Property CenaDph6 As Decimal
    Property CenaBezDph6S As Decimal
    Property CenaDph6S As Decimal
    Property PlatnostCeny6 As Date
    Property Prirazka6 As Decimal

    Property CenaBezDph7 As Decimal
    Property CenaDph7 As Decimal
    Property CenaBezDph7S As Decimal
    Property CenaDph7S As Decimal
    Property PlatnostCeny7 As Date
    Property Prirazka7 As Decimal

    Property CenaBezDph8 As Decimal
    Property CenaDph8 As Decimal
    Property CenaBezDph8S As Decimal
    Property CenaDph8S As Decimal
    Property PlatnostCeny8 As Date
    Property Prirazka8 As Decimal

    ' Nákupná cena
    Property CenaNakupBezDph As Decimal
    Property CenaNakupBezDphOn As Decimal
    Property CenaNakupCm As Decimal
    ''' <summary>
    ''' This member is get-only, unlike the purchase-price members around it. Callers cannot assign
    ''' it, so the implementing class must produce it itself.
    ''' </summary>
    ReadOnly Property CenaNakupSDphON As Decimal
    Property CenaNakupSDph As Decimal
    Property CenaNakupBezDphS As Decimal
    Property CenaNakupSDphS As Decimal
    Property PlatnostCenaNakup As Date

    ''' <summary>
    ''' This member is also get-only, so its value comes entirely from the implementing class.
    ''' </summary>
    ReadOnly Property GetPocetMJ As Decimal
End Interface
