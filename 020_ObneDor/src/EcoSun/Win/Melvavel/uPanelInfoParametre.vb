' Builds the lookup lists that a person-parameter panel binds to, all from one unit of work passed
' to the constructor. Smaller lists (titles, congregations, countries, creeds) are loaded as
' XPCollectionSun, while occupations, municipalities, employers and persons use server-side
' collection sources. Three of them are filtered views of tMelvavelOsoba: employees, priests, and
' every person except the one being edited.
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Sys
Imports ObneDor.Fw.Base
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Win._Objects
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data.Melvavel.tMelvavelOsoba
Namespace EcoSun.Win.Melvavel
''' <summary>
''' Exposes its collections as public fields, which the constructor fills.
''' </summary>
Public Class uPanelInfoParametre

    Public lNewXPCollectionSunStat As XPCollectionSun
    Public lXPCollectionSunZamestnavatelia As XPServerCollectionSourceSun
    Public lServerCollectionZapisal As XPServerCollectionSourceSun
    Public lServerCollectionObce As XPServerCollectionSourceSun

    Public lXPCollectionSunVierovyznanie As XPCollectionSun
    Public lXPCollectionSunTitul As XPCollectionSun
    Public VolneOsoby As XPServerCollectionSourceSun

    Public lXPCollectionSunTitulza As XPCollectionSun

    Public lXPCollectionSunCirkZbor As XPCollectionSun

    Public lXPServerCollectionSourceSunZamestnanie As XPServerCollectionSourceSun
    Public lServerCollectionKnazi As XPServerCollectionSourceSun

    ''' <summary>
    ''' Every collection is created on the same EditUnitOfWork, so lookup objects come from the
    ''' session that edits the person; oidOsoby is used only to filter VolneOsoby.
    ''' </summary>
    Public Sub New(EditUnitOfWork As UnitOfWorkEcoSun, oidOsoby As Guid)
        MyBase.New()
        lXPCollectionSunTitul = New XPCollectionSun(EditUnitOfWork, GetType(tTitul))
        lXPCollectionSunTitulza = New XPCollectionSun(EditUnitOfWork, GetType(tTitulZa))
        lXPCollectionSunCirkZbor = New XPCollectionSun(EditUnitOfWork, GetType(tCirkevnyZbor))

        lXPServerCollectionSourceSunZamestnanie = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tSKISCO08))

        lServerCollectionObce = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tObce))

        lNewXPCollectionSunStat = New XPCollectionSun(EditUnitOfWork, GetType(tStat))
        lXPCollectionSunVierovyznanie = New XPCollectionSun(EditUnitOfWork, GetType(tVierovyznanie))
        lXPCollectionSunZamestnavatelia = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tZamestnavatelia))
        ' Record keepers and priests are both tMelvavelOsoba rows, told apart only by TypOsoby.
        lServerCollectionZapisal = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tMelvavelOsoba), CriteriaOperator.Parse(" TypOsoby = ?", EnumKnaz.Zamestnanec))
        lServerCollectionKnazi = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tMelvavelOsoba), CriteriaOperator.Parse(" TypOsoby = ?", EnumKnaz.Kňaz))
        ' The "?" placeholder takes oidOsoby as a parameter, so only the row with that Oid is left
        ' out and the edited person is never offered as a choice.
        VolneOsoby = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tMelvavelOsoba), CriteriaOperator.Parse("Oid <> ?", oidOsoby))

    End Sub


End Class
End Namespace
