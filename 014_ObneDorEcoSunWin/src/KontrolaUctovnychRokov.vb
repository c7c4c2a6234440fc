''' <summary>
''' Written from its caller (frmMDIEcoSunMain.7 SkontrolujUctovneRokyPoStarte): checks after the start that the business
''' years of the application with years (PU, JU, FENREVEL) are usable: today falls into a year, no two years overlap,
''' and with calendar years set (no shifted year) every year is a calendar one. The result carries the findings.
''' </summary>
Public Class KontrolaUctovnychRokov

    Public Class Vysledok
        Public ReadOnly Property Zistenia As New List(Of String)

        Public ReadOnly Property MaSpravu As Boolean
            Get
                Return Zistenia.Count > 0
            End Get
        End Property

        Public Function VytvorSpravu() As String
            Return String.Join(Environment.NewLine, Zistenia)
        End Function
    End Class

    Public Shared Function Skontroluj(pRoky As ROTDict, pTyp As eAplikaciaTyp, pPosunutyRok As Boolean) As Vysledok
        Dim lVysledok As New Vysledok
        If pRoky Is Nothing OrElse Not (pTyp = eAplikaciaTyp.pu OrElse pTyp = eAplikaciaTyp.ju OrElse pTyp = eAplikaciaTyp.fenrevel) Then Return lVysledok
        Dim lRoky As List(Of AppRok) = pRoky.HlavneRoky.Values.Where(Function(r) r.RokuZaciatok <> Date.MinValue).OrderBy(Function(r) r.RokuZaciatok).ToList()
        If lRoky.Count = 0 Then Return lVysledok

        If pRoky.RokPreDatum(Date.Today) Is Nothing Then
            lVysledok.Zistenia.Add($"Pre dnešný dátum {Date.Today:dd.MM.yyyy} nie je založený účtovný rok.")
        End If
        For i As Integer = 1 To lRoky.Count - 1
            If lRoky(i).RokuZaciatok <= lRoky(i - 1).RokuKoniec Then
                lVysledok.Zistenia.Add($"Účtovné roky {lRoky(i - 1).Rok} a {lRoky(i).Rok} sa prekrývajú.")
            End If
        Next
        If Not pPosunutyRok Then
            For Each r In lRoky.Where(Function(x) Not x.JeKalendarny)
                lVysledok.Zistenia.Add($"Účtovný rok {r.Rok} nie je kalendárny, hoci posunutý hospodársky rok nie je nastavený.")
            Next
        End If
        Return lVysledok
    End Function

End Class
