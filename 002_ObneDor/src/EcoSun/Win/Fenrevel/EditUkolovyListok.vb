' Defines the detail editor for one tUkolovyListok record. Both constructors run
' InitializeComponent and then, outside design mode, InitProperties. InitProperties creates the
' lookup data sources on the form's EditUnitOfWork and binds each editor to a field of the edited
' object. It then changes the layout and bindings depending on the RozsirenaVyroba, Rak and
' Velvorix flags, and calls InitPanels to attach the RozpisZlych child grid. InicializaciaData
' adds fixed filters to the worker and order sources.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditUkolovyListok
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Gives AplikaciaData the EcoSun data type, so InitProperties and InicializaciaData can read
    ''' SpolocneAppData flags and Nastavenia without casting at each use.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property

    Private ReadOnly Property AWE As AplikaciaWinEcoSun
        Get
            Return AplikaciaWin
        End Get
    End Property

    ''' <summary>
    ''' Typed view of EditObject. InitProperties reads CisloPracPomeru through it, so the edited
    ''' object must already exist when InitProperties runs.
    ''' </summary>
    Public ReadOnly Property EditObjektUkolovyListok As tUkolovyListok
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' The design-mode exit stops the designer from creating data sources and bindings, which need
    ''' a live unit of work.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        InitProperties()
    End Sub

    ''' <summary>
    ''' The base is built from EDP before InitProperties runs, and InitProperties reads
    ''' EditUnitOfWork and EditObject.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        InitProperties()
    End Sub

    ''' <summary>
    ''' Every lookup source is created before any binding that names it. All of them share
    ''' EditUnitOfWork, so a value picked in a lookup belongs to the same session as the edited
    ''' record.
    ''' </summary>
    Private Sub InitProperties()
        xpZmeny = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tZmena))
        xpPracovnici = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOsoba))
        xpPracPomery = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPamPracovnyPomer))
        xpStrediska = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tHS))
        xpVyrobnePrikazy = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tVyrobnyPrikaz))
        xpVyrobky = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tKatalog))
        xpZakazky = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPripad))
        xpOperacie = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tVykonovaNorma))
        xpVyrobneOperacie = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tVyrobnaOperacia))

        ' With RozsirenaVyroba set, the Trvanie editor is relabelled and writes PripravnyCas, and
        ' separate editors cover unit, total and planned times. Without it, those four layouts are
        ' hidden and the same Trvanie editor writes CasZaOperaciu.
        If Me.RozsirenaVyroba Then
            layTrvanie.Text = "Prípr.čas (min.)"
            BCalcEditCelkovyCas.ReadOnly = True
            BindXpoTextEdit(BCalcEditTrvanie, "PripravnyCas")
            BindXpoTextEdit(BCalcEditJednotkovyCas, "JednotkovyCas")
            BindXpoTextEdit(BCalcEditCelkovyCas, "CasZaOperaciu")
            BindXpoTextEdit(BCalcEditPlanJednCas, "PlanJednotkovyCas")
            BindXpoTextEdit(BCalcEditPlanPriprCas, "PlanPripravnyCas")
        Else
            layJednotkovyCas.ContentVisible = False
            layPlanJednCas.ContentVisible = False
            layPlanPriprCas.ContentVisible = False
            layCelkovyCas.ContentVisible = False

            layTrvanie.Text = "Trvanie (min.)"
            BindXpoTextEdit(BCalcEditTrvanie, "CasZaOperaciu")
        End If

        BindXpoTextEdit(BSpinEditPoradoveCislo, "PoradoveCislo")
        BindXpoTextEdit(BTextEditCislo, "Cislo")
        BindXpoDateEdit(BDateEditDatum, "Datum")
        BindXpoTextEdit(BTextEditCasZmena, "CasZaZmenu")
        BindXpoTextEdit(BTextEditCasPrestoje, "CasPrestoje")
        BindXpoTextEdit(BCalcEditKusyOK, "KusyDobre")
        BindXpoTextEdit(BCalcEditKusyZle, "KusyZle")
        BindXpoTextEdit(BCalcEditKusyOprava, "KusyOpravene")
        BindXpoTextEdit(BTextEditNorma, "PlnenieNormy")
        BindXpoTextEdit(BTextEditCena, "Cena")
        BindXpoTextEdit(BTextEditRezia, "Rezia")
        BindXpoTextEdit(BTextEditCenaSpolu, "CenaSpolu")

        ' The shift lookup shows its code next to the name of its HS, reached through the dotted
        ' path HS.Nazov.
        BindXpoGridLookup(BGridLookUpEditZmena, "Kod", xpZmeny, "Zmena!",
                          New String() {"Kod", $"HS.{tHS.Pn.Nazov}"})
        BindXpoGridLookup(BGridLookUpEditStredisko, "CisloNazov", xpStrediska, "HS!",
                          New String() {tHS.Pn.Cislo, tHS.Pn.Nazov})

        ' Velvorix shows workers by OSC first; other setups show them by surname.
        If ADE.SpolocneAppData.Velvorix Then
            ' The key shown in the worker lookup follows the column order. Under Velvorix the OSC
            ' column comes first; otherwise the surname does.
            BindXpoGridLookup(BGridLookUpEditPracovnik, "OSC", xpPracovnici, "Pracovnik!",
                              New String() {tOsoba.Pn.OSC, tOsoba.Pn.Priezvisko, tOsoba.Pn.Meno})

        Else
            BindXpoGridLookup(BGridLookUpEditPracovnik, "Priezvisko", xpPracovnici, "Pracovnik!",
                              New String() {tOsoba.Pn.Priezvisko, tOsoba.Pn.Meno, tOsoba.Pn.OSC})
        End If

        ' The production order lookup adds the warehouse number through the Sklad path and the
        ' order date to its own number and description.
        BindXpoGridLookup(BGridLookUpEditVyrobnyPrikaz, tVyrobnyPrikaz.Pn.Cislo, xpVyrobnePrikazy, "VyrobnyPrikaz!", New String() {tVyrobnyPrikaz.Pn.Cislo, tVyrobnyPrikaz.Pn.Popis, $"{tVyrobnyPrikaz.Pn.Sklad}.{tSklad.Pn.Cislo}", tVyrobnyPrikaz.Pn.Datum})

        BindXpoGridLookup(BGridLookUpEditZakazka, tPripad.Pn.Popis, xpZakazky, "Zakazka!",
                          New String() {tPripad.Pn.Popis, tPripad.Pn.Cislo})

        BindImageComboBoxEditEnum(BImageComboBoxEditTypZmeny, GetType(eTypZmeny), tUkolovyListok.Pn.TypZmeny)

        ' Rak and Velvorix take the operation from tVyrobnaOperacia and disable the product
        ' lookup. Other setups take it from tVykonovaNorma with a product.
        If ADE.SpolocneAppData.Rak Or ADE.SpolocneAppData.Velvorix Then
            BindXpoGridLookup(BGridLookUpEditOperacia, $"{tVyrobnaOperacia.Pn.Kod}", xpVyrobneOperacie, "VyrobnaOperacia!",
                              New String() {$"{tVyrobnaOperacia.Pn.Kod}",
                                        $"{tVyrobnaOperacia.Pn.Nazov}"})
            BGridLookUpEditVyrobok.Enabled = False
            ' This search lookup gets Nothing where the other lookups get a binding name. Its
            ' value is therefore set by hand just below, from the stored CisloPracPomeru.
            BindSearchLookUpEdit(BGridLookUpEditPracPomer, tPamPracovnyPomer.Pn.Cislo, xpPracPomery, Nothing, New String() {tPamPracovnyPomer.Pn.Cislo, $"{tPamPracovnyPomer.Pn.Zamestnanec}.{tOsoba.Pn.CeleMeno}"})
            ' A zero CisloPracPomeru, or a number with no matching tPamPracovnyPomer, leaves the
            ' lookup empty.
            If EditObjektUkolovyListok.CisloPracPomeru <> 0 Then
                Dim pp As tPamPracovnyPomer

                ' The number is passed as a query parameter, and FindObject returns the matching
                ' employment record from the edit session.
                pp = EditUnitOfWork.FindObject(Of tPamPracovnyPomer)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", tPamPracovnyPomer.Pn.Cislo), EditObjektUkolovyListok.CisloPracPomeru))
                If pp IsNot Nothing Then
                    BGridLookUpEditPracPomer.EditValue = pp
                End If
            End If

        Else
            BindXpoGridLookup(BGridLookUpEditVyrobok, $"CisloNazov", xpVyrobky, "Vyrobok!",
                              New String() {tVyrobok.Pn.Cislo, tVyrobok.Pn.Nazov})
            BindXpoGridLookup(BGridLookUpEditOperacia, $"{tVykonovaNorma.Pn.Operacia}.{tOperacia.Pn.Nazov}", xpOperacie, "OperaciaVN!",
                 New String() {$"{tVykonovaNorma.Pn.PoradoveCislo}",
                               $"{tVykonovaNorma.Pn.Operacia}.{tOperacia.Pn.Nazov}"})
        End If

        BindXpoDateEdit(BDateEditPlanovanyDatum, tUkolovyListok.Pn.PlanovanyDatum)
        ' The planned operation always uses xpOperacie (tVykonovaNorma), whatever the Rak and
        ' Velvorix flags are. Outside those setups it shares that source with the actual operation
        ' lookup.
        BindXpoGridLookup(BGridLookUpEditPlanovanaOperacia, $"{tVykonovaNorma.Pn.Operacia}.{tOperacia.Pn.Nazov}", xpOperacie, "PlanovanaOperacia!",
             New String() {$"{tVykonovaNorma.Pn.PoradoveCislo}",
                           $"{tVykonovaNorma.Pn.Operacia}.{tOperacia.Pn.Nazov}"})

        BindXpoGridLookup(BGridLookUpEditPlanovanyPracovnik, tOsoba.Pn.Priezvisko, xpPracovnici, "PlanovanyPracovnik!",
                 New String() {tOsoba.Pn.Priezvisko, tOsoba.Pn.Meno, tOsoba.Pn.OSC})
        BindXpoTextEdit(BCalcEditPlanovanePoradie, tUkolovyListok.Pn.PlanovanePoradie)
        BindXpoTextEdit(BTextEditPoznamkaVP, tUkolovyListok.Pn.PoznamkaVP)
        ' PoznamkaVP is bound so that it displays, but it is read-only, so this form never edits
        ' it.
        BTextEditPoznamkaVP.ReadOnly = True

        ' The Velvorix block binds its own minutes, price and quantity. Date and worker get
        ' HodnotaAutomatickyPamatat.
        If ADE.SpolocneAppData.Velvorix Then
            BGroupControlVelvorix.Visible = True
            BindXpoTextEdit(BCalcEditMinutyVelvorix, tUkolovyListok.Pn.MinutyVelvorix)
            BindXpoTextEdit(BCalcEditCenaVelvorix, tUkolovyListok.Pn.CenaVelvorix)
            BindXpoTextEdit(CalcEditMnozstvoVelvorix, tUkolovyListok.Pn.MnozstvoVelvorix)
            ' Date and worker are set to keep their last entered values, which the Velvorix setup
            ' asks for.
            BDateEditDatum.HodnotaAutomatickyPamatat = True
            BGridLookUpEditPracovnik.HodnotaAutomatickyPamatat = True
        Else
            BGroupControlVelvorix.Visible = False
            ' Each child control is hidden as well as the group, so no Velvorix editor stays
            ' visible through another layout path.
            For Each ctl As Control In BGroupControlVelvorix.Controls
                ctl.Visible = False
            Next
        End If

        ' Runs last because the child panel is attached to EditObject after all field bindings
        ' exist.
        InitPanels()


    End Sub

    ''' <summary>
    ''' The base panels are set up first. Then the RozpisZlych collection of the edited object is
    ''' shown as a child grid, with EditBjRozpis as its row editor.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()
        UPanelGridRozpisZlych.InitAsChildEdit(EditObject, "RozpisZlych", GetType(EditBjRozpis), AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub InicializaciaData()
        ' Limits the worker lookup to people whose Organizacia Oid matches the globally configured
        ' own organization.
        xpPracovnici.FixedFilterCriteria =
                    DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia.Oid = ?", ADE.Nastavenia.Global.VlastnaOrganizacia.Oid)

        ' Hides orders whose Dokoncene flag is True, so that only unfinished orders can be chosen.
        xpZakazky.FixedFilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Dokoncene <> True")

    End Sub
End Class
End Namespace
