' Defines the task-category code list as a persistent XPO record with a row order and a name of at
' most 30 characters, and owns its tPodKategoriaUlohy records through the aggregated PodKategoria
' collection. That collection pairs with tPodKategoriaUlohy.KategoriaUlohy by the association
' name, so both ends must keep the same name. No save or delete logic is added here.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), Aplikacia(eAplikaciaTyp.EcoSunAdmin), NazovTabulky("Kategória úlohy", "Kategórie úlohy")>
Public Class tKategoriaUlohy
    Inherits XpoEcoSun
    Implements iPoradie


    <Indexed> <DXDisplayName(GetType(tKategoriaUlohy), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")> <GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku

    <Size(30), ShowInGrid()>
    <DXDisplayName(GetType(tKategoriaUlohy), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String

    ''' <summary>
    ''' Aggregated makes XPO delete the subcategories along with their category, while
    ''' ShowInGrid(InGrid.Nie) keeps the collection out of grid columns.
    ''' </summary>
    <DevExpress.Xpo.Aggregated,
     DevExpress.Xpo.Association("KategoriaUlohy-PodKategoria", GetType(tPodKategoriaUlohy))>
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tKategoriaUlohy), "EcoSunDataRes", "PodKategoria", "Podkategória")>
    Public ReadOnly Property PodKategoria As XPCollectionSun
        Get
            ' XPO resolves the collection by property name, so the string must match the property
            ' name exactly.
            Return CType(GetCollection("PodKategoria"), XPCollectionSun)
        End Get
    End Property

    <DXDisplayName(GetType(tKategoriaUlohy), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Nazov
        End Get
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

End Class
