' Grid panel for tOdpisovanyMajetok records that adds actions on top of uPanelGrid. Recalculation,
' started from the toolbar or with F6, goes through Napocet: it gets a collection from
' DajOznacene, calls PrepocetOdpisov on each record while updating progress, then refreshes the
' grid. ZamkniOdpisy sets or clears lock flags on each chosen record's yearly and monthly child
' rows, up to or from a period picked in a dialog, then commits the unit of work. PoInit wires a
' checkbox filter on Vyradeny, and the vehicle button edits the focused record's tMotoroveVozidlo.
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu
Public Class uPanelGridOdpisovanyMajetok
    Inherits uPanelGrid


    Sub New()
        MyBase.New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        If Systemove.IsDesignMode = True Then
            Exit Sub
        End If
        PridajPolozkyNaHlavnyBar(BarActions, 8)
        ' Outside developer mode the two extra recalculation buttons are hidden, so only
        ' BarButtonNapocet and F6 start a recalculation.
        If Systemove.VyvojarskyMod = False Then
            BarButtonItemPrepocet2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemPrepocet27823.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub

    Public Overrides Sub PoInit()
        BarButtonItemHromadnaZmena.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        ' The helper is kept in VyberVyradene and is bound to BarEditItemVyradene, whose check
        ' state decides the grid criteria through NastavCriteria below.
        VyberVyradene = New VyberVyradeneHelper(Me, BarEditItemVyradene)
        MyBase.PoInit()
    End Sub

    Public Class VyberVyradeneHelper
        Inherits ToolbarCheckEditHelper

        Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub

        Overrides Sub NastavCriteria(ByVal check As Boolean)
            MyBase.NastavCriteria(check)
            ' Ticked means no extra filter, so all rows show. Unticked filters on Vyradeny =
            ' False, so only rows whose Vyradeny is false stay visible.
            If check = True Then
                CriteriaVyber = Nothing
            Else
                CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "Vyradeny"), False)
            End If
        End Sub

    End Class

    Public VyberVyradene As VyberVyradeneHelper

    Private Sub BarButtonNapocetDPH_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonNapocet.ItemClick
        Napocet()
    End Sub

    Private Sub BarButtonItemPrepocet2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrepocet2.ItemClick
        Napocet(False, True)
    End Sub

    ''' <summary>
    ''' True only while the BarButtonItemPrepocet27823 handler runs Napocet. Napocet copies it onto
    ''' each record, and every other caller sees False.
    ''' </summary>
    Private PrepocetMano_27_8_2023 As Boolean
    Private Sub BarButtonItemPrepocet27823_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrepocet27823.ItemClick
        PrepocetMano_27_8_2023 = True
        Napocet()
        PrepocetMano_27_8_2023 = False
    End Sub

    ''' <summary>
    ''' The kontrola argument is accepted but not read. Only vyvojarsky reaches PrepocetOdpisov, and
    ''' it is True only from BarButtonItemPrepocet2.
    ''' </summary>
    Private Sub Napocet(Optional ByVal kontrola As Boolean = False, Optional ByVal vyvojarsky As Boolean = False)
        Dim Nastav As XPCollectionSun = DajOznacene("Prepočet odpisov", "Prepočítať", Nothing, False, False, True, False, CType(0, eTypVyberu))
        ' Nothing from DajOznacene ends the run before progress or the cursor are touched.
        If Nastav Is Nothing Then
            Exit Sub
        End If
        Dim NastavCount As Integer = Nastav.Count
        ' Progress opens with the record count, is updated once per record, and is closed by the
        ' -3 call after the loop.
        AplikaciaWin.AktualizujProgress("Prepočet odpisov", String.Empty, NastavCount.ToString, -1, False, False)
        Me.Cursor = Cursors.WaitCursor
        Dim i As Integer
        For Each oRow In Nastav
            Dim zaznam As tOdpisovanyMajetok = CType(oRow, tOdpisovanyMajetok)
            i += 1
            ' With 5 records, the second pass shows "Prepočet karty 2/5".
            AplikaciaWin.AktualizujProgress($"Prepočet karty {i}/{NastavCount}", String.Empty, String.Empty, i, False, False)
            zaznam.PrepocetMano_27_8_2023 = PrepocetMano_27_8_2023
            zaznam.PrepocetOdpisov(0, vyvojarsky)
            ' A record's error message is shown as a warning and the loop goes on with the next
            ' record, so one failure does not stop the others.
            If zaznam.ChybovaSprava.IsNotEmpty Then
                Info.Vystraha("Chyba prepočtu odpisov:", zaznam.ChybovaSprava)
            End If
        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        ' The grid is refreshed only after all records are processed.
        RefreshGrid()
        Me.Cursor = Cursors.Default
    End Sub

    Protected Overrides Sub OnFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
        MyBase.OnFocusedRowChanged(sender, e)
        AktualizujMenu()
    End Sub

    Overrides Sub HromadnaZmena()
        Dim okno As New HromadnaZmenaData(Me)
        okno.ShowDialog()
    End Sub

    Private Sub AktualizujMenu()
    End Sub

    Overrides Sub SetRowStyle()
    End Sub

    Private Sub uPanelGridUctZav_ZmenaGriduZEditFormu(EditForm As _frmEditDetail, PanelGrid As uPanelGrid, EditObject As XPObjectObneDor, EditObjektCommited As Boolean, SaveStatus As eSaveStatus) Handles Me.ZmenaGriduZEditFormu
    End Sub

    Private Sub BarButtonItemNapocetKontrola_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Napocet(True)
    End Sub

    ''' <summary>
    ''' F6 with no Ctrl, Alt or Shift starts the same recalculation as the toolbar. Any modifier
    ''' makes the key do nothing here.
    ''' </summary>
    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        If e.Control = True Or e.Alt = True Or e.Shift = True Then
            Exit Sub
        End If
        Select Case e.KeyCode
            Case Keys.F6
                Napocet(True)
        End Select

    End Sub

    Private Sub BarButtonItemZamknutOdpisy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZamknutOdpisy.ItemClick
        ZamkniOdpisy(True)
    End Sub

    Private Sub BarButtonItemOdomknutOdpisy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOdomknutOdpisy.ItemClick
        ZamkniOdpisy(False)
    End Sub

    Private Sub ZamkniOdpisy(ByVal zamkni As Boolean)
        Dim nazovVyberu As String = "Zamknúť odpisy po zadané obdobie"
        If zamkni = False Then
            nazovVyberu = "Odomknúť odpisy od zadaného obdobia"
        End If

        Dim vyberObdobieRok As New FormVyberObdobieRok(oAplikaciaWin, ParentForm, "", nazovVyberu, True)
        If vyberObdobieRok.ShowDialogSun(Me) <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' vyber zaznamov
        Dim Nastav As XPCollectionSun
        Dim selected As Integer = GridView.GetSelectedRows.Length
        ' Typ výberu 1 loads every tOdpisovanyMajetok with OznacX = "X" from Uow. Otherwise the
        ' grid's selected rows are used, or the focused row alone when nothing is selected.
        If CInt(vyberObdobieRok.BLookUpEditTypVyberu.EditValue) = 1 Then 'all
            Nastav = New XPCollectionSun(Uow, GetType(tOdpisovanyMajetok), DevExpress.Data.Filtering.CriteriaOperator.Parse("OznacX=?", "X"))
            If Nastav.Count > 0 Then
                selected = Nastav.Count
            End If
        Else
            Nastav = New XPCollectionSun(Uow, GetType(tOdpisovanyMajetok), False)
            If selected = 0 Then ' zaznam v ktorom som je
                Nastav.Add(CType(GridView.GetRow(GridView.FocusedRowHandle), tOdpisovanyMajetok))
                selected = 1
            Else
                Dim lRows() As Integer = GridView.GetSelectedRows
                For Each lRowHandle As Integer In lRows
                    Nastav.Add(CType(GridView.GetRow(lRowHandle), tOdpisovanyMajetok))
                Next
                selected = Nastav.Count
            End If
        End If

        ' An empty set restores the cursor and shows a message, so nothing is changed or
        ' committed.
        If Nastav.Count = 0 Then
            Me.Cursor = Cursors.Default
            Info.Zakaz("Žiadne záznamy nie sú označené")
            Exit Sub
        End If


        Dim rok As Integer
        Dim mesiac As Integer
        ' For a calendar year the period comes from the dialog's year and month editors. Otherwise
        ' it comes from the dialog's rok and mesiac fields.
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            rok = CInt(vyberObdobieRok.BCalcEditRok.EditValue)
            mesiac = CInt(vyberObdobieRok.bLookUpEditObdobie.EditValue)
        Else
            rok = vyberObdobieRok.rok
            mesiac = vyberObdobieRok.mesiac
        End If

        For Each oodm As tOdpisovanyMajetok In Nastav
            ' Locking is inclusive up to the period. With rok R and mesiac 6, yearly rows with Rok
            ' up to R get ZamknutyDanovy. Monthly rows from earlier years, and months 1 to 6 of R,
            ' get ZamknutyUctovny, while month 7 of R stays as it is.
            If zamkni Then
                For Each omr As tOdpisRocnyMajetok In oodm.OdpisyRocne.Cast(Of tOdpisRocnyMajetok).Where(Function(x) x.Rok <= rok)
                    omr.ZamknutyDanovy = True
                Next
                For Each omm As tOdpisMesacnyMajetok In oodm.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok).Where(Function(x) x.Rok < rok Or (x.Rok = rok And x.Mesiac <= mesiac))
                    omm.ZamknutyUctovny = True
                Next
            Else
                ' Unlocking is inclusive from the period onward. With rok R and mesiac 6, yearly
                ' rows from R on and monthly rows from month 6 of R on are cleared, while month 5
                ' of R stays locked.
                For Each omr As tOdpisRocnyMajetok In oodm.OdpisyRocne.Cast(Of tOdpisRocnyMajetok).Where(Function(x) x.Rok >= rok)
                    omr.ZamknutyDanovy = False
                Next
                For Each omm As tOdpisMesacnyMajetok In oodm.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok).Where(Function(x) x.Rok > rok Or (x.Rok = rok And x.Mesiac >= mesiac))
                    omm.ZamknutyUctovny = False
                Next
            End If
        Next
        ' All flag changes across all records are committed together in one CommitChanges on Uow
        ' before the grid is refreshed.
        Uow.CommitChanges()
        Me.Cursor = Cursors.Default
        RefreshGrid()
    End Sub

    Private Sub BarButtonItemVozidlo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVozidlo.ItemClick
        ' With no focused record, or a record without a vehicle, the button does nothing.
        If FocusedObject Is Nothing Then
            Exit Sub
        End If

        Dim zaznam As tOdpisovanyMajetok = CType(FocusedObject, tOdpisovanyMajetok)
        Dim vozidlo As tMotoroveVozidlo = zaznam.Vozidlo
        If vozidlo Is Nothing Then
            Exit Sub
        End If
        Dim pars As New EditDetailParametre
        pars.AplikaciaWin = oAplikaciaWin
        pars.EditMod = EditMod.Edit
        pars.EditObject = vozidlo
        pars.EditObjectType = GetType(tMotoroveVozidlo)
        ' The asset record is passed as ParentObject of the vehicle edit dialog, which opens in
        ' Edit mode.
        pars.ParentObject = zaznam
        Dim editVozidlo As New EditVozidlo(pars)
        editVozidlo.ShowDialogSun(Me)

    End Sub

End Class
End Namespace
