' Fills a checked combo with a "no cost centre" entry plus one "number | name" item per tHS
' record, then reads the checked items back as numbers or that marker. Document types are read
' only while their layout item is visible.
Imports DevExpress.Utils.Behaviors
Imports DevExpress.XtraBars.ViewInfo
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraGrid
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.ExtensionsControl
Namespace EcoSun.Win.Pu
Partial Public Class TlacakPuSaldo
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

#Region "Nastavenie obsahu formulara"

    Private Sub NastavHSPreVyber()

        ' Distinct works on the (Cislo, Nazov) pair, so one Cislo with two names yields two items.
        Dim hsList = (From hs In Uow.Query(Of tHS)() Select (hs.Cislo, hs.Nazov)).Distinct().ToList()
        EditHospodarskeStrediska.Properties.Items.Add("Bez hospodárskeho strediska")
        For Each hs In hsList
            EditHospodarskeStrediska.Properties.Items.Add($"{hs.Cislo} | {hs.Nazov}")
        Next
    End Sub

    Private Function DajZoznamHospodarskychStredisk() As List(Of String)

        ' With nothing checked, the result is Nothing rather than an empty list.
        If EditHospodarskeStrediska.Properties.GetItems.GetCheckedValues.Count = 0 Then Return Nothing
        Dim result As List(Of String) = New List(Of String)
        Dim selected = EditHospodarskeStrediska.Properties.Items.GetCheckedValues()
        For Each hs As String In selected
            If hs = "Bez hospodárskeho strediska" Then
                result.Add(hs)
            Else
                ' Keeps the text before the first space, e.g. "12 | Sklad" gives "12".
                result.Add(hs.Split(CChar(" "))(0))
            End If
        Next
        Return result
    End Function

    Private Function DajZvoleneTypyDokladov() As List(Of String)

        ' When the layout item is hidden, the result is Nothing whatever is checked.
        If layTypyDokladov.Visible Then Return BCheckedComboBoxEditTypyDokladov.GetCheckedValues(False, True, True).Cast(Of String)().ToList()

        Return Nothing
    End Function
#End Region

End Class
End Namespace
