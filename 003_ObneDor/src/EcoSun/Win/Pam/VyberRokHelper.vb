' Builds the year filter for a toolbar combo. It follows the same pattern as the month helper: the
' distinct Rok values of tPamKmenParametre in the panel's unit of work follow a "Všetky roky"
' entry keyed 0. NastavCriteria maps that key to no criterion and any other key to "Rok=?".
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class VyberRokHelper
    Inherits ToolbarComboHelper
    Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub

    Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)

        ' Zero is reserved for the "all years" entry added in NaplnZoznam, so CriteriaVyber is
        ' cleared instead of matching Rok=0.
        If CType(lToolbarComboItem, RokItem).Kluc = 0 Then
            Me.CriteriaVyber = Nothing
        Else
            Me.CriteriaVyber = CriteriaOperator.Parse("Rok=?", CInt(lToolbarComboItem.Kluc))
        End If
    End Sub

    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()

        Dim lParametr As XPQuery(Of tPamKmenParametre) = New XPQuery(Of tPamKmenParametre)(Me.Panel.Uow)

        ' Each distinct year appears once; rows with years 2020, 2020 and 2021 produce entries
        ' keyed 0, 2020 and 2021.
        Dim lZoznamRokov = From pr In lParametr Group By Rok = pr.Rok Into prn = Group Select Rok

        Dim lRok As New RokItem With {.Nazov = "Všetky roky", .Kluc = 0}
        Me.Zoznam.Add(lRok.Kluc, lRok)
        For Each lE In lZoznamRokov.ToList
            lRok = New RokItem With {.Nazov = lE.ToString(), .Kluc = lE}
            Me.Zoznam.Add(lRok.Kluc, lRok)
        Next
    End Sub

    ''' <summary>
    ''' Combo entry whose displayed text is Nazov.
    ''' </summary>
    Private Class RokItem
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
