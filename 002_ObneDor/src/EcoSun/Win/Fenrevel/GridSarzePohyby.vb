' Shows a read-only grid of batch movement rows (tPolFsSarza) for one batch on one stock card. The
' parameterized constructor opens a unit of work and stores the batch state. The Load handler then
' turns off editing and double-click actions on the grid panel and binds it to a server-side
' collection filtered by that state.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridSarzePohyby
	Inherits bXtraForm

	Private ReadOnly Uow As UnitOfWorkEcoSun
	Private ReadOnly StavKartaSarza As tKartaStavSarza
	Public Sub New()
		' This call is required by the designer.
		InitializeComponent()
		' Add any initialization after the InitializeComponent() call.
	End Sub

	Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pStavKartaSarza As tKartaStavSarza)
		MyBase.New(lAplikaciaWin)
		InitializeComponent()
		Uow = New UnitOfWorkEcoSun(AplikaciaData)
		StavKartaSarza = pStavKartaSarza
	End Sub

	Private Sub GridSarzePohyby_Load(sender As Object, e As EventArgs) Handles Me.Load
		' Exits in the designer, where the parameterless constructor leaves the unit of work and
		' batch state unset.
		If Systemove.IsDesignMode Then
			Exit Sub
		End If

		UPanelGridPohyby.NechcemOznacX = True
		UPanelGridPohyby.VypniEdit = True
		UPanelGridPohyby.NieBaseGridDvojklik = True
		UPanelGridPohyby.NechcemNovyDvojklik = True
		UPanelGridPohyby.NechcemEditEnter = True
		UPanelGridPohyby.DC_Postfix = "Pohyby"
		UPanelGridPohyby.VypniVsetko()
		' The three placeholders bind in order: the batch value, the stock card's Oid, and True
		' for the document's DL flag. Only rows from documents with DL set appear.
		UPanelGridPohyby.InitAsParent(
			New XPServerCollectionSourceSun(Uow, GetType(tPolFsSarza),
					CriteriaOperator.Parse($"{NameOf(tPolFsSarza.Sarza)} = ? and PolFS.SkladKarta.Oid = ? and PolFS.DokladFS.DL=?",
					StavKartaSarza.Sarza, StavKartaSarza.Karta.Oid, True), False), Nothing, AplikaciaWin, False, False)
	End Sub

End Class
End Namespace
