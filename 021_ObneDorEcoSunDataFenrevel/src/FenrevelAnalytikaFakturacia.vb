' A plain data holder with auto-properties and no validation; each instance points to its parent
' document through the Doklad reference.
Imports System.Net.Http.Json
Imports System.Text.Json
Imports System.Text.Json.Serialization
Imports DevExpress.Utils.Text.Internal
Imports ObneDor.EcoSun.Dbf.Import
Imports System.Text.Encodings.Web
Imports System.Text.Unicode

Public Class FenrevelAnalytikaFakturacia

    Public Property Oid As Guid
    Public Property Doklad As FenrevelAnalytikaDoklad
    Public Property ProduktKluc As String
    Public Property MJ As String
    ''' <summary>
    ''' Decimal keeps base-ten quantities exact, unlike Double.
    ''' </summary>
    Public Property Mnozstvo As Decimal
    Public Property Sumarna As Boolean

End Class
