' Shows a master grid of tPamPlatovaKategoria records, each with tabs for details of the selected
' row. On load, a unit of work and collection are created and bound to the master panel. The
' MzdoveNaroky page is then built by a direct call, and other pages are built when the tab control
' raises PageInit.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class GridPlatovaKategoria

   ''' <summary>
   ''' Created on load; the master collection and the child panels built from it work through this
   ''' unit of work.
   ''' </summary>
   Private uow As UnitOfWorkEcoSun
   Private PlatKategCollection As XPCollectionSun
   Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Planovanie

#Region "New"

   Public Sub New(lAplikaciaWin As AplikaciaWin)
      MyBase.New(lAplikaciaWin)

      ' Toto volanie je vyžadované návrhárom Windows Formu.
      InitializeComponent()

      ' Pridajte všetky inicializácie po volaní metódy InitializeComponent().

   End Sub

   Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
      Me.New(lAplikaciaWin)
      ' The parameters must not be Nothing, because the form mode is read from them on the next
      ' line.
      GridFormParam = lGridFormParametre
      RezimFormu = GridFormParam.RezimFormu
   End Sub

#End Region

   Private Sub GridPamOdchylky_Load(sender As Object, e As EventArgs) Handles MyBase.Load

      uow = New UnitOfWorkEcosunPam(AplikaciaData)
      PlatKategCollection = New XPCollectionSun(uow, GetType(tPamPlatovaKategoria))
      UPanelGridPlatovaKategoria1.InitAsParent(PlatKategCollection, GetType(EditPlatovaKategoria), AplikaciaWin, False, False, Nothing)

      ' Called only after PlatKategCollection is assigned, because the rich-text panel binds to
      ' it.
      TabControlPlatKateg_PageInit(tabMzdoveNaroky)
   End Sub

   Private Sub TabControlPlatKateg_PageInit(page As bXtraTabPage) Handles BXtraTabControlPlatKateg.PageInit
      Select Case page.Name
         Case tabMzdoveNaroky.Name
            Dim MzdRTF = New RTFpanel
            page.AddUserControl(MzdRTF, Nothing)
            ' Edits the "MzdoveNaroky" member of the row selected in the master grid.
            MzdRTF.InitAsGridChild(UPanelGridPlatovaKategoria1, PlatKategCollection, "MzdoveNaroky", AplikaciaWin)
         Case tabZamestnanci.Name
            Dim pnl = New uPanelGrid
            ' New, edit and delete are turned off before InitAsChildPanel, so the "PracovnePomery"
            ' list for the selected category is read-only.
            pnl.NovyDisabled = True
            pnl.OpravaDisabled = True
            pnl.VymazDisabled = True
            pnl.DC_Postfix = "KatOdmen"
            pnl.InitAsChildPanel(UPanelGridPlatovaKategoria1, "PracovnePomery", GetType(EditPracovnyPomer2), AplikaciaWin, False, False)
            page.AddPanel(pnl, LayNew)
      End Select

   End Sub

End Class
End Namespace
