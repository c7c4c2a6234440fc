' Builds the month filter for a toolbar combo on a grid panel. NaplnZoznam first lets the base
' class run, then reads the distinct Mesiac values from the tPamKmenParametre records in the
' panel's unit of work. It lists them after a leading "Všetky mesiace" entry keyed 0.
' NastavCriteria later turns the chosen entry into CriteriaVyber, with key 0 meaning no filter.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class VyberMesiacHelper
    Inherits ToolbarComboHelper
    Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub

    Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)

        ' Key 0 belongs only to the "all months" entry, so it clears the criterion rather than
        ' filtering on Mesiac=0.
        If CType(lToolbarComboItem, MesiacItem).Kluc = 0 Then
            Me.CriteriaVyber = Nothing
        Else
            Me.CriteriaVyber = CriteriaOperator.Parse("Mesiac=?", CType(lToolbarComboItem.Kluc, Integer))
        End If
    End Sub

    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()

        Dim lParametr As XPQuery(Of tPamKmenParametre) = New XPQuery(Of tPamKmenParametre)(Me.Panel.Uow)

        ' Grouping yields each month once, and the query runs at ToList below; records with months
        ' 3, 3 and 5 give entries keyed 0, 3 and 5.
        Dim lZoznamMesiacov = From pm In lParametr Group By Mesiac = pm.Mesiac Into pmn = Group Select Mesiac

        Dim lMesiac As New MesiacItem With {.Nazov = "Všetky mesiace", .Kluc = 0}
        Me.Zoznam.Add(lMesiac.Kluc, lMesiac)
        For Each lE In lZoznamMesiacov.ToList
            lMesiac = New MesiacItem
            lMesiac.Nazov = lE.ToString()
            lMesiac.Kluc = lE
            Me.Zoznam.Add(lMesiac.Kluc, lMesiac)
        Next
    End Sub

    ''' <summary>
    ''' Combo entry that shows Nazov as its display text through ToString.
    ''' </summary>
    Private Class MesiacItem
        Inherits ObneDor.Fw.Win.ToolbarComboItem


        Public Nazov As String
        Public Sub New()
            Me.Nazov = String.Empty
        End Sub

        Public Overrides Function ToString() As String
            Return Me.Nazov
        End Function
    End Class
End Class
End Namespace
