' Declares a nested partial class, Properties38, that only holds thirty auto-implemented
' properties, each typed by its own class, with no logic of its own. Option Strict Off lets
' assignments to these properties use implicit narrowing conversions and late binding.
Option Compare Binary
Option Explicit On
Option Strict Off

Imports System.Data.SqlClient

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.DbLayerTest
Imports ObneDor.Fw.Data.OLEDB
Imports ObneDor.Fw.Base.File
Imports ObneDor.Fw.Base.Text
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.EcoSun.Data.Global

Namespace EcoSun.Data.Pam.spapi

Partial Public Class SocPoist_B2B_API

    Partial Public Class Properties38

        ''' <summary>
        ''' Every property has no initializer, so it is Nothing until assigned, and callers reading
        ''' any of them must allow for Nothing.
        ''' </summary>
        Property id As Id4
        Property cisloDokumentuEzu As Cislodokumentuezu2
        Property datumVyplnenia As Datumvyplnenia
        Property typDoc As Typdoc
        Property mail As Mail
        Property fax As Fax
        Property nazovZamestnavatela As Nazovzamestnavatela
        Property nazovZamestnavatelaUn As Nazovzamestnavatelaun
        Property ssn As Ssn1
        Property telefon As Telefon1
        Property typVykazu As Typvykazu1
        Property formularVyplnil As Formularvyplnil
        Property psc As Psc2
        Property orientacneCislo As Orientacnecislo1
        Property obec As Obec1
        Property ulica As Ulica2
        Property supisneCislo As Supisnecislo
        Property stat As Stat
        Property nazovBanky As Nazovbanky
        Property kodBanky As Kodbanky
        Property cisloUctu As Cislouctu
        Property typIdentifikatora As Typidentifikatora
        Property identifikator As Identifikator
        ''' <summary>
        ''' Property names differ from their type names only in letter case and numeric suffix, so
        ''' each property keeps its own distinct type.
        ''' </summary>
        Property obdobie As Obdobie1
        Property pocetZamNp As Pocetzamnp
        Property npZamestnanec As Npzamestnanec
        Property npZamestnavatel As Npzamestnavatel
        Property pocetZamSp As Pocetzamsp
        Property spZamestnanec As Spzamestnanec
        Property spZamestnavatel As Spzamestnavatel
    End Class

End Class

End Namespace
