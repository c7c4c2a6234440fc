''' <summary>
''' Mutable address record keyed by a Guid, with three separate country code strings; unlike most
''' records here, it is not sealed.
''' </summary>
Public Class CustomerAddress
    Public Property AddressId As Guid
    Public Property Street As String
    Public Property City As String
    Public Property Postcode As String
    Public Property CountryCode As String
    Public Property CountryCodeAlfa2 As String
    Public Property CountryCodeAlfa3 As String
End Class
