' Shows a caller-supplied collection of tKontacia records in a grid panel. The constructor stores
' the current row and the collection, and the collection is handed to the panel only when the form
' loads.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Helpers
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraScheduler

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Vseobecne

Public Class GridKontacia

    Private Kontacie As XPCollectionSun(Of tKontacia)
    Public AktualnyRiadok As XPObjectObneDor
    Public Property PolohaOkna As Point

    Public Sub New(lAplikaciaWin As AplikaciaWin, lAktualnyRiadok As XPObjectObneDor, lKontacie As XPCollectionSun(Of tKontacia))
        ' Predpokladom je Inicializacia aplikácie
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        AktualnyRiadok = lAktualnyRiadok
        Kontacie = lKontacie
        PanelGridKontacie.PridajCloseButton()
    End Sub

    Private Sub frmGridAktivita_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Runs on Load, after the constructor has assigned Kontacie, so the panel is bound to the
        ' caller's collection rather than Nothing.
        PanelGridKontacie.InitAsParent(Kontacie, Nothing, AplikaciaWin, False, False, Nothing)
    End Sub

End Class
