' Defines a simple lookup record of a named service coefficient, stored through XPO in a
' UnitOfWorkEcoSun session. Besides its two stored values it exposes a computed label that XPO
' evaluates from an alias expression, and it logs itself by its name.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.My.Resources
Imports Fw = ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Fw.Data.Aplikacia(eAplikaciaTyp.FwEcoSun),
    Fw.Data.TypTabulky(Fw.Data.TypTabulkyAttribute.Ciselnik.JednoduchyCiselnik),
    Fw.Data.NazovTabulky("Koeficient obsluhy", "Koeficienty obsluhy")>
Public Class tKoeficientObsluhy
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#Region "members"
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayNameAttribute(GetType(tNormaUroven), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String

    Public Property Koeficient As Decimal

    ''' <summary>
    ''' XPO evaluates this expression and returns the name followed by the coefficient in
    ''' parentheses. Because it is an alias, the label needs no backing field and can also be used
    ''' in queries.
    ''' </summary>
    <PersistentAlias("Nazov+' ('+ToStr(Koeficient)+')'")>
    <DXDisplayNameAttribute(GetType(tPracaTrieda), "EcoSunDataRes", "NazovKoeficient", "Názov+Koeficient")>
    Public ReadOnly Property NazovKoeficient As String
        Get
            Return EvaluateAlias("NazovKoeficient")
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
