' Shows a dialog where the user enters, for each item of a production order, how much of it to
' receive from production now. On load, the items grid is set up so that only the quantity column
' can be edited, and each item's quantity is prefilled with what is still left to produce. A
' components child panel and its layout group appear only when the global setting allows it and
' the order is not piece production. The generate button checks the date and that no quantity
' exceeds the remainder before closing with OK. The entered values stay on the order's item
' objects.
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System

Namespace EcoSun.Win.Fenrevel
Public Class VyrobaGenerovatPrijemHVCiastocne

#Region "--- Premenne ---"

    Private ReadOnly VyrobnyPrikaz As tVyrobnyPrikaz
    ''' <summary>
    ''' Holds the time the quantity editor was last entered. DateTime.MinValue means no suppression
    ''' is pending. KeyPress compares against this value.
    ''' </summary>
    Private BolRepositoryEnter As Date = DateTime.MinValue
    Private WithEvents RepositoryStlpecMnozstvo As New bRepositoryItemCalcEdit
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

#End Region 'Premenne

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pVyrobnyPrikaz As tVyrobnyPrikaz)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        If pParentForm IsNot Nothing Then Icon = pParentForm.Icon
        VyrobnyPrikaz = pVyrobnyPrikaz

        ' The option to close the order is shown only for piece-production orders.
        If Not VyrobnyPrikaz.TypKusovaVyroba Then layUzavrietVP.ContentVisible = False
    End Sub

    Private Sub VyrobaGenerovatPrijemHVCiastocne_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Return

        BDateEditDatum.EditValue = Now

        ' The grid offers no new, delete or edit-form actions. Inline editing is switched on
        ' later, in InicializaciaStlpecMnozstvo, for the quantity column.
        PanelGridPolozky.NechcemOznacX = True                      'Bude pracovat ako bCtrlGrid, aj ak bu polia ako uControl
        PanelGridPolozky.NovyDisabled = True
        PanelGridPolozky.VymazDisabled = True
        PanelGridPolozky.VypniEdit = True
        PanelGridPolozky.NechcemNovyDvojklik = True
        PanelGridPolozky.NieBaseGridDvojklik = True
        PanelGridPolozky.ZobrazitBarNadpis = False

        PanelGridPolozky.DC_Postfix = "ciastocne"
        PanelGridPolozky.InitAsParent(VyrobnyPrikaz.PolozkyVP, Nothing, AplikaciaWin, False, False, Nothing)

        ' The condition here must match the one in InicializaciaDesign, or the panel would be set
        ' up but its layout group hidden, or the other way round.
        If ADE.Nastavenia.GlobalOasis.VpKomponentare AndAlso Not VyrobnyPrikaz.TypKusovaVyroba Then
            UPanelGridKomponenty.InitAsChildPanel(PanelGridPolozky, "Komponenty", GetType(EditKartaKomponent), AplikaciaWin,
                                                  False, False)
        End If

        ' Data is filled before the design step, so the quantity column opens showing the
        ' prefilled values.
        InicializaciaData()
        InicializaciaDesign()
    End Sub

    Private Sub InicializaciaData()
        For Each lVypPrikPol As tVyrobnyPrikazPol In VyrobnyPrikaz.PolozkyVP
            ' Defaults to receiving the whole remainder. For example, if 10 are left to produce,
            ' the column starts at 10 and the user lowers it for a partial receipt.
            lVypPrikPol.MnozstvoCiastocne = lVypPrikPol.ZostavaVyrobit
        Next
    End Sub

    Private Sub InicializaciaDesign()
        InicializaciaStlpecMnozstvo()

        If ADE.Nastavenia.GlobalOasis.VpKomponentare AndAlso Not VyrobnyPrikaz.TypKusovaVyroba Then
            SplitterItem1.Visibility = LayoutVisibility.Always
            BTabbedGroupKomponenty.Visibility = LayoutVisibility.Always
        Else
            SplitterItem1.Visibility = LayoutVisibility.Never
            BTabbedGroupKomponenty.Visibility = LayoutVisibility.Never
        End If
    End Sub

    Private Sub InicializaciaStlpecMnozstvo()
        ' If the column is missing, the quantity editor is silently not set up and nothing becomes
        ' editable.
        Dim vColumn As GridColumn = PanelGridPolozky.GridView.Columns("MnozstvoCiastocne")

        If vColumn Is Nothing Then Return

        vColumn.Caption = "Príjem z výroby"
        ' Removing the buttons leaves the calc editor as a plain numeric box, with no dropdown
        ' calculator.
        RepositoryStlpecMnozstvo.Buttons.Clear()
        RepositoryStlpecMnozstvo.Name = "RICE_" & vColumn.FieldName.Replace(".", "_")
        RepositoryStlpecMnozstvo.Appearance.BackColor = Skin.GetFarbaFocusedControl
        vColumn.DisplayFormat.FormatType = FormatType.Numeric
        vColumn.ColumnEdit = RepositoryStlpecMnozstvo
        vColumn.OptionsColumn.AllowEdit = True
        vColumn.OptionsColumn.AllowMove = False
        vColumn.OptionsColumn.AllowShowHide = False
        vColumn.AppearanceHeader.FontStyleDelta = Drawing.FontStyle.Bold
        vColumn.AppearanceCell.FontStyleDelta = Drawing.FontStyle.Bold
        vColumn.AppearanceHeader.Options.UseFont = True
        vColumn.AppearanceCell.Options.UseFont = True
        PanelGridPolozky.GridView.OptionsBehavior.Editable = True
        ' The repository item is registered with the grid control that uses it as a column editor.
        PanelGridPolozky.GridControl.RepositoryItems.Add(RepositoryStlpecMnozstvo)
    End Sub

    Private Sub NastavCervenyFormatGridu()
        PanelGridPolozky.GridView.FormatConditions.Clear()

        If Not ADE.Nastavenia.GlobalOasis.VpMatViUvazovatStav.IsInList(1, 2) Then Return

        Dim formatCondition As New StyleFormatCondition() With {.ApplyToRow = True}

        formatCondition.Appearance.ForeColor = Drawing.Color.Red
        formatCondition.Appearance.Options.UseForeColor = True
        formatCondition.Condition = FormatConditionEnum.Expression
        formatCondition.Expression =
            $"[Mnozstvo] > [SkladKarta.{If(ADE.Nastavenia.GlobalOasis.VpMatViUvazovatStav = 1, "Stav", "DisponibilnyStav")}]"

        PanelGridPolozky.GridView.FormatConditions.Add(formatCondition)
    End Sub

    ''' <summary>
    ''' Gathers every item whose entered quantity is above its remainder. Equal values pass. The
    ''' date is checked first, so a missing date blocks the dialog even when there are quantity
    ''' errors. All quantity errors are then shown together in one list dialog, with n3 formatting:
    ''' a remainder of 5 and an entry of 7 appear as 5.000 and 7.000, with separators set by the
    ''' culture.
    ''' </summary>
    Private Function Validacia() As Boolean
        Dim vZoznamChyb As New System.Collections.Generic.List(Of tVyrobnyPrikazPol)

        For Each vVyrPrikPol As tVyrobnyPrikazPol In VyrobnyPrikaz.PolozkyVP
            If vVyrPrikPol.MnozstvoCiastocne > vVyrPrikPol.ZostavaVyrobit Then vZoznamChyb.Add(vVyrPrikPol)
        Next

        If BDateEditDatum.DateTime.IsEmpty Then
            Info.Vystraha("Nie je zadaný dátum!")
            Return False
        End If

        If vZoznamChyb.Count = 0 Then Return True

        Info.ListInicializacia(Text, "Položky s chybným množstvom:", True, Integer.MinValue, Integer.MaxValue)

        For Each vChybnyVypPriPol As tVyrobnyPrikazPol In vZoznamChyb
            Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                                  $"Sklad: ""{vChybnyVypPriPol.SkladKarta.Sklad.Cislo}"", karta: ""{vChybnyVypPriPol.SkladKarta.KatalogCisloNazov}"", zostáva vyrobiť: {vChybnyVypPriPol.ZostavaVyrobit:n3}, zadané: {vChybnyVypPriPol.MnozstvoCiastocne:n3}",
                                  String.Empty)
        Next

        Info.ListShowDialog(False)

        Return False
    End Function

    Private Sub BSimpleButtonGenerovat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovat.Click
        'Generovanie
        If Not Validacia() Then Return
        ' OK is set only after validation passes. The cancel button closes without setting a
        ' result.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub RepositoryStlpecMnozstvo_Enter(sender As Object, e As EventArgs) Handles RepositoryStlpecMnozstvo.Enter
        BolRepositoryEnter = Now
    End Sub

    Private Sub RepositoryStlpecMnozstvo_KeyPress(sender As Object, e As KeyPressEventArgs) _
        Handles RepositoryStlpecMnozstvo.KeyPress
        ' A key pressed within 50 ms of entering the editor is discarded. Resetting to MinValue
        ' makes every later difference huge, so only that first keystroke is dropped. For example,
        ' entering at t and typing at t+20 ms loses the key, while a key at t+80 ms is kept.
        Dim roz As Double = (Now - BolRepositoryEnter).TotalMilliseconds
        If roz < 50 Then
            e.Handled = True
            BolRepositoryEnter = Date.MinValue
        End If
    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) _
        Handles BLayoutControlMain.LayoutUpgrade
        ' Layout upgrades are passed to the shared LayoutUpgradeReset handler.
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub RepositoryStlpecMnozstvo_EditValueChanging(sender As Object, e As ChangingEventArgs) _
        Handles RepositoryStlpecMnozstvo.EditValueChanging
        ' The check runs only when the Rallevik flag is set. It only informs the user and does not
        ' cancel the change, so an excessive value still reaches Validacia, which rejects it on
        ' generate.
        If ADE.SpolocneAppDataEcoSun.Rallevik Then
            Dim lObjekt As tVyrobnyPrikazPol = CType(PanelGridPolozky.GridControl.FocusedView.GetRow(
                CType(PanelGridPolozky.GridControl.FocusedView, GridView).FocusedRowHandle), tVyrobnyPrikazPol)
            ' The new value is converted through its string form to Decimal and compared with the
            ' focused row's remainder.
            If e.NewValue.ToString().ToDecimal() > lObjekt.ZostavaVyrobit Then
                Info.Oznam("Zadané množstvo prevyšuje potrebné množstvo " & lObjekt.ZostavaVyrobit)
            End If
        End If
    End Sub

End Class
End Namespace
