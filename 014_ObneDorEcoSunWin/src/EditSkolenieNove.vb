' Drives the edit form for a training session (tSkolenieNove): bound editors, four cascading
' lookups, and tab pages for participants, a rich-text note and attachments. The lookups name a
' training type, kind, certificate type and category; they both filter one another and pick which
' certificates and people are offered when participants are added. Completing the session writes a
' validity range onto every participant's certificate and creates follow-up sessions for each
' tNahradzaSkolenie of the kind. Resetting restores the ranges each participant stored when added.
' After either action the button text, the enabled state of the layout items and participant
' deletion are all updated from Vykonane.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Xpo
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
''' <summary>
''' Detail form over a tSkolenieNove edit object; everything is created through EditUnitOfWork, so
''' nothing is persisted until the base form's unit of work is saved.
''' </summary>
Public Class EditSkolenieNove
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Plain pair used only inside the LINQ projections; the pairs are turned into persistent
    ''' tVyberOsobaOsvedcenie objects before reaching the selection grid.
    ''' </summary>
    Public Class VyberOsobaOsvedcenie
        Property osvedcenie As tOsvedcenie
        Property ucastnik As tOsoba
    End Class


    ''' <summary>
    ''' Created with the form but placed on its tab only in PageInit; Shown and
    ''' NastavDeleteUcatnikov change its buttons, including before the tab is opened.
    ''' </summary>
    Dim UPanelUcastnici As New Fw.Win.uPanelGrid

    Private _skolenie As tSkolenieNove
    ''' <summary>
    ''' Casts and caches EditObject on first read, so later reads reuse the same instance.
    ''' </summary>
    Public ReadOnly Property Skolenie As tSkolenieNove
        Get
            If _skolenie Is Nothing Then _skolenie = EditObject
            Return _skolenie
        End Get
    End Property

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Bindings in InitControlls need the designer controls to exist, so InitializeComponent must
    ''' run first.
    ''' </summary>
    Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        InitControlls()
        NastavSpravaniePrvkovFormulara()
    End Sub

    ''' <summary>
    ''' Clearing cascades: emptying the kind fires its own handler, which empties the certificate
    ''' type, which empties the category. While Loaded is not True, as during initial binding,
    ''' stored values stay.
    ''' </summary>
    Private Sub BLookUpEditXnoTypSkolenia_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoTypSkolenia.EditValueChanged
        If Loaded = True Then
            BLookUpEditXnoDruhSkolenia.EditValue = Nothing
        End If
    End Sub

    Private Sub BLookUpEditXnoDruhSkolenia_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoDruhSkolenia.EditValueChanged
        If Loaded = True Then
            BLookUpEditXnoTypOsvedcenia.EditValue = Nothing
        End If
    End Sub

    Private Sub BLookUpEditXnoTypOsvedcenia_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoTypOsvedcenia.EditValueChanged
        If Loaded = True Then
            BLookUpEditXnoKategoria.EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Used with BeginInvoke so NastavCharakterPrvkovFormulara runs only after the click handler
    ''' has returned.
    ''' </summary>
    Private Delegate Sub NastavPovoleniaOvladacichPrvkov()

    ''' <summary>
    ''' Hiding New, Edit and Copy leaves the add-by-validity button as this form's way to create
    ''' participants; the three Nastav calls match the UI to Vykonane.
    ''' </summary>
    Private Sub EditSkolenieNove_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        UPanelUcastnici.BarButtonItemNovy.Visibility = BarItemVisibility.Never
        UPanelUcastnici.BarButtonItemOprava.Visibility = BarItemVisibility.Never
        UPanelUcastnici.BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never
        NastavTlacitkoVykonatReset()
        NastavCharakterPrvkovFormulara()
        NastavDeleteUcatnikov()
    End Sub

    ''' <summary>
    ''' Each tab's content is built the first time that page is initialised, not when the form
    ''' opens.
    ''' </summary>
    Private Sub BXtraTabControlZalozky_PageInit(page As ObneDor.Fw.Win.bXtraTabPage) Handles BXtraTabControlZalozky.PageInit
        If page Is BXtraTabPageUcastnici Then
            page.AddPanel(UPanelUcastnici, LayNew)
            UPanelUcastnici.InitAsChildEdit(EditObject, "Ucastnici", Nothing, AplikaciaWin, False, Nothing, True)
        ElseIf page Is BXtraTabPagePoznamka Then
            Dim RTFpanel = New Fw.Win.RTFpanel
            page.AddUserControl(RTFpanel, Nothing)
            BindXpoRtfPanel(RTFpanel, "Poznamka")
        ElseIf page Is BXtraTabPagePrilohy Then
            Dim UPanelPrilohy = New uPanelGridFileEcoSun
            page.AddPanel(UPanelPrilohy, LayNew)
            UPanelPrilohy.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)
        End If
    End Sub

    ''' <summary>
    ''' Offers two groups of candidates in one multi-select grid: holders of a matching certificate
    ''' that has expired by KDatumu, and trained, still-employed people with no matching certificate
    ''' at all. Each chosen person not yet attending is added with either their existing certificate
    ''' or a new empty one.
    ''' </summary>
    Private Sub BSimpleButtonNahratUcastnikov_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPridatUcastnikovPoPlatnosti.Click

        Dim unitW = CType(EditUnitOfWork, UnitOfWorkEcoSun)
        ' The query matches on all four lookup Oids, so a certificate qualifies only if type,
        ' kind, certificate type and category all match.
        Dim qOsvedcenie As New XPQuery(Of tOsvedcenie)(unitW)

        ' Zoznam platných osvedčení
        Dim listTempVyberOsobaOsvedcenie = (From o In qOsvedcenie
                                            Where o.TypSkolenia.Oid = CType(BLookUpEditXnoTypSkolenia.EditValue, Guid) And
                                              o.DruhSkolenia.Oid = CType(BLookUpEditXnoDruhSkolenia.EditValue, Guid) And
                                              o.TypOsvedcenia.Oid = CType(BLookUpEditXnoTypOsvedcenia.EditValue, Guid) And
                                              o.KategoriaOsvedcenia.Oid = CType(BLookUpEditXnoKategoria.EditValue, Guid)
                                            Select New VyberOsobaOsvedcenie With {.osvedcenie = o, .ucastnik = o.Osoba}).ToList

        Dim listVsetkiSkolitelia = New List(Of tOsoba)
        Dim listVyberOsobaOsvedcenie1 = New List(Of VyberOsobaOsvedcenie)

        ' Every holder goes into listVsetkiSkolitelia whatever their expiry, so someone whose
        ' certificate is still valid at KDatumu appears in neither list.
        For Each vyber In listTempVyberOsobaOsvedcenie
            ' The cutoff is inclusive, so a certificate ending exactly on KDatumu counts as
            ' expired; when the editor's value fails DataSpolFun.MaHodnotu, Date.MinValue becomes
            ' the cutoff.
            If vyber.osvedcenie.PlatnostDo <= CDate(If(DataSpolFun.MaHodnotu(BDateEditKDatumu.EditValue), BDateEditKDatumu.EditValue, Date.MinValue)) Then
                listVyberOsobaOsvedcenie1.Add(vyber)
            End If
            listVsetkiSkolitelia.Add(vyber.ucastnik)
        Next

        ' First day of next month: any day in a month gives the 1st of the following month, and in
        ' December AddMonths rolls the year.
        Dim ocakavanyDatumVystupuOsobyZoSkolenia = New Date(Now.Year, Now.Month, 1).AddMonths(1)

        ' Zoznam zamestnancov
        Dim qSkoleny = unitW.Query(Of tOsoba)()
        ' Inactive employees still qualify if their exit date is on or after that first day.
        Dim listVyberOsobaOsvedcenie2 = (From o In qSkoleny
                                         Where Not listVsetkiSkolitelia.Contains(o) And o.OsobaJeSkolena And
                                            (o.ZamestanecAktivnyPP = 1 Or
                                            o.DatumVystupu >= ocakavanyDatumVystupuOsobyZoSkolenia)
                                         Select New VyberOsobaOsvedcenie With {.osvedcenie = Nothing, .ucastnik = o}).ToList

        ' Both lists are copied into tVyberOsobaOsvedcenie objects created in the same unit of
        ' work, so the grid collection can hold them.
        Dim listVsetkyOsoby = listVyberOsobaOsvedcenie1.Select(Function(c) New tVyberOsobaOsvedcenie(unitW) With {.Osvedcenie = c.osvedcenie, .Ucastnik = c.ucastnik}).ToList
        Dim lostOsobyNeplatnosti = listVyberOsobaOsvedcenie2.Select(Function(c) New tVyberOsobaOsvedcenie(unitW) With {.Osvedcenie = c.osvedcenie, .Ucastnik = c.ucastnik}).ToList

        Dim collection = New XPCollectionSunDisplay(unitW, GetType(tVyberOsobaOsvedcenie), False)
        collection.AddRange(listVsetkyOsoby)
        collection.AddRange(lostOsobyNeplatnosti)
        Dim frm = New GridVyberUcastnikov(AplikaciaWin, collection)

        ' The dialog opens only when there is at least one candidate; otherwise the user gets a
        ' message.
        If collection.Count > 0 Then
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then

                For Each vybranyOsobaOsvedcenie As tVyberOsobaOsvedcenie In frm.UPanelGridVyberUcastnikov.VybranyObjectMulti
                    ' Matching is by person Oid, so selecting someone already attending adds
                    ' nothing, even with a different certificate.
                    If Not Skolenie.Ucastnici.Cast(Of tSkolenieUcastnik).Any(Function(x) x.Ucastnik.Oid = vybranyOsobaOsvedcenie.Ucastnik.Oid) Then

                        ' Pridanie účastníka do školenia
                        Dim skolenieUcastnik = New tSkolenieUcastnik(EditUnitOfWork)
                        skolenieUcastnik.Ucastnik = vybranyOsobaOsvedcenie.Ucastnik
                        skolenieUcastnik.Skolenie = Skolenie

                        ' A person with no certificate gets a new one filled from the current
                        ' lookups with empty dates; the participant copies those empty dates as
                        ' its stored prior validity.
                        If vybranyOsobaOsvedcenie.Osvedcenie Is Nothing Then
                            Dim osvedcenie = New tOsvedcenie(EditUnitOfWork)
                            osvedcenie.TypSkolenia = If(BLookUpEditXnoTypSkolenia.EditValueObject Is Nothing, Nothing, BLookUpEditXnoTypSkolenia.EditValueObject)
                            osvedcenie.DruhSkolenia = If(BLookUpEditXnoDruhSkolenia.EditValueObject Is Nothing, Nothing, BLookUpEditXnoDruhSkolenia.EditValueObject)
                            osvedcenie.TypOsvedcenia = If(BLookUpEditXnoTypOsvedcenia.EditValueObject Is Nothing, Nothing, BLookUpEditXnoTypOsvedcenia.EditValueObject)
                            osvedcenie.KategoriaOsvedcenia = If(BLookUpEditXnoKategoria.EditValueObject Is Nothing, Nothing, BLookUpEditXnoKategoria.EditValueObject)
                            osvedcenie.PlatnostOd = Nothing
                            osvedcenie.PlatnostDo = Nothing
                            osvedcenie.Osoba = skolenieUcastnik.Ucastnik
                            skolenieUcastnik.PlatneOd = osvedcenie.PlatnostOd
                            skolenieUcastnik.PlatneDo = osvedcenie.PlatnostDo
                            skolenieUcastnik.Osvedcenie = osvedcenie
                        Else
                            ' PlatneOd and PlatneDo keep the certificate's validity from before
                            ' this session; ZrusSkolenie writes them back on reset.
                            skolenieUcastnik.PlatneOd = vybranyOsobaOsvedcenie.Osvedcenie.PlatnostOd
                            skolenieUcastnik.PlatneDo = vybranyOsobaOsvedcenie.Osvedcenie.PlatnostDo
                            skolenieUcastnik.Osvedcenie = vybranyOsobaOsvedcenie.Osvedcenie
                        End If

                        ' Skolenie is set before Add, so the participant already points to this
                        ' session when it joins the collection.
                        Skolenie.Ucastnici.Add(skolenieUcastnik)
                    End If
                Next vybranyOsobaOsvedcenie

            End If
        Else
            Info.Oznam(My.Resources.Pro_EditSkolenieNove_ZiadnaOsobaNemaOznacenieSkolenaOsoba)
        End If
    End Sub

    ''' <summary>
    ''' Toggles between completing and resetting the session, each behind a yes/no prompt; the state
    ''' refreshes after the prompt even when the user declines.
    ''' </summary>
    Private Sub BSimpleButtonUkoncitVratit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUkoncitVratit.Click
        Dim otazka(2) As String

        ' Both branches need Termin; completion derives validity from the session date.
        If Skolenie.Termin = Nothing Then
            Info.Oznam(My.Resources.Pro_EditSkolenieNove_NiejeMozneVykonatSkolenieNajskorZadajteDatumKonania)
            Exit Sub
        End If

        If Skolenie.Vykonane Then ' Reset
            otazka(0) = My.Resources.Pro_EditSkolenieNove_ZrusitPlatnostSkolenia
            otazka(1) = My.Resources.Pro_EditSkolenieNove_PriZruseniSkoleniaSaPlatnostiOsvedceniZiskaneTymtoSkolenimVratia

            If Info.Yn(otazka) Then ZrusSkolenie()
        Else ' Ukončiť
            ' The prompt shows the range VykonajSkolenie will write: with a kind Platnost of 12,
            ' the end is one year after the session date; AddMonths clamps month ends, so the 31st
            ' plus one month lands on the last day of a 30-day month.
            Dim datumKonania As Date = CDate(BDateEditDatumKonania.EditValue).Date
            Dim platnostDo As Date = datumKonania.AddMonths(Skolenie.DruhSkolenia.Platnost).Date
            otazka(0) = My.Resources.Pro_EditSkolenieNove_OznacitSkolenieZaVykonane
            otazka(1) = String.Format(My.Resources.Pro_EditSkolenieNove_PriVykonaniSkoleniaSaPlatnostiOsvedceniPredlziaOd0Do, CStr(datumKonania), CStr(platnostDo))
            If Info.Yn(otazka) Then VykonajSkolenie()
        End If

        NastavTlacitkoVykonatReset()
        ' Deferred through the message queue, unlike the two synchronous calls around it.
        Me.BeginInvoke(New NastavPovoleniaOvladacichPrvkov(AddressOf Me.NastavCharakterPrvkovFormulara))
        NastavDeleteUcatnikov()
    End Sub


    ''' <summary>
    ''' Any of the four lookups raising MenilNaFormulari or a grid selection rebuilds all four
    ''' bindings.
    ''' </summary>
    Private Sub BLookUpEditXnoControlls_MenilNaFormulari() Handles BLookUpEditXnoTypOsvedcenia.MenilNaFormulari,
                                                                   BLookUpEditXnoTypSkolenia.MenilNaFormulari,
                                                                   BLookUpEditXnoDruhSkolenia.MenilNaFormulari,
                                                                   BLookUpEditXnoKategoria.MenilNaFormulari
        ResetBindingov()
    End Sub

    Private Sub BLookUpEditXnoControlls_EditValueChangedVyberZGridu(sender As Object, RovnakyVyber As Boolean) Handles BLookUpEditXnoTypOsvedcenia.EditValueChangedVyberZGridu,
                                                                                                                     BLookUpEditXnoTypSkolenia.EditValueChangedVyberZGridu,
                                                                                                                     BLookUpEditXnoDruhSkolenia.EditValueChangedVyberZGridu,
                                                                                                                     BLookUpEditXnoKategoria.EditValueChangedVyberZGridu
        ResetBindingov()
    End Sub


    ''' <summary>
    ''' Binds the editors to the edit object; each lower lookup names the one above as
    ''' CascadingOwner and the matching property as CascadingMember, forming the chain type, kind,
    ''' certificate type, category.
    ''' </summary>
    Sub InitControlls()
        BindXpoLookupView(BLookUpEditXnoSkolitel, "PriezviskoMenoTitul",
                       GetView(Of tOsoba)(Nothing, Nothing), "Skolitel!", {"PriezviskoMenoTitul",
                                                         "Funkcia",
                                                         String.Format("{0}.{1}",
                                                                       "Organizacia",
                                                                       "Nazov")}, 0)
        BLookUpEditXnoSkolitel.VypniTriBodkyTlacitka = False
        BindXpoLookupView(BLookUpEditXnoTypSkolenia, "Nazov",
                         GetView(Of tTypSkolenie)(Nothing, Nothing), "TypSkolenia!", {"Nazov"}, 0)
        BindXpoLookupView(BLookUpEditXnoDruhSkolenia, "Nazov",
                        GetView(Of tDruhSkolenie)(Nothing, Nothing), "DruhSkolenia!", {"Nazov",
                                                                       "$TypSkolenia"}, 0)

        BLookUpEditXnoDruhSkolenia.VypniTriBodkyTlacitka = True
        BLookUpEditXnoDruhSkolenia.VypniNovy = True
        ' With CascadingOwner and CascadingMember set, this list is filtered by the type chosen
        ' above; the next two lookups repeat the pattern one level down.
        BLookUpEditXnoDruhSkolenia.CascadingOwner = BLookUpEditXnoTypSkolenia
        BLookUpEditXnoDruhSkolenia.Properties.CascadingMember = "TypSkolenia"

        BindXpoLookupView(BLookUpEditXnoTypOsvedcenia, "Nazov",
                         GetView(Of tTypOsvedcenie)(Nothing, Nothing), "TypOsvedcenia!", {"Nazov",
                                                                       "$DruhSkolenia"}, 0)

        BLookUpEditXnoTypOsvedcenia.VypniTriBodkyTlacitka = True
        BLookUpEditXnoTypOsvedcenia.VypniNovy = True
        BLookUpEditXnoTypOsvedcenia.CascadingOwner = BLookUpEditXnoDruhSkolenia
        BLookUpEditXnoTypOsvedcenia.Properties.CascadingMember = "DruhSkolenia"

        BindXpoLookupView(BLookUpEditXnoKategoria, "Nazov",
                        GetView(Of tKategoriaOsvedcenie)(Nothing, Nothing), "KategoriaOsvedcenia!", {"Nazov",
                                                                       "$TypOsvedcenia"}, 0)

        BLookUpEditXnoKategoria.VypniTriBodkyTlacitka = True
        BLookUpEditXnoKategoria.VypniNovy = True
        BLookUpEditXnoKategoria.CascadingOwner = BLookUpEditXnoTypOsvedcenia
        BLookUpEditXnoKategoria.Properties.CascadingMember = "TypOsvedcenia"

        ' KDatumu is the cutoff the add-participants button uses to judge expiry.
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoDateEdit(BDateEditDatumKonania, "Termin")
        BindXpoDateEdit(BDateEditKDatumu, "KDatumu")
    End Sub

#Region "Prerábky od prof"

    ''' <summary>
    ''' Button text and icon follow Vykonane: reset when completed, complete otherwise.
    ''' </summary>
    Private Sub NastavTlacitkoVykonatReset()
        If Skolenie.Vykonane Then
            BSimpleButtonUkoncitVratit.ImageOptions.Image = My.Resources.reset_16x16
            BSimpleButtonUkoncitVratit.Text = My.Resources.Pro_EditSkolenieNove_TlacidloZrusitPlatnostSkolenia
        Else
            BSimpleButtonUkoncitVratit.ImageOptions.Image = My.Resources.refresh2_16x16
            BSimpleButtonUkoncitVratit.Text = My.Resources.Pro_EditSkolenieNove_VykonatSkolenie

        End If
    End Sub

    ''' <summary>
    ''' Builds an already-completed session for one tNahradzaSkolenie: classification comes from
    ''' that entry, and trainer, name, date and KDatumu from the current session.
    ''' </summary>
    Private Function VytvorSkolenie(ByVal nahradzaSkolenie As tNahradzaSkolenie) As tSkolenieNove

        Dim UnitW = CType(EditUnitOfWork, UnitOfWorkEcoSun)

        'Vytvorenie školenia
        Return New tSkolenieNove(UnitW) _
         With _
         {
            .Skolitel = Skolenie.Skolitel,
            .TypSkolenia = nahradzaSkolenie.TypSkolenia,
            .DruhSkolenia = nahradzaSkolenie.DruhSkolenia,
            .TypOsvedcenia = nahradzaSkolenie.TypOsvedcenia,
            .KategoriaOsvedcenia = nahradzaSkolenie.KategoriaOsvedcenia,
            .Nazov = Skolenie.Nazov,
            .Termin = Skolenie.Termin,
            .KDatumu = Skolenie.KDatumu,
            .Vykonane = True
        }
    End Function

    ''' <summary>
    ''' Each participant of a follow-up session gets a new certificate, not a reuse, valid from
    ''' platnostOd for the follow-up kind's Platnost in months; its stored prior validity equals the
    ''' new range.
    ''' </summary>
    Private Function VytvorSkoleniePreUcastnika(ByVal osoba As tOsoba, ByVal nahradzaSkolenie As tNahradzaSkolenie,
                                                ByVal platnostOd As Date) As tSkolenieUcastnik
        Dim UnitW = CType(EditUnitOfWork, UnitOfWorkEcoSun)
        Dim druhskolenia = nahradzaSkolenie.DruhSkolenia
        Dim platnostDo = platnostOd.AddMonths(druhskolenia.Platnost)
        Dim osvedcenie = New tOsvedcenie(UnitW) With
        {
         .TypSkolenia = nahradzaSkolenie.TypSkolenia,
         .DruhSkolenia = druhskolenia,
         .TypOsvedcenia = nahradzaSkolenie.TypOsvedcenia,
         .KategoriaOsvedcenia = nahradzaSkolenie.KategoriaOsvedcenia,
         .PlatnostOd = platnostOd,
         .PlatnostDo = platnostDo,
         .Osoba = osoba
        }

        'Vytvorenie školenia pre účastníka
        Return New tSkolenieUcastnik(UnitW) With
        {
         .Ucastnik = osoba,
         .PlatneOd = platnostOd,
         .PlatneDo = platnostDo,
         .Osvedcenie = osvedcenie
        }

    End Function

    ''' <summary>
    ''' Completion writes the range onto each current participant's certificate, then builds one
    ''' completed follow-up session per tNahradzaSkolenie of the kind, holding every current
    ''' participant.
    ''' </summary>
    Private Sub VykonajSkolenie()

        Dim druhSkolenia = Skolenie.DruhSkolenia
        Dim datumKonania As Date = CDate(BDateEditDatumKonania.EditValue)
        Dim platnostDo As Date = datumKonania.AddMonths(druhSkolenia.Platnost)

        'Nahrat na vsetky userove osvedcenia platnost od-do
        For Each skoleniaUcastnik As tSkolenieUcastnik In Skolenie.Ucastnici
            ' A participant added without a certificate got a new one at add time, so each
            ' participant has a certificate to update here.
            skoleniaUcastnik.Osvedcenie.PlatnostOd = datumKonania
            skoleniaUcastnik.Osvedcenie.PlatnostDo = platnostDo
        Next skoleniaUcastnik

        ' Set before the follow-ups are built; changing these objects has no effect on ending the
        ' loop over NahradzaSkolenia.
        Skolenie.Vykonane = True

        'Naplnenie dalsich skoleni
        For Each nahradzaneSkolenie As tNahradzaSkolenie In druhSkolenia.NahradzaSkolenia
            ' Each follow-up's range uses that entry's own DruhSkolenia.Platnost, which can differ
            ' from this session's.
            Dim novoVytvorenéSkolenie = VytvorSkolenie(nahradzaneSkolenie)
            For Each uciastnik As tSkolenieUcastnik In Skolenie.Ucastnici
                Dim noveUciastnikSkolenia = VytvorSkoleniePreUcastnika(uciastnik.Ucastnik, nahradzaneSkolenie, datumKonania)
                novoVytvorenéSkolenie.Ucastnici.Add(noveUciastnikSkolenia)
            Next uciastnik
            novoVytvorenéSkolenie.Vykonane = True
        Next nahradzaneSkolenie

    End Sub

    ''' <summary>
    ''' Reset copies each participant's stored prior validity back onto its certificate and clears
    ''' Vykonane; follow-up sessions created on completion are left as they are.
    ''' </summary>
    Private Sub ZrusSkolenie()
        For Each skoleniaUcastnik As tSkolenieUcastnik In Skolenie.Ucastnici
            skoleniaUcastnik.Osvedcenie.PlatnostOd = skoleniaUcastnik.PlatneOd
            skoleniaUcastnik.Osvedcenie.PlatnostDo = skoleniaUcastnik.PlatneDo
        Next skoleniaUcastnik
        Skolenie.Vykonane = False
    End Sub

    ''' <summary>
    ''' A completed session locks its date, the four lookups, KDatumu and the item named
    ''' BLayoutControlItem2; the remaining fields stay editable.
    ''' </summary>
    Private Sub NastavCharakterPrvkovFormulara()
        BLayoutControlItemDatumKonania.Enabled = Not Skolenie.Vykonane
        BLayoutControlItemTypSkolenia.Enabled = Not Skolenie.Vykonane
        BLayoutControlItemDruhSkolenia.Enabled = Not Skolenie.Vykonane
        BLayoutControlItemTypOsvedcenia.Enabled = Not Skolenie.Vykonane
        BLayoutControlItemKategoria.Enabled = Not Skolenie.Vykonane

        BLayoutControlItem2.Enabled = Not Skolenie.Vykonane
        BLayoutControlItemDoDatumu.Enabled = Not Skolenie.Vykonane
    End Sub

    ''' <summary>
    ''' Trainer lookup: edit buttons and creation of new people are turned off, leaving selection
    ''' only.
    ''' </summary>
    Private Sub NastavSpravaniePrvkovFormulara()
        BLookUpEditXnoSkolitel.VypniEditTlacitka = True
        BLookUpEditXnoSkolitel.VypniNovy = True
    End Sub

    ''' <summary>
    ''' Blocks deleting participants once the session is completed, then refreshes the panel's
    ''' status bar to match.
    ''' </summary>
    Private Sub NastavDeleteUcatnikov()
        UPanelUcastnici.VymazDisabled = Skolenie.Vykonane
        UPanelUcastnici.ObnovStatusBar()
    End Sub

    ''' <summary>
    ''' Clears each lookup's DataBindings before rebinding with the same arguments as InitControlls;
    ''' both must change together if the bindings change.
    ''' </summary>
    Private Sub ResetBindingov()
        BLookUpEditXnoTypSkolenia.DataBindings.Clear()
        BindXpoLookupView(BLookUpEditXnoTypSkolenia, "Nazov",
                         GetView(Of tTypSkolenie)(Nothing, Nothing), "TypSkolenia!", {"Nazov"}, 0)

        BLookUpEditXnoDruhSkolenia.DataBindings.Clear()
        BindXpoLookupView(BLookUpEditXnoDruhSkolenia, "Nazov",
                        GetView(Of tDruhSkolenie)(Nothing, Nothing), "DruhSkolenia!", {"Nazov",
                                               "$TypSkolenia"}, 0)

        BLookUpEditXnoTypOsvedcenia.DataBindings.Clear()
        BindXpoLookupView(BLookUpEditXnoTypOsvedcenia, "Nazov",
                         GetView(Of tTypOsvedcenie)(Nothing, Nothing), "TypOsvedcenia!", {"Nazov",
                                "$DruhSkolenia"}, 0)

        BLookUpEditXnoKategoria.DataBindings.Clear()
        BindXpoLookupView(BLookUpEditXnoKategoria, "Nazov",
                        GetView(Of tKategoriaOsvedcenie)(Nothing, Nothing), "KategoriaOsvedcenia!", {"Nazov",
                                                                       "$TypOsvedcenia"}, 0)
    End Sub

#End Region

End Class
