' Gives each listed table class a shared GetPropertyName that turns a lambda reading one of its
' properties into that property's name, so callers build criteria and column names from member
' references the compiler checks instead of from string literals. Every copy takes the lambda as
' an Expression(Of Func(Of class, T)), which keeps it as a data tree rather than compiled code.
' Each copy then hands the tree's Body to tVykazSocialnaPoistovna.MenoVlastnosti, which does the
' name extraction. The copies differ only in the class the lambda's parameter is typed as; they
' share no state and need no call order.
Imports System.Linq.Expressions

' s18f: written from 002's ImportIneXMLOberon, which builds its criteria and lookup columns from the tables' property names
' as tSklad.GetPropertyName(Function(f) f.Cislo) -> "Cislo" (as tVykazSocialnaPoistovna.GetPropertyName, VykazyPoistovne.s15g003g.vb):
' the name of the property the lambda reads, for each table the window names.

Partial Public Class tDokladVE
    ''' <summary>
    ''' For tDokladVE.GetPropertyName(Function(f) f.Cislo), T is inferred from the property's type.
    ''' vyraz.Body is the member access f.Cislo, and MenoVlastnosti turns it into "Cislo". The
    ''' method never runs the lambda, so no instance of tDokladVE is needed.
    ''' </summary>
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tDokladVE, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tOrganizacia
    ''' <summary>
    ''' The lambda's parameter is a tOrganizacia, so only its members compile here. A name mistyped
    ''' in the lambda fails at build time, where a string literal would fail only when the lookup
    ''' runs.
    ''' </summary>
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tOrganizacia, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tAdresa
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tAdresa, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tStat
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tStat, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tKomunikacneCislo
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tKomunikacneCislo, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tDokladTyp
    ''' <summary>
    ''' The result for a body that is not a plain property read, such as a nested path or a method
    ''' call, is whatever MenoVlastnosti gives for it. This method passes the body on unchanged.
    ''' </summary>
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tDokladTyp, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tMena
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tMena, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tBankovyUcet
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tBankovyUcet, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tSklad
    ''' <summary>
    ''' This is the form the import uses, for example tSklad.GetPropertyName(Function(f) f.Cislo)
    ''' gives "Cislo".
    ''' </summary>
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tSklad, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tKarta
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tKarta, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tKatalog
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tKatalog, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tMJ
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tMJ, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tDphSadzba
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tDphSadzba, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tUcetAnalytika
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tUcetAnalytika, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tHS
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tHS, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tPripad
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tPripad, T))) As String
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class

Partial Public Class tTypPohybu
    Public Shared Function GetPropertyName(Of T)(vyraz As Expression(Of Func(Of tTypPohybu, T))) As String
        ' This is the last copy and is identical to the others except for tTypPohybu as the
        ' parameter type. A class added to this list needs the same one-line body.
        Return tVykazSocialnaPoistovna.MenoVlastnosti(vyraz.Body)
    End Function
End Class
