' Grid panel for issued documents (tDokladVE) that ties toolbar buttons to actions on the focused
' document held in EditDoklad: payments and balance, categorization, labels, delivery runs,
' collective invoices, renumbering, cancellation, zeroing and conversion into a shop receipt.
' Edit-form hooks block creation or switch an edit into view mode, depending on permissions and
' the links the document already has. A cancellation works in two steps: a flag is set by the
' button and then read and cleared by the create hook, which attaches a DokladyHelper. After a new
' document is saved, a PDF may be generated and uploaded for signing. Renumbering and shop
' conversion reload the document by Oid in their own UnitOfWorkSelneRix, change it, commit, then
' refresh the grid.
Imports DevExpress
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.LookUpEdit
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.Wizards.Templates
Imports DevExpress.XtraRichEdit.Fields.Expression
Imports DevExpress.XtraSpreadsheet.Commands
Imports Elcomm
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win.Fenrevel
Imports ObneDor.SelneRix.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
    Inherits uPanelGrid
    Implements iFiscalSelneRixForm

#Region "Class data"


#End Region

#Region "AUTOMaT"

#Region "AUTOMaT Novy doklad"
    ''' <summary>
    ''' After the base save handling, the signing upload runs only when
    ''' PrinoRelPodpisovaniePDF.JePriNovomDoklade(ADE) is True and the saved object is a tDokladVE.
    ''' Other object types get only the base behavior. The Boolean result of the upload is not used
    ''' here.
    ''' </summary>
    Public Overrides Sub UdalostUlozeniaNovyZaznam(pObjekt As XPObjectObneDor)
        MyBase.UdalostUlozeniaNovyZaznam(pObjekt)

        If PrinoRelPodpisovaniePDF.JePriNovomDoklade(ADE) Then
            If TypeOf pObjekt Is tDokladVE Then
                AutomatNovyDoklad_PrinoRel(pObjekt)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns False when PDF generation fails. Otherwise it returns whether Upload gave a
    ''' non-negative value. jsonResponse is passed by reference to Upload and is not read
    ''' afterwards.
    ''' </summary>
    Private Function AutomatNovyDoklad_PrinoRel(pDoklad As tDokladVE) As Boolean
        Dim vystupnySubor As String = String.Empty
        Dim prinoRel As PrinoRelPodpisovaniePDF
        Dim ukazatelVteCis As Integer
        Dim jsonResponse As String = String.Empty

        ' A missing organization email only produces a warning. The PDF is still generated and
        ' uploaded.
        If PrinoRelPodpisovaniePDF.VratMailyPreDL(DirectCast(pDoklad, tDokladFenrevelShop).Organizacia).Length = 0 Then
            Info.Vystraha("Organizácia nemá zadanú platnú emailovú adresu pre automatické odosielanie podpísaných dokumentov!")
        End If

        ' vystupnySubor is filled by reference with the generated file path, and that path is then
        ' handed to Upload.
        If SpolFunES.AutomatGenerovaniePDF_DL(pDoklad, Me, 144, vystupnySubor) = False Then
            Return False
        Else
            ' The URL, name, password and template id all come from the current user's settings,
            ' so each user's configuration decides the upload target.
            prinoRel = New PrinoRelPodpisovaniePDF(ADE, ADE.Nastavenia.Uzivatel.PrinoRelUrl, ADE.Nastavenia.Uzivatel.PrinoRelMeno, ADE.Nastavenia.Uzivatel.PrinoRelHeslo, ADE.Nastavenia.Uzivatel.PrinoRelSablonaId)
            ukazatelVteCis = prinoRel.Upload(vystupnySubor, pDoklad, jsonResponse)
            ' For example, an Upload result of 0 counts as success and -1 counts as failure.
            Return ukazatelVteCis >= 0
        End If
    End Function

#End Region


#End Region


#Region "Event pre Panel , ktore vyvolaju udalosti z grid-u"

#Region "uhrada saldo"
    ''' <summary>
    ''' Shared by the payment and balance buttons, with CoRobit choosing the action. Only invoices
    ''' (JeFA) get past the checks; any other document gets a warning that fits the requested
    ''' action.
    ''' </summary>
    Private Sub urobUhraduSaldo(CoRobit As eAkeSaldo)
        Dim vysporiadatUhradyPredfaktury As Boolean

        If EditDoklad Is Nothing Then
            Exit Sub
        End If

        ' If Typ is Nothing, the null-conditional yields Nothing, the If treats that as False, and
        ' the daily-closing block is skipped.
        If EditDoklad.Typ?.TypPohybu.Kod = 204 Then   'Uzávierka shopu'
            Info.Vystraha("Úhrady dennej uzávierky nie je možné meniť.")
            Exit Sub
        End If


        If EditDoklad.JeFA Then
            'Ak je to faktura, tak sa povesia pravidla ako je btn Uhrada an FA
            If CoRobit = eAkeSaldo.Úhrada Then  'uhrada
                ' When this first call returns True, the user is told the proforma payments are
                ' unsettled and asked whether to settle them now. Only a Yes leads to the second
                ' call below, with the first flag False, in place of the payment dialog.
                Dim vyscrk As Boolean = uPanelGridObjednavkyFS.VysporiadatUhradyPF(EditDoklad, oAplikaciaWin, ParentForm, True, False)
                If vyscrk Then
                    vysporiadatUhradyPredfaktury = Info.Yn("Doklad nemá vysporiadané úhrady z predfaktúry.", "Vysporiadať teraz?")
                End If
            End If

            ' The flag stays False for the balance action and when the user answers No, so both of
            ' those cases open UhraduSaldo.
            If vysporiadatUhradyPredfaktury Then
                uPanelGridObjednavkyFS.VysporiadatUhradyPF(EditDoklad, oAplikaciaWin, ParentForm, False, False)
            Else
                uPanelGridSaldo.UhraduSaldo(CoRobit, oAplikaciaWin, EditDoklad, ObjectType, Nothing)
            End If

            ' The balance is reloaded before the focused row and then the whole grid are
            ' refreshed, so the changed payments become visible.
            EditDoklad.Saldo?.DeepReload(False)
            GridView.RefreshRow(GridView.FocusedRowHandle)
            RefreshGrid()
        Else
            If CoRobit = eAkeSaldo.Úhrada Then
                Info.Vystraha("Úhradu je možné pridať len k faktúre.")
            Else
                Info.Vystraha("Saldo je možné zobraziť len k faktúre.")
            End If
            Exit Sub
        End If
    End Sub

