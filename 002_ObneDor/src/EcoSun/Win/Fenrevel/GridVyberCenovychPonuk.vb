' Lets the user pick master documents of type tDokladCP and their items in two linked checkbox
' grids. The master grid lists only the documents matching the criteria given to the constructor,
' read through the supplied unit of work, and the child grid shows the "Polozky" items of the
' current master row. Checking or unchecking a master row sets VyberTemp on all of that document's
' items. Changing the item selection checks or unchecks the focused master row. The
' NerobSelectZmenu flag keeps these two handlers from setting each other off.
Imports DevExpress.Data.Filtering
Imports DevExpress.Office.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base.ExtensionsString
Imports ObneDor.Fw.Base.ConversionSun
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class GridVyberCenovychPonuk
    Inherits Fw.Win.bXtraForm

    Private lTyp As eTpoh
    Private lUow As UnitOfWorkEcoSun
    Private lCriteria As CriteriaOperator
    Private lTextNadpisu As String
    Private lEditacnyStyl As Fw.Win.EditMod
    Private lDokladFaktury As tDoklad
    ''' <summary>
    ''' True while one selection handler is running, so a selection event raised by its own changes
    ''' is ignored.
    ''' </summary>
    Private NerobSelectZmenu As Boolean = False

    Public Sub New(pZdrojUOW As Fw.Data.UnitOfWorkSun,
                   pAplikaciaWin As Fw.Win.AplikaciaWin,
                   pCriteria As CriteriaOperator,
                   pTextNadpisu As String,
                   pEditacnyStyl As Fw.Win.EditMod,
                   pDoklad As tDoklad)
        MyBase.New(pAplikaciaWin)

        InitializeComponent()

        UPanelGridCenovePonuky.NerobSelectedRow = True

        'inicializacny cast'
        Me.RezimFormu = Fw.Win.eFormRezim.Prehliadanie

        ' DirectCast fails with an InvalidCastException if the unit of work passed in is not a
        ' UnitOfWorkEcoSun.
        lUow = DirectCast(pZdrojUOW, UnitOfWorkEcoSun)
        lCriteria = pCriteria
        lTextNadpisu = pTextNadpisu
        lEditacnyStyl = pEditacnyStyl

        lDokladFaktury = pDoklad
    End Sub

    Private Sub GridVyberDodacichListov_Load(sender As Object, e As EventArgs) Handles Me.Load
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub

        UPanelGridCenovePonuky.BarButtonItemVyber1.Caption = "Vybrať označené"

        UPanelGridCenovePonuky.RokVisible = True
        UPanelGridCenovePonuky.Rezim = Fw.Win.ePanelRezim.Prehliadanie
        Dim lZdrojDataCP As Fw.Data.XPServerCollectionSourceSun = Nothing

        UrobNadpisRot(Me.Text, True)

        ' Built on the form's unit of work with lCriteria, so only matching tDokladCP records are
        ' loaded.
        lZdrojDataCP = New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(tDokladCP), lCriteria, False)
        UPanelGridCenovePonuky.InitAsParent(lZdrojDataCP, GetType(EditCP), AplikaciaWin, False, False)

        ' The custom caption replaces the title only when one was given; otherwise the title set
        ' just above is kept.
        If Not lTextNadpisu.IsEmpty Then Me.Text = lTextNadpisu

        UPanelGridCenovePonuky.VyberPreImport = True
        UPanelGridCenovePonuky.NerobSelectedRow = True
        UPanelGridCenovePonuky.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        UPanelGridCenovePonuky.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.False
        ' With this off, clicking a cell outside the checkbox column leaves the checked rows as
        ' they are.
        UPanelGridCenovePonuky.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
        UPanelGridCenovePonuky.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30

        '' ''Položky'''
        UPanelGridPolCenovePonuky.Rezim = Fw.Win.ePanelRezim.Prehliadanie
        UPanelGridPolCenovePonuky.VyberPreImport = True
        UPanelGridPolCenovePonuky.ZakazEdit = True
        ' Binds the item grid to the "Polozky" collection of the parent's current row, so the
        ' parent must already be initialised.
        UPanelGridPolCenovePonuky.InitAsChildPanel(UPanelGridCenovePonuky, "Polozky", GetType(EditPolCP), AplikaciaWin, False, False)

        UPanelGridPolCenovePonuky.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        UPanelGridPolCenovePonuky.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
        UPanelGridPolCenovePonuky.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        UPanelGridPolCenovePonuky.NerobSelectedRow = True

        UPanelGridCenovePonuky.GridView.FocusedColumn = UPanelGridCenovePonuky.GridView.GetVisibleColumn(0)
        UPanelGridCenovePonuky.GridControl.Select()
    End Sub

    Private Sub UPanelGridVE_Selectovanie(oznacil As Boolean) Handles UPanelGridCenovePonuky.Selectovanie
        'ak je vnutorny select menu tak nezobrazi vnutorny select
        If NerobSelectZmenu = True Then Exit Sub
        ' Set before anything changes, because refreshing the item grid can raise its Selectovanie
        ' event, which would select or unselect the master row again.
        NerobSelectZmenu = True
        If UPanelGridCenovePonuky?.EditDoklad IsNot Nothing Then
            Dim lDoklad As tDokladCPCD = UPanelGridCenovePonuky.EditDoklad
            If lDoklad.PolozkyBase.Count > 0 Then
                ' Every item gets the same flag as the master row; a document with no items is
                ' skipped.
                For Each lPol As tPol In lDoklad.PolozkyBase
                    lPol.VyberTemp = oznacil
                Next
            End If
        End If

        ' Runs even when no document is being edited, so the item grid always shows the current
        ' VyberTemp values.
        UPanelGridPolCenovePonuky.uGridkontrol_RefreshDataFromParent()
        NerobSelectZmenu = False
    End Sub

    Private Sub UPanelGridPol_Selectovanie(maOznaceneKolko As Integer) Handles UPanelGridPolCenovePonuky.Selectovanie
        If NerobSelectZmenu = True Then Exit Sub
        NerobSelectZmenu = True

        ' For example, with 2 items checked the focused master row is selected, and with 0 it is
        ' unselected.
        If maOznaceneKolko > 0 Then
            UPanelGridCenovePonuky.GridView.SelectRow(UPanelGridCenovePonuky.GridView.FocusedRowHandle)
        Else
            UPanelGridCenovePonuky.GridView.UnselectRow(UPanelGridCenovePonuky.GridView.FocusedRowHandle)
        End If

        NerobSelectZmenu = False
    End Sub

    Private Sub GridVyberCenovychPonuk_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Clears any row selection that loading left behind, so the form opens with no row
        ' checked.
        UPanelGridCenovePonuky.GridView.ClearSelection()
    End Sub

End Class
End Namespace
