Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.NeMa),
NazovTabulky("Sadzba DzMV", "Sadzby DzMV"),
Aplikacia(eAplikaciaTyp.eSuBucUctovanie),
Aplikacia(eAplikaciaTyp.eSuFirUctovnictvo)
>
Public Class tDmvSadzba : Inherits XpoEcoSun
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tDmvSadzba), "EcoSunDataRes", "PoradoveCislo",
       "Poradové číslo")>
    Public Property PoradoveCislo As Integer

    <DXDisplayName(GetType(tDmvSadzba), "EcoSunDataRes", "PopisSadzby",
       "Popis sadzby")>
    Public Property PopisSadzby As String

    <DXDisplayName(GetType(tDanovaOdpisSkupinaMajetok), "EcoSunDataRes", "DatumPlatnosti", "Dátum platnosti"),
    ShowInGrid>
    Public Property DatumPlatnosti As Date

    <DXDisplayName(GetType(tDmvSadzba), "EcoSunDataRes", "SadzbaZakladna",
       "Sadzba základná")>
    Public Property SadzbaZakladna As Decimal

    <DXDisplayName(GetType(tDmvSadzba), "EcoSunDataRes", "ObjemMotoraOd",
       "ObjemMotora od")>
    Public Property ObjemMotoraOd As Decimal

    <DXDisplayName(GetType(tDmvSadzba), "EcoSunDataRes", "ObjemMotoraDo",
       "ObjemMotora do")>
    Public Property ObjemMotoraDo As Decimal

    <DXDisplayName(GetType(tDmvSadzba), "EcoSunDataRes", "HmotnostVozidlaOd",
       "Hmotnosť vozidla od")>
    Public Property HmotnostVozidlaOd As Decimal

    <DXDisplayName(GetType(tDmvSadzba), "EcoSunDataRes", "HmotnostVozidlaDo",
       "Hmotnosť vozidla do")>
    Public Property HmotnostVozidlaDo As Decimal

    <DXDisplayName(GetType(tDmvSadzba), "EcoSunDataRes", "PocetNapravOd",
       "Počet náprav od")>
    Public Property PocetNapravOd As Integer

    <DXDisplayName(GetType(tDmvSadzba), "EcoSunDataRes", "PocetNapravDo",
       "Počet náprav do")>
    Public Property PocetNapravDo As Integer

    <DXDisplayName(GetType(tDmvSadzba), "EcoSunDataRes", "TahacNaves",
       "Tahač alebo náves")>
    Public Property TahacNaves As Boolean

    <DXDisplayName(GetType(tDmvSadzba), "EcoSunDataRes", "TypVozidla", "Typ vozidla")>
    Public Property TypVozidla As eDmvSadzbaTypVozidla

    <DXDisplayName(GetType(tMotoroveVozidlo), "EcoSunDataRes", "TypHnacichNaprav", "Typ hnacích náprav")>
    Public Property TypHnacichNaprav As eDmvTypHnacichNaprav

    <DXDisplayName(GetType(tDmvSadzba), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return PopisSadzby & " " & SadzbaZakladna
        End Get
    End Property
End Class