#End Region

#Region "Kategorizacia dokladu"
    Private Sub kategorizujDoklad()
        SpolfunOasis.KategorizujDoklad(EditDoklad, oAplikaciaWin, GridView)
    End Sub
#End Region

#Region "Etikety"
    Private Sub RobEtikety()
        Dim formular As New GridEtikety(oAplikaciaWin, Me)
        formular.ShowDialog()
    End Sub
#End Region


    ''' <summary>
    ''' Adds to the base styles a high-priority green row background for the row whose Oid equals
    ''' AktualnyDokladRozvozu. When that value is empty, no extra condition is added. The Oid is
    ''' placed into the expression through CriteriaOperator.Parse(...).ToString().
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()

        If String.IsNullOrEmpty(AktualnyDokladRozvozu) = False Then
            styleConditionRozvozu = New bStyleFormatConditionStatic
            styleConditionRozvozu.Appearance.Options.HighPriority = True
            styleConditionRozvozu.Expression = CriteriaOperator.Parse("[Oid] = ? ", AktualnyDokladRozvozu).ToString()
            styleConditionRozvozu.Condition = FormatConditionEnum.Expression
            styleConditionRozvozu.Appearance.BackColor = Color.PaleGreen
            styleConditionRozvozu.Appearance.Options.UseBackColor = True
            styleConditionRozvozu.ApplyToRow = True
            AddFormatCondition(styleConditionRozvozu)
        End If
    End Sub

