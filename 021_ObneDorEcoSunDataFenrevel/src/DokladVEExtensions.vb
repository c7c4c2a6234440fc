' Extension methods that pull the data a shipment needs out of a tDokladVE document: recipient
' name, contacts, delivery address, pickup point, per-parcel value and weight, e-shop and the next
' working shipping date. Name and contact lookups fall back from the document's own fields to its
' Osoba, then to the delivery address's Prevadzka, then to the Organizacia. GetShippingDate reads
' holidays through the document's unit of work and has them generated for the year when none are
' stored. A second module turns an array of Packeta API faults into a failed DataResult.
Imports System.Runtime.CompilerServices
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Module DokladVeExtensions

    <Extension>
    Public Function GetOrderId(document As tDokladVE) As String
        Return document.Cislo.ToString
    End Function

    <Extension>
    Public Function GetNameAndOrSurname(document As tDokladVE) As (String, String)
        ' Without a person, the organization name goes in the first slot and the second is empty.
        Dim osoba = document.Osoba
        If osoba Is Nothing Then
            Return (document.OrganizaciaNazov, String.Empty)
        End If
        Return (osoba.Meno, osoba.Priezvisko)
    End Function

    <Extension>
    Public Function GetFullName(document As tDokladVE) As String
        Dim osoba = document.Osoba
        If osoba Is Nothing Then
            'Get fullname from prevadzka head person (or organizacia)
            Dim result As String = ""
            Dim part As String = ""
            ' Builds "Nazov (CeleMeno)" from the establishment and its head person, or just Nazov
            ' when there is no head person.
            If document.AdresaDorucenia?.Prevadzka IsNot Nothing Then
                If document.AdresaDorucenia.Prevadzka.HlavnaOsoba IsNot Nothing Then
                    part = $" ({document.AdresaDorucenia.Prevadzka.HlavnaOsoba.CeleMeno})"
                End If
                result = $"{document.AdresaDorucenia.Prevadzka.Nazov}{part}"
            End If
            ' Reached when there is no establishment or it produced an empty text; the
            ' organization is then used the same way.
            If result.IsEmpty Then 'is empty
                If document.Organizacia.HlavnaOsoba IsNot Nothing Then
                    part = $" ({document.Organizacia.HlavnaOsoba.CeleMeno})"
                End If
                result = $"{document.OrganizaciaNazov}{part}"
            End If
            Return result
        End If
        Return osoba.CeleMeno
    End Function

    <Extension>
    Public Function GetEmailAndPhone(document As tDokladVE) As (String, String)
        Dim email As String = String.Empty
        Dim phone As String = String.Empty
        ' Document-level values win. Each value is then filled on its own from the person, the
        ' establishment and the organization, and the first non-empty one is kept, so both may
        ' still be Nothing.
        email = document.DokladMail?.Cislo
        phone = document.Mobil?.Cislo
        Dim osoba = document.Osoba
        If osoba IsNot Nothing Then
            If email.IsEmpty Then email = osoba.Mail?.Cislo
            If phone.IsEmpty Then
                ' A mobile is preferred over a landline whenever the mobile object exists, even if
                ' its number is empty.
                phone = If(osoba.Mobil IsNot Nothing, osoba.Mobil.Cislo, osoba.Telefon?.Cislo)
            End If
        End If
        Dim prevadzka = document.AdresaDorucenia?.Prevadzka
        If prevadzka IsNot Nothing Then
            If email.IsEmpty Then email = prevadzka.Mail?.Cislo
            If phone.IsEmpty Then
                phone = If(prevadzka.Mobil IsNot Nothing, prevadzka.Mobil.Cislo, prevadzka.Telefon?.Cislo)
            End If
        End If
        Dim organizacia = document.Organizacia
        If email.IsEmpty Then
            email = organizacia.Mail?.Cislo
        End If
        If phone.IsEmpty Then
            ' Unlike the earlier steps, the organization's mobile is used only when its number is
            ' non-empty.
            phone = If(organizacia.Mobil IsNot Nothing AndAlso organizacia.Mobil.Cislo.IsNotEmpty, organizacia.Mobil.Cislo, organizacia.Telefon?.Cislo)
        End If
        Return (email, phone)
    End Function

    <Extension>
    Public Function GetDeliveryAddress(document As tDokladVE) As (String, String, String, String, String, String)
        Dim adresaDorucenia = document.AdresaDorucenia
        Dim organizacia As String = ""
        'pre starsie faktury kde zatym neexistuje adresa dorucenia
        If adresaDorucenia Is Nothing Then
            adresaDorucenia = document.Organizacia.PostovaAdresa
        End If
        If document IsNot Nothing AndAlso adresaDorucenia IsNot Nothing Then
            ' The organization name is used when there is no explicit delivery address, when it is
            ' the billing address or when it belongs to the document's organization. Otherwise the
            ' establishment name is used if there is one.
            If document.AdresaDorucenia Is Nothing OrElse adresaDorucenia Is document.FakturacnaAdresa OrElse adresaDorucenia.Organizacia Is document.Organizacia Then
                organizacia = document.Organizacia.Nazov
            ElseIf adresaDorucenia.Prevadzka IsNot Nothing Then
                organizacia = adresaDorucenia.Prevadzka.Nazov
            Else
                organizacia = document.Organizacia.Nazov
            End If
        End If
        ' Nothing when neither a delivery address nor a postal address exists.
        If adresaDorucenia Is Nothing Then Return Nothing
        Return (organizacia, adresaDorucenia.Ulica, adresaDorucenia.Supisne, adresaDorucenia.Mesto, adresaDorucenia.PSC, adresaDorucenia.Stat?.Skratka2)
    End Function

    <Extension>
    Public Function GetPickUpPointAddressId(document As tDokladVE) As UInteger
        Dim result As UInteger
        ' A failed parse leaves result at 0, so a missing or non-numeric pickup point yields 0.
        UInteger.TryParse(document.PacketaVydajneMiesto, result)
        Return result
    End Function

    <Extension>
    Public Function GetInsuranceValueAndWeight(document As tDokladVE) As (Decimal, Decimal)
        ' A parcel count of zero or less counts as 1, and a zero weight becomes 0.1. Example:
        ' total 300, weight 0 and 3 parcels give (100, 0.0333…).
        Dim pocetBalikov As Decimal = If(document.PocetBalikov > 0, document.PocetBalikov, 1)
        Dim value = document.Celkom
        Dim weight = document.Hmotnost
        If weight = 0 Then
            weight = 0.1D
        End If
        Return (value / pocetBalikov, weight / pocetBalikov)
    End Function

    <Extension>
    Public Function GetEshop(document As tDokladVE) As String
        ' DirectCast throws if the document does not derive from EcoSunPersistentBase.
        Return DirectCast(document, EcoSunPersistentBase).VlastnaOrganizacia.Web
    End Function

    <Extension>
    Public Function GetShippingDate(document As tDokladVE, datum As Date) As Date
        Dim dgn = datum
        ' Past dates start from today. Otherwise the time of day passed in is kept.
        If dgn.Date < Today Then dgn = Today
        Dim sviatky = New XPQuery(Of tSviatok)(document.Uow) _
            .Where(Function(s) s.ObdobieRok = dgn.Year) _
            .Select(Function(s) s.DatumSviatku) _
            .ToArray
        ' When no holidays are stored for the year, they are generated through the UnitOfWorkSun's
        ' AplikaciaData and queried again, so Uow must be a UnitOfWorkSun.
        If sviatky?.Count = 0 Then
            DatoveFunkcieEcosun.DoplnSviatky(dgn.Year, (DirectCast(document.Uow, UnitOfWorkSun)).AplikaciaData)
            sviatky = New XPQuery(Of tSviatok)(document.Uow) _
                .Where(Function(s) s.ObdobieRok = dgn.Year) _
                .Select(Function(s) s.DatumSviatku) _
                .ToArray
        End If
        ' Skips Sundays (0), Saturdays (6) and holidays. For example, a Friday holiday moves the
        ' date to Monday.
        Do While {0, 6}.Contains(dgn.DayOfWeek) OrElse (sviatky IsNot Nothing AndAlso sviatky.Any(Function(x) x = dgn.Date))
            dgn = dgn.AddDays(1)
        Loop
        Return dgn
    End Function
End Module

Friend Module DataResultExtensions

    <Extension>
    Public Function CreateWithErrorMessage(Of T)(errors As Packeta.API.Models.fault()) As DataResult(Of T)
        ' Puts each fault on its own line as "PropertyName: Description".
        Dim message As String = String.Join(vbNewLine,
                                            errors.Select(Function(x) String.Format("{0}: {1}", x.PropertyName,
                                                                                         x.Description)))
        Return DataResult(Of T).CreateWithErrorMessage(message)
    End Function
End Module
