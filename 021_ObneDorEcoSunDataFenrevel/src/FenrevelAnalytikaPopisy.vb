''' <summary>
''' Sets a readable description on each recognised column of the result table, stored under the
''' "Popis" key of the column's ExtendedProperties. The text depends on the column name and, for
''' Hodnota, Marža and Náklady, also on the filter's Zdroj. A column that matches no case is left as
''' it was.
''' </summary>
Public NotInheritable Class FenrevelAnalytikaPopisy
	''' <summary>
	''' The private constructor prevents instances, so Oznac is called through the class name.
	''' </summary>
	Private Sub New()
	End Sub

	Public Shared Sub Oznac(v As FenrevelAnalytikaVysledok, f As FenrevelAnalytikaFilter)
		For Each stl As DataColumn In v.Tabulka.Columns
			' Resetting p for each column keeps an unmatched column from taking the previous
			' column's text.
			Dim p As String = Nothing
			Select Case stl.ColumnName
				Case "Hodnota"
					' A source with no case here, such as Uctovnictvo, leaves p as Nothing, so
					' Hodnota keeps any earlier description.
					Select Case f.Zdroj
						Case FenrevelAnalytikaZdroj.Predaj : p = "Tržby FENREVEL bez DPH (FA)"
						Case FenrevelAnalytikaZdroj.Shop : p = "Tržby SHOP bez DPH"
						Case FenrevelAnalytikaZdroj.Nakup : p = "Fakturovaný nákup bez DPH"
						Case FenrevelAnalytikaZdroj.PrijmyExterne : p = "Hodnota fyzických externých príjmov"
						Case FenrevelAnalytikaZdroj.VlastnaVyroba : p = "Hodnota vlastnej výroby priemernou cenou"
						Case FenrevelAnalytikaZdroj.SkladovePohyby : p = "Hodnota fyzických skladových pohybov"
						Case FenrevelAnalytikaZdroj.CenovePonuky : p = "Hodnota cenových ponúk"
						Case FenrevelAnalytikaZdroj.ObjednavkyPrijate, FenrevelAnalytikaZdroj.ObjednavkyVystavene : p = "Hodnota objednávok"
					End Select
				Case "Marža"
					' Uctovnictvo is tested before MaMarzu, so its label does not depend on what
					' MaMarzu returns for it.
					If f.Zdroj = FenrevelAnalytikaZdroj.Uctovnictvo Then
						p = "Zaúčtovaný výsledok PU"
					ElseIf Not FenrevelAnalytikaVypocty.MaMarzu(f.Zdroj) Then
						p = "Marža – pre tento zdroj sa nevykazuje"
					Else
						' Received orders and offers are labelled as estimates. Every other
						' source with margin is labelled as recorded, Shop as SHOP and the
						' rest as FENREVEL.
						p = If(f.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyPrijate OrElse f.Zdroj = FenrevelAnalytikaZdroj.CenovePonuky, "Predpoklad obchodnej marže", "Evidovaná obchodná marža " & If(f.Zdroj = FenrevelAnalytikaZdroj.Shop, "SHOP", "FENREVEL (FA / DL)"))
					End If
				Case "Náklady"
					Select Case f.Zdroj
						Case FenrevelAnalytikaZdroj.Uctovnictvo : p = "Zaúčtované náklady PU"
						Case FenrevelAnalytikaZdroj.Predaj, FenrevelAnalytikaZdroj.Shop : p = "Evidovaný náklad predaja"
						Case FenrevelAnalytikaZdroj.ObjednavkyPrijate, FenrevelAnalytikaZdroj.CenovePonuky : p = "Predpoklad nákladu ponuky / objednávky"
						Case FenrevelAnalytikaZdroj.SkladovePohyby, FenrevelAnalytikaZdroj.PrijmyExterne, FenrevelAnalytikaZdroj.VlastnaVyroba : p = "Ocenenie fyzických pohybov"
						' This covers every source not named above, including Nakup and
						' ObjednavkyVystavene.
						Case Else : p = "Nákupná hodnota bez DPH"
					End Select
				Case "Účtovný výsledok" : p = "Zaúčtovaný výsledok PU (výnosy − náklady)"
				Case "Orientačný zisk" : p = "Orientačný zisk po alokácii rozdielu FENREVEL / PU"
				Case "Alokovaný rozdiel FENREVEL / PU" : p = "Orientačne rozdelený rozdiel FENREVEL / PU"
				Case "Výsledok priamo priradeného PU" : p = "Výsledok PU priamo priradenej zákazky"
				Case "Scenár po fixných nákladoch" : p = "Odhad po ručne zadaných fixných nákladoch"
				' The label is built from the column name, for example "Scenár marža – obchodná
				' marža".
				Case "Pôvodná marža", "Scenár marža" : p = stl.ColumnName & " – obchodná marža"
			End Select
			' The property is written only when a label was chosen.
			If p IsNot Nothing Then stl.ExtendedProperties("Popis") = p
		Next
	End Sub
End Class