#Region "Rozvozy"
    ''' <summary>
    ''' Shared, so it can be called without a panel instance. Both checks run before the decision,
    ''' so a document can produce two warnings. The editor opens only when both checks pass;
    ''' pModalneOkno chooses between a modal and a modeless window.
    ''' </summary>
    Public Shared Sub UrobRozvozy(EditDoklad As tDokladVE, oAplikaciaWin As AplikaciaWin, Optional pModalneOkno As Boolean = False)
        Dim pickListDokladov As XPCollectionSun
        Dim formular As EditRozvozy
        Dim povolitDokladRozvozu As Boolean = True

        If EditDoklad Is Nothing Then Return

        Dim Uow = New UnitOfWorkSelneRix(oAplikaciaWin.AplikaciaData)

        ' The editor gets this one-item collection from the new Uow, not EditDoklad itself. If the
        ' Oid is no longer found, Count is 0 and nothing happens.
        pickListDokladov = New XPCollectionSun(Uow, GetType(tDokladVE), CriteriaOperator.Parse("Oid= ?", EditDoklad.Oid))

        If pickListDokladov.Count > 0 Then
            Dim skutocnyEditDoklad = DirectCast(pickListDokladov(0), tDokladVE)

            If skutocnyEditDoklad.AdresaDorucenia Is Nothing Then
                povolitDokladRozvozu = False
                Info.Vystraha("Doklad nemá vyplnenú adresu doručenia.")
            End If

            If skutocnyEditDoklad.DL = False Then
                povolitDokladRozvozu = False
                Info.Vystraha("Doklad nie je dodací list.")
            End If

            If povolitDokladRozvozu Then
                formular = New EditRozvozy(oAplikaciaWin, pickListDokladov, True)        ' bezi grid Ve+tze
                If pModalneOkno Then
                    formular.ShowDialog()
                Else
                    formular.Show()
                End If
            End If
        End If
    End Sub
#End Region

#Region "Zberka"

    Private Sub UkazZber()
        If EditDoklad Is Nothing Then
            Exit Sub
        End If

        ' EditDoklad is cast to tDokladPEVE for the info form.
        Dim formular = New InfoZbernaFaktura(oAplikaciaWin, CType(EditDoklad, tDokladPEVE))
        formular.ShowDialog()
    End Sub

    Private Sub BarButtonUkazZberFADL_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonUkazZberFADL.ItemClick
        UkazZber()
    End Sub

    Private Sub UrobGenZber()
        ' Only the Zakaz access level for "OasisFaDlVE" blocks this. Every other level opens the
        ' generator form, and the grid is refreshed after it closes whatever the outcome.
        If oAplikaciaData.AktualnyUzivatel.PristupAgendyNovy("OasisFaDlVE") = eOpravnenieAgendaUzivatelPZ.Zakaz Then
            Info.Zakaz("Nemáte oprávnenie na tvorbu dokladov")
            Exit Sub
        End If

        Dim formular As New GenZberneFA(oAplikaciaWin, True, Me, GenZberneFA.eRezimOkna.Generovat)
        formular.ShowDialog()
        RefreshGrid()
    End Sub

    Private Sub BarButtonItemGenZber_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenZber.ItemClick
        UrobGenZber()
    End Sub

    Private Sub BarButtonItemGenZberZmenaDatumov_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenZberZmenaDatumov.ItemClick
        ' The same generator form in ZmenitDatum mode; the grid is refreshed after it closes.
        Dim formular As New GenZberneFA(oAplikaciaWin, True, Me, GenZberneFA.eRezimOkna.ZmenitDatum)
        formular.ShowDialog()
        RefreshGrid()
    End Sub
#End Region

#End Region

    Public Overrides Sub OtvorNastavenia(Index As Integer)
        ' Index is ignored and the base is called with 131 every time.
        MyBase.OtvorNastavenia(131)
    End Sub


#Region "PredEditForm"
    ''' <summary>
    ''' For new and based-on-existing documents, a user without "VystavitFakturu" access is warned
    ''' when FaSkl is Ina. Setting nespusti stops the form from opening unless service mode is on,
    ''' in which case the user is only warned.
    ''' </summary>
    Private Sub PredEditForm_PredEditFormCreate(pEditMod As EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
        If pEditMod = EditMod.Vytvorit Or pEditMod = EditMod.Nova_na_zaklade Then
            If Me.Uow.AplikaciaData.AktualnyUzivatel.Pristup("VystavitFakturu") = ePristup.Nie Then
                If FaSkl = eFaSkl.Ina Then
                    Info.Vystraha("Nemáte oprávnenie vystavovať faktúry!")
                    If Not Systemove.ServisnyMod Then
                        nespusti = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' In Opravit mode the ElseIf chain applies only the first matching rule. A collective DL
    ''' already on a collective invoice is either only warned about (when PovolitOpravuZbernychDL
    ''' allows it) or switched to view mode outside service mode. A document on a delivery run has
    ''' its item controls disabled. A collective invoice built from DLs gets a warning only. A
    ''' document with a credit note, or a virtual Pelvino document with a generator Oid, is forced
    ''' to view mode.
    ''' </summary>
    Private Sub uPanelGridVe_PredEditFormCreate(EDP As EditDetailParametre) Handles Me.PredEditFormCreate
        Dim vDoklad As tDokladVE = EDP.EditObject
        Dim hlaska As String

        If EDP.EditMod = EditMod.Opravit Then
            If EDP.EditObject IsNot Nothing Then
                If TypeOf EDP.EditObject Is tDokladVE Then
                    If vDoklad.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL And vDoklad.ZbernaFa IsNot Nothing Then
                        If ADE.Nastavenia.UzivatelOasis.PovolitOpravuZbernychDL Then
                            Info.Vystraha($"Dodací list by sa nemal opravovať, lebo je použitý na zbernej faktúre {DirectCast(vDoklad.ZbernaFa, tDokladFS).CisloFa}.")
                        Else
                            hlaska = $"Dodací list nie je možné opravovať, lebo je použitý na zbernej faktúre {DirectCast(vDoklad.ZbernaFa, tDokladFS).CisloFa}."
                            If Not Systemove.ServisnyMod Then
                                Info.Zakaz($"{hlaska}")
                                EDP.EditMod = EditMod.Pohlad
                            Else
                                Info.Zakaz($"{hlaska} {vbCrLf}(Servisný mód zapnutý - editovanie povolené)")
                            End If
                        End If
                    ElseIf DirectCast(vDoklad, tDokladFS).Rozvoz IsNot Nothing Then
                        'ako je doklad je priradeny za rozvozu, uzamkni polozky dokladu (ponuky a asory)
                        EDP.DisabledUiControls = DisabledUiControls.Polozky
                    ElseIf vDoklad.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA And vDoklad.ZberneDl.Count <> 0 Then
                        Info.Vystraha($"Zberná faktúra je vytvorená z {vDoklad.ZberneDl.Count} DL. Opravou môžete spôsobiť nesúlad medzi položkami DL a FA.")
                    ElseIf DirectCast(vDoklad, tDokladFS).CisloDobropisu <> 0 Then
                        Info.Vystraha($"K dokladu bol vystavený dobropis číslo {DirectCast(vDoklad, tDokladFS).CisloDobropisu}. Oprava bude možná až po zrušení dobropisu.")
                        EDP.EditMod = EditMod.Pohlad
                    ElseIf vDoklad.Typ.VirtualnyDoklad AndAlso vDoklad.GeneratorFaOid.IsNotEmpty AndAlso ADE.SpolocneAppDataSelneRix.Pelvino Then
                        ' The generated document is looked up in the panel's Uow by GeneratorFaOid
                        ' only to show its number in the warning.
                        Info.Vystraha($"K dokladu bol vystavený dokument pre Pelvino CZ s číslom {DirectCast(Uow.GetObjectByKey(Of tDokladVE)(vDoklad.GeneratorFaOid), tDokladFS).CisloFa}. Oprava bude možná až po zrušení spomenutého dokladu.")
                        EDP.EditMod = EditMod.Pohlad
                    End If
                End If
            End If
        End If

        If EDP.EditMod = EditMod.Vytvorit Then
            ' These flags are set before the create form is opened, and they are cleared here so
            ' that the next ordinary create is not treated as a cancellation. The helper is built
            ' from EditDoklad, or from EditDokladMinRok for the previous-year variant, which
            ' passes True as an extra argument.
            If RobimStornoDokladu Then
                RobimStornoDokladu = False
                EDP.PomocnyObjekt = New DokladyHelper(EditDoklad, DokladyHelper.eCoRobim.StornoFS)
            ElseIf RobimStornoDokladuMinRok Then
                RobimStornoDokladuMinRok = False
                EDP.PomocnyObjekt = New DokladyHelper(EditDokladMinRok, DokladyHelper.eCoRobim.StornoFS, True)
            End If
        End If
    End Sub

    Private Sub uPanelGridVe_PredEditFormShow(EditFormular As _frmEditDetail) Handles Me.PredEditFormShow
        ' The panel's FaSkl is copied to the external-document editor before it is shown.
        If TypeOf EditFormular Is EditDokladExterny Then
            DirectCast(EditFormular, EditDokladExterny).FaSkl = FaSkl
        End If
    End Sub

