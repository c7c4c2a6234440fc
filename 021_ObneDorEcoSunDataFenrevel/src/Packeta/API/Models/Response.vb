Namespace Packeta.API.Models
''' <summary>
''' Odpověď na požadavek
''' </summary>
''' <typeparam name="T">Typ</typeparam>
<System.Xml.Serialization.XmlRoot("response")>
Public Class Response(Of T, E)
    ''' <summary>
    ''' Status odpovědi
    ''' </summary>
    <System.Xml.Serialization.XmlElement("status")>
    Public Property Status As String
    ''' <summary>
    ''' Pokud má pole hodnotu fault, pak žádost způsobila chybu
    ''' </summary>
    <System.Xml.Serialization.XmlElement("string")>
    Public Property ErrorDescription As String
    ''' <summary>
    ''' Výsledek operace. Existuje pouze tehdy, pokud je status success.
    ''' Typ záleží na operaci. Například při přidávání zásilek jsou zde informace o přidaných zásilkách.
    ''' </summary>
    <System.Xml.Serialization.XmlElement("result")>
    Public Property Result As T
    ''' <summary>
    ''' Detaily chyby pro úspěšné nebo částečně úspěšné operace.
    ''' </summary>
    <System.Xml.Serialization.XmlElement("detail")>
    Public Property ErrorDetail As E
    ''' <summary>
    ''' Jsou získána požadovaná data
    ''' </summary>
    Public ReadOnly Property HaveData As Boolean
        Get
            ' Only checks whether a result was deserialized; Status is not looked at. With a
            ' reference type T, a reply without a result element leaves Result as Nothing, so this
            ' returns False even when Status is set.
            Return Me.Result IsNot Nothing
        End Get
    End Property


End Class
End Namespace
