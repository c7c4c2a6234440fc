' Shows tDokladVE documents in a server-mode grid panel and builds a detail panel for each tab the
' first time that tab is initialised. The Load handler creates the form's unit of work and
' collection source. It filters the grid by the caller's CriteriaFaDl ANDed with filters from the
' user's settings, then makes UPanelGridVe the parent that every tab panel binds to. Tab
' visibility comes from module settings, access rights and licences. With Option Compare Text,
' string comparisons here, such as the layout version check, ignore case.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Printing
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports System.ComponentModel

Namespace EcoSun.Win.Fenrevel

    Public Class GridVE
        Inherits bXtraForm

        ''' <summary>
        ''' Must be set by the caller before Load. It is handed to UPanelGridVe and decides the item
        ''' panel's layout postfix: SKL gives "VEDL", any other value gives "VEFA".
        ''' </summary>
        Public FaSkl As eFaSkl
        ''' <summary>
        ''' Caller-supplied filter, ANDed in Load with the user-setting filter to form the grid's
        ''' criteria. Like that filter, it may be Nothing.
        ''' </summary>
        Public CriteriaFaDl As CriteriaOperator
        ''' <summary>
        ''' Server-mode source created in Load over lUow. Besides the grid, the note and text RTF
        ''' panels bind to it directly.
        ''' </summary>
        Protected VeCol As Fw.Data.XPServerCollectionSourceSun
        ''' <summary>
        ''' Form-level unit of work created in Load. It backs VeCol and the order lookup in
        ''' BTextEdit1_Validated, so that lookup depends on Load having run first.
        ''' </summary>
        Private lUow As UnitOfWorkEcoSun

        Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = eAplikaciaTyp.Fenrevel

        ''' <summary>
        ''' Typed view of AplikaciaData. DirectCast throws if the form's application data is not an
        ''' AplikaciaDataEcosun.
        ''' </summary>
        Private ReadOnly Property ADE As AplikaciaDataEcosun
            Get
                Return DirectCast(Me.AplikaciaData, AplikaciaDataEcosun)
            End Get

        End Property
        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)

            InitializeComponent()
            Me.UPanelGridVe.UseQuickSearch = False
        End Sub


        ''' <summary>
        ''' Builds the grid's filter and data source in a fixed order: unit of work, criteria,
        ''' collection, then panel setup that needs VeCol.
        ''' </summary>
        Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            Me.UrobNadpisRot("Faktúry vystavené", True)

            lUow = New UnitOfWorkEcoSun(Me.AplikaciaData)
            Dim CriteriaOlahkuj As CriteriaOperator = Nothing

            With ADE
                Dim NastUzivatel As tNastaveniaEcoSunUzivatel = .Nastavenia.Uzivatel
                Dim NastUzivatelOasis As tNastaveniaOasisUzivatel = .Nastavenia.UzivatelOasis

                ' The separate delivery-note texts tab is shown only when the global setting asks
                ' for separate texts.
                TabPageTextyNaDL.Visibility = .Nastavenia.GlobalOasis.OddeleneTextyPreDL

                ' Filters by the user's HS only when one is set and the user is not exempt from HS
                ' filtering. Example: HS with Oid G gives "HS=G". Under AsTrading this is replaced
                ' by "HS=G or isnull(HS)", so documents without an HS are also listed.
                If NastUzivatel.HS IsNot Nothing AndAlso NastUzivatelOasis.NefiltrovatDokladyPodlaHS = False Then
                    Dim HsOid As Guid = NastUzivatel.HS.Oid
                    CriteriaOlahkuj = CriteriaOperator.Parse(String.Format("{0}=?", "HS"), HsOid)

                    If Me.AplikaciaData.SpolocneAppData.AsTrading Then
                        CriteriaOlahkuj = CriteriaOperator.Parse(String.Format("{0}=? or isnull({1})", "HS", "HS"), HsOid)
                    End If
                End If
                ' Adds a restriction to the document types the user may see, matched on Typ.Oid.
                ' When this returns Nothing, the HS criterion, possibly also Nothing, is kept as
                ' is.
                Dim OlahkujDalej As CriteriaOperator = NastUzivatelOasis.DajCriteriaPrePovoleneTypyDokladu(eTpoh.VE, "Typ.Oid")
                If OlahkujDalej IsNot Nothing Then
                    CriteriaOlahkuj = CriteriaOperator.And(CriteriaOlahkuj, OlahkujDalej)
                End If

            End With

            ' CriteriaOperator.And skips a Nothing operand, so with no caller filter and no user
            ' filters the grid is unfiltered.
            VeCol = New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(tDokladVE), CriteriaOperator.And(CriteriaFaDl, CriteriaOlahkuj), False)

            UPanelGridVe.RokVisible = True
            UPanelGridVe.NedavatMesiacDoTextu = True
            UPanelGridVe.FaSkl = FaSkl
            UPanelGridVe.GridID = "VE"
            ' Makes the grid the parent panel, with EditVE as the form used to edit a row. Child
            ' panels created in PageInit attach to it.
            UPanelGridVe.InitAsParent(VeCol, GetType(EditVE), Me.AplikaciaWin, False, False)

            ' The external-order entry field appears only for the Baz setting, matching the check
            ' in BTextEdit1_Validated.
            BLayoutControlItemExternaObjednavka.Visibility = If(ADE.SpolocneAppDataEcoSun.Baz, LayoutVisibility.Always, LayoutVisibility.Never)

            If ADE.SpolocneAppData.LorreRex Then
                TabPageSarze.Text = "Balíky"
            End If

        End Sub

        Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs)
            Using lUow As New UnitOfWorkEcoSun(Me.AplikaciaData)
                Dim SS As tKarta = lUow.FindObject(Of tKarta)(Nothing)

                XtraMessageBox.Show(SS.Stav.ToString)

            End Using
        End Sub

        Private Sub InitSklad()
            Dim lUow As New UnitOfWorkEcoSun(Me.AplikaciaData)
            Dim SS As tKarta = lUow.FindObject(Of tKarta)(Nothing)

            If SS Is Nothing Then

            Else

            End If
        End Sub


        ''' <summary>
        ''' Builds each tab's content once, when the tab control initialises that page. Every panel
        ''' is attached to UPanelGridVe through a member name of the focused document, such as
        ''' "Polozky" or "Uhrady", so its rows follow the grid's focused row.
        ''' </summary>
        Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles XtraTabControl1.PageInit

            If page Is TabPagePolozky Then

                Dim polvyicka As New uPanelGridPol

                page.AddPanel(polvyicka, LayNew)

                ' Distinct postfixes keep separate layouts for the SKL and FA variants of the same
                ' item panel.
                If FaSkl = eFaSkl.SKL Then
                    polvyicka.DC_Postfix = "VEDL"

                Else
                    polvyicka.DC_Postfix = "VEFA"
                End If

                polvyicka.ZakazEdit = True
                polvyicka.TpohPanelu = eTpoh.VE
                ' Items open in EditPolVE, but ZakazEdit set just before this call blocks editing.
                polvyicka.InitAsChildPanel(UPanelGridVe, "Polozky", GetType(EditPolVE), Me.AplikaciaWin, False, False)
                polvyicka.SchovajToolbar(False)


            ElseIf page Is TabPageSumar Then

                Dim DphZlavy As New uPanelDphZlavy
                page.AddUserControl(DphZlavy, Nothing)
                DphZlavy.InitAsGridChild(Me.UPanelGridVe)

            ElseIf page Is TabPageDPH Then

                Dim DPH As New uPanelGridDPH
                page.AddPanel(DPH, LayNew)
                DPH.DC_Postfix = "VE"
                DPH.InitAsChildPanel(UPanelGridVe, "DphPolozky", GetType(EditDph), Me.AplikaciaWin, False, False)

            ElseIf page Is TabPageUhrady Then
                Dim Uhr As New uPanelGridSaldoPol
                page.AddPanel(Uhr, LayNew)
                Uhr.DC_Postfix = "DOKL"
                ' No edit form type is passed, so payments are listed without an edit form. Cash
                ' payment handling is initialised after the panel is bound.
                Uhr.InitAsChildPanel(UPanelGridVe, "Uhrady", Nothing, Me.AplikaciaWin, False, False)
                Uhr.InicializaciaHotovostneUhrady()


            ElseIf page Is TabPageKontaciaFA Then
                Dim KF As New uPanelGridKontacie
                KF.DC_Postfix = "FA"
                page.AddPanel(KF, LayNew)
                KF.InitAsChildPanel(UPanelGridVe, "GetKontacieFA", Nothing, Me.AplikaciaWin, False, False)

            ElseIf page Is TabPageKontaciaSkl Then
                Dim KS As New uPanelGridKontacie
                KS.DC_Postfix = "SKL"
                page.AddPanel(KS, LayNew)
                KS.InitAsChildPanel(UPanelGridVe, "GetKontacieSkl", Nothing, Me.AplikaciaWin, False, False)

            ElseIf page Is TabPageZberneDL Then
                Dim ZDL As New uPanelGridNapojeneDLFS
                ZDL.DC_Postfix = "VEDL"
                page.AddPanel(ZDL, LayNew)
                ZDL.InitAsChildPanel(UPanelGridVe, "ZberneDl", Nothing, Me.AplikaciaWin, False, False)
                ZDL.SchovajToolbar(False)

            ElseIf page Is TabPageObjednavky Then
                Dim KO As New uPanelGridObjednavkyFS
                KO.DC_Postfix = "VE"
                page.AddPanel(KO, LayNew)
                KO.InitAsChildPanel(UPanelGridVe, "Objednavky", Nothing, Me.AplikaciaWin, False, False)
                KO.SchovajToolbar(False)

            ElseIf page Is TabPagePrilohy Then
                Dim ui As New uPanelGridFileEcoSun
                page.AddPanel(ui, LayNew)
                ui.InitAsChildPanel(UPanelGridVe, "Prilohy", Nothing, Me.AplikaciaWin, False, False)

            ElseIf page Is TabPageSarze Then
                Dim kt As New uPanelGridSarza
                kt.DC_Postfix = "VE"
                page.AddPanel(kt, LayNew)
                kt.InitAsChildPanel(UPanelGridVe, "Sarze", Nothing, Me.AplikaciaWin, False, False)
                ' Browse mode is set after InitAsChildPanel, as it also is for the positions tab.
                kt.jePrezeraciMod = True

            ElseIf page Is TabPagePozicie Then
                Dim kts As New uPanelGridSkladovePozicie
                kts.DC_Postfix = "VE"
                page.AddPanel(kts, LayNew)
                kts.InitAsChildPanel(UPanelGridVe, "SkladovePozicie", Nothing, Me.AplikaciaWin, False, False)
                kts.jePrezeraciMod = True

            ElseIf page Is TabPagePoznamka Then
                Dim RTF As New RTFpanel
                page.AddUserControl(RTF, Nothing)

                ' RTF panels bind to VeCol itself plus a property name, unlike the grid child
                ' panels. SablonaKluc "Hlavicka" selects the template key.
                RTF.InitAsGridChild(UPanelGridVe, VeCol, "Poznamka", Me.AplikaciaWin)
                RTF.SablonaKluc = "Hlavicka"

            ElseIf page Is TabPageTexty Then
                Dim tx As New uPanelDvaTexty
                page.AddUserControl(tx, Nothing)
                tx.RtFpanelVrchny.InitAsGridChild(UPanelGridVe, VeCol, "TextVrchny", AplikaciaWin)
                tx.RtFpanelSpodny.InitAsGridChild(UPanelGridVe, VeCol, "TextSpodny", AplikaciaWin)
                tx.RtFpanelVrchny.SablonaKluc = "Hlavicka"
                tx.RtFpanelSpodny.SablonaKluc = "Hlavicka"


            ElseIf page Is TabPageTextyNaDL Then
                Dim tx As New uPanelDvaTexty
                page.AddUserControl(tx, Nothing)
                ' Same two-text panel as the Texty tab, but bound to the delivery-note text
                ' properties with the DL suffix.
                tx.RtFpanelVrchny.InitAsGridChild(UPanelGridVe, VeCol, "TextVrchnyDL", AplikaciaWin)
                tx.RtFpanelSpodny.InitAsGridChild(UPanelGridVe, VeCol, "TextSpodnyDL", AplikaciaWin)
                tx.RtFpanelVrchny.SablonaKluc = "Hlavicka"
                tx.RtFpanelSpodny.SablonaKluc = "Hlavicka"


            ElseIf page Is tabUdalostiDokladu Then

                Dim ud As New uPanelGridUdalostDokladu
                page.AddPanel(ud, LayNew)
                ud.ZakazEdit = True

                ud.InitAsChildPanel(UPanelGridVe, "UdalostiDokladu", Nothing, Me.AplikaciaWin, False, False)
                ud.SchovajToolbar(False)
            ElseIf page Is TabPagePaletySSCC Then
                Dim dl As New uPanelPaletySSCC

                page.AddUserControl(dl, LayNew)
                dl.InitAsGridChild(UPanelGridVe)

            ElseIf page Is TabPageDiagram Then
                Dim dl As New uPanelDokladDiagram
                page.AddUserControl(dl, LayNew)

                dl.InitAsGridChild(UPanelGridVe)

            End If

        End Sub


        ''' <summary>
        ''' Skips work in the designer; otherwise nothing runs here.
        ''' </summary>
        Private Sub uPanelGridVe_Load(sender As Object, e As EventArgs) Handles Me.Load

            If Systemove.IsDesignMode Then Return


        End Sub

        Private Sub GridVE_Shown(sender As Object, e As EventArgs) Handles Me.Shown


        End Sub

        ''' <summary>
        ''' When the saved layout's version differs from the control's current LayoutVersion, the
        ''' saved layout is discarded and the default restored. Under Option Compare Text the
        ''' comparison ignores case, so "v1" and "V1" count as equal.
        ''' </summary>
        Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
            Dim layoutControl As bLayoutControl = CType(sender, bLayoutControl)

            Dim newVersion As String = layoutControl.LayoutVersion

            If e.PreviousVersion <> newVersion Then
                BLayoutControl1.RestoreDefaultLayout()
            End If
        End Sub

        ''' <summary>
        ''' Closes other application windows registered under the "VE" and "VE_X" keys together with
        ''' this form.
        ''' </summary>
        Private Sub GridVE_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
            Me.AplikaciaWin.PozatvarajOkna("VE")
            Me.AplikaciaWin.PozatvarajOkna("VE_X")

        End Sub

        Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles XtraTabControl1.InitVisibility

            ' Accounting-entry tabs need all three: the module visible, Update access to
            ' FENREVEL_Uctovanie, and AppJU off.
            TabPageKontaciaFA.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyUctovanie") And AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = ePristup.Update And ADE.Licencie.AppJU = False
            TabPageKontaciaSkl.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyUctovanie") And AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = ePristup.Update And ADE.Licencie.AppJU = False
            TabPageDPH.Visibility = AplikaciaData.PlatcaDPH

            ' Batch, position and collective delivery-note tabs are also hidden under the Mini
            ' licence.
            TabPageSarze.Visibility = AplikaciaData.DajViditelnost("FenrevelModulySarze") And (Not Licencie.Mini)
            TabPagePozicie.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyViacnasobnePozicie") And (Not Licencie.Mini)


            TabPageZberneDL.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyZberFA") And (Not Licencie.Mini)
            TabPageObjednavky.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyObj")
            TabPagePaletySSCC.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyPaletoveSSCC")

            ' Only the pallet tab copies Visibility into PageVisible here.
            TabPagePaletySSCC.PageVisible = TabPagePaletySSCC.Visibility
        End Sub

        Private Sub uPanelGridVe_RowChanged(sender As Object, e As EventArgs) Handles UPanelGridVe.FocusedRowChanged


        End Sub

        ''' <summary>
        ''' Shows the delivery-note tab per FaSkl, then titles it from the focused document. A
        ''' document with at least one ZberneDl gets "Zberné dodacie listy" when its type is VF and
        ''' "Pripojené dodacie listy" otherwise. No focused row, or no linked notes, gives "Dodacie
        ''' listy".
        ''' </summary>
        Private Sub NastavZberneDL()
            NastavTabZberneDL()

            Dim dk As tDokladVE = DirectCast(UPanelGridVe.GridView.GetFocusedRow, tDokladVE)

            If dk IsNot Nothing AndAlso dk.ZberneDl IsNot Nothing AndAlso dk.ZberneDl.Count > 0 Then

                If dk.TypZbernehoDokladu = eTypZbernyDoklad.VF Then
                    TabPageZberneDL.Text = "Zberné dodacie listy"
                Else
                    TabPageZberneDL.Text = "Pripojené dodacie listy"
                End If
            Else
                TabPageZberneDL.Text = "Dodacie listy"
            End If

        End Sub

        Private Sub NastavTabZberneDL()
            ' The tab is shown only for the FA variant of the grid.
            TabPageZberneDL.Visibility = UPanelGridVe.FaSkl = eFaSkl.FA
            TabPageZberneDL.PageVisible = UPanelGridVe.FaSkl = eFaSkl.FA
        End Sub

        ''' <summary>
        ''' Looks up a document by the external order number typed into the field, acting only under
        ''' the Baz setting. An empty value exits before any lookup.
        ''' </summary>
        Private Sub BTextEdit1_Validated(sender As Object, e As EventArgs) Handles BTextEditObjednavka.Validated
            If ADE.SpolocneAppDataEcoSun.Baz Then

                If Not Fw.Data.DataSpolFun.MaHodnotu(BTextEditObjednavka.EditValue) Then

                    Return
                End If

                Dim GridKontrola As GridKontrolaVE = Nothing
                Dim CisloObjednavky As String = BTextEditObjednavka.EditValue.ToString

                ' FindObject returns one matching document through the form's lUow. The number is
                ' passed as a parameter, not spliced into the criteria text.
                Dim objednavka As tDokladVE = lUow.FindObject(Of tDokladVE)(CriteriaOperator.Parse("CisloExternejOBJ=?", CisloObjednavky))

                If objednavka Is Nothing Then
                    Fw.Win.Info.Oznam(String.Format("Objednávka s číslom {0} nebola nájdená", CisloObjednavky))
                Else
                    GridKontrola = New GridKontrolaVE(Me.AplikaciaWin, objednavka)

                End If

                ' Clears the field before any dialog opens, so it is empty for the next number
                ' whether or not a match was found.
                BTextEditObjednavka.EditValue = Nothing
                If GridKontrola IsNot Nothing Then
                    ' Modal control dialog for the found document, disposed right after it closes.
                    ' Focus then returns to the entry field.
                    GridKontrola.ShowDialog()
                    GridKontrola.Dispose()
                End If

                Me.Refresh()
                BTextEditObjednavka.Focus()
            End If

        End Sub

    End Class
End Namespace
