' A grid panel that keeps a toolbar check item matched to the FiltrovatSkoncenePP global setting
' and, when the item is toggled, stores the setting and asks a child panel of type
' uPanelGridPracovnyPomer to refilter with FiltrujPP. The check item is synced from the setting at
' PoInit, on Enter and in the OnNastavFilterPracPomerov handler. Two toolbar actions act on
' tPamKmen records. One opens a selection dialog and then numbers a record whose OSC is 0. The
' other saves every record and commits.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class uPanelGridKmen

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        defVolbaTlacak = 2
        ' Runs after the base init so ChildPanels and uow are ready; if uow.AplikaciaData is
        ' Nothing the check item keeps its current state.
        NastavTlacitkoFiltra()
    End Sub

    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub NastavFilterPracPomerov() Handles Me.OnNastavFilterPracPomerov
        Dim lDetail As uPanelGridPracovnyPomer
        Dim Panely As List(Of ObneDor.Fw.Win.bPanelData) = ChildPanels
        For Each lPanel As bPanelData In Panely
            ' The match is on the exact type, so subclasses of uPanelGridPracovnyPomer are
            ' skipped; only the first match is used.
            If lPanel.GetType Is GetType(uPanelGridPracovnyPomer) Then
                lDetail = CType(lPanel, uPanelGridPracovnyPomer)
                lDetail.FiltrujPP()
                FiltrovatSkoncenePP = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.FiltrovatSkoncenePP
                If FiltrovatSkoncenePP Then
                    ' Changing Checked here can raise CheckedChanged, which writes the same value
                    ' back and calls FiltrujPP once more.
                    BarCheckItemFilterAktivny.Checked = True
                Else
                    BarCheckItemFilterAktivny.Checked = False
                End If
                Exit For
            End If
        Next

    End Sub

    Private Sub uPanelGridKmen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ZakazKopia = True

    End Sub

    Public Overrides Sub PredInit()
        MyBase.PredInit()
        WordWrapStlpce = True
    End Sub

    Private Sub BarButtonItemOsobaNaZamestnanec_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOsobaNaZamestnanec.ItemClick
        Dim UZavated As Integer
        Dim lVyberOsoba As New EditVyberOsoba(Me.oAplikaciaWin, CType(Me, ObneDor.Fw.Win.uPanelGrid))
        lVyberOsoba.ShowDialog()
        ' Picks up one record still at OSC 0 after the dialog closes; if none exists, nothing is
        ' changed.
        Dim novy As tPamKmen = CType(uow.FindObject(GetType(tPamKmen), CriteriaOperator.Parse($"{NameOf(tPamKmen.OSC)}=?", 0)), tPamKmen)
        If novy IsNot Nothing Then
            ' The Max is taken over all tPamKmen records, with no filter. For example, a maximum
            ' of 41 gives the new record 42; if the only record is the one at 0, it gets 1.
            UZavated = CInt(uow.Evaluate(Of tPamKmen)(CriteriaOperator.Parse($"Max({NameOf(tPamKmen.OSC)})"), Nothing))
            UZavated += 1
            novy.OSC = UZavated
            uow.CommitChanges()
            RefreshGrid()
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Info.Cakaj(True, "Aktualizácia osôb podľa zamestnancov")
        Dim lista As New XPCollectionSun(uow, GetType(tPamKmen))
        ' Each record is saved in turn, and all the changes are then written by one commit.
        For Each sprac As tPamKmen In lista
            sprac.Save()
        Next
        uow.CommitChanges()
        Info.Cakaj(False, "Pracujem")
    End Sub

    Private Sub BarCheckItemFilterAktivny_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemFilterAktivny.CheckedChanged
        ' A separate unit of work lets the setting be committed without also committing pending
        ' grid edits held in uow.
        Using undo As New UnitOfWorkEcoSun(uow.AplikaciaData)
            If BarCheckItemFilterAktivny.Checked Then
                CType(undo.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.FiltrovatSkoncenePP = True
            Else
                CType(undo.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.FiltrovatSkoncenePP = False
            End If
            Dim Panely As List(Of ObneDor.Fw.Win.bPanelData) = ChildPanels
            For Each lPanel As bPanelData In Panely
                If lPanel.GetType Is GetType(uPanelGridPracovnyPomer) Then
                    Dim detail1 As uPanelGridPracovnyPomer
                    detail1 = CType(lPanel, uPanelGridPracovnyPomer)
                    detail1.FiltrujPP()
                    Exit For
                End If
            Next
            undo.CommitChanges()
        End Using
        ' Reads the field back through uow after the commit so the panel state follows what was
        ' stored.
        FiltrovatSkoncenePP = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.FiltrovatSkoncenePP
    End Sub

    Private Sub NastavTlacitkoFiltra()
        Dim Panely As List(Of ObneDor.Fw.Win.bPanelData) = ChildPanels
        For Each lPanel As bPanelData In Panely
            If lPanel.GetType Is GetType(uPanelGridPracovnyPomer) Then

                If uow.AplikaciaData IsNot Nothing Then
                    FiltrovatSkoncenePP = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.FiltrovatSkoncenePP
                    If FiltrovatSkoncenePP Then
                        BarCheckItemFilterAktivny.Checked = True
                    Else
                        BarCheckItemFilterAktivny.Checked = False
                    End If
                    Exit For
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Re-syncs each time the panel gets focus, so a setting changed in another panel shows up
    ''' here.
    ''' </summary>
    Private Sub uPanelGridKmen_Enter(sender As Object, e As EventArgs) Handles Me.Enter
        NastavTlacitkoFiltra()
    End Sub
End Class
End Namespace
