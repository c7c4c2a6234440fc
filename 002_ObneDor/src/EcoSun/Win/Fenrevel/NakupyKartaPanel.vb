' Hosts three grid panels in one layout and fills them from a parent panel once the hosting form
' is shown. InitPanely must run after the control is placed on a bXtraForm: it attaches
' UPanelGridNakupy to the given parent and UPanelGridRezervacie and UPanelGridPohyby to
' UPanelGridNakupy. It also loads the saved layout and adds highlighting, then keeps the form for
' its Shown event. When a global setting is on, rows in UPanelGridNakupy and UPanelGridPohyby get
' Konstanty.ColorPrijmu. Data is reloaded on Shown or VisibleChanged, and only when the control is
' visible.
Option Compare Text

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Columns

Namespace EcoSun.Win.Fenrevel
Public Class NakupyKartaPanel
    Inherits bXtraUserControl

    Public Sub New()
        InitializeComponent()
        AddHandler UPanelGridNakupy.GridView.RowCellStyle, AddressOf Nakupy_RowCellStyle
    End Sub

    Private Sub Nakupy_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        ' Negative row handles carry no data object, and the handler can fire before InitPanely
        ' sets the application data.
        If e.RowHandle < 0 OrElse IsNothing(UPanelGridNakupy.oAplikaciaData) Then Return

        Dim AD = DirectCast(UPanelGridNakupy.oAplikaciaData, AplikaciaDataEcosun)
        If Not AD.Nastavenia.GlobalOasis.ZapnutZvyrazneniePrijmuNaSklad Then Return

        Dim objSklad As tKartaStavNakup = TryCast(UPanelGridNakupy.GridView.GetRow(e.RowHandle), tKartaStavNakup)
        If IsNothing(objSklad) Then Return
        ' Only Nakup and InyPrijem rows are recolored; all others keep the grid's default colour.
        If objSklad.DruhPovodu = eDruhPovoduNakupu.Nakup OrElse objSklad.DruhPovodu = eDruhPovoduNakupu.InyPrijem Then
            e.Appearance.ForeColor = Konstanty.ColorPrijmu
        End If
    End Sub

    Private WithEvents Formular As bXtraForm

    Public Sub InitPanely(parent As uPanelGrid, app As AplikaciaWin)
        ' The bXtraForm is needed below for LayNew and for its Shown event.
        If TypeOf FindForm() IsNot bXtraForm Then
            Throw New InvalidOperationException("Panel nákupov musí byť pred inicializáciou vložený do formulára.")
        End If
        Me.UPanelGridNakupy.InitAsChildPanel(parent, "StavyNakupov", Nothing, app, False, False)
        Me.UPanelGridRezervacie.InitAsChildPanel(Me.UPanelGridNakupy, "Rezervacie", Nothing, app, False, False)
        Me.UPanelGridPohyby.InitAsChildPanel(Me.UPanelGridNakupy, "Pohyby", Nothing, app, False, False)
        ' The layout loads after the child panels exist and before ObnovPovinneDetailyLayoutu puts
        ' back any detail groups it hid.
        CType(Me.FindForm(), bXtraForm).LayNew.NacitajbUserObject(Me)

        ZvyraznitPrijemPohybov()
        ObnovPovinneDetailyLayoutu()

        Me.UPanelGridNakupy.ZobrazFunkcieNakupov()
        Me.UPanelGridRezervacie.ZobrazFunkcieNakupov()

        ' Setting the WithEvents field hooks Shown, and the direct call covers a form that was
        ' already shown.
        Formular = CType(Me.FindForm(), bXtraForm)
        ObnovPoZobrazeni(Me, EventArgs.Empty)
    End Sub

    Private Sub ZvyraznitPrijemPohybov()
        Dim AD = DirectCast(UPanelGridPohyby.oAplikaciaData, AplikaciaDataEcosun)
        If AD.Nastavenia.GlobalOasis.ZapnutZvyrazneniePrijmuNaSklad Then
            Dim expression = String.Format("[{0}]<>0", "Prijem_mj")
            Dim gvoFC As StyleFormatConditionCollection = UPanelGridPohyby.GridView.FormatConditions
            ' With the expression "[Prijem_mj]<>0", a repeated InitPanely finds the existing
            ' condition and does not add a second one.
            If gvoFC.Cast(Of StyleFormatCondition).Any(Function(p) p.Condition = FormatConditionEnum.Expression AndAlso p.ApplyToRow AndAlso p.Expression = expression) Then Return
            Dim fc As New StyleFormatCondition With {.ApplyToRow = True}
            fc.Condition = FormatConditionEnum.Expression
            fc.Expression = expression
            fc.Appearance.ForeColor = Konstanty.ColorPrijmu
            fc.Appearance.Options.UseForeColor = True
            gvoFC.Add(fc)
        End If
    End Sub

    Private Sub ObnovPovinneDetailyLayoutu()
        Me.BLayoutControlNakupy.BeginUpdate()
        Try
            ' RestoreFromCustomization returns an item hidden by customization to its group, and
            ' Begin/EndUpdate apply both moves as one update.
            If Not Me.layRezervacie.Parent Is Me.grpRezervacie Then Me.layRezervacie.RestoreFromCustomization(Me.grpRezervacie)
            If Not Me.layPohyby.Parent Is Me.grpPohyby Then Me.layPohyby.RestoreFromCustomization(Me.grpPohyby)
        Finally
            Me.BLayoutControlNakupy.EndUpdate()
        End Try
    End Sub

    Private Sub ObnovPoZobrazeni(sender As Object, e As EventArgs) Handles Formular.Shown, Me.VisibleChanged
        If Me.Formular IsNot Nothing AndAlso Me.Formular.ShownDoEvents AndAlso Me.Visible Then
            ObnovDataNakupov()
        End If
    End Sub

    Public Sub ObnovDataNakupov()
        ' ParentPanel stays Nothing until InitPanely runs, so an earlier call does nothing.
        If Me.UPanelGridNakupy.ParentPanel Is Nothing Then Return
        Me.UPanelGridNakupy.ConnectPanelDataSource(Me.UPanelGridNakupy.ParentPanel)
        Me.UPanelGridNakupy.RefreshDataOdParenta()
    End Sub
End Class

End Namespace
