' Stores one period's global payroll settings, identified by Rok and Mesiac, as an XPO persistent
' object: stored parameters plus read-only amounts derived from them through PersistentAlias
' expressions. Each derived getter first calls NastavPocitanieOdRoku. That call refreshes the
' non-persistent fields PocitanieOdRoku, Koeficient and Koef1_174 from the session's current
' period and this record's Rok, and EvaluateAlias then computes the expression with those fields.
' The formula branch taken therefore depends on session state at the moment of reading, not at
' load time. When a listed property changes, OnChanged copies the new value into every later,
' unlocked period record in the same unit of work. The nested FieldsClass, reached through the
' shared Fields property, supplies typed criteria operands for a subset of the properties.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Framework attributes tag the class for the EcoSun application, mark it as a code-list table and
''' give its table name, passed twice with the same text. XpoEcoSun supplies Uow, EvaluateAlias,
''' SetPropertyValue and the OnChanged hook that this class relies on.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)> _
<NazovTabulky("NastaveniaPamGlobal", "NastaveniaPamGlobal")> _
Public Class tNastaveniaPamGlobal
    Inherits XpoEcoSun

    ''' <summary>
    ''' Base amount read only by the PocitanieOdRoku = 202101 branch of the StupNarocEur2 to
    ''' StupNarocEur6 aliases, where it is multiplied by the degree coefficient and Koeficient is
    ''' added. The alias strings reach it by name, so renaming it requires editing every one of
    ''' those strings.
    ''' </summary>
    Private ReadOnly MinMzdaVychodziRok As Decimal = 580

    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun: CType throws InvalidCastException for any other
    ''' Session type. A null session gets past the cast but fails when NastaveniePrepoctuMinMzdy
    ''' reads AplikaciaData.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
        ' Runs while Rok still holds its default, before XPO or the caller assigns it, so the
        ' Koeficient chosen here falls to Case Else. Every derived getter repeats the calculation
        ' through NastavPocitanieOdRoku once Rok is known.
        NastaveniePrepoctuMinMzdy(CType(session, UnitOfWorkEcoSun))

    End Sub

    ''' <summary>
    ''' Switch between the two formula families used in the aliases. The code only ever assigns 0 or
    ''' 202101, and each alias compares it with 202101. NonPersistent keeps XPO from mapping this
    ''' public field to a column.
    ''' </summary>
    <NonPersistent> Public PocitanieOdRoku As Integer = 0
    ''' <summary>
    ''' Amount added in the 202101 branch of StupNarocEur2 to StupNarocEur6. It is set only from Rok
    ''' when the session period is at least 202101. Otherwise it keeps its previous value, which is
    ''' 0 on a fresh instance.
    ''' </summary>
    <NonPersistent> Public Koeficient As Decimal = 0
    ''' <summary>
    ''' Double multiplier used by the StupNarocXRezim1 aliases in the 202101 branch. Because it is a
    ''' Double, those aliases wrap the product in ToDecimal before rounding.
    ''' </summary>
    <NonPersistent> Public Koef1_174 As Double
    ''' <summary>
    ''' Recomputes the three non-persistent fields the aliases depend on from the session's ROT
    ''' period and from Rok. It changes no persistent state, so calling it on every read costs
    ''' nothing in the database.
    ''' </summary>
    Private Sub NastaveniePrepoctuMinMzdy(in_Uow As UnitOfWorkEcoSun)
        ' Evaluated in Double arithmetic: 1 / 174 is about 0.0057471. For example, 840 multiplied
        ' by it gives 4.8275862..., which the aliases round to 4.828.
        Koef1_174 = 1 / 174
        ' Reset first, so that a session period below 202101 always leaves the aliases in their
        ' older formula branch, whatever an earlier call had set.
        PocitanieOdRoku = 0
        ' ObdobieRokMesiac comes from the session's application data, not from this record. Two
        ' records with different Rok read in the same session therefore take the same branch, and
        ' only Koeficient differs between them.
        If in_Uow.AplikaciaData.ROT.ObdobieRokMesiac >= 202101 Then
            PocitanieOdRoku = 202101
            ' Maps Rok to Koeficient. For example, Rok 2024 gives 170, so StupNarocEur2 with
            ' StupNarocKoef2 = 1.2 becomes 580 × 1.2 + 170 = 866.000.
            Select Case Rok
                Case 2026
                    Koeficient = 335
                Case 2025
                    Koeficient = 236
                Case 2024
                    Koeficient = 170
                Case 2023
                    Koeficient = 120
                Case 2022
                    Koeficient = 66
                Case 2021
                    Koeficient = 43
                ' Years before 2021, years after 2026 and the default Rok of 0 all receive the
                ' same value as 2021.
                Case Else
                    Koeficient = 43
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Called by every derived getter before EvaluateAlias. The Select assigns PocitanieOdRoku from
    ''' Rok, but NastaveniePrepoctuMinMzdy then resets it to 0 and sets 202101 only from the session
    ''' period. The value left afterwards therefore comes from the session period alone.
    ''' </summary>
    Private Sub NastavPocitanieOdRoku()
        Select Case Rok
            Case 2021, 2022
                PocitanieOdRoku = 202101
            Case Else
                PocitanieOdRoku = 0
        End Select
        ' Uow is this object's UnitOfWorkEcoSun. Passing it here makes the branch follow the
        ' session period current at read time, so a value read before and after that period
        ' changes can differ.
        NastaveniePrepoctuMinMzdy(Uow)
    End Sub

