' Edits the counter side of a VI document item: a second warehouse, a card in it, its receiving
' unit of measure and the counter quantities PrijemProti and Prijem_mjProti on the tPolFS item.
' The constructor wires the controls through InitProperties, which binds the lookups to
' EditCollection and locks the counter warehouse for transfer documents. A card chosen by search
' or in the lookup flows into BSearchLookUpEditKarta2_EditValueChanged, which fills the name,
' search text and unit list, and NastavMJPVProti then picks the matching unit conversion. A unit
' change runs NastavMJPVProti then NastavMJVisibilityProti, and the latter defers zmenMJ through
' BeginInvoke to recompute the unit quantity.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class EditPolVIZamena

    ''' <summary>
    ''' Receiving units of the counter card's catalog, or Nothing when the item, its counter card or
    ''' that card's catalog is missing, because the null-conditional chain stops at the first
    ''' Nothing.
    ''' </summary>
    Private ReadOnly Property MJProti() As DevExpress.Xpo.XPCollection(Of ObneDor.EcoSun.Data.tMjPV)
        Get
            If CType(EditPolozka, tPolFS)?.SkladKartaProti?.Katalog IsNot Nothing Then
                Return CType(EditPolozka, tPolFS).SkladKartaProti.Katalog.PrijmoveMJ
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Private ReadOnly Property ParentDokladVI() As tDokladVI
        Get
            Return CType(ParentDoklad, tDokladVI)
        End Get
    End Property

    ''' <summary>
    ''' InitProperties uses controls created by InitializeComponent, so the order of these calls
    ''' matters; InitPolControls runs only after the inherited references have been assigned.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
        InitPolControls()
        BarBackgroundColor = ObneDor.EcoSun.Data.Konstanty.BackColorVI
    End Sub

#Region "hladanie"
    ''' <summary>
    ''' Search settings come from the user's Odbyt settings. The settings link and layout name set
    ''' here are used again when button 1 of the search box reopens the settings.
    ''' </summary>
    Protected Overrides Sub InitHladanie()
        MyBase.InitHladanie()
        Hladanie1 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt1
        Hladanie2 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt2
        Hladanie3 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt3
        Hladanie4 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt4
        Hladanie5 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt5
        HladanieNastavenieOdkaz = 131 'nastavenia FENREVEL
        HladanieLayout = "Odbyt"
        Agenda = "VI"
    End Sub

#End Region

