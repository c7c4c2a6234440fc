' Extends ImportVfpEcosun with an enumeration that gives each import kind a fixed integer code,
' and declares an empty class alongside it.
Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun

    ''' <summary>
    ''' Codes 1 to 25 run without gaps, and the remaining members take values 40, 50 to 57, 100, 130
    ''' and 131, so no two members share a value.
    ''' </summary>
    Public Enum eVfpFenrevelImport

        CisSklady = 1
        CisMJ = 2
        CisMatSkup = 3
        Karty = 4
        Doklady = 5
        TypyDokladov = 6
        Predkontacii = 7
        PriemerneCeny = 8
        ParamDokladov = 9
        Uzivatelia = 10
        Objednavky = 11
        ColnySadzobnik = 12
        Uhrady = 13
        Komponentar = 14
        SaldoObalov = 15
        VyrobnePrikazy = 16
        ObrazkyKariet = 17
        ZakaznickeKartyShop = 18
        IndividualneCenniky = 19
        DalsieEAN = 20
        CisSkupKariet = 21
        ZakaznickeKartyPohyby = 22
        ZakaznickeKartySkupiny = 23
        VyrobneCisla = 24
        HistoriaCien = 25
        ''' <summary>
        ''' These numbers sit above FenrevelBatch even though the lines come before it.
        ''' </summary>
        UhradyKoVE = 130
        UhradyKoPE = 131

        FenrevelBatch = 100
        ''' <summary>
        ''' The numbering drops back below 100 here, so sorting the members by value differs from
        ''' their order in the source.
        ''' </summary>
        KartuDranoDor = 40
        FIFOV = 50
        FIFOP = 51
        FIFOF = 52
        FIFOuhrada = 53
        CisTZ = 54
        PSCBaz = 55
        SZ = 56
        CisAuto = 57
    End Enum

End Class

''' <summary>
''' Declares no members, so it adds nothing beyond what every Object has.
''' </summary>
Public Class DataSpolfunFenrevel
End Class
