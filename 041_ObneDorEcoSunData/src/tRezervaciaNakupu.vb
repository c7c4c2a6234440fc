' Defines a persisted purchase reservation that ties a stock purchase record to a customer and
' tracks its quantities within one year; the remaining balance is computed both in code and as a
' database alias. The constructor registers a validator with four rules. OnSaving first calls
' NakupySluzba.OverUlozenie, then rechecks the hard invariants itself and throws
' ExceptionValidaciaCommit on a breach. OnDeleting defers to NakupySluzba.OverVymazanieRezervacie
' before the base deletion. Also in this file: four extra fields on the partial NakupnyVyber
' class, and tNakupyVyberRiadok, a non-persistent grid row for choosing purchases and reservations
' in which only Vybrat can be edited.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Rezervácia nákupu", "Rezervácie nákupov")>
Public Class tRezervaciaNakupu
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' The validator is registered globally first, and the instance that call returns is the one
    ''' bound to this object through InitValidator.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        Dim Validator As ValidatorBase
        Validator = ValidatorGlobal.PridajValidator(New tRezervaciaNakupuValidator)
        MyBase.InitValidator(Validator)

        ' A new key is generated only for objects being created, not for objects the session is
        ' materializing from storage.
        If Not session.IsObjectsLoading Then Oid = Guid.NewGuid
    End Sub

#Region "Deklarácie"

    Private _Nakup As tKartaStavNakup
    Private _Organizacia As tOrganizacia
    ''' <summary>
    ''' These five quantities feed Zostatok_mj: the carried-over amount and the amount reserved this
    ''' year add to the balance, while drawn, released and broken amounts subtract from it. OnSaving
    ''' requires each of them to be zero or more.
    ''' </summary>
    Private _PociatocnyZostatok_mj As Decimal
    Private _Rezervovane_mj As Decimal
    Private _Cerpane_mj As Decimal
    Private _Uvolnene_mj As Decimal
    Private _Narusene_mj As Decimal
    Private _DatumRezervacie As Date
    Private _PlatnostDo As Date
    Private _Obchodnik As tUzivatel
    Private _Poznamka As String
    Private _SkupinaOid As Guid
    Private _PolozkaOPF As tPolOPF
    Private _PrenesenaZRoka As Integer
    Private _PrenesenyZostatok_mj As Decimal
    Private _PrenesenaDoRoka As Integer

    <DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "Nakup", "Nákup"), Indexed>
    Public Property Nakup As tKartaStavNakup
        Get
            Return _Nakup
        End Get
        Set(value As tKartaStavNakup)
            SetPropertyValue(NameOf(Nakup), _Nakup, value)
        End Set
    End Property

    <DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "Organizacia", "Zákazník"), Indexed>
    Public Property Organizacia As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(Organizacia), _Organizacia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "PociatocnyZostatok_mj", "Prenesená rezervácia"), FormatField(eFormatField.MnozstvoMj)>
    Public Property PociatocnyZostatok_mj As Decimal
        Get
            Return _PociatocnyZostatok_mj
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PociatocnyZostatok_mj), _PociatocnyZostatok_mj, value)
        End Set
    End Property

    <DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "Rezervovane_mj", "Rezervované v roku"), FormatField(eFormatField.MnozstvoMj)>
    Public Property Rezervovane_mj As Decimal
        Get
            Return _Rezervovane_mj
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Rezervovane_mj), _Rezervovane_mj, value)
        End Set
    End Property

    <DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "Cerpane_mj", "Čerpané v roku"), FormatField(eFormatField.MnozstvoMj)>
    Public Property Cerpane_mj As Decimal
        Get
            Return _Cerpane_mj
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Cerpane_mj), _Cerpane_mj, value)
        End Set
    End Property

    <DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "Uvolnene_mj", "Uvoľnené v roku"), FormatField(eFormatField.MnozstvoMj)>
    Public Property Uvolnene_mj As Decimal
        Get
            Return _Uvolnene_mj
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Uvolnene_mj), _Uvolnene_mj, value)
        End Set
    End Property

    <DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "Narusene_mj", "Narušené v roku"), FormatField(eFormatField.MnozstvoMj)>
    Public Property Narusene_mj As Decimal
        Get
            Return _Narusene_mj
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Narusene_mj), _Narusene_mj, value)
        End Set
    End Property

    <DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "DatumRezervacie", "Dátum rezervácie")>
    Public Property DatumRezervacie As Date
        Get
            Return _DatumRezervacie
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumRezervacie), _DatumRezervacie, value)
        End Set
    End Property

    <DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "PlatnostDo", "Platnosť do")>
    Public Property PlatnostDo As Date
        Get
            Return _PlatnostDo
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(PlatnostDo), _PlatnostDo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "Obchodnik", "Obchodník")>
    Public Property Obchodnik As tUzivatel
        Get
            Return _Obchodnik
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(NameOf(Obchodnik), _Obchodnik, value)
        End Set
    End Property

    <DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "Poznamka", "Poznámka"), Size(SizeAttribute.Unlimited)>
    Public Property Poznamka As String
        Get
            Return _Poznamka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Poznamka), _Poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the designer. Nothing in this file reads or writes it.
    ''' </summary>
    <DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "SkupinaOid", "Skupina rezervácií"), MemberDesignTimeVisibility(False)>
    Public Property SkupinaOid As Guid
        Get
            Return _SkupinaOid
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(SkupinaOid), _SkupinaOid, value)
        End Set
    End Property

    <DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "PolozkaOPF", "Položka objednávky"), ClearReference>
    Public Property PolozkaOPF As tPolOPF
        Get
            Return _PolozkaOPF
        End Get
        Set(value As tPolOPF)
            SetPropertyValue(NameOf(PolozkaOPF), _PolozkaOPF, value)
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the designer. This file only stores it.
    ''' </summary>
    <MemberDesignTimeVisibility(False)>
    Public Property PrenesenyZostatok_mj As Decimal
        Get
            Return _PrenesenyZostatok_mj
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PrenesenyZostatok_mj), _PrenesenyZostatok_mj, value)
        End Set
    End Property

    ''' <summary>
    ''' Zero means the reservation was not carried over from another year. ValidaciaMnozstvo and
    ''' ValidaciaPlatnostDo both relax their checks when it is non-zero.
    ''' </summary>
    <MemberDesignTimeVisibility(False)>
    Public Property PrenesenaZRoka As Integer
        Get
            Return _PrenesenaZRoka
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PrenesenaZRoka), _PrenesenaZRoka, value)
        End Set
    End Property

    <DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "PrenesenaDoRoka", "Prenesené do roka")>
    Public Property PrenesenaDoRoka As Integer
        Get
            Return _PrenesenaDoRoka
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PrenesenaDoRoka), _PrenesenaDoRoka, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias repeats the getter's formula, so server-side filters and sorts give the same
    ''' result as in-memory reads; change both together. Example: 10 carried + 50 reserved − 20
    ''' drawn − 5 released − 0 broken = 35.
    ''' </summary>
    <PersistentAlias("PociatocnyZostatok_mj + Rezervovane_mj - Cerpane_mj - Uvolnene_mj - Narusene_mj"), FormatField(eFormatField.MnozstvoMj),
    DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "Zostatok_mj", "Zostatok rezervácie")>
    Public ReadOnly Property Zostatok_mj As Decimal
        Get
            Return PociatocnyZostatok_mj + Rezervovane_mj - Cerpane_mj - Uvolnene_mj - Narusene_mj
        End Get
    End Property

    ''' <summary>
    ''' The alias copies the whole formula instead of referring to Zostatok_mj. Only a strictly
    ''' positive balance counts as active, so 0 + 10 − 10 = 0 makes the reservation inactive.
    ''' </summary>
    <PersistentAlias("PociatocnyZostatok_mj + Rezervovane_mj - Cerpane_mj - Uvolnene_mj - Narusene_mj > 0"), DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "Aktivna", "Aktívna")>
    Public ReadOnly Property Aktivna As Boolean
        Get
            Return Zostatok_mj > 0
        End Get
    End Property

    ''' <summary>
    ''' Draws are the tPolFsNakup rows whose Rezervacia points to this reservation's Oid.
    ''' </summary>
    <ServerCollectionTyp(GetType(tPolFsNakup)), DXDisplayName(GetType(tRezervaciaNakupu), "EcoSunDataRes", "Cerpania", "Čerpania rezervácie")>
    Public ReadOnly Property Cerpania As XPServerCollectionSourceSun
        Get
            ' Each read builds a new collection source bound to this object's unit of work, so
            ' callers should keep the instance rather than read the property repeatedly.
            Return New XPServerCollectionSourceSun(Uow, GetType(tPolFsNakup), CriteriaOperator.Parse("Rezervacia.Oid = ?", Oid), False)
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The null-conditional calls turn a missing purchase or customer into an empty segment
            ' instead of an exception. The balance is always appended.
            Return $"{Nakup?.LogString} | {Organizacia?.ToString()} | {Zostatok_mj.ToString()}"
        End Get
    End Property