#End Region

#Region "TOBE"

#Region "TOBE Rozvozy"
    Private Sub BarButtonItemRozvozy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRozvozy.ItemClick
        UrobRozvozy(EditDoklad, oAplikaciaWin, False)
    End Sub

#End Region


    Private Sub BarButtonItemEtikety_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEtikety.ItemClick
        RobEtikety()
    End Sub

    Private Sub BarButtonItemUhrada_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUhrada.ItemClick
        urobUhraduSaldo(eAkeSaldo.Úhrada)
    End Sub

    Private Sub BarButtonItemSaldo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSaldo.ItemClick
        urobUhraduSaldo(eAkeSaldo.Saldo)
    End Sub

    Private Sub BarButtonPredkontDokladu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPredkontDokladu.ItemClick
        ZobrazPredkontaciuDokladu()
    End Sub

    Private Sub ZobrazPredkontaciuDokladu()
        ' After the pre-posting view closes, the document is deep-reloaded and only its own row is
        ' refreshed.
        SpolfunOasis.ZobrazPredkontaciuDokladu(EditDoklad, oAplikaciaWin, Nothing)
        EditDoklad.DeepReload(False)
        GridView.RefreshRow(GridView.FocusedRowHandle)
    End Sub

    Private Sub BarButtonGenerAutoPredkonta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonGenerAutoPredkonta.ItemClick
        SubGenerAutoPredkontacii()
    End Sub

    Public Sub SubGenerAutoPredkontacii()
        ' Public, so it can be started from outside the toolbar. It runs for eTpoh.FA_Vydana and
        ' then refreshes the whole grid.
        SpolfunOasis.SubGAPredkontacii(oAplikaciaWin, eTpoh.FA_Vydana)
        RefreshGrid()
    End Sub

    Private Sub BarButtonItemKatDokl_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKatDokl.ItemClick
        kategorizujDoklad()
    End Sub

