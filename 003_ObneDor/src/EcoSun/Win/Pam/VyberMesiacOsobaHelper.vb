' Builds a toolbar combo for picking a month and turns the choice into a grid filter. NaplnZoznam
' reads tKmenParametre through the panel's unit of work. It adds an all-months entry with key 0,
' then one entry for each distinct Mesiac value. NastavCriteria later maps the chosen entry to
' CriteriaVyber: key 0 clears it, and any other key filters on that month. Both overrides call the
' base implementation first.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pam
Public Class VyberMesiacOsobaHelper
    Inherits ToolbarComboHelper


    Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub


    Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)

        ' Key 0 marks the all-months entry, so the filter is cleared rather than matching Mesiac =
        ' 0.
        If CType(lToolbarComboItem, MesiacItem).Kluc = 0 Then
            CriteriaVyber = Nothing
        Else
            ' For example, choosing the entry for month 3 produces the criterion Mesiac=3.
            CriteriaVyber = CriteriaOperator.Parse("Mesiac=?", CInt(lToolbarComboItem.Kluc))
        End If
    End Sub


    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()

        Dim lXPQueryKmenParametre As New XPQuery(Of tKmenParametre)(Panel.Uow)

        ' Grouping by Mesiac gives each month only once, so no month gets two entries in the
        ' combo.
        Dim ZoznamP = From zkpm In lXPQueryKmenParametre
                      Group By zkpm.Mesiac
                      Into pmn = Group
                      Select Mesiac

        Dim lMesiacItem As New MesiacItem
        lMesiacItem.Nazov = "Všetky mesiace"
        lMesiacItem.Kluc = 0

        Zoznam.Add(lMesiacItem.Kluc, lMesiacItem)

        For Each lMesiac As Integer In ZoznamP.ToList()
            lMesiacItem = New MesiacItem
            lMesiacItem.Nazov = lMesiac.ToString()
            lMesiacItem.Kluc = lMesiac

            Zoznam.Add(lMesiacItem.Kluc, lMesiacItem)
        Next
    End Sub


    Private Class MesiacItem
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
