' Builds a page of document print settings. Inicializacia picks one stored parameter object by
' GetIndex, binds each editor to its properties, and shows or hides layout items according to
' application flags. Event handlers keep dependent controls consistent: the ordered/delivered
' option against the secondary-unit breakdown, the paired signature checkboxes, and the extra-copy
' row. They also pass the component flag to oTlacakParametreEcoSun. LostPage commits the shared
' session only when the parameter object reports changes. The two read-only properties expose the
' copy count and copy merging through iTlacDokladu.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakDLparametre
    Inherits TlacakBaseFenrevel
    Implements iTlacDokladu

    ''' <summary>
    ''' ParaTlaDoklo and Uow are assigned here, so every handler, property and LostPage check that
    ''' reads them depends on this having run first.
    ''' </summary>
    Private Sub Inicializacia()

        ' GetIndex chooses which stored parameter set the page edits. For example,
        ' TlacakDLparametreHU binds to ParamTlacDokladDL_HU, while any index outside the four
        ' listed codes falls back to ParamTlacDokladDL.
        Select Case GetIndex()
            Case TypClassComponentByCode.TlacakDLparametreEN
                ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladDL_EN
            Case TypClassComponentByCode.TlacakDLparametreCZ
                ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladDL_CZ
            Case TypClassComponentByCode.TlacakDLparametreDE
                ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladDL_DE
            Case TypClassComponentByCode.TlacakDLparametreHU
                ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladDL_HU
            Case Else
                ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladDL
        End Select


        ' The parameter object's session becomes the unit of work that LostPage commits and that
        ' the postfix lookup source reads, so edits and lookups share one session.
        Uow = ParaTlaDoklo.Session

        ' Each binding enables formatting and uses OnPropertyChanged, so the value reaches
        ' ParaTlaDoklo as soon as the editor changes, not only when focus leaves.
        BSpinEditPocKopii.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "PocetKopiiTlacenychDokladov", True,
                                           DataSourceUpdateMode.OnPropertyChanged))
        ' SetParams fills the image combo from the given enum type and binds it to the named
        ' property; all three combos here share eTypCoTlacak.
        SetParams(BImageComboBoxSposobTlacPoVyst, ParaTlaDoklo, "CoTlacDokladPoVystaveni", GetType(eTypCoTlacak))
        SetParams(BImageComboBoxCoTlacPriKlavese, ParaTlaDoklo, "CoTlacDokladPoKlavese", GetType(eTypCoTlacak))
        SetParams(BImageComboBoxCoTlacPriAltKlavese, ParaTlaDoklo, "CoTlacDokladPoAltKlavese", GetType(eTypCoTlacak))


        CheckEditTlacCisloTov.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacCisloTovaru", True,
                                            DataSourceUpdateMode.OnPropertyChanged))
        'CheckEditNeVrchTextDokl
        CheckEditNeVrchTextDokl.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "VrchnaPoznamkaDokladu", True,
                                            DataSourceUpdateMode.OnPropertyChanged))
        'CheckEditNeSpodTextDokl
        CheckEditNeSpodTextDokl.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "SpodnaPoznamkaDokladu", True,
                                            DataSourceUpdateMode.OnPropertyChanged))

        'BCheckEditTlacitHmotnost
        BCheckEditTlacitHmotnost.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitHmotnost", True,
                                            DataSourceUpdateMode.OnPropertyChanged))

        'CheckEditnetlacPoznPolozky
        CheckEditnetlacPoznPolozky.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "PoznamkaPolozky", True,
                                            DataSourceUpdateMode.OnPropertyChanged))

        'CheckEditTlacCenuPoloziek
        CheckEditTlacCenuPoloziek.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitCenyPoloziek", True,
                                            DataSourceUpdateMode.OnPropertyChanged))
        CheckEditTlacEANPoloziek.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitEANPolozka", True,
                                            DataSourceUpdateMode.OnPropertyChanged))
        CheckEditTlacVC.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacVyrobneCisla", True,
                                            DataSourceUpdateMode.OnPropertyChanged))
        'CheckEditTalcObrazKarty
        CheckEditTalcObrazKarty.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitObrazokKarty", True,
                                            DataSourceUpdateMode.OnPropertyChanged))
        'BCheckEditTlacitNazov2
        BCheckEditTlacitNazov2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitNazov2", True,
                                            DataSourceUpdateMode.OnPropertyChanged))
        'BCheckEditTlacitNazov3
        BCheckEditTlacitNazov3.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitNazov3", True,
                                            DataSourceUpdateMode.OnPropertyChanged))
        'BCheckEditTlacitSarze
        BCheckEditTlacitSarze.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitSarze", True,
                                            DataSourceUpdateMode.OnPropertyChanged))

        BCheckEditZlavy.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitZlavy", True,
                                            DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditRozpisVedlMJ.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "RozpisVedlajsejMJ", True,
                                            DataSourceUpdateMode.OnPropertyChanged))

        BCheckEditTlacitObjednaneDodane.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitObjednaneDodane", True,
                                           DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacRozpisDPH.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "RozpisDPHnaDL", True,
                                           DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditNetlacKomponenty.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "NetlacitKomponenty", True,
                                                   DataSourceUpdateMode.OnPropertyChanged))

        BCheckEditObojstrannaTlac.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "ObojstannaTlac", True,
                                           DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitPoradie.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitPoradie", True,
                                           DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitKomponenty.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacKomponentyVyrobku", True,
                                   DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditSumar.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "ZobrazSumar", True,
                                   DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditZrusitX.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "ZrusitXPoTlaci", True,
                           DataSourceUpdateMode.OnPropertyChanged))

        BCheckEditZjednotitKopie.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "ZjednotitKopie", True,
                           DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditNetlacitNuloveCeny.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "NetlacitPolozkySNulovouCenou", True,
                           DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditKontakt.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitKontakt", True,
                            DataSourceUpdateMode.OnPropertyChanged))


        ' Server-mode collection over tPostfixObrazky in the same session; it is created even when
        ' the lookup below is left unbound.
        Dim XPServerCollectionSourceSun As New XPServerCollectionSourceSun(Uow, GetType(tPostfixObrazky))

        ' The postfix grid lookup is bound only outside the web app; in the web app
        ' BGridLookUpEditPostfix gets no binding at all.
        If Not oAplikaciaWin.AplikaciaData.SpolocneAppData.JeWebApp Then
            SpolFun.BindXpoGridLookup(BGridLookUpEditPostfix, "Text", XPServerCollectionSourceSun, "PostfixObrazku!", New String() {"Text", "Popis"}, ParaTlaDoklo, 0, "")
        End If

        SpolFun.BindXpoTextEdit(BTextEditKoncovka, NameOf(ParaTlaDoklo.KoncovkaObrazkuSuboru), ParaTlaDoklo, ParaTlaDoklo, False)

        CheckEditTriedVzostupne.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TriedenieVzostupne", True,
                                           DataSourceUpdateMode.OnPropertyChanged))
        SetParams(BImageComboBoxEditTriedPoloziek, ParaTlaDoklo, "TriedeniePoloziek", GetType(eTriedeniePolozieDokladu))

        ' The combined serial and order number option is bound and its layout item forced visible
        ' only under this flag; otherwise the item keeps its designer visibility and the editor
        ' stays unbound.
        If oAplikaciaWin.AplikaciaData.SpolocneAppData.Renvinia Then
            BCheckEditTlacitVyrobneCisloACisloVP.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitVyrobneCisloACisloVP", True,
                DataSourceUpdateMode.OnPropertyChanged))
            BLayoutControlItemTlacitVyrobneCisloACisloVP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

        ' When the global serial-number module setting is off, the option is set to False in the
        ' stored parameters as well as in the editor, then disabled, so a value saved earlier is
        ' overwritten rather than just hidden.
        If Not Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVyrCisla Then
            ParaTlaDoklo.TlacVyrobneCisla = False
            CheckEditTlacVC.Checked = False
            CheckEditTlacVC.Enabled = False
        End If

        ' Seeds the grid-refresh flag from the stored value;
        ' BCheckEditNetlacKomponenty_CheckedChanged keeps it in step after this.
        oTlacakParametreEcoSun.RefreshGridu = ParaTlaDoklo.NetlacitKomponenty

        BCheckEditPrevzal.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitPrevzal", True,
                                           DataSourceUpdateMode.OnPropertyChanged))
        If Not oAplikaciaWin.AplikaciaData.SpolocneAppData.JeWebApp Then
            Me.Base_RadioGroupMnozstvoAlkoholu_Inicializacia(layMnozstvoAlkoholu, BRadioGroupMnozstvoAlkoholu, ParaTlaDoklo)
        End If


        ' The send-for-signature item is shown only when SkontrolujPripojenieWacom reports a
        ' connected device; IIf evaluates both branches, which here are plain enum values with no
        ' side effects.
        BLayoutControlItemOdoslatDokumentNaPodpis.Visibility = IIf(Not SkontrolujPripojenieWacom(), DevExpress.XtraLayout.Utils.LayoutVisibility.Never, DevExpress.XtraLayout.Utils.LayoutVisibility.Always)


        ' Both signature-placement checkboxes are bound and shown only under this flag; otherwise
        ' both layout items are hidden and the editors stay unbound.
        If oAplikaciaWin.AplikaciaData.SpolocneAppData.Welbenex Then
            BLayoutControlItemPodpisDopravcu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItemPodpisOdberatela.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BCheckEditPodpisDopravcu.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "HladajPodpisDopravcuNaDoklade", True,
                    DataSourceUpdateMode.OnPropertyChanged))
            BCheckEditPodpisOdberatela.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "HladajPodpisOdberatelaNaDoklade", True,
                   DataSourceUpdateMode.OnPropertyChanged))
        Else
            BLayoutControlItemPodpisDopravcu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemPodpisOdberatela.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' The contact option needs both conditions. For example, with the persons panel setting on
        ' but the CZ index, the item stays hidden.
        If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PanelOsobyNaDokladoch AndAlso GetIndex() = TypClassComponentByCode.TlacakDLparametreHU Then
            BLayoutControlItemKontakt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItemKontakt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Runs after the base has shown the group, so hiding the content of LayoutControlItem16 here
    ''' is not undone by the base call.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        LayoutControlItem16.ContentVisible = False
    End Sub

    ''' <summary>
    ''' The commit is skipped when ParaTlaDoklo reports no changes. Nothing, including JeZiva, is
    ''' touched when Inicializacia never assigned the parameter object.
    ''' </summary>
    Public Overrides Sub LostPage()
        If ParaTlaDoklo IsNot Nothing Then
            If ParaTlaDoklo.MaZmeny Then Uow.CommitChanges()
            JeZiva = False
        End If
    End Sub


    ''' <summary>
    ''' Keeps RefreshGridu following the checkbox live, so the grid flag does not stay at the value
    ''' read during Inicializacia.
    ''' </summary>
    Private Sub BCheckEditNetlacKomponenty_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNetlacKomponenty.CheckedChanged
        oTlacakParametreEcoSun.RefreshGridu = BCheckEditNetlacKomponenty.Checked
    End Sub

    ''' <summary>
    ''' Reads straight from the bound parameter object, so it reflects the spin editor immediately;
    ''' it throws if Inicializacia has not assigned ParaTlaDoklo.
    ''' </summary>
    Public ReadOnly Property PocetKopii As Short Implements iTlacDokladu.PocetKopii
        Get
            Return ParaTlaDoklo.PocetKopiiTlacenychDokladov
        End Get
    End Property

    Public ReadOnly Property ZjednotitKopie As Boolean Implements iTlacDokladu.ZjednotitKopie
        Get
            Return ParaTlaDoklo.ZjednotitKopie
        End Get
    End Property

    ''' <summary>
    ''' BeginInvoke posts the update to the message queue, so BCheckEditRozpisVedlMJ changes after
    ''' this edit-value event has finished rather than inside it. The checked state is captured now
    ''' and passed in as pAko.
    ''' </summary>
    Private Sub BCheckEditTlacitObjednaneDodane_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditTlacitObjednaneDodane.EditValueChanged
        BeginInvoke(New DelObjednaneDodane(AddressOf SubObjednaneDodane), Me.BCheckEditTlacitObjednaneDodane.Checked)
    End Sub

    Private Delegate Sub DelObjednaneDodane(pAko As Boolean)

    ''' <summary>
    ''' The ordered/delivered option and the secondary-unit breakdown exclude each other. When pAko
    ''' is True, the breakdown is disabled and reset to False. When pAko is False, it is only
    ''' re-enabled, not re-checked.
    ''' </summary>
    Private Sub SubObjednaneDodane(pAko As Boolean)
        BCheckEditRozpisVedlMJ.Enabled = Not pAko
        If pAko Then BCheckEditRozpisVedlMJ.EditValue = False
    End Sub

    ''' <summary>
    ''' When any link in the null-conditional chain is Nothing, CoeAkeZaznamyGridu keeps the default
    ''' value of eAkeZaznamyGridu and the comparison below uses that. The item is shown only for
    ''' AkeMnozstvoObjednane.
    ''' </summary>
    Private Sub TlacakDLparametre_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Dim CoeAkeZaznamyGridu As eAkeZaznamyGridu

        If MyBase.parentTlacakParam?.AktualneParametre?.oTlacakEcoSunZGridu IsNot Nothing Then
            CoeAkeZaznamyGridu = MyBase.parentTlacakParam.AktualneParametre.oTlacakEcoSunZGridu.CoeAkeZaznamyGridu
        End If
        If CoeAkeZaznamyGridu <> eAkeZaznamyGridu.AkeMnozstvoObjednane Then
            BLayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            BLayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    ''' <summary>
    ''' CDec decides the extra row: for example, 2 copies shows BLayoutControlItem12, while 1 or 0
    ''' hides it, and an empty value converts to 0 and hides it.
    ''' </summary>
    Private Sub BSpinEditPocKopii_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditPocKopii.EditValueChanged
        If CDec(BSpinEditPocKopii.EditValue) > 1 Then
            BLayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Forwards to the base handler with ParaTlaDoklo, so the base writes the chosen
    ''' alcohol-quantity option into this page's parameter object.
    ''' </summary>
    Private Sub BRadioGroupMnozstvoAlkoholu_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupMnozstvoAlkoholu.EditValueChanged
        Me.Base_RadioGroupMnozstvoAlkoholu_EditValueChanged(sender, e, ParaTlaDoklo)
    End Sub

    ''' <summary>
    ''' Creates the signature-device wrapper with its licence key and asks whether a device is
    ''' connected; in this class it runs once, from Inicializacia, to set the send-for-signature
    ''' visibility.
    ''' </summary>
    Private Function SkontrolujPripojenieWacom() As Boolean
        Dim licencnyKluc As String = "<WACOM_SIGNATURE_SDK_LICENSE_KEY>"
        Dim podpisovacieZariadenie As New PodpisovanieWacom(licencnyKluc)

        Return podpisovacieZariadenie.JeZariadniePripojene()
    End Function

    ''' <summary>
    ''' The two signature checkboxes act as a pair in which one stays checked. Checking this one
    ''' stores its label in kdeUmiestniPodpisNaDoklade and clears the other. Unchecking it while the
    ''' other is also unchecked re-checks it at once.
    ''' </summary>
    Private Sub BCheckEditPodpisOdberatela_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPodpisOdberatela.CheckedChanged
        If BCheckEditPodpisOdberatela.Checked Then
            kdeUmiestniPodpisNaDoklade = "Podpis odberateľa"
            BCheckEditPodpisDopravcu.Checked = False
        ElseIf Not BCheckEditPodpisDopravcu.Checked Then
            BCheckEditPodpisOdberatela.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the handler above. For example, checking this box clears the other one; that box's
    ''' handler then sees this box checked, so it does not re-check itself and no loop occurs.
    ''' </summary>
    Private Sub BCheckEditPodpisDopravcu_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPodpisDopravcu.CheckedChanged
        If BCheckEditPodpisDopravcu.Checked Then
            kdeUmiestniPodpisNaDoklade = "Podpis dopravcu"
            BCheckEditPodpisOdberatela.Checked = False
        ElseIf Not BCheckEditPodpisOdberatela.Checked Then
            BCheckEditPodpisDopravcu.Checked = True
        End If
    End Sub

End Class
End Namespace
