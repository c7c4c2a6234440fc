' Fills a toolbar combo with accounting-year names read through the panel's unit of work, sorted
' descending as strings. When a year is picked, it stores that year on the panel, or an empty
' string if it equals the application's current year, and then reconnects the panel's data source.
Option Compare Text

Public Class VyberRokHelper
    Inherits Fw.Win.ToolbarComboHelper

    Public Sub New(lPanel As Fw.Win.uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub

    Public Overrides Sub NastavCriteria(lToolbarComboItem As Fw.Win.ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)
        Dim lKluc As String = lToolbarComboItem.Kluc.ToString
        ' Option Compare Text at the top of the file makes this comparison ignore case.
        If Me.Panel.oAplikaciaData.ROT.AppRok.Rok = lKluc Then
            CType(Me.Panel, uPanelGridRok).VybranyRok = String.Empty
        Else
            CType(Me.Panel, uPanelGridRok).VybranyRok = lKluc
        End If
        Me.Panel.ConnectPanelDataSource(Me.Panel)
    End Sub

    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()

        Dim lRok As RokItem
        Dim lRoky = (From Roky In New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tUctovnyRok)(Me.Panel.Uow)
                     Select Roky.Nazov
                     Order By Nazov Descending).ToList

        For Each lNazov As String In lRoky
            lRok = New RokItem()
            lRok.Nazov = lNazov
            ' The name is used as both the key and the display text.
            lRok.Kluc = lNazov
            Me.Zoznam.Add(lRok.Kluc, lRok)
        Next
    End Sub

End Class

Public Class RokItem
    Inherits Fw.Win.ToolbarComboItem
    Public Nazov As String = String.Empty

    Public Overrides Function ToString() As String
        Return CType(Me.Nazov, String)
    End Function
End Class