#End Region

#Region "Overrides"

    Protected Overrides Sub OnSaving()
        ' The service check runs before the local invariants, so any error it raises surfaces
        ' first.
        NakupySluzba.OverUlozenie(Me)

        ' kontrola platných údajov komitovaného objektu
        If Nakup Is Nothing OrElse Organizacia Is Nothing OrElse Not PociatocnyZostatok_mj >= 0 OrElse
                Not Rezervovane_mj >= 0 OrElse Not Cerpane_mj >= 0 OrElse Not Uvolnene_mj >= 0 OrElse Not Narusene_mj >= 0 OrElse Zostatok_mj < 0 Then

            ' The Zostatok_mj test catches components that are each non-negative but sum to a
            ' negative balance, e.g. 0 + 5 − 8 = −3.
            Throw New ExceptionValidaciaCommit("Neplatná rezervácia nákupu.")
        End If

        ' Nakup is known to be non-null here because the previous check would have thrown. The
        ' comparisons test reference identity, so a card or customer from a different session
        ' fails. An order item with no order document also fails, because the null-conditional
        ' yields Nothing, which differs from the non-null Organizacia.
        If PolozkaOPF IsNot Nothing AndAlso (PolozkaOPF.SkladKarta IsNot Nakup.Karta OrElse PolozkaOPF.DokladODPFV?.Organizacia IsNot Organizacia) Then
            Throw New ExceptionValidaciaCommit("Objednávka nepatrí karte a zákazníkovi rezervácie.")
        End If

        ' Base saving runs only after every check above has passed.
        MyBase.OnSaving()
    End Sub

    Protected Overrides Sub OnDeleting()
        ' The service check runs before the base deletion logic.
        NakupySluzba.OverVymazanieRezervacie(Me)
        MyBase.OnDeleting()
    End Sub

