Imports DevExpress.XtraGrid

Public Module ExtensionsStyleFormatConditionCollection


	''' <summary>
	''' Odstráni z kolekcie formátovania zadané formátovanie pokiaľ v kolekcii existujú identické (do bunky patria vždy dve rovnaké pravidlá auto a dvе statické)
	''' </summary>
	''' <param name="formatovania"></param>
	''' <param name="formatovanie"></param>
	''' <remarks></remarks>
	<Runtime.CompilerServices.Extension>
	Public Sub OdstranDuplicity(ByVal formatovania As StyleFormatConditionCollection, ByVal formatovanie As StyleFormatCondition)

		If formatovania?.Count = 0 Then Exit Sub
		If formatovanie Is Nothing Then Exit Sub

		' ak nasledujúce pravidlo je rovnaké ako aktuálne, odstrániť ho.
		For i As Integer = formatovania.Count - 1 To 0 Step -1
			' Walking from the end keeps RemoveAt from shifting entries not yet checked.
			Dim formatovanieKontrola As StyleFormatCondition = formatovania(i)

			' Every matching entry is removed, not only the first.
			If formatovanieKontrola.RovnaSa(formatovanie) Then
				formatovania.RemoveAt(i)
			End If
		Next

	End Sub

	''' <summary>
	''' Všetky formátovania v kolekcii, ktoré sú rovnaké, sú odstránené
	''' </summary>
	''' <param name="formatovania"></param>
	<Runtime.CompilerServices.Extension>
	Public Sub OdstranDuplicity(ByVal formatovania As StyleFormatConditionCollection)

		If formatovania?.Count = 0 Then Exit Sub

		Dim formatovanieKontrola As StyleFormatCondition
		' An entry is dropped when any other entry equals it, so only the lowest-indexed copy of
		' each equal group stays. With equal rules at 0 and 2, index 2 goes, then index 0 has no
		' match left and is kept.
		For i As Integer = formatovania.Count - 1 To 0 Step -1

			' Ak je v zozname formátovaní aj iné, ktoré je v po1adí za týmto v kolekcii rovnaké, akutálne odstrániť.

			formatovanieKontrola = formatovania(i)
			Dim nasleduje As Boolean = False
			For Each formatovanie1 As StyleFormatCondition In formatovania
				' Skips the entry under check so it is not compared with itself.
				If (formatovania.IndexOf(formatovanie1) = i) Then
					Continue For
				End If
				If formatovanie1.RovnaSa(formatovanieKontrola) Then
					nasleduje = True
					Exit For
				End If
			Next
			If nasleduje Then
				formatovania.RemoveAt(i)
			End If
		Next
	End Sub

	''' <summary>
	''' Všetky statické formátovania v kolekcii sú odstránené
	''' </summary>
	''' <param name="formatovania"></param>
	<Runtime.CompilerServices.Extension>
	Public Sub OdstranStaticke(ByVal formatovania As StyleFormatConditionCollection)

		If formatovania?.Count = 0 Then Exit Sub

		Dim formatovanieKontrola As StyleFormatCondition
		For i As Integer = formatovania.Count - 1 To 0 Step -1
			formatovanieKontrola = formatovania(i)
			' Is compares references, so only entries holding this exact tag object are removed.
			If formatovanieKontrola.Tag Is bStyleFormatConditionStatic.StaticConditionTag Then
				formatovania.RemoveAt(i)
			End If
		Next
	End Sub

End Module
