' Builds the year picker for a grid toolbar over tPamPracovnyPomerParametre records. NaplnZoznam
' collects the distinct Rok values through the panel's unit of work into Zoznam, keyed by year.
' NastavCriteria turns the chosen item into the filter CriteriaVyber, where key 0 means all years.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pam
Public Class VyberRokPPHelper
	Inherits ToolbarComboHelper

	Public Sub New(ByVal lPanel As ObneDor.Fw.Win.uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
		MyBase.New(lPanel, lBarEditItemVyber)
	End Sub

	Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)
        ' The all-years entry carries key 0, so picking it sets no filter. Any other key, such as
        ' 2020, becomes the criterion Rok=2020.
        If CType(lToolbarComboItem, RokItem).Kluc = 0 Then
            CriteriaVyber = Nothing
        Else
            CriteriaVyber = CriteriaOperator.Parse("Rok=?", CInt(lToolbarComboItem.Kluc))
        End If
    End Sub

	Public Overrides Sub NaplnZoznam()
		MyBase.NaplnZoznam()
		Dim lObjekty = New XPQuery(Of tPamPracovnyPomerParametre)(Panel.Uow)
        Dim xniqueZam = (From pz In lObjekty
             Group By Rok = pz.Rok Into rn = Group
             Select Rok
             )
        Dim lToolbarComboItemPrazdny As RokItem = New RokItem
        lToolbarComboItemPrazdny.Nazov = "Všetky roky"
		lToolbarComboItemPrazdny.Kluc = 0
        Zoznam.Add(lToolbarComboItemPrazdny.Kluc, lToolbarComboItemPrazdny)
        For Each item In xniqueZam.ToList
            Dim lToolbarComboItem As RokItem = New RokItem
            lToolbarComboItem.Nazov = item.ToString
            lToolbarComboItem.Kluc = item
            Zoznam.Add(lToolbarComboItem.Kluc, lToolbarComboItem)
        Next
    End Sub

	Private Class RokItem
        Inherits ToolbarComboItem

        ''' <summary>
        ''' Nazov has no initial value here, so ToString returns Nothing until it is set. Every item
        ''' built in NaplnZoznam sets it.
        ''' </summary>
        Public Nazov As String

        Public Overrides Function ToString() As String
            Return Nazov
        End Function
    End Class
End Class
End Namespace
