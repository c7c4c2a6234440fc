' Binds a page of controls to one settings object, ParaTlaDoklo, which is chosen by GetIndex from
' the application's NastFenrevelTlacParam settings, and keeps dependent controls consistent with
' it. Inicializacia picks the object and takes its Session as Uow. It then attaches two-way
' bindings and sets visibility and enabled state from global settings and the GetIndex value.
' Event handlers show or hide layout items and adjust dependent check boxes as the user edits, and
' LostPage commits Uow only when the object reports changes. PocetKopii and ZjednotitKopie read
' straight from the same object, so Inicializacia must have run before they are used.
Imports DevExpress.Utils

Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports DevExpress.Images
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakFVparametre
    Inherits TlacakBaseFenrevel
    Implements iTlacDokladu

#Region "Handlers udalosti"

    ''' <summary>
    ''' Must run before any other member touches ParaTlaDoklo or Uow, since both are assigned only
    ''' here. Any GetIndex value other than the six listed variants, ObjednavkaPrijata included,
    ''' falls to the default ParamTlacDokladFA object.
    ''' </summary>
    Private Sub Inicializacia()
        Select Case GetIndex()
            Case eTypTlacaka.FAKTURA_ZM
                ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladFA_ZM
            Case eTypTlacaka.FAKTURA_EN
                ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladFA_EN
            Case eTypTlacaka.FAKTURA_DE
                ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladFA_DE
            Case eTypTlacaka.FAKTURA_HU
                ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladFA_HU
            Case eTypTlacaka.FAKTURA_CZ
                ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladFA_CZ
            Case eTypTlacaka.FAKTURA_RO
                ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladFA_RO
            Case Else
                ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladFA
        End Select

        ' Uow is the session that owns ParaTlaDoklo, so the CommitChanges in LostPage persists
        ' edits made through these bindings, and the lookup collection below reads through the
        ' same session.
        Uow = CType(ParaTlaDoklo.Session, UnitOfWorkEcoSun)

        ' OnPropertyChanged pushes each edit into ParaTlaDoklo at once rather than on validation,
        ' so the object already holds the user's value when LostPage checks MaZmeny or PocetKopii
        ' is read.
        BSpinEditPocKopii.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "PocetKopiiTlacenychDokladov", True, DataSourceUpdateMode.OnPropertyChanged))
        SetParams(BImageComboBoxSposobTlacPoVyst, ParaTlaDoklo, "CoTlacDokladPoVystaveni", GetType(eTypCoTlacak))

        SetParams(BImageComboBoxCoTlacPriKlavese, ParaTlaDoklo, "CoTlacDokladPoKlavese", GetType(eTypCoTlacak))

        SetParams(BImageComboBoxCoTlacPriAltKlavese, ParaTlaDoklo, "CoTlacDokladPoAltKlavese", GetType(eTypCoTlacak))

        CheckEditTlacCisloTov.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacCisloTovaru", True, DataSourceUpdateMode.OnPropertyChanged))
        CheckEditNeVrchTextDokl.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "VrchnaPoznamkaDokladu", True, DataSourceUpdateMode.OnPropertyChanged))
        CheckEditNeSpodTextDokl.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "SpodnaPoznamkaDokladu", True, DataSourceUpdateMode.OnPropertyChanged))
        CheckEditnetlacPoznPolozky.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "PoznamkaPolozky", True, DataSourceUpdateMode.OnPropertyChanged))
        CheckEditTlacEANPoloziek.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitEANPolozka", True, DataSourceUpdateMode.OnPropertyChanged))
        CheckEditTlacVC.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacVyrobneCisla", True, DataSourceUpdateMode.OnPropertyChanged))
        CheckEditTalcObrazKarty.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitObrazokKarty", True, DataSourceUpdateMode.OnPropertyChanged))

        BCheckEditTlacQR.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitQR", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitHmotnost.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitHmotnost", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditZlucitPolozky.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "ZlucitPolozky", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitColnySadzobnik.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitColnySadzobnik", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitSarze.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitSarze", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditQRIbaPrevodPrikaz.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitQRIbaPrevPrikaz", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditNetlacKomponenty.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "NetlacitKomponenty", True, DataSourceUpdateMode.OnPropertyChanged))

        BCheckEditTlacitNazov2.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitNazov2", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitNazov3.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitNazov3", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitCisloDL.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitCisloDL", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitPoradie.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitPoradie", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditAjLikvidList.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitPoVystaveniLikvidacny", True, DataSourceUpdateMode.OnPropertyChanged))

        BCheckEditLikvidacny.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitLikvidacny", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditZlavy.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitZlavy", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditRozpisVedlMJ.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "RozpisVedlajsejMJ", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditObojstrannaTlac.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "ObojstannaTlac", True, DataSourceUpdateMode.OnPropertyChanged))
        ' Opened on the same Uow as ParaTlaDoklo and handed to BindXpoGridLookup together with the
        ' Text and Popis column names.
        Dim xpPostfix As New XPServerCollectionSourceSun(Uow, GetType(tPostfixObrazky))

        SpolFun.BindXpoGridLookup(BGridLookUpEditPostfix, "Text", xpPostfix, "PostfixObrazku!", New String() {"Text", "Popis"}, ParaTlaDoklo, 0, "")
        SpolFun.BindXpoTextEdit(BTextEditKoncovka, "KoncovkaObrazkuSuboru", ParaTlaDoklo, ParaTlaDoklo, False)

        CheckEditTriedVzostupne.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TriedenieVzostupne", True, DataSourceUpdateMode.OnPropertyChanged))
        SetParams(BImageComboBoxEditTriedPoloziek, ParaTlaDoklo, "TriedeniePoloziek", GetType(eTriedeniePolozieDokladu))
        BCheckEditTlacitKrajinuPovodu.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitKrajinuPovodu", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditZrusitX.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "ZrusitXPoTlaci", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditZjednotitKopie.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "ZjednotitKopie", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditNetlacitNulove.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "NetlacitPolozkySNulovouCenou", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditSpojitPrilohy.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "PriTlaciDoPdfSpojitSPdfPrilohami", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditKontakt.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitKontakt", True, DataSourceUpdateMode.OnPropertyChanged))

        ' výrobné číslo a číslo VP
        If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Renvinia Then
            ' The check box is bound only in this branch; when the item is hidden it gets no
            ' binding, so TlacitVyrobneCisloACisloVP keeps whatever value the object already
            ' holds.
            BLayoutControlItemRenviniaVC.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BCheckEditRenviniaVC.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitVyrobneCisloACisloVP", True, DataSourceUpdateMode.OnPropertyChanged))
        Else
            BLayoutControlItemRenviniaVC.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' výrobné čísla
        If Not Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVyrCisla Then
            ' The property is forced to False on the object as well as on the control, and the
            ' control is disabled, so a stored True cannot take effect and the user cannot switch
            ' it back on while the global switch is off.
            CType(ParaTlaDoklo, tParTlacDoklad).TlacVyrobneCisla = False
            CheckEditTlacVC.Checked = False
            CheckEditTlacVC.Enabled = False
        End If

        'panel osobw v dokl
        If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PanelOsobyNaDokladoch AndAlso GetIndex() = eTypTlacaka.ObjednavkaPrijata Then
            ' Shown only when the global panel setting is on and the page is for
            ' ObjednavkaPrijata; the check box itself is bound unconditionally above, so its
            ' stored value survives while hidden.
            BLayoutControlItemKontakt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItemKontakt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        Select Case GetIndex()
            Case eTypTlacaka.ObjednavkaPrijata,
                eTypTlacaka.FAKTURA_EN, eTypTlacaka.FAKTURA_DE, eTypTlacaka.FAKTURA_HU,
                eTypTlacaka.FAKTURA_RO, eTypTlacaka.FAKTURA_CZ
                ' ObjednavkaPrijata and the five language variants show and bind the RP option;
                ' the default case, FAKTURA_ZM included, hides it and leaves TlacitRP unbound.
                BLayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BCheckEditRP.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitRP", True, DataSourceUpdateMode.OnPropertyChanged))
            Case Else
                BLayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End Select

        Base_RadioGroupMnozstvoAlkoholu_Inicializacia(layMnozstvoAlkoholu, BRadioGroupMnozstvoAlhoholu, ParaTlaDoklo)
        ' Runs after all bindings so that, when TlacitQR is off, the dependent check box starts
        ' out read-only and cleared, matching what the CheckedChanged handler enforces later.
        SetReadOnlyTlacQR()
        SetCheckedStateIbaPrevodnyPrikaz()
        ' Seeds RefreshGridu from the stored NetlacitKomponenty value; after this, the
        ' CheckedChanged handler keeps it in step.
        oTlacakParametreEcoSun.RefreshGridu = ParaTlaDoklo.NetlacitKomponenty
    End Sub

    Public Overrides Sub PoShowGroup()
        ' The base call comes first, so LayoutControlItem16's content is hidden again each time
        ' the group is shown.
        MyBase.PoShowGroup()
        LayoutControlItem16.ContentVisible = False
    End Sub

    Public Overrides Sub LostPage()
        ' Commits only when ParaTlaDoklo reports changes. JeZiva is cleared only when the object
        ' exists, so a page that was never initialized leaves JeZiva untouched.
        If ParaTlaDoklo IsNot Nothing Then
            If ParaTlaDoklo.MaZmeny Then
                Uow.CommitChanges()
            End If
            JeZiva = False
        End If
    End Sub
    ''' <summary>
    ''' Reads the bound object, so it reflects the spin edit as soon as it changes; it needs
    ''' ParaTlaDoklo set by Inicializacia.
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

    Private Sub BCheckEditTlacQR_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditTlacQR.CheckedChanged
        ' Order matters: read-only state is updated first, then the dependent box is cleared.
        ' Turning QR off both locks and unchecks it, while turning it on only unlocks it and
        ' leaves it unchecked.
        SetReadOnlyTlacQR()
        SetCheckedStateIbaPrevodnyPrikaz()
    End Sub
    Private Sub SetCheckedStateIbaPrevodnyPrikaz()
        ' Clearing the control also writes False to TlacitQRIbaPrevPrikaz through its
        ' OnPropertyChanged binding, so the object never keeps that option without QR.
        If Not BCheckEditTlacQR.Checked Then
            BCheckEditQRIbaPrevodPrikaz.Checked = False
        End If
    End Sub
    Private Sub SetReadOnlyTlacQR()
        BCheckEditQRIbaPrevodPrikaz.ReadOnly = Not BCheckEditTlacQR.Checked
    End Sub

    Private Sub BCheckEditNetlacKomponenty_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNetlacKomponenty.CheckedChanged
        ' Keeps RefreshGridu in step with the check box as the user clicks, without waiting for a
        ' commit.
        oTlacakParametreEcoSun.RefreshGridu = BCheckEditNetlacKomponenty.Checked
    End Sub

    Private Sub TlacakFVparametre_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' The null-conditional chain leaves ake at the enum's zero value when any link is Nothing.
        ' In that case the item is shown only if SestavLikvidacnyList happens to be that zero
        ' value. The check runs again on every visibility change, so it follows whichever grid
        ' parameters are current.
        Dim ake As eAkeZaznamyGridu
        If parentTlacakParam?.AktualneParametre?.oTlacakEcoSunZGridu IsNot Nothing Then
            ake = parentTlacakParam.AktualneParametre.oTlacakEcoSunZGridu.CoeAkeZaznamyGridu
        End If
        If ake = eAkeZaznamyGridu.SestavLikvidacnyList Then
            BLayoutControlItem14.Visibility = LayoutVisibility.Always
        Else
            BLayoutControlItem14.Visibility = LayoutVisibility.Never
        End If
    End Sub

    Private Sub BSpinEditPocKopii_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditPocKopii.EditValueChanged
        'zjednotit kopie skryte
        If CDec(BSpinEditPocKopii.EditValue) > 1 Then
            BLayoutControlItem15.Visibility = LayoutVisibility.Always

        Else
            BLayoutControlItem15.Visibility = LayoutVisibility.Never
        End If

    End Sub

    Private Sub BCheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNetlacitNulove.CheckedChanged
    End Sub


#End Region

    Private Sub BRadioGroupMnozstvoAlhoholu_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupMnozstvoAlhoholu.EditValueChanged
        ' Passes the change to the base class along with ParaTlaDoklo, pairing with the
        ' Base_RadioGroupMnozstvoAlkoholu_Inicializacia call made during setup.
        Base_RadioGroupMnozstvoAlkoholu_EditValueChanged(sender, e, ParaTlaDoklo)
    End Sub
End Class
End Namespace
