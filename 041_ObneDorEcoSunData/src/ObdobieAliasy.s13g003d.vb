' Gives three persistent classes Mesiac and Rok properties that read and write their iMesiac and
' iRok members. Through PersistentAlias, XPO resolves criteria, sorting and grouping on Mesiac or
' Rok against iMesiac and iRok.
Imports DevExpress.Xpo

' iMesiac and iRok under the names 003's windows read and set (ExportToFDFVykazy, GridFinPrispStrava(Karta),
' EditFinPrispStrava, uPanelGridFinPrispStrava, uPanelGridPracovnyPomerVypocet), writable aliases as tPamOdchylky's.

Partial Public Class tVykazSocialnaPoistovna
    ''' <summary>
    ''' XPO evaluates the alias expression for Mesiac in criteria. The getter must return the same
    ''' value, so that in-memory and database results agree.
    ''' </summary>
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

Partial Public Class tPamFinPrispevokStrava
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

Partial Public Class tPamOznameniaVypocet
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
            ' The setter keeps no copy: assigning Rok assigns iRok, so both names always show the
            ' same year.
            iRok = value
        End Set
    End Property
End Class