#Region "Mesiac, Rok,  ZamokObdobia"
    ''' <summary>
    ''' Period month. OnChanged uses it, together with Rok, to pick the records that come later than
    ''' this one. Changing it does not itself propagate, because it is not in the propagation list.
    ''' </summary>
    Dim _Mesiac As Integer
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property Mesiac As Integer
        Get
            Return _Mesiac
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Mesiac), _Mesiac, value)
        End Set
    End Property

    ''' <summary>
    ''' Period year. It chooses Koeficient in NastaveniePrepoctuMinMzdy and orders the records in
    ''' OnChanged. Changing it is not propagated to other records.
    ''' </summary>
    Dim _Rok As Integer
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "Rok", "Rok")>
    Public Property Rok As Integer
        Get
            Return _Rok
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Rok), _Rok, value)
        End Set
    End Property

    ''' <summary>
    ''' Lock flag checked by OnChanged on the other records. When an earlier record changes, a
    ''' locked record keeps its own value. Records after a locked one are still updated.
    ''' </summary>
    Dim _zamokObdobia As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "ZamokObdobia", "Zámok obdobia")>
    Public Property ZamokObdobia As Boolean
        Get
            Return _zamokObdobia
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ZamokObdobia), _zamokObdobia, value)
        End Set
    End Property

    ''' <summary>
    ''' Always returns an empty string, whatever the record holds, so this record contributes no
    ''' text through the base class's LogString.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#End Region

#Region "Mzda, cena prace"
    ''' <summary>
    ''' Monthly base for StupNarocEur1. It is also the base for StupNarocEur2 to StupNarocEur6 when
    ''' PocitanieOdRoku is not 202101. In the 202101 branch degrees 2 to 6 use MinMzdaVychodziRok
    ''' plus Koeficient instead, and ignore this value.
    ''' </summary>
    Dim _MinimalnaMzda As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "MinimalnaMzda", "Minimálna mesačná mzda")>
    Public Property MinimalnaMzda As Decimal
        Get
            Return _MinimalnaMzda
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(MinimalnaMzda), _MinimalnaMzda, value)
        End Set
    End Property

    ''' <summary>
    ''' Hourly rate scaled by the regime aliases. For example, with a value of 4 and Rezim2Hod =
    ''' 37.5, Rezim2Eur is 4 × 40 / 37.5 = 4.267 in the 202101 branch.
    ''' </summary>
    Dim _MinHodinovaTarifa As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "MinHodinovaTarifa", "Minimálna hodinová tarifa")>
    Public Property MinHodinovaTarifa As Decimal
        Get
            Return _MinHodinovaTarifa
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(MinHodinovaTarifa), _MinHodinovaTarifa, value)
        End Set
    End Property

    ''' <summary>
    ''' Hour count of regime 1. Rezim1Eur only tests whether it is positive, while the regime 2 and
    ''' 3 aliases of the older branch divide it by Rezim2Hod or Rezim3Hod.
    ''' </summary>
    Dim _Rezim1Hod As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "Rezim1Hod", "Režim 1 (Hod.)")>
    Public Property Rezim1Hod As Decimal
        Get
            Return _Rezim1Hod
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Rezim1Hod), _Rezim1Hod, value)
        End Set
    End Property
    ''' <summary>
    ''' Rezim1Hod / Rezim1Hod is 1 whenever Rezim1Hod &gt; 0, so the result is MinHodinovaTarifa
    ''' rounded to 4 places; it is 0 when Rezim1Hod is zero, negative or null. Example: Rezim1Hod =
    ''' 40 and tariff 3.5 give 3.5000.
    ''' </summary>
    <PersistentAlias("Round(ToDecimal(iif(IsNull(Rezim1Hod),0,iif(Rezim1Hod > 0,(Rezim1Hod / Rezim1Hod) * MinHodinovaTarifa,0))),4)")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "Rezim1Eur", "Režim 1 (Eur)")>
    Public ReadOnly Property Rezim1Eur As Decimal
        Get
            ' Refreshes the branch fields, as every derived getter does, so nested aliases that
            ' reach PocitanieOdRoku see values for the current Rok and session period.
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(Rezim1Eur))
        End Get
    End Property

    ''' <summary>
    ''' Hour count of regime 2 and the divisor in Rezim2Eur and the StupNarocXRezim2 aliases.
    ''' Getters for degrees 2 to 6 return 0 straight away when it is 0.
    ''' </summary>
    Dim _Rezim2Hod As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "Rezim2Hod", "Režim 2 (Hod.)")>
    Public Property Rezim2Hod As Decimal
        Get
            Return _Rezim2Hod
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Rezim2Hod), _Rezim2Hod, value)
        End Set
    End Property

    ''' <summary>
    ''' In the 202101 branch the result is MinHodinovaTarifa × 40 / Rezim2Hod rounded to 3 places.
    ''' Otherwise it is Rezim1Hod / Rezim2Hod × tariff rounded to 4, or 0 when Rezim2Hod is not
    ''' positive. Example: tariff 4, Rezim1Hod 40, Rezim2Hod 37.5 give 4.267 and 4.2667
    ''' respectively.
    ''' </summary>
    <PersistentAlias("IIF(PocitanieOdRoku=202101,Round(ToDecimal((MinHodinovaTarifa*40)/Rezim2Hod),3), Round(ToDecimal(iif(IsNull(Rezim1Hod),0,iif(Rezim2Hod > 0,(Rezim1Hod / Rezim2Hod) * MinHodinovaTarifa,0))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "Rezim2Eur", "Režim 2 (Eur)")>
    Public ReadOnly Property Rezim2Eur As Decimal
        Get
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(Rezim2Eur))
        End Get
    End Property

    ''' <summary>
    ''' Hour count of regime 3, the divisor in Rezim3Eur and the StupNarocXRezim3 aliases. It plays
    ''' the same role as Rezim2Hod for the third regime.
    ''' </summary>
    Dim _Rezim3Hod As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "Rezim3Hod", "Režim 3 (Hod.)")>
    Public Property Rezim3Hod As Decimal
        Get
            Return _Rezim3Hod
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Rezim3Hod), _Rezim3Hod, value)
        End Set
    End Property

    ''' <summary>
    ''' Same structure as Rezim2Eur with Rezim3Hod as divisor. Example: tariff 4, Rezim1Hod 40,
    ''' Rezim3Hod 35 give 160 / 35 = 4.571 in the 202101 branch and 40 / 35 × 4 = 4.5714 otherwise.
    ''' </summary>
    <PersistentAlias("IIF(PocitanieOdRoku=202101,Round(ToDecimal((MinHodinovaTarifa*40)/Rezim3Hod),3), Round(ToDecimal(iif(IsNull(Rezim1Hod),0,iif(Rezim3Hod > 0,(Rezim1Hod / Rezim3Hod) * MinHodinovaTarifa,0))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "Rezim3Eur", "Režim 3 (Eur)")>
    Public ReadOnly Property Rezim3Eur As Decimal
        Get
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(Rezim3Eur))
        End Get
    End Property

    ''' <summary>
    ''' Stored flag with no effect on any calculation in this class. It is in the propagation list,
    ''' so changing it carries into later unlocked periods.
    ''' </summary>
    Dim _ZvysitPriemZarobok As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "ZvysitPriemZarobok", "Zvýšiť priemerný zárobok na minimálnu mzdu")>
    Public Property ZvysitPriemZarobok As Boolean
        Get
            Return _ZvysitPriemZarobok
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ZvysitPriemZarobok), _ZvysitPriemZarobok, value)
        End Set
    End Property

    ''' <summary>
    ''' Coefficient of degree 1. Unlike degrees 2 to 6, its monthly amount StupNarocEur1 always uses
    ''' MinimalnaMzda, whichever branch is active.
    ''' </summary>
    Dim _StupNarocKoef1 As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNarocKoef1", "Koeficient pre stupeň nároč. 1")>
    Public Property StupNarocKoef1 As Decimal
        Get
            Return _StupNarocKoef1
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(StupNarocKoef1), _StupNarocKoef1, value)
        End Set
    End Property

    ''' <summary>
    ''' MinimalnaMzda × StupNarocKoef1 rounded to 2 places, or 0 if either value is null. This alias
    ''' has no PocitanieOdRoku branch. Example: 700 × 1.2 = 840.00.
    ''' </summary>
    <PersistentAlias("Round(ToDecimal(iif(IsNull(MinimalnaMzda),0,iif(IsNull(StupNarocKoef1),0,MinimalnaMzda * StupNarocKoef1))),2)")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNarocEur1", "Min. mzda pre stupeň nároč. 1")>
    Public ReadOnly Property StupNarocEur1 As Decimal
        Get
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNarocEur1))
        End Get
    End Property

    ''' <summary>
    ''' In the 202101 branch the result is StupNarocEur1 × Koef1_174 rounded to 3 places. Otherwise
    ''' it is StupNarocKoef1 × Rezim1Eur rounded to 4 places. Example: StupNarocEur1 840 gives
    ''' 4.828, while coefficient 1.2 with Rezim1Eur 4 gives 4.8000.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101, Round(ToDecimal(Koef1_174*StupNarocEur1),3) ,Round(ToDecimal(iif(IsNull(StupNarocKoef1),0,iif(IsNull(Rezim1Eur),0,StupNarocKoef1 * Rezim1Eur))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc1Rezim1", "Hod. mzda pre režim 1 (stup. nároč. 1)")>
    Public ReadOnly Property StupNaroc1Rezim1 As Decimal
        Get
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc1Rezim1))
        End Get
    End Property

    ''' <summary>
    ''' Always StupNarocKoef1 × Rezim2Eur rounded to 4 places, with no PocitanieOdRoku branch of its
    ''' own. The branch still matters through Rezim2Eur, which this expression uses.
    ''' </summary>
    <PersistentAlias("Round(ToDecimal(iif(IsNull(StupNarocKoef1),0,iif(IsNull(Rezim2Eur),0,StupNarocKoef1 * Rezim2Eur))),4)")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc1Rezim2", "Hod. mzda pre režim 2 (stup. nároč. 1)")>
    Public ReadOnly Property StupNaroc1Rezim2 As Decimal
        Get
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc1Rezim2))
        End Get
    End Property

    ''' <summary>
    ''' Always StupNarocKoef1 × Rezim3Eur rounded to 4 places. For example, with coefficient 1.2 and
    ''' Rezim3Eur 4.571 the result is 5.4852.
    ''' </summary>
    <PersistentAlias("Round(ToDecimal(iif(IsNull(StupNarocKoef1),0,iif(IsNull(Rezim3Eur),0,StupNarocKoef1 * Rezim3Eur))),4)")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc1Rezim3", "Hod. mzda pre režim 3 (stup. nároč. 1)")>
    Public ReadOnly Property StupNaroc1Rezim3 As Decimal
        Get
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc1Rezim3))
        End Get
    End Property

    ''' <summary>
    ''' Coefficient of degree 2. In the 202101 branch it multiplies MinMzdaVychodziRok; otherwise it
    ''' multiplies MinimalnaMzda and Rezim1Eur.
    ''' </summary>
    Dim _StupNarocKoef2 As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNarocKoef2", "Koeficient pre stupeň nároč. 2")>
    Public Property StupNarocKoef2 As Decimal
        Get
            Return _StupNarocKoef2
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(StupNarocKoef2), _StupNarocKoef2, value)
        End Set
    End Property

    ''' <summary>
    ''' The 202101 branch computes (MinMzdaVychodziRok × StupNarocKoef2) + Koeficient rounded to 3
    ''' places; the other branch computes MinimalnaMzda × StupNarocKoef2 rounded to 2. Example with
    ''' coefficient 1.2: Rok 2024 gives 580 × 1.2 + 170 = 866.000, and MinimalnaMzda 700 gives
    ''' 840.00.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101, Round(ToDecimal((MinMzdaVychodziRok*StupNarocKoef2)+Koeficient),3), Round(ToDecimal(iif(IsNull(MinimalnaMzda),0,iif(IsNull(StupNarocKoef2),0,MinimalnaMzda * StupNarocKoef2))),2))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNarocEur2", "Min. mzda pre stupeň nároč. 2")>
    Public ReadOnly Property StupNarocEur2 As Decimal
        Get
            NastavPocitanieOdRoku()
            Dim test As Decimal = EvaluateAlias(NameOf(StupNarocEur2))
            Return test
        End Get
    End Property

    ''' <summary>
    ''' In the 202101 branch the result is StupNarocEur2 × Koef1_174 rounded to 3 places, for
    ''' example 866 / 174 = 4.977. Otherwise it is StupNarocKoef2 × Rezim1Eur rounded to 4 places.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101, Round(ToDecimal(StupNarocEur2*Koef1_174),3),Round(ToDecimal(iif(IsNull(StupNarocKoef2),0,iif(IsNull(Rezim1Eur),0,StupNarocKoef2 * Rezim1Eur))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc2Rezim1", "Hod. mzda pre režim 1 (stup. nároč. 2)")>
    Public ReadOnly Property StupNaroc2Rezim1 As Decimal
        Get
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc2Rezim1))
        End Get
    End Property

    ''' <summary>
    ''' In the 202101 branch the result is StupNaroc2Rezim1 × Rezim1Hod / Rezim2Hod rounded to 3
    ''' places, for example 4.977 × 40 / 37.5 = 5.309. Otherwise it is coefficient × Rezim1Eur ×
    ''' Rezim1Hod / Rezim2Hod rounded to 4, for example 1.2 × 4 × 40 / 37.5 = 5.1200, and 0 when
    ''' that product is 0.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101,Round(ToDecimal((StupNaroc2Rezim1*Rezim1Hod)/Rezim2Hod),3),Round(ToDecimal(iif(StupNarocKoef2 * Rezim1Eur * Rezim1Hod = 0,0,iif(IsNull(Rezim2Hod),0,(StupNarocKoef2 * Rezim1Eur * Rezim1Hod)/Rezim2Hod))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc2Rezim2", "Hod. mzda pre režim 2 (stup. nároč. 2)")>
    Public ReadOnly Property StupNaroc2Rezim2 As Decimal
        Get
            ' Returning before evaluation keeps both alias branches from dividing by a zero
            ' Rezim2Hod. This getter also skips the branch refresh when it returns early.
            If Rezim2Hod = 0 Then
                Return 0
            End If
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc2Rezim2))
        End Get
    End Property

    ''' <summary>
    ''' Regime 3 counterpart of StupNaroc2Rezim2, with Rezim3Hod as divisor. Example in the 202101
    ''' branch: 4.977 × 40 / 35 = 5.688.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101,Round(ToDecimal((StupNaroc2Rezim1*Rezim1Hod)/Rezim3Hod),3),Round(ToDecimal(iif(StupNarocKoef2 * Rezim1Eur * Rezim1Hod = 0,0,iif(IsNull(Rezim3Hod),0,(StupNarocKoef2 * Rezim1Eur * Rezim1Hod)/Rezim3Hod))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc2Rezim3", "Hod. mzda pre režim 3 (stup. nároč. 2)")>
    Public ReadOnly Property StupNaroc2Rezim3 As Decimal
        Get
            ' Zero Rezim3Hod yields 0 here, so neither alias branch divides by zero.
            If Rezim3Hod = 0 Then
                Return 0
            End If
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc2Rezim3))
        End Get
    End Property


    ''' <summary>
    ''' Coefficient of degree 3. The formulas for this degree repeat those of degree 2 with this
    ''' coefficient in its place.
    ''' </summary>
    Dim _StupNarocKoef3 As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNarocKoef3", "Koeficient pre stupeň nároč. 3")>
    Public Property StupNarocKoef3 As Decimal
        Get
            Return _StupNarocKoef3
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(StupNarocKoef3), _StupNarocKoef3, value)
        End Set
    End Property

    ''' <summary>
    ''' Same form as StupNarocEur2. Example: Rok 2023 (Koeficient 120) and coefficient 1.3 give 580
    ''' × 1.3 + 120 = 874.000.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101, Round(ToDecimal((MinMzdaVychodziRok*StupNarocKoef3)+Koeficient),3), Round(ToDecimal(iif(IsNull(MinimalnaMzda),0,iif(IsNull(StupNarocKoef3),0,MinimalnaMzda * StupNarocKoef3))),2))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNarocEur3", "Min. mzda pre stupeň nároč. 3")>
    Public ReadOnly Property StupNarocEur3 As Decimal
        Get
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNarocEur3))
        End Get
    End Property

    ''' <summary>
    ''' StupNarocEur3 divided down through Koef1_174 in the 202101 branch, for example 874 × 1/174 =
    ''' 5.023. Otherwise StupNarocKoef3 × Rezim1Eur.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101, Round(ToDecimal(StupNarocEur3*Koef1_174),3),Round(ToDecimal(iif(IsNull(StupNarocKoef3),0,iif(IsNull(Rezim1Eur),0,StupNarocKoef3 * Rezim1Eur))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc3Rezim1", "Hod. mzda pre režim 1 (stup. nároč. 3)")>
    Public ReadOnly Property StupNaroc3Rezim1 As Decimal
        Get
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc3Rezim1))
        End Get
    End Property

    ''' <summary>
    ''' Scales StupNaroc3Rezim1 by Rezim1Hod / Rezim2Hod in the 202101 branch; the other branch uses
    ''' the zero-product and null guards of the degree 2 formula.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101,Round(ToDecimal((StupNaroc3Rezim1*Rezim1Hod)/Rezim2Hod),3),Round(ToDecimal(iif(StupNarocKoef3 * Rezim1Eur * Rezim1Hod = 0,0,iif(IsNull(Rezim2Hod),0,(StupNarocKoef3 * Rezim1Eur * Rezim1Hod)/Rezim2Hod))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc3Rezim2", "Hod. mzda pre režim 2 (stup. nároč. 3)")>
    Public ReadOnly Property StupNaroc3Rezim2 As Decimal
        Get
            ' The same zero guard as in the other degrees; without it the alias would divide by
            ' Rezim2Hod = 0.
            If Rezim2Hod = 0 Then
                Return 0
            End If
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc3Rezim2))
        End Get
    End Property

    ''' <summary>
    ''' Regime 3 variant for degree 3: Rezim3Hod replaces Rezim2Hod in both branches.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101,Round(ToDecimal((StupNaroc3Rezim1*Rezim1Hod)/Rezim3Hod),3),Round(ToDecimal(iif(StupNarocKoef3 * Rezim1Eur * Rezim1Hod = 0,0,iif(IsNull(Rezim3Hod),0,(StupNarocKoef3 * Rezim1Eur * Rezim1Hod)/Rezim3Hod))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc3Rezim3", "Hod. mzda pre režim 3 (stup. nároč. 3)")>
    Public ReadOnly Property StupNaroc3Rezim3 As Decimal
        Get
            ' A zero Rezim3Hod yields 0 without evaluating the alias.
            If Rezim3Hod = 0 Then
                Return 0
            End If
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc3Rezim3))
        End Get
    End Property

    ''' <summary>
    ''' Coefficient of degree 4, used by the four degree 4 aliases in the same way degree 2 uses its
    ''' own.
    ''' </summary>
    Dim _StupNarocKoef4 As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNarocKoef4", "Koeficient pre stupeň nároč. 4")>
    Public Property StupNarocKoef4 As Decimal
        Get
            Return _StupNarocKoef4
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(StupNarocKoef4), _StupNarocKoef4, value)
        End Set
    End Property

    ''' <summary>
    ''' Degree 4 monthly amount. Example: Rok 2025 (Koeficient 236) and coefficient 1.4 give 580 ×
    ''' 1.4 + 236 = 1048.000 in the 202101 branch.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101, Round(ToDecimal((MinMzdaVychodziRok*StupNarocKoef4)+Koeficient),3),Round(ToDecimal(iif(IsNull(MinimalnaMzda),0,iif(IsNull(StupNarocKoef4),0,MinimalnaMzda * StupNarocKoef4))),2))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNarocEur4", "Min. mzda pre stupeň nároč. 4")>
    Public ReadOnly Property StupNarocEur4 As Decimal
        Get
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNarocEur4))
        End Get
    End Property

    ''' <summary>
    ''' Hourly amount for regime 1 and degree 4, for example 1048 × 1/174 = 6.023 in the 202101
    ''' branch.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101, Round(ToDecimal(StupNarocEur4*Koef1_174),3),Round(ToDecimal(iif(IsNull(StupNarocKoef4),0,iif(IsNull(Rezim1Eur),0,StupNarocKoef4 * Rezim1Eur))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc4Rezim1", "Hod. mzda pre režim 1 (stup. nároč. 4)")>
    Public ReadOnly Property StupNaroc4Rezim1 As Decimal
        Get
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc4Rezim1))
        End Get
    End Property

    ''' <summary>
    ''' Degree 4 regime 2 amount. It depends on StupNaroc4Rezim1 in the 202101 branch and on
    ''' Rezim1Eur otherwise.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101,Round(ToDecimal((StupNaroc4Rezim1*Rezim1Hod)/Rezim2Hod),3),Round(ToDecimal(iif(StupNarocKoef4 * Rezim1Eur * Rezim1Hod = 0,0,iif(IsNull(Rezim2Hod),0,(StupNarocKoef4 * Rezim1Eur * Rezim1Hod)/Rezim2Hod))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc4Rezim2", "Hod. mzda pre režim 2 (stup. nároč. 4)")>
    Public ReadOnly Property StupNaroc4Rezim2 As Decimal
        Get
            ' Early 0 avoids dividing by Rezim2Hod = 0 in the alias.
            If Rezim2Hod = 0 Then
                Return 0
            End If
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc4Rezim2))
        End Get
    End Property

    ''' <summary>
    ''' Degree 4 regime 3 amount, the Rezim3Hod counterpart of the expression above.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101,Round(ToDecimal((StupNaroc4Rezim1*Rezim1Hod)/Rezim3Hod),3),Round(ToDecimal(iif(StupNarocKoef4 * Rezim1Eur * Rezim1Hod = 0,0,iif(IsNull(Rezim3Hod),0,(StupNarocKoef4 * Rezim1Eur * Rezim1Hod)/Rezim3Hod))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc4Rezim3", "Hod. mzda pre režim 3 (stup. nároč. 4)")>
    Public ReadOnly Property StupNaroc4Rezim3 As Decimal
        Get
            ' Early 0 avoids dividing by Rezim3Hod = 0.
            If Rezim3Hod = 0 Then
                Return 0
            End If
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc4Rezim3))
        End Get
    End Property

    ''' <summary>
    ''' Coefficient of degree 5, consumed only by the degree 5 aliases.
    ''' </summary>
    Dim _StupNarocKoef5 As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNarocKoef5", "Koeficient pre stupeň nároč. 5")>
    Public Property StupNarocKoef5 As Decimal
        Get
            Return _StupNarocKoef5
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(StupNarocKoef5), _StupNarocKoef5, value)
        End Set
    End Property

    ''' <summary>
    ''' Degree 5 monthly amount. Example: Rok 2026 (Koeficient 335) and coefficient 1.5 give 580 ×
    ''' 1.5 + 335 = 1205.000.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101, Round(ToDecimal((MinMzdaVychodziRok*StupNarocKoef5)+Koeficient),3),Round(ToDecimal(iif(IsNull(MinimalnaMzda),0,iif(IsNull(StupNarocKoef5),0,MinimalnaMzda * StupNarocKoef5))),2))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNarocEur5", "Min. mzda pre stupeň nároč. 5")>
    Public ReadOnly Property StupNarocEur5 As Decimal
        Get
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNarocEur5))
        End Get
    End Property

    ''' <summary>
    ''' Degree 5 hourly amount for regime 1, for example 1205 × 1/174 = 6.925 in the 202101 branch.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101, Round(ToDecimal(StupNarocEur5*Koef1_174),3),Round(ToDecimal(iif(IsNull(StupNarocKoef5),0,iif(IsNull(Rezim1Eur),0,StupNarocKoef5 * Rezim1Eur))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc5Rezim1", "Hod. mzda pre režim 1 (stup. nároč. 5)")>
    Public ReadOnly Property StupNaroc5Rezim1 As Decimal
        Get
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc5Rezim1))
        End Get
    End Property

    ''' <summary>
    ''' Degree 5 regime 2 amount, built the same way as the lower degrees.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101,Round(ToDecimal((StupNaroc5Rezim1*Rezim1Hod)/Rezim2Hod),3),Round(ToDecimal(iif(StupNarocKoef5 * Rezim1Eur * Rezim1Hod = 0,0,iif(IsNull(Rezim2Hod),0,(StupNarocKoef5 * Rezim1Eur * Rezim1Hod)/Rezim2Hod))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc5Rezim2", "Hod. mzda pre režim 2 (stup. nároč. 5)")>
    Public ReadOnly Property StupNaroc5Rezim2 As Decimal
        Get
            ' Zero Rezim2Hod returns 0 before any division.
            If Rezim2Hod = 0 Then
                Return 0
            End If
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc5Rezim2))
        End Get
    End Property

    ''' <summary>
    ''' Degree 5 regime 3 amount, using Rezim3Hod as the divisor.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101,Round(ToDecimal((StupNaroc5Rezim1*Rezim1Hod)/Rezim3Hod),3),Round(ToDecimal(iif(StupNarocKoef5 * Rezim1Eur * Rezim1Hod = 0,0,iif(IsNull(Rezim3Hod),0,(StupNarocKoef5 * Rezim1Eur * Rezim1Hod)/Rezim3Hod))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc5Rezim3", "Hod. mzda pre režim 3 (stup. nároč. 5)")>
    Public ReadOnly Property StupNaroc5Rezim3 As Decimal
        Get
            ' Zero Rezim3Hod returns 0 before any division.
            If Rezim3Hod = 0 Then
                Return 0
            End If
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc5Rezim3))
        End Get
    End Property

    ''' <summary>
    ''' Coefficient of degree 6, the last degree, consumed only by the degree 6 aliases.
    ''' </summary>
    Dim _StupNarocKoef6 As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNarocKoef6", "Koeficient pre stupeň nároč. 6")>
    Public Property StupNarocKoef6 As Decimal
        Get
            Return _StupNarocKoef6
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(StupNarocKoef6), _StupNarocKoef6, value)
        End Set
    End Property

    ''' <summary>
    ''' Degree 6 monthly amount. Example: Rok 2022 (Koeficient 66) and coefficient 1.6 give 580 ×
    ''' 1.6 + 66 = 994.000.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101, Round(ToDecimal((MinMzdaVychodziRok*StupNarocKoef6)+Koeficient),3),Round(ToDecimal(iif(IsNull(MinimalnaMzda),0,iif(IsNull(StupNarocKoef6),0,MinimalnaMzda * StupNarocKoef6))),2))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNarocEur6", "Min. mzda pre stupeň nároč. 6")>
    Public ReadOnly Property StupNarocEur6 As Decimal
        Get
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNarocEur6))
        End Get
    End Property

    ''' <summary>
    ''' Degree 6 hourly amount for regime 1, for example 994 × 1/174 = 5.713 in the 202101 branch.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101, Round(ToDecimal(StupNarocEur6*Koef1_174),3),Round(ToDecimal(iif(IsNull(StupNarocKoef6),0,iif(IsNull(Rezim1Eur),0,StupNarocKoef6 * Rezim1Eur))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc6Rezim1", "Hod. mzda pre režim 1 (stup. nároč. 6)")>
    Public ReadOnly Property StupNaroc6Rezim1 As Decimal
        Get
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc6Rezim1))
        End Get
    End Property

    ''' <summary>
    ''' Degree 6 regime 2 amount, following the same two-branch pattern.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101,Round(ToDecimal((StupNaroc6Rezim1*Rezim1Hod)/Rezim2Hod),3),Round(ToDecimal(iif(StupNarocKoef6 * Rezim1Eur * Rezim1Hod = 0,0,iif(IsNull(Rezim2Hod),0,(StupNarocKoef6 * Rezim1Eur * Rezim1Hod)/Rezim2Hod))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc6Rezim2", "Hod. mzda pre režim 2 (stup. nároč. 6)")>
    Public ReadOnly Property StupNaroc6Rezim2 As Decimal
        Get
            If Rezim2Hod = 0 Then
                Return 0
            End If
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc6Rezim2))
        End Get
    End Property

    ''' <summary>
    ''' Degree 6 regime 3 amount, following the same two-branch pattern with Rezim3Hod.
    ''' </summary>
    <PersistentAlias("iif(PocitanieOdRoku=202101,Round(ToDecimal((StupNaroc6Rezim1*Rezim1Hod)/Rezim3Hod),3),Round(ToDecimal(iif(StupNarocKoef6 * Rezim1Eur * Rezim1Hod = 0,0,iif(IsNull(Rezim3Hod),0,(StupNarocKoef6 * Rezim1Eur * Rezim1Hod)/Rezim3Hod))),4))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StupNaroc6Rezim3", "Hod. mzda pre režim 3 (stup. nároč. 6)")>
    Public ReadOnly Property StupNaroc6Rezim3 As Decimal
        Get
            If Rezim3Hod = 0 Then
                Return 0
            End If
            NastavPocitanieOdRoku()
            Return EvaluateAlias(NameOf(StupNaroc6Rezim3))
        End Get
    End Property

