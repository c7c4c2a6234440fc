' Declares the nested Properties50 type inside the partial SocPoist_B2B_API class. It is a plain
' data holder of twenty-three read/write properties with no logic, so values enter and leave only
' through direct assignment by the code that fills or reads it. Each property uses its own
' numbered type rather than a primitive.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API
    Partial Public Class Properties50
		''' <summary>
		''' Each property is auto-implemented with no validation, so any value, including Nothing,
		''' can be assigned.
		''' </summary>
		Public Property id As Id11
		Public Property cisloDokumentuEzu As Cislodokumentuezu4
		Public Property datumVyplnenia As Datumvyplnenia1
		Public Property typDoc As Typdoc1
		Public Property mail As Mail1
		Public Property fax As Fax1
        Public Property nazovZamestnavatela As Nazovzamestnavatela1
        Public Property nazovZamestnavatelaUn As Nazovzamestnavatelaun1
        Public Property ssn As Ssn2
        Public Property telefon As Telefon2
		Public Property typVykazu As Typvykazu2
        Public Property formularVyplnil As Formularvyplnil1
		Public Property psc As Psc4
		Public Property orientacneCislo As Orientacnecislo2
		Public Property obec As Obec3
		Public Property ulica As Ulica4
        Public Property supisneCislo As Supisnecislo1
        Public Property stat As Stat1
        Public Property nazovBanky As Nazovbanky2
        Public Property kodBanky As Kodbanky2
        Public Property cisloUctu As Cislouctu2
        Public Property typIdentifikatora As Typidentifikatora1
        Public Property identifikator As Identifikator1
    End Class
End Class
End Namespace
