' Subclass of tAdresa whose extra column lives in the parent table because of ParentTable mapping,
' adding an optional tBankovyUstav link.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<ObneDor.Fw.Data.NazovTabulky("Iná adresa", "Iné adresy")>
<ObneDor.Fw.Data.Aplikacia(eAplikaciaTyp.EcoSunMjManager)>
<MapInheritance(DevExpress.Xpo.MapInheritanceType.ParentTable)> Public Class tInaAdresa
    Inherits tAdresa

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' The association name must match the counterpart collection on tBankovyUstav for XPO to pair
    ''' both ends.
    ''' </summary>
    <Association("Banka-Adresa")>
    <DXDisplayName(GetType(tBankovyUstav), "EcoSunDataRes", "Banka", "Banka")>
    Public Property Banka As tBankovyUstav

End Class
