' Builds the month picker for a grid toolbar over tPamPracovnyPomerParametre records. NaplnZoznam
' reads the distinct Mesiac values through the panel's unit of work and fills Zoznam, keyed by
' month. NastavCriteria turns the chosen item into the grid filter CriteriaVyber, where key 0
' stands for all months and clears the filter.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pam
Public Class VyberMesiacPPHelper
	Inherits ToolbarComboHelper

	Public Sub New(ByVal lPanel As ObneDor.Fw.Win.uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
		MyBase.New(lPanel, lBarEditItemVyber)
	End Sub

	Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)
        ' Key 0 belongs to the all-months entry that NaplnZoznam adds first, so choosing it
        ' removes the month filter instead of matching Mesiac = 0.
        If CType(lToolbarComboItem, MesiacItem).Kluc = 0 Then
            CriteriaVyber = Nothing
        Else
            CriteriaVyber = CriteriaOperator.Parse("Mesiac=?", CInt(lToolbarComboItem.Kluc))
        End If
    End Sub

	Public Overrides Sub NaplnZoznam()
		MyBase.NaplnZoznam()
        Dim lObjekty = New XPQuery(Of tPamPracovnyPomerParametre)(Panel.Uow)
		' Grouping by Mesiac yields each stored month once, so rows for months 1, 1 and 3 give the
		' items 1 and 3.
		Dim xniqueZam = (From pm In lObjekty
			Group By Mesiac = pm.Mesiac Into pmn = Group
			Select Mesiac
			)
        Dim lToolbarComboItemPrazdny As MesiacItem = New MesiacItem
        lToolbarComboItemPrazdny.Nazov = "Všetky mesiace"
		lToolbarComboItemPrazdny.Kluc = 0
        Zoznam.Add(lToolbarComboItemPrazdny.Kluc, lToolbarComboItemPrazdny)
        For Each item In xniqueZam.ToList
            Dim lToolbarComboItem As MesiacItem = New MesiacItem
            lToolbarComboItem.Nazov = item.ToString
            lToolbarComboItem.Kluc = item
            Zoznam.Add(lToolbarComboItem.Kluc, lToolbarComboItem)
        Next
    End Sub

	Private Class MesiacItem
        Inherits ToolbarComboItem

        Public Nazov As String = String.Empty

        Public Overrides Function ToString() As String
            Return Nazov
        End Function
    End Class
End Class
End Namespace
