' Sets up the edit form for a tPamRocneZD record. The constructor taking EditDetailParametre
' passes them to the base form and builds the designer's editors. Outside design mode it then
' binds each editor by member name to the edited record through the BindXpo helpers. For a record
' being added, the year is also preset, both in the year editor and in the record.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2018

    ' The 2018 form's files hold no constructors: the panel (uPanelGrid.EditacnyFormularSpust) creates the edit form
    ' with its EditDetailParametre, so these are the sibling years' (EditRZD2017, EditRZD2019) over the 2018 designer's editors.
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' InitProperties must follow InitializeComponent because it binds the editors created
        ' there. It is skipped in design mode, so the designer does not run the bindings or the
        ' EditUnitOfWork lookups.
        If Not Fw.Base.Systemove.IsDesignMode Then InitProperties()
    End Sub

    ''' <summary>
    ''' Binds each editor of the 2018 designer to its property of the edited record, as EditRZD2019 does (the 2018
    ''' designer's BCalcEditNaUbytovanie has no property on tPamRocneZD and stays unbound). A new record defaults to the
    ''' year before the application year.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditRok, "Rok")
        ' The lookup's tPamKmen collection is built on the form's EditUnitOfWork, so the chosen
        ' employee comes from the same session as the edited record. It lists CeleMenoBezFunkcie
        ' and RodneCislo.
        BindXpoLookup(BLookUpEditXpcZamestnanec, "CeleMenoBezFunkcie", New XPCollectionSun(EditUnitOfWork, GetType(tPamKmen)), "Zamestnanec!", New String() {"CeleMenoBezFunkcie", "RodneCislo"})
        BindXpoCheckEdit(BCheckEditZiadostRZD, "ZiadostNaRZD")
        BindXpoCheckEdit(BCheckEditVykonaneRZD, "VykonatRZD")
        BindXpoCheckEdit(BCheckEditUzamkniNCZD, "UzamkniNaDanovnika")
        BindXpoDateEdit(BDateEditDatumRZD, "DatumVykonaniaRZD")
        ' The calculation editors are bound with BindXpoTextEdit like the year's text editor. Each
        ' member name is a plain string, so renaming a tPamRocneZD member needs the matching
        ' string changed here too.
        BindXpoTextEdit(BCalcEditUhrnPrijmov, "UhrnPrijmov")
        BindXpoTextEdit(BCalcEditUhrnDohody, "PrijemDohoda")
        BindXpoTextEdit(BCalcEditPoistne, "Poistne")
        BindXpoTextEdit(BCalcEditSocialne, "Socialne")
        BindXpoTextEdit(BCalcEditZdravotne, "Zdravotne")
        BindXpoTextEdit(BCalcEditZakladDane01, "ZakladDane01")
        BindXpoTextEdit(BCalcEditSumaZdravPracovnika, "SumaNaZdravotnika")
        BindXpoTextEdit(BCalcEditZakladDane, "ZakladDane")
        BindXpoTextEdit(BCalcEditNaDanovnika, "ZnizenieNaDanovnika")
        BindXpoTextEdit(BCalcEditNaManzelku, "ZnizenieNaManzelku")
        BindXpoTextEdit(BCalcEditPrispevkySDS, "StarobneDochSpor")
        BindXpoTextEdit(BCalcEditPrispevkyDDS, "DoplnkoveDochSpor")
        BindXpoTextEdit(BCalcEditZnizenieSpolu, "ZnizenieDaneSpolu")
        BindXpoTextEdit(BCalcEditZdanitelneMzda, "ZdanitelnaMzda")
        BindXpoTextEdit(BCalcEditDan, "Dan")
        BindXpoTextEdit(BCalcEditZDNaZamesPremiu, "ZakladDanePreZamPremiu")
        BindXpoTextEdit(BCalcEditPocetMesPreZamPremiu, "PocetMesPreZamPremiu")
        BindXpoTextEdit(BCalcEditZamestnaneckaPremia, "ZamestnaneckaPremia")
        BindXpoTextEdit(BCalcEditSumaNesprVyplZamPremie, "ZamPremiaNesprVyplatena")
        BindXpoTextEdit(BCalcEditNarokNaDB, "NarokNaDBonus")
        BindXpoTextEdit(BCalcEditDBVyplateny, "DBonusVyplateny")
        BindXpoTextEdit(BCalcEditDBNaVyplatenie, "DBonusNaVyplatenie")
        BindXpoTextEdit(BCalcEditDBNaVyplZnizODan, "DBonusNaVyplZnizODan")
        BindXpoTextEdit(BCalcEditDBNaVybratie, "DBonusNaVybratie")
        BindXpoTextEdit(BCalcEditUhrnPreddavkov, "UhrnPreddavkovNaDan")
        BindXpoTextEdit(BCalcEditKupelnaStarost, "KupelnaStarostlivost")
        BindXpoTextEdit(BCalcEditKupeleRodina, "KupelnaStarostRodina")
        BindXpoTextEdit(BCalcEditDanZnizODanBonus, "DanZnizenaODanBonus")
        BindXpoTextEdit(BCalcEditNarokNaBonusNaUroky, "NarokNaBonusNaUroky")
        BindXpoTextEdit(BCalcEditBonusNaZaplUroky, "BonusNaZaplUroky")
        BindXpoTextEdit(BCalcEditDanZnizenaOBonusy, "DanZnizOBonusy")
        BindXpoTextEdit(BCalcEditNedoplatokDane, "NedoplatokDane")
        BindXpoTextEdit(BCalcEditPreplatokDane, "PreplatokDane")
        BindXpoTextEdit(BCalcEditDanNaUhradu, "DanNaUhradu")
        BindXpoTextEdit(BCalcEditDanovyPreplatok, "DanovyPreplatok")
        BindXpoTextEdit(BCalcEditZamtelVyberie, "ZamtelVyberieSumu")
        BindXpoTextEdit(BCalcEditZamtelVyplati, "ZamtelVyplatiSumu")

        ' Only a new record gets a default year; an edited record keeps its stored Rok.
        If EditMod = Fw.Win.EditMod.AddNew Then
            ' With an application year of 2019, both the editor and the record get 2018. Setting
            ' the record directly means it holds the year before the editor writes anything back.
            BTextEditRok.EditValue = CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1
            DirectCast(EditObject, tPamRocneZD).Rok = CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1
        End If
    End Sub

End Class
End Namespace
