' Defines three exception types. ChangeForbidden puts the message first and the object's text in
' parentheses, so message M and object O give "M (O)". RecordDeletionForbidden either fills a
' resource format string or passes the given text through unchanged. ExceptionValidaciaCommit adds
' Cislo, Nazov, Sklad and Stav fields that its constructors leave unset.
Imports ObneDor.Fw.Base
Public Class ChangeForbidden
    Inherits Exception

    Sub New(theObject As Object, hlaska As String)
        MyBase.New(String.Format("{1} ({0})", theObject.ToString, hlaska))
    End Sub
End Class

Public Class RecordDeletionForbidden
    Inherits Exception


    Sub New(theObject As Object, propertyName As String, propertyValue As Object)
        ' The arguments fill placeholders 0 to 3 in this order: property name, type name, value
        ' text and the object's Oid. Oid is read late-bound from Object, so theObject must expose
        ' it.
        MyBase.New(String.Format(My.Resources.Záznam_1_0_2_Oid_3_nie_je_možn, propertyName, theObject.GetType.Name, propertyValue.ToString, theObject.Oid))
    End Sub

    Sub New(Sprava As String)
        MyBase.New(String.Format("{0}", Sprava))
    End Sub

End Class
Public Class ExceptionValidaciaCommit
    Inherits Exception


    Public Cislo As String
    Public Nazov As String
    Public Sklad As String
    Public Stav As Decimal

    Sub New(Chyba As String)
        MyBase.New(Chyba)
    End Sub

    Sub New(Chyba As String, pricina As Exception)
        MyBase.New(Chyba, pricina)
    End Sub
End Class