#Region "grid proti polozka"
    ''' <summary>
    ''' Points the inherited p-prefixed references at this form's controls, so base-class logic acts
    ''' on them, and then binds the counter-side lookups and quantity editors.
    ''' </summary>
    Private Sub InitProperties()
        pLayVyrCisla = LayoutControlItemVyrCisla
        pbSimpleButtonVyrobneCisla = bSimpleButtonVyrobneCisla
        pbSearchLookUpEditKarta = BSearchLookUpEditKarta
        pbLookUpEditXpcSklad = BLookUpEditXpcSklad
        pbTextEditNazov = BTextEditNazov
        pbLookUpEditMJ = BLookUpEditMJ
        pbCalcEditKusy = BCalcEditKusy
        pbCalcEditKusyMJ = BCalcEditKusyMJ
        pLayEditKusyMJ = layEditKusyMJ
        plblMJ = lblMJ
        pbButtonEditVyhladat = BButtonEditVyhladat
        pbRTFpanel = RTFpanelPol
        TabbedControlGroupPol = TabbedControlGroup1
        GroupTextPol = GroupText
        GroupPolozkaPol = GroupPolozka
        pbLayTagNum1 = bLayTagNum1
        pbCalcEditTagNum1 = bCalcEditTagNum1
        If EditMod = EditMod.edNovy Then
            lblMJ1.Text = ""
            ' A new item starts with one counted unit on the counter side.
            CType(EditPolozka, tPolFS).PrijemProti = 1D
        End If

        Dim mXpcSklady As ObneDor.Fw.Data.XPCollectionSun = New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tSklad))
        SpolFun.BindXpoLookup(BLookUpEditXpcSklad2, "CisloNazov", mXpcSklady, "", {"Cislo", "Nazov"}, Nothing, 0)

        ' For transfers, the counter warehouse is fixed to the document's Protisklad and cannot be
        ' changed by the user.
        If ParentDoklad.Typ.JePrevod() Then
            BLookUpEditXpcSklad2.EditValue = CType(ParentDoklad, tDokladPIVI).Protisklad
            BLookUpEditXpcSklad2.Enabled = False
        End If

        ' The Sklad parameter takes the warehouse lookup's value at this moment. For a transfer,
        ' that is the Protisklad set just above. This query is not rebuilt here when the warehouse
        ' changes later.
        Dim mQueryHelperCmat As New QueryHelper(New XPQuery(Of tKarta)(EditUnitOfWork), CriteriaOperator.Parse("Sklad=?", BLookUpEditXpcSklad2.EditValue), "New(Oid)", "", "")
        BindSearchLookUpEditLinq(BSearchLookUpEditKarta2, GetType(tKarta), "Katalog.CisloNazov", mQueryHelperCmat, "SkladKartaProti!", SpolfunOasis.GetStlpceKarty(EditPolozka.DokladFenrevelShop, BLookUpEditXpcSklad2.EditValue, False), 500, 0)

        ' Warehouse positions are only bound when the Baz flag is set; their visibility is decided
        ' later in ZapniSkladovePozicie.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Baz Then
            Dim mQueryHelperSkladove_pozicie As New QueryHelper(New XPQuery(Of tSkladovaPozicia)(CType(EditPolozka, EcoSun.Data.XpoEcoSun).Uow), Nothing, "New(Oid)", "", "")
            BindSearchLookUpEditLinq(BSearchLookUpEditLinqPozVSkl, GetType(tSkladovaPozicia), "Nazov", mQueryHelperSkladove_pozicie, "SkladPozicieProti!", {"Nazov"}, 500, 0)
        End If

        If BCalcEditKusy1 IsNot Nothing Then
            BindXpoTextEdit(BCalcEditKusy1, "PrijemProti")
        End If
        If BCalcEditKusyMJ1 IsNot Nothing Then
            BindXpoTextEdit(BCalcEditKusyMJ1, "Prijem_mjProti")
        End If
        If BLookUpEditMJ1 IsNot Nothing Then
            BLookUpEditMJ1.Properties.DisplayMember = "MJ.Kod"
            BLookUpEditMJ1.Properties.ValueMember = "MJ"
            ' OnPropertyChanged writes MJProti into the item on every selection, not only when the
            ' editor is validated.
            BLookUpEditMJ1.DataBindings.Add("EditValue", EditCollection, "MJProti!", True, DataSourceUpdateMode.OnPropertyChanged)
            BLookUpEditMJ1.Properties.Columns.Add(New LookUpColumnInfo("MJ.Kod", "Kód"))
            If layEditKusyMJ1 IsNot Nothing Then
                ' The unit-quantity field starts hidden; NastavMJVisibilityProti shows it once a
                ' unit conversion is known.
                layEditKusyMJ1.ContentVisible = False
            End If
        End If
        lblMJ1.Visible = False
    End Sub

    Private Sub EditPolVI_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' VynutenyGetCmat skips the local VratKarta search. BoloZrusenie is set to True whenever the
    ''' search ends without putting a single card into the lookup, either after a bulk add or when
    ''' nothing is found.
    ''' </summary>
    Private Sub PolozkaVyhladatPrePrijem(ByVal VynutenyGetCmat As Boolean, ByRef BoloZrusenie As Boolean, pModifikator As GridKarta.eKlavesModifikator)
        Dim mHladanieText As String = String.Empty
        Dim mHladanie As String = String.Empty
        Dim mKarta As tKarta = Nothing
        Dim mSklad As tSklad
        Dim mMjProtiDefault As tMjPV = Nothing
        Dim mHladanieEnum As [Enum] = Nothing
        Dim mProtiozmenoveCislo As Decimal
        Dim mZoznamKartNaVytvorenie As List(Of tKarta) = Nothing
        Dim mKartaStara As Guid
        Dim mNeprialjatDoci As Boolean
        BoloZrusenie = False
        If DataSpolFun.MaHodnotu(BButtonEditVyhladat1.EditValue) Then
            mHladanieText = BButtonEditVyhladat1.EditValue.ToString
            mHladanie = Retazce.IbaCisla(mHladanieText) ' vyrabame len z cisel
        End If
        ' The search always runs against the counter warehouse, not the item's own warehouse.
        mSklad = CType(BLookUpEditXpcSklad2.EditValue, tSklad)

        If Not VynutenyGetCmat Then mKarta = VratKarta(mHladanieEnum, mSklad, mHladanieText, mMjProtiDefault, mProtiozmenoveCislo, True)

        If mKarta Is Nothing Then
            ' karta v aktivnom sklade neexistuje
            If AplikaciaWinEcoSun.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HromadnePridavaniePoloziek Then mZoznamKartNaVytvorenie = New List(Of tKarta)()

            mKarta = VratKartaGetCmat(mSklad, mHladanieText, pModifikator, mZoznamKartNaVytvorenie, mNeprialjatDoci)

            ' Once several cards are returned, they are added as separate items and this item's
            ' card stays untouched.
            If mZoznamKartNaVytvorenie IsNot Nothing AndAlso mZoznamKartNaVytvorenie.Count > 0 Then
                PridajPolozky(mZoznamKartNaVytvorenie, mNeprialjatDoci)
                BoloZrusenie = True
                Exit Sub
            End If
        End If

        If mKarta Is Nothing Then
            ' Restores the typed text and puts the caret at its end, so the user can go on typing
            ' after a failed search.
            BButtonEditVyhladat1.EditValue = mHladanieText
            CType(BButtonEditVyhladat1, DevExpress.XtraEditors.TextEdit).SelectionStart = BButtonEditVyhladat1.EditValue.ToString.Length
            BoloZrusenie = True
        Else
            mKartaStara = BSearchLookUpEditKarta2.EditValue
            BSearchLookUpEditKarta2.EditValue = mKarta.Oid
            BSearchLookUpEditKarta2.DefaultMjPV = mMjProtiDefault
            ' Assigning the same Oid again raises no EditValueChanged, so the handler is called
            ' directly to refresh name, units and positions anyway.
            If mKartaStara.Equals(mKarta.Oid) Then BSearchLookUpEditKarta2_EditValueChanged(BSearchLookUpEditKarta2, New EventArgs) ' ozaj sa nezmenila

        End If
    End Sub

    Private Sub BSearchLookUpEditKarta2_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditKarta2.EditValueChanged
        If CType(EditPolozka, tPolFS).SkladKartaProti IsNot Nothing Then
            BTextEditNazov1.EditValue = CType(EditPolozka, tPolFS).SkladKartaProti.Katalog.Nazov
            BButtonEditVyhladat1.EditValue = VratHodnotuHladania(CType(EditPolozka, tPolFS).SkladKartaProti)
            ' The unit list holds all receiving units. The selection is the catalog's receiving
            ' unit, or else the first entry's unit.
            CType(BLookUpEditMJ1.Properties, RepositoryItemLookUpEditBase).DataSource = CType(EditPolozka, tPolFS).SkladKartaProti.Katalog.PrijmoveMJAll
            BLookUpEditMJ1.EditValue = CType(EditPolozka, tPolFS).SkladKartaProti.Katalog.PrijmovaMJ
            If BLookUpEditMJ1.EditValue Is Nothing Then BLookUpEditMJ1.EditValue = CType(EditPolozka, tPolFS).SkladKartaProti.Katalog.PrijmoveMJAll(0).MJ
            ' Unit conversion must be resolved after the unit list and value are set, because
            ' NastavMJPVProti reads both from the lookup.
            NastavMJPVProti()
            ZapniSkladovePozicie(AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Baz AndAlso CType(EditPolozka, tPolFS).SkladKartaProti.Sklad.ViacnasobneSkladovePozicie)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Button 0 forces the catalog search path. Button 1 opens the search settings and reloads
    ''' them, so a changed setting takes effect at once.
    ''' </summary>
    Private Sub BButtonEditVyhladat1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditVyhladat1.ButtonClick
        Select Case e.Button.Index
            Case 0 'Overenie
                Dim mBoloZrusenie As Boolean
                PolozkaVyhladatPrePrijem(True, mBoloZrusenie, GridKarta.eKlavesModifikator.Ziadny)
            Case 1
                AplikaciaWinEcoSun.OtvorNastavenia(HladanieNastavenieOdkaz, Me)
                InitHladanie()
        End Select
    End Sub

#Region "-zmena Skladovych poloziek-"
    Private Sub ZapniSkladovePozicie(ByVal mamZapnut As Boolean)
        ' The positions field shows only if both the caller and the FenrevelModulyViacnasobnePozicie
        ' visibility setting allow it.
        If Not AplikaciaData.DajViditelnost("FenrevelModulyViacnasobnePozicie") Then mamZapnut = False
        BLayoutControlItemPozVSkl.Visibility = If(mamZapnut, LayoutVisibility.Always, LayoutVisibility.Never)
    End Sub
#End Region

#Region "set Visible"
    Private Sub NastavMJVisibilityProti()
        ' A missing conversion counts as the VyrMJ case. Example: MJPVProti Nothing hides the
        ' field and clears the label. With type VyrMJ the field is shown and editable only with
        ' ZadavatObeMJ. With PrevodVyrMJNaPrijmMJ it is shown but disabled, and with any other
        ' type it is shown and editable.
        Dim mJeVyrazovaProti As Boolean = If(CType(EditPolozka, tPolFS)?.MJPVProti IsNot Nothing, CType(EditPolozka, tPolFS)?.MJPVProti.Typ = eTypMJ.VyrMJ, True)
        If mJeVyrazovaProti Then
            If layEditKusyMJ1 IsNot Nothing Then
                If CType(EditPolozka, tPolFS)?.MJPVProti Is Nothing Then
                    layEditKusyMJ1.ContentVisible = False
                    lblMJ1.Text = ""
                Else
                    layEditKusyMJ1.ContentVisible = True
                    BCalcEditKusyMJ1.Enabled = False
                    If CType(EditPolozka, tPolFS)?.MJPVProti.ZadavatObeMJ Then BCalcEditKusyMJ1.Enabled = True
                    lblMJ1.Text = CStr(CType(EditPolozka, tPolFS).SkladKartaProti.Katalog.MJ.Kod)
                End If
            End If
        Else
            layEditKusyMJ1.ContentVisible = True
            BCalcEditKusyMJ1.Enabled = Not (CType(EditPolozka, tPolFS).MJPVProti.Typ = eTypMJ.PrevodVyrMJNaPrijmMJ)
            lblMJ1.Text = CStr(CType(EditPolozka, tPolFS).SkladKartaProti.Katalog.MJ.Kod)
        End If
        ' zmenMJ is queued on the UI message loop instead of being called now, so it runs after
        ' the current event handling has finished.
        BeginInvoke(New InvokeDelegate(AddressOf zmenMJ))
    End Sub

    Private Sub NastavMJPVProti()
        Dim mMJProtiList As List(Of MJPVforList)
        ' The lookup source is expected to be a List(Of MJPVforList). Nothing is done until a card
        ' has supplied it.
        If CType(BLookUpEditMJ1.Properties, RepositoryItemLookUpEditBase).DataSource IsNot Nothing Then
            mMJProtiList = CType(CType(BLookUpEditMJ1.Properties, RepositoryItemLookUpEditBase).DataSource, List(Of MJPVforList))
            For Each itmMJPV As MJPVforList In mMJProtiList
                If DataSpolFun.MaHodnotu(BLookUpEditMJ1.EditValue) Then
                    ' Entries are matched by the Oid of their unit. An entry whose MJ is Nothing
                    ' never matches, and if several entries match, the last one wins.
                    If CType(BLookUpEditMJ1.EditValue, tMJ).Oid = itmMJPV.MJ?.Oid Then
                        CType(EditPolozka, tPolFS).MJPVProti = itmMJPV.MJpv
                    End If
                End If
            Next
            ' The first unit is only applied as a default once the form has loaded, so an empty
            ' value set during initialisation is left alone.
            If Loaded Then
                If mMJProtiList.Count > 0 Then
                    If Not DataSpolFun.MaHodnotu(BLookUpEditMJ1.EditValue) Then
                        BLookUpEditMJ1.EditValue = mMJProtiList(0).MJ
                        CType(EditPolozka, tPolFS).MJPVProti = mMJProtiList(0).MJpv
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub zmenMJ()

        ' Commits pending edits in the bound controls to the current item first, so PrijemProti
        ' below is the value the user just typed.
        CType(Me.BindingContext(EditCollection), BindingManagerBase).EndCurrentEdit()

        If CType(EditPolozka, tPolFS).MJPVProti IsNot Nothing Then
            ' With a conversion, the unit quantity is derived from PrijemProti; without one, both
            ' quantities are equal.
            CType(EditPolozka, tPolFS).Prijem_mjProti = CType(EditPolozka, tPolFS).MJPVProti.PrepocitajMJ(CType(EditPolozka, tPolFS).PrijemProti, False)
        Else
            CType(EditPolozka, tPolFS).Prijem_mjProti = CType(EditPolozka, tPolFS).PrijemProti
        End If
    End Sub

    Private Sub BLookUpEditMJ1_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditMJ1.EditValueChanged
        NastavMJPVProti()
        NastavMJVisibilityProti()
    End Sub
#End Region

#Region "objemove veci"
    ''' <summary>
    ''' Copies the main quantity into the counter quantity editor after validation, so both sides
    ''' start with the same count.
    ''' </summary>
    Private Sub BCalcEditKusy_Validated(sender As Object, e As EventArgs) Handles BCalcEditKusy.Validated
        CType(BCalcEditKusy1, CalcEdit).EditValue = CType(BCalcEditKusy, CalcEdit).EditValue
    End Sub
#End Region

End Class
End Namespace
