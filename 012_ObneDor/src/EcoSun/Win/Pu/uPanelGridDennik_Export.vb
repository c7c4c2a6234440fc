' Exports the journal to a DBF batch, renumbers documents through a dialog, and supplies a toolbar
' filter by the user who generated each row. The export prepares the batch first and then writes
' every journal row of the panel's unit of work into it. Renumbering takes criteria from the
' dialog, runs the recalculation with progress reporting and refreshes the grid. The user filter
' lists generating users plus an entry for rows with none, and turns the checked entries into grid
' criteria.
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.ExtensionsWin
Imports ObneDor.Fw.Win.bGrid


Namespace EcoSun.Win.Pu

Partial Public Class uPanelGridDennik
    Inherits uPanelGrid

    '----------------------  Export --------------------

    Private Sub BarButtonItemExportDBF_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemExportDBF.ItemClick

        Dim lZapisovac As New ExportVfpUctovnaDavka(oAplikaciaData)
        Dim lError As String = ""
        ' A failed preparation warns and returns before any row is read or written.
        If Not lZapisovac.PripravDavku(lError) Then
            Info.Vystraha("Vyskytla sa chyba pri príprave dávky:", lError)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        ' The query has no filter, so the whole journal in Uow is exported, not just the visible
        ' grid rows.
        Dim dotaz = New XPQuery(Of tDennik)(Uow)
        Dim lDennik = From d In dotaz Select d
        For Each lRiadok In lDennik
            ' A failing row only raises a warning; the loop goes on and the final notice is still
            ' shown.
            If Not lZapisovac.ZapisDoDavky(lRiadok, lError) Then
                Info.Vystraha("Vyskytla sa chyba pri exporte dávky:", lError)
            End If
        Next

        Cursor.Current = Cursors.Default
        Info.Oznam("Denník bol vyexportovaný do DBF formátu pre WinPU:", lZapisovac.CielDavka.FullName)
    End Sub

    Public Overrides Sub RestoreControls(ByVal AkySubor As String)
        ' Saved control state is not restored when the panel shows a generation result.
        If Not JeVysledokGenerovania Then MyBase.RestoreControls(AkySubor)
    End Sub

'-------------------- Prečísluje doklady ------------------------------------

    Private Sub BarButtonItemPrecislovanieDokladov_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemPrecislovanieDokladov.ItemClick

        Using lFormPrecisDokladov As New FormDennikPrecisDokladov(oAplikaciaWin)
            Dim lVysledok As DialogResult = lFormPrecisDokladov.ShowDialogSun(Me)
            If lVysledok = Windows.Forms.DialogResult.OK Then

                Dim lCriteria As DevExpress.Data.Filtering.CriteriaOperator = lFormPrecisDokladov.DajCriteria
                ' Without criteria nothing is renumbered and the grid is left as is.
                If lCriteria Is Nothing Then Exit Sub

                Dim lPrepocty As New PrepoctyPu(Me.oAplikaciaData)
                Try
                    ' The handler is removed in Finally so the progress handler does not stay
                    ' attached when renumbering throws.
                    AddHandler lPrepocty.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                    lPrepocty.PrecislujDokladyDennik(lCriteria)
                Finally
                    RemoveHandler lPrepocty.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                End Try
                ' Reloads the grid so the new document numbers appear.
                RefreshGrid()
            End If
        End Using


    End Sub


    Public Class VyberUzivatelHelper : Inherits ToolbarCheckedComboHelper
        Protected Overrides Property PrazdnyText As String = "Všetci používatelia"
        Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub


        Public Overrides Sub NastavCriteria()
            MyBase.NastavCriteria()
            Dim lcrWithoutValue As DevExpress.Data.Filtering.CriteriaOperator = Nothing

            ' A Nothing key comes from the "Nezadaný používateľ" entry, whose Tag is Nothing, and
            ' selects rows with no Generoval.
            For Each lValue In VybraneKluce
                If lValue Is Nothing Then
                    lcrWithoutValue = DevExpress.Data.Filtering.CriteriaOperator.Parse("isnull(Generoval)")
                End If
            Next

            ' With only that entry checked the In part is dropped; Or then ignores the Nothing
            ' operand, e.g. keys {Nothing, 5} give isnull(Generoval) Or Oid In, keys {5} give just
            ' the In.
            If VybraneKluce.Count = 1 And lcrWithoutValue IsNot Nothing Then
                CriteriaVyber = Nothing
            Else
                CriteriaVyber = New DevExpress.Data.Filtering.InOperator("Generoval.Oid", VybraneKluce)
            End If
            CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Or(lcrWithoutValue, CriteriaVyber)

        End Sub

        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            Dim lPolozka As DevExpress.XtraEditors.Controls.CheckedListBoxItem

            Dim query = New XPQuery(Of tDennik)(Panel.Uow)
            ' One entry per distinct non-null generating user, as Oid and LoginMeno.
            Dim lZoznam = (From den In query Where den.Generoval IsNot Nothing Group By den.Generoval, den.Generoval.LoginMeno Into hsg = Group Select Generoval.Oid, Generoval.LoginMeno).ToList

            lPolozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            lPolozka.Value = "Nezadaný používateľ"
            lPolozka.Tag = Nothing
            Zoznam.Add(lPolozka)

            For Each lRiadok In lZoznam.OrderBy(Function(x) x.LoginMeno)
                lPolozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
                lPolozka.Value = lRiadok.LoginMeno
                lPolozka.Tag = lRiadok.Oid
                Zoznam.Add(lPolozka)
            Next

            ' Count 1 means no journal row has a generating user, so the current user is offered
            ' as a choice.
            If Zoznam.Count = 1 Then
                Dim lAplikaciaData As AplikaciaDataEcosun = Panel.oAplikaciaData
                lPolozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
                lPolozka.Value = lAplikaciaData.AktualnyUzivatel.LoginMeno
                lPolozka.Tag = lAplikaciaData.AktualnyUzivatel.Oid
                Zoznam.Add(lPolozka)
            End If


        End Sub

        Public Overrides Sub Nacitaj()
            Dim lAplikaciaData As AplikaciaDataEcosun = Panel.oAplikaciaData

            ' In batch mode with GenDavNaUzivatela set, only the current user is checked and the
            ' base loading is skipped.
            If CType(Panel, uPanelGridDennik).Davka And lAplikaciaData.Nastavenia.GlobalPu.GenDavNaUzivatela Then
                ZapniPolozku(lAplikaciaData.AktualnyUzivatel.Oid)
                Exit Sub
            End If

            MyBase.Nacitaj()
        End Sub

    End Class


End Class


End Namespace
