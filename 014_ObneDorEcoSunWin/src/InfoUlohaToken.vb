' Shows a token panel for an edit object in a form placed at a screen point the caller supplies.
' The constructor stores the object and the position, and the panel is bound to the object only
' when the form loads.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data


Public Class InfoUlohaToken
    Inherits bXtraForm

    Public AktualnyRiadok
    Public Property PolohaOkna As Point
    Public WithEvents EditObject As XPObjectObneDor


    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lEditObject As Object, ByVal lPolohaOkna As Point)
        MyBase.New(lAplikaciaWin)
        Opacity = 0
        NoRestoreSaveFormPosition = True
        PolohaOkna = lPolohaOkna

        ' This call is required by the designer.
        InitializeComponent()
        EditObject = lEditObject
        SpolFun.CalculateFormPosition(Me, PolohaOkna)
        SetDesktopLocation(PolohaOkna.X, PolohaOkna.Y)
    End Sub

    Private Sub InfoUlohaToken_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This runs at Load, after the constructor has set EditObject, so the panel receives the
        ' object.
        UPanelTokenKC1.InitAsParent(EditObject, AplikaciaWin, True)
    End Sub

End Class
