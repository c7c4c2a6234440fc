' Extends tZapocet into a mutual offset whose items are kept in the aggregated Polozky
' association. FakturyVystavene and FakturyDosle are lazily built views over Polozky, filtered by
' TypPolozky into issued and received invoices. On save, the base class calls
' AktualizaciaPoslaneZapocet. That method reverses each item's previous offset amount on its saldo
' and applies the current one, and does the same reversal for items deleted in the same unit of
' work. ZapocetFV and ZapocetFD are in-memory totals whose difference the validator requires to be
' zero. The nested tEditPolozka is an editing row that keeps its Check flag and Zapocet amount in
' step.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Ucto)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulky("Vzájomný zápočet", "Vzájomné zápočty")>
Public Class tVzajomnyZapocet
    Inherits tZapocet

    Private _zapocetFV As Decimal
    Private _zapocetFD As Decimal

    ''' <summary>
    ''' The validator is registered globally and attached here, so every instance is checked by the
    ''' tVzajomnyZapocetValidator rules.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        MyBase.InitValidator(ValidatorGlobal.PridajValidator(New tVzajomnyZapocetValidator))
    End Sub

    ''' <summary>
    ''' Held only in memory and not saved; nothing in this class assigns it, so it stays zero unless
    ''' set from outside.
    ''' </summary>
    <NonPersistent>
    Public Property ZapocetFV As Decimal
        Get
            Return _zapocetFV
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZapocetFV", _zapocetFV, value)
        End Set
    End Property

    <NonPersistent>
    Public Property ZapocetFD As Decimal
        Get
            Return _zapocetFD
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZapocetFD", _zapocetFD, value)
        End Set
    End Property

    <NonPersistent>
    Public ReadOnly Property Rozdiel As Decimal
        Get
            ' The absolute value makes the order of subtraction irrelevant, and the result is
            ' rounded to 2 places with midpoints away from zero. For example, FV 100.005 and FD 0
            ' give 100.01, while FV 50 and FD 70 give 20.
            Return Math.Round(Math.Abs(Decimal.Subtract(ZapocetFV, ZapocetFD)), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    ''' <summary>
    ''' Aggregated tells XPO that items belong to this offset and are saved and deleted together
    ''' with it.
    ''' </summary>
    <Aggregated()> _
    <Association("VzajomnyZapocet-Polozky", GetType(tVzajomnyZapocetPolozky))> _
    Public ReadOnly Property Polozky As XPCollectionSun
        Get
            Return GetCollection("Polozky")
        End Get
    End Property

    Private _FakturyVystavene As XPCollectionSun(Of tVzajomnyZapocetPolozky)
    Public ReadOnly Property FakturyVystavene As XPCollectionSun(Of tVzajomnyZapocetPolozky)
        Get
            ' Returns Nothing while the object is being loaded, so callers must handle Nothing in
            ' that state.
            If IsLoading Then Return Nothing
            ' The view is built once over Polozky with TypPolozky = FakturaVystavena passed as a
            ' query parameter, then cached, so later reads return the same collection.
            If _FakturyVystavene Is Nothing Then _FakturyVystavene = New XPCollectionSun(Of tVzajomnyZapocetPolozky)(Polozky, CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tVzajomnyZapocetPolozky.TypPolozky)), eTypPolozkyVzajomnehoZapoctu.FakturaVystavena))
            Return _FakturyVystavene
        End Get
    End Property

    Private _FakturyDosle As XPCollectionSun(Of tVzajomnyZapocetPolozky)
    Public ReadOnly Property FakturyDosle As XPCollectionSun(Of tVzajomnyZapocetPolozky)
        Get
            If IsLoading Then Return Nothing
            ' Same as FakturyVystavene, but filtered to FakturaDosla items.
            If _FakturyDosle Is Nothing Then _FakturyDosle = New XPCollectionSun(Of tVzajomnyZapocetPolozky)(Polozky, CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tVzajomnyZapocetPolozky.TypPolozky)), eTypPolozkyVzajomnehoZapoctu.FakturaDosla))
            Return _FakturyDosle
        End Get
    End Property

    ''' <summary>
    ''' Runs from tZapocet.OnSaving before the base save, so every saldo change becomes part of the
    ''' same save.
    ''' </summary>
    Friend Overrides Sub AktualizaciaPoslaneZapocet()
        MyBase.AktualizaciaPoslaneZapocet()

        ' Covers every item still attached, whether new, edited or unchanged.
        For Each Polozka As tVzajomnyZapocetPolozky In Polozky
            AktualizaciaPoslaneZapocetJedna(Polozka)
        Next

        ' For an existing record, items the unit of work has marked deleted and that still point
        ' to this offset are collected, so their old amounts are also taken back from their salda.
        ' The list is filled first, so the loop over objects to save finishes before any saldo is
        ' touched.
        If Not NovyZaznam Then
            Dim zoznamPolozky = New List(Of tVzajomnyZapocetPolozky)
            For Each obj As XPObjectObneDor In Uow.GetObjectsToSave
                If TypeOf obj Is tVzajomnyZapocetPolozky Then
                    If Uow.IsObjectMarkedDeleted(obj) Then
                        If DirectCast(obj, tVzajomnyZapocetPolozky).VzajomnyZapocet Is Me Then
                            zoznamPolozky.Add(obj)
                        End If
                    End If
                End If
            Next
            For Each Polozka As tVzajomnyZapocetPolozky In zoznamPolozky
                AktualizaciaPoslaneZapocetJedna(Polozka)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The saldo's sent-offset total first loses the pre-edit amount, then gains the current one
    ''' unless the item is deleted, so the net effect is the change. For example, old 40 and new 60
    ''' give −40 then +60, a net +20. A deleted item with 40 gives only −40. Items without a saldo
    ''' are skipped.
    ''' </summary>
    Private Sub AktualizaciaPoslaneZapocetJedna(pPolozka As tVzajomnyZapocetPolozky)
        If pPolozka.Saldo IsNot Nothing Then
            AktualizaciaPoslaneZapocetJednaSaldo(pPolozka.Saldo, pPolozka.ZapocetPred, eOperacia.Mínus)
            If Not pPolozka.IsDeleted Then
                AktualizaciaPoslaneZapocetJednaSaldo(pPolozka.Saldo, pPolozka.Zapocet, eOperacia.Plus)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Null guard around tSaldo.AktualizujPoslaneZapocet, which receives both the amount and the
    ''' direction.
    ''' </summary>
    Private Sub AktualizaciaPoslaneZapocetJednaSaldo(pSaldo As tSaldo, pHodnota As Decimal, pOperacia As eOperacia)
        If pSaldo IsNot Nothing Then
            pSaldo.AktualizujPoslaneZapocet(pHodnota, pOperacia)
        End If
    End Sub

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' In-memory editing row over one saldo that shows its amounts in either domestic or foreign
    ''' currency.
    ''' </summary>
    <NonPersistent>
    Public Class tEditPolozka
        Inherits XPObjectObneDor

        ''' <summary>
        ''' Fixed at construction. False reads the domestic saldo fields and True reads the
        ''' Cm-prefixed foreign-currency fields.
        ''' </summary>
        Private ReadOnly CudziaMena As Boolean

        Public Sub New(ByVal session As UnitOfWorkSun, ByVal pCudziaMena As Boolean)
            MyBase.New(session)
            CudziaMena = pCudziaMena
        End Sub

        Private _saldo As tSaldo
        Public Property Saldo As tSaldo
            Get
                Return _saldo
            End Get
            Set(value As tSaldo)
                SetPropertyValue("Saldo", _saldo, value)
            End Set
        End Property

        Public ReadOnly Property Predpis As Decimal
            Get
                If Saldo Is Nothing Then
                    Return 0
                Else
                    Return If(CudziaMena = False, Saldo.Predpis, Saldo.CmPredpis)
                End If
            End Get
        End Property

        Public ReadOnly Property Uhrada As Decimal
            Get
                If Saldo Is Nothing Then
                    Return 0
                Else
                    Return If(CudziaMena = False, Saldo.Uhrada, Saldo.CmUhrada)
                End If
            End Get
        End Property

        Public ReadOnly Property PoslaneZapocet As Decimal
            Get
                If Saldo Is Nothing Then
                    Return 0
                Else
                    Return If(CudziaMena = False, Saldo.PoslaneZapocet, Saldo.CmPoslaneZapocet)
                End If
            End Get
        End Property

        ''' <summary>
        ''' The amount still open for offset is Predpis − Uhrada − PoslaneZapocet in the chosen
        ''' currency, for example 1000 − 300 − 200 = 500. It is 0 without a saldo or while
        ''' Inicializacia is set.
        ''' </summary>
        Public ReadOnly Property Maximum As Decimal
            Get
                If Saldo Is Nothing Then
                    Return 0
                Else
                    If Inicializacia Then
                        Return 0
                    Else
                        Return If(CudziaMena = False, Saldo.Predpis - Saldo.Uhrada - Saldo.PoslaneZapocet, Saldo.CmPredpis - Saldo.CmUhrada - Saldo.CmPoslaneZapocet)
                    End If
                End If
            End Get
        End Property

        Private _zapocet As Decimal
        Public Property Zapocet As Decimal
            Get
                Return _zapocet
            End Get
            Set(value As Decimal)
                SetPropertyValue("Zapocet", _zapocet, value)
            End Set
        End Property

        Private _check As Boolean
        Public Property Check As Boolean
            Get
                Return _check
            End Get
            Set(value As Boolean)
                SetPropertyValue("Check", _check, value)
            End Set
        End Property

        ''' <summary>
        ''' While set, OnChanged does no syncing and Maximum reads 0, so rows can be filled without
        ''' the two properties overwriting each other.
        ''' </summary>
        Private _inicializacia As Boolean
        Public Property Inicializacia As Boolean
            Get
                Return _inicializacia
            End Get
            Set(value As Boolean)
                SetPropertyValue("Inicializacia", _inicializacia, value)
            End Set
        End Property

        ''' <summary>
        ''' Re-entry guard for OnChanged, so the sync it triggers does not start another sync.
        ''' </summary>
        Private _zmena As Boolean
        Public Property Zmena As Boolean
            Get
                Return _zmena
            End Get
            Set(value As Boolean)
                SetPropertyValue("Zmena", _zmena, value)
            End Set
        End Property


        ''' <summary>
        ''' Keeps Check and Zapocet consistent after the user edits either one, and ignores changes
        ''' to any other property.
        ''' </summary>
        Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.OnChanged(propertyName, oldValue, newValue)
            If CheckIfSameValues(oldValue, newValue) Then Return
            ' Reads the field rather than the property, since the property only mirrors it.
            If Inicializacia OrElse _zmena Then Return
            If propertyName <> NameOf(Check) AndAlso propertyName <> NameOf(Zapocet) Then Return

            ' Set through the field, so raising the guard fires no change event. The nested
            ' OnChanged caused by the assignments below then returns early.
            _zmena = True
            Try
                If (propertyName = NameOf(Check)) Then
                    If Saldo IsNot Nothing Then
                        ' Ticking fills in the whole remaining amount and unticking clears it. For
                        ' example, with Maximum 500, Check True sets Zapocet to 500.
                        Zapocet = If(CBool(newValue), Maximum, 0)
                    End If
                Else
                    ' Typing an amount ticks the row, and clearing it to 0 unticks it.
                    Check = Zapocet <> 0
                End If
                EndEdit()
            Finally
                ' Lowered in Finally, so an exception during the sync cannot leave the row
                ' permanently blocked from syncing.
                _zmena = False
            End Try
        End Sub

        Public Overrides ReadOnly Property LogString() As String
            Get
                Return String.Empty
            End Get
        End Property
    End Class

End Class
