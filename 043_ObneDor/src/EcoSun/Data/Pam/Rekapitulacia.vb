' Declares a value type made only of read-write properties, with no logic, holding integer,
' decimal, string and flag fields plus one field each of tHS and tHsSkupina.
Namespace Global.ObneDor.EcoSun.Data.Pam

  ''' <summary>
  ''' Being a Structure, it is copied on assignment, so setting a property on a copy leaves the
  ''' original unchanged.
  ''' </summary>
  Public Structure Rekapitulacia
    Public Property Rok As Integer
    Public Property Mesiac As Integer
    Public Property HS As tHS
    Public Property HSSkupina As tHsSkupina
    Public Property CisloRiadku As Integer
    Public Property Skratka As String
    Public Property Nazov As String
    Public Property Hodnota As Decimal
    Public Property HodnotaPravidelne As Decimal
    Public Property HodnotaNepravidelne As Decimal
    Public Property TucnePismo As Boolean
    Public Property Mesiace As String
    Public Property Strediska As String
    Public Property PracovnePomery As String
  End Structure

End Namespace
