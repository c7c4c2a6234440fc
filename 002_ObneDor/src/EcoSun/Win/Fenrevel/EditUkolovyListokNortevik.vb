' Provides an edit form for a single work-ticket record (tUkolovyListok): header fields (date,
' stores/cost centre, shift, worker, shift time, downtime) and detail fields (operation, operation
' time, good, bad and repaired pieces, norm fulfilment). The constructor binds every control and
' builds the lookup sources. Load then sets the time-field locks, filters workers and shifts by
' the chosen cost centre, and enables the detail fields only once an article is picked. Shift time
' and operation time block each other: a positive value in one disables the other. After each save
' the ticket's times are recomputed and saved a second time.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports System.Windows.Forms

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' The edited object is always treated as a tUkolovyListok, and the NorlazoMod modifier decides
''' which lookup columns and sources are bound.
''' </summary>
Public Class EditUkolovyListokNortevik
    Inherits _frmEditDetail

    Private VlastnaOrganizacia As tOrganizacia
    ''' <summary>
    ''' Criterion restricting people to the own organization; it is combined with the cost-centre
    ''' filter each time the cost centre changes.
    ''' </summary>
    Private lCriteriaOperatorVlastnaOrg As CriteriaOperator
    Private WithEvents unitOfWorkSun As UnitOfWorkEcoSun
    Private lXPServerCollectionSourceSun_Operacie As XPServerCollectionSourceSun
    Private queryHelperOsoby As QueryHelper
    Private lXPServerCollectionSourceSun_Zmeny As XPServerCollectionSourceSun
    Private criteriaOperacia As CriteriaOperator
    Private criteriaZmena As CriteriaOperator

    Private urobPrepocet As Boolean
    ''' <summary>
    ''' True while the form is loading, False once Load finishes, and set back to True after each
    ''' save.
    ''' </summary>
    Private formLoaduje As Boolean = True
    Private formLoadKoniec As Boolean = False

    ''' <summary>
    ''' Shift time and operation time as read once in InitValues; the two lock properties compare
    ''' against these snapshots, not the live editor values.
    ''' </summary>
    Private casZmena As Decimal
    Private casOperacia As Decimal

    ''' <summary>
    ''' Shared across all instances of the form, so the worker and shift of the last saved ticket
    ''' outlast the form that saved them.
    ''' </summary>
    Private Shared osobaOid As Guid
    Private Shared zmenaOid As Guid

    Private norlazo As NorlazoMod

