' Extends the grid panel base class with handling for documents of type tDokladOVPFD. PoInit sets
' the print defaults and enables the delivered-quantity correction button according to the user's
' access right. EditDoklad gives the focused grid row as a tDokladOVPFD, and this is the document
' that keyboard printing and the correction action act on. The O key, either plain or with Alt,
' prints the focused document. Ctrl+M triggers the DL button. The toolbar buttons pass the panel
' itself to the Fenrevel bridge.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridRokOVFP
    Inherits uPanelGridRok


    '----------------------------------------------------------------------
    Public Overrides Sub PoInit()
        ' The base initialization runs first, so the panel-specific values set below are the ones
        ' left in place.
        MyBase.PoInit()

        NahradnyTypPreTlacak = "uPanelGridOVPFD"
        defVolbaTlacak = 172


        ' The correction button is enabled only when this access right is ePovolene, and any other
        ' result disables it.
        Dim uzZmena As Boolean = oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_KorekcieODPFV") = ePristup.ePovolene
        BarButtonItemKorekciaDodanehoMnozstva.Enabled = uzZmena

    End Sub

    '----------------------------------------------------------------------
    Public ReadOnly Property EditDoklad As tDokladOVPFD
        Get
            ' Returns Nothing when no row is focused. Any other focused type makes DirectCast
            ' throw InvalidCastException.
            If FocusedObject Is Nothing Then Return Nothing
            Return DirectCast(FocusedObject, tDokladOVPFD)
        End Get
    End Property

    '----------------------------------------------------------------------
    Public Overrides Sub Tlac(ByVal cimTlacim As Integer)

        ' The cimTlacim argument is ignored, and the call always uses 0 and Nothing.
        oAplikaciaWin.VolajTlacak(Me, 0, Nothing, eAplikaciaTyp.ePodklady)
    End Sub


    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.Alt = True And e.Control = False And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.O
                    SpolFunES.VytlacDokladOVPFD(eTlacCezKlaves.AltPlusKlaves, Me, EditDoklad)
            End Select
        ElseIf e.Alt = False And e.Control = False And e.Shift = False Then
            ' Plain O prints exactly like Alt+O, passing the same AltPlusKlaves mode.
            Select Case e.KeyCode
                Case Keys.O
                    SpolFunES.VytlacDokladOVPFD(eTlacCezKlaves.AltPlusKlaves, Me, EditDoklad)
            End Select
        ElseIf e.Alt = False And e.Control = True And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.M
                    ' Going through the button means its Enabled state also gates the shortcut.
                    If BarButtonItemDL.Enabled Then BarButtonItemDL.PerformClick()
            End Select
        End If
    End Sub

    Private Sub BarButtonItemDL_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDL.ItemClick
        ' DL and FA both call bridge option 33 and differ only in Odpoved, which is True here and
        ' False for FA.
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(oAplikaciaWin, 33, New MostikParams With {.Odpoved = True, .Upanel = Me})
    End Sub

    Private Sub BarButtonItemFA_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFA.ItemClick
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(oAplikaciaWin, 33, New MostikParams With {.Odpoved = False, .Upanel = Me})
    End Sub

    Private Sub BarButtonItemKorekciaDodanehoMnozstva_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKorekciaDodanehoMnozstva.ItemClick
        ' The focused document becomes ParentObject, which is Nothing when no row is focused.
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(oAplikaciaWin, 37, New MostikParams With {.ParentObject = EditDoklad, .Upanel = Me})
    End Sub

End Class