#End Region

End Class

#Region "Validacie"

Public Class tRezervaciaNakupuValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Each rule is registered with this validator as its owner. ValidaciaMnozstvo attaches its
    ''' errors to Rezervovane_mj and ValidaciaPlatnostDo to PlatnostDo; the other two name their
    ''' property with a trailing "!".
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaOrganizacia, Me)
        PridajPravidlo(New ValidaciaMnozstvo, Me)
        PridajPravidlo(New ValidaciaPlatnostDo, Me)
        PridajPravidlo(New ValidaciaPolozkaOPF, Me)
    End Sub

    Public Class ValidaciaOrganizacia
        Inherits ValidacnePravidlo
        Public Const Chyba As String = "Vyberte zákazníka rezervácie."

        Public Sub New()
            PropertyName = "Organizacia!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = Chyba
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Every Validacia begins by resetting the message and severity. This matters for
            ' ValidaciaMnozstvo, which can swap in a different message; without the reset, a stale
            ' text could be reported on the next run.
            NastavDefaultChybu()
            Dim objekt As tRezervaciaNakupu = CType(BussinessObjekt, tRezervaciaNakupu)
            ' Deleted objects always pass. Otherwise the customer must be set and must come from
            ' the reservation's own session.
            Return objekt.IsDeleted OrElse (objekt.Organizacia IsNot Nothing AndAlso objekt.Organizacia.Session Is objekt.Session)
        End Function
    End Class

    Public Class ValidaciaMnozstvo
        Inherits ValidacnePravidlo
        Public Const Chyba As String = "Množstvo rezervácie musí byť kladné a nesmie byť menšie ako už spracované množstvo."
        Public Const ChybaDostupnosti As String = "Množstvo rezervovaného tovaru je väčšie ako dostupné množstvo."

        Public Sub New()
            PropertyName = NameOf(tRezervaciaNakupu.Rezervovane_mj)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = Chyba
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim objekt As tRezervaciaNakupu = CType(BussinessObjekt, tRezervaciaNakupu)
            ' Deleted reservations skip all quantity checks.
            If objekt.IsDeleted Then Return True
            ' AndAlso binds tighter than OrElse, so this reads as "negative, or (not carried over
            ' and zero)". A new reservation with 0 reserved fails, while one carried over from a
            ' year may keep 0 reserved and live on its carried balance alone.
            If objekt.Rezervovane_mj < 0 OrElse objekt.PrenesenaZRoka = 0 AndAlso objekt.Rezervovane_mj = 0 Then Return False
            ' Rejects a balance already drawn, released or broken below zero, the same limit
            ' OnSaving enforces.
            If objekt.Zostatok_mj < 0 Then Return False
            If objekt.Nakup IsNot Nothing Then
                ' Only an increase is checked against stock available today, so reducing or
                ' keeping the reservation never raises the availability error. Example: an
                ' increase of 30 against 20 available fails with ChybaDostupnosti; an increase of
                ' 15 passes.
                Dim navysenie As Decimal = NakupySluzba.NavysenieRezervacie(objekt)
                If navysenie > 0 AndAlso navysenie > NakupySluzba.DostupneKDatumu(objekt.Nakup, DateTime.Today) Then
                    ' Replaces the default text so the user sees that availability, not sign or
                    ' balance, is the problem.
                    MyBase.Sprava = ChybaDostupnosti
                    Return False
                End If
            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaPlatnostDo
        Inherits ValidacnePravidlo
        Public Const Chyba As String = "Platnosť rezervácie nemôže byť v minulosti."

        Public Sub New()
            PropertyName = NameOf(tRezervaciaNakupu.PlatnostDo)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = Chyba
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim objekt As tRezervaciaNakupu = CType(BussinessObjekt, tRezervaciaNakupu)
            If objekt.IsDeleted Then Return True

            ' An existing record whose validity date has not changed passes, so an already expired
            ' reservation can still be saved when other fields are edited. Date.MinValue is the
            ' fallback when no old value is recorded.
            If Not objekt.NovyZaznam AndAlso objekt.PlatnostDo = CDate(objekt.GetOldValue(NameOf(objekt.PlatnostDo), Date.MinValue)) Then Return True
            ' New reservations carried over from another year may keep a past validity date.
            If objekt.NovyZaznam AndAlso objekt.PrenesenaZRoka <> 0 Then Return True

            ' An unset date, the Date default, means no expiry and passes. The comparison uses
            ' only the date part, so a reservation valid until today is still accepted.
            Return objekt.PlatnostDo = Nothing OrElse objekt.PlatnostDo.Date >= Date.Today
        End Function
    End Class

    Public Class ValidaciaPolozkaOPF
        Inherits ValidacnePravidlo
        Public Const Chyba As String = "Objednávka nepatrí karte a zákazníkovi rezervácie."

        Public Sub New()
            PropertyName = NameOf(tRezervaciaNakupu.PolozkaOPF) & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = Chyba
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim objekt As tRezervaciaNakupu = CType(BussinessObjekt, tRezervaciaNakupu)
            ' Mirrors the OnSaving order check and adds the same-session requirement. A set order
            ' item also requires Nakup to be set; if it is missing, the rule fails rather than
            ' throwing. A missing order document fails, because its customer compares as Nothing.
            Return (objekt.IsDeleted OrElse objekt.PolozkaOPF Is Nothing) OrElse (objekt.Nakup IsNot Nothing AndAlso objekt.PolozkaOPF.Session Is objekt.Session AndAlso
                   objekt.PolozkaOPF.SkladKarta Is objekt.Nakup.Karta AndAlso objekt.PolozkaOPF.DokladODPFV?.Organizacia Is objekt.Organizacia)
        End Function
    End Class

