' Shows and edits the account pre-assignment (predkontácia) of one item of an accounting document.
' InitProperties binds the predkontácia lookup, the account and HS lookups and the case lookup
' through the edit unit of work, then fills the read-only info fields with ZmenPoliaInfo. Init
' then shows, hides, enables or disables the invoice and warehouse groups from the document's
' movement type, its FA/DL flags, its posting state and the card type. The item comes from the
' base control's EditObject and the selected predkontácia is kept in _EditPredkontacia. Choosing a
' different predkontácia, or pressing a refresh button, reruns the document's PredKontaciaPolozky.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.DataSpolfunEcoSun
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Info

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelPredkontacie
    Inherits bXtraUserControl

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Declarations"
#End Region

#Region "Properties"
    ''' <summary>
    ''' The base control's EditObject seen as an item. InitProperties, ZmenPoliaInfo and Init return
    ''' early or hide fields when it is Nothing, but the event handlers use it directly.
    ''' </summary>
    Private ReadOnly Property EditPolozka As tPolFS
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Holds the last value picked in the predkontácia lookup. It is assigned only in that lookup's
    ''' EditValueChanged handler.
    ''' </summary>
    Private ReadOnly Property EditPredkontacia As tPredkontaciaOasis
        Get
            Return _EditPredkontacia
        End Get
    End Property
#End Region

