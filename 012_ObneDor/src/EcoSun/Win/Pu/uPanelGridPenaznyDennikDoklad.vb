' Lists money-journal documents in a grid panel. The name of the hosting form picks the agenda
' kind stored in OdkialAgenda ("Banka", "Pokladna", "PokladnaNezaradene", "InyPrijemVydaj",
' "SocialnyFond" or "Dennik") and decides which toolbar buttons show. PoInit then builds the
' agenda and PV selector helpers from the two bar editors. Most actions read the selected key from
' VyberAgenda, fetch the tAgendaPenaznyDennik through the grid's Uow, and refuse to run when no
' agenda is chosen. The edit hooks attach that agenda to edited documents. Statement import (XML
' files or API), renumbering, filing in or out of the register and batch recalculation change
' documents, and several of them end with RefreshGrid.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class uPanelGridPenaznyDennikDoklad
    Inherits Fw.Win.uPanelGrid

    ''' <summary>
    ''' Recreated by SetOpenFileDialog before each XML import, and set to Nothing when a statement
    ''' import returns no document.
    ''' </summary>
    Public OpenFileDialog As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Helper over the statement being imported right now; it is rebuilt for every file or split
    ''' part and used for the IBAN and currency lookups.
    ''' </summary>
    Public lXml As XMLHelper
    ''' <summary>
    ''' The whole XML file as loaded by the HB import; its node counts decide between
    ''' single-statement handling and split multi-statement handling.
    ''' </summary>
    Public xmlDoc1 As System.Xml.XmlDocument
    ''' <summary>
    ''' Created in PoInit and Nothing until then, so the handlers that dereference it directly need
    ''' PoInit to have run.
    ''' </summary>
    Private VyberAgenda As VyberJuAgendaHelper
    Public VyberPV As VyberJuPVHelper

    ''' <summary>
    ''' Overwritten in Load from the parent form's name and handed to VyberJuAgendaHelper in PoInit
    ''' and to the renumbering form; "Dennik" is both the default and the fallback for unknown form
    ''' names.
    ''' </summary>
    Public OdkialAgenda As String = "Dennik"
    ''' <summary>
    ''' When set, VypniNovy is called and the register button is hidden, both in Load (only for a
    ''' BezRezimu parent form) and in PoInit.
    ''' </summary>
    Public RezimPol As Boolean = False
    Public JePolozkovyVypis As Boolean = False
    ''' <summary>
    ''' True means the register button removes documents from the register; False (set for the
    ''' unfiled cash form) makes it add them, and makes PredEditFormShow flag edited documents as
    ''' Nezaradeny.
    ''' </summary>
    Public ZaradeneDoklady As Boolean = True


    ''' <summary>
    ''' Skips all setup in the designer. The buttons set at the top are defaults; the name-based
    ''' branch further down overrides them for each agenda kind.
    ''' </summary>
    Private Sub uPanelGrid_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub

        BarButtonIStavPokladne.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarButtonItemKontacia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemNaskenovatBlocky.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarButtonItemZKR.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarButtonInventarizaciaPokladne.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarButtonItemPrecislovanieDokladov.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        ' The cast assumes the parent form is a bXtraForm; ForceInitialize makes the bar manager
        ' finish building its items before their visibility is changed here.
        If CType(Me.ParentForm, Fw.Win.bXtraForm).RezimFormu = Fw.Win.eFormRezim.BezRezimu Then
            BarManagerGrid.ForceInitialize()

            BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            If RezimPol Then
                VypniNovy()
                BarButtonIStavPokladne.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                BarButtonItemZaradit.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If ZaradeneDoklady Then
                BarButtonItemZaradit.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If
        End If

        If ZaradeneDoklady Then BarButtonItemZaradit.Caption = "Vyradiť z evidencie"

        'vypnem default aby to nebolo pri oprave 
        If Systemove.VyvojarskyMod = False Then BarButtonItemPrecislovanieDokladov.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        ' This reset runs after the mode-dependent blocks above, so the register button stays
        ' hidden unless one of the cash-desk branches below turns it on again; Predkontacie
        ' likewise appears only for the bank form.
        BarButtonItemZaradit.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemPredkontacie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never


        ' The form name is compared exactly, so a form with any other name falls into the Else
        ' branch and gets the "Dennik" setup with the bank import buttons visible.
        If CType(Me.ParentForm, Fw.Win.bXtraForm).Name = "GridPenaznyDennikBanka" Then
            OdkialAgenda = "Banka"
            BarButtonItemImportVypisovHB.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemImportVypisovCezAPI.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemStavAgend.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonIStavPokladne.Caption = "Stav banka"
            BarButtonItemPrecislovanieDokladov.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemPredkontacie.Visibility = DevExpress.XtraBars.BarItemVisibility.Always


        ElseIf CType(Me.ParentForm, Fw.Win.bXtraForm).Name = "GridPenaznyDennikPokladna" Then
            OdkialAgenda = "Pokladna"
            BarButtonItemImportVypisovHB.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemImportVypisovCezAPI.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemPrecislovanieDokladov.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            BarButtonItemZaradit.Caption = "Vyradiť z evidencie"
            BarButtonItemZaradit.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            ' Forced to True here so the "Vyradiť" caption matches what ZaraditDoEvidencie will
            ' do, whatever value the caller set.
            ZaradeneDoklady = True

            BarButtonItemStavAgend.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonIStavPokladne.Caption = "Stav pokladňa"
        ElseIf CType(Me.ParentForm, Fw.Win.bXtraForm).Name = "GridPenaznyDennikPokladnaNezaradene" Then
            OdkialAgenda = "PokladnaNezaradene"
            BarButtonItemPrecislovanieDokladov.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemImportVypisovHB.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemImportVypisovCezAPI.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonIStavPokladne.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            BarButtonItemZaradit.Caption = "Zaradiť do evidencie"
            ' False makes ZaraditDoEvidencie file documents in, and makes PredEditFormShow mark
            ' edited documents as Nezaradeny.
            ZaradeneDoklady = False
            BarButtonItemZaradit.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemStavAgend.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        ElseIf CType(Me.ParentForm, Fw.Win.bXtraForm).Name = "GridPenaznyDennikInyPrijemVydaj" Then
            OdkialAgenda = "InyPrijemVydaj"
            BarButtonItemPrecislovanieDokladov.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemImportVypisovHB.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemImportVypisovCezAPI.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemStavAgend.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonIStavPokladne.Caption = "Stav iný príjem/výdaj"
        ElseIf CType(Me.ParentForm, Fw.Win.bXtraForm).Name = "GridPenaznyDennikPolSocialnyFond" Then
            OdkialAgenda = "SocialnyFond"
            BarButtonItemImportVypisovHB.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemImportVypisovCezAPI.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemPrecislovanieDokladov.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemStavAgend.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonIStavPokladne.Caption = "Stav sociálny fond"
        Else
            OdkialAgenda = "Dennik"
            BarButtonItemImportVypisovHB.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemImportVypisovCezAPI.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemStavAgend.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonIStavPokladne.Caption = "Stav agend po mesiacoch"
        End If

    End Sub

    ''' <summary>
    ''' Returns Nothing when no row is focused, otherwise casts the focused object to
    ''' tPenaznyDennikDoklad.
    ''' </summary>
    Public ReadOnly Property EditPenaznyDennikDoklad() As tPenaznyDennikDoklad
        Get
            If FocusedObject Is Nothing Then Return Nothing
            Return CType(FocusedObject, tPenaznyDennikDoklad)
        End Get
    End Property

    ''' <summary>
    ''' Builds the filter panel text from the cash desk selector: its hint, then " Všetky" when no
    ''' number is chosen or " č." plus the number, each ending with a tab. For EditValue "3" the
    ''' text ends with " č.3" followed by a tab.
    ''' </summary>
    Public Overrides Function filterPanelPopis() As String
        filterPanelPopis = String.Empty

        filterPanelPopis &= " Pokladňa: " & BarEditItemVyberPokladne.Hint.ToString
        If BarEditItemVyberPokladne.EditValue.ToString = String.Empty Then
            filterPanelPopis &= " Všetky" & vbTab
        Else
            filterPanelPopis &= " č." & BarEditItemVyberPokladne.EditValue.ToString & vbTab
        End If
    End Function

    Private Sub uGridkontrol_Refresh()
        ZmenVolbyMenuFunkcie()
    End Sub

    ''' <summary>
    ''' Selection mode and no-filter mode hide the function bar. Both helpers are created before the
    ''' base PoInit is called, and VyberAgenda receives OdkialAgenda as it stands when this runs.
    ''' </summary>
    Public Overrides Sub PoInit()
        If Me.Rezim = ePanelRezim.Vyber Or Me.Rezim = ePanelRezim.BezVolbyFiltra Then
            Me.BarFunkcie.Visible = False
        End If

        VyberAgenda = New VyberJuAgendaHelper(CType(Me, uPanelGrid), BarEditItemVyberPokladne, OdkialAgenda)
        VyberPV = New VyberJuPVHelper(CType(Me, uPanelGrid), BarEditItemPV)

        If RezimPol Then
            VypniNovy()
            BarButtonIStavPokladne.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemZaradit.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        MyBase.PoInit()
    End Sub

    Private Sub uPanelGridKarta_PredEditFormCreate(EDP As Fw.Win.EditDetailParametre) Handles Me.PredEditFormCreate

    End Sub
    ''' <summary>
    ''' Runs before an edit form opens; setting nespusti to True cancels the opening. New or copied
    ''' documents without a parent need a selected agenda. For other modes the focused row may be a
    ''' document or a journal line, and a line's DennikDoklad is used to reach the agenda.
    ''' </summary>
    Public Sub MyPredEditForm(EditMod As Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm

        If EditMod = EditMod.EditNovy Or EditMod = EditMod.EditNovyCopy Then
            Dim gfp As GridFormParametre

            If ObjectType Is GetType(tPenaznyDennik) And ParentObject IsNot Nothing Then
                Dim AgendaDennik As tAgendaPenaznyDennik = CType(ParentObject, tPenaznyDennikDoklad).AgendaDennik
            Else
                ' New documents rely on the selected agenda (PredEditFormShow and
                ' PredEditFormCreate read it), so without one the user is warned and the form is
                ' not opened.
                If VyberAgenda.EmptyKey Then
                    Info.Vystraha("Pre dopísanie dokladu musí byť vybraná agenda!")
                    nespusti = True
                    Exit Sub
                End If
                Dim AgendaDennik As tAgendaPenaznyDennik = Uow.GetObjectByKey(Of tAgendaPenaznyDennik)(VyberAgenda.VybranyKluc)
                If AgendaDennik.Mena IsNot Nothing Then EditForm = GetType(EditPenaznyDennik) Else EditForm = GetType(EditPenaznyDennik)
            End If

            gfp = New GridFormParametre
            gfp.RezimFormu = Fw.Win.eFormRezim.BezRezimu
            gfp.PanelRezim = Fw.Win.ePanelRezim.Edit
        Else
            If FocusedObject IsNot Nothing Then
                Dim penaznydennikdoklad As tPenaznyDennikDoklad
                ' The panel may list either documents or their journal lines; both paths end at
                ' the document that owns the agenda.
                If TypeOf FocusedObject Is tPenaznyDennikDoklad Then
                    penaznydennikdoklad = CType(FocusedObject, tPenaznyDennikDoklad)
                Else
                    Dim penaznydennik As tPenaznyDennik = CType(FocusedObject, tPenaznyDennik)
                    penaznydennikdoklad = penaznydennik.DennikDoklad
                End If
                If penaznydennikdoklad.AgendaDennik.Mena IsNot Nothing Then EditForm = GetType(EditPenaznyDennik) Else EditForm = GetType(EditPenaznyDennik)
            End If
        End If

    End Sub

    ''' <summary>
    ''' If VyberAgenda is still Nothing, the null-conditional gives Nothing, Not keeps it Nothing
    ''' and If treats it as False, so the block is skipped; an empty key skips it as well. Otherwise
    ''' the selected agenda is loaded through the edited document's own Uow, so both objects belong
    ''' to the same session.
    ''' </summary>
    Private Sub uPanelGridPokladnaDoklad_PredEditFormShow(EditFormular As Fw.Win._frmEditDetail) Handles Me.PredEditFormShow

        If Not VyberAgenda?.EmptyKey Then
            Dim pd As tPenaznyDennikDoklad = CType(EditFormular, EditPenaznyDennikBase).EditObjectDoklad
            Dim AgendaDennik As tAgendaPenaznyDennik = pd.Uow.GetObjectByKey(Of tAgendaPenaznyDennik)(VyberAgenda.VybranyKluc)
            pd.AgendaDennik = AgendaDennik

            ' In the unfiled cash grid, the document in the edit form is flagged Nezaradeny.
            If ZaradeneDoklady = False Then
                pd.Nezaradeny = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Alt+F3 shows the agenda state (only when that button is visible), plain F3 opens the agenda
    ''' overview and plain F7 opens the receipt scanning form; the remaining cases do nothing.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' Not binds tighter than And, so this reads (Not Control) And Alt; Shift is not checked,
        ' so Alt+Shift+F3 also lands here.
        If Not e.Control And e.Alt Then
            Select Case e.KeyCode
                Case Keys.F6

                Case Keys.V

                Case Keys.F3
                    If BarButtonIStavPokladne.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                        ' IIf yields 2 when JePolozkovyVypis is True and 1 otherwise, the same
                        ' argument the toolbar button passes.
                        DajInfoOPokladniach(IIf(JePolozkovyVypis, 2, 1))
                    End If
            End Select
        ElseIf Not e.Control AndAlso Not e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.V

                Case Keys.F3
                    ZobrazPrehladPD()
                Case Keys.F7
                    ZobrazNaskenovatBlocky()
            End Select
        ElseIf e.Control AndAlso Not e.Alt AndAlso Not e.Shift Then
            Select e.KeyCode
                Case Keys.K

                Case Else
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Passes the selected agenda to the edit form as PomocnyObjekt, but only for EditNovy; copies
    ''' and edits get Nothing.
    ''' </summary>
    Private Sub uPanelGridPenaznyDennik_PredEditFormCreate(EDP As EditDetailParametre) Handles Me.PredEditFormCreate

        Dim ag As tAgendaPenaznyDennik = Nothing
        If EDP.EditMod = EditMod.EditNovy Then
            ag = Uow.GetObjectByKey(Of tAgendaPenaznyDennik)(VyberAgenda.VybranyKluc)
        End If

        EDP.PomocnyObjekt = ag

    End Sub


    Private Sub ZmenVolbyMenuFunkcie()

    End Sub

    Private Sub uGridkontrol_RefreshChildData() Handles Me.RefreshChildData
        uGridkontrol_Refresh()
    End Sub

    Private Sub uGridkontrol_RefreshDataFromParent() Handles Me.RefreshDataFromParent
        uGridkontrol_Refresh()
    End Sub

    ''' <summary>
    ''' Same argument rule as the Alt+F3 shortcut: 2 for itemised statements, 1 otherwise.
    ''' </summary>
    Private Sub BarButtonIStavPokladne_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonIStavPokladne.ItemClick
        DajInfoOPokladniach(IIf(JePolozkovyVypis, 2, 1))
    End Sub


    Private Sub BarButtonItemServisnaOprava_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemServisnaOprava.ItemClick
        ' The focused object may be a document, a journal line or Nothing; it goes unchanged to
        ' the shared service routine.
        SpolFunES.ServisnaOpravaDokladu(FocusedObject, oAplikaciaWin, Me)
    End Sub


    ''' <summary>
    ''' Renumbering needs a chosen agenda, which is loaded and handed to the dialog together with
    ''' OdkialAgenda. Only an OK result with a criteria that is not Nothing runs the renumbering.
    ''' </summary>
    Private Sub BarButtonItemPrecislovanieDokladov_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrecislovanieDokladov.ItemClick
        If VyberAgenda.EmptyKey Then
            Info.Zakaz("Pokladňa musí byť vybraná.")
            Exit Sub
        End If
        Dim PenaznyDennik As tAgendaPenaznyDennik = Uow.GetObjectByKey(Of tAgendaPenaznyDennik)(VyberAgenda.VybranyKluc)
        Dim f As New FormPrecislovanieDokladov(oAplikaciaWin, PenaznyDennik, OdkialAgenda)
        If f.ShowDialogSun(Me) = System.Windows.Forms.DialogResult.OK Then

            Dim crit As CriteriaOperator = f.DajCriteria
            Dim filtercriteria As CriteriaOperator = f.DajCriteria
            If crit IsNot Nothing Then
                ' The criteria text goes only to the debug output.
                Dim s As String = filtercriteria.LegacyToString
                System.Diagnostics.Debug.WriteLine(s)
                Dim prepocty As New Data.PrepoctyPu(oAplikaciaData)
                Try
                    ' The progress handler is attached for the run and removed in Finally, so a
                    ' failing renumbering does not leave AktualizujProgress subscribed to this
                    ' PrepoctyPu instance.
                    AddHandler prepocty.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                    prepocty.PrecislujPenaznyDennikDoklady(crit)
                Finally
                    RemoveHandler prepocty.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                End Try
                RefreshGrid()
            End If
        End If
        ' Disposed after any dialog result, including Cancel.
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the receipt scanning dialog modally with this panel as context and disposes it
    ''' afterwards; both the F7 key and the toolbar button use it.
    ''' </summary>
    Private Sub ZobrazNaskenovatBlocky()
        Dim f As New FormSkenovanieBlockovJu(oAplikaciaWin, Me)
        f.ShowDialogSun(Me)
        f.Dispose()
    End Sub


    Private Sub OnNaskenovatBlockyClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNaskenovatBlocky.ItemClick
        ZobrazNaskenovatBlocky()
    End Sub

    ''' <summary>
    ''' Builds a fresh XML-only file dialog. When the selected agenda has an import folder, that
    ''' folder, passed through Retazce.AddBs, becomes the starting directory. RestoreDirectory puts
    ''' the process's current directory back after the dialog closes.
    ''' </summary>
    Public Sub SetOpenFileDialog()
        OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Dim ag As tAgendaPenaznyDennik = Uow.GetObjectByKey(Of tAgendaPenaznyDennik)(VyberAgenda.VybranyKluc)
        If ag IsNot Nothing Then
            If ag.ImportVypisCesta <> String.Empty Then
                OpenFileDialog.InitialDirectory = Fw.Base.Retazce.AddBs(ag.ImportVypisCesta)
            End If
        End If
        OpenFileDialog.Filter = "XML súbory (*.xml)|*.xml"
        OpenFileDialog.FilterIndex = 1
        OpenFileDialog.RestoreDirectory = True
    End Sub

    ''' <summary>
    ''' A file is imported as one statement when its document has a single top node, or when its
    ''' second node has exactly one child. Otherwise every child of the second node is written to
    ''' its own file and imported in turn. For every statement the IBAN picks the bank agenda, a
    ''' foreign-currency bank must match the statement currency, and a successful import is
    ''' committed on the grid's Uow.
    ''' </summary>
    Private Sub BarButtonItemImportVypisovHB_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportVypisovHB.ItemClick
        Me.SetOpenFileDialog()

        If OpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim subor As String = OpenFileDialog.FileName

            If Info.Yn("Importovať XML výpis zo súboru: ", subor) Then
                Dim importer As ImportVypisovJU
                Dim f = New System.IO.FileInfo(subor)
                ' With XmlResolver set to Nothing, external resources referenced by the file are
                ' not fetched while loading.
                xmlDoc1 = New System.Xml.XmlDocument()
                xmlDoc1.XmlResolver = Nothing
                xmlDoc1.Load(subor)

                ' A single child node means the document has exactly one top-level node, for
                ' example no XML declaration before the root; such a file is one statement.
                If xmlDoc1.ChildNodes.Count = 1 Then
                    'NIE JE TO SKUPINA VÝPISOV
                    lXml = New XMLHelper(subor, System.IO.Path.Combine(f.DirectoryName, "Sprac_" + f.Name))
                    lXml.RemoveNamespaces()
                    Dim lIBAN As String = String.Empty
                    Const ChybovyKratkyPopis As String = "Bankový výpis {0} nie je v správnom SEPA formáte"

                    'ak ak ani jeden z nich nepriradil danú hodnotu tak chyba
                    lIBAN = lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN", 0)

                    ' A missing IBAN under //Stmt/Acct/Id is reported as a file not in the
                    ' expected format, and nothing is imported.
                    If lIBAN.IsEmpty Then
                        Info.Zakaz(String.Format(ChybovyKratkyPopis, subor))
                        Exit Sub
                    End If

                    importer = New ImportVypisovJU(Uow, subor, False)
                    Dim banka As tAgendaPenaznyDennik = importer.DajBankuPodlaIBAN(lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN", 0))
                    If banka IsNot Nothing Then
                        'kontrola meny

                        If banka.Devizova Then
                            ' Only foreign-currency banks are checked: a statement in USD is
                            ' refused for an agenda kept in EUR, while a bank with Devizova False
                            ' accepts any Ccy.
                            Dim subormena As String = lXml.GetElementValueByPath("//Stmt/Acct/Ccy", 0)
                            If banka.Mena.KodMeny <> subormena Then
                                Info.Zakaz(String.Format("Nie je možné importovať bankový výpis {0} v mene {1} do banky v mene {2}", subor, subormena, banka.Mena.KodMeny))
                                Exit Sub
                            End If
                        End If

                        ' A Nothing result leaves without commit or grid refresh and clears
                        ' OpenFileDialog.
                        Dim v As tPenaznyDennikDoklad = importer.ImportujVypis()

                        If v Is Nothing Then
                            OpenFileDialog = Nothing
                            Exit Sub
                        End If

                        ' The commit happens only after a document was created; UkazVyslednySubor
                        ' runs for whole-file imports and is not called in the split loop.
                        Uow.CommitChanges()
                        importer.UkazVyslednySubor()
                    Else
                        'XML neobsahuje IBAN vedený v systéme
                        Info.Zakaz("Bankový výpis obsahuje neznámy IBAN " & lIBAN)
                    End If
                Else
                    ' Here the first top-level node is something other than the only node,
                    ' commonly the XML declaration, so Item(1) is treated as the root. A root with
                    ' one child is again imported as a single statement, in the same steps as
                    ' above.
                    If xmlDoc1.ChildNodes.Item(1).ChildNodes().Count = 1 Then
                        lXml = New XMLHelper(subor, System.IO.Path.Combine(f.DirectoryName, "Sprac_" + f.Name))
                        lXml.RemoveNamespaces()
                        Dim lIBAN As String = String.Empty
                        Const ChybovyKratkyPopis As String = "Bankový výpis {0} nie je v správnom SEPA formáte"

                        'ak ak ani jeden z nich nepriradil danú hodnotu tak chyba
                        lIBAN = lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN", 0)

                        If lIBAN.IsEmpty Then
                            Info.Zakaz(String.Format(ChybovyKratkyPopis, subor))
                            Exit Sub
                        End If

                        importer = New ImportVypisovJU(Uow, subor, False)
                        Dim banka As tAgendaPenaznyDennik = importer.DajBankuPodlaIBAN(lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN", 0))
                        If banka IsNot Nothing Then
                            'kontrola meny

                            If banka.Devizova Then
                                Dim subormena As String = lXml.GetElementValueByPath("//Stmt/Acct/Ccy", 0)
                                If banka.Mena.KodMeny <> subormena Then
                                    Info.Zakaz(String.Format("Nie je možné importovať bankový výpis {0} v mene {1} do banky v mene {2}", subor, subormena, banka.Mena.KodMeny))
                                    Exit Sub
                                End If
                            End If

                            Dim v As tPenaznyDennikDoklad = importer.ImportujVypis()

                            If v Is Nothing Then
                                OpenFileDialog = Nothing
                                Exit Sub
                            End If

                            Uow.CommitChanges()
                            importer.UkazVyslednySubor()
                        Else
                            'XML neobsahuje IBAN vedený v systéme
                            Info.Zakaz("Bankový výpis obsahuje neznámy IBAN " & lIBAN)
                        End If
                    Else

                        'Je viac sprovanych blokov v jednom xml
                        Dim PomocnyTextVyber As String
                        Dim PomocnyTextVyberFull As String
                        Dim n As Integer = 0

                        Dim d As New IO.DirectoryInfo(f.DirectoryName)
                        Dim FilesList As IO.FileInfo()

                        ' Each child of the root is saved as its index, "_" and the original name
                        ' in the same folder, overwriting any file of that name; three children of
                        ' vypis.xml give 0_vypis.xml, 1_vypis.xml and 2_vypis.xml.
                        For n = 0 To xmlDoc1.ChildNodes.Item(1).ChildNodes.Count - 1
                            PomocnyTextVyber = xmlDoc1.ChildNodes.Item(1).ChildNodes.Item(n).OuterXml

                            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(f.DirectoryName, n.ToString & "_" & f.Name), PomocnyTextVyber, False)
                            PomocnyTextVyberFull = n.ToString & "_" & f.Name

                            FilesList = d.GetFiles(PomocnyTextVyberFull, IO.SearchOption.TopDirectoryOnly)

                            Dim f1 = New System.IO.FileInfo(PomocnyTextVyberFull)
                            ' The split file is read from the original folder, with "Sprac_" plus
                            ' the split name as the second path; f1 is built from the bare name
                            ' only to take its Name.
                            lXml = New XMLHelper(System.IO.Path.Combine(f.DirectoryName, f1.Name), System.IO.Path.Combine(f.DirectoryName, "Sprac_" + f1.Name))
                            lXml.RemoveNamespaces()
                            Dim lIBAN As String = String.Empty
                            Const ChybovyKratkyPopis As String = "Bankový výpis {0} nie je v správnom SEPA formáte"

                            'ak ak ani jeden z nich nepriradil danú hodnotu tak chyba
                            lIBAN = lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN", 0)

                            ' A part without an IBAN ends the loop, not the method, so parts
                            ' already committed stay imported and the grid is still refreshed; the
                            ' message names the original file.
                            If lIBAN.IsEmpty Then
                                Info.Zakaz(String.Format(ChybovyKratkyPopis, subor))
                                Exit For
                            End If

                            Dim JeSekvencny = True
                            ' The third argument is True for split parts and False for whole
                            ' files.
                            importer = New ImportVypisovJU(Uow, System.IO.Path.Combine(f.DirectoryName, n.ToString & "_" & f.Name), True)
                            Dim banka As tAgendaPenaznyDennik = importer.DajBankuPodlaIBAN(lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN", 0))
                            If banka IsNot Nothing Then
                                'kontrola meny

                                If banka.Devizova Then
                                    Dim subormena As String = lXml.GetElementValueByPath("//Stmt/Acct/Ccy", 0)
                                    If banka.Mena.KodMeny <> subormena Then
                                        ' A currency mismatch, like a part import that returns
                                        ' Nothing, leaves the method at once. Earlier parts stay
                                        ' committed, later parts are skipped and RefreshGrid is
                                        ' not called.
                                        Info.Zakaz(String.Format("Nie je možné importovať bankový výpis {0} v mene {1} do banky v mene {2}", PomocnyTextVyber, subormena, banka.Mena.KodMeny))
                                        Exit Sub
                                    End If
                                End If

                                Dim v As tPenaznyDennikDoklad = importer.ImportujVypis()

                                If v Is Nothing Then
                                    OpenFileDialog = Nothing
                                    Exit Sub
                                End If

                                ' Each part is committed on its own, right after its import.
                                Uow.CommitChanges()
                            Else
                                'XML neobsahuje IBAN vedený v systéme
                                Info.Zakaz("Bankový výpis obsahuje neznámy IBAN " & lIBAN)

                            End If

                        Next

                    End If
                End If

                ' Reached after a single import, an unknown IBAN or the end of the split loop; the
                ' early Exit Sub paths skip it.
                RefreshGrid()

            End If
        End If

    End Sub


    Private Sub BarButtonItemZaradit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZaradit.ItemClick
        ZaraditDoEvidencie()
    End Sub

    ''' <summary>
    ''' Moves the selected documents (or, with no selection, the focused one) into or out of the
    ''' register. ZaradeneDoklady picks the direction, the question text and the title of the
    ''' progress list.
    ''' </summary>
    Private Sub ZaraditDoEvidencie()
        Dim txt As String = "Zaradiť označené pokladničné doklady do evidencie?"
        Dim zaradit As Boolean = True
        If ZaradeneDoklady Then
            txt = "Vyradiť označené pokladničné doklady z evidencie?"
            zaradit = False
        End If

        If Info.Yn(txt) Then
            ' With no selection the focused row alone is used. The loop below casts every entry to
            ' tPenaznyDennikDoklad, so the rows must be documents.
            Dim lista As New ArrayList
            If GridView.SelectedRowsCount < 1 Then
                If FocusedObject IsNot Nothing Then lista.Add(FocusedObject)
            Else
                For i As Integer = 0 To GridView.SelectedRowsCount - 1
                    Dim obj As Object = GetRowPodlaTypu(GridView.GetSelectedRows(i))
                    lista.Add(obj)
                Next
            End If
            If ZaradeneDoklady Then
                Info.ListInicializacia("Vyradenie pokladničných dokladov z evidencie", "Priebeh:", True, Integer.MinValue, Integer.MaxValue)
            Else
                Info.ListInicializacia("Zaradenie pokladničných dokladov do evidencie", "Priebeh:", True, Integer.MinValue, Integer.MaxValue)
            End If
            Dim bolaChybaVList As Boolean = False
            For Each doklad As tPenaznyDennikDoklad In lista
                If Not zaradit Then
                    If 0 And doklad.DokladFS Is Nothing Then

                        Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, String.Format("Doklad {0} {1} nebol vyradený, lebo je zaúčtovaný", doklad.DruhDokladu.Druh, doklad.CisloDokladu), String.Empty)
                        bolaChybaVList = True
                        Continue For
                    End If
                End If
                ' Application logic is switched off on every document while Nezaradeny is set to
                ' Not zaradit, and switched back on only after the single CommitChanges, so the
                ' commit runs with it off. Removing (ZaradeneDoklady True) sets Nezaradeny to
                ' True.
                doklad.AplikacnaLogikaVypnuta = True
                doklad.Nezaradeny = Not zaradit
            Next

            Uow.CommitChanges()
            For Each doklad As tPenaznyDennikDoklad In lista
                doklad.AplikacnaLogikaVypnuta = False
            Next

            RefreshGrid()
            ' The collected message list is shown centred and in the taskbar, only when at least
            ' one document was reported.
            If bolaChybaVList Then
                Info.OknoList.StartPosition = FormStartPosition.CenterScreen
                Info.OknoList.ShowInTaskbar = True
                Info.ListShowDialog(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The toolbar route to the same overview as plain F3.
    ''' </summary>
    Private Sub BarButtonItemStavAgend_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStavAgend.ItemClick
        ZobrazPrehladPD()

    End Sub


    Private Sub ZobrazPrehladPD()
        Dim f As GridPrehladPD = New GridPrehladPD(oAplikaciaWin)
        f.ShowDialogSun(Me)
        f.Dispose()
    End Sub


    ''' <summary>
    ''' Passes extra sort columns to SetColumnSorting when the user sorts by date or agenda; sorting
    ''' by AgendaDennik.Kod adds Cislo, then Datum, PV and CisloDokladu. Other columns get no extra
    ''' columns here.
    ''' </summary>
    Protected Overrides Sub OnColumnSorting(column As GridColumn)
        If column.FieldName = "Datum" Then
            SetColumnSorting(column, "PV", "CisloDokladu")
        ElseIf column.FieldName = "AgendaDennik.Cislo" Then
            SetColumnSorting(column, "Datum", "PV", "CisloDokladu")
        ElseIf column.FieldName = "AgendaDennik.Kod" Then
            SetColumnSorting(column, "AgendaDennik.Cislo", "Datum", "PV", "CisloDokladu")
        End If
    End Sub


    ''' <summary>
    ''' Runs the journal order renumbering on the grid's Uow with a wait cursor, then reloads the
    ''' grid.
    ''' </summary>
    Private Sub BarButtonItemPrecislovaniePoloziekDennika_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrecislovaniePoloziekDennika.ItemClick
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        DataSpolfunEcoSun.PrecislovaniePoradovychCisielPD(Uow)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        RefreshGrid()
    End Sub

    Private Sub BarButtonInventarizaciaPokladne_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonInventarizaciaPokladne.ItemClick
        ' The CType requires the grid's Uow to be a UnitOfWorkEcoSun; the form is shown without an
        ' owner.
        Dim f As FormInventarizaciaPokladne = New FormInventarizaciaPokladne(oAplikaciaWin, CType(Uow, UnitOfWorkEcoSun))
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Recomputes PohybClenenie for a chosen set of documents. Oznacene queries every document with
    ''' OznacX = "X" through the Uow, independent of the grid; VsetkyZaznamy takes all grid rows;
    ''' any other choice takes the selected rows.
    ''' </summary>
    Private Sub BarButtonItemPrepocetDennik_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrepocetDennik.ItemClick
        Dim itemsAdresses As New List(Of tPenaznyDennikDoklad)

        Dim form As New Fw.Win.FormVyberZGridu(oAplikaciaWin, CType(GridView.GridControl, Control).FindForm, "Hromadný prepočet zaradenia do stĺpcov PD", "OK", False, False, False, False, eTypVyberu.AktualnyZaznam)
        form.BLookUpEditTypVyberu.PridajItem(eTypVyberu.VsetkyZaznamy)
        form.BLookUpEditTypVyberu.PremenujItem({eTypVyberu.VsetkyZaznamy}, {"Všetky záznamy"})

        ' Cancel leaves before the wait form appears, so there is nothing to close.
        If form.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm(Nothing, Nothing)

        Select Case CType(form.BLookUpEditTypVyberu.EditValue, eTypVyberu)
            Case eTypVyberu.Oznacene
                itemsAdresses.AddRange(New XPCollectionSun(Of tPenaznyDennikDoklad)(Uow, CriteriaOperator.Parse(String.Format("{0} = ?", "OznacX"), "X")))
            Case eTypVyberu.VsetkyZaznamy
                ' DataRowCount covers the data rows the view currently holds after filtering.
                For i As Integer = 0 To GridView.DataRowCount - 1
                    itemsAdresses.Add(CType(GridView.GetRow(i), tPenaznyDennikDoklad))
                Next
            Case Else
                For Each i As Integer In GridView.GetSelectedRows
                    itemsAdresses.Add(CType(GridView.GetRow(i), tPenaznyDennikDoklad))
                Next
        End Select

        ' When the choice produced no documents, the focused row is used if its handle is greater
        ' than 0.
        If itemsAdresses.Count = 0 Then
            If GridView.FocusedRowHandle > 0 Then
                itemsAdresses.Add(CType(GridView.GetRow(GridView.FocusedRowHandle), tPenaznyDennikDoklad))
            End If
        End If

        ' Each document is recalculated and committed through its own Uow with application logic
        ' off, so there is one commit per document; logic is switched back on after each commit.
        For Each pd As tPenaznyDennikDoklad In itemsAdresses
            pd.Uow.AplikacnaLogikaVypnuta = True
            pd.PohybClenenie()
            pd.Uow.CommitChanges()
            pd.Uow.AplikacnaLogikaVypnuta = False
        Next

        DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
    End Sub

    ''' <summary>
    ''' The closing-rate form opens only for a selected agenda with Mena set; with no agenda the
    ''' click does nothing.
    ''' </summary>
    Private Sub BarButtonItemZKR_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZKR.ItemClick
        Dim pdm As tAgendaPenaznyDennik = Nothing
        If Not VyberAgenda.EmptyKey Then
            pdm = Uow.GetObjectByKey(Of tAgendaPenaznyDennik)(VyberAgenda.VybranyKluc)
            If pdm.Mena Is Nothing Then
                Info.Zakaz("Agenda musí byť vedená v cudzej mene")
                Exit Sub
            End If
            Dim f As New FormZavierkoveKrJU(oAplikaciaWin, False, pdm, CType(Me, uPanelGrid))
            f.ShowDialogSun(Me)
            f.Dispose()
        End If
    End Sub

    Private Sub BarButtonItemImportVypisovCezAPI_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportVypisovCezAPI.ItemClick
        If VyberAgenda.EmptyKey Then
            Info.Zakaz("Banka musí byť vybratá.")
            Exit Sub
        End If

        ' The API import works in its own UnitOfWorkEcoSun, disposed by Using, not in the grid's
        ' Uow.
        Using session = New UnitOfWorkEcoSun(oAplikaciaData)
            Dim agenda As tAgendaPenaznyDennik = session.GetObjectByKey(Of tAgendaPenaznyDennik)(VyberAgenda.VybranyKluc)

            Dim form = New FormVyberDatumovApiTB(oAplikaciaWin, agenda)
            If form.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Info.Cakaj(True, "Prebieha import výpisov z API...")
                Cursor.Current = Cursors.WaitCursor

                ' The result pairs an error text (Item1) with the keys of the imported documents
                ' (Item2); the call receives oAplikaciaData and the agenda key, not this session.
                Dim x = ApiTatrabanka.DajPenaznyDennikDoklad(oAplikaciaData, VyberAgenda.VybranyKluc,
                                                             CDate(form.BDateEditOd.EditValue), CDate(form.BDateEditDo.EditValue), form.BCheckEditParovatUhrady.Checked)

                Cursor.Current = Cursors.Default
                Info.Cakaj(False, "Prebieha import výpisov z API...")
                ' The agenda is reloaded in this session after the import call.
                session.Reload(agenda)

                ' Any error text is shown and ends the handler: no pairing and no grid refresh.
                If x.Item1.IsNotEmpty Then
                    Info.Zakaz(x.Item1)
                Else
                    'parovanie uhrad pokiaľ je zapnuté:
                    If form.BCheckEditParovatUhrady.Checked Then
                        ' With pairing on, each imported document is loaded into this session by
                        ' key and passed to the automatic pairing with the ParovatLenAkZhoda
                        ' option, then committed one at a time.
                        For Each u In x.Item2
                            Dim pd = session.GetObjectByKey(Of tPenaznyDennikDoklad)(u)
                            SpolFunES.AutomatickeParovaniePlatiebJU(oAplikaciaWin, pd, form.BCheckEditParovatLenAkZhoda.Checked, False)
                            session.CommitChanges()
                        Next
                    End If
                    RefreshGrid()
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Runs PredkontujHB on the focused document only, then commits the grid's Uow and reloads the
    ''' grid.
    ''' </summary>
    Private Sub BarButtonItemPredkontacie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPredkontacie.ItemClick
        If EditPenaznyDennikDoklad IsNot Nothing Then
            EditPenaznyDennikDoklad.PredkontujHB()
            Uow.CommitChanges()
            RefreshGrid()
        End If
    End Sub

End Class
End Namespace
