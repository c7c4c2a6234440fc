' Holds one card row for a recap as a set of plain auto-implemented properties with no behaviour.
' It carries identifying texts, movement type values, receipt and issue totals, and thirteen
' numbered balance amounts, stav00 through stav12.
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace SelneRix.Win.Fenrevel
Friend Class KartaRekapitulacia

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
    ''' BriletorForma and Tpoh are enum-typed, while Tpoh1 keeps a movement type as plain text.
    ''' </summary>
    Property BriletorForma As eBRILETOR
    Property Tpoh As eTpoh
    Property Tpoh1 As String


    Property Prijem As Decimal
    Property Vydaj As Decimal

    ''' <summary>
    ''' The thirteen numbered balances are independent Decimal properties, not an indexed
    ''' collection.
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
