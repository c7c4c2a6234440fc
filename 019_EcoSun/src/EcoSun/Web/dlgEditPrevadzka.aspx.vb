' Assigns one unit of work as the session for the page's XPO data sources, so lookups and child
' lists load through the same session. It then narrows the child lists to the record being edited.
' InitData picks the page's own unit of work if it has one, otherwise the edit control's, and then
' sets the menu and icon.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Web
Partial Public Class tpEditPrevadzka
    Inherits tpEdit
    Private Sub InitDataExtracted(ByVal luow As UnitOfWorkEcoSun)

        'Kategórie
        XpoDataSourceKategoria1.Session = luow
        XpoDataSourceKategoria2.Session = luow
        XpoDataSourceKategoria3.Session = luow

        'typ organizácie
        XpoDataSourceTypOrganizacie.Session = luow

        'Stav kontaktu
        XpoDataSourceStavKontaktu.Session = luow

        XpoDataSourceZdrojKontaktu.Session = luow
        'Postova adresa
        XpoDataSourcePostovaAdresa.Session = luow

        'Dolezitost kontaktu
        XpoDataSourceDolezitostKontaktu.Session = luow

        XpoDataSourceOsoba.Session = luow

        'Priradeny
        XpoDataSourcePriradeny.Session = luow
        ' Only the extra condition is given here; the child sources below pass "Prevadzka"
        ' instead.
        SetCriteriaXpoDatasource(XpoDataSourcePriradeny, "", "Neplatny=False")

        XpoDataSourceOrganizacia.Session = luow

        'Postova adresa
        SetCriteriaXpoDatasource(XpoDataSourcePostovaAdresa, "Prevadzka", "")

        'Osoba
        SetCriteriaXpoDatasource(XpoDataSourceOsoba, "Prevadzka", "")

        'komunikacne cisla
        XpoDataSourceKomunikacneCislo1.Session = luow
        ' The condition starts with " AND " so it extends the criterion built from "Prevadzka";
        ' the four sources differ only in TypCisla.TypID, 1 to 4.
        SetCriteriaXpoDatasource(XpoDataSourceKomunikacneCislo1, "Prevadzka", " AND TypCisla.TypID = 1")
        XpoDataSourceKomunikacneCislo2.Session = luow
        SetCriteriaXpoDatasource(XpoDataSourceKomunikacneCislo2, "Prevadzka", " AND TypCisla.TypID = 2")
        XpoDataSourceKomunikacneCislo3.Session = luow
        SetCriteriaXpoDatasource(XpoDataSourceKomunikacneCislo3, "Prevadzka", " AND TypCisla.TypID = 3")
        XpoDataSourceKomunikacneCislo4.Session = luow
        SetCriteriaXpoDatasource(XpoDataSourceKomunikacneCislo4, "Prevadzka", " AND TypCisla.TypID = 4")
    End Sub

    Public Overrides Sub InitData()
        ' If uow1 is Nothing, the edit control's unit of work supplies the session.
        If uow1 IsNot Nothing Then
            InitDataExtracted(uow1)
        Else
            InitDataExtracted(EditControl.uow)
        End If
        menuPoloziek = New menuPrevadzky(True)

        IconEdit = "~/Images/Meeting.png"
    End Sub

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
End Namespace