#End Region

#Region "Osobitne tlace"
    ''' <summary>
    ''' Stored flags and amounts that this class only stores and shows. Each of them in the
    ''' propagation list is copied into later unlocked periods when it changes.
    ''' </summary>
    Dim _PriplRozpoctOrg As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PriplRozpoctOrg", "Príplatky pre príspevkové a rozpočtové org.")>
    Public Property PriplRozpoctOrg As Boolean
        Get
            Return _PriplRozpoctOrg
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PriplRozpoctOrg), _PriplRozpoctOrg, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as Decimal and not read by any formula here. The regime aliases use their own
    ''' constant 40 and the Rezim hour counts instead.
    ''' </summary>
    Dim _TyzdenPracUvazok As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "TyzdenPracUvazok", "Týždenný prac. uväzok")>
    Public Property TyzdenPracUvazok As Decimal
        Get
            Return _TyzdenPracUvazok
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(TyzdenPracUvazok), _TyzdenPracUvazok, value)
        End Set
    End Property

    Dim _NariadeneVolno As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "NariadeneVolno", "Nariadené voľno")>
    Public Property NariadeneVolno As Decimal
        Get
            Return _NariadeneVolno
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(NariadeneVolno), _NariadeneVolno, value)
        End Set
    End Property

    Dim _PoveternostneVplyvy As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PoveternostneVplyvy", "Poveternostné vplyvy")>
    Public Property PoveternostneVplyvy As Decimal
        Get
            Return _PoveternostneVplyvy
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PoveternostneVplyvy), _PoveternostneVplyvy, value)
        End Set
    End Property

    ''' <summary>
    ''' The printing flags below are plain booleans with no logic in this class. TlacRozpisuDane has
    ''' no FieldsClass entry, so criteria on it must use its name as a string.
    ''' </summary>
    Dim _TlacRodnehoCisla As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "TlacRodnehoCisla", "Tlač rodného čísla na výplatnú pásku")>
    Public Property TlacRodnehoCisla As Boolean
        Get
            Return _TlacRodnehoCisla
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TlacRodnehoCisla), _TlacRodnehoCisla, value)
        End Set
    End Property

    Dim _TlacRozpisuDane As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "TlacRozpisuDane", "Tlač dane po sadzbách")>
    Public Property TlacRozpisuDane As Boolean
        Get
            Return _TlacRozpisuDane
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TlacRozpisuDane), _TlacRozpisuDane, value)
        End Set
    End Property

    Dim _TlacCislaOP As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "TlacCislaOP", "Tlač čísla OP na potvrdení o prevzatí výpl. pásky")>
    Public Property TlacCislaOP As Boolean
        Get
            Return _TlacCislaOP
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TlacCislaOP), _TlacCislaOP, value)
        End Set
    End Property

    Dim _plnyNarokDovOdZaciatku As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PlnyNarokDovOdZaciatku", "Plný nárok dov. od začiatku roka")>
    Public Property PlnyNarokDovOdZaciatku As Boolean
        Get
            Return _plnyNarokDovOdZaciatku
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PlnyNarokDovOdZaciatku), _plnyNarokDovOdZaciatku, value)
        End Set
    End Property

    ''' <summary>
    ''' The day limits here are Decimal, so fractional values are accepted. Nothing in this class
    ''' checks that they are non-negative.
    ''' </summary>
    Dim _MaxPocDniPlateneVolno As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "MaxPocDniPlateneVolno", "Max. počet dní plateného voľna")>
    Public Property MaxPocDniPlateneVolno As Decimal
        Get
            Return _MaxPocDniPlateneVolno
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(MaxPocDniPlateneVolno), _MaxPocDniPlateneVolno, value)
        End Set
    End Property

    Dim _MaxPocDniSCR As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "MaxPocDniSCR", "Max. počet dní SCR")>
    Public Property MaxPocDniSCR As Decimal
        Get
            Return _MaxPocDniSCR
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(MaxPocDniSCR), _MaxPocDniSCR, value)
        End Set
    End Property

    Dim _MaxPocDniSCR14dni As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "MaxPocDniSCR14dni", "Max. počet dní SČR 14dní")>
    Public Property MaxPocDniSCR14dni As Decimal
        Get
            Return _MaxPocDniSCR14dni
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(MaxPocDniSCR14dni), _MaxPocDniSCR14dni, value)
        End Set
    End Property

    Dim _KratenieNarokuVolna As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "KratenieNarokuVolna", "Krátenie nároku sledovaného voľna")>
    Public Property KratenieNarokuVolna As Boolean
        Get
            Return _KratenieNarokuVolna
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KratenieNarokuVolna), _KratenieNarokuVolna, value)
        End Set
    End Property

    Dim _ZapocPohotSluz As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "ZapocPohotSluz", "Započítať pohot. službu do zrážky pre odbory")>
    Public Property ZapocPohotSluz As Boolean
        Get
            Return _ZapocPohotSluz
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ZapocPohotSluz), _ZapocPohotSluz, value)
        End Set
    End Property

    ''' <summary>
    ''' OdpocitatelneMinimum and MaxVyskaOPpreZP are stored amounts with FieldsClass entries, so
    ''' they can be used in typed criteria.
    ''' </summary>
    Dim _OdpocitatelneMinimum As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "OdpocitatelneMinimum", "Odpočítateľné minimum")>
    Public Property OdpocitatelneMinimum As Decimal
        Get
            Return _OdpocitatelneMinimum
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(OdpocitatelneMinimum), _OdpocitatelneMinimum, value)
        End Set
    End Property

    Dim _maxVyskaOPpreZP As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "MaxVyskaOPpreZP", "Odpočítateľná položka pre ZP")>
    Public Property MaxVyskaOPpreZP As Decimal
        Get
            Return _maxVyskaOPpreZP
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(MaxVyskaOPpreZP), _maxVyskaOPpreZP, value)
        End Set
    End Property

#End Region

