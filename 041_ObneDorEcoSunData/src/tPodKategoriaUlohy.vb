' Defines a task subcategory holding a name of at most 30 characters and a reference to its parent
' tKategoriaUlohy. That reference is the single-object end of the association exposed as the
' aggregated tKategoriaUlohy.PodKategoria collection, so these records are deleted together with
' their category.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.EcoSunAdmin), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("Podkategória úlohy", "Podkategórie úlohy")>
Public Class tPodKategoriaUlohy
    Inherits XpoEcoSun


    <Association("KategoriaUlohy-PodKategoria", GetType(tOrganizacia))>
    <DXDisplayName(GetType(tPodKategoriaUlohy), "EcoSunDataRes", "KategoriaUlohy", "Kategoria úlohy")>
    Public Property KategoriaUlohy As tKategoriaUlohy


    <Size(30), ShowInGrid()>
    <DXDisplayName(GetType(tPodKategoriaUlohy), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String


    <DXDisplayName(GetType(tPodKategoriaUlohy), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns the name, or Nothing when none is set.
            Return Me.Nazov
        End Get
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

End Class
