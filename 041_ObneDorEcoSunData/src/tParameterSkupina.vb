' Defines a named group of parameters that owns its tParameterPolozka items through an aggregated
' one-to-many association. The constructor registers a tParameterSkupinaValidator on each
' instance.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel

<TypTabulky(TypTabulkyAttribute.Ciselnik.ciCiselnik)>
<Aplikacia(eAplikaciaTyp.EcoSun_Kancel)>
Public Class tParameterSkupina
    Inherits XpoEcoSun

    Private _nazov As String

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tParameterSkupinaValidator))
    End Sub

    <DXDisplayName(GetType(tKatalogParameter), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Because the collection is aggregated, XPO treats the items as part of the group, so deleting
    ''' a group also deletes its parameters.
    ''' </summary>
    <Aggregated, Association("ParameterPolozka-ParameterSkupina", GetType(tParameterPolozka))>
    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "Parametre", "Parametre")>
    Public ReadOnly Property Parametre As XPCollectionSun(Of tParameterPolozka)
        Get
            Return DirectCast(GetCollection(Of tParameterPolozka)("Parametre"), XPCollectionSun(Of tParameterPolozka))
        End Get
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Always returns an empty string, so group changes are logged without the group name.
            Return ""
        End Get
    End Property
End Class
