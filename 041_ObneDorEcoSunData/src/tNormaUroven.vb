' Defines a simple lookup of norm levels, each with a code and a name, persisted by XPO and logged
' by its name. A read-only label combines both through an alias expression that XPO evaluates, so
' it needs no backing field.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.My.Resources
Imports Fw = ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Fw.Data.Aplikacia(eAplikaciaTyp.FwEcoSun),
    Fw.Data.TypTabulky(Fw.Data.TypTabulkyAttribute.Ciselnik.JednoduchyCiselnik),
    Fw.Data.NazovTabulky("Úroveň normy", "Úrovne noriem")>
Public Class tNormaUroven
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#Region "members"
    <DXDisplayNameAttribute(GetType(tNormaUroven), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String

    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayNameAttribute(GetType(tNormaUroven), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String

    ''' <summary>
    ''' Puts the code first, then a space, then the name, so code "B" with name "Basic" yields "B
    ''' Basic".
    ''' </summary>
    <PersistentAlias("Kod+' '+Nazov")>
    <DXDisplayNameAttribute(GetType(tPracaTrieda), "EcoSunDataRes", "NazovKod", "Nazov+Kod")>
    Public ReadOnly Property NazovKod As String
        Get
            Return EvaluateAlias("NazovKod")
        End Get
    End Property
#End Region

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

End Class
