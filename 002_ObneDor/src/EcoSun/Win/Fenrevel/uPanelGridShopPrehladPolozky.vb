' Filters a shop item overview grid by the DKP value picked in a bar editor. DesignInicializacia
' adds the DKP bar and hooks the editor's change event, and both DataInicializacia and each later
' change pass the editor's value to AplikovatFilter. AplikovatFilter sets the data source's fixed
' criteria to rows that have a SkladKarta, optionally narrowed to one Paragon.DKP value. With
' Option Compare Text, the "Všetky" checks ignore case.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridShopPrehladPolozky
    Inherits ObneDor.EcoSun.Win.Fenrevel.uPanelGridShopFiscal

    ''' <summary>
    ''' "Všetky" means no DKP restriction. A Nothing value or a missing data source returns early
    ''' and leaves the existing fixed filter in place.
    ''' </summary>
    Private Sub AplikovatFilter(ByVal HodnotaDKP As String)
        Dim Filter1 As CriteriaOperator = CriteriaOperator.Parse(String.Format("Not IsNull({0})", "SkladKarta"))
        Dim Filter2 As CriteriaOperator = Nothing

        Dim dsXPCS As XPServerCollectionSourceSun

        If (HodnotaDKP Is Nothing) Then
            Return
        End If

        dsXPCS = Me.DataSource
        If (dsXPCS Is Nothing) Then
            Return
        End If

        If (FiskalPokladna IsNot Nothing) Then
            Select Case HodnotaDKP
                Case "Všetky"
                    Filter2 = Nothing
                Case Else
                    Filter2 = CriteriaOperator.Parse(String.Format("{0}.{1} = ?", "Paragon", "DKP"), HodnotaDKP)
            End Select
        Else
            Filter2 = Nothing

            If HodnotaDKP <> "Všetky" Then
                Filter2 = CriteriaOperator.Parse(String.Format("{0}.{1} = ?", "Paragon", "DKP"), HodnotaDKP)
            End If

            BarStaticItemDKP.Caption = "DKP: Chybné nastavenie!"
            BarStaticItemDKP.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        End If
        ' Not applies only to the first comparison. Hiding all rows needs no DKP filter together
        ' with either missing SHOP_PREHLADINYCHDKP access or the cashier-only agenda permission.
        If Filter2 Is Nothing AndAlso (Not ADE.AktualnyUzivatel.Pristup("SHOP_PREHLADINYCHDKP") = ePristup.Povolit Or ADE.AktualnyUzivatel.PristupAgendyCZV("ShopPrehladPolozky", eOpravnenieAgendaCo.Vsetko, False) = eOpravnenieAgendaUzivatel.Staticky_zobrazit_zaznam_zakaznika_obsluhuje_Obsluhuje_pokladnik) Then
            Filter2 = CriteriaOperator.Parse("False")
        End If
        ' Combining with a Nothing operand yields just the other operand, so "Všetky" keeps only
        ' the SkladKarta check.
        dsXPCS.FixedFilterCriteria = (Filter1 And Filter2)
    End Sub

    Friend Overrides Sub DataInicializacia()
        MyBase.DataInicializacia()

        AplikovatFilter(BarEditItemBlockyDKPFilter.EditValue.ToString)
    End Sub

    Friend Overrides Sub DesignInicializacia()
        MyBase.DesignInicializacia()

        ' The handler added here is removed again when the panel is disposed.
        PridajPolozkyNaHlavnyBar(BarDKP, 15)

        AddHandler Me.BarEditItemBlockyDKPFilter.EditValueChanged, AddressOf BarEditItemBlockyDKPFilter_EditValueChanged
    End Sub

    Private Sub uPanelGridShopPrehladPolozky_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub

        DC_Postfix = "Prehlad"
    End Sub

    Private Sub uPanelGridShopDennaUzavierka_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If IsDisposed Then Exit Sub

        RemoveHandler Me.BarEditItemBlockyDKPFilter.EditValueChanged, AddressOf BarEditItemBlockyDKPFilter_EditValueChanged
    End Sub

    Private Sub BarEditItemBlockyDKPFilter_EditValueChanged(sender As Object, e As EventArgs)
        AplikovatFilter(BarEditItemBlockyDKPFilter.EditValue.ToString)
    End Sub

    ''' <summary>
    ''' The key offset gives the card overview index: D3 or NumPad3 minus its zero key is 3.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If Not e.Control And Not e.Alt Then
            If e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9 Then
                uPanelGridPol.UkazPrehladyKarty(Me, e.KeyCode - Keys.D0)
            ElseIf e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9 Then
                uPanelGridPol.UkazPrehladyKarty(Me, e.KeyCode - Keys.NumPad0)
            End If
        End If

        ' Digits also work with Alt but not with Alt+Shift, and never with Ctrl.
        If Not e.Control And e.Alt And Not e.Shift Then
            If e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9 Then
                uPanelGridPol.UkazPrehladyKarty(Me, e.KeyCode - Keys.D0)
            ElseIf e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9 Then
                uPanelGridPol.UkazPrehladyKarty(Me, e.KeyCode - Keys.NumPad0)
            End If
        End If

        ' A plain K opens the stock card for the grid.
        If Not e.Control AndAlso Not e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.K
                    uPanelGridPol.ZobrazSkladovuKartu(Me)
            End Select
        End If

    End Sub
End Class
End Namespace
