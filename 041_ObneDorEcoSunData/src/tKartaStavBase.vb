' Abstract base for a stock state bound to one card (Karta), with the shared recalculation flow.
' PrepocetJednejKomplet marks the recalculation as running and calls PrepocetKomplet.
' PrepocetKomplet takes summed lines from the subclass's GetPolSum, passes them to AktualizujStav
' and then runs VypocetMarze. The result is committed, and on a locking conflict the object is
' reloaded and the run repeated. SumyPoloziek is the shared aggregation that subclasses can use to
' build their GetPolSum result.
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
            ' A missing card, warehouse or catalog yields an empty part, because & turns Nothing
            ' into an empty string.
            Return Karta?.Sklad?.Cislo & " " & Karta?.Katalog?.CisloNazov
        End Get
    End Property

    Public Overrides ReadOnly Property GetKatalog As tKatalog
        Get
            Return Karta?.Katalog
        End Get
    End Property

    Public Sub PrepocetJednejKomplet(Optional in_Datum As Date = Nothing)
        Me.BeziPrepocet = True

        Me.PrepocetKomplet(in_Datum)

        ' After the commit, a locking conflict resets the flag, reloads this object and runs the
        ' whole recalculation again. The recursive call passes no date, so the retry covers lines
        ' of every date. It repeats until a commit succeeds without a conflict.
        Uow.CommitChanges()

        If Uow.BolaLockingException Then
            Uow.ResetLockingException()
            Me.Uow.Reload(Me)
            Me.PrepocetJednejKomplet()
        End If

        Me.BeziPrepocet = False
    End Sub

    Public Sub PrepocetKomplet(Optional in_datum As Date = Nothing)
        Dim listPolozky As IQueryable(Of PolSum) = Me.GetPolSum(in_datum)
        Me.AktualizujStav(listPolozky)

        Me.VypocetMarze()
    End Sub

    Protected MustOverride Function GetPolSum(Optional in_datum As Date = Nothing) As IQueryable(Of PolSum)
    ''' <summary>
    ''' Written from the callers (GetPolSum of the card states): the document lines summed per movement type,
    ''' month and the DL/FA/PIOP flags, as AktualizujStav reads them (values without VAT = quantity x unit price,
    ''' as the posting in tDokladFS does). Only lines of documents dated up to in_datum when a date is given.
    ''' </summary>
    Protected Shared Function SumyPoloziek(polozky As IQueryable(Of tPolFS), in_datum As Date) As IQueryable(Of PolSum)
        ' An omitted date arrives as Date.MinValue and means no date filter. Otherwise the bound
        ' is midnight after the given day, so 15th at 14:30 keeps every document dated on the
        ' 15th.
        If in_datum <> Date.MinValue Then
            Dim doDatum As Date = in_datum.Date.AddDays(1)
            polozky = polozky.Where(Function(p) p.DokladFS.Datum < doDatum)
        End If
        ' One PolSum is produced per combination of movement type, month, DL, FA, PIOP and the
        ' warehouse's independent-average-price flag. SumON adds ON1 and ON2 of every line in the
        ' group.
        Return From pol In polozky
               Group By Tpoh = pol.DokladFS.Tpoh, Obdobie = pol.DokladFS.ObdobieMesiac, DL = pol.DokladFS.DL, FA = pol.DokladFS.FA,
                        PIOP = pol.DokladFS.Typ.TypPohybu.PIOP, Nezavisla = pol.SkladKarta.Sklad.NezavislePriemerneCeny
               Into SumPrijem = Sum(pol.Prijem_mj), SumVydaj = Sum(pol.Vydaj_mj),
                    SumPrijemBezDPH = Sum(pol.Prijem_mj * pol.Cena_mj), SumVydajBezDPH = Sum(pol.Vydaj_mj * pol.Cena_mj),
                    SumON = Sum(pol.ON1 + pol.ON2)
               Select New PolSum With {.Tpoh = Tpoh, .ObdobieMesiac = Obdobie, .DL = DL, .FA = FA, .PIOP = PIOP, .NezavislaPriemCena = Nezavisla,
                                       .SumPrijem = SumPrijem, .SumVydaj = SumVydaj, .SumPrijemBezDPH = SumPrijemBezDPH,
                                       .SumVydajBezDPH = SumVydajBezDPH, .SumON = SumON}
    End Function
End Class
