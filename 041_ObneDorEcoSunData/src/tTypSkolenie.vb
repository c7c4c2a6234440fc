' Stores a training type with a name and an aggregated collection of the training kinds that
' belong to it. The collection is paired with tDruhSkolenie.TypSkolenia by the association name.
' Construction registers a fresh tTypSkolenieValidator built from the session's application data.
' DajDieta finds a training kind by name, querying only when one of this type's own kinds has that
' name.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.Mail), NazovTabulkyAttribute("Typ školenia", "Typ školenia"), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tTypSkolenie
    Inherits XpoEcoSun

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' Each construction creates and registers its own validator instance through ValidatorGlobal
    ''' and InitValidator.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Tu nevolajte inicializačnú metódu. Pridajte prosím vlastný inicializačný kód do metódy AfterConstruction.

        InitValidator(ValidatorGlobal.PridajValidator(New tTypSkolenieValidator(session.AplikaciaData)))

    End Sub

    Private _nazov As String

    <DXDisplayName(GetType(tTypSkolenie), "EcoSunDataRes", NameOf(Nazov), "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTypSkolenie), "EcoSunDataRes", NameOf(LogString), "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    ''' <summary>
    ''' Aggregated means that deleting this type deletes its training kinds too. The DirectCast
    ''' below needs GetCollection to return an XPCollectionSun, otherwise it throws
    ''' InvalidCastException.
    ''' </summary>
    <DXDisplayName(GetType(tTypSkolenie), "EcoSunDataRes", "DruhySkoleni", "Druhy školení")>
    <DevExpress.Xpo.Association("TypSkolenia-DruhySkolenia", GetType(tDruhSkolenie)), DevExpress.Xpo.Aggregated()> Public ReadOnly Property DruhySkolenia As XPCollectionSun
        Get
            Return DirectCast(GetCollection(NameOf(DruhySkolenia)), XPCollectionSun)
        End Get
    End Property

#Region " Funkcia vracia objekt 1:N"
    Public Function DajDieta(ByVal nazovDietata As String) As tDruhSkolenie
        Dim lNazov As String = nazovDietata
        Dim lnahrada As tDruhSkolenie = Nothing
        ' Nothing is not String.Empty, so it goes on to the scan, where VB = treats it as equal to
        ' a child whose name is empty or missing.
        If lNazov Is String.Empty Then
            Return lnahrada
        End If

        If DruhySkolenia.Cast(Of tDruhSkolenie).Any(Function(x) x.Nazov = lNazov) Then
            ' The criterion uses the name only; the first match found by FindObject is returned.
            lnahrada = Uow.FindObject(Of tDruhSkolenie)(CriteriaOperator.Parse($"{NameOf(tDruhSkolenie.Nazov)} = ?", lNazov))
        End If
        Return lnahrada
    End Function
#End Region

End Class
