' A form that, when loaded, lists tPamOznameniaVypocet records newest first in a grid panel,
' filtered by a criteria set beforehand.
Imports ObneDor.Fw.Win

Public Class ViewLog
	Inherits bXtraForm


	''' <summary>
	''' Read only in the Load handler, so assign it before the form is shown; Nothing applies no
	''' filter.
	''' </summary>
	Public MyCriteriaCllection As DevExpress.Data.Filtering.CriteriaOperator = Nothing
	Public Sub New(lAplikaciaWin As AplikaciaWin)
		MyBase.New(lAplikaciaWin)
		Me.InitializeComponent()
	End Sub
	Private Sub ViewLog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Dim loUow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)

		' Each load opens its own unit of work for the collection.
		Dim lcollection As New Fw.Data.XPCollectionSun(loUow, GetType(ObneDor.EcoSun.Data.tPamOznameniaVypocet), MyCriteriaCllection, New DevExpress.Xpo.SortProperty("LogDatumVytvorenia", DevExpress.Xpo.DB.SortingDirection.Descending))

        UPanelGridViewLog1.InitAsParent(lcollection, Nothing, AplikaciaWin, False, False, Nothing)

	End Sub

End Class
