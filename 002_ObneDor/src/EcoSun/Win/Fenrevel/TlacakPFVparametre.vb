' A settings page that lets the user edit how one kind of document is printed, by binding its
' editors straight to the ParaTlaDokladPFV parameter object taken from the application settings.
' Inicializacia wires every editor once, using the same unit of work that owns that object, so all
' edits land in one session. LostPage saves that session when the page is left and the object
' reports changes. The iTlacDokladu properties read the copy count and the merge-copies flag from
' the same object for the print code.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Win.Fenrevel
Public Class TlacakPFVparametre
    Inherits ObneDor.EcoSun.Win.Fenrevel.TlacakBaseFenrevel
    Implements iTlacDokladu

    Sub New()
        MyBase.New
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' InitializeComponent must run before Inicializacia so the controls exist when the bindings
    ''' are added. The parameterless constructor never calls Inicializacia, so ParaTlaDoklo stays
    ''' Nothing and LostPage then does nothing.
    ''' </summary>
    Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        TypParametrov = eGroupNastavenieTlace.Vlastne
        Inicializacia()
    End Sub

    ''' <summary>
    ''' CType throws InvalidCastException if the application's data object is not an
    ''' AplikaciaDataEcosun.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Shared by all bindings, LostPage and the interface properties; Nothing until Inicializacia
    ''' runs.
    ''' </summary>
    Dim ParaTlaDoklo As tParTlacDokladODPFV

    ''' <summary>
    ''' Always True, so leaving the page is never blocked by a check here.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function


    Private Sub Inicializacia()
        ParaTlaDoklo = ADE.Nastavenia.NastFenrevelTlacParam.ParaTlaDokladPFV
        ' Uow comes from the parameter object's own session, so the commit in LostPage saves
        ' exactly the object the editors change.
        Uow = CType(ParaTlaDoklo.Session, UnitOfWorkEcoSun)

        ' OnPropertyChanged writes each edit into the object at once, not only when the editor is
        ' validated.
        BSpinEditPocKopii.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "PocetKopiiTlacenychDokladov", True, DataSourceUpdateMode.OnPropertyChanged))

        ' SetParams fills the combo from the given enum type and binds it to the named property;
        ' all three print-action combos use eTypCoTlacak.
        Me.SetParams(BImageComboBoxSposobTlacPoVyst, ParaTlaDoklo, "CoTlacDokladPoVystaveni", GetType(eTypCoTlacak))
        Me.SetParams(BImageComboBoxCoTlacPriKlavese, ParaTlaDoklo, "CoTlacDokladPoKlavese", GetType(eTypCoTlacak))
        Me.SetParams(BImageComboBoxCoTlacPriAltKlavese, ParaTlaDoklo, "CoTlacDokladPoAltKlavese", GetType(eTypCoTlacak))

        CheckEditTlacCisloTov.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacCisloTovaru", True, DataSourceUpdateMode.OnPropertyChanged))   'zobrazovat cislo tovaru k polozke True/False
        CheckEditNeVrchTextDokl.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "VrchnaPoznamkaDokladu", True, DataSourceUpdateMode.OnPropertyChanged))
        CheckEditNeSpodTextDokl.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "SpodnaPoznamkaDokladu", True, DataSourceUpdateMode.OnPropertyChanged))
        CheckEditnetlacPoznPolozky.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "PoznamkaPolozky", True, DataSourceUpdateMode.OnPropertyChanged))
        CheckEditTlacEANPoloziek.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitEANPolozka", True, DataSourceUpdateMode.OnPropertyChanged))
        CheckEditTalcObrazKarty.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitObrazokKarty", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacQR.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitQR", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditNetlacKomponenty.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "NetlacitKomponenty", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitZlavy.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitZlavy", True, DataSourceUpdateMode.OnPropertyChanged))

        ' The lookup source is built on the same Uow, so the chosen postfix belongs to the same
        ' session as ParaTlaDoklo.
        Dim lPostfixy As New XPServerCollectionSourceSun(Uow, GetType(ObneDor.Fw.Data.tPostfixObrazky))
        SpolFun.BindXpoGridLookup(BGridLookUpEditPostfix, "Text", lPostfixy, "PostfixObrazku!", New String() {"Text", "Popis"}, ParaTlaDoklo, 0, "")
        SpolFun.BindXpoTextEdit(BTextEditKoncovka, "KoncovkaObrazkuSuboru", ParaTlaDoklo, ParaTlaDoklo, False)

        CheckEditTriedVzostupne.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TriedenieVzostupne", True, DataSourceUpdateMode.OnPropertyChanged))
        SetParams(BImageComboBoxEditTriedPoloziek, ParaTlaDoklo, "TriedeniePoloziek", GetType(eTriedeniePolozieDokladu))


        'tlaciť obaly podľa palety
        BCheckEditTlacObaly.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitObaly", True, DataSourceUpdateMode.OnPropertyChanged))

        'tlaciť rozpis vedľajšej množstvovej jednotky
        BCheckEditRozpisVedlMJ.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "RozpisVedlajsejMJ", True, DataSourceUpdateMode.OnPropertyChanged))

        'Nazov dvoprvkovej a trojprvkovej mnozstvovej jednotky
        BCheckEditTlacitNazov2.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitNazov2", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitNazov3.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitNazov3", True, DataSourceUpdateMode.OnPropertyChanged))

        'Zjednotit kopie
        BCheckEditZjednotitKopie.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "ZjednotitKopie", True, DataSourceUpdateMode.OnPropertyChanged))

        'Tlacit rozpis DPH
        If CType(ADE.Nastavenia.Global.VlastnaOrganizacia, XpoEcoSun).PlatcaDPH = True Then  'podmienene  ci som platca dph alebo neplatca
            BCheckEditTlacitRozpisDph.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitRozpisDPH", True, DataSourceUpdateMode.OnPropertyChanged))
            layTlacitRozpisDph.SetVisibility(True, True)
        Else
            layTlacitRozpisDph.SetVisibility(False, False)
        End If

        'Mnozstvo alkoholu
        Base_RadioGroupMnozstvoAlkoholu_Inicializacia(layMnozstvoAlkoholu, BRadioGroupMnozstvoAlkoholu, ParaTlaDoklo)

    End Sub


    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        ' Runs after the base so this item stays hidden even if the base made it visible.
        Me.LayoutControlItem16.ContentVisible = False
    End Sub


    Public Overrides Sub LostPage()
        If ParaTlaDoklo Is Nothing = False Then
            ' Commits only when the object reports changes, which avoids a needless save on every
            ' page switch.
            If CType(ParaTlaDoklo, XPObjectObneDor).MaZmeny = True Then
                CType(Uow, UnitOfWorkSun).CommitChanges()
            End If
            JeZiva = False
        End If
    End Sub


    ''' <summary>
    ''' Reads through a cast to tParTlacDoklad; throws a null reference error if Inicializacia has
    ''' not run.
    ''' </summary>
    Public ReadOnly Property PocetKopii As Short Implements iTlacDokladu.PocetKopii
        Get
            Return CType(ParaTlaDoklo, tParTlacDoklad).PocetKopiiTlacenychDokladov
        End Get
    End Property

    Public ReadOnly Property ZjednotitKopie As Boolean Implements iTlacDokladu.ZjednotitKopie
        Get
            Return CType(ParaTlaDoklo, tParTlacDoklad).ZjednotitKopie
        End Get
    End Property


    Private Sub BSpinEditPocKopii_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditPocKopii.EditValueChanged
        'zjednotit kopie mozno vybrat iba ak je viac ako jeden tlaceny druhopis
        If CDec(BSpinEditPocKopii.EditValue) > 1 Then
            BLayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    'Mnozstvo alkoholu
    Private Sub BRadioGroupMnozstvoAlkoholu_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupMnozstvoAlkoholu.EditValueChanged
        ' The base handler receives the parameter object so the chosen alcohol-quantity option is
        ' stored on it.
        Base_RadioGroupMnozstvoAlkoholu_EditValueChanged(sender, e, ParaTlaDoklo)
    End Sub

End Class
End Namespace
