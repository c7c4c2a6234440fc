' Edit form for one tRallevikPlanVyroby record: a warehouse number, a tKarta lookup, a priority
' and flag, twelve Plan values and twelve read-only VE values. The constructors run InitControls,
' which binds the editors, picks view or edit mode and shades the Plan editors around the parent
' grid's AktualneObdobie. Typing a warehouse number narrows the tKarta lookup to that Sklad.Cislo.
' The chosen tKarta is written to KartaOid on validation. For PrevzatyZApp records, a tKarta
' already used by another record in the same unit of work is refused.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.Xpo
Imports System.Linq.Expressions
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Public Class EditRallevikPlanVyroby
    Inherits _frmEditDetail

    Public Sub New()
        ' In the designer, return before building controls, because InitControls reads EditObjekt
        ' and ParentPanel.
        If Systemove.IsDesignMode Then Return
        InitializeComponent()
        InitControls()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        If Systemove.IsDesignMode Then Return
        InitializeComponent()
        InitControls()
    End Sub

    Public ReadOnly Property EditObjekt As tRallevikPlanVyroby
        Get
            Return CType(MyBase.EditObject, tRallevikPlanVyroby)
        End Get
    End Property


    Private Sub InitControls()
        ' Only new records and PrevzatyZApp records stay editable. Every other saved record opens
        ' in view mode.
        If EditObjekt.Charakter <> tRallevikPlanVyroby.eCharakter.PrevzatyZApp AndAlso Not EditObjekt.NovyZaznam Then
            MyBase.EditMod = EditMod.View
        End If

        BindXpoTextEdit(BTextEditSklad, "SkladCislo")

        ' The lookup lists tKarta rows and stores KartaOid. It shows the warehouse number,
        ' catalogue number and catalogue name columns. BTextEditSklad_EditValueChanged later
        ' narrows it by warehouse.
        BindSearchLookUpEditLinq(BSearchLookUpEditLinqKarta, "KatalogCisloNazov",
            GetQuery(Of tKarta)(), "KartaOid", {"Sklad.Cislo", "Katalog.Cislo", "Katalog.Nazov"},
            600, 0)

        ' The current KartaOid is set directly after binding so the lookup opens on the record's
        ' own tKarta.
        BSearchLookUpEditLinqKarta.EditValue = EditObjekt.KartaOid

        BindXpoCheckEdit(BCheckEditNebrat, "Nebrat")
        BindXpoTextEdit(BCalcEditPriorita, "PrioritaDec")
        BindXpoTextEdit(BCalcEditPCPrioritaOznacene, "PrioritaDecOznacene")
        BindXpoTextEdit(BCalcEditZostavajuciPlan, "ZostavajuciPlan")

        'Aktualne hodnoty plany, VE
        BindXpoTextEdit(BCalcEditPlan01, "Plan01")
        BindXpoTextEdit(BCalcEditPlan02, "Plan02")
        BindXpoTextEdit(BCalcEditPlan03, "Plan03")
        BindXpoTextEdit(BCalcEditPlan04, "Plan04")
        BindXpoTextEdit(BCalcEditPlan05, "Plan05")
        BindXpoTextEdit(BCalcEditPlan06, "Plan06")
        BindXpoTextEdit(BCalcEditPlan07, "Plan07")
        BindXpoTextEdit(BCalcEditPlan08, "Plan08")
        BindXpoTextEdit(BCalcEditPlan09, "Plan09")
        BindXpoTextEdit(BCalcEditPlan10, "Plan10")
        BindXpoTextEdit(BCalcEditPlan11, "Plan11")
        BindXpoTextEdit(BCalcEditPlan12, "Plan12")

        BindXpoTextEdit(BCalcEditVE01, "VE01")
        BindXpoTextEdit(BCalcEditVE02, "VE02")
        BindXpoTextEdit(BCalcEditVE03, "VE03")
        BindXpoTextEdit(BCalcEditVE04, "VE04")
        BindXpoTextEdit(BCalcEditVE05, "VE05")
        BindXpoTextEdit(BCalcEditVE06, "VE06")
        BindXpoTextEdit(BCalcEditVE07, "VE07")
        BindXpoTextEdit(BCalcEditVE08, "VE08")
        BindXpoTextEdit(BCalcEditVE09, "VE09")
        BindXpoTextEdit(BCalcEditVE10, "VE10")
        BindXpoTextEdit(BCalcEditVE11, "VE11")
        BindXpoTextEdit(BCalcEditVE12, "VE12")

        'vypnutie tlač
        BCalcEditVE01.Enabled = False
        BCalcEditVE02.Enabled = False
        BCalcEditVE03.Enabled = False
        BCalcEditVE04.Enabled = False
        BCalcEditVE05.Enabled = False
        BCalcEditVE06.Enabled = False
        BCalcEditVE07.Enabled = False
        BCalcEditVE08.Enabled = False
        BCalcEditVE09.Enabled = False
        BCalcEditVE10.Enabled = False
        BCalcEditVE11.Enabled = False
        BCalcEditVE12.Enabled = False

        InitOznacenieAktualnehoObdobia()

        ' A new record takes its period and year from the grid panel it was opened from. It gets
        ' neither when opened from anywhere else.
        If EditObjekt.NovyZaznam AndAlso TypeOf ParentPanel Is uPanelGridRallevikPlanVyroby Then
            EditObjekt.AktualneObdobie = DirectCast(ParentPanel, uPanelGridRallevikPlanVyroby).AktualneObdobie
            EditObjekt.AktualneObdobieRok = DirectCast(ParentPanel, uPanelGridRallevikPlanVyroby).AktualneObdobieRok
        End If

        ' Focus starts in the warehouse field, whose value filters the tKarta lookup.
        BTextEditSklad.Select()
    End Sub

    Private Sub BSearchLookUpEditKartaUP_Validated(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqKarta.Validated
        ' The lookup value is copied to KartaOid by hand on validation, not through a binding.
        EditObjekt.KartaOid = BSearchLookUpEditLinqKarta.EditValue
    End Sub

    Private Sub BTextEditSklad_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditSklad.EditValueChanged
        Dim cri As CriteriaOperator = Nothing
        ' A null or blank warehouse number leaves the criteria as Nothing. Any other text becomes
        ' a filter on Sklad.Cislo.
        If BTextEditSklad.EditValue IsNot Nothing AndAlso Not String.IsNullOrEmpty(BTextEditSklad.EditValue.ToString) Then
            cri = CriteriaOperator.Parse("Sklad.Cislo = ?", BTextEditSklad.EditValue)
        End If
        BSearchLookUpEditLinqKarta.UpdateWhere(cri)
    End Sub

    Private Sub InitOznacenieAktualnehoObdobia()
        If TypeOf ParentPanel Is uPanelGridRallevikPlanVyroby Then
            Dim obdobie As Integer = DirectCast(ParentPanel, uPanelGridRallevikPlanVyroby).AktualneObdobie
            Dim color_current As Color = Color.DarkGray
            Dim color_before_after As Color = Color.LightGray
            ' The default colour is read from Plan01 before any editor is recoloured, so it is the
            ' editors' original background.
            Dim color_default = Me.BCalcEditPlan01.BackColor

            ' Months wrap around the year. For example, with obdobie = 1, Plan01 turns dark grey
            ' and Plan12, Plan02 and Plan03 turn light grey. That is one month before and two
            ' after. A value outside 1 to 12 leaves every editor in the default colour.
            Me.BCalcEditPlan01.BackColor = If(obdobie = 1, color_current, If(New Integer() {11, 12, 2}.Contains(obdobie), color_before_after, color_default))
            Me.BCalcEditPlan02.BackColor = If(obdobie = 2, color_current, If(New Integer() {12, 1, 3}.Contains(obdobie), color_before_after, color_default))
            Me.BCalcEditPlan03.BackColor = If(obdobie = 3, color_current, If(New Integer() {1, 2, 4}.Contains(obdobie), color_before_after, color_default))
            Me.BCalcEditPlan04.BackColor = If(obdobie = 4, color_current, If(New Integer() {2, 3, 5}.Contains(obdobie), color_before_after, color_default))
            Me.BCalcEditPlan05.BackColor = If(obdobie = 5, color_current, If(New Integer() {3, 4, 6}.Contains(obdobie), color_before_after, color_default))
            Me.BCalcEditPlan06.BackColor = If(obdobie = 6, color_current, If(New Integer() {4, 5, 7}.Contains(obdobie), color_before_after, color_default))
            Me.BCalcEditPlan07.BackColor = If(obdobie = 7, color_current, If(New Integer() {5, 6, 8}.Contains(obdobie), color_before_after, color_default))
            Me.BCalcEditPlan08.BackColor = If(obdobie = 8, color_current, If(New Integer() {6, 7, 9}.Contains(obdobie), color_before_after, color_default))
            Me.BCalcEditPlan09.BackColor = If(obdobie = 9, color_current, If(New Integer() {7, 8, 10}.Contains(obdobie), color_before_after, color_default))
            Me.BCalcEditPlan10.BackColor = If(obdobie = 10, color_current, If(New Integer() {8, 9, 11}.Contains(obdobie), color_before_after, color_default))
            Me.BCalcEditPlan11.BackColor = If(obdobie = 11, color_current, If(New Integer() {9, 10, 12}.Contains(obdobie), color_before_after, color_default))
            Me.BCalcEditPlan12.BackColor = If(obdobie = 12, color_current, If(New Integer() {10, 11, 1}.Contains(obdobie), color_before_after, color_default))
        End If
    End Sub

    Private Sub BSearchLookUpEditLinqKarta_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles BSearchLookUpEditLinqKarta.EditValueChanging
        ' Only PrevzatyZApp records are checked, and a cleared lookup is skipped. The new value is
        ' parsed as a Guid, so a value that is not a Guid string throws here.
        If EditObjekt.Charakter = tRallevikPlanVyroby.eCharakter.PrevzatyZApp AndAlso e?.NewValue IsNot Nothing Then
            Dim vl = Guid.Parse(e.NewValue.ToString)
            ' The query runs through EditUnitOfWork and leaves out the record being edited. So
            ' only other records holding the same KartaOid block the change.
            If (From x As tRallevikPlanVyroby In New XPQuery(Of tRallevikPlanVyroby)(EditUnitOfWork)
                Where x.KartaOid = vl AndAlso EditObjekt IsNot x).Any Then
                Info.Zakaz("Karta je už zaradená v pláne výroby")
                ' Cancelling keeps the lookup on its previous tKarta after the message is shown.
                e.Cancel = True
            End If
        End If
    End Sub
End Class
End Namespace
