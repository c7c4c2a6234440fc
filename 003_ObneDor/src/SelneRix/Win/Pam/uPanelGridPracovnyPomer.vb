' Shows a grid of work contracts inside various parent forms and keeps its filter in step with a
' global setting for hiding ended contracts. FiltrujPP reads that setting. It filters the parent
' panel when the parent form is GridKmenN, then filters this panel, and then restores the saved
' user filter criteria. The filter check item writes the setting through its own unit of work,
' filters again, and commits. NastavTlacitkoFilter sets the check item from the setting when the
' panel initializes and each time it is entered. Deleting a row also deletes its dependent
' notification and wage records.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data

Namespace EcoSun.Win.Pam
Public Class uPanelGridPracovnyPomer
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Toolbar items are added and the default printing choice is set only at run time, not in
        ' the designer.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Me.PridajPolozkyNaHlavnyBar(BarSablony, 10)
            defVolbaTlacak = 0
        End If
    End Sub

    Private Sub BarButtonItemSablonaPracZmluva_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSablonaPracZmluva.ItemClick
        ' Hands printing to the application with the fixed selector 14 and no extra argument.
        oAplikaciaWin.VolajTlacak(Me, 14, Nothing)
    End Sub

    Public Overrides Sub PredInit()
        MyBase.PredInit()
        Me.WordWrapStlpce = True
    End Sub

    Private Sub uPanelGridPracovnyPomer_BeforeDelete(DeleteObject As XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles Me.BeforeDelete
        'Zmazem aj vsetky oznamenia v hŽ pre tŽto pracovny pomer
        Dim os As New XPCollectionSun(Me.Uow, GetType(tPamOznamenieZP), DevExpress.Data.Filtering.CriteriaOperator.Parse("PracPomerOid=?", DeleteObject.Oid))
        Uow.Delete(os)

        '#13343 - Zmazem aj mzdove vymery pre tento pracovný pomer
        Dim vymery As New XPCollectionSun(Me.Uow, GetType(tPamMzdyVypocet), DevExpress.Data.Filtering.CriteriaOperator.Parse("PracPomer.Oid=?", DeleteObject.Oid))
        Uow.Delete(vymery)

    End Sub

    Private Sub uPanelGridPracovnyPomer_Load(sender As Object, e As EventArgs) Handles Me.Load
        ZakazKopia = False

    End Sub

    Private Sub barEditItemSposob1_EditValueChanged(sender As Object, e As EventArgs) Handles barEditItemSposob1.EditValueChanged
        Dim necheamPrFiltre As Boolean = False
        NastavFilterPracovnychPomerov(Me, necheamPrFiltre)
        'pri selectovani osoby doplnim aj originalny podlany filter
        If Not IsNothing(Me.ParentForm) AndAlso TypeOf Me.ParentForm Is GridKmenN Then
            ' Keeps persons with a contract ending after the cutoff date, or with no end date, or
            ' with no contracts at all.
            Dim strFilterTr As String = "[PracovnePomery][[Koniec] > #{0}# Or [Koniec] Is Null] Or [PracovnePomery][].Count() = 0"
            Dim datumFilter As New Date(oAplikaciaData.ROT.AppRok.Rok, oAplikaciaData.ROT.Obdobie, 1)
            ' The cutoff is the first day of the current period, moved back by the configured
            ' number of months. For example, period 3 with a setting of 2 gives January 1 of the
            ' same year, and period 1 with 2 gives November 1 of the previous year.
            datumFilter = datumFilter.AddMonths(-1 * AplikaciaWin.FilterPrePracPomery)
            Dim ss As String = String.Format(strFilterTr, datumFilter.ToString("yyyy-MM-dd"))
            ' This replaces the parent grid's whole fixed filter. The casts assume the parent's
            ' data source is an XPServerCollectionSourceSun.
            CType(CType(CType(Me.ParentForm, GridKmenN).GridPanel.GridView.GridControl.DataSource, XPServerCollectionSourceSun), XPServerCollectionSource).FixedFilterString = ss
            'ak hodnoty v HsUzivatelFilter sa vrati naspat - obnov ich naspat
            PamHsUzivatelFilter.NastavCriteriaKmena(Me.ParentPanel)

        End If
        ' The contract criteria are restored only when this panel is not hosted in either grid
        ' form, or when it is hosted in EditKmen2.
        If (Not TypeOf Me.ParentForm Is GridKmenN AndAlso Not TypeOf Me.ParentForm Is GridPracovnyPomerN) OrElse TypeOf Me.ParentForm Is EditKmen2 Then 'teoreticky viem toto mat aj povkotennem hier : Kmeni, ten je EditKmen
            'ak hodnoty v HsUzivatelFilter sa vrati naspat - obnov ich naspat
            PamHsUzivatelFilter.NastavCriteriaPracovnehoPomeru(Me)
        End If
    End Sub
    Private Sub uPanelGridPracovnyPomer_PoInitPanelu(PanelGrid As uPanelGrid) Handles Me.PoInitPanelu
        FiltrujPP()
        NastavTlacitkoFilter()
    End Sub
    Private Sub NastavTlacitkoFilter()
        ' Without application data, the check item keeps its current state.
        If Uow.AplikaciaData Is Nothing Then Exit Sub
        FiltrovatSkoncenePP = CType(Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam.FiltrovatSkoncenePP
        If FiltrovatSkoncenePP Then
            Me.BarCheckItemFilterAktivny.Checked = True

        Else
            Me.BarCheckItemFilterAktivny.Checked = False

        End If

    End Sub

    Private Sub NastavFilterPracPomerov() Handles Me.OnNastavFilterPracPomerov
        FiltrujPP()
    End Sub
    Public Sub FiltrujPP()
        FiltrovatSkoncenePP = CType(Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam.FiltrovatSkoncenePP
        ' The month count is reloaded only while filtering is on, so otherwise the previous value
        ' remains.
        If FiltrovatSkoncenePP Then PocetMesPreFiltrovaniePP = CType(Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam.PocetMesPreFiltrovaniePP
        'dame filter DP na parenta, vzdy by mal byt - kedze sa odtadial vola - MAL BY - aj ked nema - netusim ci to nieje chyba
        If Not IsNothing(Me.ParentForm) AndAlso TypeOf Me.ParentForm Is GridKmenN Then
            NastavFilterPracovnychPomerov(Me.ParentPanel, False)
            'ak hodnoty v HsUzivatelFilter sa vrati naspat - obnov ich naspat
            PamHsUzivatelFilter.NastavCriteriaKmena(Me.ParentPanel)
        End If
        ' This panel is filtered after the parent, so its criteria are built once the parent's
        ' have been restored.
        NastavFilterPracovnychPomerov(Me, False)
        If (Not TypeOf Me.ParentForm Is GridKmenN AndAlso Not TypeOf Me.ParentForm Is GridPracovnyPomerN) OrElse TypeOf Me.ParentForm Is EditKmen2 Then
            'ak hodnoty v HsUzivatelFilter sa vrati naspat - obnov ich naspat
            PamHsUzivatelFilter.NastavCriteriaPracovnehoPomeru(Me)
        End If
    End Sub


    Private Sub uPanelGridPracovnyPomer_RefreshDataFromParent() Handles Me.RefreshDataFromParent
        'ak hodnoty v HsUzivatelFilter sa vrati naspat - obnov ich naspat
        If TypeOf Me.ParentForm Is GridKmenN OrElse TypeOf Me.ParentForm Is EditKmen2 Then


            PamHsUzivatelFilter.NastavCriteriaPracovnehoPomeru(Me)
        End If

    End Sub

    Private Sub BarButtonItemKREDIT7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKREDIT7.ItemClick
        Dim ws As New MostikWinPamDll
        ws.ExportStravnikovKredit7(oAplikaciaData)

    End Sub

    Private Sub BarCheckItemFilterAktivny_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemFilterAktivny.CheckedChanged
        ' A separate unit of work commits the setting change without committing pending edits in
        ' the panel's Uow.
        Using uowNastavenia As New UnitOfWorkSelneRix(Uow.AplikaciaData)
            If Me.BarCheckItemFilterAktivny.Checked Then
                DirectCast(uowNastavenia.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam.FiltrovatSkoncenePP = True
            Else
                DirectCast(uowNastavenia.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam.FiltrovatSkoncenePP = False
            End If
            ' The filters are applied again before the setting is committed. FiltrujPP reads the
            ' setting from Uow.AplikaciaData, not from uowNastavenia.
            FiltrujPP()
            uowNastavenia.CommitChanges()
        End Using

        ' Syncs the field with the setting as seen through the panel's own Uow after the commit.
        FiltrovatSkoncenePP = CType(Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam.FiltrovatSkoncenePP


    End Sub

    Private Sub uPanelGridPracovnyPomer_Enter(sender As Object, e As EventArgs) Handles Me.Enter
        ' Syncs the check item again on each entry, so a setting changed elsewhere is reflected.
        NastavTlacitkoFilter()
    End Sub

    Public Overrides Sub Tlac(cimTlacim As Integer)
        MyBase.Tlac(cimTlacim)
        ' Reloads the grid after printing, so data changed by printing is shown.
        Me.RefreshGrid()
    End Sub

End Class
End Namespace
