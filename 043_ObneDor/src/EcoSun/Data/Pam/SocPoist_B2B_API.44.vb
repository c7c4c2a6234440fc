' Holds a flat record of values in the nested Properties49 class. Each auto-property stores an
' object of its own type, and no member runs any logic, so callers may set and read them in any
' order.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API


    Partial Public Class Properties49

        ''' <summary>
        ''' The property is auto-implemented, so the getter and setter only read and write a hidden
        ''' backing field with no checks; the same holds for every property below.
        ''' </summary>
        Public Property id() As Id13

        Public Property lastUpdated() As Lastupdated5

        Public Property lastUpdatedBy() As Lastupdatedby5

        Public Property createdDate() As Createddate5

        Public Property createdBy() As Createdby5

        Public Property uuid() As Uuid5

        ''' <summary>
        ''' Type names such as Typeldp or Stavakceptovania2 keep their exact spelling and numeric
        ''' suffix, and code that assigns these properties must use those exact types.
        ''' </summary>
        Public Property typELDP() As Typeldp

        Public Property stavAkceptovania() As Stavakceptovania2

        Public Property stavSpracovania() As Stavspracovania2

        Public Property vstupDocSP() As Vstupdocsp

        Public Property gridCardSerialnumber() As Gridcardserialnumber

        Public Property gridPosition() As Gridposition

        Public Property cisloDokumentuEzu() As Cislodokumentuezu5

        Public Property datumPrijatia() As Datumprijatia1

        Public Property casPrijatia() As Casprijatia

        Public Property datumUlozenia() As Datumulozenia

        Public Property eokZamestnavatel() As Eokzamestnavatel

        Public Property priezvisko() As Priezvisko5

        Public Property meno() As Meno6

        Public Property titul() As Titul1

        Public Property rodnePriezvisko() As Rodnepriezvisko2

        Public Property predoslePriezvisko() As Predoslepriezvisko

        Public Property miestoNarodenia() As Miestonarodenia2

        Public Property datumNarodenia() As Datumnarodenia2

        Public Property rodneCislo() As Rodnecislo6

        Public Property ulica() As Ulica5

        Public Property orientacneCislo() As Orientacnecislo3

        Public Property supisneCislo() As Supisnecislo2

        Public Property obec() As Obec4

        Public Property psc() As Psc5

        Public Property stat() As Stat2

        Public Property datumVznikuPP() As Datumvznikupp

        Public Property datumZanikuPP() As Datumzanikupp

        Public Property riadkyEldp() As Riadkyeldp

        Public Property nazovZel() As Nazovzel

        Public Property identifikaciaTyp() As Identifikaciatyp

        Public Property identifikacia() As Identifikacia

        Public Property ulicaZel() As Ulicazel

        Public Property orientacneCisloZel() As Orientacnecislozel

        Public Property supisneCisloZel() As Supisnecislozel

        Public Property obecZel() As Obeczel

        Public Property pscZel() As Psczel

        ''' <summary>
        ''' Properties49 is declared Partial, so other declarations of the same class can add
        ''' members; a new property here whose name is already used there will not compile.
        ''' </summary>
        Public Property pobocka() As Pobocka5

    End Class

End Class
End Namespace
