' Converts an organisation record (tOrganizacia) into a customer payload whose JSON field names
' come from the JsonProperty attributes. Create returns Nothing under the same condition that
' makes IsValidCustomer False, a missing HlavnaOsoba, so callers can test first or check the
' result. The address fields come from FakturacnaAdresa and stay Nothing when it is missing.
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Data
Public Class Customer
    <JsonProperty("oasisCustomerId")>
    Public Property OasisCustomerId As String
    <JsonProperty("email")>
    Public Property Email As String
    <JsonProperty("firstName")>
    Public Property FirstName As String
    <JsonProperty("surname")>
    Public Property Surname As String
    <JsonProperty("companyName")>
    Public Property CompanyName As String
    <JsonProperty("countryCode")>
    Public Property CountryCode As String
    <JsonProperty("city")>
    Public Property City As String
    <JsonProperty("street")>
    Public Property Street As String
    <JsonProperty("postalCode")>
    Public Property PostalCode As String
    <JsonProperty("phoneNumber")>
    Public Property PhoneNumber As String
    <JsonProperty("companyRegistrationNumber")>
    Public Property CompanyRegistrationNumber As String
    <JsonProperty("vatNumber")>
    Public Property VatNumber As String

    ''' <summary>
    ''' A True result here means Create returns a customer rather than Nothing.
    ''' </summary>
    Public Shared Function IsValidCustomer(organizacia As tOrganizacia) As Boolean
        Return organizacia.HlavnaOsoba IsNot Nothing
    End Function

    Public Shared Function Create(organizacia As tOrganizacia) As Customer
        Dim osoba = organizacia.HlavnaOsoba
        If osoba Is Nothing Then Return Nothing

        ' With no FakturacnaAdresa, CountryCode, City, Street and PostalCode stay Nothing, which
        ' Json.NET writes as null by default.
        Dim adresa = organizacia.FakturacnaAdresa
        ' Email is Nothing when Mail is missing; the name fields come from HlavnaOsoba.
        Dim customer As New Customer() With {
                    .OasisCustomerId = organizacia.Oid.ToString,
                    .Email = organizacia?.Mail?.Cislo,
                    .FirstName = osoba.Meno,
                    .Surname = osoba.Priezvisko,
                    .CompanyName = organizacia.Nazov
                }
        If Not adresa Is Nothing Then
            ' CountryCode is Nothing when the address has no Stat, even though the other address
            ' fields are filled.
            customer.CountryCode = adresa?.Stat?.Skratka2
            customer.City = adresa.Mesto
            customer.Street = adresa.Ulica
            customer.PostalCode = adresa.PSC
        End If

        ' PhoneNumber is Nothing when Telefon is missing.
        customer.PhoneNumber = organizacia?.Telefon?.Cislo
        customer.CompanyRegistrationNumber = organizacia.ICO
        customer.VatNumber = organizacia.ICDPH
        Return customer
    End Function
End Class
