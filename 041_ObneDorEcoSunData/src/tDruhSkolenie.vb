' Stores a training kind: a name, a validity in months, a parent training type and two aggregated
' child collections of certificate types and replaced trainings. Each new instance builds its own
' tDruhSkolenieValidator from the session's application data and registers it during construction.
' TypSkolenia pairs with tTypSkolenie.DruhySkolenia through the shared association name, so XPO
' keeps both ends in step when the reference changes. DajDieta looks up a certificate type by
' name, but runs the query only when one of this record's own children carries that name.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.Mail), NazovTabulkyAttribute("Druh školenia", "Druh školenia"), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tDruhSkolenie
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared, so one form type serves the whole class rather than each record.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' A new validator is created on every construction and passed through
    ''' ValidatorGlobal.PridajValidator, and whatever that returns is attached with InitValidator.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Tu nevolajte inicializačnú metódu. Pridajte prosím vlastný inicializačný kód do metódy AfterConstruction.

        InitValidator(ValidatorGlobal.PridajValidator(New tDruhSkolenieValidator(session.AplikaciaData)))
    End Sub

    Private _platnost As Integer
    Private _nazov As String

    <DXDisplayName(GetType(tDruhSkolenie), "EcoSunDataRes", NameOf(Nazov), "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue stores the value and raises XPO change notification, so the unit of
            ' work sees the edit; writing _nazov directly would bypass that.
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' The display key PlatnostVMesiacoch marks the value as a count of months; no range is
    ''' enforced in this class.
    ''' </summary>
    <DXDisplayName(GetType(tDruhSkolenie), "EcoSunDataRes", "PlatnostVMesiacoch", "Platnosť v mesiacoch")>
    Public Property Platnost() As Integer
        Get
            Return _platnost
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Platnost), _platnost, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDruhSkolenie), "EcoSunDataRes", NameOf(LogString), "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is just the name, so it is Nothing while no name is set.
            Return Nazov
        End Get
    End Property

#Region "Akcie tlacidlo"
#End Region

#Region "Functions"
#End Region

#Region "Associations"

    Private _typSkolenia As tTypSkolenie
    <DXDisplayName(GetType(tDruhSkolenie), "EcoSunDataRes", NameOf(TypSkolenia), "Typ školenia")>
    <DevExpress.Xpo.Association("TypSkolenia-DruhySkolenia")>
    Public Property TypSkolenia() As tTypSkolenie
        Get
            Return _typSkolenia
        End Get
        Set(ByVal value As tTypSkolenie)
            ' Assigning through SetPropertyValue lets XPO update both ends of the association: the
            ' record leaves the old type's DruhySkolenia and joins the new one.
            SetPropertyValue(NameOf(TypSkolenia), _typSkolenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes XPO delete these children together with this record. The DirectCast below
    ''' needs GetCollection to return an XPCollectionSun, otherwise it throws InvalidCastException.
    ''' </summary>
    <DXDisplayName(GetType(tDruhSkolenie), "EcoSunDataRes", NameOf(TypyOsvedceni), "Typy osvedčení")>
    <DevExpress.Xpo.Association("DruhSkolenia-TypyOsvedcenia", GetType(tTypOsvedcenie)), DevExpress.Xpo.Aggregated()> Public ReadOnly Property TypyOsvedceni As XPCollectionSun
        Get
            Return DirectCast(GetCollection(NameOf(TypyOsvedceni)), XPCollectionSun)
        End Get
    End Property

    <DXDisplayName(GetType(tDruhSkolenie), "EcoSunDataRes", NameOf(NahradzaSkolenia), "Nahrádza školenia")>
    <DevExpress.Xpo.Association("DruhSkolenia1-NahradzaSkolenia", GetType(tNahradzaSkolenie)), DevExpress.Xpo.Aggregated()> Public ReadOnly Property NahradzaSkolenia As XPCollectionSun
        Get
            Return DirectCast(GetCollection(NameOf(NahradzaSkolenia)), XPCollectionSun)
        End Get
    End Property
#End Region

#Region " Funkcia vracia objekt 1:N"
    ''' <summary>
    ''' Returns Nothing at once for String.Empty. Otherwise it scans the loaded TypyOsvedceni for a
    ''' matching Nazov, and only on a hit queries the unit of work.
    ''' </summary>
    Public Function DajDieta(ByVal nazovDietata As String) As tTypOsvedcenie
        Dim lNazov As String = nazovDietata
        Dim lnahrada As tTypOsvedcenie = Nothing
        If lNazov Is String.Empty Then
            Return lnahrada
        End If

        ' VB string = is case-sensitive under the default Option Compare Binary and treats Nothing
        ' as equal to an empty string; for example, a child named "Zvárač" does not match
        ' "zvárač", so Nothing is returned.
        If TypyOsvedceni.Cast(Of tTypOsvedcenie).Any(Function(x) x.Nazov = lNazov) Then
            ' The criterion matches on Nazov alone; the collection scan only decides whether this
            ' query runs.
            lnahrada = Uow.FindObject(Of tTypOsvedcenie)(CriteriaOperator.Parse($"{NameOf(tTypOsvedcenie.Nazov)} = ?", lNazov))
        End If
        Return lnahrada
    End Function
#End Region

End Class
