' Adds a nested value type to the partial class that groups a month and year, three Guid
' identifiers, a code, a validity string, two dates, an integer type, a flag and an enumerated
' mode into one record.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Imports System.Runtime.CompilerServices
Imports System.Xml.XPath
Imports System.ComponentModel.DataAnnotations

Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' As a Structure, it is copied on assignment, so setting a property on a copy read from a list
    ''' does not change the stored item.
    ''' </summary>
    Public Structure PamOznamenieZP
        Public Property Mesiac As Integer
        Public Property Rok As Integer
        Public Property ZamestnanecOid As Guid
        Public Property PracPomerOid As Guid
        Public Property Identifikator As Guid
        Public Property Kod As String
        Public Property Platnost As String
        Public Property Datum As DateTime
        Public Property Typ As Integer
        Public Property NepravidSmeny As Boolean
        Public Property DatumVytvoreniaZaznamu As DateTime
        Public Property SposobZadania As enumSposobZadaniaOznameniaZP
    End Structure

End Class
