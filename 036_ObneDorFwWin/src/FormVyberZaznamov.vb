' Shows a dialog that lists records of the type `Typ` from the unit of work `Uow`, filtered by
' `Criteria`, and lets the user check several rows. The constructor only stores these arguments.
' `Load` then builds the collection source and sets the panel up for multi-select with check
' boxes. `Shown` runs after `Load` and either checks every row or clears the selection. After
' that, callers read `VybraneZaznamov` to get the chosen records.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class FormVyberZaznamov
    Inherits BXtraForm

    Private Property Uow As UnitOfWorkSun
    Private Property Typ As Type

    Private Property Criteria As DevExpress.Data.Filtering.CriteriaOperator


    Private Property DefaulteZakliknute As Boolean

    ''' <summary>
    ''' Vrati zaznamy zakliknute uzivatelom alebo ONE pokial sa nezapne MULTI panelu
    ''' </summary>
    Public ReadOnly Property VybraneZaznamy As List(Of XPObjectObneDor)
        Get
            Dim listvybraneobjekty As List(Of Object) = UPanelGridVyber.GetObjectsOfSelectedOrFocusedRows()
            ' Each record is cast with DirectCast, so pTyp must be XPObjectObneDor or derive from
            ' it, or reading this property throws InvalidCastException.
            Dim casted As List(Of XPObjectObneDor) = listvybraneobjekty.ConvertAll(Function(x) DirectCast(x, XPObjectObneDor))

            Return casted
        End Get
    End Property


    Public Sub New(pAplikaciaWin As AplikaciaWin, pUow As UnitOfWorkSun, pNadpis As String, pTyp As Type, pCriteria As DevExpress.Data.Filtering.CriteriaOperator, pDefaulteZakliknute As Boolean)
        MyBase.New(pAplikaciaWin)
        '' This call is required by the designer.
        InitializeComponent()

        ' This flag is `True` only from construction until the end of `Load`, where it is set back
        ' to `False` once the panel is configured.
        UPanelGridVyber.NerobSelectedRow = True
        Me.RezimFormu = eFormRezim.Vyber

        Me.Text = pNadpis
        Uow = pUow
        Typ = pTyp
        Criteria = pCriteria
        DefaulteZakliknute = pDefaulteZakliknute
    End Sub

    Private Sub GridVyberDodacichListov_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Skips data setup in the designer, where no unit of work or type has been supplied.
        If Systemove.IsDesignMode Then Exit Sub

        UPanelGridVyber.BarButtonItemVyber1.Caption = "Vybrať označené"

        Dim uSource As New XPServerCollectionSourceSun(Uow, Typ, Me.Criteria, False)

        UPanelGridVyber.InitAsParent(uSource, Nothing, Me.AplikaciaWin)


        ' Sets the same mode again after `InitAsParent`, matching the value from the constructor.
        Me.RezimFormu = eFormRezim.Vyber
        Me.UPanelGridVyber.NerobSelectedRow = False

        UPanelGridVyber.Rezim = ePanelRezim.VyberMulti
        UPanelGridVyber.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        UPanelGridVyber.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.True
        ' With this `False`, clicking a cell outside the check box column keeps the rows already
        ' checked.
        UPanelGridVyber.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
        UPanelGridVyber.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30


        UPanelGridVyber.RokVisible = False
        UPanelGridVyber.SkryZakazSchovajVypniZablokujDisableHide_tlacitkaPanelu(True)
        UPanelGridVyber.ZobrazVyber1Button()

        ' Focuses the first visible column and the grid so the keyboard works at once.
        UPanelGridVyber.GridView.FocusedColumn = UPanelGridVyber.GridView.GetVisibleColumn(0)
        UPanelGridVyber.GridControl.Select()

    End Sub

    Private Sub GridVyberCenovychPonuk_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The choice is made in `Shown` rather than `Load` because the grid is bound by then, so
        ' `SelectAll` acts on the loaded rows.
        If DefaulteZakliknute Then
            UPanelGridVyber.GridView.SelectAll()
        Else
            UPanelGridVyber.GridView.ClearSelection()
        End If

    End Sub

End Class
