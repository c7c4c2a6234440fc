' Shows the employment relationships for the current processing month and ties that grid to the
' other panels of its host form, which is either GridSpracovanieMzdy or
' GridSpracovanieMiezdAktMes. When the panel is initialised, it works out the first and last day
' of the processing month and stores them in two fields, which the active-relationship filter
' later reads. The payroll button follows a fixed order: lock the employee, calculate the basic
' components for each of that employee's relationships, then compute levies and tax, save, send
' notifications, unlock, refresh the sibling panels and show any new log entries. Focus changes
' record the current row in lAktualnyRiadok and reload the host's display panel. Most other
' toolbar buttons open a modal dialog for the focused relationship.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class uPanelGridPracovnyPomerVypocet
    Inherits Fw.Win.uPanelGrid

    ''' <summary>
    ''' Relationship in the focused grid row. It is set on every focus change and again when the
    ''' payroll button is clicked, and the DVZ and average dialogs read it. It is Nothing when no
    ''' row is focused.
    ''' </summary>
    Private lAktualnyRiadok As tPamPracovnyPomer

    ''' <summary>
    ''' First and last day of the processing month. PoInitPanelu computes both, and until it runs
    ''' they stay at Date.MinValue. Only the "hide inactive" filter in NastavFilterAktPPPriSM uses
    ''' them.
    ''' </summary>
    Private lComparationDateFrom As Date = Date.MinValue
    Private lComparationDateTo As Date = Date.MinValue
    Public Sub New()
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Runs the base initialisation first and then sets WordWrapStlpce, so this panel's setting is
    ''' applied after the base setup.
    ''' </summary>
    Public Overrides Sub PredInit()
        MyBase.PredInit()
        WordWrapStlpce = True
    End Sub

    ''' <summary>
    ''' Outside the designer, puts the payroll button at position 1 and the relationship submenu at
    ''' position 2 of the main bar, and hides find, filter and print. Delete is disabled and
    ''' ZakazKopia is cleared in every case; PoInitPanelu disables delete again.
    ''' </summary>
    Private Sub uPanelGridPracovnyPomerVypocet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Systemove.IsDesignMode Then
            BarHlavny.ItemLinks.Insert(1, BarButonItemVypocetMzdy)
            BarButonItemVypocetMzdy.Visibility = BarItemVisibility.Always
            BarHlavny.ItemLinks.Insert(2, BarSubItemPracPomer)
            BarButtonItemFind.Visibility = BarItemVisibility.Never
            BarCheckItemFilter.Visibility = BarItemVisibility.Never
            BarSubItemTlac.Visibility = BarItemVisibility.Never
        End If


        BarButtonItemVymaz.Enabled = False
        ZakazKopia = False

    End Sub
    '---
    Private Sub BarButonItemVypocetMzdy_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButonItemVypocetMzdy.ItemClick
        ' This call comes before the focused row is read, so it runs even when no row is focused
        ' and the handler then exits.
        MostikyDataEcoSun.Instance.MostikPam.VolajVolbu(oAplikaciaData, 9, Nothing)
        ' With no focused row, GetRow returns Nothing. Focus then moves to the panel and the
        ' handler ends before anything is locked.
        lAktualnyRiadok = GridView.GetRow(GridView.FocusedRowHandle)
        Me.Focus()
        If IsNothing(lAktualnyRiadok) Then
            Exit Sub
        End If

        ' ParentForm.ParentForm is cast to the main MDI form, so this panel has to sit in a child
        ' form of that window.
        CType(Me.ParentForm.ParentForm, frmMDIEcoSunMain).LogViewBolZobrazeny = False

        Dim lVypocetMzdy As VypocetMzdy
        ' When the panel is embedded under a parent panel, the parent's application data is used.
        ' The same choice is made again below for the settings check.
        If IsNothing(ParentPanel) Then
            lVypocetMzdy = New VypocetMzdy(oAplikaciaData)
        Else
            lVypocetMzdy = New VypocetMzdy(ParentPanel.oAplikaciaData)
        End If
        ' ZamkniMzdyZamestnanec returns Nothing when this session gets the employee's lock.
        ' Otherwise it returns text naming who is already calculating; in that case the user is
        ' warned, the calculator is disposed and the handler ends without unlocking, because no
        ' lock was taken.
        Dim lText As String = lVypocetMzdy.ZamkniMzdyZamestnanec(lAktualnyRiadok.Zamestnanec.Oid)
        If Not IsNothing(lText) Then
            Info.Vystraha("Mzdu pre zamestnanca '" & lAktualnyRiadok.Zamestnanec.CeleMeno & "' práve počíta " & lText & "!", "Upozornenie")
            lVypocetMzdy.Dispose()
            Exit Sub
        End If
        ' Timestamp taken before any calculation. Notification log rows created after it are
        ' treated as the output of this run and decide whether the log dialog opens at the end.
        Dim lWDatum As DateTime = Now
        SpolFun.WaitForStartApp(True, "Čakajte prosím ...", "Prebieha výpočet miezd", ParentForm, Nothing, False)

        ' Loads every relationship of the focused row's employee, not just the focused row, so all
        ' of them are recalculated together in one run. Sorting by employee, then type code, then
        ' creation date fixes the processing order, and the last-wins rule below depends on that
        ' order.
        Dim lListPPKmena As New XPCollectionSun(Uow, GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Zamestnanec.Oid=?", lAktualnyRiadok.Zamestnanec.Oid))
        Dim lSortingColectionK As New SortingCollection
        Dim lSortPropertyK As New SortProperty("Zamestnanec", DevExpress.Xpo.DB.SortingDirection.Ascending)
        Dim lSortPropertyK_a As New SortProperty("Parametre.DruhRLFO.TypZamestnancaSPcislo", DevExpress.Xpo.DB.SortingDirection.Ascending)
        Dim lSortPropertyK_b As New SortProperty("LogDatumVytvorenia", DevExpress.Xpo.DB.SortingDirection.Ascending)
        lSortingColectionK.Add(lSortPropertyK)
        lSortingColectionK.Add(lSortPropertyK_a)
        lSortingColectionK.Add(lSortPropertyK_b)
        lListPPKmena.Sorting = lSortingColectionK


        ' Set once any relationship reports a real error. It routes the run to the error message
        ' instead of levies, saving and notifications.
        Dim lChybaPriVypoctePomoc As Boolean = False
        If IsNothing(ParentPanel) Then
            ' Runs the global payroll settings check against the same unit of work source (own or
            ' parent) that was used to create the calculator.
            MostikWinPamDll.KontrolaNastaveniaGlobalPAM(lVypocetMzdy, CType(Uow, UnitOfWorkEcoSun), oAplikaciaWin)
        Else
            MostikWinPamDll.KontrolaNastaveniaGlobalPAM(lVypocetMzdy, CType(ParentPanel.Uow, UnitOfWorkEcoSun), ParentPanel.oAplikaciaWin)
        End If
        ' lChyba keeps the result code of the latest VypocetZakladnychMzdovychZloziek call.
        ' lPracPostPPonKoniec is the relationship chosen for the notification step after the loop.
        Dim lChyba As Integer = 0
        Dim lPracPostPPonKoniec As tPamPracovnyPomer = Nothing
        For Each lPP As tPamPracovnyPomer In lListPPKmena
            If IsNothing(lPP.Zamestnanec) Then
                Continue For
            End If
            SpolFun.WaitForStartApp(True, "Mzda: " & lPP.Zamestnanec.CeleMeno, "Prebieha výpočet miezd", ParentForm, Nothing, False)
            lChyba = lVypocetMzdy.VypocetZakladnychMzdovychZloziek(lPP)
            ' A relationship qualifies when its end is Nothing, equals Date.MinValue, or falls on
            ' or after the first day of the processing month. With month 3, an end on the 15th of
            ' month 3 qualifies and an end on the last day of month 2 does not. A later qualifying
            ' relationship overwrites an earlier one, so the last one in sort order wins.
            If lPP.Koniec Is Nothing OrElse lPP.Koniec = Date.MinValue OrElse lPP.Koniec >= New Date(oAplikaciaData.ROT.AppRok.Rok, oAplikaciaData.ROT.Obdobie, 1) Then
                lPracPostPPonKoniec = lPP
            End If
            ' Fallback used only while nothing has qualified yet. A relationship that ended before
            ' the processing month still qualifies if a tPamOdchylky record exists for it,
            ' searched by relationship Oid and month number.
            If IsNothing(lPracPostPPonKoniec) AndAlso Not lPP.Koniec Is Nothing AndAlso lPP.Koniec < New Date(oAplikaciaData.ROT.AppRok.Rok, oAplikaciaData.ROT.Obdobie, 1) Then
                Dim lLoadPamOdchylky As tPamOdchylky = CType(Uow.FindObject(GetType(tPamOdchylky), CriteriaOperator.Parse("PracPomer.Oid=? And Mesiac=?", lPP.Oid, oAplikaciaData.ROT.Obdobie)), tPamOdchylky)
                If Not lLoadPamOdchylky Is Nothing Then
                    lPracPostPPonKoniec = lPP
                End If
            End If
            ' The choice of notification candidate above happens before the error check, so every
            ' relationship reached is considered. Code -7 skips the error test and the loop
            ' continues.
            If lChyba = -7 Then Continue For
            ' The Integer is converted to Boolean, so zero continues and any other value except -7
            ' counts as an error and stops the loop. Relationships later in the sort order are
            ' then not calculated.
            If lChyba Then
                lChybaPriVypoctePomoc = True
                Exit For
            End If
        Next

        ' On error, the progress window is closed and the calculator's ErrorMessage is shown.
        ' Levies, saving and notifications are skipped, but the unlock below still runs.
        If lChybaPriVypoctePomoc Then
            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)     ' ** zatvorim progres bar
            Info.Vystraha(lVypocetMzdy.ErrorMessage)
        Else
            SpolFun.WaitForStartApp(True, "Počítajú sa odvody, daň a zrážky", "Prebieha výpočet miezd", ParentForm, Nothing, False)
            ' A result of -1 from OdvodyDan shows its error and skips saving. The notification
            ' step on the next lines runs after either outcome of OdvodyDan.
            If lVypocetMzdy.OdvodyDan(False) = -1 Then
                Info.Vystraha(lVypocetMzdy.ErrorMessage)
            Else
                SpolFun.WaitForStartApp(True, "Ukladajú sa vypočítané mzdy", "Prebieha výpočet miezd", ParentForm, Nothing, False)
                lVypocetMzdy.UlozPamMzdyVypocet(False)
            End If

            If Not lPracPostPPonKoniec Is Nothing Then lVypocetMzdy.OznameniaZPJedenPP(False, lPracPostPPonKoniec)
        End If

        ' Releases the lock taken by ZamkniMzdyZamestnanec. Both the error path and the success
        ' path reach this line.
        lVypocetMzdy.OdomkniMzdyZamestnanec(lAktualnyRiadok.Zamestnanec.Oid)

        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)     ' ** zatvorim progres bar

        lVypocetMzdy.Dispose()

        lListPPKmena.Dispose()
        ' Refreshes the host form's panels after the run. The focused row handle is stored, the
        ' display panel is reloaded for the calculated row, and the deviations grid is reset to
        ' the current year and month. After the grid data is refreshed, focus moves back to the
        ' stored row. Any host other than GridSpracovanieMzdy goes to the second branch and is
        ' cast to GridSpracovanieMiezdAktMes.
        If ParentForm.GetType() = GetType(GridSpracovanieMzdy) Then
            Dim lRow As Integer = CType(CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.GridView, ColumnView).FocusedRowHandle
            CType(ParentForm, GridSpracovanieMzdy).UPanelDisplayMzdy1.Nacitaj(CType(Uow, UnitOfWorkEcoSun), CType(oAplikaciaData.ROT.AppRok.Rok, String).ToInteger(), Me.oAplikaciaData.ROT.Obdobie, lAktualnyRiadok)
            CType(CType(ParentForm, GridSpracovanieMzdy).UPanelGridOdchylkyPodlaCisla1.DataSource, XPCollectionSun).Criteria = CriteriaOperator.Parse("Rok= ? And Mesiac=?", oAplikaciaData.ROT.AppRok.Rok.ToString(), oAplikaciaData.ROT.Obdobie)
            CType(CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridSpracovanieMzdy1.GridView, ColumnView).RefreshData()
            ' MoveBy takes a difference, not a target handle. If handle 5 was focused and the
            ' refresh left focus on 0, this moves by 5 and returns to handle 5.
            CType(CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.GridView, ColumnView).MoveBy(lRow - CType(CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.GridView, ColumnView).FocusedRowHandle)
            CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridSpracovanieMzdy1.RefreshGrid()
        Else
            Dim lRow As Integer = CType(CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.GridView, ColumnView).FocusedRowHandle
            CType(ParentForm, GridSpracovanieMiezdAktMes).UPanelDisplayMzdy1.Nacitaj(CType(Uow, UnitOfWorkEcoSun), CType(oAplikaciaData.ROT.AppRok.Rok, String).ToInteger(), Me.oAplikaciaData.ROT.Obdobie, lAktualnyRiadok)
            CType(CType(ParentForm, GridSpracovanieMiezdAktMes).UPanelGridOdchylkyPodlaCisla1.DataSource, XPCollectionSun).Criteria = CriteriaOperator.Parse("Rok= ? And Mesiac=?", oAplikaciaData.ROT.AppRok.Rok.ToString(), oAplikaciaData.ROT.Obdobie)
            CType(CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.GridView, ColumnView).RefreshData()
            CType(CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.GridView, ColumnView).MoveBy(lRow - CType(CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.GridView, ColumnView).FocusedRowHandle)
            CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.RefreshGrid()
        End If
        ' Only notification log rows created after lWDatum belong to this run. If there are any,
        ' the log dialog opens with the same criteria and shows just those rows.
        Dim lCriteria5 As CriteriaOperator = CriteriaOperator.Parse("LogDatumVytvorenia>?", lWDatum)
        Dim lListLogVypocetPoistneho As New XPCollectionSun(Uow, GetType(tPamOznameniaVypocet), lCriteria5)
        If lListLogVypocetPoistneho.Count > 0 Then
            lListLogVypocetPoistneho.Dispose()
            Dim LogView As New ViewLog(oAplikaciaWin)
            LogView.MyCriteriaCllection = lCriteria5
            LogView.ShowDialog()
            LogView.Dispose()
        End If
    End Sub


    ''' <summary>
    ''' Keeps lAktualnyRiadok and the host's display panel on the newly focused relationship and
    ''' reapplies the active-relationship filter. Hosts of any other type are ignored.
    ''' </summary>
    Private Sub uPanelGridPracovnyPomerVypocet_RowChanged(sender As Object, e As FocusedRowObjectChangedEventArgs) Handles GridView.FocusedRowObjectChanged
        lAktualnyRiadok = GridView.GetRow(GridView.FocusedRowHandle)
        If IsNothing(lAktualnyRiadok) Then Exit Sub


        If ParentForm.GetType() = GetType(GridSpracovanieMzdy) Then
            CType(Me.ParentForm, GridSpracovanieMzdy).UPanelDisplayMzdy1.Nacitaj(CType(Uow, UnitOfWorkEcoSun), CType(oAplikaciaData.ROT.AppRok.Rok, String).ToInteger(), Me.oAplikaciaData.ROT.Obdobie, lAktualnyRiadok)
            NastavFilterAktPPPriSM()
        ElseIf ParentForm.GetType() = GetType(GridSpracovanieMiezdAktMes) Then
            CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelDisplayMzdy1.Nacitaj(CType(Uow, UnitOfWorkEcoSun), CType(oAplikaciaData.ROT.AppRok.Rok, String).ToInteger(), Me.oAplikaciaData.ROT.Obdobie, lAktualnyRiadok)
            NastavFilterAktPPPriSM()
        End If


    End Sub
    ''' <summary>
    ''' When the grid has no rows left, the host's display panel is cleared so it does not keep
    ''' showing the last employee's figures.
    ''' </summary>
    Private Sub uPanelGridPracovnyPomerVypocet_RowCountChanged(sender As Object, e As System.EventArgs) Handles GridView.RowCountChanged
        If CType(sender, bGridView).RowCount = 0 Then
            If ParentForm.GetType() = GetType(GridSpracovanieMzdy) Then
                CType(Me.ParentForm, GridSpracovanieMzdy).UPanelDisplayMzdy1.Vymaz()
            ElseIf ParentForm.GetType() = GetType(GridSpracovanieMiezdAktMes) Then
                CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelDisplayMzdy1.Vymaz()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Before a relationship is deleted, its health insurance notifications (matched by
    ''' PracPomerOid) and its payroll calculation records (matched by PracPomer.Oid) are also marked
    ''' for deletion in the same Uow, so they are committed together with it. CancelDelete and
    ''' HlaskaMazania are left unchanged.
    ''' </summary>
    Private Sub uPanelGridPracovnyPomerVypocet_BeforeDelete(DeleteObject As Fw.Data.XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles Me.BeforeDelete
        'v tomto kroku sa vymazu aj dalsie tabulky, ktore viazu na PracovnyPomer

        Dim lListVymazPPOznamenie As Fw.Data.XPCollectionSun
        Dim lListVymazVypocet As Fw.Data.XPCollectionSun

        lListVymazPPOznamenie = New Fw.Data.XPCollectionSun(Uow, GetType(tPamOznamenieZP), CriteriaOperator.Parse("PracPomerOid=?", DeleteObject.Oid))
        Uow.Delete(lListVymazPPOznamenie)

        lListVymazVypocet = New Fw.Data.XPCollectionSun(Uow, GetType(tPamMzdyVypocet), CriteriaOperator.Parse("PracPomer.Oid=?", DeleteObject.Oid))
        Uow.Delete(lListVymazVypocet)
    End Sub

    ''' <summary>
    ''' Uses a separate UnitOfWorkEcosunPam built from the host's AplikaciaData. The Using block
    ''' keeps it alive until the modal insurance dialog closes. The calculation record is looked up
    ''' by the focused relationship and the host's processing month and year; if there is none,
    ''' nothing opens.
    ''' </summary>
    Private Sub BarButtonItemPoistne_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPoistne.ItemClick
        If Not IsNothing(ParentForm) Then
            If ParentForm.GetType() = GetType(GridSpracovanieMzdy) Then
                Using lEditUOW As UnitOfWorkEcosunPam = New UnitOfWorkEcosunPam(CType(ParentForm, GridSpracovanieMzdy).AplikaciaData)
                    Dim lPP As tPamPracovnyPomer = CType(CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.GridView.GetRow(CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.GridView.FocusedRowHandle), tPamPracovnyPomer)
                    Dim lPamMVypocet As tPamMzdyVypocet = CType(lEditUOW.FindObject(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? and {NameOf(tPamMzdyVypocet.Rok)}=?", lPP.Oid, CType(Me.ParentForm, GridSpracovanieMzdy).AplikaciaData.ROT.Obdobie, CType(Me.ParentForm, GridSpracovanieMzdy).AplikaciaData.ROT.AppRok.Rok)), tPamMzdyVypocet)
                    If Not IsNothing(lPamMVypocet) Then
                        NaplnitFormPoistneho(lEditUOW, lPamMVypocet)
                    End If
                End Using
            ElseIf ParentForm.GetType() = GetType(GridSpracovanieMiezdAktMes) Then
                Using lEditUOW As UnitOfWorkEcosunPam = New UnitOfWorkEcosunPam(CType(ParentForm, GridSpracovanieMiezdAktMes).AplikaciaData)
                    Dim lPP1 As tPamPracovnyPomer = CType(CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.GridView.GetRow(CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.GridView.FocusedRowHandle), tPamPracovnyPomer)
                    Dim lPamMVypocet1 As tPamMzdyVypocet = CType(lEditUOW.FindObject(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? and {NameOf(tPamMzdyVypocet.Rok)}=?", lPP1.Oid, CType(Me.ParentForm, GridSpracovanieMiezdAktMes).AplikaciaData.ROT.Obdobie, CType(Me.ParentForm, GridSpracovanieMiezdAktMes).AplikaciaData.ROT.AppRok.Rok)), tPamMzdyVypocet)
                    If Not IsNothing(lPamMVypocet1) Then
                        NaplnitFormPoistneho(lEditUOW, lPamMVypocet1)
                    End If
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies each levy amount and assessment base, for both employee and employer, from the
    ''' calculation record into the editors of a new ViewPoistne form, adds the totals and a grid of
    ''' irregular-income records, and shows the form modally.
    ''' </summary>
    Private Sub NaplnitFormPoistneho(lEditUOW As UnitOfWorkEcosunPam, lPamMzdyVypocet As tPamMzdyVypocet)
        Dim lFormPoistne As New ViewPoistne
        lFormPoistne.BTextEditPoistneZdrZamnec.EditValue = lPamMzdyVypocet.ZdravotnePoistenieZamestnanec
        lFormPoistne.BTextEditVymZakZdrZamnec.EditValue = lPamMzdyVypocet.VymeriavaciZakladZP
        lFormPoistne.BTextEditDopocetDoMinPreZPZnec.EditValue = lPamMzdyVypocet.DopocetDoMinPreZPZnec
        ' When the employer-specific health base is 0, the common health base is shown instead.
        ' With VymeriavaciZakladZPztel 0 and VymeriavaciZakladZP 1200, the editor shows 1200.
        If lPamMzdyVypocet.VymeriavaciZakladZPztel = 0 Then
            lFormPoistne.BTextEditVymZakZdrZamtel.EditValue = lPamMzdyVypocet.VymeriavaciZakladZP
        Else
            lFormPoistne.BTextEditVymZakZdrZamtel.EditValue = lPamMzdyVypocet.VymeriavaciZakladZPztel
        End If
        lFormPoistne.BTextEditPoistneZdrZamtel.EditValue = lPamMzdyVypocet.ZdravotnePoistenieZamestnavatel
        lFormPoistne.BTextEditPoistneNemZamnec.EditValue = lPamMzdyVypocet.NpOdvodZamestnanec
        lFormPoistne.BTextEditVymZakNemZamnec.EditValue = lPamMzdyVypocet.VymeriavaciZakladNPZamestnanec
        lFormPoistne.BTextEditPoistneNemZamtel.EditValue = lPamMzdyVypocet.NpOdvodZamestnavatel
        lFormPoistne.BTextEditVymZakNemZamtel.EditValue = lPamMzdyVypocet.VymerZakladNPZamestnavatel
        lFormPoistne.BTextEditPoistneStaZamnec.EditValue = lPamMzdyVypocet.SpOdvodZamestnanec
        lFormPoistne.BTextEditVymZakStaZamnec.EditValue = lPamMzdyVypocet.VymeriavaciZakladSPZamestnanec
        lFormPoistne.BTextEditPoistneStaZamtel.EditValue = lPamMzdyVypocet.SpOdvodZamestnavatel
        lFormPoistne.BTextEditVymZakStaZamtel.EditValue = lPamMzdyVypocet.VymerZakladSPZamestnavatel
        lFormPoistne.BTextEditPoistneInvZamnec.EditValue = lPamMzdyVypocet.IpOdvodZamestnanec
        lFormPoistne.BTextEditVymZakInvZamnec.EditValue = lPamMzdyVypocet.VymeriavaciZakladIPZamestnanec
        lFormPoistne.BTextEditPoistneInvZamtel.EditValue = lPamMzdyVypocet.IpOdvodZamestnavatel
        lFormPoistne.BTextEditVymZakInvZamtel.EditValue = lPamMzdyVypocet.VymerZakladIPZamestnavatel
        lFormPoistne.BTextEditPoistnePvnZamnec.EditValue = lPamMzdyVypocet.PvnOdvodZamestnanec
        lFormPoistne.BTextEditVymZakPvnZamnec.EditValue = lPamMzdyVypocet.VymeriavaciZakladPvNZamestnanec
        lFormPoistne.BTextEditPoistnePvnZamtel.EditValue = lPamMzdyVypocet.PvnOdvodZamestnavatel
        lFormPoistne.BTextEditVymZakPvnZamtel.EditValue = lPamMzdyVypocet.VymerZakladPvNZamestnavatel
        lFormPoistne.BTextEditPoistnePfpZamtel.EditValue = lPamMzdyVypocet.PfpOdvodZamestnavatel
        lFormPoistne.BTextEditVymZakPfpZamtel.EditValue = lPamMzdyVypocet.VymerZakladPfpZamestnavatel
        lFormPoistne.BTextEditPoistneOspZamnec.EditValue = lPamMzdyVypocet.OspOdvodZamestnanec
        lFormPoistne.BTextEditVymZakOSPZamnec.EditValue = lPamMzdyVypocet.VzOspZamestnanec
        lFormPoistne.BTextEditPoistneUraZamtel.EditValue = lPamMzdyVypocet.UpOdvodZamestnavatel
        lFormPoistne.BTextEditVymZakUraZamtel.EditValue = lPamMzdyVypocet.VymerZakladUPZamestnavatel
        lFormPoistne.BTextEditPoistneGarZamtel.EditValue = lPamMzdyVypocet.GpOdvodZamestnavatel
        lFormPoistne.BTextEditVymZakGarZamtel.EditValue = lPamMzdyVypocet.VymerZakladGPZamestnavatel
        lFormPoistne.BTextEditPoistneRezZamtel.EditValue = lPamMzdyVypocet.RfsOdvodZamestnavatel
        lFormPoistne.BTextEditVymZakRezZamtel.EditValue = lPamMzdyVypocet.VymerZakladRFSZamestnavatel
        ' The employee total adds six levies (health, sickness, pension, disability, unemployment
        ' and OSP). The employer total adds nine, including the guarantee and reserve levies. For
        ' example, health 10 plus sickness 5 with the rest at 0 gives an employee total of 15.
        lFormPoistne.BTextEditSpoluZamestnanec.EditValue = lPamMzdyVypocet.ZdravotnePoistenieZamestnanec + lPamMzdyVypocet.NpOdvodZamestnanec + lPamMzdyVypocet.SpOdvodZamestnanec + lPamMzdyVypocet.IpOdvodZamestnanec + lPamMzdyVypocet.PvnOdvodZamestnanec + lPamMzdyVypocet.OspOdvodZamestnanec
        lFormPoistne.BTextEditSpoluZamestnavatel.EditValue = lPamMzdyVypocet.ZdravotnePoistenieZamestnavatel + lPamMzdyVypocet.NpOdvodZamestnavatel + lPamMzdyVypocet.SpOdvodZamestnavatel + lPamMzdyVypocet.IpOdvodZamestnavatel + lPamMzdyVypocet.PvnOdvodZamestnavatel + lPamMzdyVypocet.PfpOdvodZamestnavatel + lPamMzdyVypocet.UpOdvodZamestnavatel + lPamMzdyVypocet.GpOdvodZamestnavatel + lPamMzdyVypocet.RfsOdvodZamestnavatel

        ' Server-mode source over the irregular-income attachment records for the same
        ' relationship, month and year, with the year converted to Integer. It uses the caller's
        ' lEditUOW, so it is only valid while that unit of work is alive. Month and year come from
        ' this panel's oAplikaciaData.
        Dim lCollectionSource = New Fw.Data.XPServerCollectionSourceSun(lEditUOW,
                                                                            GetType(tVykazSocPoistPrilNepravidelny),
                                                                            CriteriaOperator.Parse("PracovnyPomer=? And Mesiac=? And Rok=?",
                                                                                                lPamMzdyVypocet.PracPomer.Oid,
                                                                                                oAplikaciaData.ROT.Obdobie,
                                                                                                CInt(oAplikaciaData.ROT.AppRok.Rok)),
                                                                                    False)
        lFormPoistne.UPanelGridViewPoistne1.InitAsParent(lCollectionSource, Nothing, oAplikaciaWin, False, False)

        lFormPoistne.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the DVZ dialog with the relationship from lAktualnyRiadok, the shared Uow, the year as
    ''' Integer and the processing month. The host's display panel is passed in; for any other host,
    ''' lParentPanel is left unset.
    ''' </summary>
    Private Sub UdajePreVypocetDVZ_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles UdajePreVypocetDVZ.ItemClick
        Dim LViewDVZ = New ViewDVZ With {.ViewDVZ_pracpomer = lAktualnyRiadok, .ViewDVZ_uow = Uow, .Rok = CType(oAplikaciaData.ROT.AppRok.Rok, String).ToInteger, .Mesiac = oAplikaciaData.ROT.Obdobie}
        If TypeOf (ParentForm) Is GridSpracovanieMzdy Then
            LViewDVZ.lParentPanel = CType(ParentForm, GridSpracovanieMzdy).UPanelDisplayMzdy1
        ElseIf TypeOf (ParentForm) Is GridSpracovanieMiezdAktMes Then
            LViewDVZ.lParentPanel = CType(ParentForm, GridSpracovanieMiezdAktMes).UPanelDisplayMzdy1
        End If
        LViewDVZ.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the average-earnings dialog for lAktualnyRiadok with the shared Uow, the period and
    ''' the application objects. The host's display panel is handed over in the same way as for the
    ''' DVZ dialog.
    ''' </summary>
    Private Sub UdajePreVypocetPriemeru_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles UdajePreVypocetPriemeru.ItemClick
        Dim lViewPriemer As New ViewPriemer With {.OidPracovnyPomer = lAktualnyRiadok.Oid, .ViewPriemer_uow = Uow, .Rok = CType(oAplikaciaData.ROT.AppRok.Rok, String).ToInteger, .Mesiac = oAplikaciaData.ROT.Obdobie, .AplikaciaWin = oAplikaciaWin, .AplikaciaData = oAplikaciaData}
        If TypeOf (ParentForm) Is GridSpracovanieMzdy Then
            lViewPriemer.lParentPanel = CType(ParentForm, GridSpracovanieMzdy).UPanelDisplayMzdy1
        ElseIf TypeOf (ParentForm) Is GridSpracovanieMiezdAktMes Then
            lViewPriemer.lParentPanel = CType(ParentForm, GridSpracovanieMiezdAktMes).UPanelDisplayMzdy1
        End If
        lViewPriemer.ShowDialog()

    End Sub

    ''' <summary>
    ''' Computes the period bounds before the filters, because NastavFilterAktPPPriSM reads them.
    ''' For month 12 of year Y, the upper bound is 1 January of Y+1 minus one day, which is 31
    ''' December of Y. For month 2 it is 1 March minus one day, which gives 28 or 29 correctly.
    ''' </summary>
    Private Sub uPanelGridPracovnyPomerVypocet_PoInitPanelu(PanelGrid As Fw.Win.uPanelGrid) Handles MyBase.PoInitPanelu
        lComparationDateFrom = New Date(CType(oAplikaciaData.ROT.AppRok.Rok, String).ToInteger(), oAplikaciaData.ROT.Obdobie, 1)
        lComparationDateTo = New Date(CInt(IIf(oAplikaciaData.ROT.Obdobie = 12, CType(oAplikaciaData.ROT.AppRok.Rok, String).ToInteger() + 1, CType(oAplikaciaData.ROT.AppRok.Rok, String).ToInteger())), CInt(IIf(oAplikaciaData.ROT.Obdobie = 12, 1, oAplikaciaData.ROT.Obdobie + 1)), 1)
        lComparationDateTo = lComparationDateTo.AddDays(-1)

        BarButtonItemVymaz.Enabled = False
        FiltrujPP()
        NastavFilterAktPPPriSM()

        SetRowStyle()
    End Sub

    ''' <summary>
    ''' Reads the global setting for filtering ended relationships. The month count is read only
    ''' when that filter is on; otherwise the previous value stays. For GridSpracovanieMzdy, the
    ''' relationship filter and the employee criteria are applied to the parent panel; for
    ''' GridSpracovanieMiezdAktMes, the filter is applied to this panel. Both hosts then get the
    ''' user's relationship criteria.
    ''' </summary>
    Public Sub FiltrujPP()
        FiltrovatSkoncenePP = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.FiltrovatSkoncenePP
        If FiltrovatSkoncenePP Then
            PocetMesPreFiltrovaniePP = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.PocetMesPreFiltrovaniePP
        End If

        If Not IsNothing(ParentForm) AndAlso TypeOf (ParentForm) Is GridSpracovanieMzdy Then
            NastavFilterPracovnychPomerov(ParentPanel, False)
            PamHsUzivatelFilter.NastavCriteriaKmena(ParentPanel)
        ElseIf TypeOf (ParentForm) Is GridSpracovanieMiezdAktMes Then
            NastavFilterPracovnychPomerov(Me, True)
        End If

        If TypeOf (ParentForm) Is GridSpracovanieMzdy OrElse TypeOf (ParentForm) Is GridSpracovanieMiezdAktMes Then
            PamHsUzivatelFilter.NastavCriteriaPracovnehoPomeru(Me)
        End If
    End Sub

    ''' <summary>
    ''' When the parent refreshes, the user's relationship criteria are reapplied, but only in
    ''' GridSpracovanieMzdy.
    ''' </summary>
    Private Sub uPanelGridPracovnyPomerVypocet_RefreshDataFromParent() Handles Me.RefreshDataFromParent
        If TypeOf (ParentForm) Is GridSpracovanieMzdy Then
            PamHsUzivatelFilter.NastavCriteriaPracovnehoPomeru(Me)
        End If
    End Sub

    ''' <summary>
    ''' Builds an irregular-income overview for an agreement relationship (DruhZamestnania "009"). A
    ''' calculation record for the current month must exist. Then one tPamPracPrijem is created in
    ''' lEditUOW for each of the relationship's calculation records in any month, filled from the
    ''' relationship, employee and record, and shown in ViewPrijmy. No commit is called before the
    ''' Using block disposes lEditUOW.
    ''' </summary>
    Private Sub PrijmyNepravidelneOdmenovani_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrijmyNepravidelneOdmenovani.ItemClick
        If IsNothing(ParentForm) Then
            Exit Sub
        End If
        Using lEditUOW As UnitOfWorkEcosunPam = New UnitOfWorkEcosunPam(Uow.AplikaciaData)
            Dim lPP As tPamPracovnyPomer = Nothing
            If TypeOf (ParentForm) Is GridSpracovanieMzdy Then
                lPP = CType(CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.GridView.GetRow(CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.GridView.FocusedRowHandle), tPamPracovnyPomer)
            ElseIf TypeOf (ParentForm) Is GridSpracovanieMiezdAktMes Then
                lPP = CType(CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.GridView.GetRow(CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.GridView.FocusedRowHandle), tPamPracovnyPomer)
            End If
            If IsNothing(lPP) Then
                Info.Vystraha("Nebol označený záznam pracovného pomeru!")
                Exit Sub
            Else
                ' Other employment types get an information message instead of the overview.
                If lPP.DruhZamestnania.DruhZamestnania = "009" Then
                    Dim lPamMzdyVypocet As tPamMzdyVypocet = Nothing
                    If TypeOf (ParentForm) Is GridSpracovanieMzdy Then
                        lPamMzdyVypocet = CType(lEditUOW.FindObject(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.Oid=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? and {NameOf(tPamMzdyVypocet.Rok)}=?", lPP.Oid, CType(Me.ParentForm, GridSpracovanieMzdy).AplikaciaData.ROT.Obdobie, CType(Me.ParentForm, GridSpracovanieMzdy).AplikaciaData.ROT.AppRok.Rok)), tPamMzdyVypocet)
                    ElseIf TypeOf (ParentForm) Is GridSpracovanieMiezdAktMes Then
                        lPamMzdyVypocet = CType(lEditUOW.FindObject(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.Oid=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? and {NameOf(tPamMzdyVypocet.Rok)}=?", lPP.Oid, CType(Me.ParentForm, GridSpracovanieMiezdAktMes).AplikaciaData.ROT.Obdobie, CType(Me.ParentForm, GridSpracovanieMiezdAktMes).AplikaciaData.ROT.AppRok.Rok)), tPamMzdyVypocet)
                    End If

                    If Not IsNothing(lPamMzdyVypocet) Then
                        ' The current-month record above only acts as a gate. The overview itself
                        ' covers every calculation record of the relationship, across all months
                        ' and years.
                        Dim lListMzdyVypocet As XPCollectionSun = New XPCollectionSun(lEditUOW, GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}=?", lPamMzdyVypocet.PracPomer.Oid))
                        Dim lPrijem As tPamPracPrijem = Nothing
                        Dim lListOdmen As New XPCollectionSun(lEditUOW, GetType(tPamPracPrijem))
                        For Each lMzdyVypocet As tPamMzdyVypocet In lListMzdyVypocet
                            Dim lNovyPrijem As tPamPracPrijem = New tPamPracPrijem(CType(lEditUOW, UnitOfWorkEcoSun))
                            lNovyPrijem.Cislo = lMzdyVypocet.PracPomer.Cislo
                            lNovyPrijem.Zamestnanec = lMzdyVypocet.PracPomer.Zamestnanec
                            lNovyPrijem.Zaciatok = lMzdyVypocet.PracPomer.Zaciatok
                            lNovyPrijem.DatumNarodenia = lMzdyVypocet.PracPomer.Zamestnanec.DatumNarodenia
                            lNovyPrijem.NepravidelnyPrijem = lMzdyVypocet.NepravidelnyPrijem
                            lNovyPrijem.DruhRLFO = lMzdyVypocet.PracPomer.Parametre.DruhRLFO
                            lNovyPrijem.Mesiac = lMzdyVypocet.Mesiac
                            lNovyPrijem.Rok = lMzdyVypocet.Rok
                            lNovyPrijem.VynimkaStudent = lMzdyVypocet.PracPomer.Parametre.VynimkaStudent
                            lNovyPrijem.OdmenovanieDohody = lMzdyVypocet.PracPomer.Parametre.OdmenovanieDohody
                            ' Minimum wage and hourly tariff are looked up for each record's own
                            ' month and year, not for the processing period.
                            lNovyPrijem.MinimalnaMzda = DajMinimalnuMzdu(lEditUOW, lMzdyVypocet.Mesiac, lMzdyVypocet.Rok, "MinimalnaMzda")
                            lNovyPrijem.MinHodinovaTarifa = DajMinimalnuMzdu(lEditUOW, lMzdyVypocet.Mesiac, lMzdyVypocet.Rok, "MinHodinovaTarifa")
                            lNovyPrijem.OdpracovaneDni = lMzdyVypocet.OdpracovaneDni
                            lNovyPrijem.OdpracovaneHodiny = lMzdyVypocet.OdpracovaneHodiny
                            lNovyPrijem.Fond = lMzdyVypocet.Fond
                            lPrijem = lNovyPrijem

                            If lMzdyVypocet.PracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta Then
                                ' Age at the record's month, looking at months only. If the record
                                ' is in year Y and the birth month is no later than the record
                                ' month, the age is Y minus the birth year; otherwise one year
                                ' less. Born in month 5: record month 5 gives Y minus birth year,
                                ' record month 4 gives one less. Other relationship types get 0.
                                lPrijem.VekStudenta = CType(IIf(lMzdyVypocet.PracPomer.Zamestnanec.DatumNarodenia.Month <= lMzdyVypocet.Mesiac,
                                    lMzdyVypocet.Rok - lMzdyVypocet.PracPomer.Zamestnanec.DatumNarodenia.Year,
                                    lMzdyVypocet.Rok - lMzdyVypocet.PracPomer.Zamestnanec.DatumNarodenia.Year - 1), Decimal)
                            Else
                                lPrijem.VekStudenta = 0
                            End If
                            ' The exempt amount comes from the "Student" lookup using the age just
                            ' computed. For non-student relationships the age is 0, which still
                            ' falls under the up-to-18 rule for periods before the cutoff.
                            lPrijem.NepodliehaOdvodom = DajMinimalnuMzdu(lEditUOW, lMzdyVypocet.Mesiac, lMzdyVypocet.Rok, "Student", lPrijem.VekStudenta)
                            lPrijem.VyskaOdmeny = lMzdyVypocet.HrubaMzda
                            lListOdmen.Add(lPrijem)
                        Next
                        ' The overview is ordered by year and then month, whatever order the
                        ' calculation records were read in.
                        Dim lHsSortCol As New SortingCollection
                        lHsSortCol.Add(New SortProperty("Rok", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        lHsSortCol.Add(New SortProperty("Mesiac", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        lListOdmen.Sorting = lHsSortCol

                        Dim lViewPrijmy As New ViewPrijmy
                        lViewPrijmy.UPanelGridViewOdmeny1.InitAsParent(lListOdmen, Nothing, oAplikaciaWin, False, False, Nothing)
                        lViewPrijmy.ShowDialog()
                    End If
                Else
                    Info.Oznam("Prehľad je dostupný iba pre dohody!")
                End If
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Vráti minimálnu mzdu pre danú agendu pre zadaný mesiac roka
    ''' </summary>
    ''' <param name="lCoHladam">Premenná {minimálnu mzdu, minimálnu mzdu pre hodinvú tarifu, oslobodenie od poistenia pre študenta}</param>
    Private Function DajMinimalnuMzdu(luow As UnitOfWorkEcoSun, lMesiac As Integer, lRok As Integer, lCoHladam As String, Optional ByVal lVek As Integer = 0) As Decimal
        DajMinimalnuMzdu = 0
        Dim lNaplneNastaveniaPam As tNastaveniaPamGlobal = luow.FindObject(Of tNastaveniaPamGlobal)(CriteriaOperator.Parse("Mesiac=? and Rok=?", lMesiac, lRok))
        If IsNothing(lNaplneNastaveniaPam) Then
            lNaplneNastaveniaPam = luow.FindObject(Of tNastaveniaPamGlobal)(CriteriaOperator.Parse("Mesiac=? and Rok=?", 1, lRok))
            If IsNothing(lNaplneNastaveniaPam) Then
                lNaplneNastaveniaPam = luow.FindObject(Of tNastaveniaPamGlobal)(CriteriaOperator.Parse("Mesiac=? and Rok=?", 12, lRok))
            End If
        End If
        ' Even the "Student" branch, which then calls DatoveFunkciePAM, needs a settings row to be
        ' found; without one the result is 0.
        If Not IsNothing(lNaplneNastaveniaPam) Then
            Select Case lCoHladam
                Case "MinimalnaMzda" : DajMinimalnuMzdu = lNaplneNastaveniaPam.MinimalnaMzda
                Case "MinHodinovaTarifa" : DajMinimalnuMzdu = lNaplneNastaveniaPam.MinHodinovaTarifa
                Case "Student"
                    If Not luow.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac < 202301 Then
                        DajMinimalnuMzdu = DatoveFunkciePAM.DajOOPpreSocialnuPoistovnu(luow.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac)
                    Else
                        If lVek <= 18 Then
                            DajMinimalnuMzdu = lNaplneNastaveniaPam.OslobPoistDo18Rok
                        ElseIf lVek <= 26 Then
                            DajMinimalnuMzdu = lNaplneNastaveniaPam.OslobPoistDo26Rok
                        Else
                            DajMinimalnuMzdu = 0
                        End If
                    End If
            End Select
        End If
    End Function
    ''' <summary>
    ''' Opens the working-time account dialog for the focused relationship of the host grid. With no
    ''' focused row it shows a warning and stops.
    ''' </summary>
    Private Sub barButtonItemKontoPracCasu_itmClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles KontoPracovnehoCasu.ItemClick
        Dim lPP As tPamPracovnyPomer = Nothing
        If TypeOf (ParentForm) Is GridSpracovanieMzdy Then
            lPP = CType(CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.GridView.GetRow(CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.GridView.FocusedRowHandle), tPamPracovnyPomer)
        ElseIf TypeOf (ParentForm) Is GridSpracovanieMiezdAktMes Then
            lPP = CType(CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.GridView.GetRow(CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.GridView.FocusedRowHandle), tPamPracovnyPomer)
        End If

        If IsNothing(lPP) Then
            Info.Vystraha("Nebol označený záznam pracovného pomeru!")
            Exit Sub
        Else
            Dim lFormKonto As New GridKontoPracCasDohody(oAplikaciaWin, lPP)
            lFormKonto.ShowDialog()

        End If
    End Sub

    ''' <summary>
    ''' Unlike the log shown after a calculation, which is limited by time, this one shows every
    ''' notification log row for the processing month and year.
    ''' </summary>
    Private Sub barButtonItemViewLog_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonItemViewLog.ItemClick
        Dim lView As New ViewLog(oAplikaciaWin)
        lView.MyCriteriaCllection = CriteriaOperator.Parse($"{NameOf(tPamOznameniaVypocet.Mesiac)}=? And {NameOf(tPamOznameniaVypocet.Rok)}=?", oAplikaciaData.ROT.Obdobie, oAplikaciaData.ROT.AppRok.Rok)
        lView.ShowDialog()
        lView.Dispose()
    End Sub

    ''' <summary>
    ''' Toggling the check reapplies the active-relationship filter and reloads the host's data.
    ''' </summary>
    Private Sub BarCheckItemSkrytPP_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemSkrytPP.CheckedChanged
        NastavFilterAktPPPriSM()
    End Sub

    ''' <summary>
    ''' Finds the host through Me.Parent.Parent instead of ParentForm. In GridSpracovanieMzdy, a
    ''' checked box keeps relationships that overlap the period: started on or before its last day,
    ''' and ended on or after its first day or not ended. With period month 3, one ending on the
    ''' 10th of month 3 stays and one ending on the last day of month 2 is hidden.
    ''' GridSpracovanieMiezdAktMes only reloads and ignores the check.
    ''' </summary>
    Private Sub NastavFilterAktPPPriSM()
        If TypeOf (Me.Parent.Parent) Is GridSpracovanieMzdy Then
            If Not BarCheckItemSkrytPP.Checked Then
                CType(GridView.DataSource, XPCollectionSun).Filter = Nothing
            Else
                CType(GridView.DataSource, XPCollectionSun).Filter = CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Zaciatok)}<=? And ({NameOf(tPamPracovnyPomer.Koniec)}>=? Or Isnull({NameOf(tPamPracovnyPomer.Koniec)}))", lComparationDateTo, lComparationDateFrom)
            End If
            CType(Me.Parent.Parent, GridSpracovanieMzdy).ObnovNacitanieDatGridu()
        ElseIf TypeOf (Me.Parent.Parent) Is GridSpracovanieMiezdAktMes Then
            CType(Me.Parent.Parent, GridSpracovanieMiezdAktMes).ObnovNacitanieDatGridu()
        End If
        CType(GridView, ColumnView).RefreshData()
    End Sub
    ''' <summary>
    ''' Opens the payroll calculation information dialog; it does not depend on the focused row.
    ''' </summary>
    Private Sub BarButtonItemInfoVypocetMzdy_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemInfoVypocetMzdy.ItemClick
        Dim lViewInfoVypocetMzdy As New InfoVypocetMzdy(oAplikaciaWin)
        lViewInfoVypocetMzdy.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens the severance calculation dialog for the focused relationship, or shows a warning when
    ''' no row is focused.
    ''' </summary>
    Private Sub BarButtonItemVypOdstupOdchod_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVypOdstupOdchod.ItemClick
        Dim lPP As tPamPracovnyPomer = Nothing
        If TypeOf (ParentForm) Is GridSpracovanieMzdy Then
            lPP = CType(CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.GridView.GetRow(CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.GridView.FocusedRowHandle), tPamPracovnyPomer)
        ElseIf TypeOf (ParentForm) Is GridSpracovanieMiezdAktMes Then
            lPP = CType(CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.GridView.GetRow(CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.GridView.FocusedRowHandle), tPamPracovnyPomer)
        End If

        If IsNothing(lPP) Then
            Info.Vystraha("Nebol označený záznam pracovného pomeru!")
            Exit Sub
        Else
            Dim lViewInfoVypocetOdstupne As New InfoVypocetOdstupne(oAplikaciaWin, lPP)
            lViewInfoVypocetOdstupne.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Opens the back-recalculation dialog for the focused relationship only when records exist for
    ''' it. With no focused row or no records, it shows a warning.
    ''' </summary>
    Private Sub BarButtonItemSpatnyPrepOdvodov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSpatnyPrepOdvodov.ItemClick
        Dim lPP As tPamPracovnyPomer = Nothing
        If TypeOf (ParentForm) Is GridSpracovanieMzdy Then
            lPP = CType(CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.GridView.GetRow(CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.GridView.FocusedRowHandle), tPamPracovnyPomer)
        ElseIf TypeOf (ParentForm) Is GridSpracovanieMiezdAktMes Then
            lPP = CType(CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.GridView.GetRow(CType(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.GridView.FocusedRowHandle), tPamPracovnyPomer)
        End If
        If IsNothing(lPP) Then
            Info.Vystraha("Nebol označený záznam pracovného pomeru!")
            Exit Sub
        End If
        Dim lCollectionX As XPCollectionSun = New XPCollectionSun(Uow, GetType(tPamMzdySpatnyPrepocetOdvodov), CriteriaOperator.Parse($"{NameOf(tPamMzdySpatnyPrepocetOdvodov.PracovnyPomer)}=?", lPP.Oid))
        If lCollectionX.Count = 0 Then
            Info.Vystraha("Tabuľka spätných prepočtov pre pracovný pomer neobsahuje údaje!")
            Exit Sub
        End If
        Dim lViewSpatnyPrepocetOdvodov As New ViewSpatnyPrepocetOdvodov(oAplikaciaWin, lCollectionX)
        lViewSpatnyPrepocetOdvodov.ShowDialog()
        lViewSpatnyPrepocetOdvodov.Dispose()
    End Sub

    ''' <summary>
    ''' Adds nothing to the base behaviour.
    ''' </summary>
    Public Overrides Sub NastavForeColor(e As RowCellCustomDrawEventArgs)
        MyBase.NastavForeColor(e)
    End Sub

    ''' <summary>
    ''' The base styles are applied first and this panel's colour conditions are added after them.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()
        SetRowColors()
    End Sub

    ''' <summary>
    ''' Reacts to the filter request only when the panel stands alone without a ParentPanel;
    ''' embedded panels are filtered through their parent.
    ''' </summary>
    Private Sub NastavFilterPracPomerov() Handles Me.OnNastavFilterPracPomerov
        If IsNothing(ParentPanel) Then
            FiltrujPP()

        End If
    End Sub

    ''' <summary>
    ''' Once more than one format condition exists, for example the two added below, later calls add
    ''' nothing, so repeated SetRowStyle calls do not stack duplicates. Inactive rows are shown dark
    ''' gray and active but uncalculated rows salmon. The two expressions cannot both match, because
    ''' they test opposite AktivnyPP values.
    ''' </summary>
    Private Sub SetRowColors()
        If FormatConditionsList.Count > 1 Then
            Exit Sub
        End If
        Dim lStyleFC As New bStyleFormatConditionStatic()
        lStyleFC.ApplyToRow = True
        lStyleFC.Appearance.ForeColor = Color.DarkGray
        lStyleFC.Appearance.Options.UseForeColor = True
        lStyleFC.Condition = FormatConditionEnum.Expression
        lStyleFC.Expression = "[AktivnyPP] = false"
        AddFormatCondition(lStyleFC)

        Dim lStyleFC1 As New bStyleFormatConditionStatic()
        lStyleFC1.ApplyToRow = True
        lStyleFC1.Appearance.ForeColor = Color.Salmon
        lStyleFC1.Appearance.Options.UseForeColor = True
        lStyleFC1.Condition = FormatConditionEnum.Expression
        lStyleFC1.Expression = "[AktivnyPP] = true and [Vypocitane] = false"
        AddFormatCondition(lStyleFC1)
    End Sub

End Class
End Namespace
