' Menu for the EcoSun MDI main window that exposes its DevExpress bar manager and passes button
' clicks to that window's ClickSpustForm.
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win

Public Class MenuBI
   Inherits Fw.Win.MenuMain

   Sub New(lMainHlavneOkno As bMDIMain)
      MyBase.New(lMainHlavneOkno)
      InitializeComponent()
      ' The cast throws if the given window is not a frmMDIEcoSunMain.
      MainHlavneOknoEcoSun = CType(MainHlavneOkno, frmMDIEcoSunMain)
      BarManagerMdi.ForceInitialize()
   End Sub

   ''' <summary>
   ''' Leaves the EcoSun window reference unset.
   ''' </summary>
   Sub New()
      InitializeComponent()
   End Sub

   Public Overrides ReadOnly Property BarManager As BarManager
      Get
         Return BarManagerMdi
      End Get
   End Property

   Public Overrides Sub NastavVisibility()
   End Sub

   Dim MainHlavneOknoEcoSun As frmMDIEcoSunMain

   Private Sub BarBIVstupyEvidenciaBI_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBiPrehlady.ItemClick
      MainHlavneOknoEcoSun.ClickSpustForm(e)
   End Sub

End Class
