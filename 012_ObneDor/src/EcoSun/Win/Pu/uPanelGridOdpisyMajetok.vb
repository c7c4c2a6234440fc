' Shows an asset's depreciation records in a grid, in one of two modes chosen by MesacneOdpisy:
' monthly accounting records (tOdpisMesacnyMajetok) or yearly tax records (tOdpisRocnyMajetok).
' Editing starts forbidden and is re-enabled per focused row by its manual flag, or for every row
' by the manual-adjustment check item. Lock and unlock actions walk all records of the focused
' record's Karta, set the lock flag on those before or after the focused Polozka, then commit the
' unit of work. PoInit reads the mode to hide buttons and set captions, so MesacneOdpisy must be
' set before PoInit runs.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid

Namespace EcoSun.Win.Pu
Public Class uPanelGridOdpisyMajetok
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' Callers pick this or FocusedMesacnyOdpis according to MesacneOdpisy, because the focused row
    ''' holds one record type or the other.
    ''' </summary>
    Private Function FocusedRocnyOdpis() As tOdpisRocnyMajetok
        Return FocusedObject()
    End Function
    Private Function FocusedMesacnyOdpis() As tOdpisMesacnyMajetok
        Return FocusedObject()
    End Function

    ''' <summary>
    ''' Backing field for the mode flag. False means yearly tax records and True means monthly
    ''' accounting records.
    ''' </summary>
    Private _MesacneOdpisy As Boolean
    Public Property MesacneOdpisy As Boolean
        Get
            Return _MesacneOdpisy
        End Get
        Set(value As Boolean)
            _MesacneOdpisy = value
        End Set
    End Property
    ''' <summary>
    ''' Outside design mode the BarActions items are added to the main bar at position 5. The panel
    ''' always starts read-only.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        If Not Systemove.IsDesignMode Then
            PridajPolozkyNaHlavnyBar(BarActions, 5)
        End If
        Me.ZakazEdit = True
    End Sub
    ''' <summary>
    ''' In monthly mode the recalculation button is hidden. In yearly mode the Kontacia button is
    ''' hidden. Both of those actions cast the focused row to the type of the mode that keeps them
    ''' visible.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        If MesacneOdpisy Then
            BarButtonNapocet.Visibility = BarItemVisibility.Never
            BarCheckItemManualnaUprava.Caption = "Povoliť manuálnu úpravu účtovných odpisov"
            BarButtonItemZamknut.Caption = "Zamknúť účtovné odpisy po aktuálny rok a mesiac"
            BarButtonItemOdomknut.Caption = "Odomknúť účtovné odpisy od aktuálneho roka a mesiaca"
        Else
            BarCheckItemManualnaUprava.Caption = "Povoliť manuálnu úpravu daňových odpisov"
            BarButtonItemZamknut.Caption = "Zamknúť daňové odpisy po aktuálny rok"
            BarButtonItemOdomknut.Caption = "Odomknúť daňové odpisy od aktuálneho roka"
            BarButtonItemKontacia.Visibility = BarItemVisibility.Never
        End If
    End Sub

    Private Sub BarButtonNapocetDPH_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonNapocet.ItemClick
        Napocet()
    End Sub
    ''' <summary>
    ''' Recalculates the focused record's Karta from the focused year after the user confirms.
    ''' Afterwards any non-empty ChybovaSprava on the Karta is shown as a warning, and the wait
    ''' cursor is reset.
    ''' </summary>
    Private Sub Napocet(Optional kontrola As Boolean = False)
        If FocusedObject() Is Nothing Then Return
        If Info.Yn(String.Format("Spustiť prepočet od roku {0}?", FocusedRocnyOdpis().Rok)) Then
            Cursor = Cursors.WaitCursor
            FocusedRocnyOdpis().Karta.PrepocetOdpisov(FocusedRocnyOdpis().Rok, False)
            If FocusedRocnyOdpis().Karta.ChybovaSprava.IsNotEmpty Then
                Info.Vystraha("Chyba prepočtu odpisov:", FocusedRocnyOdpis().Karta.ChybovaSprava)
            End If
            Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Edit permission depends on the focused row, so it is recomputed on every focus change.
    ''' </summary>
    Protected Overrides Sub OnFocusedRowChanged(sender As Object, e As Views.Base.FocusedRowChangedEventArgs)
        MyBase.OnFocusedRowChanged(sender, e)
        AktualizujMenu()
    End Sub

    ''' <summary>
    ''' With no row focused, editing is switched off. While the manual-adjustment item is checked,
    ''' the state it set is left alone. Otherwise editing follows the row's manual flag. For
    ''' example, a yearly row with ManualnyDanovy True gives PovolitEdit(True), so ZakazEdit becomes
    ''' False.
    ''' </summary>
    Private Sub AktualizujMenu()
        If FocusedObject() Is Nothing Then
            PovolitEdit(False)
            Return
        End If
        If BarCheckItemManualnaUprava.Checked Then
            Return
        End If
        If MesacneOdpisy Then
            PovolitEdit(FocusedMesacnyOdpis().ManualnyUctovny)
        Else
            PovolitEdit(FocusedRocnyOdpis().ManualnyDanovy)
        End If
    End Sub

    Public Overrides Sub SetRowStyle()

    End Sub
    Private Sub uPanelGridUctZav_ZmenaGriduZEditFormu(ByVal EditForm As System.Windows.Forms.Form, ByVal PanelGrid As ObneDor.Fw.Win.uPanelGrid, ByVal EditObject As ObneDor.Fw.Data.XPObjectObneDor, ByVal EditObjektCommited As Boolean, ByVal SaveStatus As ObneDor.Fw.Win.eSaveStatus) Handles MyBase.ZmenaGriduZEditFormu
    End Sub

    Private Sub BarButtonItemNapocetKontrola_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Napocet(True)
    End Sub

    ''' <summary>
    ''' Ctrl+F6 with neither Alt nor Shift runs the recalculation, in yearly mode only. This matches
    ''' the recalculation button, which is hidden in monthly mode.
    ''' </summary>
    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        If e.Control AndAlso Not e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F6
                    If Not MesacneOdpisy Then
                        Napocet(True)
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Checking the item allows editing for every row. Unchecking it forbids editing even on a
    ''' manual row, until the next focus change runs AktualizujMenu again.
    ''' </summary>
    Private Sub BarCheckItemManualnaUprava_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarCheckItemManualnaUprava.CheckedChanged
        Dim checked As Boolean = BarCheckItemManualnaUprava.Checked
        PovolitEdit(checked)
    End Sub
    ''' <summary>
    ''' ZakazEdit is the inverse of the flag. The same flag is passed on to PovolitEditTlacitka so
    ''' the edit buttons stay in step.
    ''' </summary>
    Private Sub PovolitEdit(checked As Boolean)
        Me.ZakazEdit = Not checked
        PovolitEditTlacitka(checked)
    End Sub
    Private Sub uPanelGridRocneOdpisyMajetok_PredEditForm(ByVal EditMod As ObneDor.Fw.Win.EditMod, ByRef nespusti As Boolean) Handles MyBase.PredEditForm
    End Sub
    ''' <summary>
    ''' Colours the text of whole rows whose manual flag for the current mode is set.
    ''' UzJeConditionExpresion returns any existing condition with the same expression and column.
    ''' In that case only its colour is refreshed, so repeated calls do not stack duplicate
    ''' conditions.
    ''' </summary>
    Public Sub ZvyraznitManualne()
        Dim stav As String
        Dim Column As GridColumn
        If MesacneOdpisy Then
            Column = GridView.Columns("ManualnyUctovny")
            stav = "ManualnyUctovny=true"
        Else
            Column = GridView.Columns("ManualnyDanovy")
            stav = "ManualnyDanovy=true"
        End If
        Dim fcc As DevExpress.XtraGrid.StyleFormatCondition = UzJeConditionExpresion(stav, Column)
        If fcc IsNot Nothing Then
            fcc.Appearance.ForeColor = SpolFun.ColorZapornyStav(Me)
        Else
            fcc = New DevExpress.XtraGrid.StyleFormatCondition()
            fcc.ApplyToRow = True
            fcc.Appearance.ForeColor = SpolFun.ColorZapornyStav(Me)
            fcc.Appearance.Options.UseForeColor = True
            fcc.Column = Column
            fcc.Condition = FormatConditionEnum.Expression
            fcc.Expression = stav
            Me.GridView.FormatConditions.Add(fcc)
        End If
    End Sub

    ''' <summary>
    ''' Works like ZvyraznitManualne but on the lock flag, and sets the row background colour given
    ''' by ColorZamknute.
    ''' </summary>
    Public Sub ZvyraznitZamknute()
        Dim stav As String
        Dim Column As GridColumn
        If MesacneOdpisy Then
            Column = GridView.Columns("ZamknutyUctovny")
            stav = "ZamknutyUctovny=true"
        Else
            Column = GridView.Columns("ZamknutyDanovy")
            stav = "ZamknutyDanovy=true"
        End If
        Dim fcc As DevExpress.XtraGrid.StyleFormatCondition = UzJeConditionExpresion(stav, Column)
        If fcc IsNot Nothing Then
            fcc.Appearance.BackColor = ColorZamknute(Me)
        Else
            fcc = New DevExpress.XtraGrid.StyleFormatCondition()
            fcc.ApplyToRow = True
            fcc.Appearance.BackColor = ColorZamknute(Me)
            fcc.Appearance.Options.UseBackColor = True
            fcc.Column = Column
            fcc.Condition = FormatConditionEnum.Expression
            fcc.Expression = stav
            Me.GridView.FormatConditions.Add(fcc)
        End If
    End Sub

    Private Sub uPanelGridRocneOdpisyMajetok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Acts on the selected rows, or on the focused row when none are selected, and returns if
    ''' there are none. Each row is cast to the record type of the current mode. All the changes are
    ''' saved by a single commit after the loop.
    ''' </summary>
    Private Sub BarButtonItemZrusitManualne_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZrusitManualne.ItemClick
        Dim selectedRows() As Integer = GetSelectedOrFocusedRows()
        If selectedRows Is Nothing Then Return
        If Not Info.Yn("Zrušiť na označených záznamoch príznak manuálne zadaného odpisu?") Then Return
        For Each handle As Integer In selectedRows
            If MesacneOdpisy Then
                CType(GridView.GetRow(handle), tOdpisMesacnyMajetok).ManualnyUctovny = False
            Else
                CType(GridView.GetRow(handle), tOdpisRocnyMajetok).ManualnyDanovy = False
            End If
        Next
        Uow.CommitChanges()
    End Sub
    Private Sub BarButtonItemZamknut_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZamknut.ItemClick
        ZamkniOdpisy()
    End Sub

    Private Sub BarButtonItemOdomknut_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOdomknut.ItemClick
        OdomkniOdpisy()
    End Sub

    ''' <summary>
    ''' Unlocks every record of the same Karta whose Polozka is greater than or equal to the focused
    ''' one. For example, with focused Polozka 3 and records 1 to 5, records 3, 4 and 5 are
    ''' unlocked. The change is committed only after the user confirms.
    ''' </summary>
    Private Sub OdomkniOdpisy()
        If FocusedObject() Is Nothing Then Return
        Dim s As String
        If MesacneOdpisy Then
            s = String.Format("Odomknúť záznamy odpisov od {0}/{1}", FocusedMesacnyOdpis().Rok, FocusedMesacnyOdpis().Mesiac)
        Else
            s = String.Format("Odomknúť záznamy odpisov od roka {0}", FocusedRocnyOdpis().Rok)
        End If
        If Not Info.Yn(s, "Tieto záznamy nebudú ďalej zahrnuté do prepočtu.") Then Return
        If MesacneOdpisy Then
            For Each Odpis In FocusedMesacnyOdpis().Karta.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok).Where(Function(x) x.Polozka >= FocusedMesacnyOdpis.Polozka)
                Odpis.ZamknutyUctovny = False
            Next
        Else
            For Each Odpis In FocusedRocnyOdpis().Karta.OdpisyRocne.Cast(Of tOdpisRocnyMajetok).Where(Function(x) x.Polozka >= FocusedRocnyOdpis.Polozka)
                Odpis.ZamknutyDanovy = False
            Next
        End If
        Uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Mirror of OdomkniOdpisy: it locks records whose Polozka is less than or equal to the focused
    ''' one. With focused Polozka 3, records 1, 2 and 3 get the lock flag of the current mode.
    ''' </summary>
    Private Sub ZamkniOdpisy()
        If FocusedObject() Is Nothing Then Return
        Dim s As String
        If MesacneOdpisy Then
            s = String.Format("Zamknúť záznamy odpisov po {0}/{1}", FocusedMesacnyOdpis().Rok, FocusedMesacnyOdpis().Mesiac)
        Else
            s = String.Format("Zamknúť záznamy odpisov po rok {0}", FocusedRocnyOdpis().Rok)
        End If
        If Not Info.Yn(s, "Tieto záznamy nebudú ďalej zahrnuté do prepočtu.") Then Return
        If MesacneOdpisy Then
            For Each Odpis In FocusedMesacnyOdpis().Karta.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok).Where(Function(x) x.Polozka <= FocusedMesacnyOdpis.Polozka)
                Odpis.ZamknutyUctovny = True
            Next
        Else
            For Each Odpis In FocusedRocnyOdpis().Karta.OdpisyRocne.Cast(Of tOdpisRocnyMajetok).Where(Function(x) x.Polozka <= FocusedRocnyOdpis.Polozka)
                Odpis.ZamknutyDanovy = True
            Next
        End If
        Uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Picks a grey that stays readable: DimGray when the panel has a dark background, LightGray
    ''' otherwise.
    ''' </summary>
    Private Function ColorZamknute(panel As uPanelGrid) As Color
        If panel.TmavePozadie Then
            Return Color.DimGray
        Else
            Return Color.LightGray
        End If
    End Function

    ''' <summary>
    ''' This button is visible only in monthly mode, so the focused object is cast to the monthly
    ''' type. Its GetKontacie result is shown in a modal GridKontacia dialog.
    ''' </summary>
    Private Sub BarButtonItemKontacia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKontacia.ItemClick
        If FocusedObject() Is Nothing Then Return
        Dim d = New GridKontacia(oAplikaciaWin, FocusedObject(), CType(FocusedObject(), tOdpisMesacnyMajetok).GetKontacie)
        d.ShowDialog()
    End Sub

    ''' <summary>
    ''' In integer columns, zero and any value that is not an Integer (such as an empty cell) are
    ''' displayed blank. For example, 0 shows as "" and 12 keeps its normal text.
    ''' </summary>
    Private Sub GridView_CustomColumnDisplayText(sender As Object, e As Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView.CustomColumnDisplayText
        If e.Column.ColumnType Is GetType(Integer) Then
            Dim val As Object = e.Value
            If TypeOf val Is Integer Then
                If val = 0 Then
                    e.DisplayText = ""
                End If
            Else
                e.DisplayText = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes the focused record to SpolFunES.ServisnaOpravaDokladu, together with the application
    ''' object and this panel. Nothing happens when no row is focused.
    ''' </summary>
    Private Sub BarButtonItemServisnaOprava_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemServisnaOprava.ItemClick
        If FocusedObject() IsNot Nothing Then
            SpolFunES.ServisnaOpravaDokladu(FocusedObject, oAplikaciaWin, Me)
        End If
    End Sub
End Class
End Namespace
