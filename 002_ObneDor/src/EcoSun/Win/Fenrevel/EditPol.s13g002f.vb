Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' s13g002f: members of the item window that its halves use and no part holds.
''' </summary>
Partial Class EditPol

    ''' <summary>How the search box was left: UkoncovaciaTag_2 after Plus in an empty box while inserting (the line is
    ''' cancelled), else UkoncovaciaTag_1. Kept as set.</summary>
    Private UkoncovaciTag As eUkoncovaciaTag

    ''' <summary>
    ''' The search box text for a chosen card: the card's value in the column of the first search mode (Hladanie1, e.g.
    ''' Katalog.EAN or Katalog.Cislo), as VratCriteriaOperator searches by it. Nothing without a card or a column.
    ''' </summary>
    Protected Function VratHodnotuHladania(karta As tKarta) As Object
        If karta Is Nothing OrElse Hladanie1 Is Nothing Then Return Nothing
        Dim stlpec As String = EnumHelper.GetCustomAttribute(Hladanie1, True, GetType(HladanieTabulkaStlpecAttribute))
        If String.IsNullOrEmpty(stlpec) Then Return Nothing
        Return karta.Evaluate(stlpec)
    End Function

End Class
End Namespace
