' Holds one record of card, warehouse and supplier text fields, BRILETOR classification values and
' Decimal amounts as auto-implemented properties with no logic of its own.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
    Friend Class KartaBRILETOR

        Property Oid As Guid
        Property CisloSkladu As String
        Property CisloKarty As String
        Property EANKarty As String
        Property ColnySadzobnik As String
        Property NazovKarty As String
        Property NazovSkupiny As String
        Property HlavnyDodavatel As String
        Property Organizacia As String

        Property BriletorCislo As String
        ''' <summary>
        ''' eBRILETOR and eTpoh come from the imported ObneDor.EcoSun.Data namespace, and until
        ''' assigned each holds the enum value 0.
        ''' </summary>
        Property BriletorForma As eBRILETOR
        Property Tpoh As eTpoh
        Property Tpoh1 As String
        Property Prijem As Decimal
        Property Vydaj As Decimal

        ''' <summary>
        ''' The thirteen Decimal properties are numbered 00 through 12, and each starts at 0 until
        ''' assigned.
        ''' </summary>
        Property stav00 As Decimal
        Property stav01 As Decimal
        Property stav02 As Decimal
        Property stav03 As Decimal
        Property stav04 As Decimal
        Property stav05 As Decimal
        Property stav06 As Decimal
        Property stav07 As Decimal
        Property stav08 As Decimal
        Property stav09 As Decimal
        Property stav10 As Decimal
        Property stav11 As Decimal
        Property stav12 As Decimal
    End Class

End Namespace
