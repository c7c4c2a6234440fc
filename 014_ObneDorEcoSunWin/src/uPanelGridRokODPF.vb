' A grid panel that, after base initialization, sets a substitute type name and default option 161
' for printing, and enables BarButtonItem1 only for users with full access to the
' "FENREVEL_KorekcieODPFV" right. Key presses in the grid either call VytlacDokladODPFV with the
' focused record or click the two DL bar buttons. Those buttons and BarButtonItem1 forward to
' MostikFenrevel.VolajVolbu with option 32 or 37, passing this panel.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data

Public Class uPanelGridRokODPF
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        Me.NahradnyTypPreTlacak = "uPanelGridODPFV"
        Me.defVolbaTlacak = 161
        ' Any access level other than Uplny leaves the button disabled.
        Dim maPristup As Boolean = (oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_KorekcieODPFV") = ObneDor.Fw.Data.ePristup.Uplny)
        BarButtonItem1.Enabled = maPristup
    End Sub
    Public ReadOnly Property EditDoklad As tDokladODPFV
        Get
            ' Returns Nothing when no row is focused.
            If FocusedObject Is Nothing Then Return Nothing Else Return FocusedObject
        End Get
    End Property
    ''' <summary>
    ''' Ignores cimTlacim and always calls VolajTlacak with 0 and Nothing.
    ''' </summary>
    Public Overrides Sub Tlac(ByVal cimTlacim As Integer)
        oAplikaciaWin.VolajTlacak(Me, 0, Nothing, eAplikaciaTyp.Oasis)
    End Sub
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' Only exact modifier combinations match, so Alt+Shift+F falls through every branch and
        ' does nothing.
        If (e.Alt = True) And (e.Control = False) And (e.Shift = False) Then
            Select Case e.KeyCode
                Case Keys.F
                    VytlacDokladODPFV(1, eTlacCezKlaves.AltPlusKlaves, Me, EditDoklad)
                Case Keys.O
                    ' Alt+O passes 20, while plain O passes 2. F passes 1 in both cases.
                    VytlacDokladODPFV(20, eTlacCezKlaves.AltPlusKlaves, Me, EditDoklad)
            End Select
        ElseIf (e.Alt = False) And (e.Control = False) And (e.Shift = False) Then
            Select Case e.KeyCode
                Case Keys.F
                    VytlacDokladODPFV(1, eTlacCezKlaves.Klaves, Me, EditDoklad)
                Case Keys.O
                    VytlacDokladODPFV(2, eTlacCezKlaves.Klaves, Me, EditDoklad)
            End Select
        ElseIf (e.Control = True) And (e.Alt = False) And (e.Shift = False) Then
            Select Case e.KeyCode
                Case Keys.M
                    ' Checking Enabled keeps the shortcut from acting for a disabled button.
                    If BarButtonItemDL.Enabled Then BarButtonItemDL.PerformClick()
                Case Keys.I
                    If BarButtonItemDLFA.Enabled Then BarButtonItemDLFA.PerformClick()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' The two handlers differ only in Odpoved: True here, False for BarButtonItemDLFA.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDL.ItemClick
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(oAplikaciaWin, 32, New MostikParams With {.Odpoved = True, .Upanel = Me})
    End Sub
    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDLFA.ItemClick
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(oAplikaciaWin, 32, New MostikParams With {.Odpoved = False, .Upanel = Me})
    End Sub
    Private Sub BarButtonItem1_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' ParentObject is Nothing when no row is focused.
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(oAplikaciaWin, 37, New MostikParams With {.ParentObject = EditDoklad, .Upanel = Me})

    End Sub
End Class
