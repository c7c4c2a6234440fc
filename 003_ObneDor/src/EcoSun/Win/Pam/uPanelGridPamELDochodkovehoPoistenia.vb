' Lists the ELDP records of the employment relationship that is the panel's parent object and lets
' the user recompute them for the current year or for all years. Each recompute creates a
' VypocetMzdy with oAplikaciaData, disposes it afterwards, and then refreshes a grid. If the panel
' sits on a GridPracovnyPomerN form, the form's grid is refreshed; otherwise the panel's own grid
' is. Row-position and focus changes both route through NastavEditovanieELDP.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class uPanelGridPamELDochodkovehoPoistenia

    Public Overrides Sub PoInit()
        ' The base initialisation runs before the bar items are added to BarActions.
        MyBase.PoInit()
        PridajPolozkyNaHlavnyBar(Me.BarActions, 1)
    End Sub

    ''' <summary>
    ''' The PrepocitajELDP button does the same all-years recompute as
    ''' BarButtonItemPrepocitajELDPZaVsetkyRoky.
    ''' </summary>
    Private Sub BarButonItemVypocetMzdy_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrepocitajELDP.ItemClick

        Dim oPracPomer As tPamPracovnyPomer = DirectCast(Me.ParentObject, tPamPracovnyPomer)
        NapocetELDPZaVsetkyRoky(oPracPomer)

    End Sub

    Sub GridCustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView.CustomColumnDisplayText
        If (e.Column.Name = "colZnakPoistenia") Then
            ' Every occurrence of "Nezadaný" in the insurance-code column is removed, so a row
            ' with that value shows an empty cell.
            e.DisplayText = e.DisplayText.Replace("Nezadaný", String.Empty)
        End If
    End Sub

    Private Sub uPanelGridPamELDochodkovehoPoistenia_AfterSetRowPosition(ByRef Panel As Fw.Win.uPanelGrid) Handles Me.AfterSetRowPosition
        If Not IsNothing(Panel.AktualnyRiadok) Then
            NastavEditovanieELDP(DirectCast(Panel.AktualnyRiadok, tPamELDP).Importovany)
        Else
            NastavEditovanieELDP(True)
        End If
    End Sub

    Private Sub GridView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged

        Dim oELDP As tPamELDP = DirectCast(GridView.GetRow(e.FocusedRowHandle), tPamELDP)

        If Not IsNothing(oELDP) Then
            NastavEditovanieELDP(oELDP.Importovany)
        Else
            NastavEditovanieELDP(True)
        End If

    End Sub

    ''' <summary>
    ''' Enables the edit buttons and clears the correction, delete and new disabled flags, for
    ''' imported and non-imported rows alike.
    ''' </summary>
    Private Sub NastavEditovanieELDP(ByVal in_Povolit As Boolean)
        PovolitEditTlacitka(True)
        OpravaDisabled = False
        VymazDisabled = False
        NovyDisabled = False
        Me.Refresh()
    End Sub

    Private Sub BarButtonItemPrepocitajELDPZaAktualnyRok_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrepocitajELDPZaAktualnyRok.ItemClick
        Dim oVypocetMzdy As VypocetMzdy = New VypocetMzdy(oAplikaciaData)

        oVypocetMzdy.VytvorELDPzaRok(ParentObject, DateTime.MinValue, DateTime.MinValue, Nothing)
        oVypocetMzdy.Dispose()

        ' The Is comparison matches GridPracovnyPomerN only, not types derived from it.
        If Me.ParentForm.GetType Is GetType(GridPracovnyPomerN) Then
            DirectCast(Me.ParentForm, GridPracovnyPomerN).GridPanel.RefreshGrid()
        Else
            RefreshGrid()
        End If
    End Sub

    Private Sub BarButtonItemPrepocitajELDPZaVsetkyRoky_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrepocitajELDPZaVsetkyRoky.ItemClick
        Dim oPracPomer As tPamPracovnyPomer = DirectCast(Me.ParentObject, tPamPracovnyPomer)
        NapocetELDPZaVsetkyRoky(oPracPomer)
    End Sub

    Private Sub NapocetELDPZaVsetkyRoky(ByRef in_PracPomer As tPamPracovnyPomer)
        'Prepočíta ELDP za každý, ale od prvého mesiaca výplaty v sezname výpočtov
        Dim oVypocetMzdy As VypocetMzdy = New VypocetMzdy(oAplikaciaData)
        ' Finds the smallest Rok among tPamMzdyVypocet records whose Oid equals the relationship's
        ' Oid.
        Dim lnpRok As Integer = Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse(String.Format("Min({0})", "Rok")), CriteriaOperator.[Parse](String.Format("{0}=?", "Oid"), in_PracPomer.Oid))
        Dim Datum As DateTime = in_PracPomer.Zaciatok

        ' The start date is raised to at least 1 Jan 2004, then to 1 Jan of lnpRok if that year is
        ' later. For example, Zaciatok 15 Mar 2001 with lnpRok 2006 becomes 1 Jan 2006, while
        ' Zaciatok 10 May 2008 with lnpRok 2006 stays unchanged.
        If (Datum.Year < 2004) Then
            Datum = New DateTime(2004, 1, 1)
        End If

        If lnpRok > Datum.Year Then
            Datum = New DateTime(lnpRok, 1, 1)
        End If

        oVypocetMzdy.VytvorELDPzaVsetkyRoky(in_PracPomer.Oid, Datum, DateTime.MinValue)
        oVypocetMzdy.Dispose()

        If Me.ParentForm.GetType Is GetType(GridPracovnyPomerN) Then
            DirectCast(Me.ParentForm, GridPracovnyPomerN).GridPanel.RefreshGrid()
        Else
            RefreshGrid()
        End If
    End Sub

End Class
End Namespace