#Region "PriplatkyVzAdresaPriplatkuKOkec"
    ''' <summary>
    ''' Flags for supplement kinds. The code in each DXDisplayName default caption is only display
    ''' text; no logic in this class reads these flags.
    ''' </summary>
    Dim _PriplatokZaVedenie As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PriplatokZaVedenie", "Príplatok za vedenie (M808)")>
    Public Property PriplatokZaVedenie As Boolean
        Get
            Return _PriplatokZaVedenie
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PriplatokZaVedenie), _PriplatokZaVedenie, value)
        End Set
    End Property

    Dim _PriplatokZaNepodnikanie As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PriplatokZaNepodnikanie", "Príplatok za nepodnikanie (M809)")>
    Public Property PriplatokZaNepodnikanie As Boolean
        Get
            Return _PriplatokZaNepodnikanie
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PriplatokZaNepodnikanie), _PriplatokZaNepodnikanie, value)
        End Set
    End Property

    Dim _OsobitnyPriplatok As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "OsobitnyPriplatok", "Osobitný príplatok (M810)")>
    Public Property OsobitnyPriplatok As Boolean
        Get
            Return _OsobitnyPriplatok
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(OsobitnyPriplatok), _OsobitnyPriplatok, value)
        End Set
    End Property

    Dim _PriplatokTriednehoUcitela As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PriplatokTriednehoUcitela", "Príplatok triedneho učiteľa (M1_009)")>
    Public Property PriplatokTriednehoUcitela As Boolean
        Get
            Return _PriplatokTriednehoUcitela
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PriplatokTriednehoUcitela), _PriplatokTriednehoUcitela, value)
        End Set
    End Property

    Dim _PriplatokKreditovy As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PriplatokKreditovy", "Príplatok kreditový (M1_012)")>
    Public Property PriplatokKreditovy As Boolean
        Get
            Return _PriplatokKreditovy
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PriplatokKreditovy), _PriplatokKreditovy, value)
        End Set
    End Property

    Dim _DochadzkovaPremia As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "DochadzkovaPremia", "Dochadzková Prémia")>
    Public Property DochadzkovaPremia As Boolean
        Get
            Return _DochadzkovaPremia
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DochadzkovaPremia), _DochadzkovaPremia, value)
        End Set
    End Property

    Dim _InePriplatky As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "InePriplatky", "Iné príplatky (M802)")>
    Public Property InePriplatky As Boolean
        Get
            Return _InePriplatky
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(InePriplatky), _InePriplatky, value)
        End Set
    End Property

    Dim _Premie As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "Premie", "Prémie (M803)")>
    Public Property Premie As Boolean
        Get
            Return _Premie
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Premie), _Premie, value)
        End Set
    End Property

    Dim _OsobneOhodnotenie As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "OsobneOhodnotenie", "Osobné ohodnotenie (M801)")>
    Public Property OsobneOhodnotenie As Boolean
        Get
            Return _OsobneOhodnotenie
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(OsobneOhodnotenie), _OsobneOhodnotenie, value)
        End Set
    End Property

    Dim _PriplatokPZaOZ As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PriplatokPZaOZ", "Príplatok uvádz. PZ a OZ (M1_011)")>
    Public Property PriplatokPZaOZ As Boolean
        Get
            Return _PriplatokPZaOZ
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PriplatokPZaOZ), _PriplatokPZaOZ, value)
        End Set
    End Property

    ''' <summary>
    ''' The shift supplements are Decimal, whereas PriplatokSobota, PriplatokNedela and
    ''' PriplatokPohotovost further down are Double, so code that combines them needs a conversion.
    ''' </summary>
    Dim _PriplatokDruhaSmena As Decimal
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PriplatokDruhaSmena", "Príplatok za 2. zmenu")>
    Public Property PriplatokDruhaSmena As Decimal
        Get
            Return _PriplatokDruhaSmena
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PriplatokDruhaSmena), _PriplatokDruhaSmena, value)
        End Set
    End Property

    Dim _PriplatokNocnaSmena As Decimal
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PriplatokNocnaSmena", "Príplatok za nočnú zmenu")>
    Public Property PriplatokNocnaSmena As Decimal
        Get
            Return _PriplatokNocnaSmena
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PriplatokNocnaSmena), _PriplatokNocnaSmena, value)
        End Set
    End Property

    Dim _NeplatiGarancnyFond As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "NeplatiGarancnyFond", "Neplatí garančný fond pri prísp. a rozp. org.")>
    Public Property NeplatiGarancnyFond As Boolean
        Get
            Return _NeplatiGarancnyFond
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(NeplatiGarancnyFond), _NeplatiGarancnyFond, value)
        End Set
    End Property

    Dim _PreplacatSviatMesMzd As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PreplacatSviatMesMzd", "Preplácať sviatok náhradou u mesačne odmeňovaných")>
    Public Property PreplacatSviatMesMzd As Boolean
        Get
            Return _PreplacatSviatMesMzd
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PreplacatSviatMesMzd), _PreplacatSviatMesMzd, value)
        End Set
    End Property

    ''' <summary>
    ''' Income limit with no ShowInGrid attribute, unlike most amounts in this class. It is still in
    ''' the propagation list.
    ''' </summary>
    Dim _maxVyskaPreDNO As Decimal
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "MaxVyskaPreDNO", "Max. výška príjmu pre DNO")>
    Public Property MaxVyskaPreDNO As Decimal
        Get
            Return _maxVyskaPreDNO
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(MaxVyskaPreDNO), _maxVyskaPreDNO, value)
        End Set
    End Property

    Dim _stazeneProstredie As Decimal
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "StazeneProstredie", "Prípl. sťažené prostredie")>
    Public Property StazeneProstredie As Decimal
        Get
            Return _stazeneProstredie
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(StazeneProstredie), _stazeneProstredie, value)
        End Set
    End Property

    Dim _nahradaPrijmuOdbory As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "NahradaPrijmuOdbory", "Náhr. príjmu VZ pre odbory")>
    Public Property NahradaPrijmuOdbory As Boolean
        Get
            Return _nahradaPrijmuOdbory
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(NahradaPrijmuOdbory), _nahradaPrijmuOdbory, value)
        End Set
    End Property
    ''' <summary>
    ''' Holiday supplement percentage, stored as entered. No scaling to a fraction happens in this
    ''' class.
    ''' </summary>
    Dim _priplatokSviatokPercento As Decimal
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PriplatokSviatokPercento", "Príplatok sviatok %")>
    Public Property PriplatokSviatokPercento As Decimal
        Get
            Return _priplatokSviatokPercento
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PriplatokSviatokPercento), _priplatokSviatokPercento, value)
        End Set
    End Property
    ''' <summary>
    ''' Double rather than Decimal. The value passes unchanged through SetPropertyValue and, when
    ''' propagated, through SetMemberValue.
    ''' </summary>
    Dim _priplatokSobota As Double
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PriplatokSobota", "Príplatok sobota")>
    Public Property PriplatokSobota As Double
        Get
            Return _priplatokSobota
        End Get
        Set(value As Double)
            SetPropertyValue(NameOf(PriplatokSobota), _priplatokSobota, value)
        End Set
    End Property

    Dim _priplatokNedela As Double
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PriplatokNedela", "Príplatok nedeľa")>
    Public Property PriplatokNedela As Double
        Get
            Return _priplatokNedela
        End Get
        Set(value As Double)
            SetPropertyValue(NameOf(PriplatokNedela), _priplatokNedela, value)
        End Set
    End Property

    Dim _priplatokPohotovost As Double
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PriplatokPohotovost", "Príplatok pohotovosť")>
    Public Property PriplatokPohotovost As Double
        Get
            Return _priplatokPohotovost
        End Get
        Set(value As Double)
            SetPropertyValue(NameOf(PriplatokPohotovost), _priplatokPohotovost, value)
        End Set
    End Property

    ''' <summary>
    ''' Percentage value stored as given. This class computes nothing from it.
    ''' </summary>
    Dim _percentoKurzArbeit As Decimal
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PercentoKurzArbeit", "Percento pre Kurzarbeit")>
    Public Property PercentoKurzArbeit As Decimal
        Get
            Return _percentoKurzArbeit
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PercentoKurzArbeit), _percentoKurzArbeit, value)
        End Set
    End Property

    Dim _nekratitDovPriPN As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "NekratitDovPriPN", "Nekrátenie dov. pri PN")>
    Public Property NekratitDovPriPN As Boolean
        Get
            Return _nekratitDovPriPN
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(NekratitDovPriPN), _nekratitDovPriPN, value)
        End Set
    End Property

    ''' <summary>
    ''' The sickness and benefit parameters that follow are independent stored values. No property
    ''' here derives from them, and each is in the propagation list.
    ''' </summary>
    Dim _OdpocetNaDieta As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "OdpocetNaDieta", "Percento odpočtu na dieťa (starobné poistenie)")>
    Public Property OdpocetNaDieta As Decimal
        Get
            Return _OdpocetNaDieta
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(OdpocetNaDieta), _OdpocetNaDieta, value)
        End Set
    End Property

    ''' <summary>
    ''' MinimalnyDVZ and MaximalnyDVZ are separate settings; nothing in this class requires the
    ''' minimum to stay at or below the maximum.
    ''' </summary>
    Dim _MinimalnyDVZ As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "MinimalnyDVZ", "Minimálny denný vymeriavací základ (Eur)")>
    Public Property MinimalnyDVZ As Decimal
        Get
            Return _MinimalnyDVZ
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(MinimalnyDVZ), _MinimalnyDVZ, value)
        End Set
    End Property

    Dim _MaximalnyDVZ As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "MaximalnyDVZ", "Maximálny denný vymeriavací základ (Eur)")>
    Public Property MaximalnyDVZ As Decimal
        Get
            Return _MaximalnyDVZ
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(MaximalnyDVZ), _MaximalnyDVZ, value)
        End Set
    End Property

    Dim _NahradaPrijmuNeslMaxVZ As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "NahradaPrijmuNeslMaxVZ", "Nesledovať max. vymeriavací základ Náhrady príjmu")>
    Public Property NahradaPrijmuNeslMaxVZ As Boolean
        Get
            Return _NahradaPrijmuNeslMaxVZ
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(NahradaPrijmuNeslMaxVZ), _NahradaPrijmuNeslMaxVZ, value)
        End Set
    End Property

    ''' <summary>
    ''' The percentage pairs for the first 3 days and the later days are stored separately and both
    ''' propagate, so a change to one does not alter the other.
    ''' </summary>
    Dim _NahradaPrijmuPrve3Dni As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "NahradaPrijmuPrve3Dni", "Výška náhrady príjmu za prvé 3 dni (%)")>
    Public Property NahradaPrijmuPrve3Dni As Decimal
        Get
            Return _NahradaPrijmuPrve3Dni
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(NahradaPrijmuPrve3Dni), _NahradaPrijmuPrve3Dni, value)
        End Set
    End Property

    Dim _NahradaPrijmuDalsieDni As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "NahradaPrijmuDalsieDni", "Výška náhrady príjmu za ďalšie dni (%)")>
    Public Property NahradaPrijmuDalsieDni As Decimal
        Get
            Return _NahradaPrijmuDalsieDni
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(NahradaPrijmuDalsieDni), _NahradaPrijmuDalsieDni, value)
        End Set
    End Property

    Dim _NahradaPrijmuPocDniZam As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "NahradaPrijmuPocDniZam", "Počet dní výplaty náhrady príjmu zamestnávateľom")>
    Public Property NahradaPrijmuPocDniZam As Decimal
        Get
            Return _NahradaPrijmuPocDniZam
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(NahradaPrijmuPocDniZam), _NahradaPrijmuPocDniZam, value)
        End Set
    End Property

    Dim _NemocDavkaPrve3Dni As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "NemocDavkaPrve3Dni", "Výška nemocenskej dávky za prvé 3 dni (%)")>
    Public Property NemocDavkaPrve3Dni As Decimal
        Get
            Return _NemocDavkaPrve3Dni
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(NemocDavkaPrve3Dni), _NemocDavkaPrve3Dni, value)
        End Set
    End Property

    Dim _NemocDavkaDalsieDni As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "NemocDavkaDalsieDni", "Výška nemocenskej dávky za ďalšie dni (%)")>
    Public Property NemocDavkaDalsieDni As Decimal
        Get
            Return _NemocDavkaDalsieDni
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(NemocDavkaDalsieDni), _NemocDavkaDalsieDni, value)
        End Set
    End Property

    ''' <summary>
    ''' Its resource key, NastaveniatNastaveniaPamGlobalDanovyBonus, does not follow the
    ''' property-name pattern used elsewhere, so the localized caption must be stored under that
    ''' exact key.
    ''' </summary>
    Dim _DanovyBonus As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "NastaveniatNastaveniaPamGlobalDanovyBonus", "Daňový bonus na nezaopatrené dieťa (Eur)")>
    Public Property DanovyBonus As Decimal
        Get
            Return _DanovyBonus
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(DanovyBonus), _DanovyBonus, value)
        End Set
    End Property

    Dim _DanovyBonusMinDanZakl As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "DanovyBonusMinDanZakl", "Minimálny daňový základ pre daňový bonus (Eur)")>
    Public Property DanovyBonusMinDanZakl As Decimal
        Get
            Return _DanovyBonusMinDanZakl
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(DanovyBonusMinDanZakl), _DanovyBonusMinDanZakl, value)
        End Set
    End Property

    ''' <summary>
    ''' Exempt amounts for the two age limits are separate columns and are not compared with each
    ''' other.
    ''' </summary>
    Dim _OslobPoistDo18Rok As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "OslobPoistDo18Rok", "Čiastka oslobodená od poistenia do 18 rokov (Eur)")>
    Public Property OslobPoistDo18Rok As Decimal
        Get
            Return _OslobPoistDo18Rok
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(OslobPoistDo18Rok), _OslobPoistDo18Rok, value)
        End Set
    End Property

    Dim _OslobPoistDo26Rok As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "OslobPoistDo26Rok", "Čiastka oslobodená od poistenia do 26 rokov (Eur)")>
    Public Property OslobPoistDo26Rok As Decimal
        Get
            Return _OslobPoistDo26Rok
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(OslobPoistDo26Rok), _OslobPoistDo26Rok, value)
        End Set
    End Property

    ''' <summary>
    ''' In the propagation list but without a FieldsClass entry.
    ''' </summary>
    Dim _kratenieNemocAlkohol As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "KratenieNemocAlkohol", "Krátenie náhr. príjmu pre alkohol/omamné látky")>
    Public Property KratenieNemocAlkohol As Decimal
        Get
            Return _kratenieNemocAlkohol
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(KratenieNemocAlkohol), _kratenieNemocAlkohol, value)
        End Set
    End Property


#End Region

#Region "Okres, Okec, atd..."


    ''' <summary>
    ''' Reference to a tOkec record. XPO stores it as the referenced object's key, and
    ''' FieldsClass.Okec exposes a typed path into that object's fields.
    ''' </summary>
    Dim _Okec As tOkec
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "Okec", "Okec")>
    Public Property Okec As tOkec
        Get
            Return _Okec
        End Get
        Set(value As tOkec)
            SetPropertyValue(NameOf(Okec), _Okec, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference typed through the Data namespace. Its FieldsClass entry only offers base
    ''' XPObjectBase fields for nested criteria.
    ''' </summary>
    Dim _DruhVlastnictva As Data.tDruhVlastnictva
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "DruhVlastnictva", "Druh vlastníctva")>
    Public Property DruhVlastnictva As Data.tDruhVlastnictva
        Get
            Return _DruhVlastnictva
        End Get
        Set(value As Data.tDruhVlastnictva)
            SetPropertyValue(NameOf(DruhVlastnictva), _DruhVlastnictva, value)
        End Set
    End Property

    ''' <summary>
    ''' Fully qualified reference type from ObneDor.Fw.Data. Like DruhVlastnictva, its FieldsClass
    ''' entry only offers base-level fields.
    ''' </summary>
    Dim _Okres As ObneDor.Fw.Data.tOkres
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "Okres", "Okres")>
    Public Property Okres As ObneDor.Fw.Data.tOkres
        Get
            Return _Okres
        End Get
        Set(value As ObneDor.Fw.Data.tOkres)
            SetPropertyValue(NameOf(Okres), _Okres, value)
        End Set
    End Property

    Dim _Odvetvie As tOdvetvie
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "Odvetvie", "Odvetvie")>
    Public Property Odvetvie As tOdvetvie
        Get
            Return _Odvetvie
        End Get
        Set(value As tOdvetvie)
            SetPropertyValue(NameOf(Odvetvie), _Odvetvie, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference property in the propagation list, but without a FieldsClass entry.
    ''' </summary>
    Dim _OdborZvaz As Data.tOrganizacia
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "OdborZvaz", "Odborový zväz")>
    Public Property OdborZvaz As Data.tOrganizacia
        Get
            Return _OdborZvaz
        End Get
        Set(value As Data.tOrganizacia)
            SetPropertyValue(NameOf(OdborZvaz), _OdborZvaz, value)
        End Set
    End Property

    ''' <summary>
    ''' Enum values persist as their underlying numbers, so reordering enumTrhVyrobkov members would
    ''' change the meaning of stored rows.
    ''' </summary>
    Dim _TrhVyrobkov As Data.enumTrhVyrobkov
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "TrhVyrobkov", "Trh výrobkov")>
    Public Property TrhVyrobkov As Data.enumTrhVyrobkov
        Get
            Return _TrhVyrobkov
        End Get
        Set(value As Data.enumTrhVyrobkov)
            SetPropertyValue(NameOf(TrhVyrobkov), _TrhVyrobkov, value)
        End Set
    End Property

    Dim _KolektivnaZmluva As Data.enumKolektivnaZmluva
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "KolektivnaZmluva", "Kolektívna zmluva")>
    Public Property KolektivnaZmluva As Data.enumKolektivnaZmluva
        Get
            Return _KolektivnaZmluva
        End Get
        Set(value As Data.enumKolektivnaZmluva)
            SetPropertyValue(NameOf(KolektivnaZmluva), _KolektivnaZmluva, value)
        End Set
    End Property

    ''' <summary>
    ''' Integer day value with no range check. Any integer, including 0 or values above 31, is
    ''' stored as given.
    ''' </summary>
    Dim _VyplatnyDen As Integer
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "VyplatnyDen", "Deň určený na výplatu príjmov zamestnancov")>
    Public Property VyplatnyDen As Integer
        Get
            Return _VyplatnyDen
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(VyplatnyDen), _VyplatnyDen, value)
        End Set
    End Property


