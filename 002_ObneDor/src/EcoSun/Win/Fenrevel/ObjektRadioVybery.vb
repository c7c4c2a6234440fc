' Records which grid rows were selected and later turns them into a filter criterion on Oid. The
' constructor stores the grid and copies its selected row handles. DajCriteriaAktAleboOznacene
' then resolves each handle to its row object, reads the Oid and builds an "Oid in (...)"
' criterion. Rows are looked up only when the criterion is built, so the stored handles must still
' refer to the same rows at that point.
Option Explicit On
Option Strict On
Option Infer Off

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
	''' <summary>
	''' sem uložím zaznamy, ktoré som vybral v prípade, ak tým prechádzajúci v spodku nie je grid
	''' </summary>
	Public Class ObjektRadioVybery
#Region "Variable"

		''' <summary>
		''' The constructor does not set this, so it keeps the enum's default until a caller assigns
		''' VyberZGridu.
		''' </summary>
		Private _vyberZGridu As eAkeZaznamyGridu
		Private _gridSpustenia As uPanelGrid
		Private _oznaceneRiadky As List(Of Integer)

#End Region

#Region "Konstruktor"

		Public Sub New(lgridSpustenia As uPanelGrid)
			MyBase.New()
			GridSpustenia = lgridSpustenia
			OznaceneRiadky = New List(Of Integer)()
			' The handles are copied into a separate list, so selection changes made in the grid
			' afterwards do not alter this set.
			OznaceneRiadky.AddRange(GridSpustenia.GridView.GetSelectedRows())
		End Sub

#End Region

#Region "Properties"

		Public Property VyberZGridu() As eAkeZaznamyGridu
			Get
				Return _vyberZGridu
			End Get
			Set
				_vyberZGridu = value
			End Set
		End Property

		Public Property GridSpustenia As uPanelGrid
			Get
				Return _gridSpustenia
			End Get
			Set
				_gridSpustenia = value
			End Set
		End Property

		Public Property OznaceneRiadky As List(Of Integer)
			Get
				Return _oznaceneRiadky
			End Get
			Set
				_oznaceneRiadky = value
			End Set
		End Property

#End Region

#Region "Methods"

		''' <summary>
		''' The row object is cast according to the grid's panel type, and every other panel type is
		''' expected to hold XPObjectObneDor rows; the result keeps the same order as the stored
		''' handles.
		''' </summary>
		Private Function DajOznaceneRiadky() As List(Of Guid)
			Dim zaznamy As New List(Of Guid)

			For Each riadok As Integer In OznaceneRiadky
				If TypeOf GridSpustenia Is uPanelGridVyrobnyPrikaz Then
					zaznamy.Add(DirectCast(GridSpustenia.GridView.GetRow(riadok), tVyrobnyPrikaz).Oid)
				ElseIf TypeOf GridSpustenia Is uPanelGridUkolovyListok Then
					zaznamy.Add(DirectCast(GridSpustenia.GridView.GetRow(riadok), tUkolovyListok).Oid)
				Else
					zaznamy.Add(DirectCast(GridSpustenia.GridView.GetRow(riadok), XPObjectObneDor).Oid)
				End If
			Next

			Return zaznamy
		End Function

		Public Function DajCriteriaAktAleboOznacene() As CriteriaOperator
			Dim zaznamy As List(Of Guid) = DajOznaceneRiadky()

			' Each Guid is wrapped in braces, so two marked rows produce "Oid in ({a}, {b})"; with
			' no marked rows the text becomes "Oid in ()".
			Dim guidStrings As String() = zaznamy.ConvertAll(Of String)(Function(x As Guid) "{" & x.ToString() & "}").ToArray()

			' Spojenie reťazcov s oddelovačom čiarka a medzera
			Dim joined As String = String.Join(", ", guidStrings)

			' Vytváranie Criteria
			Return CriteriaOperator.Parse($"Oid in ({joined})")
		End Function

#End Region

	End Class
End Namespace
