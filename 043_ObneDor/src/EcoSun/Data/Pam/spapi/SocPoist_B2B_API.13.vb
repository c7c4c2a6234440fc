' Declares nested data classes inside the partial SocPoist_B2B_API class, with properties named
' after JSON Schema keywords: type, format, properties, items, required and ref. Each object-like
' class pairs a type string with a properties class. That properties class has one member per
' described field, and each member is typed as its own small class holding a type string, or a
' type and a format. Classes with a ref string point at another definition by name instead of
' describing it inline. None of the classes hold logic; data moves only through their
' auto-implemented properties.
Imports System.Net.WebRequestMethods
Imports System.Security.Cryptography.X509Certificates
Imports ObneDor.EcoSun.Data.Pam.spapi.SocPoist_B2B_API
Imports ObneDor.EcoSun.Data.Pam.spapi.SocPoist_B2B_KOMUT
Imports System.Data.SqlTypes
Imports ObneDor.EcoSun.Data.Pam.spapi

Namespace EcoSun.Data.Pam.spapi

    Partial Public Class SocPoist_B2B_API

        Partial Public Class Responsedata5
            ''' <summary>
            ''' Puts the element description under items, so this node's contents are reached
            ''' through Items3 rather than through a properties class.
            ''' </summary>
            Public Property items As Items3
        End Class
        Public Class Items3
            Public Property type As String
        End Class
        Public Class Info16
            ''' <summary>
            ''' Keeps the reference text as given; nothing here resolves it to the class it names.
            ''' </summary>
            Public Property ref As String
        End Class
        Public Class B2bgenericresponseepndetaildto
            ''' <summary>
            ''' Declared as one String, not a collection, so it holds a single text value.
            ''' </summary>
            Public Property required As String
            Public Property type As String
            ''' <summary>
            ''' Leads to Properties14, whose two members are both ref-only nodes, so this
            ''' description consists of references rather than inline fields.
            ''' </summary>
            Public Property properties As Properties14
        End Class
        Public Class Properties14
            Public Property responseData As Responsedata6
            Public Property info As Info17
        End Class
        Public Class Responsedata6
            Public Property ref As String
        End Class
        Public Class Info17
            Public Property ref As String
        End Class
        ''' <summary>
        ''' Same shape as Epndetaildto, a type string plus a properties class, but with
        ''' address-style fields underneath.
        ''' </summary>
        Public Class Epnadresadto
            Public Property type As String
            Public Property properties As Properties15
        End Class
        ''' <summary>
        ''' Each of the ten members gets a distinct class even though all of them carry only a type
        ''' string. This lets one field's node gain members without affecting the others.
        ''' </summary>
        Public Class Properties15
            Public Property krajina As Krajina
            Public Property mesto As Mesto
            Public Property ulica As Ulica
            Public Property popisneCislo As Popisnecislo
            Public Property orientacneCislo As Orientacnecislo
            Public Property psc As Psc
            Public Property telefon As Telefon
            Public Property poschodie As Poschodie
            Public Property cisloBytu As Cislobytu
            Public Property poznamka As Poznamka
        End Class
        Public Class Krajina
            Public Property type As String
        End Class
        Public Class Mesto
            Public Property type As String
        End Class
        Public Class Ulica
            Public Property type As String
        End Class
        Public Class Popisnecislo
            Public Property type As String
        End Class
        Public Class Orientacnecislo
            Public Property type As String
        End Class
        Public Class Psc
            Public Property type As String
        End Class
        Public Class Telefon
            Public Property type As String
        End Class
        Public Class Poschodie
            Public Property type As String
        End Class
        Public Class Cislobytu
            Public Property type As String
        End Class
        Public Class Poznamka
            Public Property type As String
        End Class
        ''' <summary>
        ''' Top node of the detail description; its field nodes are reached through Properties16.
        ''' </summary>
        Public Class Epndetaildto
            Public Property type As String
            Public Property properties As Properties16
        End Class
        ''' <summary>
        ''' Holds seventeen member nodes. Four of the classes declared here (Neschopnypraceod,
        ''' Predpokladanetrvaniedo, Schopnypraceod, Datumstorna) add format next to type, while the
        ''' other classes declared here carry type alone.
        ''' </summary>
        Public Class Properties16
            Public Property identifikatorPn As Identifikatorpn2
            Public Property meno As Meno1
            Public Property priezvisko As Priezvisko1
            Public Property rodneCislo As Rodnecislo1
            Public Property icpv As Icpv
            Public Property typRoly As Typroly
            Public Property dovodPn As Dovodpn
            Public Property pozitieAlkoholu As Pozitiealkoholu
            Public Property neschopnyPraceOd As Neschopnypraceod
            Public Property predpokladaneTrvanieDo As Predpokladanetrvaniedo
            Public Property schopnyPraceOd As Schopnypraceod
            Public Property datumStorna As Datumstorna
            Public Property pokracujucaEpn As Pokracujucaepn
            Public Property stav As Stav
            Public Property pobytNaPn As Pobytnapn
            Public Property kontrolaLiecebnehoRezimu As Kontrolaliecebnehorezimu
            Public Property udajeHistory As Udajehistory
        End Class
        Public Class Identifikatorpn2
            Public Property type As String
        End Class
        Public Class Meno1
            Public Property type As String
        End Class
        Public Class Priezvisko1
            Public Property type As String
        End Class
        Public Class Rodnecislo1
            Public Property type As String
        End Class
        Public Class Icpv
            Public Property type As String
        End Class
        Public Class Typroly
            Public Property type As String
        End Class
        Public Class Dovodpn
            Public Property type As String
        End Class
        Public Class Pozitiealkoholu
            Public Property type As String
        End Class
        Public Class Neschopnypraceod
            ''' <summary>
            ''' Adds format beside type, so this node records how its string value is written as
            ''' well as its kind; the next three classes repeat this pair.
            ''' </summary>
            Public Property type As String
            Public Property format As String
        End Class
        Public Class Predpokladanetrvaniedo
            Public Property type As String
            Public Property format As String
        End Class
        Public Class Schopnypraceod
            Public Property type As String
            Public Property format As String
        End Class
        Public Class Datumstorna
            ''' <summary>
            ''' Last of the type-and-format nodes; Pokracujucaepn below is declared Partial with no
            ''' members, so everything it holds comes from other declarations of the same class.
            ''' </summary>
            Public Property type As String
            Public Property format As String
        End Class
        Partial Public Class Pokracujucaepn
        End Class

    End Class

End Namespace
