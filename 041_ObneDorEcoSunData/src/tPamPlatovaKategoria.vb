' Persists a tPamPlatovaKategoria record through XPO: a code and a name, paired OD and DO decimal
' values for the base points and four further point groups, OD and DO values for Odmena, and two
' unlimited-length texts. Every stored setter goes through SetPropertyValue so the owning unit of
' work sees the change. BodySpoluOD and BodySpoluDO are persistent aliases that add the five OD or
' the five DO values, in an expression XPO can also use in criteria. MzdoveNaroky is kept in a
' delayed property and loaded only when read. On first read, PracovnePomery collects the
' tPamPracovnyPomer objects of the tPamOdmenovanie rows that point at this record and are valid in
' the session's current month, then keeps that list for later reads.
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Utils
Imports System.Xml.Serialization
Imports DevExpress.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Linq.Helpers

<Aplikacia(eAplikaciaTyp.PAM),TypTabulky(TypTabulkyAttribute.Ciselnik.Slovnikovy),NazovTabulky("Platová kategória","Platové kategórie")>
Public Class tPamPlatovaKategoria
    Inherits XpoEcoSun
    ''' <summary>
    ''' Shared by all instances and kept out of the table by NonPersistent; it holds a form Type,
    ''' not record data.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
	
	Dim _kodKategorie As string
	<ShowInGrid, DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "KodKategorie", "Kód kategórie")> Public Property KodKategorie() As string
		Get
			Return _kodKategorie
		End Get
		Set
			' SetPropertyValue stores the value in the backing field and raises XPO's change
			' notification under the given name, so the unit of work marks the object modified.
			' NameOf keeps that name in step with the property if it is renamed, and the other
			' setters follow the same pattern.
			SetPropertyValue(Of string)(NameOf(KodKategorie), _kodKategorie, Value)
		End Set
	End Property

	Dim _nazovKategorie As string
	<ShowInGrid, DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "NazovKategorie", "Názov kategórie")> Public Property NazovKategorie() As string
		Get
			Return _nazovKategorie
		End Get
		Set
			SetPropertyValue(Of string)(NameOf(NazovKategorie), _nazovKategorie, Value)
		End Set
	End Property

	Dim _bodyOD As decimal
	<ShowInGrid, DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "BodyOD", "Spolu body OD")> Public Property BodyOD() As decimal
		Get
			Return _bodyOD
		End Get
		Set
			SetPropertyValue(Of decimal)(NameOf(BodyOD), _bodyOD, Value)
		End Set
	End Property

    Dim _bodyDO As decimal
    <ShowInGrid, DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "BodyDO", "Spolu body DO")> Public Property BodyDO() As decimal
        Get
            Return _bodyDO
        End Get
        Set
            SetPropertyValue(Of decimal)(NameOf(BodyDO), _bodyDO, Value)
        End Set
    End Property

	''' <summary>
	''' XPO evaluates the alias text, so it names properties as strings, and renaming any of the
	''' five summed properties without editing this string breaks the alias. With BodyOD 10,
	''' ZlozitostBodyOD 5, ZodpovednostBodyOD 3, NarocnostBodyOD 2 and PracPodmBodyOD 1, BodySpoluOD
	''' is 21.
	''' </summary>
	<PersistentAlias("BodyOD+ZlozitostBodyOD+ZodpovednostBodyOD+NarocnostBodyOD+PracPodmBodyOD"), ShowInGrid>
	<DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "BodySpoluOD", "Spolu body OD")> 
	Public ReadOnly Property BodySpoluOD() As decimal
		Get
			' EvaluateAlias computes the aliased expression from the object's current values, and
			' CDec turns the returned object into Decimal.
			return CDec(EvaluateAlias("BodySpoluOD"))
		End Get
	End Property

	''' <summary>
	''' Same sum as BodySpoluOD, taken over the five DO counterparts; the name passed to
	''' EvaluateAlias below must match this property.
	''' </summary>
	<PersistentAlias("BodyDO+ZlozitostBodyDO+ZodpovednostBodyDO+NarocnostBodyDO+PracPodmBodyDO"), ShowInGrid>
	<DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "BodySpoluDO", "Spolu body DO")>
	Public ReadOnly Property BodySpoluDO() As decimal
		Get
			return CDec(EvaluateAlias("BodySpoluDO"))
		End Get
	End Property

    Dim _zlozitostBodyOD As decimal
    <ShowInGrid, DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "ZlozitostBodyOD", "Zložitosť body OD")> Public Property ZlozitostBodyOD() As decimal
        Get
            Return _zlozitostBodyOD
        End Get
        Set
            SetPropertyValue(Of decimal)(NameOf(ZlozitostBodyOD), _zlozitostBodyOD, Value)
        End Set
    End Property

    Dim _zlozitostBodyDO As decimal
    <ShowInGrid, DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "ZlozitostBodyDO", "Zložitosť body DO")> Public Property ZlozitostBodyDO() As decimal
        Get
            Return _zlozitostBodyDO
        End Get
        Set
            SetPropertyValue(Of decimal)(NameOf(ZlozitostBodyDO), _zlozitostBodyDO, Value)
        End Set
    End Property

    Dim _zodpovednostBodyOD As decimal
    <ShowInGrid, DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "ZodpovednostBodyOD", "Zodpovednosť body OD")> Public Property ZodpovednostBodyOD() As decimal
        Get
            Return _zodpovednostBodyOD
        End Get
        Set
            SetPropertyValue(Of decimal)(NameOf(ZodpovednostBodyOD), _zodpovednostBodyOD, Value)
        End Set
    End Property

    Dim _zodpovednostBodyDO As decimal
    <ShowInGrid, DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "ZodpovednostBodyDO", "Zodpovednosť body DO")> Public Property ZodpovednostBodyDO() As decimal
        Get
            Return _zodpovednostBodyDO
        End Get
        Set
            SetPropertyValue(Of decimal)(NameOf(ZodpovednostBodyDO), _zodpovednostBodyDO, Value)
        End Set
    End Property

    Dim _narocnostBodyOD As decimal
    <ShowInGrid, DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "NarocnostBodyOD", "Náročnosť body OD")> Public Property NarocnostBodyOD() As decimal
        Get
            Return _narocnostBodyOD
        End Get
        Set
            SetPropertyValue(Of decimal)(NameOf(NarocnostBodyOD), _narocnostBodyOD, Value)
        End Set
    End Property

    Dim _narocnostBodyDO As decimal
    <ShowInGrid, DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "NarocnostBodyDO", "Náročnosť body DO")> Public Property NarocnostBodyDO() As decimal
        Get
            Return _narocnostBodyDO
        End Get
        Set
            SetPropertyValue(Of decimal)(NameOf(NarocnostBodyDO), _narocnostBodyDO, Value)
        End Set
    End Property

    Dim _pracPodmBodyOD As decimal
    <ShowInGrid, DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "PracPodmBodyOD", "Prac. podmiemnky body OD")> Public Property PracPodmBodyOD() As decimal
        Get
            Return _pracPodmBodyOD
        End Get
        Set
            SetPropertyValue(Of decimal)(NameOf(PracPodmBodyOD), _pracPodmBodyOD, Value)
        End Set
    End Property

    Dim _pracPodmBodyDO As decimal
    <ShowInGrid, DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "PracPodmBodyDO", "Prac. podmiemnky body DO")> Public Property PracPodmBodyDO() As decimal
        Get
            Return _pracPodmBodyDO
        End Get
        Set
            SetPropertyValue(Of decimal)(NameOf(PracPodmBodyDO), _pracPodmBodyDO, Value)
        End Set
    End Property

    Dim _odmenaOD As decimal
    <ShowInGrid, DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "OdmenaOD", "Odmena OD")> Public Property OdmenaOD() As decimal
        Get
            Return _odmenaOD
        End Get
        Set
            SetPropertyValue(Of decimal)(NameOf(OdmenaOD), _odmenaOD, Value)
        End Set
    End Property

    Dim _odmenaDO As decimal
    <ShowInGrid, DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "OdmenaDO", "Odmena DO")> Public Property OdmenaDO() As decimal
        Get
            Return _odmenaDO
        End Get
        Set
            SetPropertyValue(Of decimal)(NameOf(OdmenaDO), _odmenaDO, Value)
        End Set
    End Property

    Dim _charakteristika As String
    <Size(-1), ShowInGrid, DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "Charakteristika", "Charakeristika")> 
    Public Property Charakteristika() As string
        Get
            Return _charakteristika
        End Get
        Set(ByVal value As string)
            SetPropertyValue(Of string)(NameOf(Charakteristika), _charakteristika, value)
        End Set
    End Property

    ''' <summary>
    ''' The delayed property keeps MzdoveNaroky apart from the other columns so XPO fetches it only
    ''' when first read; the string in DelayedAttribute must name this field exactly.
    ''' </summary>
    Dim _mzdoveNaroky As XPDelayedProperty = New XPDelayedProperty
    <DelayedAttribute("_mzdoveNaroky"), Size(-1), DXDisplayName(GetType(tPamPlatovaKategoria), "EcoSunDataRes", "MzdoveNaroky", "Mzdové nároky"), ShowInGrid>
    Public Property MzdoveNaroky As String
        Get
            Return CStr(_mzdoveNaroky.Value)
        End Get
        Set(value As String)
            _mzdoveNaroky.Value = value
        End Set
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Cache for PracovnePomery. It stays Nothing until the first read and is reused afterwards, so
    ''' later changes to tPamOdmenovanie rows or to the session's period are not reflected on this
    ''' instance.
    ''' </summary>
    Dim _PracovnePomery As XPCollectionSun(Of tPamPracovnyPomer)
    <DevExpress.Xpo.MemberDesignTimeVisibility(True), VisibleForReport, DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "PracovnePomery", "Pracovné pomery")>
    Public ReadOnly Property PracovnePomery() As XPCollectionSun(Of tPamPracovnyPomer)
        Get
            If _PracovnePomery Is Nothing Then
                ' The collection is created on the object's unit of work and then filled from the
                ' query results below, rather than loaded by criteria.
                Dim pracovnePomeryKolekcia As XPCollectionSun(Of tPamPracovnyPomer) = New XPCollectionSun(Of tPamPracovnyPomer)(Uow, False)
                Dim pp As List(Of tPamPracovnyPomer) = New List(Of tPamPracovnyPomer)

                Dim datumDatum As Date
                Dim datumDatumDo As Date
                ' The window is one calendar month of the session's current period, with the year
                ' taken from ROT.AppRok.Rok and the month from ROT.Obdobie. Obdobie must therefore
                ' be 1 to 12, or the Date constructor throws.
                datumDatum = New Date(Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger(), Uow.AplikaciaDataEcoSun.ROT.Obdobie, 1)
                ' Adding one month and stepping back one day gives the month's last day: for
                ' Obdobie 2 this is day 29 in a leap year and day 28 otherwise.
                datumDatumDo = datumDatum.AddMonths(1).AddDays(-1)

                Dim qPOD As XPQuery(Of tPamOdmenovanie) = New XPQuery(Of tPamOdmenovanie)(Uow)
                ' A tPamOdmenovanie row counts when it starts no later than the month's last day,
                ' has either an empty PlatiDo or one no earlier than the month's first day, and
                ' points at this record by Oid. In other words, its validity overlaps the month.
                qPOD = From x In qPOD Where x.PlatiOd <= datumDatumDo AndAlso (String.IsNullOrEmpty(x.PlatiDo.ToString()) OrElse x.PlatiDo >= datumDatum) AndAlso x.PlatovaKategoria.Oid = Me.Oid

                ' Each matching row adds its PracovnyPomer, so one tPamPracovnyPomer appears once
                ' for every matching row. The Count check only skips the loop when nothing
                ' matches.
                If qPOD.Count > 0 Then
                    For Each pod In qPOD
                        pp.Add(pod.PracovnyPomer)
                    Next
                End If

                pracovnePomeryKolekcia.AddRange(pp)
                ' The cache is stored only after the collection is complete, so an exception in
                ' the query leaves it Nothing and the next read tries again.
                _PracovnePomery = pracovnePomeryKolekcia
            End If
            Return _PracovnePomery
        End Get
    End Property

End Class
