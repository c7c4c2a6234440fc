' Holds a party's name, phone, fax, mobile, email and web contact details, with email helpers that
' use Email1.
Imports ObneDor.EcoSun.Data
Namespace Global.ObneDor.EcoSun.Data
Public Class clsOsobneUdaje
    Property Meno As String
    Property Telefon1 As String
    Property Telefon2 As String
    Property Fax As String
    Property Mobil1 As String
    Property Mobil2 As String
    Property Mobil3 As String
    Property Email1 As String
    Property WWW As String
    Function EmailListFull(Optional ByVal delimeter As String = ",") As String
        Dim s As String = ""
        ' The delimiter is prepended and then trimmed, so "a@b" gives "a@b" and an empty Email1
        ' gives "".
        If Email1 <> "" Then s &= delimeter & Email1
        Return s.Trim(delimeter)
    End Function
    Function EmailFirst() As String
        If Email1 <> "" Then Return Email1
        Return "" 'vrati sa prvy neprazdny email
    End Function
End Class
End Namespace