End Class

#End Region

Partial Public Class NakupnyVyber

    ''' <summary>
    ''' These four auto-properties carry a chosen purchase state and reservation by identifier, the
    ''' selected quantity, and a reason text whose display name refers to a broken reservation.
    ''' </summary>
    <DXDisplayName(GetType(NakupnyVyber), "EcoSunDataRes", "NakupOid", "Identifikátor stavu nákupu")>
    Public Property NakupOid As Guid

    <DXDisplayName(GetType(NakupnyVyber), "EcoSunDataRes", "RezervaciaOid", "Identifikátor rezervácie")>
    Public Property RezervaciaOid As Guid

    <DXDisplayName(GetType(NakupnyVyber), "EcoSunDataRes", "Mnozstvo", "Vybrané množstvo"), FormatField(eFormatField.MnozstvoMj)>
    Public Property Mnozstvo As Decimal

    <DXDisplayName(GetType(NakupnyVyber), "EcoSunDataRes", "DovodNarusenia", "Dôvod narušenia rezervácie")>
    Public Property DovodNarusenia As String

End Class

''' <summary>
''' Marked NonPersistent, so rows exist only in memory for the selection grid and are never stored.
''' Every property except Vybrat is read-only, which leaves the chosen quantity as the only user
''' input.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Nie), NazovTabulky("Výber nákupov a rezervácií", "Výber nákupov a rezervácií")>
<NonPersistent>
Public Class tNakupyVyberRiadok
    Inherits XpoEcoSun

    Private _NakupOid As Guid
    Private _RezervaciaOid As Guid
    Private _Nakup As String
    Private _Datum As Date
    Private _Zakaznik As String
    Private _Dostupne As Decimal
    Private _Cena As Decimal
    Private _Vybrat As Decimal
    Private _Cudzia As Boolean

    ''' <summary>
    ''' Unlike tRezervaciaNakupu, the constructor assigns no key and registers no validator.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' The identifiers and the Cudzia flag are hidden from the grid, but they let a chosen row be
    ''' mapped back to its purchase state and reservation.
    ''' </summary>
    <ShowInGrid(InGrid.Nie), [ReadOnly](True)>
    Public Property NakupOid As Guid
        Get
            Return _NakupOid
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(NakupOid), _NakupOid, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie), [ReadOnly](True)>
    Public Property RezervaciaOid As Guid
        Get
            Return _RezervaciaOid
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(RezervaciaOid), _RezervaciaOid, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tNakupyVyberRiadok), "EcoSunDataRes", "Nakup", "Nákup"), [ReadOnly](True)>
    Public Property Nakup As String
        Get
            Return _Nakup
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Nakup), _Nakup, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tNakupyVyberRiadok), "EcoSunDataRes", "Datum", "Dátum nákupu"), [ReadOnly](True)>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(Datum), _Datum, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tNakupyVyberRiadok), "EcoSunDataRes", "Zakaznik", "Rezervácia zákazníka"), [ReadOnly](True)>
    Public Property Zakaznik As String
        Get
            Return _Zakaznik
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Zakaznik), _Zakaznik, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tNakupyVyberRiadok), "EcoSunDataRes", "Dostupne", "Dostupné MJ"), FormatField(eFormatField.MnozstvoMj), [ReadOnly](True)>
    Public Property Dostupne As Decimal
        Get
            Return _Dostupne
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Dostupne), _Dostupne, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tNakupyVyberRiadok), "EcoSunDataRes", "Cena", "Nákupná cena / MJ"), FormatField(eFormatField.NakupnaCena), [ReadOnly](True)>
    Public Property Cena As Decimal
        Get
            Return _Cena
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Cena), _Cena, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tNakupyVyberRiadok), "EcoSunDataRes", "Vybrat", "Vybrať MJ"), FormatField(eFormatField.MnozstvoMj)>
    Public Property Vybrat As Decimal
        Get
            Return _Vybrat
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Vybrat), _Vybrat, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie), [ReadOnly](True)>
    Public Property Cudzia As Boolean
        Get
            Return _Cudzia
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Cudzia), _Cudzia, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The purchase text doubles as this row's log text, so it is empty when Nakup is not
            ' set.
            Return Nakup
        End Get
    End Property

End Class
