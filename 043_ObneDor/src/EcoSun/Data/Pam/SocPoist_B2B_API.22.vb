' Holds thirty fields of one record, each typed as its own nested class of SocPoist_B2B_API rather
' than a plain string or number. The class has no logic: it neither checks nor links its fields,
' so callers set and read each one directly.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    Partial Public Class Properties34

        ''' <summary>
        ''' Auto-properties start as Nothing, so any field left unassigned stays Nothing, and
        ''' readers must check for that before use.
        ''' </summary>
        Public Property id As SocPoist_B2B_API.Id4

        Public Property cisloDokumentuEzu As SocPoist_B2B_API.Cislodokumentuezu2

        Public Property datumVyplnenia As SocPoist_B2B_API.Datumvyplnenia

        Public Property typDoc As SocPoist_B2B_API.Typdoc

        Public Property mail As SocPoist_B2B_API.Mail

        Public Property fax As SocPoist_B2B_API.Fax

        Public Property nazovZamestnavatela As SocPoist_B2B_API.Nazovzamestnavatela

        ''' <summary>
        ''' This has its own type, separate from nazovZamestnavatela, so the two values are set
        ''' independently and nothing keeps them equal.
        ''' </summary>
        Public Property nazovZamestnavatelaUn As SocPoist_B2B_API.Nazovzamestnavatelaun

        Public Property ssn As SocPoist_B2B_API.Ssn1

        Public Property telefon As SocPoist_B2B_API.Telefon1

        Public Property typVykazu As SocPoist_B2B_API.Typvykazu1

        Public Property formularVyplnil As SocPoist_B2B_API.Formularvyplnil

        Public Property psc As SocPoist_B2B_API.Psc2

        Public Property orientacneCislo As SocPoist_B2B_API.Orientacnecislo1

        Public Property obec As SocPoist_B2B_API.Obec1

        Public Property ulica As SocPoist_B2B_API.Ulica2

        Public Property supisneCislo As SocPoist_B2B_API.Supisnecislo

        Public Property stat As SocPoist_B2B_API.Stat

        Public Property nazovBanky As SocPoist_B2B_API.Nazovbanky

        Public Property kodBanky As SocPoist_B2B_API.Kodbanky

        Public Property cisloUctu As SocPoist_B2B_API.Cislouctu

        Public Property typIdentifikatora As SocPoist_B2B_API.Typidentifikatora

        Public Property identifikator As SocPoist_B2B_API.Identifikator

        Public Property obdobie As SocPoist_B2B_API.Obdobie1

        ''' <summary>
        ''' Counts and amounts are separate properties, so no code here keeps them consistent with
        ''' each other.
        ''' </summary>
        Public Property pocetZamNp As SocPoist_B2B_API.Pocetzamnp

        Public Property npZamestnanec As SocPoist_B2B_API.Npzamestnanec

        Public Property npZamestnavatel As SocPoist_B2B_API.Npzamestnavatel

        Public Property pocetZamSp As SocPoist_B2B_API.Pocetzamsp

        Public Property spZamestnanec As SocPoist_B2B_API.Spzamestnanec

        Public Property spZamestnavatel As SocPoist_B2B_API.Spzamestnavatel


    End Class

End Class
End Namespace
