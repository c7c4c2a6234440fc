''' <summary>
''' Grid panel for tDokladCP documents, where the focused row supplies the document to act on. The C
''' and Z keys send that document to VytlacDokladCPCD with codes 121 and 122. Holding Alt changes
''' only the trigger mode that is passed along. The toolbar button creates a new document from the
''' focused one through the GenerovanieDokladCP dialog.
''' </summary>
Public Class uPanelGridRokCP
    Inherits uPanelGridRok


    Public Overrides Sub PoInit()
        MyBase.PoInit()
        MyBase.NahradnyTypPreTlacak = "uPanelGridCP"
        defVolbaTlacak = 121
    End Sub

    Public ReadOnly Property EditDoklad() As Data.tDokladCP
        Get
            ' Returns Nothing when no row has focus; the key handler passes this on unchecked.
            If MyBase.FocusedObject Is Nothing Then
                Return Nothing
            Else
                Return CType(MyBase.FocusedObject, Data.tDokladCP)
            End If
        End Get
    End Property

    Public Overrides Sub Tlac(ByVal cimTlacim As Integer)
        oAplikaciaWin.VolajTlacak(Me, 0, Nothing, Fw.Base.eAplikaciaTyp.EcoSun)
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        ' Not binds tighter than And, so this reads (Not Control) And Alt; Ctrl combinations match
        ' neither branch and do nothing.
        If Not e.Control And e.Alt Then
            Select Case e.KeyCode
                Case Keys.C
                    SpolFunES.VytlacDokladCPCD(eTlacCezKlaves.AltPlusKlaves, 121, Me, EditDoklad)
                Case Keys.Z
                    SpolFunES.VytlacDokladCPCD(eTlacCezKlaves.AltPlusKlaves, 122, Me, EditDoklad)
            End Select
        ElseIf Not e.Control And Not e.Alt Then
            Select Case e.KeyCode
                Case Keys.C
                    SpolFunES.VytlacDokladCPCD(eTlacCezKlaves.Klaves, 121, Me, EditDoklad)
                Case Keys.Z
                    SpolFunES.VytlacDokladCPCD(eTlacCezKlaves.Klaves, 122, Me, EditDoklad)
            End Select
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        If EditDoklad Is Nothing Then Exit Sub
        ' The document is reloaded first, so the check for items without a warehouse and the
        ' dialog see current data.
        EditDoklad.DeepReload(False)
        Dim bolePolozkyBezSkladu = SpolFunES.ZistiPolozkyBezSkladu(EditDoklad)
        Dim frm As New GenerovanieDokladCP(oAplikaciaWin, Me.ParentForm, EditDoklad, bolePolozkyBezSkladu)
        If frm.ShowDialog = DialogResult.OK Then
            SpolFunES.VytvorDokladzCP(EditDoklad, Me, frm.VybranyTypDokladu, frm.VybranySklad)
        End If
        ' The refresh runs even when the dialog is cancelled.
        If Not Me.ParentPanel Is Nothing Then Me.ParentPanel.RefreshGrid()
    End Sub

End Class
