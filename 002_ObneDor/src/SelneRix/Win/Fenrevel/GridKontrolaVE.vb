' A scan-check form for one dispatch document: on load it reads the document's lines into Data,
' skipping lines with no Katalog or with Katalog.Charakter 30, and shows them in a read-only grid
' panel. Scanning a code into BTextEditEAN picks the matching line into Polozka, adds one to its
' MnozstvoScan and fills the detail editors. Every scan then calls ObjednajPrepravu(True), which
' goes on only once every loaded line has Vydaj equal to MnozstvoScan. It then hands over to the
' shared NastavPocetBalikov, which works in its own unit of work, asks for packages and sends the
' document to the handler for its carrier. The form's handlers share dUow, and the run shares the
' static CalririoService.PrilohaPreDoklad tuple.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace SelneRix.Win.Fenrevel
Public Class GridKontrolaVE
    Inherits bXtraForm

    ''' <summary>
    ''' Unit of work created by the second constructor; the save, wait and order paths all commit
    ''' through it, and the load query reads lines through it.
    ''' </summary>
    Private dUow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
    Private lDoklad As ObneDor.EcoSun.Data.tDokladVE
    ''' <summary>
    ''' Line matched by the last successful scan. The EAN validation sets it, NastavFocus reads it,
    ''' and the quantity and note handlers do nothing while it is Nothing.
    ''' </summary>
    Public Polozka As ObneDor.EcoSun.Data.tPolFS
    Private oAplikaciaWin As AplikaciaWin
    ''' <summary>
    ''' Filled only in the Load handler, so it stays Nothing until the form has loaded; the EAN
    ''' handler checks for that.
    ''' </summary>
    Private Data As DevExpress.Xpo.XPCollection(Of ObneDor.EcoSun.Data.tPolFS)
    ''' <summary>
    ''' Leaves dUow, lDoklad and oAplikaciaWin Nothing, so the wait and order paths return early
    ''' here.
    ''' </summary>
    Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Pridajte všetky inicializačné práce po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' Keeps the document and application and opens a new unit of work on this form's AplikaciaData
    ''' before the designer builds the controls.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal doklad As ObneDor.EcoSun.Data.tDokladVE)
        MyBase.New(lAplikaciaWin)
        Me.lDoklad = doklad
        Me.oAplikaciaWin = lAplikaciaWin
        dUow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Pridajte všetky inicializačné práce po volaní InitializeComponent().

    End Sub
    Private Sub OnGridLoad(sender As Object, e As EventArgs) Handles Me.Load

        ' Skips the database query and grid setup when the form is opened in the designer.
        If Not DesignMode Then
            'za ucel ma iba vytvorit us, aby ked sa mi zmeni stav polozky ... alebo cokolvek ine, aby nenastali problemy
            '- XPCollection is not allowed to filter or sort data when it's used as a collection property of a persistent class.
            Data = New Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.tPolFS)(dUow, False)
            ' The query is translated to criteria for dUow and keeps only lines of this document
            ' whose ObjednanaPreprava is not set and whose Katalog exists with Charakter other
            ' than 30; NastavPocetBalikov checks completeness with the same filter.
            Data.AddRange(New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tPolFS)(dUow).Where(Function(p) p.DokladFS.Oid = lDoklad.Oid AndAlso p.DokladVE.ObjednanaPreprava = False AndAlso p.Katalog IsNot Nothing AndAlso p.Katalog.Charakter <> 30))
            ' These flags on the grid panel are set before its formatting and InitAsParent run.
            UPanelGridKontrolaVE.ZakazEdit = True
            UPanelGridKontrolaVE.NechcemNovyDvojklik = True
            UPanelGridKontrolaVE.NieBaseGridDvojklik = True
            UPanelGridKontrolaVE.OpravaDisabled = True
            UPanelGridKontrolaVE.NechcemEditEnter = True
            UPanelGridKontrolaVE.DC_Postfix = "Kontrola DL"

            UPanelGridKontrolaVE.PodmieneneFormatovanie()
            UPanelGridKontrolaVE.InitAsParent(Data, Nothing, Me.AplikaciaWin, False, False, Nothing)
            UPanelGridKontrolaVE.InitColumns()

        End If

    End Sub
    ''' <summary>
    ''' Pages are built when first opened; only the images page gets content, an image panel whose
    ''' helper is tied to the grid panel and the tPolFS type.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case BXtraTabPageObrazky.Name
                Dim oPanelPreObrazky = New PanelPreObrazky
                UPanelGridKontrolaVE.oFwObrazkovyHelper = New ObrazkovyHelperKarty(Me.AplikaciaWin, UPanelGridKontrolaVE, Nothing, False, GetType(ObneDor.EcoSun.Data.tPolFS))

                page.AddUserControl(oPanelPreObrazky, Nothing)
                UPanelGridKontrolaVE.oFwObrazkovyHelper.InitAsPanelObrazkov(oPanelPreObrazky, "Karty", "Katalogová karta", True, Me.AplikaciaWin.AplikaciaData.NastaveniaFw.Global.CestaPreObrazky,
                                                                            CType(Me.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis.CestaPreEditorHTML, -1)
        End Select
    End Sub
    ''' <summary>
    ''' Stamps the document date and commits before opening the modal wait form with this form and
    ''' the document, then disposes it and closes this form.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButtonCakacka.Click
        If lDoklad Is Nothing Then
            Return
        End If

        lDoklad.Datum = Now
        dUow.CommitChanges()
        Dim oform = New FormCakacka(Me.oAplikaciaWin, Me, Me.lDoklad)
        oform.ShowDialog()
        oform.Dispose()
        Me.Close()


    End Sub

    ''' <summary>
    ''' Closes without calling CommitChanges, so edits still pending in dUow are not committed here.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButtonZrus.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike the wait button, this handler does not check lDoklad for Nothing before stamping the
    ''' date.
    ''' </summary>
    Private Sub BSimpleButtonUlozit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUlozit.Click
        lDoklad.Datum = Now
        dUow.CommitChanges()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts the document into stock, clears Kategoria4 and sets EmailExp1 to Odoslat; it does not
    ''' commit, so every caller commits afterwards.
    ''' </summary>
    Private Shared Sub VyradDokladZoSkladu(ByRef ldoklad As ObneDor.EcoSun.Data.tDokladVE)
        ldoklad.ZaradDoSkladu()
        ldoklad.Kategoria4 = Nothing
        ldoklad.EmailExp1 = ObneDor.EcoSun.Data.eEmailExp1.Odoslat
    End Sub

    ''' <summary>
    ''' Returns True on every path. With PridajMnozstvo the line's count goes up by one, e.g. from 1
    ''' to 2 out of Vydaj 3, and its grid row is focused.
    ''' </summary>
    Public Async Function NastavFocus(Optional ByVal PridajMnozstvo As Boolean = False) As Task(Of Boolean)
        If Polozka Is Nothing Then
            Return True
        End If
        If PridajMnozstvo Then
            With Polozka
                .MnozstvoScan += 1
            End With
            ' LocateByValue gives a data source index, and GetRowHandle turns it into the row
            ' handle that FocusedRowHandle expects.
            Dim riadok = UPanelGridKontrolaVE.GridView.LocateByValue("Oid", Polozka.Oid)
            UPanelGridKontrolaVE.GridView.ClearSelection()
            UPanelGridKontrolaVE.GridView.FocusedRowHandle = UPanelGridKontrolaVE.GridView.GetRowHandle(riadok)
        End If
        BTextEditEANReadOnly.EditValue = Polozka.Katalog?.EAN
        BTextEditCislo.EditValue = Polozka.Katalog?.Cislo

        BTextEditNazov.EditValue = Polozka.Nazov
        BCalcEditObjednane.EditValue = Polozka.Vydaj
        BTextEditPoznamka.EditValue = Polozka.Poznamka
        BCalcEditMnozstvo.EditValue = Polozka.MnozstvoScan

        ' The scan box is emptied so the next code can be scanned straight away.
        BTextEditEAN.EditValue = Nothing
        UPanelGridKontrolaVE.GridView.RefreshData()

        ' Tries to order transport after each scan; it returns early while any line is still short
        ' of its Vydaj.
        Await ObjednajPrepravu(True)
        BTextEditEAN.Focus()
        Return True
    End Function

    ''' <summary>
    ''' A typed quantity is written back through the grid panel with False as the last argument; the
    ''' note handler passes True.
    ''' </summary>
    Private Async Sub BCalcEditMnozstvo_Validated(sender As Object, e As EventArgs) Handles BCalcEditMnozstvo.Validated
        If Me.Polozka Is Nothing Then Return

        Await UPanelGridKontrolaVE.NabindujData(sender, Me.Polozka, False)
    End Sub

    Private Async Sub BTextEditEAN_Validated(sender As Object, e As EventArgs) Handles BTextEditEAN.Validated
        If DataSpolFun.MaHodnotu(BTextEditEAN.EditValue) AndAlso Data IsNot Nothing Then
            ' Option Compare Text makes both comparisons case-insensitive, so "ab12" matches EAN
            ' "AB12". A line matches on its Katalog EAN or its Katalog Cislo, and the first match
            ' wins. The load query leaves out lines without Katalog, so the Cislo branch never
            ' meets one.
            Polozka = Data.Where(Function(x) If(x.Katalog Is Nothing OrElse x.Katalog.EAN <> CStr(BTextEditEAN.EditValue), False, True) OrElse x.Katalog.Cislo = CStr(BTextEditEAN.EditValue)).Select(Function(x) x)?.FirstOrDefault

            If Polozka Is Nothing Then
                ' After an unknown code Polozka is Nothing, so later quantity and note edits are
                ' ignored until a line is found.
                Info.Zakaz($"Položka s číslom {BTextEditEAN.EditValue.ToString} nexistuje")
                BTextEditEAN.EditValue = Nothing
                BTextEditEAN.Focus()
                Return
            End If
            'pocitadlo
            Await NastavFocus(True)

        End If
    End Sub

    Private Async Sub BTextEditPoznamka_Validated(sender As Object, e As EventArgs) Handles BTextEditPoznamka.Validated
        If Me.Polozka Is Nothing Then Return

        Await UPanelGridKontrolaVE.NabindujData(sender, Me.Polozka, True)
    End Sub


    ''' <summary>
    ''' Passes False, so this form's scan-completeness check is skipped; NastavPocetBalikov still
    ''' checks it when Baz is set.
    ''' </summary>
    Private Async Sub SimpleButtonOK_Click(sender As Object, e As EventArgs) Handles SimpleButtonOK.Click
        Await ObjednajPrepravu(False)
    End Sub

    ''' <summary>
    ''' Returns False when there is no document or, with DajOtazku, when any loaded line is
    ''' unscanned, e.g. Vydaj 2 and 1 against scans of 2 and 0. An empty Data passes, because All is
    ''' True on an empty set.
    ''' </summary>
    Public Async Function ObjednajPrepravu(DajOtazku As Boolean) As Task(Of Boolean)
        If lDoklad Is Nothing Then
            Return False
        End If
        lDoklad.DeepReload(False)
        If DajOtazku AndAlso (Data.All(Function(x) x.Vydaj = x.MnozstvoScan) = False) Then
            Return False
        End If
        ' The scan counts are committed before NastavPocetBalikov opens its own unit of work and
        ' reloads the document, so its count check sees the committed MnozstvoScan values. The
        ' second commit saves the new date.
        dUow.CommitChanges()
        lDoklad.Datum = Now

        Await NastavPocetBalikov(lDoklad.Oid, Me.oAplikaciaWin, Me)
        dUow.CommitChanges()
        Return True

    End Function

    ''' <summary>
    ''' Returns False when the id is empty, the application data is missing, the document is not
    ''' found, transport is already ordered or the scans are incomplete; otherwise True, including
    ''' when the dialog is cancelled.
    ''' </summary>
    Public Shared Async Function NastavPocetBalikov(OidDoklad As Guid, ByVal oAplikaciaWin As AplikaciaWin, ByVal lControl As Control) As Task(Of Boolean)
        ' Clears the shared attachment tuple so that nothing left from an earlier run is attached
        ' to this document at the end.
        CalririoService.PrilohaPreDoklad = (String.Empty, String.Empty, String.Empty)
        Dim List As New List(Of ObneDor.EcoSun.Data.tDokladVE)
        If OidDoklad = Guid.Empty OrElse oAplikaciaWin?.AplikaciaData Is Nothing Then Return False
        Dim ade As ObneDor.EcoSun.Data.AplikaciaDataEcosun = CType(oAplikaciaWin.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun)
        Using dUow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(ade)
            Dim ldoklad = dUow.FindObject(Of ObneDor.EcoSun.Data.tDokladVE)(CriteriaOperator.Parse("Oid=?", OidDoklad))
            If ldoklad Is Nothing Then Return False
            If ldoklad.ObjednanaPreprava Then
                Info.Oznam($"Doklad {ldoklad.Cislo} priradený k objednávke {ldoklad.CisloExternejOBJ} už má objednanú prepravu.")

                Return False
            End If

            ' Runs only when Baz is set and ignores the same lines the form leaves out, those
            ' without Katalog or with Charakter 30.
            Dim nemaVsetkoNaskenovane = ade.SpolocneAppData.Baz AndAlso
               Not ldoklad?.Polozky.Cast(Of ObneDor.EcoSun.Data.tPolFS)().Where(Function(p) p.Katalog IsNot Nothing AndAlso p.Katalog.Charakter <> 30).All(Function(x) x.MnozstvoScan = x.Vydaj)

            If nemaVsetkoNaskenovane Then
                Info.Oznam($"V objednávke {ldoklad.CisloExternejOBJ} nie sú naskenované všetky položy")

                Return False
            End If
            ' The dialog gets only the document id; the reload after OK reads what it stored, such
            ' as Doprava, into this unit of work.
            Dim dialog = New DokladPocetBalikov(oAplikaciaWin, lControl.FindForm, ldoklad.Oid, True)
            dialog.Text = "Expedícia"
            dialog.BSimpleButtonOK.Text = "Objednaj"
            dialog.ShowDialog()
            If dialog.DialogResult = System.Windows.Forms.DialogResult.OK Then
                ldoklad.DeepReload(False)
                If ldoklad.Doprava IsNot Nothing Then
                    Dim prepravca = ldoklad.Doprava.Prepravca
                    ' Undefined carriers and Slovenska_posta only produce a message and no order.
                    If {ObneDor.EcoSun.Data.ePrepravca.Nedefinovaný, ObneDor.EcoSun.Data.ePrepravca.Slovenska_posta}.Contains(prepravca) Then
                        Info.Oznam($"Vybraná doprava ""{ldoklad.Doprava.Nazov}"" má nastavený nepodporovaný typ prepravy: ""{prepravca}""",
                                   $"Číslo externej obj: {ldoklad.CisloExternejOBJ}")
                    Else
                        Info.ListInicializacia($"Generovanie {ldoklad.Doprava.Nazov} objednávok",
                                       $"Priebeh spracovania:", True, Integer.MinValue, Integer.MaxValue)
                        ' The list holds only this document; the list-based handlers take it in
                        ' that form.
                        List.Add(ldoklad)
                        Select Case prepravca
                            Case ObneDor.EcoSun.Data.ePrepravca.SDS
                                Await SDS(List, ade, dUow)

                            Case ObneDor.EcoSun.Data.ePrepravca.GLS
                                ' A GLS label is printed only when the GLS Connect path is set and
                                ' the file exists; otherwise a warning is added to the progress
                                ' list.
                                If dUow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.GLSConnectExe.IsEmpty Then
                                    Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning,
                                                          "V parametroch GLS nie je nastavená cesta k programu ""GLS Connect""!", "")
                                Else
                                    Dim GLSConnect As New IO.FileInfo(dUow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.GLSConnectExe)
                                    If Not GLSConnect.Exists Then
                                        Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning,
                                                              "V parametroch GLS je chybne nastavená cesta k programu ""GLS Connect""!",
                                                              $"Nie je možné nájsť súbor: ""{GLSConnect.FullName}"".")
                                    Else
                                        uPanelGridVe.GLS_TlacStitku(GLSConnect, dUow, ldoklad.Oid)
                                    End If
                                End If

                            Case ObneDor.EcoSun.Data.ePrepravca.Kurier123Konto1
                                Dim OZ As New Generovanie123kurier(ade, List, False)
                                OZ.Generovat()

                            Case ObneDor.EcoSun.Data.ePrepravca.Kurier123Konto2
                                Dim OZ As New Generovanie123kurier(ade, List, True)
                                OZ.Generovat()

                            Case ObneDor.EcoSun.Data.ePrepravca.tlacDoWebovejFaktury, ObneDor.EcoSun.Data.ePrepravca.TopTrans
                                ' No carrier call is made; when Baz is set the document goes into
                                ' stock, TopTrans also gets TopTransPoslane, and the change is
                                ' committed here.
                                If ade.SpolocneAppData.Baz Then
                                    VyradDokladZoSkladu(ldoklad)
                                    If prepravca = ObneDor.EcoSun.Data.ePrepravca.TopTrans Then ldoklad.TopTransPoslane = True
                                    dUow.CommitChanges()
                                    Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information,
                                                          "Doklad je pripravený k odberu",
                                                          $"Doklad: {ldoklad.Cislo} bol zaradený na sklad.")

                                End If

                            Case ObneDor.EcoSun.Data.ePrepravca.DPD
                                Dim d = New GenerovanieDPD(ade, List)
                                d.Generovat()

                            Case ObneDor.EcoSun.Data.ePrepravca.Packeta
                                Await Packeta(List, ade, dUow)

                            Case ObneDor.EcoSun.Data.ePrepravca.Calririo
                                Await CalririoKurierAsync(ldoklad, ade, dUow)
                        End Select

                        ' SDS is excluded because its handler already puts the documents into
                        ' stock and ends the list itself. Otherwise the changes are committed and
                        ' the progress list is shown as a dialog.
                        If ade.SpolocneAppData.Baz AndAlso ldoklad.ObjednanaPreprava AndAlso Not prepravca = ObneDor.EcoSun.Data.ePrepravca.SDS Then
                            VyradDokladZoSkladu(ldoklad)
                            dUow.CommitChanges()
                            Info.ListKoniec()
                        Else
                            dUow.CommitChanges()
                            Dim jeRozpracovane = True
                            Fw.Win.Info.ListShowDialog(jeRozpracovane)
                        End If
                    End If
                End If
                dialog.Dispose()
                ' When the caller is the scan form, it is closed after the order attempt.
                If TypeOf (lControl) Is GridKontrolaVE Then
                    CType(lControl, Form).Close()
                End If
            End If

        End Using
        ' A non-empty first item means an attachment was queued during the run; a fresh unit of
        ' work reloads the document, adds it and commits, and the tuple is then cleared.
        If CalririoService.PrilohaPreDoklad.Item1 <> String.Empty Then
            Using dUow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(ade)
                Dim ldoklad = dUow.FindObject(Of ObneDor.EcoSun.Data.tDokladVE)(CriteriaOperator.Parse("Oid=?", OidDoklad))
                With CalririoService.PrilohaPreDoklad : CalririoService.PridajDokladuPrilohu(ade, ldoklad, .Item1, .Item2, .Item3) : End With
                dUow.CommitChanges()
            End Using
            CalririoService.PrilohaPreDoklad = (String.Empty, String.Empty, String.Empty)
        End If
        Return True
    End Function


    ''' <summary>
    ''' Always returns True. With the GLS multi-warehouse flag the service gets the API key and demo
    ''' flag from the warehouse of the document's first line; otherwise it is built from the
    ''' application data alone.
    ''' </summary>
    Private Shared Async Function CalririoKurierAsync(ldoklad As ObneDor.EcoSun.Data.tDokladVE, aDE As ObneDor.EcoSun.Data.AplikaciaDataEcosun, uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun) As Task(Of Boolean)
        Dim Calririo As CalririoService = Nothing
        If aDE.SpolocneAppDataSelneRix.GLS Then 'ak je multiskladovost GLS aktivovana, tak ju vyuziva aj ChOK
            ' Count is nullable; when the list or document is Nothing the comparison is not True,
            ' so no service is created in this branch.
            Dim count = ldoklad?.Polozky?.Count
            If count > 0 Then
                Dim calririoApi = CType(CType(ldoklad, ObneDor.EcoSun.Data.tDokladFS).Polozky(0), ObneDor.EcoSun.Data.tPolFS).SkladKarta?.Sklad?.CalririoAPIKey
                ' The flag passed is True only when the first line's warehouse exists and has
                ' CalririoUseDemoUrl set.
                Dim produkcne = If(CType(CType(ldoklad, ObneDor.EcoSun.Data.tDokladFS).Polozky(0), ObneDor.EcoSun.Data.tPolFS).SkladKarta?.Sklad Is Nothing OrElse Not If(CType(CType(ldoklad, ObneDor.EcoSun.Data.tDokladFS).Polozky(0), ObneDor.EcoSun.Data.tPolFS).SkladKarta?.Sklad.CalririoUseDemoUrl, False), 0, 1) <> 0
                Calririo = New CalririoService(aDE, calririoApi, produkcne)
            End If
        Else
            Calririo = New CalririoService(aDE, Nothing)
        End If
        If Calririo.CanExecute Then
            If ldoklad.CalririoKurier.IsNotEmpty Then
                ' CalririoKurier holds values separated by ';'. With fewer than two parts no
                ' package is created.
                Dim kurier = ldoklad.CalririoKurier.Split(";"c)
                If kurier.Length > 1 Then
                    ' For CalririoKurier "A;B;C" the package uses A and B; later parts are
                    ' ignored. After success, stock handling and the list end depend on Baz.
                    If Await Calririo.CreatePackage(ldoklad, kurier(0), kurier(1)) Then
                        If aDE.SpolocneAppData.Baz Then VyradDokladZoSkladu(ldoklad)
                        uow.CommitChanges()
                        If aDE.SpolocneAppData.Baz Then Info.ListKoniec()
                    End If
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns True only when the service can run and creates the packages; only then are the
    ''' documents put into stock (with Baz) and the changes committed here.
    ''' </summary>
    Private Shared Async Function SDS(List As List(Of ObneDor.EcoSun.Data.tDokladVE), ADE As ObneDor.EcoSun.Data.AplikaciaDataEcosun, dUow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun) As Task(Of Boolean)
        Dim sdsService = New SdsService(ADE)
        If sdsService.CanExecute Then
            If Await sdsService.CreatePackages(List) Then
                If ADE.SpolocneAppData.Baz Then
                    For Each ldoklad As ObneDor.EcoSun.Data.tDokladVE In List
                        VyradDokladZoSkladu(ldoklad)
                    Next
                End If
                dUow.CommitChanges()
                If ADE.SpolocneAppData.Baz Then
                    Info.ListKoniec()
                End If
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' The result of CreatePackages is not checked; changes are committed whenever the service can
    ''' run, and True is returned in every case.
    ''' </summary>
    Private Shared Async Function Packeta(List As List(Of ObneDor.EcoSun.Data.tDokladVE), ADE As ObneDor.EcoSun.Data.AplikaciaDataEcosun, dUow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun) As Task(Of Boolean)
        Dim sds = New PacketaService(ADE)
        If sds.CanExecute Then
            Await sds.CreatePackages(List)
            dUow.CommitChanges()
        End If
        Return True
    End Function

End Class
End Namespace
