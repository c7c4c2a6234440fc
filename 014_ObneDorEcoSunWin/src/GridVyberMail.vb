' Lets the user pick e-mail entries: on load it binds a filtered, server-side collection of
' tKomunikacneCislo records to the grid panel and switches the panel into a selection-only mode
' with checkbox row selection. The filter comes from the grid parameters passed to the
' constructor.
Imports ObneDor.Fw
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports System.ComponentModel
Imports DevExpress.XtraVerticalGrid
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data.Filtering

Public Class GridVyberMail
    Inherits bXtraFormEcoSun

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)

        ' This call is required by the designer.
        MyBase.New(lAplikaciaWin)

        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        Me.RezimFormu = Fw.Win.eFormRezim.[Insert]
    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        ' Criteria is stored before the form loads because the load handler reads it to filter the
        ' collection.
        Me.Criteria = lGridFormParametre.Criteria
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Criteria As CriteriaOperator = Nothing

    Private KlCol As Fw.Data.XPServerCollectionSourceSun


    Private Sub GridVyberMail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the data binding is skipped in design mode; the panel settings below still apply.
        If Not Fw.Base.Systemove.IsDesignMode Then
            Dim mUow As New UnitOfWorkEcoSun(Me.AplikaciaData)
            KlCol = New Fw.Data.XPServerCollectionSourceSun(mUow, GetType(tKomunikacneCislo), Criteria, False)
            UPanelGridMail.InitAsParent(KlCol, Nothing, AplikaciaWin, False, False)
        End If

        ' Nothing is passed as the editor type, and new, delete, edit and double-click actions are
        ' switched off, so rows can only be chosen.
        UPanelGridMail.NovyDisabled = True
        UPanelGridMail.VymazDisabled = True
        UPanelGridMail.VypniEdit = True
        UPanelGridMail.NechcemNovyDvojklik = True
        UPanelGridMail.NieBaseGridDvojklik = True
        UPanelGridMail.BarButtonItemVyber1.Caption = "Vybrať e-mail"

        Me.UPanelGridMail.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DefaultBoolean.Default
        ' Clicking a row outside the checkbox keeps earlier checked rows selected.
        Me.UPanelGridMail.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
        Me.UPanelGridMail.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30

        Me.UPanelGridMail.GridView.FocusedColumn = Me.UPanelGridMail.GridView.GetVisibleColumn(0)
        Me.UPanelGridMail.GridControl.Select()

    End Sub
End Class
