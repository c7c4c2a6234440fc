' Fills three checked combo boxes with choices drawn from the unit of work: warehouse numbers,
' card groups and main supplier names, each list grouped and then sorted. While loading warehouses
' it also appends their numbers to the description of oTlacakTree. A helper reads back the checked
' values of such a combo box as strings.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakBRILETOR
    Inherits TlacakEcoSun

    Public Overrides Sub PoShowGroup()
        ' All three queries run against the same Uow, so the lists reflect objects visible to that
        ' unit of work.
        Dim queryskl As New XPQuery(Of tSklad)(Uow)
        Dim querysku As New XPQuery(Of tKartaSkupina)(Uow)
        Dim queryDod As New XPQuery(Of tKatalog)(Uow)

        'Naplnenie prvkov combboxu sklady
        Dim groupS = (From Sklad As tSklad In queryskl
                      Where Sklad.Nazov IsNot Nothing AndAlso Sklad.Cislo IsNot Nothing
                      Group By Sklad.Nazov, Sklad.Cislo Into rpg = Group
                      Select New With {.Cislo = Cislo, .Nazov = Nazov}).ToList

        ' Each number is followed by a comma, so warehouses 1 and 2 give "Sklady:1,2," with a
        ' trailing comma.
        oTlacakTree.popis &= "Sklady:"
        ' Warehouses with the same name and number form one group, so each pair adds one item.
        For Each skl In groupS.OrderBy(Function(x) x.Cislo)
            BCheckedComboBoxVyberSkladov.Properties.Items.Add(skl.Cislo)
            oTlacakTree.popis &= skl.Cislo & ","
        Next


        'Naplnenie prvkov combboxu skupina karty
        Dim groupCK = (From KartaSkupina As tKartaSkupina In querysku
                       Where KartaSkupina IsNot Nothing AndAlso Not String.IsNullOrEmpty(KartaSkupina.Skupina)
                       Group By Skupina = KartaSkupina.Skupina Into rpg = Group
                       Select New With {.Skupina = Skupina}).ToList
        For Each sku In groupCK.OrderBy(Function(x) x.Skupina)
            BCheckedComboBoxVyberSkupKariet.Properties.Items.Add(sku.Skupina)
        Next

        'Naplnenie prvkov combboxu dodavatel
        Dim groupD = (From Katalog As tKatalog In queryDod
                      Where Katalog.HlavnyDodavatel IsNot Nothing AndAlso Not String.IsNullOrEmpty(Katalog.HlavnyDodavatel.Organizacia.Nazov)
                      Group By Katalog.HlavnyDodavatel, Katalog.HlavnyDodavatel.Organizacia.Nazov Into rpg = Group
                      Select New With {.Nazov = HlavnyDodavatel.Organizacia.Nazov}).Distinct.ToList

        For Each dod In groupD.OrderBy(Function(x) x.Nazov)
            BCheckedComboBoxVyberDodavatela.Properties.Items.Add(dod.Nazov)
        Next


    End Sub


    Private Function DajVybranePrvkyCheckedBoxu(ByVal checkedBox As Fw.Win.bCheckedComboBoxEdit) As List(Of String)
        Dim selectedItems As New List(Of String)
        For Each item As DevExpress.XtraEditors.Controls.CheckedListBoxItem In checkedBox.Properties.Items
            ' Only fully checked items count; unchecked and indeterminate ones are skipped.
            If (item.CheckState = CheckState.Checked) Then
                Dim prvok As String = item.Value.ToString()
                ' Items whose value text is empty are left out, so the returned list may be
                ' shorter than the checked count.
                If (Not String.IsNullOrEmpty(prvok)) Then
                    selectedItems.Add(prvok)
                End If
            End If
        Next
        Return selectedItems
    End Function


End Class
End Namespace
