' Lists tBiPrehlad records in a grid limited to the switched-on application modules, and lets the
' user add new ones through a NovyBiPrehlad dialog. On load the form sets up its unit of work and
' criteria, wraps them in a collection source and passes that to the panel, with EditBiPrehlad as
' its edit form. A new record needs two panel events in order: PredEditForm runs the dialog and
' keeps the choice in vbi, then PredEditFormCreate passes vbi to the edit form.
' GridVyberBIPrehlady reuses the grid as a check-box picker over a caller's unit of work and
' criteria.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class GridBiPrehlady
    Inherits bXtraFormEcoSun

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.

        InitializeComponent()

        '     Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub
    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles Me.Load

        UrobNadpisRot(My.Resources.BiPrehlady, True)

        ' A unit of work set earlier, as GridVyberBIPrehlady does in its constructor, is kept; a
        ' new one is made only when none was given.
        If (uow Is Nothing) Then uow = New UnitOfWorkEcoSun(Me.AplikaciaData)
        Criteria = GetCriteriaAplikacie(Criteria)
        Dim XPS = New ObneDor.Fw.Data.XPServerCollectionSourceSun(uow, GetType(tBiPrehlad), Criteria, False)

        UPanelGridBI.InitAsParent(XPS, GetType(EditBiPrehlad), AplikaciaWin, False, False)

    End Sub
    ''' <summary>
    ''' Each switched-on module adds an OR clause, and overviews with no module are always added
    ''' too (an overview of no module, BiUser or BiZdruzeny, stores All, 0). The incoming criteria
    ''' is ORed as well, so it widens the list rather than narrowing it.
    ''' </summary>
    Private Function GetCriteriaAplikacie(lCriteria As CriteriaOperator) As CriteriaOperator
        For Each vAplikaciaTyp In AplikaciaDataEcoSun.SpolocneAppData.Moduly.ZapnuteAplikacie()
            lCriteria = CriteriaOperator.Or(lCriteria, CriteriaOperator.Parse("Aplikacia=?", vAplikaciaTyp))
        Next
        lCriteria = CriteriaOperator.Or(lCriteria, CriteriaOperator.Parse("isnull(Aplikacia) Or Aplikacia = ?", eAplikaciaTyp.All))
        Return lCriteria
    End Function


    Private Sub PredEditForm_PredEditForm(EditMod As Fw.Win.EditMod, ByRef nespusti As Boolean) Handles UPanelGridBI.PredEditForm
        ' Clearing first means a cancelled dialog or an edit of an existing record leaves no
        ' choice from an earlier dialog in vbi.
        vbi = Nothing
        If EditMod = Fw.Win.EditMod.editNovy Then
            Dim f = New NovyBiPrehlad(AplikaciaWin)
            If f.ShowDialog = DialogResult.OK Then
                vbi = f.vbi
                nespusti = False
            Else
                ' Cancelling the dialog sets the ByRef flag, which tells the panel the edit form
                ' should not open.
                nespusti = True
            End If


        End If
    End Sub

    Private Sub PredEditForm_PredEditFormCreate(EDP As Fw.Win.EditDetailParametre) Handles UPanelGridBI.PredEditFormCreate

        If EDP.EditMod = ObneDor.Fw.Win.EditMod.editNovy Then
            ' This needs PredEditForm to have stored the dialog's choice for this same new record.
            EDP.PomocnyObjekt = vbi
        End If
    End Sub
    Dim vbi As VybranyBiPrehlad
    Public Prededeny As Boolean = False

    Public uow As UnitOfWorkEcoSun
    Public Criteria As DevExpress.Data.Filtering.CriteriaOperator


End Class
Public Class GridVyberBIPrehlady
    Inherits GridBiPrehlady
    ''' <summary>
    ''' The caller's criteria are still ORed with the module clauses when the base Load runs, so
    ''' they widen the list rather than replace it.
    ''' </summary>
    Public Sub New(lZdrojUOW As UnitOfWorkEcoSun, lAplikaciaWin As AplikaciaWin, lCriteria As DevExpress.Data.Filtering.CriteriaOperator, ltextNadpisu As String)
        MyBase.New(lAplikaciaWin)

        ' The mode is set here and not taken from a GridFormParametre.
        Me.RezimFormu = Fw.Win.eFormRezim.NovyZaznam
        Criteria = lCriteria
        uow = lZdrojUOW
        textNadpisu = ltextNadpisu
        Prededeny = True

        Me.Name = "GridBIVyber"
        Me.Text = My.Resources.BiVyberPrehladov

        Me.UPanelGridBI.DC_Postfix = "BI_Vyber"


    End Sub
    Private textNadpisu As String
    Private NerobSelectZmenu As Boolean = False
    Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Fw.Base.Systemove.IsDesignMode Then Return
        Me.UPanelGridBI.BarButtonItemVyber1.Caption = My.Resources.BiVybratOznacene
        Dim uow = New UnitOfWorkEcoSun(AplikaciaData)


        Me.Text = Me.Text & "(" & textNadpisu & ")"


        UPanelGridBI.NerobSelectedRow = True

        Me.UPanelGridBI.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.False
        ' Check-box row selection lets the user mark several records. The header select-all box is
        ' hidden, and clicking outside a box keeps the existing marks.
        Me.UPanelGridBI.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.UPanelGridBI.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
        Me.UPanelGridBI.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30

    End Sub

    Private Sub GridVyberObjadnavok_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Row 0 is unmarked once the form is shown, so the picker opens with nothing checked.
        Me.UPanelGridBI.GridView.UnselectRow(0)
    End Sub
End Class
