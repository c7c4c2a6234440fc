' Builds a toolbar combo for picking a year and turns the choice into a grid filter. NaplnZoznam
' reads tKmenParametre through the panel's unit of work. It adds an all-years entry with key 0,
' then one entry for each distinct Rok value. NastavCriteria maps key 0 to no filter and any other
' key to a Rok filter in CriteriaVyber. Both overrides run the base implementation first.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pam
Public Class VyberRokOsobaHelper
    Inherits ToolbarComboHelper


    Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub


    Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)

        ' Key 0 belongs to the all-years entry, so choosing it removes the year filter.
        If CType(lToolbarComboItem, RokItem).Kluc = 0 Then
            CriteriaVyber = Nothing
        Else
            ' The key is converted to Integer so the parameter is compared with Rok as a number.
            CriteriaVyber = CriteriaOperator.Parse("Rok=?", CInt(lToolbarComboItem.Kluc))
        End If
    End Sub


    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()

        Dim lXPQueryKmenParametre As New XPQuery(Of tKmenParametre)(Panel.Uow)

        ' Grouping by Rok gives each year only once, and each year's display text is its number.
        Dim ZoznamP = From zkpr In lXPQueryKmenParametre
                      Group By zkpr.Rok
                      Into prn = Group
                      Select Rok

        Dim lRokItem As New RokItem
        lRokItem.Nazov = "Všetky roky"
        lRokItem.Kluc = 0

        Zoznam.Add(lRokItem.Kluc, lRokItem)

        For Each liRok As Integer In ZoznamP.ToList()
            lRokItem = New RokItem
            lRokItem.Nazov = liRok.ToString()
            lRokItem.Kluc = liRok

            Zoznam.Add(lRokItem.Kluc, lRokItem)
        Next
    End Sub


    Private Class RokItem
        Inherits ToolbarComboItem
        Public Nazov As String

        Public Sub New()
            Nazov = String.Empty
        End Sub


        Public Overrides Function ToString() As String
            Return Nazov
        End Function
    End Class
End Class
End Namespace
