' Shows a read-only overview grid of tParagonPol records, with adding, deleting, editing and
' double-click actions turned off. The Load handler sets the caption and creates a unit of work
' and a server-side collection with no filter criteria. It then configures the grid panel and
' binds it to that collection.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridShopPrehladPolozky
	Inherits bXtraForm

	Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
		MyBase.New(lAplikaciaWin)
		InitializeComponent()
	End Sub

	Private Sub GridShopPrehladPolozky_Load(sender As Object, e As EventArgs) Handles Me.Load
		UrobNadpisRot("Prehľad položiek", False)
		Dim lUOW = New UnitOfWorkEcoSun(AplikaciaData)
		Dim lCollectionSource As New XPServerCollectionSourceSun(lUOW, GetType(tParagonPol))
		If Systemove.IsDesignMode Then
			Exit Sub
		End If
	    UPanelGridShopPolozky.NechcemOznacX = True
	    UPanelGridShopPolozky.NovyDisabled = True
	    UPanelGridShopPolozky.VymazDisabled = True
	    UPanelGridShopPolozky.VypniEdit = True
	    UPanelGridShopPolozky.NechcemNovyDvojklik = True
	    UPanelGridShopPolozky.NieBaseGridDvojklik = True
		UPanelGridShopPolozky.InitAsParent(lCollectionSource, Nothing, AplikaciaWin, False, False)
	End Sub
End Class
End Namespace
