' Code-behind for an item edit form on a document, extending EditPol and serving the fiscal
' interface. The constructor and BeforeSave share one view-only check: it disables editing when
' the form opens and cancels any save. Load applies the VAT permission and may start the fiscal
' device, storing the result in FiscalInicializaciaOK for DisplayPouzit to read. Shown, a card
' change and VypisStav all refresh the visibility of the deposit-packaging item from the selected
' card. Shown also reveals the margin row only when the document type, item state, permission and
' linked purchases all allow it.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPolVE
    Inherits EditPol
    Implements iFiscalEcoSunForm

#Region "Fiscal"
    ''' <summary>
    ''' DirectCast throws if the application data is not the EcoSun subtype, so the fiscal members
    ''' assume that type.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun Implements iFiscalEcoSunForm.ADE
        Get
            Return DirectCast(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property
    Private ReadOnly Property ParentDokladVE As tDokladVE
        Get
            Return DirectCast(ParentDoklad, tDokladVE)
        End Get
    End Property
    Private ReadOnly Property EditPolozkaFS As tPolFS
        Get
            Return DirectCast(EditPolozka, tPolFS)
        End Get
    End Property
    ''' <summary>
    ''' Re-read from the shared application data each time, passing False.
    ''' </summary>
    Private ReadOnly Property Fiscal As FiscalEcoSun Implements iFiscalEcoSunForm.Fiscal
        Get
            Return ADE.SpolocneAppDataEcoSun.Fiscal(False)
        End Get
    End Property

    ''' <summary>
    ''' True only when the Load-time initialization succeeded and the device still reports OK.
    ''' </summary>
    Private ReadOnly Property DisplayPouzit() As Boolean
        Get
            Return FiscalInicializaciaOK AndAlso Fiscal.OK
        End Get
    End Property
    ''' <summary>
    ''' Returns True at once when the device is already OK. Otherwise it calls Start, showing a wait
    ''' indicator around it if configured. On failure it passes the message Start filled into
    ''' sSprava to Info.Zakaz and returns False.
    ''' </summary>
    Public Function FiscalInicializacia() As Boolean Implements iFiscalEcoSunForm.FiscalInicializacia
        Dim sSprava As String = String.Empty
        If Not Me.Fiscal.OK Then
            If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
                ObneDor.Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, Me.FindForm())
            End If
            Dim bOK As Boolean = Fiscal.Start(ADE, False, sSprava)
            If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
                ObneDor.Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextEnd()
            End If
            If Not bOK Then
                Info.Zakaz(sSprava)
                Return False
            End If
        End If
        Return True
    End Function
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' InitProperties and InitPolControls run before the view-only check, so the controls it
    ''' disables already exist.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
        InitPolControls()
        If EditVE.PolozkyLenNaPrezeranieSezam(ADE, ParentDokladVE) Then
            ZakazOpravuNovy(True, False)
            BLayoutControl1.Enabled = False
            BarSubItemFnc.Enabled = False
            BarButtonItemZadatPrirazku.Enabled = False
        End If
        BarBackgroundColor = Konstanty.BackColorVE
    End Sub
    ''' <summary>
    ''' Repeats the constructor's check so a save is refused even if triggered by a path other than
    ''' the disabled controls.
    ''' </summary>
    Public Overrides Function BeforeSave(ByVal TypSave As SavedType) As OdpovedPredSaved
        If EditVE.PolozkyLenNaPrezeranieSezam(ADE, ParentDokladVE) Then
            Return OdpovedPredSaved.Cancel
        End If
        Return MyBase.BeforeSave(TypSave)
    End Function
    ''' <summary>
    ''' The base setup runs first, then the five search settings are replaced by the user's Odbyt
    ''' settings.
    ''' </summary>
    Protected Overrides Sub InitHladanie()
        MyBase.InitHladanie()
        Hladanie1 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt1
        Hladanie2 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt2
        Hladanie3 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt3
        Hladanie4 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt4
        Hladanie5 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt5
        HladanieNastavenieOdkaz = eHladanieOdkaz.Odbyt
        HladanieLayout = "Odbyt"
        Agenda = "VE"
    End Sub

    Private Sub EditPolVE_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.EnterKlavesControlsInicializacia(Me.BLayoutControl1)
        ' The VAT lookup is editable only when this permission returns povolit; any other result
        ' makes it read-only.
        BLookUpEditDph.ReadOnly = Not (AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("FENREVEL_ZmenitDphPolozkyNaDokladochVE") = Fw.Data.ePristup.povolit)
        ' The fiscal device starts only when the computer's shop setting enables the display and
        ' the parent document's JeDesiatka is true.
        If ADE.Nastavenia.PocitacShop.FenrevelDisplay Then
            If DirectCast(ParentDokladVE, tDokladFS).JeDesiatka Then
                Me.FiscalInicializaciaOK = Me.FiscalInicializacia()
            End If
        End If
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Krupa Then
            BoloStlacenePageUpDownCyrarel(Not AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PridatPolozkuEanSkladVydaj)
            ' Calls the handler directly so the checkbox's current state is applied on load.
            BCheckEditMnozstevnyPredaj_EditValueChanged(BCheckEditMnozstevnyPredaj, New EventArgs)
        End If
        ' Applies only to a new item that has no stock card yet; it preselects a card and caps the
        ' name at 90 characters.
        If Me.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Bukna AndAlso Me.EditMod = Fw.Win.EditMod.Novy AndAlso DirectCast(EditPolozkaFS, tPol).SkladKarta Is Nothing Then
            NastavNulovuKartuPravneSluzby(BLookUpEditXpcSklad)
            BTextEditNazov.Properties.MaxLength = 90
        End If
    End Sub

    Private Sub NastavNulovuKartuPravneSluzby(ByVal sender As bLookUpEditXpc)
        Dim uow = New UnitOfWorkEcoSun(AplikaciaDataEcoSun)
        ' Looks up, in a new unit of work, the non-stock card whose Katalog.Cislo equals "." and
        ' puts its Oid into the card editor.
        Dim karta As tKartaNeskladova = uow.FindObject(Of tKartaNeskladova)(CriteriaOperator.Parse(String.Format("{0}.{1} = ?", "Katalog", "Cislo"), "."))
        BSearchLookUpEditKarta.EditValue = karta.Oid
    End Sub

    Private Sub EditPolVE_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' In Sezam mode the surcharge percent field is shown, but its editor buttons and the bar
        ' button are hidden.
        If AplikaciaData.SpolocneAppData.Sezam Then
            BLayoutControlItemPrirazkaPercento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            For Each button As EditorButton In DirectCast(BCalcEditPrirazkaPercento.Properties, RepositoryItemButtonEdit).Buttons
                button.Visible = False
            Next
            BarButtonItemZadatPrirazku.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        AktualizujViditelnostTypJZO(DirectCast(EditPolozkaFS, tPol)?.SkladKarta)
        Me.NastavMarzuZNakupnejRezervacie()
        ' The discount group is visible only in EditPol2 mode.
        If Me.EditMod = Fw.Win.EditMod.EditPol2 Then
            GroupZlavy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            GroupZlavy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub
    Private Sub NastavMarzuZNakupnejRezervacie()
        ' Hidden first, so every early return leaves the margin row hidden.
        LayMarzaZNakupnejRezervacie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        If Not ADE.SpolocneAppData.Sezam OrElse Not (ADE.AktualnyUzivatel.Pristup("VidietMarzu") = Fw.Data.ePristup.povolit) Then
            Return
        End If
        Dim FSItem As tPolFS = Me.EditPolozkaFS
        ' A missing item or document makes Tpoh Nothing, and GetValueOrDefault then yields the
        ' enum's default value.
        Dim Tpoh As eTpoh? = FSItem?.DokladFS?.Tpoh
        If Tpoh.GetValueOrDefault() = eTpoh.OdPriillTD1 AndAlso Not FSItem.NovyZaznam AndAlso NakupySluzba.Zapnute(FSItem.Uow) Then
            If FSItem.Nakupy.OfType(Of tPolFsNakup).Any(Function(pohyb) pohyb.Nakup IsNot Nothing) Then
                ' A row hidden through customization is restored below the tab group; a detached
                ' row is added to the root below it instead.
                If LayMarzaZNakupnejRezervacie.IsHidden Then
                    LayMarzaZNakupnejRezervacie.RestoreFromCustomization(TabbedControlGroup1, DevExpress.XtraLayout.Utils.InsertType.Bottom)
                ElseIf LayMarzaZNakupnejRezervacie.Parent Is Nothing Then
                    BLayoutControl1.Root.AddItem(LayMarzaZNakupnejRezervacie, TabbedControlGroup1, DevExpress.XtraLayout.Utils.InsertType.Bottom)
                End If
                LayMarzaZNakupnejRezervacie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                VypisMarzuZNakupnejRezervacie()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Also runs on every change of the amount field, but updates the text only while the row is
    ''' visible. N2 gives two decimals, so 12.5 displays as 12.50.
    ''' </summary>
    Private Sub VypisMarzuZNakupnejRezervacie() Handles BCalcEditSumaBez.EditValueChanged
        If LayMarzaZNakupnejRezervacie?.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
            LayMarzaZNakupnejRezervacie.Text = $"Marža z nákupnej rezervácie: {EditPolozkaFS.MarzaZNakupnejRezervacie:N2}"
        End If
    End Sub

    Private Sub AktualizujViditelnostTypJZO(karta As tKarta)
        If BLayoutControlItemtypJZO Is Nothing Then Return
        ' Always only when the card, its Katalog and ZalohovanyJednorazovyObal are all present and
        ' true; Nothing at any step falls back to False.
        BLayoutControlItemtypJZO.Visibility = If(If(karta?.Katalog?.ZalohovanyJednorazovyObal, False), DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    End Sub
    Private Sub BSearchLookUpEditKarta_TypJZOChanged(sender As bSearchLookUpEditBase, value As Fw.Data.XPObjectObneDor) Handles BSearchLookUpEditKarta.EditValueObjectChanged
        ' TryCast turns any value that is not a tKarta into Nothing, which hides the item.
        AktualizujViditelnostTypJZO(TryCast(value, tKarta))
    End Sub

    Public Overrides Sub VypisStav()
        MyBase.VypisStav()
        ' Zalohovaný jednorázový obal
        AktualizujViditelnostTypJZO(DirectCast(EditPolozkaFS, tPol)?.SkladKarta)
    End Sub

End Class
End Namespace
