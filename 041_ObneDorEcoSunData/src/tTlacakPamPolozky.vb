' Defines a stored working-table row that holds person data, child data and absence-period fields.
' Each row is linked as a child item to one tTlacakPam record. The properties are plain
' auto-implemented values, and only the association property ties rows together.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


<Aplikacia(eAplikaciaTyp.PersonalMzdy)>
<NazovTabulky("Pracovná tabuľka tlače podpoložky", "Pracovná tabuľka tlače pol")>
Public Class tTlacakPamPolozky
    Inherits XpoEcoSun

    ''' <summary>
    ''' A record must be created inside a UnitOfWorkEcoSun; the base constructor binds it to that
    ''' session, which later saves or discards it.
    ''' </summary>
    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "DietaMeno", "Dieťa meno")>
    Public Property DietaMeno As String

    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "DietaPriezvisko", "Dieťa priezvisko")>
    Public Property DietaPriezvisko As String

    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "DietaRodneCislo", "Dieťa RČ")>
    Public Property DietaRodneCislo As String

    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "DietaMesiace", "Dieťa mesiace")>
    Public Property DietaMesiace As String

    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "DietaBonus", "Dieťa DB")>
    Public Property DietaBonus As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "DruhNepritomnosti", "Druh neprítomnosti")>
    Public Property DruhNepritomnosti As enumDruhNepritomnosti

    ''' <summary>
    ''' Indexed asks XPO to create a database index on this column, so filtering or sorting rows by
    ''' the period start stays fast as the table grows.
    ''' </summary>
    <Indexed()>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "ObdobieOd", "Od")>
    Public Property ObdobieOd As Date

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "ObdobieDo", "Do")>
    Public Property ObdobieDo As Date

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "HodinovaNepritomnost", "Hodinová neprítomnosť")>
    Public Property HodinovaNepritomnost As Boolean

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "PocetHodinNeprit", "Počet hodín")>
    Public Property PocetHodin As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "PocetSmien", "Počet smien")>
    Public Property PocetSmien As Double

    ''' <summary>
    ''' Size(100) sets the database column width to 100 characters for this string and the sized
    ''' strings that follow; the unsized strings above use the XPO default width.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <Size(100)>
    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "Priezvisko", "Priezvisko")>
    Public Property Priezvisko As String

    <ShowInGrid(InGrid.Yes)>
    <Size(100)>
    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "Meno", "Meno")>
    Public Property Meno As String

    <ShowInGrid(InGrid.Yes)>
    <Size(100)>
    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "Titul", "Titul")>
    Public Property Titul As String

    <ShowInGrid(InGrid.Yes)>
    <Size(100)>
    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "TitulZa", "Titul za priezviskom")>
    Public Property TitulZa As String

    ''' <summary>
    ''' The value is held as text, not as a Date, so no date parsing or date comparison applies to
    ''' it.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <Size(100)>
    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "DatumNarodenia", "Dátum narodenia")>
    Public Property DatumNarodenia As String

    <ShowInGrid(InGrid.Yes)>
    <Size(100)>
    <DXDisplayName(GetType(tTlacakPamPolozky), "EcoSunDataRes", "RodneCislo", "Rodné číslo")>
    Public Property RodneCislo As String

    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property


    ''' <summary>
    ''' Persistent names the foreign-key column tTlacakPam. The association name must match the one
    ''' declared on the collection side in tTlacakPam, or XPO cannot pair the two ends.
    ''' </summary>
    <Persistent("tTlacakPam")>
    <Association("TlacakPam-TlacakPamPol", GetType(tTlacakPam))>
    Public Property TlacakPam As tTlacakPam

End Class
