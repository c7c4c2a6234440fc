' Shows a grid of tDokladCP documents and gives its toolbar and keyboard actions for printing, sum
' editing, renumbering, partner display and deletion checks. It also creates other documents from
' the focused row and handles saving and instantiating templates. The caller sets the Predlohy and
' VyberPreImport flags, and these change how new rows are marked and how multi-selection is
' validated. Most actions go through EditDoklad, which is read from the grid's focused object, so
' they do nothing when no row is focused. Option Compare Text makes the value comparison in
' maUzTake ignore case.
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraBars
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridCP
    Inherits uPanelGrid

    Public FaSkl As eFaSkl
    ''' <summary>
    ''' Raised from GridView_SelectionChanged only in import-selection mode, with True when a row
    ''' was added and False when one was removed.
    ''' </summary>
    Public Event Selectovanie(ByVal oznacil As Boolean)

    ''' <summary>
    ''' When True, documents created through this panel's new-record editor are marked as templates
    ''' (see uPanelGridVe_PredEditFormShow).
    ''' </summary>
    Public Predlohy As Boolean = False
    ''' <summary>
    ''' Turns on selection validation in mozemSkocitVyber and the Selectovanie event.
    ''' </summary>
    Public VyberPreImport As Boolean = False
    ''' <summary>
    ''' Filled from the GenerovanieDokladCP dialog and passed on to SpolFunES.VytvorDokladzCP
    ''' together with VybranySklad.
    ''' </summary>
    Private VybranyTypDokladu As eVytvoritTypDokladu
    Private VybranySklad As tSklad

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub BarButtonItemTlacFA_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTlacFA.ItemClick

    End Sub

    Public Overrides Sub SetBarBackgroundColor()
        Me.BarBackgroundColor = Konstanty.BackColorCP
    End Sub

    ''' <summary>
    ''' The base initialisation runs first so the visibility settings below override whatever it
    ''' sets.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()

        ' The functions submenu is hidden only when the panel is in Menu mode.
        Me.BarSubItemFunkcieBase.Visibility = If(Rezim = ePanelRezim.Menu, BarItemVisibility.Never, BarItemVisibility.Always)
        Me.BarButtonItemNastavenia.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        Me.defVolbaTlacak = 121

        Me.ZmenVolbyMenuFunkcie()

        ' The sum-correction button is shown only when the global Ctrl+F8 setting is on, and
        ' OpravSumar checks the same setting again for the keyboard path.
        If Not oAplikaciaData.Nastavenia.GlobalOasis.PovolitCtrlF8 Then
            Me.BarButtonItemOpravSumar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        ' A document that is already a template cannot be saved as a template again from the
        ' templates form.
        If Me.GridCpPredlohy() Then
            Me.BarButtonItemUlozitCPakoPredlohu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        Me.BarButtonItemImportCsvPelmevex.Visibility = If(oAplikaciaData.SpolocneAppData.Pelmevex, BarItemVisibility.Always, BarItemVisibility.Never)
    End Sub

    ''' <summary>
    ''' The base period handling runs before the panel's own period change.
    ''' </summary>
    Public Overrides Sub NastavPoZmeneObdobia()
        MyBase.NastavPoZmeneObdobia()
        MyBase.ZmenObdobiePanelu()
    End Sub

    Private Sub ZmenVolbyMenuFunkcie()

    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        ' Not binds tighter than And, so this branch means Alt without Ctrl. It prints with
        ' eTlacAltCtrl, while plain C/Z below print with eTlacAlt. Each print shortcut works only
        ' while the print button is enabled.
        If Not e.Control And e.Alt Then
            Select Case e.KeyCode
                Case Keys.C
                    If BarButtonItemTlacCP.Enabled Then
                        SpolFunES.VytlacDokladCPCD(eTlacCezKlaves.eTlacAltCtrl, 121, Me, Me.EditDoklad)
                    End If
                Case Keys.Z
                    If BarButtonItemTlacCP.Enabled Then
                        SpolFunES.VytlacDokladCPCD(eTlacCezKlaves.eTlacAltCtrl, 122, Me, Me.EditDoklad)
                    End If
            End Select
        ElseIf e.Control And Not e.Alt Then
            ' Ctrl+F8 goes straight to OpravSumar, which checks its own setting. Ctrl+F12 follows
            ' the renumber button's enabled state.
            Select Case e.KeyCode
                Case Keys.F8
                    Me.OpravSumar()
                Case Keys.F12
                    If BarButtonItemDokladPrecislovanie.Enabled Then
                        Me.DokladPrecislovanie()
                    End If
            End Select
        ElseIf e.Control And e.Alt Then
            Select Case e.KeyCode
                Case Keys.Z
            End Select
        ElseIf Not e.Control And Not e.Alt Then
            Select Case e.KeyCode
                Case Keys.C
                    If BarButtonItemTlacCP.Enabled Then
                        SpolFunES.VytlacDokladCPCD(eTlacCezKlaves.eTlacAlt, 121, Me, Me.EditDoklad)
                    End If
                Case Keys.Z
                    If BarButtonItemTlacCP.Enabled Then
                        SpolFunES.VytlacDokladCPCD(eTlacCezKlaves.eTlacAlt, 122, Me, Me.EditDoklad)
                    End If
                Case Keys.P
                    ' The ?. operator turns a missing focused document into Nothing rather than
                    ' reading Organizacia from it.
                    SpolFunES.ZobrazPartnera(Me, DirectCast(Me.EditDoklad, tDokladFenrevelShop)?.Organizacia)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The Index argument is ignored, and the base is always opened with 131.
    ''' </summary>
    Public Overrides Sub OtvorNastavenia(ByVal Index As Int32)
        MyBase.OtvorNastavenia(131)
    End Sub

    ''' <summary>
    ''' Returns Nothing when no row is focused. CType throws InvalidCastException if the focused
    ''' object is not a tDokladCP.
    ''' </summary>
    Public ReadOnly Property EditDoklad As tDokladCP
        Get
            If Me.FocusedObject Is Nothing Then
                Return Nothing
            Else
                Return CType(Me.FocusedObject, tDokladCP)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Both refresh events from the parent and from child data go through the same refresh routine.
    ''' </summary>
    Private Sub uGridkontrol_RefreshChildData() Handles Me.RefreshChildData
        Me.uGridkontrol_Refresh()
    End Sub

    Private Sub uGridkontrol_RefreshDataFromParent() Handles Me.RefreshDataFromParent
        Me.uGridkontrol_Refresh()
    End Sub

    Private Sub uGridkontrol_Refresh()
        Me.ZmenVolbyMenuFunkcie()
    End Sub

    Private Sub OpravSumar()
        If Not oAplikaciaData.Nastavenia.GlobalOasis.PovolitCtrlF8 Then
            Exit Sub
        End If

        If Me.FocusedObject Is Nothing Then
            Return
        End If

        ' The document is reloaded by Oid into a new unit of work, so the EditSumar dialog works
        ' on a separate instance from the grid's, and the grid is refreshed afterwards to show the
        ' result.
        Dim UOW As New UnitOfWorkEcoSun(oAplikaciaData)
        Dim ltDokladCP As tDokladCP = UOW.GetObjectByKey(Of tDokladCP)(Me.FocusedObject.Oid)

        Dim BalkaCP As New EditSumar(Me.oAplikaciaWin, ltDokladCP)
        BalkaCP.ShowDialog()

        Me.RefreshGrid()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOpravSumar.ItemClick
        Me.OpravSumar()
    End Sub

    Private Sub BarButtonItemDokladPrecislovanie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDokladPrecislovanie.ItemClick
        Me.DokladPrecislovanie()
    End Sub

    Private Sub DokladPrecislovanie()
        If Me.EditDoklad Is Nothing Then
            Return
        End If

        ' Documents flagged ZakazanySave show a warning and are never passed to the renumber
        ' dialog.
        If Me.EditDoklad.ZakazanySave Then
            Info.Zakaz("Nemáte oprávnenie na zmenu dokladu")
            Exit Sub
        End If

        Dim lrenumber As New DokladPrecislovanie(Me, Me.EditDoklad)
        lrenumber.ShowDialog()
    End Sub

    Public Overrides Sub UdalostTlacePoNovom(ByVal lobjektEditacie As XPObjectObneDor)

        Dim ldoklad As tDokladCP = Nothing

        ' Any other edited object type ends the call without printing.
        If TypeOf (lobjektEditacie) Is tDokladCP Then
            ldoklad = DirectCast(lobjektEditacie, tDokladCP)
        End If

        If ldoklad Is Nothing Then
            Exit Sub
        End If

        SpolFunES.VytlacDokladCPCD(eTlacCezKlaves.eTlacNovy, 121, Me, ldoklad)
    End Sub

    Private Sub BarButtonItemPartner_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPartner.ItemClick
        SpolFunES.ZobrazPartnera(Me, DirectCast(Me.EditDoklad, tDokladFenrevelShop)?.Organizacia)
    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Row handles change after RefreshGrid, so the selected rows and the focused row are
        ' remembered by their "Cislo" cell values and looked up again after the refresh. This
        ' happens in every mode except Formular and Utilita.
        If Not Me.Rezim = ePanelRezim.Formular And Not Me.Rezim = ePanelRezim.Utilita Then
            Dim oznacene As New List(Of Object)
            Dim vybradokladoid As Object = Nothing

            ' Rows whose "Cislo" is Nothing are not remembered and stay unselected after the
            ' refresh.
            For Each lnRow As Integer In Me.GridView.GetSelectedRows

                Dim OidCislo As Object = Me.GridView.GetRowCellValue(lnRow, "Cislo")
                If OidCislo IsNot Nothing Then
                    oznacene.Add(OidCislo)
                End If
            Next

            Dim vybradohemanko As Integer = Me.GridView.FocusedRowHandle
            If vybradohemanko >= 0 Then
                vybradokladoid = Me.GridView.GetRowCellValue(vybradohemanko, "Cislo")
            End If

            ' Runs before EditDoklad is read below, so the source document is the one focused
            ' again after the lookup.
            Me.RefreshGrid()

            Me.GridView.ClearSelection()
            For Each lnvybrateoid As Object In oznacene
                Dim lnLastFindIndex As Integer = Me.GridView.LocateByValue("Cislo", lnvybrateoid)
                If lnLastFindIndex >= 0 Then
                    Me.GridView.SelectRow(lnLastFindIndex)
                End If
            Next

            If Not vybradokladoid Is Nothing Then
                Dim vybradok As Integer = Me.GridView.LocateByValue("Cislo", vybradokladoid)
                If vybradok >= 0 Then
                    Me.GridView.FocusedRowHandle = vybradok
                End If
            End If
        End If

        If Me.EditDoklad Is Nothing Then
            Return
        End If

        ' Whether the document has items without a warehouse is passed to the dialog, which
        ' returns the chosen document type and warehouse.
        Dim lbBezSkladu As Boolean = SpolFunES.ZistiPolozkyBezSkladu(Me.EditDoklad)

        Dim hlas = New GenerovanieDokladCP(Me.oAplikaciaWin, Me.ParentForm, Me.EditDoklad, lbBezSkladu)
        If hlas.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.VybranyTypDokladu = hlas.VybranyTypDokladu
            Me.VybranySklad = hlas.VybranySklad

            Dim ldoklad As tDoklad
            ' The new document is opened only under the SOLLEREN setting and after the user
            ' confirms. Order types open EditODPFV, delivery and invoice types open EditVE, and
            ' any other type opens no form.
            ldoklad = SpolFunES.VytvorDokladzCP(Me.EditDoklad, Me, Me.VybranyTypDokladu, Me.VybranySklad)

            If Me.oAplikaciaData.SpolocneAppData.SOLLEREN Then
                If Not ldoklad Is Nothing Then
                    If Info.Yn("Otvoriť vygenerovaný doklad?") Then
                        Dim lformular As EditDokladExterny = Nothing
                        Dim lparam As New EditDetailParametre With {.EditMod = EditMod.emDetail, .EditObject = ldoklad, .Commit = True, .AplikaciaWin = Me.oAplikaciaWin}

                        Select Case Me.VybranyTypDokladu
                            Case eVytvoritTypDokladu.Objednavku, eVytvoritTypDokladu.Objednavka_PF
                                lformular = New EditODPFV(lparam)
                            Case eVytvoritTypDokladu.Dodak, eVytvoritTypDokladu.Dodak_FA, eVytvoritTypDokladu.Fakturu
                                lformular = New EditVE(lparam)
                        End Select

                        If lformular IsNot Nothing Then
                            lformular.ShowDialog()
                            lformular.Dispose()
                        End If
                    End If
                End If
            End If

        End If

        ' The grid is refreshed whether or not the dialog was confirmed.
        Me.RefreshGrid()
    End Sub

    Private Sub GridView_SelectionChanged(ByVal sender As Object, ByVal e As SelectionChangedEventArgs) Handles GridView.SelectionChanged
        If Not Me.VyberPreImport Then
            Return
        End If

        ' Refresh notifications are not tied to one row, so they neither raise Selectovanie nor
        ' are validated.
        If e.Action = System.ComponentModel.CollectionChangeAction.Refresh Then
            Return
        End If

        Dim oznacil As Boolean = e.Action = System.ComponentModel.CollectionChangeAction.Add

        RaiseEvent Selectovanie(oznacil)

        ' A newly added row that breaks the consistency rules is unselected at once, so the
        ' selection never keeps a mixed set.
        If oznacil Then
            If Not mozemSkocitVyber() Then
                Me.GridView.UnselectRow(e.ControllerRow)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only in import-selection mode with at least two selected rows, the rows are checked in order
    ''' against five attributes: organization, currency, movement type, foreign-currency entry and
    ''' VAT calculation. The first row stores its values, and the first later row that differs shows
    ''' a warning and stops the check. For example, rows with organizations A, A, B are accepted up
    ''' to the third row, where "ORG:" conflicts and False is returned. When fewer than two rows are
    ''' selected, the result is always True.
    ''' </summary>
    Public Overrides Function mozemSkocitVyber() As Boolean
        Dim mozemskocit As Boolean = True

        If Me.VyberPreImport Then
            If Me.GridView.GetSelectedRows.Count > 1 Then
                Dim oznamovacikontrolaHash As New Dictionary(Of String, String)()
                Dim lrow As tDokladCP
                For Each lnRow As Integer In Me.GridView.GetSelectedRows
                    lrow = CType(Me.GridView.GetRow(lnRow), tDokladCP)

                    ' A null organization, currency or movement type is stored as the key text
                    ' itself, so two rows that both lack the value count as equal.
                    If Me.maUzTake(oznamovacikontrolaHash, "ORG:", lrow.Organizacia?.Oid.ToString, "Musíte vybrať objednávky od rovnakej organizácie", mozemskocit) Then
                        Exit For
                    End If

                    If Me.maUzTake(oznamovacikontrolaHash, "Mena:", lrow.Mena?.Oid.ToString, "Musíte vybrať objednávky rovnakej meny", mozemskocit) Then
                        Exit For
                    End If

                    If Me.maUzTake(oznamovacikontrolaHash, "Typ:", lrow.Typ?.TypPohybu?.Oid.ToString, "Musíte vybrať objednávky s rovnakým typom pohybu", mozemskocit) Then
                        Exit For
                    End If

                    If Me.maUzTake(oznamovacikontrolaHash, "ZvCM:", lrow.ZadavatVCudzejMene.ToString, "Musíte vybrať objednávky s rovnakým spôsobom zadávania cien v CM", mozemskocit) Then
                        Exit For
                    End If

                    If Me.maUzTake(oznamovacikontrolaHash, "SV:", lrow.DphVypocet.ToString, "Musíte vybrať objednávky s rovnakým spôsobom výpočtu (zdola/zhora)", mozemskocit) Then
                        Exit For
                    End If
                Next
            End If
        End If

        Return mozemskocit
    End Function

    ''' <summary>
    ''' Returns True on a conflict and sets lodpoved to the opposite. The first value seen for IdCo
    ''' is kept as the reference, and a later differing value is reported unless PovolenychViac is
    ''' set. In that case the difference is accepted, but the reference value stays the first one.
    ''' </summary>
    Private Function maUzTake(ByVal PomDictionary As Dictionary(Of String, String), ByVal IdCo As String, ByVal ValueCo As String,
                    ByVal hlaska As String, ByRef lodpoved As Boolean, Optional ByVal PovolenychViac As Boolean = False) As Boolean
        Dim lbJeChyba As Boolean = False

        If ValueCo Is Nothing Then
            ValueCo = IdCo
        End If

        If Not PomDictionary.ContainsKey(IdCo) Then
            PomDictionary.Add(IdCo, ValueCo)
        Else
            ' Under Option Compare Text this inequality ignores case, while the dictionary keys
            ' themselves are still matched case-sensitively.
            If PomDictionary(IdCo) <> ValueCo Then
                If Not PovolenychViac Then
                    Info.Vystraha(hlaska)
                    lbJeChyba = True
                End If
            End If
        End If

        lodpoved = Not lbJeChyba
        Return lbJeChyba
    End Function

    ''' <summary>
    ''' Shows lText as an information message when JeOk is True and as a warning otherwise.
    ''' </summary>
    Private Shared Sub DajOznam(ByVal JeOk As Boolean, ByVal lText As String)

        If JeOk Then
            Info.Oznam(lText)
        Else
            Info.Vystraha(lText)
        End If
    End Sub

    ''' <summary>
    ''' Applies only to detail editing of an existing document.
    ''' </summary>
    Private Sub uPanelGridPrikazyNaUhradu_PredEditForm(ByVal EditMod As Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm

        If Me.EditDoklad Is Nothing Then
            Return
        End If

        If EditMod <> EditMod.emDetail Then
            Return
        End If

        ' For a document carried over from an earlier year, the user can open the source document
        ' instead. Setting nespusti then stops the normal edit form from opening.
        If Me.EditDoklad.ZdrojRok IsNot Nothing Then
            If Info.Yn(String.Format("Tento doklad je prevedený z roku {0}.", Me.EditDoklad.ZdrojRok),
                       "Chcete upraviť pôvodný doklad?") Then
                SpolFunES.OtvorMinulorocnuCP(Me.EditDoklad)

                nespusti = True
            End If
        End If
    End Sub

    Private Sub BarButtonItemOldRok_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOldRok.ItemClick
        SpolFunES.OtvorMinulorocnuCP(Me.EditDoklad)
    End Sub

    ''' <summary>
    ''' The splash is shown while the documents generated from this one are checked, and it is
    ''' hidden on both paths. When the check returns False, the row is not deleted.
    ''' </summary>
    Protected Overrides Sub DeleteRow(ByVal rowDataObject As XPObjectObneDor)
        Fw.Win.AplikaciaWin.SplashShownHiden(True)

        If Not SpolFunES.GenerovaneDokladyzCP(CType(rowDataObject, tDokladCP)) Then
            Fw.Win.AplikaciaWin.SplashShownHiden(False)
            Return
        End If
        Fw.Win.AplikaciaWin.SplashShownHiden(False)

        MyBase.DeleteRow(rowDataObject)
    End Sub

    Private Sub OnUlozitCPakoPredlohuItemClicked(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUlozitCPakoPredlohu.ItemClick
        If Me.EditDoklad IsNot Nothing Then

            ' The copy gets Cislo 0 and is flagged as a template, then it is committed through its
            ' own unit of work, not the panel's.
            Dim cpPredloha As tDokladCP = DirectCast(CType(Me.EditDoklad, tDokladCPCD).Kopia(), tDokladCP)

            CType(cpPredloha, tDokladCPCD).Cislo = 0
            CType(cpPredloha, tDoklad).Predloha = True
            DirectCast(cpPredloha, XpoEcoSun).Uow.CommitChanges()
        End If
    End Sub

    Private Sub OnVytvoritCPzPredlohyItemClicked(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVytvoritCPzPredlohy.ItemClick

        ' Inside the templates form, the focused row is the template. Elsewhere a GridCP dialog in
        ' Menu mode is shown, and its chosen object is used only after OK with something selected.
        If Me.GridCpPredlohy() Then
            If Me.FocusedObject IsNot Nothing Then
                VytvorCPzPredlohy(Me.FocusedObject)
            End If

        Else
            Dim predlohy As New GridCP(Me.oAplikaciaWin)
            With predlohy.GridFormParam
                .RezimFormu = eFormRezim.Novy
                .PanelRezim = ePanelRezim.Menu
                .TypZobrazenia = 1
            End With
            predlohy.RezimFormu = eFormRezim.Novy

            If predlohy.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            If predlohy.GridPanel.VybranyObject Is Nothing Then
                Return
            End If
            VytvorCPzPredlohy(predlohy.GridPanel.VybranyObject)

        End If
    End Sub

    Private Function GridCpPredlohy() As Boolean
        Return TypeOf Me.ParentForm Is GridCpPredlohy
    End Function

    Private Sub VytvorCPzPredlohy(cp As tDokladCP)

        ' The template is copied, unflagged as a template, dated now and numbered by its document
        ' type, then committed before the editor opens.
        Dim novycpzpredlohy As tDokladCP = DirectCast(CType(cp, tDokladCPCD).Kopia(), tDokladCP)
        CType(novycpzpredlohy, tDoklad).Predloha = False
        CType(novycpzpredlohy, tDokladFenrevelShop).Datum = Now
        CType(novycpzpredlohy, tDokladCPCD).SetCislo(CType(novycpzpredlohy, tDoklad).Typ)
        DirectCast(novycpzpredlohy, XpoEcoSun).Uow.CommitChanges()

        ' The grid is refreshed only when the panel is not inside the templates form.
        If Not Me.GridCpPredlohy Then
            RefreshGrid()
        End If

        ' The editor opens without blocking, shares this panel's unit of work and gets this panel
        ' as PanelGrid.
        Dim lparam As New EditDetailParametre With {.EditMod = EditMod.emDetail,
                                                    .EditObject = novycpzpredlohy,
                                                    .Uow = Me.Uow,
                                                    .Commit = True,
                                                    .AplikaciaWin = Me.oAplikaciaWin,
                                                    .PanelGrid = Me,
                                                    .PomocnyObjekt = Me.oPomocnyObjekt}

        Dim frmBal As EditCP = New EditCP(lparam)
        frmBal.Show()
    End Sub

    Private Sub uPanelGridVe_PredEditFormShow(ByVal EditFormular As _frmEditDetail) Handles Me.PredEditFormShow

        ' Only new records are flagged as templates. Opening an existing document in this mode
        ' does not change it.
        If Me.Predlohy And EditFormular.EditMod = EditMod.emNovy Then
            CType(EditFormular.EditObject, tDoklad).Predloha = True
        End If
    End Sub

    ''' <summary>
    ''' This import button is visible only when the Pelmevex setting is on, as set in PoInit. The
    ''' form is disposed after its modal session ends.
    ''' </summary>
    Private Sub BarButtonItemImportCsvPelmevex_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportCsvPelmevex.ItemClick
        Dim lform As New ImportIneCsv_Pelmevex(Me.oAplikaciaWin, "CP", Nothing)
        lform.ShowDialog()
        lform.Dispose()
    End Sub
End Class
End Namespace