#Region "Funkcie"

    ''' <summary>
    ''' Fills the info editors through null-conditional chains, so a missing card, warehouse or
    ''' document leaves the field empty rather than throwing. It also sets the two account labels
    ''' from the movement type: 200 puts the document account on MD and "343..." on DL, 100 does the
    ''' reverse, and any other value clears both labels and drops the FA/DL suffix.
    ''' </summary>
    Public Sub ZmenPoliaInfo()
        If EditPolozka Is Nothing Then Return

        BTextEditCisloKarty.EditValue = EditPolozka.SkladKarta?.Katalog?.CisloNazov
        BTextEditSklad.EditValue = EditPolozka.SkladKarta?.Sklad?.Cislo
        BTextEditSklad.ToolTip = EditPolozka.SkladKarta?.Sklad?.CisloNazov
        BTextEditTypKarty.EditValue = EditPolozka.SkladKarta?.Typ
        BTextEditTypDokladu.EditValue = DirectCast(EditPolozka.DokladFS, tDoklad)?.Typ?.KodNazov

        ' Example: FA True and DL False gives " (FA)", FA False and DL True gives " (DL)", and
        ' both True or both False keep " (FA/DL)". A missing document also keeps " (FA/DL)",
        ' because the Nothing comparisons count as False.
        Dim xxxText As String = " (FA/DL)"
        If EditPolozka.DokladFS IsNot Nothing AndAlso EditPolozka.DokladFS?.FA = True AndAlso EditPolozka.DokladFS?.DL = False Then
            xxxText = " (FA)"
        ElseIf EditPolozka.DokladFS?.FA = False AndAlso EditPolozka.DokladFS?.DL = True Then
            xxxText = " (DL)"
        End If

        If DirectCast(EditPolozka.DokladFS, tDokladFenrevelShop)?.Tpoh = 200 Then
            BLabelControlFaMD.Text = DirectCast(EditPolozka.DokladFS, tDoklad)?.Ucet?.Ucet
            BTextEditTypPoh.EditValue = DirectCast(EditPolozka.DokladFS, tDokladFenrevelShop)?.Tpoh

            ' A document with no account shows "?" so the MD side is never blank for this movement
            ' type.
            If String.IsNullOrEmpty(BLabelControlFaMD.Text) Then BLabelControlFaMD.Text = "?"
            BLabelControlFaDL.Text = "343..."
        Else
            If EditPolozka?.DokladFS?.Tpoh = 100 Then
                'priroda pohybu
                BLabelControlFaMD.Text = "343..."
                BLabelControlFaDL.Text = DirectCast(EditPolozka.DokladFS, tDoklad)?.Ucet?.Ucet
                If String.IsNullOrEmpty(BLabelControlFaDL.Text) Then BLabelControlFaDL.Text = "?"
            Else
                xxxText = ""
                BLabelControlFaMD.Text = Nothing
                BLabelControlFaDL.Text = Nothing
            End If

        End If
        'dplnenie typu pohybu sa FA/DL
        BTextEditTypPoh.EditValue = DirectCast(EditPolozka.DokladFS, tDokladFenrevelShop)?.Tpoh.ToString & xxxText
        ' Setting the lookup raises its EditValueChanged. The handler returns early when the value
        ' equals the item's own predkontácia, so the item is not re-assigned on load.
        BLookUpEditTypPredkontacie.EditValueObject = EditPolozka.Predkontacia
    End Sub

    ''' <summary>
    ''' Call after EditObject and the unit of work are set. It binds every lookup before
    ''' ZmenPoliaInfo selects the current values.
    ''' </summary>
    Public Sub InitProperties()

        If EditPolozka Is Nothing Then Return

        If EditPolozka?.DokladFS IsNot Nothing Then
            EditPolozka.DokladFS.OnSavedVyvolanyZPredkontacie = True
        End If
        ' Only predkontácie whose Tpoh equals the document's movement type are offered. The
        ' parameter is Nothing when the document has no movement type.
        Dim XpView = DataSpolFun.GetView(Of tPredkontaciaOasis)(EditUnitOfWork, CriteriaOperator.Parse(String.Format("{0} = ? ", "Tpoh"), DirectCast(EditPolozka.DokladFS, tDokladFenrevelShop)?.Tpoh), Nothing)
        SpolFun.BindXpoLookupView(BLookUpEditTypPredkontacie, "KodNazov", XpView, Nothing, {"KodNazov", "TypDokladu"}, Nothing, 0, -1, "EditValueObject")

        XpView = DataSpolFun.GetView(Of tUcetAnalytika)(EditUnitOfWork, DajCriteriaAnalytUcet, Nothing)
        Dim XpView2 = DataSpolFun.GetView(Of tHS)(EditUnitOfWork, Nothing, Nothing)

        ' All four account editors share one view and all four HS editors share another. The
        ' invoice MD and DL editors are bound to the same members "UcetFaPol!" and "HsFaPol!".
        SpolFun.BindXpoLookupView(BLookUpEditUcetFaPolMD, "Ucet", XpView, "UcetFaPol!", {"Ucet", "Nazov"}, EditCollection, 0, -1, "EditValueObject")
        SpolFun.BindXpoLookupView(BLookUpEditHSFaPolMD, "Cislo", XpView2, "HsFaPol!", {"Cislo", "Nazov"}, EditCollection, 0, -1, "EditValueObject")

        SpolFun.BindXpoLookupView(BLookUpEditUcetFaPolDL, "Ucet", XpView, "UcetFaPol!", {"Ucet", "Nazov"}, EditCollection, 0, -1, "EditValueObject")
        SpolFun.BindXpoLookupView(BLookUpEditHSFaPolDL, "Cislo", XpView2, "HsFaPol!", {"Cislo", "Nazov"}, EditCollection, 0, -1, "EditValueObject")

        SpolFun.BindXpoLookupView(BLookUpEditUcetSklMD, "Ucet", XpView, "UcetSklMD!", {"Ucet", "Nazov"}, EditCollection, 0, -1, "EditValueObject")
        SpolFun.BindXpoLookupView(BLookUpEditHSSklMD, "Cislo", XpView2, "HsSklMD!", {"Cislo", "Nazov"}, EditCollection, 0, -1, "EditValueObject")

        SpolFun.BindXpoLookupView(BLookUpEditUcetSklDL, "Ucet", XpView, "UcetSklDL!", {"Ucet", "Nazov"}, EditCollection, 0, -1, "EditValueObject")

        SpolFun.BindXpoLookupView(BLookUpEditHSSklDL, "Cislo", XpView2, "HsSklDL!", {"Cislo", "Nazov"}, EditCollection, 0, -1, "EditValueObject")

        Dim zakazky = DataSpolfunEcoSun.GetZakazkyWhere(DataSpolFun.GetQuery(Of tPripad)(EditUnitOfWork))
        ' The display member and the columns of the case search come from the item's application
        ' data.
        SpolFun.BindSearchLookUpEditLinq(BSearchLookUpEditZakazka, SpolFunES.GetDisplayMemberPripad(EditPolozka.oAplikaciaData), zakazky, "Zakazka!", SpolFunES.GetStlpcePripad(EditPolozka.oAplikaciaData), EditCollection, 0, 750)
        ' Shows the check box whose value the two predkontovanie buttons pass on.
        layAktualizovatDruhUctDoklPodlaTypu.SetVisibility(True)

        ZmenPoliaInfo()

    End Sub

    ''' <summary>
    ''' Ignores design mode and empty values. When a different predkontácia is picked, it writes its
    ''' Kod to the item and reruns predkontácia of that item for FA and DL without updating the
    ''' document's accounting kind.
    ''' </summary>
    Private Sub BLookUpEditTypPredkontacie_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditTypPredkontacie.EditValueChanged

        If Systemove.IsDesignMode Then Return

        If DataSpolFun.MaHodnotu(BLookUpEditTypPredkontacie.EditValue) Then
            _EditPredkontacia = BLookUpEditTypPredkontacie.EditValueObject

            If EditPredkontacia Is EditPolozka.Predkontacia Then
                Return
            End If


            EditPolozka.PredkontaciaKod = EditPredkontacia?.Kod

            If EditPredkontacia IsNot Nothing Then
                EditPolozka.DokladFS.PredKontaciaPolozky(EditPolozka, eKohoPredkontovat.FADL, False)
            End If

        End If
    End Sub

    Private Sub naplnPoleHS(Ciel As tHS, Zdroj As tHS)

        If Zdroj IsNot Nothing AndAlso Not String.IsNullOrEmpty(Zdroj.Cislo) Then
            Ciel = Zdroj
        Else
            Ciel = Nothing
        End If

    End Sub


    ''' <summary>
    ''' Copies the source into the ByRef target only when it has a non-empty Ucet, otherwise sets
    ''' the target to Nothing.
    ''' </summary>
    Private Sub naplnPoleUcet(ByRef Ciel As tUcetAnalytika, Zdroj As tUcetAnalytika)

        If Zdroj IsNot Nothing AndAlso Not String.IsNullOrEmpty(Zdroj.Ucet) Then
            Ciel = Zdroj
        Else
            Ciel = Nothing
        End If

    End Sub

    ''' <summary>
    ''' With doklad False the whole-document button stays hidden. With no item or no document, both
    ''' groups are hidden and their values cleared.
    ''' </summary>
    Public Sub Init(Optional doklad As Boolean = False)
        If EditPolozka Is Nothing OrElse EditPolozka.DokladFS Is Nothing Then
            SkryFA()
            SkrySklad()
            Return
        End If

        If Not doklad Then

            layBtnPkDoklad.ContentVisible = False
        End If

        Dim TypKarty As eTypKarty = eTypKarty.Sluzba
        If EditPolozka.SkladKarta IsNot Nothing Then
            TypKarty = EditPolozka.SkladKarta?.Typ
        End If

        ' The document must be a tDokladFenrevelShop; DirectCast throws otherwise.
        Dim TypPohybu As eTpoh = DirectCast(EditPolozka.DokladFS, tDokladFenrevelShop).Tpoh

        LayoutControlItemDoklMD.ContentVisible = True
        LayoutControlItemDoklDL.ContentVisible = True


        ' VE shows only the invoice DL side and PE only the MD side, each with warehouse fields
        ' following the DL flag. PP and ZrusenieOS hide invoices but enable the warehouse fields.
        ' Every other type hides both groups.
        Select Case TypPohybu
            Case eTpoh.VE
                NastavVE()
                PoprepinajSkladove(EditPolozka.DokladFS.DL)
            Case eTpoh.PE
                NastavPE()
                PoprepinajSkladove(EditPolozka.DokladFS.DL)
            Case eTpoh.PP, eTpoh.ZrusenieOS
                SkryFa()
                PoprepinajSkladove(True)
            Case Else
                SkryFA()
                SkrySklad()
        End Select
        ' Runs after the switch so that posted parts end up locked even if the switch enabled
        ' them.
        NastavPodlaZauctovania()


        ' Comes last, so a service item loses warehouse fields whatever the movement type chose.
        If TypKarty = eTypKarty.Sluzba Then SkrySklad()

    End Sub

    ''' <summary>
    ''' Disables the warehouse editors when the document is posted to stock and the invoice editors
    ''' when it is posted as an invoice. The case lookup is always disabled here.
    ''' </summary>
    Private Sub NastavPodlaZauctovania()
        If DirectCast(EditPolozka.DokladFS, tDoklad).ZauctSkl Then
            BLookUpEditUcetSklMD.Enabled = False
            BLookUpEditHSSklMD.Enabled = False
            BLookUpEditUcetSklDL.Enabled = False
            BLookUpEditHSSklDL.Enabled = False
        End If
        If DirectCast(EditPolozka.DokladFS, tDoklad).ZauctFa Then
            BLookUpEditUcetFaPolMD.Enabled = False
            BLookUpEditUcetFaPolDL.Enabled = False
            BLookUpEditHSFaPolMD.Enabled = False
            BLookUpEditHSFaPolDL.Enabled = False
        End If
        BSearchLookUpEditZakazka.Enabled = False
    End Sub

    ''' <summary>
    ''' The argument controls whether the warehouse editors are enabled and visible. The group
    ''' itself follows the document's DL flag, so with DL False the group stays hidden even when the
    ''' argument is True.
    ''' </summary>
    Private Sub PoprepinajSkladove(ako As Boolean)
        BLookUpEditUcetSklMD.Enabled = ako
        BLookUpEditHSSklMD.Enabled = ako
        BLookUpEditUcetSklDL.Enabled = ako
        BLookUpEditHSSklDL.Enabled = ako
        LayoutControlItemUcetSklMD.ContentVisible = ako
        LayoutControlItemUcetSklDL.ContentVisible = ako
        LayoutControlItemHSSklMD.ContentVisible = ako
        LayoutControlItemHSSklDL.ContentVisible = ako

        If EditPolozka.DokladFS?.DL Then
            grpSklad.Visibility = LayoutVisibility.Always
        Else
            grpSklad.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' For a PE document with invoices, only the MD account and HS can be edited. Without invoices
    ''' the group is hidden and cleared.
    ''' </summary>
    Private Sub NastavPE()
        If EditPolozka.DokladFS?.FA Then
            grpFA.Visibility = LayoutVisibility.Always
            BLookUpEditUcetFaPolMD.Enabled = True
            BLookUpEditUcetFaPolDL.Enabled = False
            BLookUpEditHSFaPolMD.Enabled = True
            BLookUpEditHSFaPolDL.Enabled = False

            layFaPolMD.ContentVisible = True
            layFaPolHSMD.ContentVisible = True

            layFaPolDL.ContentVisible = False
            layFaPolHSDL.ContentVisible = False

        Else
            SkryFa()
        End If

    End Sub

    ''' <summary>
    ''' The mirror of NastavPE: for a VE document only the DL account and HS can be edited.
    ''' </summary>
    Private Sub NastavVE()

        If EditPolozka.DokladFS?.FA Then
            grpFA.Visibility = LayoutVisibility.Always
            BLookUpEditUcetFaPolMD.Enabled = False
            BLookUpEditUcetFaPolDL.Enabled = True
            BLookUpEditHSFaPolMD.Enabled = False
            BLookUpEditHSFaPolDL.Enabled = True
            layFaPolMD.ContentVisible = False
            layFaPolHSMD.ContentVisible = False

            layFaPolDL.ContentVisible = True
            layFaPolHSDL.ContentVisible = True

        Else
            SkryFA()
        End If
    End Sub

    ''' <summary>
    ''' Besides hiding and disabling, it clears the four invoice editors so they hold no value that
    ''' is hidden from view.
    ''' </summary>
    Private Sub SkryFA()
        grpFA.Visibility = LayoutVisibility.Never
        emptyFASKL.Visibility = LayoutVisibility.Never
        BLookUpEditUcetFaPolMD.Enabled = False
        BLookUpEditUcetFaPolDL.Enabled = False
        BLookUpEditHSFaPolMD.Enabled = False
        BLookUpEditHSFaPolDL.Enabled = False


        BLookUpEditUcetFaPolMD.EditValue = Nothing
        BLookUpEditUcetFaPolDL.EditValue = Nothing
        BLookUpEditHSFaPolMD.EditValue = Nothing
        BLookUpEditHSFaPolDL.EditValue = Nothing

        layFaPolMD.ContentVisible = False
        layFaPolHSMD.ContentVisible = False

        layFaPolDL.ContentVisible = False
        layFaPolHSDL.ContentVisible = False

    End Sub

    ''' <summary>
    ''' Same as SkryFA for the four warehouse editors.
    ''' </summary>
    Private Sub SkrySklad()
        grpSklad.Visibility = LayoutVisibility.Never
        BLookUpEditUcetSklMD.Enabled = False
        BLookUpEditHSSklMD.Enabled = False
        BLookUpEditUcetSklDL.Enabled = False
        BLookUpEditHSSklDL.Enabled = False

        BLookUpEditUcetSklMD.EditValue = Nothing
        BLookUpEditHSSklMD.EditValue = Nothing
        BLookUpEditUcetSklDL.EditValue = Nothing
        BLookUpEditHSSklDL.EditValue = Nothing
        grpSklad.Visibility = LayoutVisibility.Never
    End Sub


