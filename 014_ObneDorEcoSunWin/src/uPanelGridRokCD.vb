' Grid panel over tDokladCD documents. It exposes the focused row as a typed document and sends
' the C key to SpolFunES.VytlacDokladCPCD. The toolbar button reloads the focused document, shows
' a GenerovanieDokladCD dialog and, on OK, passes the chosen type and sklad to
' SpolFunES.VytvorDokladzCD before refreshing the parent panel.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class uPanelGridRokCD

    Public Overrides Sub PoInit()

        MyBase.PoInit()

        ' Set after MyBase.PoInit, so these values are the ones in place once the base
        ' initialization has run.
        NahradnyTypPreTlacak = "uPanelGridCD"
        defVolbaTlacak = 271

    End Sub

#Region "Properties"
    Public ReadOnly Property EditDoklad As tDokladCD
        Get
            ' With no focused row this returns Nothing, and callers must allow for that; a focused
            ' object that is not a tDokladCD makes DirectCast throw.
            If FocusedObject Is Nothing Then Return Nothing
            Return DirectCast(FocusedObject, tDokladCD)
        End Get
    End Property
#End Region

    Public Overrides Sub Tlac(ByVal cimTlacim As Integer)
        ' The cimTlacim argument is ignored; every call passes 0 and Nothing.
        oAplikaciaWin.VolajTlacak(Me, 0, Nothing, eAplikaciaTyp.Jazda)
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown

        ' Ctrl must be up, so Ctrl+C falls through both branches; Alt+C and plain C differ only in
        ' the eTlacCezKlaves value passed, and EditDoklad may be Nothing.
        If e.Control = False And e.Alt = True Then
            Select Case e.KeyCode
                Case Keys.C
                    Call SpolFunES.VytlacDokladCPCD(eTlacCezKlaves.AltPlusKlaves, 271, Me, Me.EditDoklad)
            End Select
        ElseIf e.Control = False And e.Alt = False Then
            Select Case e.KeyCode
                Case Keys.C
                    Call SpolFunES.VytlacDokladCPCD(eTlacCezKlaves.Klaves, 271, Me, Me.EditDoklad)
            End Select
        End If

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick

        Dim uok As Boolean
        Dim frm As GenerovanieDokladCD

        ' With no focused document, neither the dialog nor the grid refresh runs.
        If EditDoklad Is Nothing Then Exit Sub

        'naloadujeme doklad aby sme pouzivali aktualny sklad - kedze ES ho pouziva pri vysporadani - mal by teda byt BEZ indexu
        EditDoklad.DeepReload(False)

        Dim uoverSklad As Boolean = SpolFunES.ZistiPolozkyBezSkladu(EditDoklad)
        frm = New GenerovanieDokladCD(oAplikaciaWin, Me.ParentForm, EditDoklad, uoverSklad)
        uok = frm.ShowDialog() = Windows.Forms.DialogResult.OK

        ' On cancel nothing is created, but the parent grid is still refreshed.
        If uok Then Call SpolFunES.VytvorDokladzCD(EditDoklad, Me, frm.VybranyTypDokladu, frm.VybranySklad)

        If Me.ParentPanel IsNot Nothing Then
            Me.ParentPanel.RefreshGrid()
        End If

    End Sub

End Class
