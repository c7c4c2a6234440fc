' WebObchodSpracovanie: written from its callers (MostikDataFenrevelDll.IniSpustWebObchod, 002 uPanelGridWebObchod);
' no copy of it exists in any part.

''' <summary>
''' Spracovanie webového obchodu podľa jeho typu: vyberie triedu obchodu (WebObchodBase) a spustí
''' import objednávok alebo export, a jej priebeh posiela ďalej udalosťami.
''' </summary>
Public Class WebObchodSpracovanie

    Public Event PriebehImp(Text As String)
    Public Event Zaciatok(pCelkom As Integer)
    Public Event Priebeh(pText As String, pAktualny As Integer)
    Public Event Koniec()

    Private ReadOnly _ade As AplikaciaDataEcosun

    ' s18h: what 002's uPanelGridWebObchod shows after the run: whether the last run failed, and its message.
    ''' <summary>True, keď sa posledné spracovanie (SpracujWebObchod) nepodarilo.</summary>
    Public Property BolaChyba As Boolean

    ''' <summary>Správa posledného spracovania (o skončení alebo o chybe).</summary>
    Public Property Odpoved As String = String.Empty

    Public Sub New(pAplikaciaData As AplikaciaDataEcosun)
        _ade = pAplikaciaData
    End Sub

    ''' <summary>Trieda spracovania podľa typu obchodu (názov triedy WebObchod*).</summary>
    Private Shared ReadOnly TriedyObchodov As New Dictionary(Of tWebObchod.eTyp, String) From {
        {tWebObchod.eTyp.Dravaren, "WebObchodDravaren"},
        {tWebObchod.eTyp.Shoptet, "WebObchodShoptet"},
        {tWebObchod.eTyp.Specialized, "WebObchodSpecialized"},
        {tWebObchod.eTyp.TecDoc, "WebObchodTecDoc"},
        {tWebObchod.eTyp.VfpShop, "WebObchodVFP"}}

    ''' <summary>
    ''' Trieda spracovania pre typ obchodu; Nothing, ak typ nemá spracovanie. Trieda sa hľadá podľa mena v tomto
    ''' zostavení, takže typ, ktorého trieda v zostavení nie je, sa ohlási ako nespracovateľný.
    ''' </summary>
    Private Function DajWebObchod(pWebZaznam As tWebObchod) As WebObchodBase
        Dim nazov As String = Nothing
        If Not TriedyObchodov.TryGetValue(pWebZaznam.Typ, nazov) Then Return Nothing
        Dim typ As Type = GetType(WebObchodSpracovanie).Assembly.GetType($"{GetType(WebObchodSpracovanie).Namespace}.{nazov}")
        If typ Is Nothing Then Return Nothing
        Return DirectCast(Activator.CreateInstance(typ, _ade, pWebZaznam), WebObchodBase)
    End Function


    ''' <summary>Spustí spracovanie obchodu: objednávky sa importujú, ostatné typy spracovania exportujú.</summary>
    Public Function SpracujWebObchod(pWebZaznam As tWebObchod) As Boolean
        Dim chyba As String = String.Empty
        Dim obchod As WebObchodBase = DajWebObchod(pWebZaznam)
        If obchod Is Nothing Then
            BolaChyba = True
            Odpoved = $"Webový obchod ""{pWebZaznam.Kod}"": typ {pWebZaznam.Typ} nemá spracovanie."
            RaiseEvent PriebehImp(Odpoved)
            Return False
        End If

        AddHandler obchod.Zaciatok, AddressOf ObchodZaciatok
        AddHandler obchod.Priebeh, AddressOf ObchodPriebeh
        AddHandler obchod.Koniec, AddressOf ObchodKoniec
        Dim ok As Boolean
        Try
            If pWebZaznam.TypSpracovania = tWebObchod.eTypSpracovania.Objednavky Then
                ok = obchod.SpustitImport(chyba)
            Else
                ok = obchod.SpustitExport(chyba)
            End If
        Finally
            RemoveHandler obchod.Zaciatok, AddressOf ObchodZaciatok
            RemoveHandler obchod.Priebeh, AddressOf ObchodPriebeh
            RemoveHandler obchod.Koniec, AddressOf ObchodKoniec
        End Try

        BolaChyba = Not ok
        If ok Then
            Odpoved = $"Webový obchod ""{pWebZaznam.Kod}"": spracovanie skončilo."
            RaiseEvent PriebehImp(Odpoved)
        Else
            obchod.LogZapis(chyba)
            Odpoved = $"Webový obchod ""{pWebZaznam.Kod}"": {chyba}"
            RaiseEvent PriebehImp(Odpoved)
        End If
        Return ok
    End Function

    Private Sub ObchodZaciatok(pCelkom As Integer)
        RaiseEvent Zaciatok(pCelkom)
    End Sub

    Private Sub ObchodPriebeh(pText As String, pAktualny As Integer)
        RaiseEvent Priebeh(pText, pAktualny)
    End Sub

    Private Sub ObchodKoniec()
        RaiseEvent Koniec()
    End Sub

End Class

