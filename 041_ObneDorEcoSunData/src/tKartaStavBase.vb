Option Explicit On
Option Strict On
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<DeferredDeletion(False), Aplikacia(eAplikaciaTyp.Ecosun), NazovTabulky("Stav na karte pre dimenziu", "Stavy na kartách pre dimenzie"), NonPersistent>
Public MustInherit Class tKartaStavBase
    Inherits XpoEcoSunStav

    Private _karta As tKarta
    <ClearReference>
    Public Property Karta As tKarta
        Get
            Return _karta
        End Get
        Set(value As tKarta)
            SetPropertyValue(Of tKarta)(NameOf(Karta), _karta, value)
        End Set
    End Property

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Karta?.Sklad?.Cislo & " " & Karta?.Katalog?.CisloNazov
        End Get
    End Property

    Public Overrides ReadOnly Property GetKatalog As tKatalog
        Get
            Return Karta?.Katalog
        End Get
    End Property

    ''' <summary>
    ''' BeziPrepocet is True for the whole run. After a locking exception on commit, the object
    ''' is reloaded and the recalculation repeats with no retry limit. The retry call passes no
    ''' date.
    ''' </summary>
    Public Sub PrepocetJednejKomplet(Optional in_Datum As Date = Nothing)
        Me.BeziPrepocet = True

        Me.PrepocetKomplet(in_Datum)

        Uow.CommitChanges()

        If Uow.BolaLockingException Then
            Uow.ResetLockingException()
            Me.Uow.Reload(Me)
            Me.PrepocetJednejKomplet()
        End If

        Me.BeziPrepocet = False
    End Sub

    Public Sub PrepocetKomplet(Optional in_datum As Date = Nothing)
        ' Stock is updated from the item sums first. The margin is computed after that, from
        ' the new state.
        Dim listPolozky As IQueryable(Of PolSum) = Me.GetPolSum(in_datum)
        Me.AktualizujStav(listPolozky)

        Me.VypocetMarze()
    End Sub

    ''' <summary>
    ''' Each subclass supplies the item sums the stock is rebuilt from. in_datum defaults to
    ''' Nothing.
    ''' </summary>
    Protected MustOverride Function GetPolSum(Optional in_datum As Date = Nothing) As IQueryable(Of PolSum)
End Class
