' Models a one-sided offset document whose items each point at a saldo record, and keeps the
' sent-offset totals of those saldo records in step with the items. The header exposes its items
' as the aggregated Polozky collection and as two filtered views, Faktury and Dobropisy, which
' split them by item type and by the saldo's Dobropis flag. When AktualizaciaPoslaneZapocet runs,
' each current or deleted item takes its previous Zapocet off its saldo and adds the current one
' back. The nested tEditPolozka is a non-persistent editing row that derives amounts and an
' offsettable maximum from a saldo and keeps its Check and Zapocet values in step with each other.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.Robot Or eAplikaciaTyp.Client)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<NazovTabulky("Jednostranný zápočet", "Jednostranné zápočty")>
Public Class tJednostrannyZapocet
    Inherits tZapocet

    Public Enum eJednostrannyZapocetTyp
        <Description("Žiadny")> Ziadny = 0
        <Description("Vystavené faktúry")> VystaveneFaktury = 1
        <Description("Došlé faktúry")> DosleFaktury = 2
    End Enum

    ''' <summary>
    ''' Registers a tJednostrannyZapocetValidator with ValidatorGlobal and binds the validator that
    ''' PridajValidator returns to this instance through InitValidator.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim vValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tJednostrannyZapocetValidator())
        InitValidator(vValidator)
    End Sub

    Private _typ As eJednostrannyZapocetTyp
    <ShowInGrid(InGrid.Areset)>
    <DXDisplayName(GetType(tJednostrannyZapocet), "EcoSunDataRes", "Typ", "Typ jednostranného zápočtu")>
    Public Property Typ As eJednostrannyZapocetTyp
        Get
            Return _typ
        End Get
        Set(aValue As eJednostrannyZapocetTyp)
            SetPropertyValue(NameOf(Typ), _typ, aValue)
        End Set
    End Property

    ''' <summary>
    ''' Not stored in the database; held only in memory and compared with ZapocetDO in Rozdiel.
    ''' </summary>
    Private _zapocetFA As Decimal
    <NonPersistent>
    Public Property ZapocetFA As Decimal
        Get
            Return _zapocetFA
        End Get
        Set(aValue As Decimal)
            SetPropertyValue("ZapocetFA", _zapocetFA, aValue)
        End Set
    End Property

    Private _zapocetDO As Decimal
    <NonPersistent>
    Public Property ZapocetDO As Decimal
        Get
            Return _zapocetDO
        End Get
        Set(aValue As Decimal)
            SetPropertyValue("ZapocetDO", _zapocetDO, aValue)
        End Set
    End Property

    ''' <summary>
    ''' Absolute gap between the two in-memory totals, rounded to two decimals with halves away from
    ''' zero: ZapocetFA 1250.555 and ZapocetDO 1000 give 250.56.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property Rozdiel As Decimal
        Get
            Return Math.Round(Math.Abs(ZapocetFA - ZapocetDO), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    ''' <summary>
    ''' Items are aggregated, so they belong to this header; the untyped collection from
    ''' GetCollection is cast to XPCollectionSun.
    ''' </summary>
    <Aggregated>
    <Association("JednostrannyZapocet-Polozky", GetType(tJednostrannyZapocetPolozky))>
    Public ReadOnly Property Polozky As XPCollectionSun
        Get
            Return CType(GetCollection("Polozky"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Filtered view over Polozky, built on first access after loading and then cached in _Faktury.
    ''' While the object is loading it returns Nothing and caches nothing. It holds Faktura and
    ''' Predfaktura2 items, plus Preuhradene items whose saldo has Dobropis = True.
    ''' </summary>
    Private _Faktury As XPCollectionSun(Of tJednostrannyZapocetPolozky)
    Public ReadOnly Property Faktury As XPCollectionSun(Of tJednostrannyZapocetPolozky)
        Get
            If IsLoading Then Return Nothing
            If _Faktury Is Nothing Then _Faktury = New XPCollectionSun(Of tJednostrannyZapocetPolozky)(
                Polozky,
                CriteriaOperator.Parse($"({NameOf(tJednostrannyZapocetPolozky.TypPolozky)} = ?) or ({NameOf(tJednostrannyZapocetPolozky.TypPolozky)} = ?) Or (({NameOf(tJednostrannyZapocetPolozky.TypPolozky)} = ?) And ({NameOf(tJednostrannyZapocetPolozky.Saldo)}.{NameOf(tSaldo.Dobropis)} = ?))", eTypPolozkyJednostrannehoZapoctu.Faktura, eTypPolozkyJednostrannehoZapoctu.Predfaktura2, eTypPolozkyJednostrannehoZapoctu.Preuhradene, True))
            Return _Faktury
        End Get
    End Property

    ''' <summary>
    ''' Counterpart of Faktury with the same caching: it holds Dobropis and Predfaktura items, plus
    ''' Preuhradene items whose saldo has Dobropis = False. A Preuhradene item therefore goes to
    ''' Faktury or to Dobropisy according to its saldo's Dobropis flag.
    ''' </summary>
    Private _Dobropisy As XPCollectionSun(Of tJednostrannyZapocetPolozky)
    Public ReadOnly Property Dobropisy As XPCollectionSun(Of tJednostrannyZapocetPolozky)
        Get
            If IsLoading Then Return Nothing
            If _Dobropisy Is Nothing Then _Dobropisy = New XPCollectionSun(Of tJednostrannyZapocetPolozky)(
                Polozky,
                CriteriaOperator.Parse($"({NameOf(tJednostrannyZapocetPolozky.TypPolozky)} = ?) Or ({NameOf(tJednostrannyZapocetPolozky.TypPolozky)} = ?) Or (({NameOf(tJednostrannyZapocetPolozky.TypPolozky)} = ?) And ({NameOf(tJednostrannyZapocetPolozky.Saldo)}.{NameOf(tSaldo.Dobropis)} = ?))", eTypPolozkyJednostrannehoZapoctu.Dobropis, eTypPolozkyJednostrannehoZapoctu.Predfaktura, eTypPolozkyJednostrannehoZapoctu.Preuhradene, False))
            Return _Dobropisy
        End Get
    End Property

    ''' <summary>
    ''' Runs the base update first and then passes each item's change in Zapocet on to its saldo.
    ''' </summary>
    Friend Overrides Sub AktualizaciaPoslaneZapocet()
        MyBase.AktualizaciaPoslaneZapocet()

        'Aktualizácie pri uložených záznamoch
        For Each vPolozka As tJednostrannyZapocetPolozky In Polozky
            AktualizaciaPoslaneZapocetJedna(vPolozka)
        Next

        ' Aktualizácie pri odstraňovaných záznamoch
        If Not NovyZaznam Then
            ' Matches are gathered first and updated after the scan, so the saldo updates do not
            ' run while GetObjectsToSave is being enumerated.
            Dim vPolozky As New List(Of tJednostrannyZapocetPolozky)
            For Each vObject As XPObjectObneDor In Uow.GetObjectsToSave
                If TypeOf vObject Is tJednostrannyZapocetPolozky Then
                    If Uow.IsObjectMarkedDeleted(vObject) Then
                        If DirectCast(vObject, tJednostrannyZapocetPolozky).JednostrannyZapocet Is Me Then
                            vPolozky.Add(vObject)
                        End If
                    End If
                End If
            Next
            For Each vPolozka In vPolozky
                AktualizaciaPoslaneZapocetJedna(vPolozka)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Applies one item's delta to its saldo: the previous Zapocet is subtracted and, unless the
    ''' item is deleted, the current Zapocet is added. A saved item changed from 100 to 150 gives
    ''' -100 then +150, a net of +50. A deleted item whose previous value was 100 gives only -100.
    ''' Items without a saldo are skipped.
    ''' </summary>
    Private Sub AktualizaciaPoslaneZapocetJedna(pPolozka As tJednostrannyZapocetPolozky)

        If pPolozka.Saldo IsNot Nothing Then
            AktualizaciaPoslaneZapocetJednaSaldo(pPolozka.Saldo, pPolozka.ZapocetPred, eOperacia.Mínus)
            If Not pPolozka.IsDeleted Then AktualizaciaPoslaneZapocetJednaSaldo(pPolozka.Saldo, pPolozka.Zapocet, eOperacia.Plus)
        End If
    End Sub

    ''' <summary>
    ''' Null-guarded pass-through to tSaldo.AktualizujPoslaneZapocet with the amount and the plus or
    ''' minus operation.
    ''' </summary>
    Private Sub AktualizaciaPoslaneZapocetJednaSaldo(pSaldo As tSaldo, pHodnota As Decimal, pOperacia As eOperacia)

        If pSaldo IsNot Nothing Then
            pSaldo.AktualizujPoslaneZapocet(pHodnota, pOperacia)
        End If
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' In-memory editing row for one saldo. CudziaMena is fixed at construction and makes every
    ''' amount property read the Cm-prefixed saldo fields instead of the plain ones.
    ''' </summary>
    <NonPersistent>
    Public Class tEditPolozka
        Inherits XPObjectObneDor

        Private ReadOnly CudziaMena As Boolean

        Public Sub New(session As UnitOfWorkSun, pCudziaMena As Boolean)
            MyBase.New(session)
            CudziaMena = pCudziaMena
        End Sub

        Private _datum As Date
        Public Property Datum As Date
            Get
                Return _datum
            End Get
            Set(aValue As Date)
                SetPropertyValue(NameOf(Datum), _datum, aValue)
            End Set
        End Property

        Private _typPolozky As eTypPolozkyJednostrannehoZapoctu
        Public Property TypPolozky As eTypPolozkyJednostrannehoZapoctu
            Get
                Return _typPolozky
            End Get
            Set(aValue As eTypPolozkyJednostrannehoZapoctu)
                SetPropertyValue(NameOf(TypPolozky), _typPolozky, aValue)
            End Set
        End Property

        ''' <summary>
        ''' Short label for display: Predfaktura and Predfaktura2 both show as PFa, and any value
        ''' not listed shows as a dash.
        ''' </summary>
        Public ReadOnly Property TypPolozkyText As String
            Get
                Select Case TypPolozky
                    Case eTypPolozkyJednostrannehoZapoctu.Faktura
                        Return "Fa"
                    Case eTypPolozkyJednostrannehoZapoctu.Predfaktura
                        Return "PFa"
                    Case eTypPolozkyJednostrannehoZapoctu.Predfaktura2
                        Return "PFa"
                    Case eTypPolozkyJednostrannehoZapoctu.Dobropis
                        Return "Do"
                    Case eTypPolozkyJednostrannehoZapoctu.Preuhradene
                        Return "Pr"
                    Case Else
                        Return "-"
                End Select
            End Get
        End Property

        Private _saldo As tSaldo
        Public Property Saldo As tSaldo
            Get
                Return _saldo
            End Get
            Set(aValue As tSaldo)
                SetPropertyValue(NameOf(Saldo), _saldo, aValue)
            End Set
        End Property

        ''' <summary>
        ''' Returns 0 without a saldo. For every type except Faktura, the value is negated when the
        ''' saldo is a credit note: a Dobropis row on a saldo with Predpis -200 and Dobropis = True
        ''' shows 200.
        ''' </summary>
        Public ReadOnly Property Predpis As Decimal
            Get
                If Saldo Is Nothing Then Return 0
                Dim vHodnota = If(Not CudziaMena, Saldo.Predpis, Saldo.CmPredpis)
                If TypPolozky <> eTypPolozkyJednostrannehoZapoctu.Faktura Then vHodnota *= If(Saldo.Dobropis = False, 1, -1)
                Return vHodnota
            End Get
        End Property

        ''' <summary>
        ''' Same source choice and sign rule as Predpis, applied to the paid amount.
        ''' </summary>
        Public ReadOnly Property Uhrada As Decimal
            Get
                If Saldo Is Nothing Then Return 0

                Dim vHodnota = If(Not CudziaMena, Saldo.Uhrada, Saldo.CmUhrada)
                If TypPolozky <> eTypPolozkyJednostrannehoZapoctu.Faktura Then vHodnota *= If(Saldo.Dobropis = False, 1, -1)
                Return vHodnota
            End Get
        End Property

        ''' <summary>
        ''' Unlike Predpis and Uhrada, Dobropis rows keep the saldo's sign here. Only rows of a type
        ''' other than Faktura and Dobropis are negated for credit-note saldos.
        ''' </summary>
        Public ReadOnly Property PoslaneZapocet As Decimal
            Get
                If Saldo Is Nothing Then Return 0

                Dim vHodnota = If(Not CudziaMena, Saldo.PoslaneZapocet, Saldo.CmPoslaneZapocet)
                If TypPolozky <> eTypPolozkyJednostrannehoZapoctu.Faktura AndAlso TypPolozky <> eTypPolozkyJednostrannehoZapoctu.Dobropis Then vHodnota *= If(Saldo.Dobropis = False, 1, -1)
                Return vHodnota
            End Get
        End Property

        ''' <summary>
        ''' Amount the row may offset. It is computed from the saldo on every read, except for
        ''' Predfaktura rows, which return the value last set, so the setter only has an effect for
        ''' those rows. Returns 0 without a saldo, while Inicializacia is on, and for types not
        ''' listed.
        ''' </summary>
        Private _maximum As Decimal
        Public Property Maximum As Decimal
            Get
                If Saldo Is Nothing Then Return 0
                If Inicializacia Then Return 0

                Dim vHodnota As Decimal
                Select Case TypPolozky
                    Case eTypPolozkyJednostrannehoZapoctu.Faktura
                        If Not CudziaMena Then
                            ' Open amount: Predpis 1000, Uhrada 300 and PoslaneZapocet 200 give
                            ' 500. Predfaktura2 uses the same formula.
                            vHodnota = Saldo.Predpis - Saldo.Uhrada - Saldo.PoslaneZapocet
                        Else
                            vHodnota = Saldo.CmPredpis - Saldo.CmUhrada - Saldo.CmPoslaneZapocet
                        End If
                    Case eTypPolozkyJednostrannehoZapoctu.Dobropis
                        If Not CudziaMena Then
                            ' The credit note's open amount is turned positive before offsets
                            ' already sent are taken off: Predpis -400, Uhrada -100 and
                            ' PoslaneZapocet 50 give 300 - 50 = 250.
                            vHodnota = -(Saldo.Predpis - Saldo.Uhrada) - Saldo.PoslaneZapocet
                        Else
                            vHodnota = -(Saldo.CmPredpis - Saldo.CmUhrada) - Saldo.CmPoslaneZapocet
                        End If
                    Case eTypPolozkyJednostrannehoZapoctu.Preuhradene
                        If Not CudziaMena Then
                            ' Overpayment: Uhrada 1200, Predpis 1000 and PoslaneZapocet 0 give
                            ' 200; the sign flip below turns this into -200 when the saldo is a
                            ' credit note.
                            vHodnota = Saldo.Uhrada - Saldo.Predpis - Saldo.PoslaneZapocet
                        Else
                            vHodnota = Saldo.CmUhrada - Saldo.CmPredpis - Saldo.CmPoslaneZapocet
                        End If
                    Case eTypPolozkyJednostrannehoZapoctu.Predfaktura
                        Return _maximum
                    Case eTypPolozkyJednostrannehoZapoctu.Predfaktura2
                        If Not CudziaMena Then
                            vHodnota = Saldo.Predpis - Saldo.Uhrada - Saldo.PoslaneZapocet
                        Else
                            vHodnota = Saldo.CmPredpis - Saldo.CmUhrada - Saldo.CmPoslaneZapocet
                        End If
                End Select
                If Saldo.Dobropis AndAlso TypPolozky = eTypPolozkyJednostrannehoZapoctu.Preuhradene Then vHodnota = -vHodnota
                Return vHodnota
            End Get
            Set(aValue As Decimal)
                SetPropertyValue("Maximum", _maximum, aValue)
            End Set
        End Property

        Private _zapocet As Decimal
        Public Property Zapocet As Decimal
            Get
                Return _zapocet
            End Get
            Set(aValue As Decimal)
                SetPropertyValue(NameOf(Zapocet), _zapocet, aValue)
            End Set
        End Property

        Private _check As Boolean
        Public Property Check As Boolean
            Get
                Return _check
            End Get
            Set(aValue As Boolean)
                SetPropertyValue(NameOf(Check), _check, aValue)
            End Set
        End Property

        Private _inicializacia As Boolean
        Public Property Inicializacia As Boolean
            Get
                Return _inicializacia
            End Get
            Set(aValue As Boolean)
                SetPropertyValue(NameOf(Inicializacia), _inicializacia, aValue)
            End Set
        End Property

        Private _zmena As Boolean
        Public Property Zmena As Boolean
            Get
                Return _zmena
            End Get
            Set(aValue As Boolean)
                SetPropertyValue(NameOf(Zmena), _zmena, aValue)
            End Set
        End Property

        ''' <summary>
        ''' Keeps Check and Zapocet in step. Ticking Check fills Zapocet with Maximum and unticking
        ''' sets it to 0, but only when a saldo is set. Editing Zapocet ticks Check exactly when the
        ''' amount is not zero. Nothing is synced when the value is unchanged, during Inicializacia,
        ''' or for other properties.
        ''' </summary>
        Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
            MyBase.OnChanged(propertyName, oldValue, newValue)

            If CheckIfSameValues(oldValue, newValue) Then Return
            If Inicializacia Then Return
            If _zmena Then Return
            If propertyName <> NameOf(Check) AndAlso propertyName <> NameOf(Zapocet) Then Return

            ' Set through the field rather than the Zmena property, so no change is raised for it.
            ' The nested OnChanged caused by the setter below then stops at the _zmena guard and
            ' does not bounce back. For example, ticking Check with Maximum 500 sets Zapocet to
            ' 500, and that Zapocet change does not touch Check again.
            _zmena = True
            Try
                If propertyName = NameOf(Check) Then
                    If Saldo IsNot Nothing Then Zapocet = If(CBool(newValue), Maximum, 0)
                Else
                    Check = Zapocet <> 0
                End If

                EndEdit()
            Finally
                ' Cleared in Finally, so an exception during the sync does not leave the row
                ' ignoring later Check or Zapocet edits.
                _zmena = False
            End Try
        End Sub

        Public Overrides ReadOnly Property LogString As String
            Get
                Return String.Empty
            End Get
        End Property


    End Class

End Class
