' Defines a category kind for day-plan items, stored in the table of its base tKategoriaPosty. It
' adds an HS reference and an owned collection of tPodKategoriaDennyPlanPol items, whose Guids
' tDennyPlanPol stores in PodKategorie.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<MapInheritance(MapInheritanceType.ParentTable)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano)>
<NazovTabulky("Kategória úlohy denného plánu", "Kategórie úloh denného plánu")>
Public Class tKategoriaDennyPlanPol
    Inherits tKategoriaPosty

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#Region "Vlastnosti"
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _hs As tHS
    <ComponentModel.DXDisplayName(GetType(tKategoriaDennyPlanPol), "EcoSunDataRes", "HS", "Hospodárske stredisko")>
    Public Property HS As tHS
        Get
            Return _hs
        End Get
        Set(value As tHS)
            SetPropertyValue("HS", _hs, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes XPO treat the subcategories as parts of this category, so they are deleted
    ''' together with it. The association name must match the reference declared on
    ''' tPodKategoriaDennyPlanPol.
    ''' </summary>
    <Aggregated, Association("KategoriaDP-PodKategoriaDP", GetType(tPodKategoriaDennyPlanPol))>
    Public ReadOnly Property PodKategorieDennyPlanPol As XPCollectionSun
        Get
            ' DirectCast throws InvalidCastException if the returned collection is not an
            ' XPCollectionSun.
            Return DirectCast(GetCollection("PodKategorieDennyPlanPol"), XPCollectionSun)
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string, so this kind adds no descriptive text.
            Return String.Empty
        End Get
    End Property

#End Region

End Class
