' Edit form for a tPamKmen record, built on the _frmEditDetail base class. The parameterised
' constructor creates the designer controls and then runs InitProperties. InitProperties connects
' the form's editors to property paths of EditObject. Some paths point into the nested
' PamKmenParametre. Lookups are fed from collections opened on EditUnitOfWork or from the record's
' own child collections. The contact panels are set up next, and InitPanels runs last.
' SetGridPanels can later point the address and bank-account lookups back at the record's current
' collections. The LostFocus handler writes the cleaned birth number, and any birth date derived
' from it, straight into the edited object.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data.Validacie
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pam
Partial Public Class EditKmen2
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Typed view of the base EditObject. DirectCast throws InvalidCastException if the form edits
    ''' another type, and a Nothing EditObject comes back as Nothing.
    ''' </summary>
    Public ReadOnly Property EditObjectKmen As tPamKmen
        Get
            Return DirectCast(EditObject, tPamKmen)
        End Get
    End Property

    ''' <summary>
    ''' Designer path: it only creates the controls and skips InitProperties, so no editor is bound
    ''' to data.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' Toto volanie je vyžadované dizajnérom.
        Me.InitializeComponent()

        ' This method is used to add further initialization code here.
    End Sub
    ''' <summary>
    ''' InitializeComponent has to run before InitProperties, because the binding calls use controls
    ''' that the designer code creates.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        Me.InitProperties()
    End Sub
    Private Sub InitProperties()

        MyBase.BindXpoTextEdit(BTextEditOSC, "OSC")
        MyBase.BindXpoTextEdit(BTextEditMeno, "Meno")
        MyBase.BindXpoTextEdit(BTextEditPriezvisko, "Priezvisko")
        MyBase.BindXpoTextEdit(BTextEditRodnePriezvisko, "RodnePriezvisko")

        MyBase.BindXpoTextEdit(BTextEditRodneCislo, "RodneCislo")
        ' Or evaluates all three settings. The check box is bound only when at least one of them
        ' is True; otherwise it has no data binding at all.
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzModulySkolenia Or DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.UtzModulySkolenia Or DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.ProModulySkolenia Then
            MyBase.BindXpoCheckEdit(BCheckEditOsobaSkolena, "OsobaJeSkolena")
        End If
        MyBase.BindXpoTextEdit(BTextEditPreukaz, "Preukaz")
        MyBase.BindXpoTextEdit(BTextEditObcianskyPreukaz, "COP")
        MyBase.BindXpoTextEdit(BTextEditRodneCisloZPCudzi, "RodneCisloZP")
        MyBase.BindXpoTextEdit(BTextEditHesloPaska, "HesloElektronicky")
        '############################################################################
        MyBase.BindXpoTextEdit(BTextEditRokUkonceniaVzdelania, "StatisRokUkonceniaVzdelania") 'stv
        MyBase.BindXpoTextEdit(BTextEditRokyPredNastupom, "RokyPredNastupom")
        MyBase.BindXpoTextEdit(BTextEditDniPredNastupom, "DniPredNastupom")
        '############################################################################
        MyBase.BindXpoDateEdit(BDateEditDatumNarodenia, "DatumNarodenia")
        MyBase.BindXpoDateEdit(bDateEditZaciatokSporeniaSOLLATRA, "ZaciatokSporeniaSOLLATRA")
        MyBase.BindXpoTextEdit(BTextEditDicZamestnanca, "DicZamestnanec")
        ' String.Format only joins the two parts, so this path is
        ' "PamKmenParametre.ZamestnanecStatutar50perc". The value lives on the nested object, not
        ' on the record itself.
        MyBase.BindXpoCheckEdit(BCheckEditStatutar50Percent, String.Format("{0}.{1}", "PamKmenParametre", "ZamestnanecStatutar50perc"))
        MyBase.BindXpoDateEdit(BDateEditStatutar50OD, String.Format("{0}.{1}", "PamKmenParametre", "DatumOdStatutar50"))
        MyBase.BindXpoDateEdit(BDateEditStatutar50DO, String.Format("{0}.{1}", "PamKmenParametre", "DatumDoStatutar50"))
        ' Each lookup gets its own XPCollectionSun opened on EditUnitOfWork, the same unit of work
        ' the form edits in. The "!" suffixed path and the display column list go to the base
        ' method as given.
        MyBase.BindXpoLookup(BLookUpEditTitul, "Titul", New XPCollectionSun(EditUnitOfWork, GetType(tTitul)), "Titul!", {"Titul"})
        MyBase.BindXpoLookup(BLookUpEditTitulZa, "TitulZa", New XPCollectionSun(EditUnitOfWork, GetType(tTitulZa)), "TitulZa!", {"TitulZa"})
        ' The path resolves to "KmenParametre.RodinnyStav!", while the statutory and insurance
        ' fields use the "PamKmenParametre" prefix.
        MyBase.BindXpoLookup(BLookUpEditRodinnyStav, "RodinnyStav", New XPCollectionSun(EditUnitOfWork, GetType(tRodinnyStav)), String.Format("{0}.{1}!", "KmenParametre", "RodinnyStav"), {"RodinnyStav"})
        MyBase.BindXpoLookup(BLookUpEditNarodnost, "Narodnost", New XPCollectionSun(EditUnitOfWork, GetType(tNarodnost)), "Narodnost!", {"NarodnostKod", "Narodnost"})
        ' Citizenship and country of birth both list tStat rows through separate collections. They
        ' differ only in the target paths "StatObcianstvo!" and "StatNarodenia!".
        MyBase.BindXpoLookup(BLookUpEditStatnaPrislusnost, "Stat", New XPCollectionSun(EditUnitOfWork, GetType(tStat)), "StatObcianstvo!", {"Stat"})
        MyBase.BindXpoLookup(BLookUpEditXpcStatNarodenia, "Stat", New XPCollectionSun(EditUnitOfWork, GetType(tStat)), "StatNarodenia!", {"Stat"})

        MyBase.BindXpoCheckEdit(BCheckEditCudzinecBezPobytuSR, "CudzinecBezPobytuSR")
        MyBase.BindXpoLookup(BLookUpEditNajvyssieVzdelanieTR, "NajvyssieVzdelanie", New XPCollectionSun(EditUnitOfWork, GetType(tNajvyssieVzdelanieTR)), "StatisNajvyssieVzdelanie!", {"NajvyssieVzdelanieKod", "NajvyssieVzdelanie"})
        ' Postal and home address lookups both draw from the record's own Adresy collection. That
        ' way they offer only addresses belonging to this person.
        MyBase.BindXpoLookup(BLookUpEditXnoPostovaAdresa, "CelaAdresa", EditObjectKmen.Adresy, "PostovaAdresa!", {"UlicaPlusCislo", "PSC", "Mesto", "Stat.Stat"})
        InitLookUpCol(BLookUpEditXnoPostovaAdresa, "Adresy")
        MyBase.BindXpoLookup(BLookUpEditXnoDomacaAdresa, "CelaAdresa", EditObjectKmen.Adresy, "DomacaAdresa!", {"UlicaPlusCislo", "PSC", "Mesto", "Stat.Stat"})
        InitLookUpCol(BLookUpEditXnoDomacaAdresa, "Adresy")

        MyBase.BindXpoGridLookup(BGridLookUpEditMiestoNarodenia, "NazovObce", New XPCollectionSun(EditUnitOfWork, GetType(tObce)), "MiestoNarodenia!", {"KodObce", "NazovObce"}, 0)
        MyBase.BindXpoGridLookup(BGridLookUpEditZdravotnaPoistovna, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tZdravPoistovna)), String.Format("{0}.{1}!", "PamKmenParametre", "ZdravotnaPoist"), {"ZpKodPoistovne", "Nazov"}, 0)
        MyBase.BindXpoGridLookup(BGridLookUpEditSocialnaPoistovna, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tSocPoistovna)), "SocPoistovna!", {"Nazov"}, 0)
        MyBase.BindXpoGridLookup(BGridLookUpEditOdborovyZvaz, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tOdborovyZvaz)), String.Format("{0}.{1}!", "PamKmenParametre", "OdborovyZvaz"), {"OzKod", "Nazov"}, 0)
        ' Server-mode collection sources are used here instead of XPCollectionSun. PamEnter is set
        ' right after each of these binds.
        MyBase.BindSearchLookUpEdit(BSearchLookUpEditKodOdboduVzdelania, "KodNazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tcisKOV)), "StatisKodOdbVzdelania!", {"Kod", "Nazov"}, 0)
        BSearchLookUpEditKodOdboduVzdelania.PamEnter = True
        MyBase.BindSearchLookUpEdit(BSearchLookUpEditKodSkoly, "CelyNazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tcisSkoly)), "StatisKodSkoly!", {"Kod", "Nazov", "Mesto"}, 0)
        BSearchLookUpEditKodSkoly.PamEnter = True

        MyBase.BindXpoCheckEdit(BCheckEditDochodcaZrazky, String.Format("{0}.{1}", "PamKmenParametre", "DochodcaZrazky"))
        ' No data source is passed here. InitLookUpCol is then called with "KomunikacnyZoznam" for
        ' this editor.
        MyBase.BindXpoLookup(BLookUpEditXnoMail, "Cislo", Nothing, String.Format("{0}!", "MailOsobny"), {"Cislo", "Popis"})
        InitLookUpCol(BLookUpEditXnoMail, "KomunikacnyZoznam")
        MyBase.BindXpoLookup(BLookUpEditXnoHlBanUcet, "IBANformat", EditObjectKmen.BankoveUcty, "HlavnyUcet!", {"IBANformat", "BankUstav.Nazov"})
        ' Sex is an enum lookup configured through SetParams on the control rather than through a
        ' base Bind method.
        Me.BEnumGridLookUpEditPohlavie.SetParams(Me, "Pohlavie", GetType(enumPohlavie), False)

        Me.BEnumGridLookUpEditZdravotnyStav.SetParams(Me, String.Format("{0}.{1}", "PamKmenParametre", "ZdravotnyStav"), GetType(enumZdravotnyStav), False)
        MyBase.BindXpoDateEdit(BDateEditZdravStavOd, String.Format("{0}.{1}", "PamKmenParametre", "ZdravotnyStavOd"))
        MyBase.BindXpoDateEdit(BDateEditZdravStavOdZP, String.Format("{0}.{1}", "PamKmenParametre", "ZdravotnyStavOdZP"))
        MyBase.BindXpoTextEdit(BCalcEditZPbezPDDoRoku, String.Format("{0}.{1}", "PamKmenParametre", "VratZPbezPDDoRoku"))
        MyBase.BindXpoDateEdit(BDateEditDatVrateniaOdvodovBPD, String.Format("{0}.{1}", "PamKmenParametre", "DatumVrateniaOdvodovBPD"))
        InitLookUpCol(BLookUpEditXnoHlBanUcet, "BankoveUcty")
        MyBase.BindXpoDateEdit(BDateEditDochodkovyVek, "DochodkovyVekDatum")

        MyBase.BindXpoCheckEdit(BCheckEditNeuplatnenieMinVzNaZP, String.Format("{0}.{1}", "PamKmenParametre", "NeuplatnenieMinVzNaZP"))
        MyBase.BindXpoDateEdit(BDateEditDatumVystupu, "DatumVystupu")
        MyBase.BindXpoDateEdit(BDateEditDatumNastupu, "DatumNastupu")

        ' Uses SpolFun.BindXpoLookup, which also takes the record itself and 0, for the work
        ' e-mail list from Maily.
        SpolFun.BindXpoLookup(BLookUpEditXnoPracEmail, "Cislo", EditObjectKmen.Maily, String.Format("{0}!", "Mail"), {"Cislo", "Popis", "OsobaMeno"}, EditObjectKmen, 0)
        InitLookUpCol(BLookUpEditXnoPracEmail, "Maily")


        ' Must come before the lkpMail rebinding below, so that the later binding is the one that
        ' remains on that editor.
        UPanelCisla1.InitProperties(Me)

        '############################################################################
        Dim UpanelCisla As New uPanelGridCislo
        ' Sets up a grid panel over the "KomunikacnyZoznam" child collection, with EditCislo as
        ' the editor type.
        UpanelCisla.InitAsChildEdit(EditObject, "KomunikacnyZoznam", GetType(EditCislo), AplikaciaWin, True, Nothing, True)

        LCCisla.Text = "Kontakty osobné"

        '############################################################################

        '############################################################################
        UPanelCisla1.lkpMail.DataBindings.Clear()
        ' The DataBindings were cleared on the line before, because WinForms raises an error when
        ' a second binding targets the same control property. This points lkpMail at Maily with
        ' the "MailOsobny" path.
        SpolFun.BindXpoLookup(UPanelCisla1.lkpMail, "Cislo", EditObjectKmen.Maily, String.Format("{0}!", "MailOsobny"), {"Cislo", "Popis", "OsobaMeno"}, EditObjectKmen, 0)
        '############################################################################


        InitPanels()

    End Sub

    ''' <summary>
    ''' Reassigns the postal-address and main-bank-account lookup sources to the record's current
    ''' Adresy and BankoveUcty collections. The home-address lookup's source is left as it is.
    ''' </summary>
    Friend Sub SetGridPanels()
        BLookUpEditXnoPostovaAdresa.Properties.DataSource = EditObjectKmen.Adresy

        BLookUpEditXnoHlBanUcet.Properties.DataSource = EditObjectKmen.BankoveUcty
    End Sub


    ''' <summary>
    ''' Finds the tPamKmenParametre row belonging to this record, filtered by Rodic, that was in
    ''' force at the start of the current period. Its Od date is shown as the date of the last
    ''' health-status change.
    ''' </summary>
    Private Sub DatUplZmenyZdravStavu()

        ' Builds the first day of the application's month. For example, Obdobie 3 gives 1 March of
        ' AppRok. A period outside 1 to 12 makes the Date constructor throw.
        Dim datUplZmeny As New Date(AplikaciaData.ROT.AppRok.Rok.ToInteger, AplikaciaData.ROT.Obdobie, 1)
        Dim uUp = DirectCast(XpoEcoSunPlatnyOd.PlatnyZaznamOdPoslednejZmeny(GetType(tPamKmenParametre), Me.EditUnitOfWork, datUplZmeny, CriteriaOperator.Parse("Rodic=?", EditObjectKmen), "Od"), tPamKmenParametre)

        ' When no row matches, the date editor keeps whatever value it already had.
        If uUp IsNot Nothing Then
            Me.BDateEditDatUplZmenyZdravStavu.EditValue = uUp.Od
        End If

    End Sub

    Private Sub BTextEditRodneCislo_LostFocus(sender As Object, e As EventArgs) Handles BTextEditRodneCislo.LostFocus
        ' Convert.ToString turns a Nothing EditValue into an empty string, so a blank field goes
        ' through Trim and Retazce.IbaCisla without an exception.
        Dim uRC As String = Retazce.IbaCisla(Convert.ToString(BTextEditRodneCislo.EditValue).Trim)

        ' The cleaned text is pushed back into the editor and refreshed, so the user sees the same
        ' value that is stored on the record.
        BTextEditRodneCislo.EditValue = uRC
        BTextEditRodneCislo.Refresh()
        Dim datNar = PomocneFunkcie.DatumNarodeniaZRodnehoCisla(uRC)
        ' Sets RodneCislo on the object directly, independent of when the editor binding would
        ' write it.
        DirectCast(EditObject, tPamKmen).RodneCislo = uRC
        ' Date.MinValue is treated as "no date derived". In that case the existing DatumNarodenia
        ' is left unchanged rather than being cleared.
        If datNar <> Date.MinValue Then
            EditObjectKmen.DatumNarodenia = datNar
        End If
    End Sub
End Class
End Namespace
