' Holds one predefined entry of the remuneration scheme for an employment relationship, valid
' between two dates, with salary category, practice, entered points and a note, persisted through
' XPO in the session's unit of work. Points earned from evaluations come from the shared function
' DajBodyZHodnotenia. It takes the newest tPamHodnotenie of the relationship that starts on or
' before the entry's start date and sums the points of its factors. The BodyHodnotenie getter runs
' it on every read, and the function may overwrite Body, so reading computed points can change
' stored data.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

'''<summary><para lang="sk">Preddefinovaný zápis do sústavy odmeňovania</para></summary>
Public Class tPamOdmenovanie
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared by every instance and marked NonPersistent, so these Type values live only in memory
    ''' and never reach the table.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Private _platiOd As Date
    Private _platiDo As Date
    Private _platovaKategoria As tPamPlatovaKategoria
    Private _praxZamestnanca As Integer
    Private _body As Decimal
    Private _poznamka As String
    Private _pracovnyPomer As tPamPracovnyPomer
    Private _zdrojHodnotenie As tPamHodnotenie
#Region "   Standard Funktionalita"
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Identifies the record in logs by its start date as day.month.four-digit year; an unset
    ''' PlatiOd prints as 01.01.0001.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return PlatiOd.ToString("dd.MM.yyyy")
        End Get
    End Property
#End Region
#Region "   Vlastnosti"
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOdmenovanie), "EcoSunDataRes", "PlatiOd", "Platí OD")>
    Public Property PlatiOd As Date
        Get
            Return _platiOd
        End Get
        Set(value As Date)
            ' SetPropertyValue stores the value and raises change notification under the given
            ' name, which marks the object modified in its session.
            SetPropertyValue(Of Date)("PlatiOd", _platiOd, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOdmenovanie), "EcoSunDataRes", "PlatiDo", "Platí DO")>
    Public Property PlatiDo As Date
        Get
            Return _platiDo
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("PlatiDo", _platiDo, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOdmenovanie), "EcoSunDataRes", "PlatovaKategoria", "Platová kategória")>
    Public Property PlatovaKategoria As tPamPlatovaKategoria
        Get
            Return _platovaKategoria
        End Get
        Set(value As tPamPlatovaKategoria)
            SetPropertyValue(Of tPamPlatovaKategoria)("PlatovaKategoria", _platovaKategoria, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOdmenovanie), "EcoSunDataRes", "PraxZamestnanca", "Prax zamestnanca")>
    Public Property PraxZamestnanca As Integer
        Get
            Return _praxZamestnanca
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PraxZamestnanca", _praxZamestnanca, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tPamOdmenovanie), "EcoSunDataRes", "Body", "Body zadané")>
    Public Property Body As Decimal
        Get
            Return _body
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Body", _body, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tPamOdmenovanie), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Poznamka", _poznamka, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOdmenovanie), "EcoSunDataRes", "BodyHodnotenie", "Body z hodnotenia")>
    Public ReadOnly Property BodyHodnotenie As Decimal
        Get
            ' The function takes the relationship ByRef, so a local is passed and then written
            ' back through the setter.
            Dim in_PracPomer = Me.PracovnyPomer
            Dim retVal = DajBodyZHodnotenia(Me, Uow, Me.PlatiOd, Me.PlatiDo, in_PracPomer)
            Me.PracovnyPomer = in_PracPomer
            Return retVal
        End Get
    End Property
    ''' <summary>
    ''' Pairs with the collection on tPamPracovnyPomer declared under the same association name, so
    ''' XPO keeps both sides in step.
    ''' </summary>
    <Association("PracovnyPomer-Odmenovanie", GetType(tPamPracovnyPomer))>
    <DXDisplayName(GetType(tPamMzdove), "EcoSunDataRes", "PracovnyPomer", "Pracovný pomer")>
    Public Property PracovnyPomer As tPamPracovnyPomer
        Get
            Return _pracovnyPomer
        End Get
        Set(value As tPamPracovnyPomer)
            SetPropertyValue(Of tPamPracovnyPomer)("PracovnyPomer", _pracovnyPomer, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPamOdmenovanie), "EcoSunDataRes", "ZdrojHodnotenie", "Zdrojové hodnotenie")>
    Public Property ZdrojHodnotenie As tPamHodnotenie
        Get
            Return _zdrojHodnotenie
        End Get
        Set(value As tPamHodnotenie)
            SetPropertyValue(Of tPamHodnotenie)("ZdrojHodnotenie", _zdrojHodnotenie, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Returns 0 when no relationship is given, when no evaluation starts on or before the date, or
    ''' when the newest one has no factors; factors without a linked Hodnotenie add nothing.
    ''' </summary>
    Public Shared Function DajBodyZHodnotenia(ByRef in_Odmenovanie As tPamOdmenovanie, ByRef in_Uow As UnitOfWorkEcoSun, ByVal in_PlatiOd As Date, ByVal in_PlatiDo As Date, ByRef in_PracovnyPomer As tPamPracovnyPomer) As Decimal
        Dim retVal As Decimal = 0
        If in_PracovnyPomer Is Nothing Then Return 0
        ' An unset start date (the Date default) falls back to the first day of the current
        ' period, with the year from ROT.AppRok.Rok and the month from ROT.Obdobie, which must be
        ' 1 to 12.
        If IsDBNull(in_PlatiOd) OrElse in_PlatiOd = Nothing Then in_PlatiOd = New Date(in_Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger, in_Uow.AplikaciaDataEcoSun.ROT.Obdobie, 1)

        Dim Filter As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tPamHodnotenie.PracovnyPomer)}=? And {NameOf(tPamHodnotenie.PlatiOd)}<=?", in_PracovnyPomer.Oid, in_PlatiOd)
        ' Descending PlatiOd puts the evaluation in force first: with evaluations starting in
        ' months 1, 3 and 6 and reference month 4, months 3 and 1 match and month 3 is used.
        Dim lst As New XPCollectionSun(Of tPamHodnotenie)(in_Uow, Filter, New SortProperty(NameOf(tPamHodnotenie.PlatiOd), DevExpress.Xpo.DB.SortingDirection.Descending))

        If lst.Count > 0 Then
            Dim lstVah As XPCollectionSun = lst.Object(0).Faktory
            If lstVah.Count > 0 Then
                For Each vaha As tPamHodnotenieFaktory In lstVah
                    If vaha.Hodnotenie IsNot Nothing Then
                        retVal += vaha.Hodnotenie.Body
                    End If
                Next
            End If
        End If

        ' A hand-entered Body survives: Body 0 with sum 7.5 becomes 7.5, Body 5 with sum 7.5 stays
        ' 5.
        If in_Odmenovanie.Body = 0 OrElse in_Odmenovanie.Body = retVal Then in_Odmenovanie.Body = retVal
        Return retVal

    End Function

End Class
