' Defines a maintenance type as a subtype of tTypAktivity, stored in the parent type's table. It
' hides the base Zariadenie and SkupinaZariadeni with its own tracked properties. When saved with
' application logic enabled, it marks itself with the CMMS flag.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

<Aplikacia(eAplikaciaTyp.DoprPorHodnot)>
<MapInheritance(MapInheritanceType.ParentTable)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.CiselnikRocny)>
<NazovTabulky("Typ údržby", "Typy údržby")>
Public Class tTypUdrzby
    Inherits tTypAktivity

    <NonPersistent()>
    Public Shared EditForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _Zariadenie As tZariadenie
    <ShowInGrid(InGrid.Nezobrazit)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    <ClearReference()>
    Public Shadows Property Zariadenie As tZariadenie
        Get
            Return _Zariadenie
        End Get
        Set(value As tZariadenie)
            SetPropertyValue(Of tZariadenie)("Zariadenie", _Zariadenie, value)
        End Set
    End Property

    Private _skupinaZariadeni As tSkupinaZariadeni

    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "SkupinaZariadeni", "Skupina zariadení")>
    Public Shadows Property SkupinaZariadeni As tSkupinaZariadeni
        Get
            Return _skupinaZariadeni
        End Get
        Set(value As tSkupinaZariadeni)
            SetPropertyValue(Of tSkupinaZariadeni)("SkupinaZariadeni", _skupinaZariadeni, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return MyBase.LogString
        End Get
    End Property

    ''' <summary>
    ''' When application logic is switched off, it saves without touching CMMS. Otherwise the flag
    ''' is set before the base save logic runs, so that logic already sees it.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If

        CMMS = True

        MyBase.OnSaving()

    End Sub

End Class
