' Builds the employment-relation picker for a grid toolbar over tPamPracovnyPomerParametre
' records. NaplnZoznam lists each parent relation (Rodic) once, named after its employee and keyed
' by the parent's Oid. NastavCriteria filters the grid to rows of the chosen parent. The
' all-relations entry uses Guid.Empty as its key.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Public Class VyberPracPomerHelper
	Inherits ToolbarComboHelper

	Public Sub New(ByVal lPanel As ObneDor.Fw.Win.uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
		MyBase.New(lPanel, lBarEditItemVyber)
	End Sub

	Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)
        ' A row matches when its parent's Oid equals the selected item's key.
        CriteriaVyber = CriteriaOperator.Parse("Rodic.Oid=?", lToolbarComboItem.Kluc)
    End Sub

	Public Overrides Sub NaplnZoznam()
		MyBase.NaplnZoznam()
		Dim lObjekty = New XPQuery(Of tPamPracovnyPomerParametre)(Panel.Uow)
        ' Rows without a parent are skipped because the grouping reads the parent's employee name.
        ' Grouping on the parent and its name gives one item per parent.
        Dim xniqueZam = (From pz In lObjekty
             Where pz.Rodic IsNot Nothing
             Group By zam = New With {.Rodic = pz.Rodic, .PriezviskoMenoTitul = pz.Rodic.Zamestnanec.PriezviskoMenoTitul} Into pzn = Group
             Select New ZamestnanecItem With {.Kluc = zam.Rodic.Oid, .Nazov = zam.PriezviskoMenoTitul}
             )
		' When a key is already selected, the list is narrowed to that parent alone, so it holds
		' at most one item besides the all entry.
		If Not EmptyKey() Then
            xniqueZam = xniqueZam.Where(Function(x) x.Kluc = VybranyKluc)
        End If
		Dim lToolbarComboItemPrazdny = New ZamestnanecItem
        lToolbarComboItemPrazdny.Nazov = "Všetky prac. pomery"
        lToolbarComboItemPrazdny.Kluc = Guid.Empty
        Zoznam.Add(lToolbarComboItemPrazdny.Kluc, lToolbarComboItemPrazdny)
        ' Sorting happens after the narrowing, so the listed relations follow the employees'
        ' names.
        For Each item In xniqueZam.OrderBy(Function(x) x.Nazov).ToList
            Dim lToolbarComboItem = New ZamestnanecItem
            lToolbarComboItem.Nazov = item.Nazov
            lToolbarComboItem.Kluc = item.Kluc
            Zoznam.Add(lToolbarComboItem.Kluc, lToolbarComboItem)
        Next
    End Sub

    Private Class ZamestnanecItem
        Inherits ToolbarComboItem


        Public Nazov As String = String.Empty

        Public Overrides Function ToString() As String
            Return Nazov
        End Function
    End Class
End Class
End Namespace
