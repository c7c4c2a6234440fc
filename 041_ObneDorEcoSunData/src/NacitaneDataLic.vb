' Holds loaded values as public fields with no methods or validation, so callers set and read each
' field directly.
Imports ObneDor.Fw.Data

Public Class NacitaneDataLic
    Public Organizacia As tOrganizacia
    Public OrganizaciaOK As Integer
    Public TypDb As eSQLEngineType
    Public DbName As String
    Public ServerName As String
    Public VlastnikICO As String
    Public preICO As String
    Public Dovod As String
End Class
