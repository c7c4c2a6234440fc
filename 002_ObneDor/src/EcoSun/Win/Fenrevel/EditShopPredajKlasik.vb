' Subclass of EditShopPredaj that adds only its own designer layout; the constructor passes every
' argument unchanged to the base form, then builds the controls and runs PrvkyPriradit.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win
Imports DevExpress.Utils
Imports DevExpress.Pdf
Imports ObneDor.Fw.Win.uPanelGrid
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo.DB

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredajKlasik
    Inherits EditShopPredaj


    Public Sub New(ByVal pAppWin As AplikaciaWin, ByVal pPanel As uPanelGridShopPredaj, ByVal pEditMod As eEditModShop,
                   ByVal pEditParagonOid As Guid, pEditDoklad As tDoklad, ByVal pSpracovanieDoklad As eSpracovanieDoklad,
                   ByVal pUowInyRok As UnitOfWorkEcoSun, Optional pUidPovodnehoParagonu As String = "")
        ' The base constructor runs first, so PrvkyPriradit runs only after both the base setup
        ' and InitializeComponent have created this form's controls.
        MyBase.New(pAppWin, pPanel, pEditMod, pEditParagonOid, pEditDoklad, pSpracovanieDoklad, pUowInyRok, pUidPovodnehoParagonu)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PrvkyPriradit()

    End Sub


End Class
End Namespace