#Region "Custom overrides function"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        If Not Systemove.IsDesignMode Then
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            InitControls()
        End If

    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        If Not Systemove.IsDesignMode Then
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            InitControls()
        End If
    End Sub


    ''' <summary>
    ''' True only for a new record whose shift time was zero at load, e.g. a fresh ticket with
    ''' CasZaZmenu 0 gets a locked shift-time field.
    ''' </summary>
    Private ReadOnly Property ZablokovatCasNaZmenu As Boolean
        Get
            Return EditMod = EditMod.NewRecord AndAlso casZmena = 0
        End Get
    End Property

    ''' <summary>
    ''' True only for a new record with both times non-zero at load. It needs casZmena &lt;&gt; 0,
    ''' which ZablokovatCasNaZmenu excludes, so the two locks are never on together.
    ''' </summary>
    Public ReadOnly Property ZablokovatCasNaOperaciu As Boolean
        Get
            Return EditMod = EditMod.NewRecord AndAlso casOperacia <> 0 AndAlso casZmena <> 0
        End Get
    End Property

    ''' <summary>
    ''' The order matters: InitValues needs the controls bound in the constructor, and the header
    ''' filters must exist before the detail fields are enabled.
    ''' </summary>
    Private Sub EditProduktivita_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitValues()
        InitUkolovyListHlavicka()
        InitUkolovyListDetaily()
        formLoaduje = False
    End Sub

    Public Overrides Sub FormLoad()
        MyBase.FormLoad()
        BGridLookUpEditArtikel.Focus()
    End Sub

    Private Sub EditProduktivita_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        BGridLookUpEditArtikel.Focus()

        ' The order field is shown only when Norlazo is set.
        LayoutControlItemZakazka.ContentVisible = AplikaciaData.SpolocneAppData.Norlazo

    End Sub

    Private Sub EditProduktivita_AfterSave() Handles MyBase.AfterSave
        ' Both casts assume a worker and a shift are selected when the save completes.
        osobaOid = CType(BSearchLookUpEditPracovnik.EditValueObject, tOsoba).Oid
        zmenaOid = CType(BGridLookUpEditZmena.EditValue, tZmena).Oid

        'Ak je premenná urobPrepocet = false, je pred odoslaním nového záznama, a nemá sa vykonať prepocet casov
        If urobPrepocet Then
            ' Clearing the flag before the nested Save means that if that save raises AfterSave
            ' again, it takes the Else branch and sets the flag back to True without recomputing
            ' twice.
            DirectCast(EditObject, tUkolovyListok).PrepocitajCasy()
            urobPrepocet = False
            Save(SavedType.Existing)
        Else
            urobPrepocet = True
        End If

        formLoaduje = True
    End Sub

    Private Sub EditProduktivita_Close(sender As Object, e As EventArgs) Handles Me.FormClosing
        ' Refreshes the parent list so it shows what this form saved or changed.
        ParentPanel.RefreshGrid()
    End Sub

#End Region


