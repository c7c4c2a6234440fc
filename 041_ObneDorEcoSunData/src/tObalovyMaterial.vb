' Persistent code-list entry with a name and four levels, each level typed by its own enum. Every
' property follows one pattern: a private backing field, read directly by the getter and written
' through SetPropertyValue under the property's own name, so change tracking stays with the base
' class. The four levels are stored independently, and nothing here ties one level's value to
' another's. Its LogString yields an empty string, so its log entries carry no descriptive text.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Win)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("Obalový materiál", "Obalové materiály")>
Public Class tObalovyMaterial
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Private _nazov As String
    <DXDisplayName(GetType(tObalovyMaterial), "EcoSunDataRes", NameOf(tObalovyMaterial.Nazov), "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            ' The name string passed to SetPropertyValue must match the property name, because it
            ' identifies which member changed.
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property
    Private _uroven1 As eObalMatUroven1
    <DXDisplayName(GetType(tObalovyMaterial), "EcoSunDataRes", NameOf(tObalovyMaterial.Uroven1), "Úroveň 1")>
    Public Property Uroven1 As eObalMatUroven1
        Get
            Return _uroven1
        End Get
        Set(value As eObalMatUroven1)
            SetPropertyValue("Uroven1", _uroven1, value)
        End Set
    End Property
    Private _uroven2 As eObalMatUroven2
    <DXDisplayName(GetType(tObalovyMaterial), "EcoSunDataRes", NameOf(tObalovyMaterial.Uroven2), "Úroveň 2")>
    Public Property Uroven2 As eObalMatUroven2
        Get
            Return _uroven2
        End Get
        Set(value As eObalMatUroven2)
            SetPropertyValue("Uroven2", _uroven2, value)
        End Set
    End Property
    Private _uroven3 As eObalMatUroven3
    <DXDisplayName(GetType(tObalovyMaterial), "EcoSunDataRes", NameOf(tObalovyMaterial.Uroven3), "Úroveň 3")>
    Public Property Uroven3 As eObalMatUroven3
        Get
            Return _uroven3
        End Get
        Set(value As eObalMatUroven3)
            SetPropertyValue("Uroven3", _uroven3, value)
        End Set
    End Property
    Private _uroven4 As eObalMatUroven4
    <DXDisplayName(GetType(tObalovyMaterial), "EcoSunDataRes", NameOf(tObalovyMaterial.Uroven4), "Úroveň 4")>
    Public Property Uroven4 As eObalMatUroven4
        Get
            Return _uroven4
        End Get
        Set(value As eObalMatUroven4)
            SetPropertyValue("Uroven4", _uroven4, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string rather than Nazov, so neither the name nor any level appears
            ' in this entry's log text.
            Return String.Empty
        End Get
    End Property

End Class
