Public Enum eTypUzivatel
    ''' <summary>
    ''' 1 to 3 stand outside the level pattern used below.
    ''' </summary>
    AdminSkupina = 1
    AdminUzivatel = 2
    AdminSystem = 3
    ''' <summary>
    ''' Tens digit gives the kind and units digit the level. For example, 32 is AdminUroven2 and 41
    ''' is UzivatelUroven1.
    ''' </summary>
    AdminSkupinaUroven0 = 10
    UzivatelSkupinaUroven0 = 20
    AdminUroven0 = 30
    UzivatelUroven0 = 40
    AdminSkupinaUroven1 = 11
    UzivatelSkupinaUroven1 = 21
    AdminUroven1 = 31
    UzivatelUroven1 = 41
    AdminSkupinaUroven2 = 12
    UzivatelSkupinaUroven2 = 22
    AdminUroven2 = 32
    UzivatelUroven2 = 42
    AdminSkupinaUroven3 = 13
    UzivatelSkupinaUroven3 = 23
    AdminUroven3 = 33
    UzivatelUroven3 = 43
End Enum
