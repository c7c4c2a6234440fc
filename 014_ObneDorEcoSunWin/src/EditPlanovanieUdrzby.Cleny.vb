' OdkryZading, which EditPlanovanieUdrzby.vb calls and no file declares: the names of the planned task's (tUloha)
' members for the Bind* calls, written as lambdas so that the compiler checks them.
Imports System.Linq.Expressions

Partial Public Class EditPlanovanieUdrzby

    ''' <summary>
    ''' OdkryZading(Function(x) x.Clen) is the data member of a lookup: "Clen!" (the key) for a reference to another
    ''' record, else "Clen". OdkryZading.GetMember(Of T)(Function(x) x.Clen) is the member's plain name.
    ''' </summary>
    Private ReadOnly Property OdkryZading As ClenyUlohy
        Get
            Return New ClenyUlohy
        End Get
    End Property

    Private NotInheritable Class ClenyUlohy

        Default Public ReadOnly Property Item(clen As Expression(Of Func(Of tUloha, Object))) As String
            Get
                Dim meno As String = MenoClena(clen.Body)
                Dim vlastnost = GetType(tUloha).GetProperty(meno)
                If vlastnost IsNot Nothing AndAlso GetType(ObneDor.Fw.Data.XPObjectObneDor).IsAssignableFrom(vlastnost.PropertyType) Then
                    Return meno & "!"
                End If
                Return meno
            End Get
        End Property

        Public Function GetMember(Of T)(clen As Expression(Of Func(Of tUloha, T))) As String
            Return MenoClena(clen.Body)
        End Function

        Private Shared Function MenoClena(telo As Expression) As String
            ' A value member reaches Func(Of tUloha, Object) wrapped in a conversion.
            If TypeOf telo Is UnaryExpression Then telo = CType(telo, UnaryExpression).Operand
            Return CType(telo, MemberExpression).Member.Name
        End Function

    End Class

End Class
