''' <summary>
''' Menu for the annual closing whose single bar button shows the start year of the current
''' application year and, when clicked, asks the EcoSun main MDI window to run the annual closing,
''' with the caption refreshed on visibility setup and period change.
''' </summary>
Public Class MenuRocnaUzavierka
  Inherits Fw.Win.MenuMain

  Private MainHlavneOknoEcoSun As frmMDIEcoSunMain
  Public Sub New(ByVal lMainHlavneOkno As Fw.Win.bMDIMain)
    MyBase.New(lMainHlavneOkno)
    ' This call is required by the Windows Form Designer.
    InitializeComponent()
    ' DirectCast throws if the host window is not a frmMDIEcoSunMain.
    MainHlavneOknoEcoSun = DirectCast(Me.MainHlavneOkno, frmMDIEcoSunMain)
    BarManagerMdi.ForceInitialize()

    '' Add any initialization after the InitializeComponent() call.
  End Sub
  ''' <summary>
  ''' Designer constructor leaves the typed main-window reference unset.
  ''' </summary>
  Public Sub New()
    InitializeComponent()
  End Sub
  Public Overrides ReadOnly Property BarManager As DevExpress.XtraBars.BarManager
    Get
      Return BarManagerMdi
    End Get
  End Property
  Public Overrides Sub NastavVisibility()
    ZmenaObdobia()
  End Sub

  Public Overrides Sub ZmenaObdobia()
    ' Only the year of the period's start date is shown.
    BarButtonItemUzavierka.Caption = "Inicializácia nového roku " & MainHlavneOknoEcoSun.AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.Year.ToString
  End Sub

  Private Sub BarButtonItemUzavierka_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUzavierka.ItemClick
    MainHlavneOknoEcoSun.SpustajRocneUzavierky(Fw.Win.eRocnaSposob.LabelControlPuvodnychSposob)
  End Sub
End Class
