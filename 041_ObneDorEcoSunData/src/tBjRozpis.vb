' Persistent defect-breakdown line that holds a quantity, defect type, defect, parent production
' result and task ticket. The parent result's Zle total is summed from these Mnozstvo values. Both
' OnSaving and OnDeleting call OverKrabicovyZapis before the base logic runs. That guard looks at
' the result stored before the edit and at the current one, and throws when either belongs to a
' plan that has tTorteVanCyklus records. The guard is skipped when the unit of work has
' TorteVanZapisVysledku set.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Defect breakdown line of one shift result. Once that result's plan has boxed cycles, it can
''' only be written through the unit of work flagged with TorteVanZapisVysledku.
''' </summary>
<Aplikacia(eAplikaciaTyp.ProdukcnyModul), NazovTabulky("Rozpis zlých kusov", "Rozpisy zlých kusov")>
Public Class tBjRozpis
    Inherits XpoEcoSunRocna

    Private _mnozstvo As Decimal
    Private _typChyby As tVydavkyPravo
    Private _Chyba As tBjChyba
    Private _vysledokVyroby As tBjVysledokVyroby
    Private _ukolovyListok As tUkolovyListok

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Checking the old parent as well as the new one blocks both moving a line away from a boxed
    ''' result and moving one into a boxed result.
    ''' </summary>
    Private Sub OverKrabicovyZapis()
        If Uow.TorteVanZapisVysledku Then Return
        ' When there is no recorded old value the fallback is Nothing. JeKrabicovyVysledok treats
        ' Nothing as not boxed.
        Dim stareVysledky As tBjVysledokVyroby = TryCast(GetOldValue("VysledokVyroby", Nothing), tBjVysledokVyroby)
        If JeKrabicovyVysledok(stareVysledky) OrElse
           (VysledokVyroby IsNot stareVysledky AndAlso JeKrabicovyVysledok(VysledokVyroby)) Then
            Throw New InvalidOperationException("Rozpis NG upravte auditovanou korekciou na novom pulte majstra.")
        End If
    End Sub

    ''' <summary>
    ''' Each call runs an XPQuery against this object's own unit of work, so cycles pending in that
    ''' unit of work are part of the check.
    ''' </summary>
    Private Function JeKrabicovyVysledok(ByVal vysledok As tBjVysledokVyroby) As Boolean
        ' A result counts as boxed when at least one tTorteVanCyklus references its plan. A
        ' Nothing result, or a result with no plan, is never boxed.
        Return vysledok?.Plan IsNot Nothing AndAlso
               New XPQuery(Of tTorteVanCyklus)(Uow).Any(Function(c) c.PlanVyroby.Oid = vysledok.Plan.Oid)
    End Function

    Protected Overrides Sub OnSaving()
        ' The guard runs before the base save, so a refused write throws before any base save
        ' logic executes.
        OverKrabicovyZapis()
        MyBase.OnSaving()
    End Sub

    Protected Overrides Sub OnDeleting()
        ' Deletion uses the same guard as saving: a line of a boxed result can only be removed
        ' through a unit of work with TorteVanZapisVysledku set.
        OverKrabicovyZapis()
        MyBase.OnDeleting()
    End Sub

    <DXDisplayName(GetType(tBjRozpis), "EcoSunDataRes", "Mnozstvo", "Množstvo")>
    Public Property Mnozstvo As Decimal
        Get
            Return _mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Mnozstvo", _mnozstvo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjRozpis), "EcoSunDataRes", "TypChyby", "Typ chyby")>
    Public Property TypChyby As tVydavkyPravo
        Get
            Return _typChyby
        End Get
        Set(ByVal value As tVydavkyPravo)
            SetPropertyValue(Of tVydavkyPravo)("TypChyby", _typChyby, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjRozpis), "EcoSunDataRes", "Chyba", "Chyba")>
    Public Property Chyba As tBjChyba
        Get
            Return _Chyba
        End Get
        Set(ByVal value As tBjChyba)
            SetPropertyValue(Of tBjChyba)("Chyba", _Chyba, value)
        End Set
    End Property

    <Association("Rozpis-VysledokVyroby")>
    <DXDisplayName(GetType(tBjRozpis), "EcoSunDataRes", "VysledokVyroby", "Výsledky výroby")>
    Public Property VysledokVyroby As tBjVysledokVyroby
        Get
            Return _vysledokVyroby
        End Get
        Set(ByVal value As tBjVysledokVyroby)
            ' This is the owning end of the Rozpis-VysledokVyroby association. Reassigning it
            ' moves the line to another result, and OverKrabicovyZapis checks both ends of that
            ' move.
            SetPropertyValue(Of tBjVysledokVyroby)("VysledokVyroby", _vysledokVyroby, value)
        End Set
    End Property

    <Association("Rozpis-UkolovyListok", GetType(tBjRozpis))>
    <DXDisplayName(GetType(tBjRozpis), "EcoSunDataRes", "UkolovyListok", "Mzdový (úkolový) lístok")>
    Public Property UkolovyListok As tUkolovyListok
        Get
            Return _ukolovyListok
        End Get
        Set(ByVal value As tUkolovyListok)
            SetPropertyValue(Of tUkolovyListok)("UkolovyListok", _ukolovyListok, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string for every line, so no per-object text is contributed to the
            ' log.
            Return ""
        End Get
    End Property

End Class
