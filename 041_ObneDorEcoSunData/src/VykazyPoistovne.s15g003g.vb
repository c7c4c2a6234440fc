Imports System.Linq.Expressions
Imports DevExpress.Xpo

' s15 g003g: what 003's TlacakVykazySP / TlacakVykazyZP name on the insurers' reports and no version here holds:
' the batch kind each report is sent as (CharakterDavky, a stored column picked in the form's combo), the period under
' Mesiac/Rok of the attachment as writable aliases of iMesiac/iRok (as ObdobieAliasy.s13g003d.vb), and GetPropertyName, the property
' name of a lambda (Function(p) p.Mesiac -> "Mesiac") the form formats into its criteria.

Partial Public Class tVykazSocialnaPoistovna
    Private _charakterDavky As enumCharakterDavky
    Public Property CharakterDavky As enumCharakterDavky
        Get
            Return _charakterDavky
        End Get
        Set(value As enumCharakterDavky)
            SetPropertyValue(Of enumCharakterDavky)(NameOf(CharakterDavky), _charakterDavky, value)
        End Set
    End Property
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tVykazSocialnaPoistovna, T))) As String
        Return MenoVlastnosti(vyraz.Body)
    End Function
    Friend Shared Function MenoVlastnosti(telo As Expression) As String
        If TypeOf telo Is UnaryExpression Then telo = DirectCast(telo, UnaryExpression).Operand
        Return DirectCast(telo, MemberExpression).Member.Name
    End Function
End Class

Partial Public Class tVykazSocialnaPoistovnaNepravidelny
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tVykazSocialnaPoistovnaNepravidelny, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tVykazSocialnaPoistovnaPriloha
    <PersistentAlias("iMesiac")>
    Public Property Mesiac As Integer
        Get
            Return iMesiac
        End Get
        Set(value As Integer)
            iMesiac = value
        End Set
    End Property
    <PersistentAlias("iRok")>
    Public Property Rok As Integer
        Get
            Return iRok
        End Get
        Set(value As Integer)
            iRok = value
        End Set
    End Property
End Class

Partial Public Class tVykazZdravotnaPoistovna
    Private _charakterDavky As enumCharakterDavky
    Public Property CharakterDavky As enumCharakterDavky
        Get
            Return _charakterDavky
        End Get
        Set(value As enumCharakterDavky)
            SetPropertyValue(Of enumCharakterDavky)(NameOf(CharakterDavky), _charakterDavky, value)
        End Set
    End Property
End Class