#Region "Prehlady odberov obdobie"
    Private Sub UkazBarButtonItemPrehOdbyObd(lPrehladCislo As Integer)
        ' lPrehladCislo selects the overview to show; the toolbar button passes 1.
        Dim formular = New FormDokladPrehlady(oAplikaciaWin)
        formular.UkazPrehladyKarty(lPrehladCislo, eTpoh.FA_Vydana)
        formular.ShowDialog()
    End Sub

    Private Sub BarButtonItemPrehOdbyObd_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrehOdbyObd.ItemClick
        UkazBarButtonItemPrehOdbyObd(1)
    End Sub
#End Region

#Region "Precislovanie dokladu"
    Private Sub BarButtonItemDokladPrecislovanie_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDokladPrecislovanie.ItemClick
        DokladPrecislovanie()
    End Sub

    ''' <summary>
    ''' Stops when there is no document, when saving is forbidden, or when a credit note exists.
    ''' After the dialog returns OK, only documents with JeDesiatka set also get their balance
    ''' records renumbered to formular.Cislo2.
    ''' </summary>
    Private Sub DokladPrecislovanie()
        If EditDoklad Is Nothing Then
            Exit Sub
        End If

        If EditDoklad.ZakazanySave Then
            Info.Vystraha("Nemáte oprávnenie na zmenu dokladu!")
            Exit Sub
        End If

        If DirectCast(EditDoklad, tDokladFS).CisloDobropisu <> 0 Then
            Info.Vystraha($"K dokladu bol vystavený dobropis číslo {DirectCast(EditDoklad, tDokladFS).CisloDobropisu}. Oprava bude možná až po zrušení dobropisu.")
            Exit Sub
        End If

        Dim formular As DokladPrecislovanie
        formular = New DokladPrecislovanie(Me, EditDoklad)
        If formular.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If EditDoklad.JeDesiatka Then
                DokladPrecislovanieDesiatka(EditDoklad.Oid, formular.Cislo2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works on a copy loaded by Oid in a new unit of work and commits every change in a single
    ''' CommitChanges. If the document is not found, nothing changes. For example, with pCislo 1234
    ''' the document's balance and the payment records of its first receipt all end up with
    ''' CisloDokladu 1234.
    ''' </summary>
    Private Sub DokladPrecislovanieDesiatka(pDokladOid As Guid, pCislo As Long)

        Dim Uow = New UnitOfWorkSelneRix(ADE)

        Dim lDoklad As tDokladVE
        lDoklad = Uow.FindObjectByOid(Of tDokladVE)(pDokladOid, False)
        If lDoklad Is Nothing Then Exit Sub

        If lDoklad.Saldo IsNot Nothing Then
            DokladPrecislovanieDesiatkaSaldo(lDoklad.Saldo, pCislo)
        End If

        Dim prvyParagon As tParagon
        ' Only the first receipt is considered, and a document without receipts skips this step.
        prvyParagon = CType(DirectCast(lDoklad, tDokladFS).Paragony, IEnumerable).OfType(Of tParagon).FirstOrDefault
        If prvyParagon IsNot Nothing Then
            Dim lNorritecPlatidiel = DataSpolfunSelneRix.VratNorritecPlatidiel(prvyParagon)
            For Each lSaldo In lNorritecPlatidiel
                DokladPrecislovanieDesiatkaSaldo(lSaldo, pCislo)
            Next
        End If

        Uow.CommitChanges()
    End Sub

    Private Sub DokladPrecislovanieDesiatkaSaldo(pSaldo As tSaldo, pCislo As Long)

        ' The header and every item get the same number. Nothing is saved here; the caller
        ' commits.
        pSaldo.CisloDokladu = pCislo

        For Each itm As tSaldoPol In CType(pSaldo.Polozky, IEnumerable)
            itm.CisloDokladu = pCislo
        Next
    End Sub
#End Region

#Region "Storno dokladu"
    Private Sub urobStornoAktualnehoDokladu()
        If EditDoklad Is Nothing Then
            Exit Sub
        End If

        ' When OverStorno returns False, nothing happens. Otherwise the flag is set before the
        ' create form opens, so the PredEditFormCreate handler in Vytvorit mode can read it, clear
        ' it and attach the cancellation helper.
        If DokladyHelper.OverStorno(EditDoklad) Then
            RobimStornoDokladu = True

            Me.EditacnyFormularSpust(EditMod.Vytvorit, 0)
        End If
    End Sub

    Private Sub BarButtonItemStrono_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStrono.ItemClick
        urobStornoAktualnehoDokladu()
    End Sub
#End Region

    Private Sub BarButtonItemSenemail_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSenemail.ItemClick
        VytvorMail(False, True)
    End Sub

#Region "Objednavky"
    Private Sub BarButtonItemObjFa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemObjFa.ItemClick
        If EditDoklad Is Nothing Then
            Exit Sub
        End If

        Dim formular = New InfoObjednavkaFaktura(oAplikaciaWin, EditDoklad)
        formular.ShowDialog()
    End Sub
#End Region

#Region "Nuluj Saldo dokladu"
    Private Sub BarButtonNulujDoklad_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonNulujDoklad.ItemClick
        NulovanieAktualnehoDokladu()
    End Sub

    Private Sub NulovanieAktualnehoDokladu()
        ' The document must exist and be savable. After NulovanieDokladu only the focused row is
        ' refreshed, and then ZmenaPopisuNulujObnov is called.
        If EditDoklad Is Nothing Then
            Exit Sub
        End If

        If EditDoklad.ZakazanySave Then
            Info.Vystraha("Nemáte oprávnenie na zmenu dokladu!")
            Exit Sub
        End If


        DokladyHelper.NulovanieDokladu(EditDoklad, False)
        GridView.RefreshRow(GridView.FocusedRowHandle)
        ZmenaPopisuNulujObnov()
    End Sub
#End Region

    Private Sub BarButtonItemSaldoOrganizacie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSaldoOrganizacie.ItemClick
        SaldoOrganizacie()
    End Sub

    Private Sub SaldoOrganizacie()
        ' With no focused document, the null-conditional passes Nothing as the organization.
        SpolFunES.SaldoOrganizacie(DirectCast(EditDoklad, tDokladFenrevelShop)?.Organizacia, "GridSaldoVE", "Org")
    End Sub

    Private Sub gs_Shown(sender As Object, e As EventArgs) Handles gs.Shown
        ' Each time the balance form gs is shown, criterion 1 is applied to its VyberUhradene
        ' selector.
        gs.UPanelGridSaldo.VyberUhradene.UplatniCriteria(1)
    End Sub

    Private Sub BarButtonItemKontrolaIcDPH_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKontrolaIcDPH.ItemClick
        SpolFunES.KontrolaFinstatIcDPH(Me, "VE")
    End Sub

    Private Sub BarButtonItemPartner_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPartner.ItemClick
        SpolFunES.ZobrazPartnera(Me, DirectCast(EditDoklad, tDokladFenrevelShop)?.Organizacia)
    End Sub


#End Region

#Region "Desiatka"
    Private Sub BarButtonItemPrevodSHOP_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrevodSHOP.ItemClick
        If EditDoklad Is Nothing Then Exit Sub

        VydajCezParagon(EditDoklad.Oid)
    End Sub

    Private Sub BarButtonItemDodakCezFiskal_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDodakCezFiskal.ItemClick
        ' Clicks are ignored unless the button is fully visible, so a hidden button cannot start
        ' fiscal printing.
        If BarButtonItemDodakCezFiskal.Visibility <> BarItemVisibility.Always Then Exit Sub


        If EditDoklad Is Nothing Then Exit Sub
        TlacCezFiscal(EditDoklad.Oid)
    End Sub
#End Region


#Region "Vydaj paragon"
    ''' <summary>
    ''' Converts the document into a shop receipt in a fresh unit of work. It is refused for
    ''' documents that are not JeDesiatka, for a receipt already in state "U" or closed in the old
    ''' program, and when the application year is not the current one. Dates may then be rewritten,
    ''' the fiscal device is initialized and the opening daily deposit is offered. Only after that
    ''' are the receipt created, the document saved and the shop sale editor opened.
    ''' </summary>
    Private Sub VydajCezParagon(pDokladOid As Guid)
        Dim Uow = New UnitOfWorkSelneRix(ADE)

        Dim doklad As tDokladVE
        doklad = Uow.FindObjectByOid(Of tDokladVE)(pDokladOid, False)
        If doklad Is Nothing Then Exit Sub

        If doklad.JeDesiatka = False Then
            Info.Vystraha("Prevod do SHOP je možný len pre typ ""202 - Výdaj externý na paragón""!")
            Exit Sub
        Else
            Dim parag As tParagon

            'kontrolaUzatvorenehoParagonu
            If DirectCast(doklad, tDokladFS).Paragony.Count > 0 Then
                ' Only the first receipt's state is checked.
                parag = DirectCast(DirectCast(doklad, tDokladFS).Paragony(0), tParagon)
                If parag.Stav = "U"c Then
                    Info.Vystraha("Opätovný prevod do SHOP nie je možný, bloček je už uzatvorený!")
                    Exit Sub
                End If
            End If

            'GRPROD-1476 
            '            JE BLOCEK uzatvoreny VE STARON PROGRAME ?
            If doklad.MaUzatvorenyParagonZFoxky Then
                Info.Vystraha("Opätovný prevod do SHOP nie je možný, bloček bol uzatvorený v starom programe!")
                Exit Sub
            End If

            Dim parMimoAktualRoka As Boolean

            ' For a calendar year, the data year number is compared with the current year, so a
            ' data year one below the current year blocks the conversion. For any other year
            ' definition, the check is whether today falls inside the application year.
            If doklad.AplikaciaDataSelneRix.ROT.AppRok.JeKalendarny Then
                parMimoAktualRoka = doklad.AplikaciaDataSelneRix.RokAkoInt <> Year(Now)
            Else
                parMimoAktualRoka = Not doklad.AplikaciaDataSelneRix.ROT.AppRok.ObsahujeDatum(Today)
            End If

            If parMimoAktualRoka Then
                ' Only the hint differs between the two cases: a credit note is pointed to the
                ' previous-year credit note function.
                If doklad.Dobropis = False Then
                    Info.Vystraha("Doklad je z iného roku!", "Prevod do SHOP nie je možný.")
                Else
                    Info.Vystraha("Doklad je z iného roku!", "V aktuálnom roku je potrebné použiť funkciu: ""Dobropis z minulého roku"".")
                End If

                Exit Sub
            End If

            'ak treba prepisat datumy:
            If doklad.Datum.Date <> doklad.DatumDanPln.Date _
              Or doklad.Datum.Date <> doklad.DatumV.Date _
              Or doklad.Datum.Date <> Now.Date Then

                ' The prompt appears when any of the three dates differs from today by date; time
                ' parts are ignored. Declining cancels the conversion, while accepting writes Now,
                ' including the time, into all three.
                If Info.Yn("Prevod do SHOP: Dátumy na doklade sa nezhodujú s aktuálnym dátumom!", "Prepísať dátumy na aktuálny dátum a pokračovať?") = False Then Exit Sub
                doklad.Datum = Now
                doklad.DatumDanPln = Now
                doklad.DatumV = Now
            End If


            ' Returning here leaves any rewritten dates uncommitted, because SaveAndCommit runs
            ' only further down.
            If Not FiscalInicializacia() Then
                Exit Sub
            End If

            uPanelGridShopFiscal.UvodnyDennyVklad(oAplikaciaWin, FindForm)

            ' The receipt is obtained for the document before it is saved. The editor then opens
            ' on that receipt's Oid in Desiatka mode, is disposed after it closes, and the grid is
            ' refreshed.
            parag = Fiscal.VratParagonFaktura(doklad)
            doklad.SaveAndCommit()
            Dim formular As New EditShopPredajKlasik(oAplikaciaWin, Nothing, EditShopPredaj.eEditModShop.Externy, parag.Oid, doklad, EditShopPredaj.eSpracovanieDoklad.Desiatka, Nothing, "")
            formular.ShowDialog()
            formular.Dispose()
            RefreshGrid()
        End If
    End Sub
#End Region

End Class
End Namespace
