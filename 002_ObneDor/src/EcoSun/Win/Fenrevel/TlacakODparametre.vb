' Provides the print-settings page for one document type, where every editor is bound to a single
' shared print-parameter object taken from the application settings. The constructor runs the
' designer setup first and then `Inicializacia`, which wires the bindings and shows or hides
' layout items according to application settings and the connected hardware. Bindings use
' `OnPropertyChanged`, so each edit writes straight into that object. `LostPage` then commits the
' object's session when it reports changes. The copy count and the merge-copies flag are exposed
' through `iTlacDokladu`, and a button sends the focused order for signing and stores the signed
' PDF as an attachment.
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Public Class TlacakODparametre
    Inherits TlacakBaseFenrevel
    Implements iTlacDokladu

    Private ParaTlaDoklo As ObneDor.EcoSun.Data.tParTlacDokladODPFV
    ''' <summary>
    ''' This placement text goes to `PodpisAPriloz` as the second placement argument, next to the
    ''' order-specific text chosen in the click handler.
    ''' </summary>
    Private kdeUmiestniPodpisNaDoklade As String = "podpis"

    ''' <summary>
    ''' Only the designer setup runs here, so `ParaTlaDoklo` stays Nothing and no binding exists;
    ''' `LostPage` tolerates that state.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().

    End Sub


#Region "Udalosti"

    ''' <summary>
    ''' The order matters: the base must be built and the controls created before `Inicializacia`
    ''' binds them, and `TypParametrov` is set before that binding starts.
    ''' </summary>
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        TypParametrov = eGroupNastavenieTlace.ParametreOD
        Call Inicializacia()
    End Sub

    ''' <summary>
    ''' Both `DirectCast` calls throw `InvalidCastException` if the application objects are not of
    ''' these exact types.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return DirectCast(DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Always returns True, so this page never blocks leaving or saving.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function
    Private Sub Inicializacia()
        ' This is the live settings instance held by the application data, so edits here change
        ' the settings everyone reads, not a copy made for the page.
        ParaTlaDoklo = DirectCast(oAplikaciaWin, AplikaciaWinEcoSun).AplikaciaDataEcoSun.Nastavenia.NastFenrevelTlacParam.ParaTlaDokladOD
        ' The page's unit of work is the object's own session, so `Uow.CommitChanges` in
        ' `LostPage` persists exactly this object and the lookups below load into the same
        ' session.
        Uow = ParaTlaDoklo.Session
        ' Formatting is enabled and the value is written to the object on every change rather than
        ' on validation.
        Me.BSpinEditPocKopii.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "PocetKopiiTlacenychDokladov", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        ' The three print-action combos share the enum `eTypCoTlacak`, one each for after issuing,
        ' the key and the Alt key.
        Call SetParams(Me.BImageComboBoxSposobTlacPoVyst, ParaTlaDoklo, "CoTlacDokladPoVystaveni", GetType(eTypCoTlacak))
        Call SetParams(Me.BImageComboBoxCoTlacPriKlavese, ParaTlaDoklo, "CoTlacDokladPoKlavese", GetType(eTypCoTlacak))
        Call SetParams(Me.BImageComboBoxCoTlacPriAltKlavese, ParaTlaDoklo, "CoTlacDokladPoAltKlavese", GetType(eTypCoTlacak))
        Me.CheckEditTlacCisloTov.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacCisloTovaru", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckEditNeVrchTextDokl.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "VrchnaPoznamkaDokladu", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckEditNeSpodTextDokl.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "SpodnaPoznamkaDokladu", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckEditnetlacPoznPolozky.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "PoznamkaPolozky", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckEditTlacEANPoloziek.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacitEANPolozka", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckEditTalcObrazKarty.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacitObrazokKarty", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BCheckEditTlacitNazov2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacitNazov2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BCheckEditTlacitNazov3.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacitNazov3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BCheckEditTlacitDisponMnozstvo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacitDisponMnozstvo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckEditTlacitHmotnost.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacitHmotnost", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckEditRozpisVedlMJ.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "RozpisVedlajsejMJ", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BCheckEditZjednotitKopie.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "ZjednotitKopie", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BLayoutControlItemSeparator3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        'Zjednodusena OD momo povol exporty na reexport, preto zakrijeime to ina zakryvame nie
        If Uow.AplikaciaDataEcoSun.SpolocneAppData.Reex Then
            ' Only in this case is the simplified option shown and bound; otherwise it stays
            ' hidden and unbound, so this page never alters `ZjednodusenaOD`.
            BLayoutControlItemZjedOD.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.BCheckEditZjednodusenaOD.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "ZjednodusenaOD", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Else
            BLayoutControlItemZjedOD.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        Me.BCheckEditTlacBezCien.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacitBezCien", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckEditTlacVC.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacVyrobneCisla", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BCheckEditNetlacKomponenty.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "NetlacitKomponenty", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BCheckEditTlacitZlavy.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacitZlavy", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BCheckEditKontakt.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacitKontakt", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

        Dim ds As XPServerCollectionSourceSun
        ' *** Doplnenie dátovej zbernici pre textové sigby
        ds = New XPServerCollectionSourceSun(Me.Uow, GetType(Fw.Data.tPostfixObrazky))
        ' The postfix lookup reads `tPostfixObrazky` through the page's unit of work, so the
        ' selected object belongs to the same session as `ParaTlaDoklo`.
        Call SpolFun.BindXpoGridLookup(Me.BGridLookUpEditPostfix, "Text", ds, "PostfixObrazku!", {"Text", "Popis"}, ParaTlaDoklo, 0, "")
        Call SpolFun.BindXpoTextEdit(Me.BTextEditKoncovka, "KoncovkaObrazkuSuboru", ParaTlaDoklo, ParaTlaDoklo, False)
        ' A ešte takéto osobité neviazane koncovka obrazkov suboru sa osetryje zvlast
        Me.CheckEditTriedVzostupne.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TriedenieVzostupne", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Call SetParams(Me.BImageComboBoxEditTriedPoloziek, ParaTlaDoklo, "TriedeniePoloziek", GetType(eTriedeniePolozieDokladu))

        ' The base class sets up the alcohol-quantity group; its later changes go back through the
        ' base handler below.
        Call Base_RadioGroupMnozstvoAlkoholu_Inicializacia(Me.layMnozstvoAlkoholu, Me.BRadioGroupMnozstvoAlkoholu, Me.ParaTlaDoklo)

        'Toto tlačidlo sa zobrazuje v prípade že je pripojené hardvérové zariadenie na elektronický podpis bez
        'ohladu o tom o aké objednávky ide
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.Visibility = If(SkontrolujPripojenieWacom() = True, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)

        ' The contact item is shown only when the global person-panel setting is on and `GetIndex`
        ' returns `ODPFV`; every other combination hides it, although `TlacitKontakt` is bound
        ' either way.
        With Me.Uow.AplikaciaDataEcoSun
            If .Nastavenia.GlobalOasis.PanelOsobyNaDokladoch Then
                Select Case GetIndex()

                    Case TlacPFaOD.ODPFV
                        Me.BLayoutControlItemKontakt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Case Else
                        Me.BLayoutControlItemKontakt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                End Select
            Else
                Me.BLayoutControlItemKontakt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        End With

    End Sub

    ''' <summary>
    ''' `LayoutControlItem16` is hidden after the base call on every showing, so whatever the base
    ''' does to it is overridden.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        Call MyBase.PoShowGroup()

        LayoutControlItem16.ContentVisible = False

    End Sub

    ''' <summary>
    ''' Commits only when `MaZmeny` reports changes and then clears `JeZiva`; with no parameter
    ''' object nothing happens and `JeZiva` is left as it was.
    ''' </summary>
    Public Overrides Sub LostPage()
        If ParaTlaDoklo Is Nothing = False Then
            If ParaTlaDoklo.MaZmeny Then
                Uow.CommitChanges()
            End If
            JeZiva = False
        End If
    End Sub

    ''' <summary>
    ''' Read straight from the bound object, so it reflects unsaved edits made on this page.
    ''' </summary>
    Public ReadOnly Property PocetKopii As Int16 Implements iTlacDokladu.PocetKopii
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
    ''' Layout item 3 is visible only for more than one copy: 2 shows it, while 1 or 0 hides it, and
    ''' an empty value converts to 0 and hides it.
    ''' </summary>
    Private Sub BSpinEditPocKopii_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditPocKopii.EditValueChanged
        If CDec(Me.BSpinEditPocKopii.EditValue) > 1 Then
            Me.BLayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.BLayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub
#End Region

    Private Sub BRadioGroupMnozstvoAlkoholu_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupMnozstvoAlkoholu.EditValueChanged
        Call Base_RadioGroupMnozstvoAlkoholu_EditValueChanged(sender, e, Me.ParaTlaDoklo)
    End Sub

    ''' <summary>
    ''' A new signing object is built for each check; it is called once from `Inicializacia`, so the
    ''' signing button's visibility is fixed when the page is built.
    ''' </summary>
    Private Function SkontrolujPripojenieWacom() As Boolean
        Dim laCestaKuKniznici = "WACOM_SIGNATURE_SDK_LICENSE_PLACEHOLDER"
        Dim loPodpisovanieWacom = New PodpisovanieWacom(laCestaKuKniznici)

        Return loPodpisovanieWacom.JeZariadniePripojene()
    End Function


    ''' <summary>
    ''' A new signing helper is created for each click, using the page's unit of work and the same
    ''' library path string as the device check.
    ''' </summary>
    Private Sub BSimpleButtonOdoslatDokumentNaPodpis_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdoslatDokumentNaPodpis.Click
        Dim laCestaKuKniznici = "WACOM_SIGNATURE_SDK_LICENSE_PLACEHOLDER"
        Dim loPodpisujDoklad = New PodpisujDoklad(oAplikaciaWin, Me.Uow, laCestaKuKniznici)

        Dim loDokladNaPodpis As New uPanelGridODPFV()
        ' `TryCast` yields Nothing when nothing is focused or the focused object is not a
        ' `tDokladOPF`, which leads to the warning and exit below.
        Dim loDokl = TryCast(Me.oTlacakParametreEcoSun.Panel.FocusedObject, tDokladOPF)

        If (loDokl Is Nothing) Then
            Call Info.Vystraha("Nie je vybraná žiadna objednávka.")
            Exit Sub
        End If

        ' The order-specific placement text is set only for `ODPFV`; any other index passes an
        ' empty string.
        Dim kdeUmiestniPodpisNaDokladeOPF As String = String.Empty
        Select Case GetIndex()

            Case TlacPFaOD.ODPFV
                kdeUmiestniPodpisNaDokladeOPF = "Potvrdenie objednávky"
            Case Else
                '  nič
        End Select
        ' If the page is not hosted in a `TlacakForm`, the null-conditional call leaves the report
        ' index as Nothing.
        Dim loTlacenieForm As TlacakForm = TryCast(Me.FindForm, TlacakForm)
        Dim laAktualnyIndexZostavy As Integer? = loTlacenieForm?.GetAktualnyIndexZostavy

        ' `PodpisAPriloz` receives selectors for the key and order number, a callback that stores
        ' the signed file, and a factory that builds the print object for a given report index.
        Dim laPodpisane As Boolean = loPodpisujDoklad.PodpisAPriloz(Of tDokladOPF)(Nothing, loDokladNaPodpis, loDokl, GetIndex(), GetType(tDokladOPF), kdeUmiestniPodpisNaDokladeOPF, Me.kdeUmiestniPodpisNaDoklade,
            Function(d) d.Oid,
            Function(d) d.CisloOBJ,
            Sub(lUow, dokl, cesta, nazov)
                ' The order is reloaded by `Oid` in the callback's unit of work, because `loDokl`
                ' belongs to the page's session; if it has been deleted in the meantime, the
                ' exception stops the attach step.
                Dim dokl2 = lUow.GetObjectByKey(Of tDokladOPF)(dokl.Oid)
                If dokl2 Is Nothing Then Throw New Exception("Doklad už nie je dostupný.")
                ' The whole file is read into memory, so `Velkost` is its byte count; a
                ' 48,213-byte file stores 48213.
                Dim data = System.IO.File.ReadAllBytes(cesta)

                ' The attachment is kept inside the database and flagged as signed, and its
                ' extension is always ".pdf" whatever `nazov` holds.
                Dim lDokument = New tPrilohaRocna(lUow) With {
                    .NazovSuboru = nazov,
                    .Pripona = ".pdf",
                    .Data = data,
                    .Velkost = data.Length,
                    .Podpisana = True,
                    .DatumPridania = Date.Now,
                    .JeMimoDatabazy = False
                }

                dokl2.Prilohy.Add(lDokument)
                ' This commit saves only the callback's unit of work and leaves the page's `Uow`
                ' untouched.
                lUow.CommitChanges()
            End Sub,
            Function(lp As TlacakParametreEcoSun, tid As Integer, app As AplikaciaWinEcoSun) New TlacakObjektFenrevel(lp, tid, Nothing, app),
            laAktualnyIndexZostavy)

    End Sub

End Class
End Namespace