#Region "Custom functions"

    Private Sub InitControls()
        norlazo = New NorlazoMod(AplikaciaData)

        ' The own organization comes from the global Ecosun settings and limits the worker lookup
        ' through lCriteriaOperatorVlastnaOrg.
        VlastnaOrganizacia = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia

        'Hlavicka
        logger.logLine("Hlavička")
        BindXpoDateEdit(BDateEdit1, "Datum")
        BindXpoTextEdit(BTextEditCasZmena, "CasZaZmenu")
        BindXpoTextEdit(BTextEditCasPrestoje, "CasPrestoje")

        'Detaily
        logger.logLine("Detaily")
        BindXpoTextEdit(BCalcEditCasOperacia, "CasZaOperaciu")
        BindXpoTextEdit(BCalcEditKusyOK, "KusyDobre")
        BindXpoTextEdit(BCalcEditKusyZle, "KusyZle")
        BindXpoTextEdit(BCalcEditKusyOprava, "KusyOpravene")
        BindXpoTextEdit(BTextEditNorma, "PlnenieNormy")
        logger.logLine("Stredisko")
        BindXpoLookupLinq(BLookUpEditXnoStredisko, "CisloNazov", New XPQuery(Of tHS)(EditUnitOfWork), _
                                            "HS!", New String() {"Cislo", "Nazov", "$CisloNazov"}, 0)

        lXPServerCollectionSourceSun_Zmeny = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tZmena))
        ' At construction the cost-centre editor may still be empty, so the shift filter can start
        ' with a null Oid until InitUkolovyListHlavicka replaces it.
        criteriaZmena = CriteriaOperator.Parse(String.Format("{0}.Oid = ?", "HS"), BLookUpEditXnoStredisko.EditValue?.ToString())
        lXPServerCollectionSourceSun_Zmeny.FixedFilterCriteria = criteriaZmena
        BindXpoGridLookup(BGridLookUpEditZmena, "Kod", lXPServerCollectionSourceSun_Zmeny, _
                              "Zmena!", New String() {"Kod", String.Format("{0}.{1}", "HS", "Nazov")}, 0)

        lCriteriaOperatorVlastnaOrg = CriteriaOperator.Parse(String.Format("{0}.Oid = ? ", "Organizacia"), VlastnaOrganizacia.Oid)
        queryHelperOsoby = New QueryHelper(New XPQuery(Of tOsoba)(EditUnitOfWork), lCriteriaOperatorVlastnaOrg, "New(Oid)", "", "")

        logger.logLine("Zakazka")
        Dim xpq As XPQuery(Of tPripad) = GetQuery(Of tPripad)()
        ' Ak nie je Nortevik
        If Not AplikaciaData.SpolocneAppData.Nortevik Then
            ' vyber nedokoncene a aktivne zakazky
            xpq = DataSpolFunEcoSun.GetZakazkyWhere(xpq)
        End If
        BindSearchLookUpEditLinq(BSearchLookUpEditZakazka, SpolFunES.GetDisplayMemberPripad(AplikaciaData), xpq, "Zakazka!",
                          SpolFunES.GetStlpcePripad(AplikaciaData), 750, 0)

        ' This excludes finished orders for Nortevik too, where the GetZakazkyWhere filter is
        ' skipped.
        BSearchLookUpEditZakazka.UpdateWhere(CriteriaOperator.Parse(String.Format("{0} != True", "Dokoncene")))


        ' Creates the operations source before the operation lookup below is bound to it; in
        ' Norlazo modifier mode it returns at once and that lookup is not bound.
        NastavOperacieDataSource()
        BSearchLookUpEditPracovnik.DajLenPrezeranie = True

        ' With the modifier on, workers also show the personal number (OSC) and articles are
        ' limited to variants valid for work tickets, with a variant-code column.
        If norlazo.IsModifierOn Then
            BindSearchLookUpEditLinq(BSearchLookUpEditPracovnik, "CeleMenoCislo", queryHelperOsoby, "Pracovnik!",
                              New String() {"Priezvisko", "Meno", "OSC", "$CeleMenoCislo"}, 750, 0)

            logger.logLine("Artikel")
            BindXpoGridLookupLinq(BGridLookUpEditArtikel, GetType(tKatalog), "CisloNazov", _
                                    New QueryHelper(GetQuery(Of tKatalog)(), tKatalog.VariantCriteriaPreUkoloveListky(AplikaciaData), "New(Oid)", "", ""), "Vyrobok!", _
                                            New String() {"Cislo", "Nazov", "VariantKod", "$CisloNazov"}, 0)
        Else
            BindSearchLookUpEditLinq(BSearchLookUpEditPracovnik, "CeleMeno", queryHelperOsoby, "Pracovnik!",
                              New String() {"Priezvisko", "Meno", "$CeleMeno"}, 750, 0)

            logger.logLine("Artikel")
            BindXpoGridLookupLinq(BGridLookUpEditArtikel, GetType(tKatalog), "CisloNazov", New QueryHelper(GetQuery(Of tKatalog)(), Nothing, "New(Oid)", "", ""), "Vyrobok!", _
                                               New String() {"Cislo", "Nazov", "$CisloNazov"}, 0)


            logger.logLine("Operacia")
            BindXpoGridLookup(BGridLookUpEditOperacia, String.Format("{0}.Nazov", "Operacia"), lXPServerCollectionSourceSun_Operacie, _
                              "OperaciaVN!", New String() {String.Format("{0}", "PoradoveCislo"), String.Format("{0}.Nazov", "Operacia")}, 0)
        End If

        logger.logLine("Typ zmeny")
        BindImageComboBoxEditEnum(BImageComboBoxEditTypZ, GetType(eTypZmeny), "TypZmeny", False)
        logger.logComputerTime()
    End Sub

    Private Sub InitValues()
        urobPrepocet = True
        ' EditValue is converted implicitly to Decimal, so an empty editor (Nothing) gives 0 and
        ' counts as "no time".
        Me.casZmena = BTextEditCasZmena.EditValue
        Me.casOperacia = BCalcEditCasOperacia.EditValue

        'Bariéra, aby bolo možné nastaviť čas za zmenu hneď po odoslaní nového záznamu
        BTextEditCasZmena.Enabled = Not ZablokovatCasNaZmenu

        'Bariéra, aby bolo možné nastaviť čas za operáciu hneď po odoslaní nového záznamu
        BCalcEditCasOperacia.Enabled = Not ZablokovatCasNaOperaciu

        ' Runs last because it reads the lock properties, which depend on the snapshots just
        ' taken.
        NastavCasyKonfiguratora()
    End Sub


    Private Sub BTextEditCasZmena_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTextEditCasZmena.EditValueChanged
        'Bariéra, aby bolo možné nastaviť čas za operáciu / zmenu hneď po odoslaní nového záznamu
        If (BGridLookUpEditArtikel.EditValueObject IsNot Nothing) And (DataSpolFun.MaHodnotu(BTextEditCasZmena.EditValue)) Then
            ' A positive shift time disables operation time, and so does the new-record lock.
            ' Example: shift time 8 makes operation time disabled whatever the lock says.
            BCalcEditCasOperacia.Enabled = Not (BTextEditCasZmena.EditValue > 0) AndAlso Not ZablokovatCasNaOperaciu
        End If
    End Sub

    Private Sub BCalcEditCasOperacia_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCalcEditCasOperacia.EditValueChanged
        'Bariéra, aby bolo možné nastaviť čas za operáciu / zmenu hneď po odoslaní nového záznamu
        If DataSpolFun.MaHodnotu(BCalcEditCasOperacia.EditValue) Then
            ' The mirror rule: a positive operation time disables shift time, and so does the
            ' new-record lock on shift time.
            BTextEditCasZmena.Enabled = Not (BCalcEditCasOperacia.EditValue > 0) AndAlso Not ZablokovatCasNaZmenu
        End If
    End Sub

    Private Sub BLookUpEditXnoArtikel_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGridLookUpEditArtikel.EditValueChanged
        InitUkolovyListDetaily()
        ' Runs after the detail fields are rebuilt for the newly chosen article.
        norlazo.SetOperaciaName(BTextEditOperacia, BGridLookUpEditArtikel.EditValueObject, EditObject)
    End Sub

    Private Sub InitUkolovyListDetaily()
        If DataSpolFun.MaHodnotu(BGridLookUpEditArtikel.EditValue) Then
            ' Enabling the whole group turns the operation-time editor back on, so its lock is
            ' reapplied two lines below.
            NastavPovolenieKomponentov(True)
            NastavOperacieDataSource()
            ' Bariéra, aby bolo možné nastaviť čas za operáciu / zmenu hneď po odoslaní nového záznamu
            BCalcEditCasOperacia.Enabled = Not (BTextEditCasZmena.EditValue > 0) AndAlso Not ZablokovatCasNaOperaciu
        Else
            NastavPovolenieKomponentov(False)
        End If
    End Sub

    Private Sub BLookUpEditXnoStredisko_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLookUpEditXnoStredisko.EditValueChanged
        InitUkolovyListHlavicka()
    End Sub

    Private Sub InitUkolovyListHlavicka()
        ' With no cost centre selected, the previous worker and shift filters stay in place.
        If DataSpolFun.MaHodnotu(BLookUpEditXnoStredisko.EditValue) Then
            Dim lCriteriaOperatorZamStredisko As CriteriaOperator
            ' Workers either belong to the selected cost centre or have none assigned, and they
            ' must also belong to the own organization.
            lCriteriaOperatorZamStredisko = CriteriaOperator.Parse(String.Format("{0}.Oid=? Or {1} is null", "HS", "HS"), _
                                                     BLookUpEditXnoStredisko.EditValue?.ToString())

            lCriteriaOperatorZamStredisko = CriteriaOperator.And(lCriteriaOperatorZamStredisko, lCriteriaOperatorVlastnaOrg)
            BSearchLookUpEditPracovnik.UpdateWhere(lCriteriaOperatorZamStredisko)

            ' Shifts are limited to those of the selected cost centre; the shift editor's source
            ' reads this fixed filter.
            criteriaZmena = CriteriaOperator.Parse(String.Format("{0}.Oid=?", "HS"), BLookUpEditXnoStredisko.EditValue?.ToString())
            lXPServerCollectionSourceSun_Zmeny.FixedFilterCriteria = criteriaZmena
        End If
    End Sub

    Private Sub NastavPovolenieKomponentov(ByVal lPovolit As Boolean)
        ' Every layout item in the group except the article lookup is toggled, so an article can
        ' always be picked to unlock the rest.
        For Each item In LayoutControlGroup3.Items
            If TypeOf item Is DevExpress.XtraLayout.LayoutControlItem AndAlso DirectCast(item, DevExpress.XtraLayout.LayoutControlItem).Control IsNot BGridLookUpEditArtikel Then
                DirectCast(item, DevExpress.XtraLayout.LayoutControlItem).Enabled = lPovolit
            End If
        Next
    End Sub


    ''' <summary>
    ''' Nastaví farbu písma normy - od 100 % zelená, viac ako 90 % tmavá, 60 - 90 % oranžová a 60 % a menej červená
    ''' </summary>
    Private Sub BTextEditNorma_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditNorma.EditValueChanged
        ' Thresholds traced: 100 or more is dark green, 95 the custom dark colour, exactly 90
        ' orange (not above 90), and exactly 60 red.
        If DataSpolFun.MaHodnotu(BTextEditNorma.EditValue) Then
            Dim hodnota As Decimal = BTextEditNorma.EditValue

            If hodnota >= 100 Then
                BTextEditNorma.ForeColor = Color.DarkGreen
            Else
                If hodnota > 90 Then
                    BTextEditNorma.ForeColor = Color.FromArgb(32, 31, 53)
                ElseIf hodnota > 60 Then
                    BTextEditNorma.ForeColor = Color.Orange
                Else
                    BTextEditNorma.ForeColor = Color.Red
                End If
            End If
        End If
    End Sub

    Private Sub NastavCasyKonfiguratora()
        ' View mode sets the configuration to no time. Otherwise it is set only when a lock
        ' applies and is left unchanged when neither does.
        If Me.EditMod = EditMod.ViewData Then
            DirectCast(EditObject, tUkolovyListok).CasKonfiguracia = tUkolovyListok.eCasKonfiguracia.ZiadnyCas
        Else
            ' A locked shift time means the ticket is driven by operation time, and the reverse in
            ' the next check.
            If (Me.ZablokovatCasNaZmenu) Then
                DirectCast(EditObject, tUkolovyListok).CasKonfiguracia = tUkolovyListok.eCasKonfiguracia.CasOperacie
            End If
            If (Me.ZablokovatCasNaOperaciu) Then
                DirectCast(EditObject, tUkolovyListok).CasKonfiguracia = tUkolovyListok.eCasKonfiguracia.CasZmeny
            End If
        End If
    End Sub

    Private Sub NastavOperacieDataSource()
        ' In modifier mode operations are not chosen from this source, so no filter is kept.
        If norlazo.IsModifierOn Then
            Exit Sub
        End If

        ' The source is created once and kept; later calls only replace its filter.
        If lXPServerCollectionSourceSun_Operacie Is Nothing Then
            lXPServerCollectionSourceSun_Operacie = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tVykonovaNorma))
        End If

        ' Operations (performance norms) are limited to the selected article; with no article the
        ' parameter is null.
        criteriaOperacia = CriteriaOperator.Parse(String.Format("{0}.Oid = ?", "Vyrobok"), BGridLookUpEditArtikel.EditValueObject?.Oid)
        lXPServerCollectionSourceSun_Operacie.FixedFilterCriteria = criteriaOperacia


    End Sub

#End Region

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Layout upgrades are passed to the shared reset handler.
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