#End Region

    ''' <summary>
    ''' These settings sit outside any region but follow the same pattern: backing field,
    ''' SetPropertyValue and inclusion in the propagation list.
    ''' </summary>
    Dim _dochadzkovySystem As enumDochadzkovySystem
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "DochadzkovySystem", "Dochádzkový systém")>
    Public Property DochadzkovySystem As enumDochadzkovySystem
        Get
            Return _dochadzkovySystem
        End Get
        Set(value As enumDochadzkovySystem)
            SetPropertyValue(NameOf(DochadzkovySystem), _dochadzkovySystem, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(250) limits the column to 250 characters. The folder is stored as text, and this class
    ''' never checks whether it exists.
    ''' </summary>
    Dim _adresaImportuDoch As String
    <Size(250)>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "AdresaImportuDoch", "Priečinok importu dochádzky")>
    Public Property AdresaImportuDoch As String
        Get
            Return _adresaImportuDoch
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(AdresaImportuDoch), _adresaImportuDoch, value)
        End Set
    End Property

    Dim _vyhodnocovatDochadzku As Boolean
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "VyhodnocovatDochadzku", "Vyhodnocovať dochádzku")>
    Public Property VyhodnocovatDochadzku As Boolean
        Get
            Return _vyhodnocovatDochadzku
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(VyhodnocovatDochadzku), _vyhodnocovatDochadzku, value)
        End Set
    End Property

    ''' <summary>
    ''' The backing field is named _exportovatKredit7 while the property and its resource key use
    ''' ExportKredit7. The propagation list matches the property name, which is the name OnChanged
    ''' receives.
    ''' </summary>
    Dim _exportovatKredit7 As Boolean
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "ExportKredit7", "Export Kredit 7")>
    Public Property ExportKredit7 As Boolean
        Get
            Return _exportovatKredit7
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ExportKredit7), _exportovatKredit7, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored path text limited to 250 characters, propagated like the other settings.
    ''' </summary>
    Dim _cestaPreKredit7 As String
    <Size(250)>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "CestaPreKredit7", "Cesta pre export Kredit 7")>
    Public Property CestaPreKredit7 As String
        Get
            Return _cestaPreKredit7
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CestaPreKredit7), _cestaPreKredit7, value)
        End Set
    End Property

    ''' <summary>
    ''' Sum of the three meal amounts with no null guards or rounding. Example: 1.50 + 3.00 + 0.50 =
    ''' 5.00. It reads no branch fields, so this getter does not call NastavPocitanieOdRoku.
    ''' </summary>
    <PersistentAlias("DoplatokStravnyListok + PrispNaStravuZamtel + PrispNaStravuSF")>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "CenaStravnehoNaDen", "Cena stravného na deň")>
    <ShowInGrid(InGrid.Yes)>
    Public ReadOnly Property CenaStravnehoNaDen As Decimal
        Get
            Return EvaluateAlias(NameOf(CenaStravnehoNaDen))
        End Get
    End Property

    ''' <summary>
    ''' First term of CenaStravnehoNaDen. Changing any of the three terms changes that sum on the
    ''' next read.
    ''' </summary>
    Dim _DoplatokStravnyListok As Decimal
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "DoplatokStravnyListok", "Doplatok za stravný lístok")>
    Public Property DoplatokStravnyListok As Decimal
        Get
            Return _DoplatokStravnyListok
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(DoplatokStravnyListok), _DoplatokStravnyListok, value)
        End Set
    End Property

    Dim _prispNaStravuZamtel As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PrispNaStravuZamtel", "Príspevok na stravu Zamestnávatel")>
    Public Property PrispNaStravuZamtel As Decimal
        Get
            Return _prispNaStravuZamtel
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PrispNaStravuZamtel), _prispNaStravuZamtel, value)
        End Set
    End Property

    Dim _prispNaStravuSF As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PrispNaStravuSF", "Príspevok na stravu SF")>
    Public Property PrispNaStravuSF As Decimal
        Get
            Return _prispNaStravuSF
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PrispNaStravuSF), _prispNaStravuSF, value)
        End Set
    End Property

    ''' <summary>
    ''' Text setting capped at 100 characters by Size(100).
    ''' </summary>
    Dim _doxxOM As String
    <Size(100)>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "DoxxOM", "DOXX OM")>
    Public Property DoxxOM As String
        Get
            Return _doxxOM
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DoxxOM), _doxxOM, value)
        End Set
    End Property

    ''' <summary>
    ''' The three level triplets carry no display attributes. Their setters accept any values:
    ''' nothing here checks that Od is below Do or that levels do not overlap.
    ''' </summary>
    Dim _uroven1Hodnota As Decimal
    Public Property Uroven1Hodnota As Decimal
        Get
            Return _uroven1Hodnota
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Uroven1Hodnota), _uroven1Hodnota, value)
        End Set
    End Property

    Dim _uroven1Od As Decimal
    Public Property Uroven1Od As Decimal
        Get
            Return _uroven1Od
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Uroven1Od), _uroven1Od, value)
        End Set
    End Property

    Dim _uroven1Do As Decimal
    Public Property Uroven1Do As Decimal
        Get
            Return _uroven1Do
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Uroven1Do), _uroven1Do, value)
        End Set
    End Property

    Dim _uroven2Hodnota As Decimal
    Public Property Uroven2Hodnota As Decimal
        Get
            Return _uroven2Hodnota
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Uroven2Hodnota), _uroven2Hodnota, value)
        End Set
    End Property

    Dim _uroven2Od As Decimal
    Public Property Uroven2Od As Decimal
        Get
            Return _uroven2Od
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Uroven2Od), _uroven2Od, value)
        End Set
    End Property

    Dim _uroven2Do As Decimal
    Public Property Uroven2Do As Decimal
        Get
            Return _uroven2Do
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Uroven2Do), _uroven2Do, value)
        End Set
    End Property

    Dim _uroven3Hodnota As Decimal
    Public Property Uroven3Hodnota As Decimal
        Get
            Return _uroven3Hodnota
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Uroven3Hodnota), _uroven3Hodnota, value)
        End Set
    End Property

    Dim _uroven3Od As Decimal
    Public Property Uroven3Od As Decimal
        Get
            Return _uroven3Od
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Uroven3Od), _uroven3Od, value)
        End Set
    End Property

    Dim _uroven3Do As Decimal
    Public Property Uroven3Do As Decimal
        Get
            Return _uroven3Do
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Uroven3Do), _uroven3Do, value)
        End Set
    End Property

    ''' <summary>
    ''' Enum setting chosen without a grid attribute. Like the level values, it propagates to later
    ''' periods.
    ''' </summary>
    Dim _intervalFinPrispStrava As enumIntervalFinPrispevokNaStravu
    Public Property IntervalFinPrispStrava As enumIntervalFinPrispevokNaStravu
        Get
            Return _intervalFinPrispStrava
        End Get
        Set(value As enumIntervalFinPrispevokNaStravu)
            SetPropertyValue(NameOf(IntervalFinPrispStrava), _intervalFinPrispStrava, value)
        End Set
    End Property

    ''' <summary>
    ''' The PrispNaStravu flags below are independent booleans. This class only stores and
    ''' propagates them, and gives none of them a FieldsClass entry.
    ''' </summary>
    Dim _prispNaStravuSoMzdou As Boolean
    Public Property PrispNaStravuSoMzdou As Boolean
        Get
            Return _prispNaStravuSoMzdou
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrispNaStravuSoMzdou), _prispNaStravuSoMzdou, value)
        End Set
    End Property

    Dim _prispNaStravuDovolenka As Boolean
    Public Property PrispNaStravuDovolenka As Boolean
        Get
            Return _prispNaStravuDovolenka
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrispNaStravuDovolenka), _prispNaStravuDovolenka, value)
        End Set
    End Property

    Dim _prispNaStravuPVsNahradou As Boolean
    Public Property PrispNaStravuPVsNahradou As Boolean
        Get
            Return _prispNaStravuPVsNahradou
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrispNaStravuPVsNahradou), _prispNaStravuPVsNahradou, value)
        End Set
    End Property

    Dim _prispNaStravuPVsNahrNesl As Boolean
    Public Property PrispNaStravuPVsNahrNesl As Boolean
        Get
            Return _prispNaStravuPVsNahrNesl
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrispNaStravuPVsNahrNesl), _prispNaStravuPVsNahrNesl, value)
        End Set
    End Property

    Dim _prispNaStravuSprevClenaRod As Boolean
    Public Property PrispNaStravuSprevClenaRod As Boolean
        Get
            Return _prispNaStravuSprevClenaRod
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrispNaStravuSprevClenaRod), _prispNaStravuSprevClenaRod, value)
        End Set
    End Property

    Dim _prispNaStravuNemoc As Boolean
    Public Property PrispNaStravuNemoc As Boolean
        Get
            Return _prispNaStravuNemoc
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrispNaStravuNemoc), _prispNaStravuNemoc, value)
        End Set
    End Property

    Dim _prispNaStravuOCR14 As Boolean
    Public Property PrispNaStravuOCR14 As Boolean
        Get
            Return _prispNaStravuOCR14
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrispNaStravuOCR14), _prispNaStravuOCR14, value)
        End Set
    End Property

    Dim _prispNaStravuOCR90 As Boolean
    Public Property PrispNaStravuOCR90 As Boolean
        Get
            Return _prispNaStravuOCR90
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrispNaStravuOCR90), _prispNaStravuOCR90, value)
        End Set
    End Property

    Dim _prispNaStravuOCRBezObmedz As Boolean
    Public Property PrispNaStravuOCRBezObmedz As Boolean
        Get
            Return _prispNaStravuOCRBezObmedz
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrispNaStravuOCRBezObmedz), _prispNaStravuOCRBezObmedz, value)
        End Set
    End Property

    Dim _prispNaStravuPracUraz As Boolean
    Public Property PrispNaStravuPracUraz As Boolean
        Get
            Return _prispNaStravuPracUraz
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrispNaStravuPracUraz), _prispNaStravuPracUraz, value)
        End Set
    End Property

    Dim _prispNaStravuNemBezNahr As Boolean
    Public Property PrispNaStravuNemBezNahr As Boolean
        Get
            Return _prispNaStravuNemBezNahr
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrispNaStravuNemBezNahr), _prispNaStravuNemBezNahr, value)
        End Set
    End Property

    Dim _prispNaStravuNahrVolno As Boolean
    Public Property PrispNaStravuNahrVolno As Boolean
        Get
            Return _prispNaStravuNahrVolno
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrispNaStravuNahrVolno), _prispNaStravuNahrVolno, value)
        End Set
    End Property

    Dim _prispNaStravuNahVolBezNah As Boolean
    Public Property PrispNaStravuNahVolBezNah As Boolean
        Get
            Return _prispNaStravuNahVolBezNah
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrispNaStravuNahVolBezNah), _prispNaStravuNahVolBezNah, value)
        End Set
    End Property

    Dim _prispNaStravuSkolskeVolno As Boolean
    Public Property PrispNaStravuSkolskeVolno As Boolean
        Get
            Return _prispNaStravuSkolskeVolno
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrispNaStravuSkolskeVolno), _prispNaStravuSkolskeVolno, value)
        End Set
    End Property

    Dim _prispNaStravuKlzaveVolno As Boolean
    Public Property PrispNaStravuKlzaveVolno As Boolean
        Get
            Return _prispNaStravuKlzaveVolno
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrispNaStravuKlzaveVolno), _prispNaStravuKlzaveVolno, value)
        End Set
    End Property

    Dim _prispNaStravuSviatok As Boolean
    Public Property PrispNaStravuSviatok As Boolean
        Get
            Return _prispNaStravuSviatok
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrispNaStravuSviatok), _prispNaStravuSviatok, value)
        End Set
    End Property

    ''' <summary>
    ''' DateTime values default to DateTime.MinValue until assigned. ZaciatokSmeny1 is the one shift
    ''' start missing from the propagation list, so it changes only on this record.
    ''' </summary>
    Dim _zaciatokSmeny0 As DateTime
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "ZaciatokSmeny0", "Začiatok smeny - ranná")>
    Public Property ZaciatokSmeny0 As DateTime
        Get
            Return _zaciatokSmeny0
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(ZaciatokSmeny0), _zaciatokSmeny0, value)
        End Set
    End Property

    Dim _zaciatokSmeny1 As DateTime
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "ZaciatokSmeny1", "Začiatok smeny - poobedná")>
    Public Property ZaciatokSmeny1 As DateTime
        Get
            Return _zaciatokSmeny1
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(ZaciatokSmeny1), _zaciatokSmeny1, value)
        End Set
    End Property

    Dim _zaciatokSmeny2 As DateTime
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "ZaciatokSmeny2", "Začiatok smeny - nočná")>
    Public Property ZaciatokSmeny2 As DateTime
        Get
            Return _zaciatokSmeny2
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(ZaciatokSmeny2), _zaciatokSmeny2, value)
        End Set
    End Property

    Dim _zaciatokSmeny3 As DateTime
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "ZaciatokSmeny3", "Začiatok smeny - denná")>
    Public Property ZaciatokSmeny3 As DateTime
        Get
            Return _zaciatokSmeny3
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(ZaciatokSmeny3), _zaciatokSmeny3, value)
        End Set
    End Property

    ''' <summary>
    ''' Enum mask, while KonstantnySymbol is free text without Size, so XPO's default string column
    ''' length applies to the latter.
    ''' </summary>
    Dim _variabilnySymbol As enumMaskaSymbolovUhrady
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "VariabilnySymbol", "Variabilný symbol")>
    Public Property VariabilnySymbol As enumMaskaSymbolovUhrady
        Get
            Return _variabilnySymbol
        End Get
        Set(value As enumMaskaSymbolovUhrady)
            SetPropertyValue(NameOf(VariabilnySymbol), _variabilnySymbol, value)
        End Set
    End Property

    ''' <summary>
    ''' Resource key NastaveniatNastaveniaPamGlobalKonstantnySymbol differs from the property name;
    ''' the caption lookup uses that key.
    ''' </summary>
    Dim _konstantnySymbol As String
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "NastaveniatNastaveniaPamGlobalKonstantnySymbol", "Konštantný symbol")>
    Public Property KonstantnySymbol As String
        Get
            Return _konstantnySymbol
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KonstantnySymbol), _konstantnySymbol, value)
        End Set
    End Property

    Dim _specifickySymbol As enumMaskaSymbolovUhrady
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "SpecifickySymbol", "Špecifický symbol")>
    Public Property SpecifickySymbol As enumMaskaSymbolovUhrady
        Get
            Return _specifickySymbol
        End Get
        Set(value As enumMaskaSymbolovUhrady)
            SetPropertyValue(NameOf(SpecifickySymbol), _specifickySymbol, value)
        End Set
    End Property

    Dim _poznamkaPrikazu As enumPoznamkaPrikazu
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PoznamkaPrikazu", "Poznámka príkazu")>
    Public Property PoznamkaPrikazu As enumPoznamkaPrikazu
        Get
            Return _poznamkaPrikazu
        End Get
        Set(value As enumPoznamkaPrikazu)
            SetPropertyValue(NameOf(PoznamkaPrikazu), _poznamkaPrikazu, value)
        End Set
    End Property

    ''' <summary>
    ''' Flag paired with PocetMesPreFiltrovaniePP below. This class stores both but applies no
    ''' filter itself.
    ''' </summary>
    Dim _filtrovatSkoncenePP As Boolean
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "FiltrovatSkoncenePP", "Filtrovať skončené prac.pomery")>
    Public Property FiltrovatSkoncenePP As Boolean
        Get
            Return _filtrovatSkoncenePP
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(FiltrovatSkoncenePP), _filtrovatSkoncenePP, value)
        End Set
    End Property

    ''' <summary>
    ''' Integer month count. Its FieldsClass constant is spelled PocetMesPreFiltrovaniePPieldName,
    ''' so code must use that exact constant name.
    ''' </summary>
    Dim _pocetMesPreFiltrovaniePP As Integer
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PocetMesPreFiltrovaniePP", "Poč.mes. pre filtrovanie skonč.PP")>
    Public Property PocetMesPreFiltrovaniePP As Integer
        Get
            Return _pocetMesPreFiltrovaniePP
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PocetMesPreFiltrovaniePP), _pocetMesPreFiltrovaniePP, value)
        End Set
    End Property

    ''' <summary>
    ''' Export type enum, persisted as its numeric value.
    ''' </summary>
    Dim _typExportUctPAM As enumExpUctDavkyPAM
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "TypExportUctPAM", "Typ exportu účt. dávky")>
    Public Property TypExportUctPAM As enumExpUctDavkyPAM
        Get
            Return _typExportUctPAM
        End Get
        Set(value As enumExpUctDavkyPAM)
            SetPropertyValue(NameOf(TypExportUctPAM), _typExportUctPAM, value)
        End Set
    End Property

    ''' <summary>
    ''' The three Sap strings have no Size attribute and so use XPO's default string length. They
    ''' propagate like other settings.
    ''' </summary>
    Dim _sapUctovnyOkruh As String
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "SapUctovnyOkruh", "Účtovný okruh")>
    Public Property SapUctovnyOkruh As String
        Get
            Return _sapUctovnyOkruh
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(SapUctovnyOkruh), _sapUctovnyOkruh, value)
        End Set
    End Property

    Dim _sapTypDokumentu As String
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "SapTypDokumentu", "Typ dokumentu")>
    Public Property SapTypDokumentu As String
        Get
            Return _sapTypDokumentu
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(SapTypDokumentu), _sapTypDokumentu, value)
        End Set
    End Property

    Dim _sapPracovnyUsek As String
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "SapPracovnyUsek", "Pracovný úsek")>
    Public Property SapPracovnyUsek As String
        Get
            Return _sapPracovnyUsek
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(SapPracovnyUsek), _sapPracovnyUsek, value)
        End Set
    End Property

    ''' <summary>
    ''' Display flags stored without logic here. Both are in the propagation list.
    ''' </summary>
    Dim _zobrazovatOsvedcenia As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "ZobrazovatOsvedcenia", "Zobrazovať Osvedčenia osôb")>
    Public Property ZobrazovatOsvedcenia As Boolean
        Get
            Return _zobrazovatOsvedcenia
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ZobrazovatOsvedcenia), _zobrazovatOsvedcenia, value)
        End Set
    End Property

    Dim _zahranicneMzdyDoPPU As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "ZahranicneMzdyDoPPU", "Mzdy podľa zahraničia do PPU")>
    Public Property ZahranicneMzdyDoPPU As Boolean
        Get
            Return _zahranicneMzdyDoPPU
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ZahranicneMzdyDoPPU), _zahranicneMzdyDoPPU, value)
        End Set
    End Property

    ''' <summary>
    ''' Bank account reference stored as the referenced record's key. It has no FieldsClass entry.
    ''' </summary>
    Dim _pamUcetNaVykazy As tBankovyUcet
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PamUcetNaVykazy", "Účet uvádzaný na výkazy")>
    Public Property PamUcetNaVykazy As tBankovyUcet
        Get
            Return _pamUcetNaVykazy
        End Get
        Set(value As tBankovyUcet)
            SetPropertyValue(NameOf(PamUcetNaVykazy), _pamUcetNaVykazy, value)
        End Set
    End Property

    ''' <summary>
    ''' The two KurzAr flags are independent; setting one does not touch the other.
    ''' </summary>
    Dim _kurzArOdpustSPPoistenie As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "KurzArOdpustSPPoistenie", "Odpustenie SP poistého")>
    Public Property KurzArOdpustSPPoistenie As Boolean
        Get
            Return _kurzArOdpustSPPoistenie
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KurzArOdpustSPPoistenie), _kurzArOdpustSPPoistenie, value)
        End Set
    End Property

    Dim _kurzArOdpustZPPoistenie As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "KurzArOdpustZPPoistenie", "Odpustenie ZP poistného")>
    Public Property KurzArOdpustZPPoistenie As Boolean
        Get
            Return _kurzArOdpustZPPoistenie
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KurzArOdpustZPPoistenie), _kurzArOdpustZPPoistenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Appears twice in the propagation list, which has no effect because Contains only checks
    ''' membership.
    ''' </summary>
    Dim _upozornenieNaVypocet As Boolean
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "UpozornenieNaVypocet", "Upozornenie na výpočet mzdy")>
    Public Property UpozornenieNaVypocet As Boolean
        Get
            Return _upozornenieNaVypocet
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(UpozornenieNaVypocet), _upozornenieNaVypocet, value)
        End Set
    End Property

    ''' <summary>
    ''' VyskaSocFondu and SposobTvorbySocFondu have FieldsClass entries, unlike the account and
    ''' symbol fields after them.
    ''' </summary>
    Dim _VyskaSocFondu As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "VyskaSocFondu", "Výška sociálneho fondu")>
    Public Property VyskaSocFondu As Decimal
        Get
            Return _VyskaSocFondu
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(VyskaSocFondu), _VyskaSocFondu, value)
        End Set
    End Property

    Dim _SposobTvorbySocFondu As enumSposobTvorbySocFondu
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "SposobTvorbySocFondu", "Spôsob tvorby sociálneho fondu")>
    Public Property SposobTvorbySocFondu As enumSposobTvorbySocFondu
        Get
            Return _SposobTvorbySocFondu
        End Get
        Set(value As enumSposobTvorbySocFondu)
            SetPropertyValue(NameOf(SposobTvorbySocFondu), _SposobTvorbySocFondu, value)
        End Set
    End Property

    ''' <summary>
    ''' Second bank account reference of the class, separate from PamUcetNaVykazy.
    ''' </summary>
    Dim _UcetSocFondu As tBankovyUcet
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "UcetSocFondu", "Účet sociálneho fondu")>
    Public Property UcetSocFondu As tBankovyUcet
        Get
            Return _UcetSocFondu
        End Get
        Set(value As tBankovyUcet)
            SetPropertyValue(NameOf(UcetSocFondu), _UcetSocFondu, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(10) caps the stored variable symbol text at 10 characters.
    ''' </summary>
    Dim _variabilnySymbolSF As String
    <Size(10)>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "VariabilnySymbolSF", "Variabilný symbol soc. fondu")>
    Public Property VariabilnySymbolSF As String
        Get
            Return _variabilnySymbolSF
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(VariabilnySymbolSF), _variabilnySymbolSF, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(4) caps the constant symbol text at 4 characters.
    ''' </summary>
    Dim _konstantnySymbolSF As String
    <Size(4)>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "KonstantnySymbolSF", "Konš. symbol soc. fondu")>
    Public Property KonstantnySymbolSF As String
        Get
            Return _konstantnySymbolSF
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KonstantnySymbolSF), _konstantnySymbolSF, value)
        End Set
    End Property

    Dim _specifickySymbolSF As String
    <Size(10)>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "SpecifickySymbolSF", "Špec. symbol soc. fondu")>
    Public Property SpecifickySymbolSF As String
        Get
            Return _specifickySymbolSF
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(SpecifickySymbolSF), _specifickySymbolSF, value)
        End Set
    End Property

    Dim _poznamkaPrikazuSF As enumPoznamkaPrikazuSF
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "PoznamkaPrikazuSF", "Poznámka príkazu SF")>
    Public Property PoznamkaPrikazuSF As enumPoznamkaPrikazuSF
        Get
            Return _poznamkaPrikazuSF
        End Get
        Set(value As enumPoznamkaPrikazuSF)
            SetPropertyValue(NameOf(PoznamkaPrikazuSF), _poznamkaPrikazuSF, value)
        End Set
    End Property

    ''' <summary>
    ''' Enum stored as a number. It is the last name in the propagation list.
    ''' </summary>
    Dim _druhGastroKarty As enumGastroKartaDruh
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "DruhGastroKarty", "Druh Gastro karty")>
    Public Property DruhGastroKarty As enumGastroKartaDruh
        Get
            Return _druhGastroKarty
        End Get
        Set(value As enumGastroKartaDruh)
            SetPropertyValue(NameOf(DruhGastroKarty), _druhGastroKarty, value)
        End Set
    End Property

    ''' <summary>
    ''' Declared with empty parentheses, which is equivalent to the other property declarations. It
    ''' is not in the propagation list, so changes stay on this record.
    ''' </summary>
    Dim _zrazkaVlastnaStrava As Boolean
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tNastaveniaPamGlobal), "EcoSunDataRes", "ZrazkaVlastnaStrava", "Zrážka stravného")>
    Public Property ZrazkaVlastnaStrava() As Boolean
        Get
            Return _zrazkaVlastnaStrava
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ZrazkaVlastnaStrava), _zrazkaVlastnaStrava, value)
        End Set
    End Property

    ''' <summary>
    ''' Carries a settings change forward in time. When a listed property changes on this record,
    ''' every existing record with a later Rok and Mesiac in the same unit of work receives the same
    ''' value, unless its ZamokObdobia is set. The writes stay pending until that unit of work is
    ''' committed.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' The base call runs first, so the base class's change handling happens even when the
        ' early exits below stop propagation.
        MyBase.OnChanged(propertyName, oldValue, newValue)
        ' With application logic switched off, the change stays local to this record.
        If AplikacnaLogikaVypnuta Then Exit Sub
        ' Propagation also requires GlobalData.WriteLogGlobal to be true. When that flag is false,
        ' no other record is updated.
        If Not GlobalData.WriteLogGlobal Then Exit Sub
        ' Names checked against propertyName. Mesiac, Rok, ZamokObdobia, ZaciatokSmeny1,
        ' ZrazkaVlastnaStrava and the derived aliases are absent, so their changes never
        ' propagate. A new setting must be added here by its exact property name to carry forward.
        Dim changedPropertyList = New System.Collections.Generic.List(Of String) From {"PlnyNarokDovOdZaciatku", "UpozornenieNaVypocet", "MinimalnaMzda", "MinHodinovaTarifa", "Rezim1Hod", "Rezim2Hod", "Rezim3Hod", "ZvysitPriemZarobok", "StupNarocKoef1", "StupNarocKoef2", "StupNarocKoef3", "StupNarocKoef4", "StupNarocKoef5", "StupNarocKoef6", "PriplRozpoctOrg", "TyzdenPracUvazok", "NariadeneVolno", "PoveternostneVplyvy", "TlacRodnehoCisla", "TlacRozpisuDane", "TlacCislaOP", "PlnyNarokDovOdZaciatku", "MaxPocDniPlateneVolno", "MaxPocDniSCR", "MaxPocDniSCR14dni", "KratenieNarokuVolna", "ZapocPohotSluz", "OdpocitatelneMinimum", "MaxVyskaOPpreZP", "PriplatokZaVedenie", "PriplatokZaNepodnikanie", "OsobitnyPriplatok", "PriplatokTriednehoUcitela", "PriplatokKreditovy", "DochadzkovaPremia", "InePriplatky", "Premie", "OsobneOhodnotenie", "PriplatokPZaOZ", "PriplatokDruhaSmena", "PriplatokNocnaSmena", "NeplatiGarancnyFond", "PreplacatSviatMesMzd", "MaxVyskaPreDNO", "StazeneProstredie", "NahradaPrijmuOdbory", "PriplatokSviatokPercento", "PriplatokSobota", "PriplatokNedela", "PriplatokPohotovost", "PercentoKurzArbeit", "NekratitDovPriPN", "OdpocetNaDieta", "MinimalnyDVZ", "MaximalnyDVZ", "NahradaPrijmuNeslMaxVZ", "NahradaPrijmuPrve3Dni", "NahradaPrijmuDalsieDni", "NahradaPrijmuPocDniZam", "NemocDavkaPrve3Dni", "NemocDavkaDalsieDni", "DanovyBonus", "DanovyBonusMinDanZakl", "OslobPoistDo18Rok", "OslobPoistDo26Rok", "KratenieNemocAlkohol", "Okec", "DruhVlastnictva", "Okres", "Odvetvie", "OdborZvaz", "TrhVyrobkov", "KolektivnaZmluva", "VyplatnyDen", "DochadzkovySystem", "AdresaImportuDoch", "VyhodnocovatDochadzku", "ExportKredit7", "CestaPreKredit7", "DoplatokStravnyListok", "PrispNaStravuZamtel", "PrispNaStravuSF", "DoxxOM", "Uroven1Hodnota", "Uroven1Od", "Uroven1Do", "Uroven2Hodnota", "Uroven2Od", "Uroven2Do", "Uroven3Hodnota", "Uroven3Od", "Uroven3Do", "IntervalFinPrispStrava", "PrispNaStravuSoMzdou", "PrispNaStravuDovolenka", "PrispNaStravuPVsNahradou", "PrispNaStravuPVsNahrNesl", "PrispNaStravuSprevClenaRod", "PrispNaStravuNemoc", "PrispNaStravuOCR14", "PrispNaStravuOCR90", "PrispNaStravuOCRBezObmedz", "PrispNaStravuPracUraz", "PrispNaStravuNemBezNahr", "PrispNaStravuNahrVolno", "PrispNaStravuNahVolBezNah", "PrispNaStravuSkolskeVolno", "PrispNaStravuKlzaveVolno", "PrispNaStravuSviatok", "ZaciatokSmeny0", "ZaciatokSmeny2", "ZaciatokSmeny3", "VariabilnySymbol", "KonstantnySymbol", "SpecifickySymbol", "PoznamkaPrikazu", "FiltrovatSkoncenePP", "PocetMesPreFiltrovaniePP", "TypExportUctPAM", "SapUctovnyOkruh", "SapTypDokumentu", "SapPracovnyUsek", "ZobrazovatOsvedcenia", "ZahranicneMzdyDoPPU", "PamUcetNaVykazy", "KurzArOdpustSPPoistenie", "KurzArOdpustZPPoistenie", "UpozornenieNaVypocet", "VyskaSocFondu", "SposobTvorbySocFondu", "UcetSocFondu", "VariabilnySymbolSF", "KonstantnySymbolSF", "SpecifickySymbolSF", "PoznamkaPrikazuSF", "DruhGastroKarty"}

        ' Or evaluates both sides, so oAplikaciaData is checked even for unlisted names. A missing
        ' application data object stops propagation.
        If (Not changedPropertyList.Contains(propertyName)) Or oAplikaciaData Is Nothing Then Exit Sub
        ' Rok then Mesiac ascending, so later records are updated in chronological order.
        Dim sortCollection As New SortingCollection
        sortCollection.Add(New SortProperty(NameOf(Rok), DevExpress.Xpo.DB.SortingDirection.Ascending))
        sortCollection.Add(New SortProperty(NameOf(Mesiac), DevExpress.Xpo.DB.SortingDirection.Ascending))

        ' The criteria text becomes "(Mesiac>? And Rok=?) Or Rok>?". Example: editing 2024/3
        ' selects 2024/4 to 2024/12 and every record with Rok above 2024; this record and earlier
        ' ones are excluded.
        Dim collection As XPCollection = New XPCollectionSun(Uow, GetType(tNastaveniaPamGlobal),
            CriteriaOperator.Parse(String.Format("({0}>? And {1}=?) Or {2}>?", NameOf(Mesiac), NameOf(Rok), NameOf(Rok)), Mesiac, Rok, Rok)) With {
            .Sorting = sortCollection
        }

        ' Example: editing 2024/3 while 2024/5 is locked updates 2024/4 and 2024/6 onward. The
        ' locked record keeps its value even though later ones change.
        For Each obdobie As tNastaveniaPamGlobal In collection
            ' Locked periods are skipped one by one; the loop does not stop at the first lock.
            If obdobie.ZamokObdobia Then Continue For
            ' Writes newValue by member name, so reference properties such as Okec receive the
            ' same referenced object instance as this record.
            obdobie.SetMemberValue(propertyName, newValue)
        Next
    End Sub

    ''' <summary>
    ''' Created lazily on first access and then reused, so every caller gets the same FieldsClass
    ''' instance.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' ReferenceEquals with Nothing tests for null directly and avoids any overloaded
            ' equality on FieldsClass.
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Backing store for Fields. It is Nothing until the first read.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Typed criteria operands for a subset of the properties. Each entry is built from
    ''' GetNestedName, so a FieldsClass created with a path prefix yields dotted paths through a
    ''' reference. Properties without an entry can still be named as strings, as OnChanged does with
    ''' NameOf.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        ''' <summary>
        ''' Root instance with no prefix, used by the shared Fields property.
        ''' </summary>
        Public Sub New()
        End Sub


        ''' <summary>
        ''' Prefixed instance. Passing "Parent" makes MinimalnaMzda resolve to
        ''' "Parent.MinimalnaMzda".
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub


        ''' <summary>
        ''' The FieldName constants hold the plain property names, so they can appear where a
        ''' compile-time constant string is required.
        ''' </summary>
        Public Const MesiacFieldName As String = "Mesiac"
        ''' <summary>
        ''' Mesiac and Rok return this FieldsClass type rather than a plain OperandProperty, unlike
        ''' most entries.
        ''' </summary>
        Public ReadOnly Property Mesiac As tNastaveniaPamGlobal.FieldsClass
            Get
                Return New tNastaveniaPamGlobal.FieldsClass(GetNestedName(tNastaveniaPamGlobal.FieldsClass.MesiacFieldName))
            End Get
        End Property

        Public Const RokFieldName As String = "Rok"
        Public ReadOnly Property Rok As tNastaveniaPamGlobal.FieldsClass
            Get
                Return New tNastaveniaPamGlobal.FieldsClass(GetNestedName(tNastaveniaPamGlobal.FieldsClass.RokFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Each operand is created anew on every read, so callers can combine it into criteria
        ''' without sharing mutable state.
        ''' </summary>
        Public Const MinimalnaMzdaFieldName As String = "MinimalnaMzda"
        Public ReadOnly Property MinimalnaMzda As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.MinimalnaMzdaFieldName))
            End Get
        End Property

        Public Const MinHodinovaTarifaFieldName As String = "MinHodinovaTarifa"
        Public ReadOnly Property MinHodinovaTarifa As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.MinHodinovaTarifaFieldName))
            End Get
        End Property

        Public Const Rezim1HodFieldName As String = "Rezim1Hod"
        Public ReadOnly Property Rezim1Hod As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.Rezim1HodFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Operands also exist for the alias properties Rezim1Eur to Rezim3Eur and the StupNaroc
        ''' family, named exactly as the alias properties are.
        ''' </summary>
        Public Const Rezim1EurFieldName As String = "Rezim1Eur"
        Public ReadOnly Property Rezim1Eur As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.Rezim1EurFieldName))
            End Get
        End Property

        Public Const Rezim2HodFieldName As String = "Rezim2Hod"
        Public ReadOnly Property Rezim2Hod As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.Rezim2HodFieldName))
            End Get
        End Property

        Public Const Rezim2EurFieldName As String = "Rezim2Eur"
        Public ReadOnly Property Rezim2Eur As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.Rezim2EurFieldName))
            End Get
        End Property

        Public Const Rezim3HodFieldName As String = "Rezim3Hod"
        Public ReadOnly Property Rezim3Hod As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.Rezim3HodFieldName))
            End Get
        End Property

        Public Const Rezim3EurFieldName As String = "Rezim3Eur"
        Public ReadOnly Property Rezim3Eur As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.Rezim3EurFieldName))
            End Get
        End Property

        Public Const ZvysitPriemZarobokFieldName As String = "ZvysitPriemZarobok"
        Public ReadOnly Property ZvysitPriemZarobok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.ZvysitPriemZarobokFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Entries for the six degree coefficients and their derived amounts follow in degree
        ''' order, each wrapping the matching property name.
        ''' </summary>
        Public Const StupNarocKoef1FieldName As String = "StupNarocKoef1"
        Public ReadOnly Property StupNarocKoef1 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNarocKoef1FieldName))
            End Get
        End Property

        Public Const StupNarocEur1FieldName As String = "StupNarocEur1"
        Public ReadOnly Property StupNarocEur1 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNarocEur1FieldName))
            End Get
        End Property

        Public Const StupNaroc1Rezim1FieldName As String = "StupNaroc1Rezim1"
        Public ReadOnly Property StupNaroc1Rezim1 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc1Rezim1FieldName))
            End Get
        End Property

        Public Const StupNaroc1Rezim2FieldName As String = "StupNaroc1Rezim2"
        Public ReadOnly Property StupNaroc1Rezim2 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc1Rezim2FieldName))
            End Get
        End Property

        Public Const StupNaroc1Rezim3FieldName As String = "StupNaroc1Rezim3"
        Public ReadOnly Property StupNaroc1Rezim3 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc1Rezim3FieldName))
            End Get
        End Property

        Public Const StupNarocKoef2FieldName As String = "StupNarocKoef2"
        Public ReadOnly Property StupNarocKoef2 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNarocKoef2FieldName))
            End Get
        End Property

        Public Const StupNarocEur2FieldName As String = "StupNarocEur2"
        Public ReadOnly Property StupNarocEur2 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNarocEur2FieldName))
            End Get
        End Property

        Public Const StupNaroc2Rezim1FieldName As String = "StupNaroc2Rezim1"
        Public ReadOnly Property StupNaroc2Rezim1 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc2Rezim1FieldName))
            End Get
        End Property

        Public Const StupNaroc2Rezim2FieldName As String = "StupNaroc2Rezim2"
        Public ReadOnly Property StupNaroc2Rezim2 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc2Rezim2FieldName))
            End Get
        End Property

        Public Const StupNaroc2Rezim3FieldName As String = "StupNaroc2Rezim3"
        Public ReadOnly Property StupNaroc2Rezim3 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc2Rezim3FieldName))
            End Get
        End Property

        Public Const StupNarocKoef3FieldName As String = "StupNarocKoef3"
        Public ReadOnly Property StupNarocKoef3 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNarocKoef3FieldName))
            End Get
        End Property

        Public Const StupNarocEur3FieldName As String = "StupNarocEur3"
        Public ReadOnly Property StupNarocEur3 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNarocEur3FieldName))
            End Get
        End Property

        Public Const StupNaroc3Rezim1FieldName As String = "StupNaroc3Rezim1"
        Public ReadOnly Property StupNaroc3Rezim1 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc3Rezim1FieldName))
            End Get
        End Property

        Public Const StupNaroc3Rezim2FieldName As String = "StupNaroc3Rezim2"
        Public ReadOnly Property StupNaroc3Rezim2 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc3Rezim2FieldName))
            End Get
        End Property

        Public Const StupNaroc3Rezim3FieldName As String = "StupNaroc3Rezim3"
        Public ReadOnly Property StupNaroc3Rezim3 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc3Rezim3FieldName))
            End Get
        End Property

        Public Const StupNarocKoef4FieldName As String = "StupNarocKoef4"
        Public ReadOnly Property StupNarocKoef4 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNarocKoef4FieldName))
            End Get
        End Property

        Public Const StupNarocEur4FieldName As String = "StupNarocEur4"
        Public ReadOnly Property StupNarocEur4 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNarocEur4FieldName))
            End Get
        End Property

        Public Const StupNaroc4Rezim1FieldName As String = "StupNaroc4Rezim1"
        Public ReadOnly Property StupNaroc4Rezim1 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc4Rezim1FieldName))
            End Get
        End Property

        Public Const StupNaroc4Rezim2FieldName As String = "StupNaroc4Rezim2"
        Public ReadOnly Property StupNaroc4Rezim2 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc4Rezim2FieldName))
            End Get
        End Property

        Public Const StupNaroc4Rezim3FieldName As String = "StupNaroc4Rezim3"
        Public ReadOnly Property StupNaroc4Rezim3 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc4Rezim3FieldName))
            End Get
        End Property

        Public Const StupNarocKoef5FieldName As String = "StupNarocKoef5"
        Public ReadOnly Property StupNarocKoef5 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNarocKoef5FieldName))
            End Get
        End Property

        Public Const StupNarocEur5FieldName As String = "StupNarocEur5"
        Public ReadOnly Property StupNarocEur5 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNarocEur5FieldName))
            End Get
        End Property

        Public Const StupNaroc5Rezim1FieldName As String = "StupNaroc5Rezim1"
        Public ReadOnly Property StupNaroc5Rezim1 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc5Rezim1FieldName))
            End Get
        End Property

        Public Const StupNaroc5Rezim2FieldName As String = "StupNaroc5Rezim2"
        Public ReadOnly Property StupNaroc5Rezim2 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc5Rezim2FieldName))
            End Get
        End Property

        Public Const StupNaroc5Rezim3FieldName As String = "StupNaroc5Rezim3"
        Public ReadOnly Property StupNaroc5Rezim3 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc5Rezim3FieldName))
            End Get
        End Property

        Public Const StupNarocKoef6FieldName As String = "StupNarocKoef6"
        Public ReadOnly Property StupNarocKoef6 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNarocKoef6FieldName))
            End Get
        End Property

        Public Const StupNarocEur6FieldName As String = "StupNarocEur6"
        Public ReadOnly Property StupNarocEur6 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNarocEur6FieldName))
            End Get
        End Property

        Public Const StupNaroc6Rezim1FieldName As String = "StupNaroc6Rezim1"
        Public ReadOnly Property StupNaroc6Rezim1 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc6Rezim1FieldName))
            End Get
        End Property

        Public Const StupNaroc6Rezim2FieldName As String = "StupNaroc6Rezim2"
        Public ReadOnly Property StupNaroc6Rezim2 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc6Rezim2FieldName))
            End Get
        End Property

        Public Const StupNaroc6Rezim3FieldName As String = "StupNaroc6Rezim3"
        Public ReadOnly Property StupNaroc6Rezim3 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.StupNaroc6Rezim3FieldName))
            End Get
        End Property

        ''' <summary>
        ''' From here the entries cover the supplement, print and limit settings. Several stored
        ''' properties, such as TlacRozpisuDane and MaxPocDniSCR14dni, have no entry.
        ''' </summary>
        Public Const PriplRozpoctOrgFieldName As String = "PriplRozpoctOrg"
        Public ReadOnly Property PriplRozpoctOrg As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.PriplRozpoctOrgFieldName))
            End Get
        End Property

        Public Const TyzdenPracUvazokFieldName As String = "TyzdenPracUvazok"
        Public ReadOnly Property TyzdenPracUvazok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.TyzdenPracUvazokFieldName))
            End Get
        End Property

        Public Const NariadeneVolnoFieldName As String = "NariadeneVolno"
        Public ReadOnly Property NariadeneVolno As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.NariadeneVolnoFieldName))
            End Get
        End Property

        Public Const PoveternostneVplyvyFieldName As String = "PoveternostneVplyvy"
        Public ReadOnly Property PoveternostneVplyvy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.PoveternostneVplyvyFieldName))
            End Get
        End Property

        Public Const TlacRodnehoCislaFieldName As String = "TlacRodnehoCisla"
        Public ReadOnly Property TlacRodnehoCisla As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.TlacRodnehoCislaFieldName))
            End Get
        End Property

        Public Const TlacCislaOPFieldName As String = "TlacCislaOP"
        Public ReadOnly Property TlacCislaOP As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.TlacCislaOPFieldName))
            End Get
        End Property

        Public Const MaxPocDniPlateneVolnoFieldName As String = "MaxPocDniPlateneVolno"
        Public ReadOnly Property MaxPocDniPlateneVolno As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.MaxPocDniPlateneVolnoFieldName))
            End Get
        End Property

        Public Const MaxPocDniSCRFieldName As String = "MaxPocDniSCR"
        Public ReadOnly Property MaxPocDniSCR As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.MaxPocDniSCRFieldName))
            End Get
        End Property

        Public Const KratenieNarokuVolnaFieldName As String = "KratenieNarokuVolna"
        Public ReadOnly Property KratenieNarokuVolna As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.KratenieNarokuVolnaFieldName))
            End Get
        End Property

        Public Const ZapocPohotSluzFieldName As String = "ZapocPohotSluz"
        Public ReadOnly Property ZapocPohotSluz As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.ZapocPohotSluzFieldName))
            End Get
        End Property

        Public Const OdpocitatelneMinimumFieldName As String = "OdpocitatelneMinimum"
        Public ReadOnly Property OdpocitatelneMinimum As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.OdpocitatelneMinimumFieldName))
            End Get
        End Property

        ''' <summary>
        ''' The social fund entries are the only ones among that group's settings. UcetSocFondu and
        ''' the SF symbols have none.
        ''' </summary>
        Public Const VyskaSocFonduFieldName As String = "VyskaSocFondu"
        Public ReadOnly Property VyskaSocFondu As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.VyskaSocFonduFieldName))
            End Get
        End Property

        Public Const SposobTvorbySocFonduFieldName As String = "SposobTvorbySocFondu"
        Public ReadOnly Property SposobTvorbySocFondu As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.SposobTvorbySocFonduFieldName))
            End Get
        End Property

        Public Const PriplatokZaVedenieFieldName As String = "PriplatokZaVedenie"
        Public ReadOnly Property PriplatokZaVedenie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.PriplatokZaVedenieFieldName))
            End Get
        End Property

        Public Const PriplatokZaNepodnikanieFieldName As String = "PriplatokZaNepodnikanie"
        Public ReadOnly Property PriplatokZaNepodnikanie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.PriplatokZaNepodnikanieFieldName))
            End Get
        End Property

        Public Const OsobitnyPriplatokFieldName As String = "OsobitnyPriplatok"
        Public ReadOnly Property OsobitnyPriplatok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.OsobitnyPriplatokFieldName))
            End Get
        End Property

        Public Const PriplatokTriednehoUcitelaFieldName As String = "PriplatokTriednehoUcitela"
        Public ReadOnly Property PriplatokTriednehoUcitela As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(
                                           tNastaveniaPamGlobal.FieldsClass.PriplatokTriednehoUcitelaFieldName))
            End Get
        End Property

        Public Const PriplatokKreditovyFieldName As String = "PriplatokKreditovy"
        Public ReadOnly Property PriplatokKreditovy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.PriplatokKreditovyFieldName))
            End Get
        End Property

        Public Const InePriplatkyFieldName As String = "InePriplatky"
        Public ReadOnly Property InePriplatky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.InePriplatkyFieldName))
            End Get
        End Property

        Public Const PremieFieldName As String = "Premie"
        Public ReadOnly Property Premie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.PremieFieldName))
            End Get
        End Property

        Public Const OsobneOhodnotenieFieldName As String = "OsobneOhodnotenie"
        Public ReadOnly Property OsobneOhodnotenie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.OsobneOhodnotenieFieldName))
            End Get
        End Property

        Public Const PriplatokPZaOZFieldName As String = "PriplatokPZaOZ"
        Public ReadOnly Property PriplatokPZaOZ As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.PriplatokPZaOZFieldName))
            End Get
        End Property

        Public Const PriplatokDruhaSmenaFieldName As String = "PriplatokDruhaSmena"
        Public ReadOnly Property PriplatokDruhaSmena As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.PriplatokDruhaSmenaFieldName))
            End Get
        End Property

        Public Const PriplatokNocnaSmenaFieldName As String = "PriplatokNocnaSmena"
        Public ReadOnly Property PriplatokNocnaSmena As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.PriplatokNocnaSmenaFieldName))
            End Get
        End Property

        ''' <summary>
        ''' The meal contribution has an entry only for DoplatokStravnyListok; the other two
        ''' CenaStravnehoNaDen terms must be named as strings.
        ''' </summary>
        Public Const DoplatokStravnyListokFieldName As String = "DoplatokStravnyListok"
        Public ReadOnly Property DoplatokStravnyListok As OperandProperty
            Get
                Return New OperandProperty(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.DoplatokStravnyListokFieldName))
            End Get
        End Property

        Public Const NeplatiGarancnyFondFieldName As String = "NeplatiGarancnyFond"
        Public ReadOnly Property NeplatiGarancnyFond As OperandProperty
            Get
                Return New OperandProperty(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.NeplatiGarancnyFondFieldName))
            End Get
        End Property

        Public Const PreplacatSviatMesMzdFieldName As String = "PreplacatSviatMesMzd"
        Public ReadOnly Property PreplacatSviatMesMzd As OperandProperty
            Get
                Return New OperandProperty(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.PreplacatSviatMesMzdFieldName))
            End Get
        End Property

        Public Const OdpocetNaDietaFieldName As String = "OdpocetNaDieta"
        Public ReadOnly Property OdpocetNaDieta As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.OdpocetNaDietaFieldName))
            End Get
        End Property

        Public Const MinimalnyDVZFieldName As String = "MinimalnyDVZ"
        Public ReadOnly Property MinimalnyDVZ As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.MinimalnyDVZFieldName))
            End Get
        End Property

        Public Const MaximalnyDVZFieldName As String = "MaximalnyDVZ"
        Public ReadOnly Property MaximalnyDVZ As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.MaximalnyDVZFieldName))
            End Get
        End Property

        Public Const NahradaPrijmuNeslMaxVZFieldName As String = "NahradaPrijmuNeslMaxVZ"
        Public ReadOnly Property NahradaPrijmuNeslMaxVZ As OperandProperty
            Get
                Return New OperandProperty(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.NahradaPrijmuNeslMaxVZFieldName))
            End Get
        End Property

        Public Const NahradaPrijmuPrve3DniFieldName As String = "NahradaPrijmuPrve3Dni"
        Public ReadOnly Property NahradaPrijmuPrve3Dni As OperandProperty
            Get
                Return New OperandProperty(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.NahradaPrijmuPrve3DniFieldName))
            End Get
        End Property

        Public Const NahradaPrijmuDalsieDniFieldName As String = "NahradaPrijmuDalsieDni"
        Public ReadOnly Property NahradaPrijmuDalsieDni As OperandProperty
            Get
                Return New OperandProperty(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.NahradaPrijmuDalsieDniFieldName))
            End Get
        End Property

        Public Const NahradaPrijmuPocDniZamFieldName As String = "NahradaPrijmuPocDniZam"
        Public ReadOnly Property NahradaPrijmuPocDniZam As OperandProperty
            Get
                Return New OperandProperty(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.NahradaPrijmuPocDniZamFieldName))
            End Get
        End Property

        Public Const NemocDavkaPrve3DniFieldName As String = "NemocDavkaPrve3Dni"
        Public ReadOnly Property NemocDavkaPrve3Dni As OperandProperty
            Get
                Return New OperandProperty(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.NemocDavkaPrve3DniFieldName))
            End Get
        End Property

        Public Const NemocDavkaDalsieDniFieldName As String = "NemocDavkaDalsieDni"
        Public ReadOnly Property NemocDavkaDalsieDni As OperandProperty
            Get
                Return New OperandProperty(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.NemocDavkaDalsieDniFieldName))
            End Get
        End Property

        Public Const DanovyBonusFieldName As String = "DanovyBonus"
        Public ReadOnly Property DanovyBonus As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.DanovyBonusFieldName))
            End Get
        End Property

        Public Const DanovyBonusMinDanZaklFieldName As String = "DanovyBonusMinDanZakl"
        Public ReadOnly Property DanovyBonusMinDanZakl As OperandProperty
            Get
                Return New OperandProperty(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.DanovyBonusMinDanZaklFieldName))
            End Get
        End Property

        Public Const OslobPoistDo18RokFieldName As String = "OslobPoistDo18Rok"
        Public ReadOnly Property OslobPoistDo18Rok As OperandProperty
            Get
                Return New OperandProperty(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.OslobPoistDo18RokFieldName))
            End Get
        End Property

        Public Const OslobPoistDo26RokFieldName As String = "OslobPoistDo26Rok"
        Public ReadOnly Property OslobPoistDo26Rok As OperandProperty
            Get
                Return New OperandProperty(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.OslobPoistDo26RokFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Returns tOkec's own FieldsClass, so criteria can navigate into the referenced object's
        ''' fields with typed members.
        ''' </summary>
        Public Const OkecFieldName As String = "Okec"
        Public ReadOnly Property Okec As tOkec.FieldsClass
            Get
                Return New tOkec.FieldsClass(GetNestedName(tNastaveniaPamGlobal.FieldsClass.OkecFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Returns the base XPObjectBase.FieldsClass, so nested access through it reaches only
        ''' base-level members.
        ''' </summary>
        Public Const DruhVlastnictvaFieldName As String = "DruhVlastnictva"
        Public ReadOnly Property DruhVlastnictva As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.DruhVlastnictvaFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Same base-level nested access as DruhVlastnictva.
        ''' </summary>
        Public Const OkresFieldName As String = "Okres"
        Public ReadOnly Property Okres As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(tNastaveniaPamGlobal.FieldsClass.OkresFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Typed nested access through tOdvetvie's FieldsClass, like Okec.
        ''' </summary>
        Public Const OdvetvieFieldName As String = "Odvetvie"
        Public ReadOnly Property Odvetvie As tOdvetvie.FieldsClass
            Get
                Return New tOdvetvie.FieldsClass(GetNestedName(tNastaveniaPamGlobal.FieldsClass.OdvetvieFieldName))
            End Get
        End Property

        Public Const TrhVyrobkovFieldName As String = "TrhVyrobkov"
        Public ReadOnly Property TrhVyrobkov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.TrhVyrobkovFieldName))
            End Get
        End Property

        Public Const KolektivnaZmluvaFieldName As String = "KolektivnaZmluva"
        Public ReadOnly Property KolektivnaZmluva As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.KolektivnaZmluvaFieldName))
            End Get
        End Property

        Public Const VyplatnyDenFieldName As String = "VyplatnyDen"
        Public ReadOnly Property VyplatnyDen As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.VyplatnyDenFieldName))
            End Get
        End Property

        ''' <summary>
        ''' The LogString getter always returns an empty string, so in-memory evaluation of this
        ''' operand yields an empty string.
        ''' </summary>
        Public Const LogStringFieldName As String = "LogString"
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.LogStringFieldName))
            End Get
        End Property

        Public Const MaxVyskaOPpreZPFieldName As String = "MaxVyskaOPpreZP"
        Public ReadOnly Property MaxVyskaOPpreZP As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.MaxVyskaOPpreZPFieldName))
            End Get
        End Property

        Public Const MaxVyskaPreDNOFieldName As String = "MaxVyskaPreDNO"
        Public ReadOnly Property MaxVyskaPreDNO As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.MaxVyskaPreDNOFieldName))
            End Get
        End Property

        ''' <summary>
        ''' The attendance entries cover DochadzkovySystem and AdresaImportuDoch only, not
        ''' VyhodnocovatDochadzku.
        ''' </summary>
        Public Const DochadzkovySystemFieldName As String = "DochadzkovySystem"
        Public ReadOnly Property DochadzkovySystem As OperandProperty
            Get
                Return New OperandProperty(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.DochadzkovySystemFieldName))
            End Get
        End Property

        Public Const AdresaImportuDochFieldName As String = "AdresaImportuDoch"
        Public ReadOnly Property AdresaImportuDoch As OperandProperty
            Get
                Return New OperandProperty(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.AdresaImportuDochFieldName))
            End Get
        End Property

        Public Const VariabilnySymbolFieldName As String = "VariabilnySymbol"
        Public ReadOnly Property VariabilnySymbol As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.VariabilnySymbolFieldName))
            End Get
        End Property

        Public Const KonstantnySymbolFieldName As String = "KonstantnySymbol"
        Public ReadOnly Property KonstantnySymbol As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.KonstantnySymbolFieldName))
            End Get
        End Property

        Public Const SpecifickySymbolFieldName As String = "SpecifickySymbol"
        Public ReadOnly Property SpecifickySymbol As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.SpecifickySymbolFieldName))
            End Get
        End Property

        Public Const PoznamkaPrikazuFieldName As String = "PoznamkaPrikazu"
        Public ReadOnly Property PoznamkaPrikazu As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tNastaveniaPamGlobal.FieldsClass.PoznamkaPrikazuFieldName))
            End Get
        End Property

        Public Const FiltrovatSkoncenePPFieldName As String = "FiltrovatSkoncenePP"
        Public ReadOnly Property FiltrovatSkoncenePP As OperandProperty
            Get
                Return New OperandProperty(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.FiltrovatSkoncenePPFieldName))
            End Get
        End Property

        ''' <summary>
        ''' The constant name drops the F of FieldName, but its value is the correct property name
        ''' "PocetMesPreFiltrovaniePP".
        ''' </summary>
        Public Const PocetMesPreFiltrovaniePPieldName As String = "PocetMesPreFiltrovaniePP"
        Public ReadOnly Property PocetMesPreFiltrovaniePP As OperandProperty
            Get
                Return New OperandProperty(
                    GetNestedName(tNastaveniaPamGlobal.FieldsClass.PocetMesPreFiltrovaniePPieldName))
            End Get
        End Property
    End Class

End Class
