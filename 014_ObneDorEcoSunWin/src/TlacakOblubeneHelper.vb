' Saves and loads the favorites tree of a TlacakForm in an XML file handled through XPO's
' XmlDataSet provider, one file per application in the layout folder. UlozOblubene rewrites the
' whole file from the tree nodes, numbering them in depth-first order. NacitajOblubene reads the
' rows back in that order and passes each one to the form's object to rebuild its favorites lists.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Public Class TlacakOblubeneHelper

	Private oTlacakForm As TlacakForm

	Private ReadOnly Property oTlacakObjekt() As TlacakObjekt
		Get
			Return oTlacakForm.oTlacakObjekt
		End Get
	End Property

	Private Poradie As Integer

	Public Sub New(ByVal TlacForm As TlacakForm)
		oTlacakForm = TlacForm
	End Sub

	Private Function FavoritesSubor() As String
		Return System.IO.Path.Combine(oTlacakForm.LayNew.Cesta, $"Oblubene_{oTlacakObjekt.Aplikacia()}.xml")
	End Function

	Private Function GetXmlDataLayer() As IDataLayer
		' AutoCreateOption.DatabaseAndSchema creates the file and its schema when they are
		' missing.
		Dim xmlDataLayer As IDataLayer = XpoDefault.GetDataLayer($"XpoProvider=XmlDataSet;Data Source={FavoritesSubor()}",
																 DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
		Return xmlDataLayer
	End Function

	Public Sub UlozOblubene()
		' Nothing is written unless the form reports that the favorites were changed.
		If Not oTlacakForm.UzPrepolOblubene Then Exit Sub

		Using xmlDataLayer As IDataLayer = GetXmlDataLayer()
			Using xmlUow As New UnitOfWork(xmlDataLayer)
				Dim oblubene As New XPCollection(Of tOblubeneTlacak)(xmlUow)
				' Deleting all stored rows first makes the save a full replace rather than a
				' merge.
				xmlUow.Delete(oblubene)
				' Poradie is shared across the recursive calls, so it is reset before each save.
				Poradie = 0
				NaplnFavorites(xmlUow, oTlacakForm.TreeListOblubene.Nodes)
				xmlUow.CommitChanges()
			End Using
		End Using
	End Sub

	''' <summary>
	''' Visits nodes depth-first, each parent before its children, so Pozicia numbers a parent lower
	''' than its children; root A, its child B, then root C get 0, 1 and 2.
	''' </summary>
	Private Sub NaplnFavorites(ByVal xmlUow As UnitOfWork, ByVal Nodes As DevExpress.XtraTreeList.Nodes.TreeListNodes)
		Dim act As TlacakForm.TlacakTreeItem

		Dim oOblubene As tOblubeneTlacak
		Dim oNode As DevExpress.XtraTreeList.Nodes.TreeListNode

		For i As Integer = 0 To Nodes.Count - 1
			oNode = Nodes.Item(i)
			act = CType(oNode.Tag, TlacakForm.TlacakTreeItem)

			oOblubene = New tOblubeneTlacak(xmlUow)
			oOblubene.Pozicia = Poradie
			Poradie += 1
			oOblubene.Index = act.Index
			If oNode.ParentNode IsNot Nothing Then
				oOblubene.RodicIndex = CType(oNode.ParentNode.Tag, TlacakForm.TlacakTreeItem).Index
			Else
				' 0 marks a top-level node.
				oOblubene.RodicIndex = 0
			End If
			' Entries with RodicIndex 0 store the node's first column text as the group name; all
			' others store an empty string.
			oOblubene.Skupina = If(oOblubene.RodicIndex = 0, oNode.GetValue(0), String.Empty).ToString()

			If oNode.Nodes.Count > 0 Then
				NaplnFavorites(xmlUow, oNode.Nodes)
			End If
		Next
	End Sub
	Public Sub NacitajOblubene()
		' An invalid file is deleted so the data layer creates an empty one instead of failing on
		' it.
		If Not Fw.Base.Subory.IsXmlFileValid(FavoritesSubor) Then My.Computer.FileSystem.DeleteFile(FavoritesSubor)
		Using xmlDataLayer As IDataLayer = GetXmlDataLayer()
			Using xmlUow As New UnitOfWork(xmlDataLayer)
				Dim oblubene As New XPCollection(Of tOblubeneTlacak)(xmlUow)
				Dim sortOrder As New DevExpress.Xpo.SortingCollection()
				sortOrder.Add(New DevExpress.Xpo.SortProperty("Pozicia", DevExpress.Xpo.DB.SortingDirection.Ascending))
				oblubene.Sorting = sortOrder

				' With no stored rows, the current lists are left unchanged.
				If oblubene.Count > 0 Then
					oTlacakObjekt.ZoznamOblubene.Clear()
                    oTlacakObjekt.ZoznamNodeOblubene.Clear()
                    ' Rows are sorted by Pozicia, so each parent is added before its children.
                    For Each itemf As tOblubeneTlacak In oblubene
						oTlacakObjekt.pridajRiadokOblubene(itemf.Index, itemf.RodicIndex, itemf.Skupina)
					Next
				End If
			End Using
		End Using
	End Sub
End Class
