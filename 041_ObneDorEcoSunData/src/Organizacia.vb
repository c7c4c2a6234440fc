''' <summary>
''' Detached copies of organization and address records. NaplnOrganizaciu fills Organizacia and
''' nests two Adresa objects built by NaplnAdresu, with contacts flattened to strings.
''' </summary>
Public Class Organizacia
    Public Property Oid As System.Guid
    Public Property ICO As String
    Public Property IdOrganizacie As String
    Public Property PravnySubjekt As EnumPravnySubjekt
    Public Property PravnySubjektString As String
    Public Property Nazov As String
    Public Property ICDPH As String
    Public Property Telefon As String
    Public Property Mobil As String
    Public Property Mail As String
    Public Property FakturacnaAdresa As Adresa
    Public Property PostovaAdresa As Adresa
End Class
''' <summary>
''' Address whose Stat holds a plain code string rather than an object.
''' </summary>
Public Class Adresa
    Public Property Oid As System.Guid
    Public Property Ulica As String
    Public Property PSC As String
    Public Property Mesto As String
    Public Property Stat As String
End Class
