' A dialog where the user picks either a due-date range or a period from a lookup list, then
' confirms with OK. The constructor stores the given unit of work and then fills the period list.
' The two radio-button handlers clear the editors of both modes and show only those of the checked
' one. OK closes with DialogResult OK only when the chosen mode has its values.
Imports ObneDor.Fw.Win

Public Class FormGenUctDavky
    Inherits ObneDor.Fw.Win.bXtraForm

    Private uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun

    Private dataTable As DataTable = Nothing

    Public Sub New(ByVal lAplikaciawin As ObneDor.Fw.Win.AplikaciaWin, ByVal lUow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun)

        MyBase.New(lAplikaciawin)
        uow = lUow
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitValues()
    End Sub

    Private Sub InitValues()
        ' In a calendar year the current month is the preselected period. Otherwise today's date
        ' is mapped to a period of the app year.
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            SpolFun.NastavObdobia(dataTable, BLookUpEditObdobie, DateTime.Now.Month, False)
        Else
            ' Starts as the current ROT period, which is what gets passed on if TryObdobieZDatumu
            ' does not change it.
            Dim lObdobie As Integer = AplikaciaData.ROT.Obdobie
            AplikaciaData.ROT.AppRok.TryObdobieZDatumu(DateTime.Now, lObdobie)
            SpolFun.NastavObdobia(dataTable, BLookUpEditObdobie, lObdobie, False, AplikaciaData.ROT.AppRok)
        End If
        ' Date-range mode is the default, so the period editor starts hidden and all inputs start
        ' empty.
        RadioButtonDatumSplat.Checked = True
        BDateEditDatum1.EditValue = Nothing
        BDateEditDatum2.EditValue = Nothing
        BLookUpEditObdobie.EditValue = Nothing
        BLayoutControlItem2.ContentVisible = False
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        Dim lBDatumy As Boolean = True
        If RadioButtonDatumSplat.Checked Then
            ' An empty date editor yields the default DateTime, so a range missing either end
            ' fails the check.
            If BDateEditDatum1.DateTime = CType(Nothing, DateTime) Or BDateEditDatum2.DateTime = CType(Nothing, DateTime) Then lBDatumy = False
        Else
            If BLookUpEditObdobie.EditValue Is Nothing Then lBDatumy = False
        End If


        If lBDatumy Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Fw.Win.Info.Vystraha("Nesprávne údaje.")
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub RadioButtonDatumSplat_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonDatumSplat.CheckedChanged
        ' Dates are cleared on every switch, so a value entered before switching modes is never
        ' kept.
        If RadioButtonDatumSplat.Checked Then
            BDateEditDatum1.EditValue = Nothing
            BDateEditDatum2.EditValue = Nothing
            BLayoutControlItemLUDatum1.ContentVisible = True
            BLayoutControlItemLUDatum2.ContentVisible = True
            BLayoutControlItemPomlcka2.ContentVisible = True
        Else
            BDateEditDatum1.EditValue = Nothing
            BDateEditDatum2.EditValue = Nothing
            BLayoutControlItemLUDatum1.ContentVisible = False
            BLayoutControlItemLUDatum2.ContentVisible = False
            BLayoutControlItemPomlcka2.ContentVisible = False
        End If
    End Sub

    Private Sub RadioButtonObdobie_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonObdobie.CheckedChanged
        ' The period is cleared on both check and uncheck, so only a period picked in this mode
        ' passes OK.
        If RadioButtonObdobie.Checked Then
            BLookUpEditObdobie.EditValue = Nothing
            BLayoutControlItem2.ContentVisible = True
        Else
            BLookUpEditObdobie.EditValue = Nothing
            BLayoutControlItem2.ContentVisible = False
        End If
    End Sub
End Class
