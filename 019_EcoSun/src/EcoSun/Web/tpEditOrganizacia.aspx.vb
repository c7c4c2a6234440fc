' Binds the organization edit page's XPO data sources to one unit of work, filters several of
' them, sets enum types on two combo boxes and recomputes captions of nested layout items.
' InitData picks that unit of work and hands it to InitDataExtracted, then sets the item menu and
' edit icon, so every source reads through the same session.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Web
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Web
Public Class tpEditOrganizacia
    Inherits tpEdit


    Private Sub InitDataExtracted(ByVal luow As UnitOfWorkEcoSun)

      XpoDataSourceKategoria1.Session = luow
      XpoDataSourceKategoria2.Session = luow
      XpoDataSourceKategoria3.Session = luow
      XpoDataSourceTypOrganizacie.Session = luow
      XpoDataSourceStavKontaktu.Session = luow
      XpoDataSourceZdrojKontaktu.Session = luow
      XpoDataSourcePostovaAdresa.Session = luow
      XpoDataSourceDolezitostKontaktu.Session = luow
      XpoDataSourceOsoba.Session = luow

      XpoDataSourcePriradeny.Session = luow
      ' Only this source passes an empty first argument, so its filter rests on the Neplatny=False
      ' expression alone.
      SetCriteriaXpoDatasource(XpoDataSourcePriradeny, "", "Neplatny=False")

      ' The PostovaAdresa and Osoba sources got their sessions earlier; here both are filtered
      ' with the "Organizacia" argument and no extra text.
      XpoDataSourceOrganizacia.Session = luow
      SetCriteriaXpoDatasource(XpoDataSourcePostovaAdresa, "Organizacia", "")
      SetCriteriaXpoDatasource(XpoDataSourceOsoba, "Organizacia", "")

      XpoDataSourceKomunikacneCislo1.Session = luow
      ' The four KomunikacneCislo sources differ only in the TypCisla.TypID value, 1 to 4, added
      ' as text starting with " AND".
      SetCriteriaXpoDatasource(XpoDataSourceKomunikacneCislo1, "Organizacia", " AND TypCisla.TypID = 1")

      XpoDataSourceKomunikacneCislo2.Session = luow
      SetCriteriaXpoDatasource(XpoDataSourceKomunikacneCislo2, "Organizacia", " AND TypCisla.TypID = 2")

      XpoDataSourceKomunikacneCislo3.Session = luow
      SetCriteriaXpoDatasource(XpoDataSourceKomunikacneCislo3, "Organizacia", " AND TypCisla.TypID = 3")

      XpoDataSourceKomunikacneCislo4.Session = luow
      SetCriteriaXpoDatasource(XpoDataSourceKomunikacneCislo4, "Organizacia", " AND TypCisla.TypID = 4")

      XpoDataSourceOrganizacnaJednotka.Session = luow
      XpoDataSourceSkupinaPartnerov.Session = luow

      '' ENUMY
      bASPxComboBoxPravnySubjekt.TypEnum = GetType(EnumPravnySubjekt)
      bASPxComboBoxTypPartnera.TypEnum = GetType(EnumTypPartnera)

      '' back
      formlayout1.FindItemByPath("0_0_0_0").Caption = SessionEcoSun.Aktualna.DajTextPravnik(formlayout1.FindItemByPath("0_0_0_0").Caption, "ID klienta")
      formlayout1.FindItemByPath("0_0_0_1").Caption = SessionEcoSun.Aktualna.DajTextPravnik(formlayout1.FindItemByPath("0_0_0_1").Caption, ObneDor.EcoSun.Data.Konstanty.STR_Klient)
      formlayout1.FindItemByPath("0_0_0_3").Caption = SessionEcoSun.Aktualna.DajTextPravnik(formlayout1.FindItemByPath("0_0_0_3").Caption, ObneDor.EcoSun.Data.Konstanty.STR_IcoRc)

      ' Paths such as "0_0_0" address nested layout items by index; each caption is read from and
      ' written back to the same path via DajTextPravnik.
      formlayout1.FindItemByPath("0_0_0").Caption = SessionEcoSun.Aktualna.DajTextPravnik(formlayout1.FindItemByPath("0_0_0").Caption, ObneDor.EcoSun.Data.Konstanty.STR_Klient)
      formlayout1.FindItemByPath("0_0").Caption = SessionEcoSun.Aktualna.DajTextPravnik(formlayout1.FindItemByPath("0_0").Caption, ObneDor.EcoSun.Data.Konstanty.STR_Klient)
      formlayout1.FindItemByPath("0_1_6").Caption = SessionEcoSun.Aktualna.DajTextPravnik(formlayout1.FindItemByPath("0_1_6").Caption, "Typ klienta")


      '' koniec back
    End Sub

    Public Overrides Sub InitData()

      ' uow1 takes precedence when set; otherwise the edit control's unit of work is used.
      If uow1 IsNot Nothing Then
        InitDataExtracted(uow1)
      Else
        InitDataExtracted(EditControl.uow)
      End If
      MyBase.menuPoloziek = New menuOrganizacie(True)
      MyBase.IconEdit = "~/Images/BO_Organization.png"
    End Sub

  End Class
End Namespace
