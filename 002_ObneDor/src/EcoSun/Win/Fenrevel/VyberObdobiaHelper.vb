' Fills a toolbar combo with accounting years and turns the chosen entry into a filter on
' RokInfo.Oid. NaplnZoznam reads every tUctovnyRok through the panel's unit of work, sorted by
' Nazov. It puts a "(Všetky roky)" entry keyed by Guid.Empty first, then one entry per year keyed
' by its Oid. NastavCriteria later builds the criterion from the selected entry's Kluc.
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Public Class VyberObdobiaHelper
    Inherits Fw.Win.ToolbarComboHelper
    Sub New(ByVal lPanel As Fw.Win.uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub

    Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As Fw.Win.ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)
        ' The Guid goes in as a bound parameter for "?", not pasted into the criterion text.
        CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("RokInfo.Oid = ?", lToolbarComboItem.Kluc)
    End Sub

    Private Class RokItem
        Inherits Fw.Win.ToolbarComboItem
        Public nazov As String = ""
        ''' <summary>
        ''' The combo shows this text for the entry.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return nazov
        End Function
    End Class

    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()
        Dim lRoky = (From ur As Data.tUctovnyRok In New XPQuery(Of Data.tUctovnyRok)(Panel.Uow) Order By ur.Nazov).ToList()

        Dim lRok As New RokItem
        lRok.nazov = "(Všetky roky)"
        lRok.Kluc = Guid.Empty
        Zoznam.Add(lRok.Kluc, lRok)
        For Each lNextRok In lRoky
            lRok = New RokItem
            lRok.nazov = lNextRok.Nazov
            lRok.Kluc = lNextRok.Oid
            Zoznam.Add(lRok.Kluc, lRok)
        Next
    End Sub


End Class
End Namespace