#End Region


    ''' <summary>
    ''' Reruns predkontácia for this item only, passing the check box so the document's accounting
    ''' kind can be updated from the type.
    ''' </summary>
    Private Sub btnObnovitPk_Click(sender As Object, e As EventArgs) Handles btnObnovitPk.Click
        EditPolozka.DokladFS.PredKontaciaPolozky(EditPolozka, eKohoPredkontovat.FADL, BCheckEditAktualizovatDruhUctDoklPodlaTypu.Checked)
    End Sub

    Private Sub btnKarta_Click(sender As Object, e As EventArgs) Handles btnKarta.Click
        ' The parent form must be a bXtraForm; DirectCast throws otherwise. The card opens in edit
        ' mode and commits its own changes.
        Dim ed As New EditDetailParametre() With {.EditMod = EditMod.emUpravit, .EditObject = EditPolozka.SkladKarta, .Commit = True, .AplikaciaWin = DirectCast(ParentForm, bXtraForm).AplikaciaWin}

        Dim e1 As New EditKatalogKarta(ed)
        Call e1.ShowDialog()

    End Sub

    Private Sub btnPkDoklad_Click(sender As Object, e As EventArgs) Handles btnPkDoklad.Click
        ' After confirmation, every item of the document is re-assigned, including the one shown
        ' here, and their existing assignments are overwritten.
        If Info.Yn("Predkontovaním dokladu sa prepíšu kontácie všetkých položiek.", "Pokračovať?") Then
            For Each pol As tPolFS In EditPolozka.DokladFS.Polozky
                EditPolozka.DokladFS.PredKontaciaPolozky(pol, eKohoPredkontovat.FADL, BCheckEditAktualizovatDruhUctDoklPodlaTypu.Checked)

            Next
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' The parent form handles layout upgrades, so it also needs to be a bXtraForm here.
        DirectCast(ParentForm, bXtraForm).LayoutUpgradeReset(sender, e)

    End Sub
End Class
End Namespace
