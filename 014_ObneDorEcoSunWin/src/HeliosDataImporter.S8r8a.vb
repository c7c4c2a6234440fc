Imports System.Linq
Imports ObneDor.EcoSun.Data

' Written in session 8 (group r8a): the entry that ImportHeliosHelper.ImportZariadenia calls. It reads
' the Helios tables into the lists the steps of HeliosDataImporter.vb take and runs the steps in the
' order they need (organizations before their operations, contacts before persons, equipment before
' its organizations, technicians and dispatch).
Partial Friend Class HeliosDataImporter

    ''' <summary>
    ''' Runs every step; returns one line per step saying whether it brought any record.
    ''' </summary>
    Public Function Importuj() As String
        ' The service cards the import takes: the same choice ImportZariadeniaOrganizacie makes.
        Dim karty As List(Of TabSvSKarta) = (From karta In heliosDC.TabSvSKartas Where Not karta.IdentCislo.StartsWith("PK") AndAlso Not karta.IdentCislo.StartsWith("HM") AndAlso karta.IdentCislo <> String.Empty AndAlso Not karta.CisloNO.EndsWith("b") Select karta).ToList()
        Dim zariadenia As List(Of ZariadenieHelios) = (From karta In karty Select New ZariadenieHelios With {.zariadenie = karta, .nazovZariadenia = karta.Nazev}).ToList()

        ' Owners are the organizations, operators their operations; both are tied to a card by IDHlavicka.
        Dim majitelia As List(Of SelectedMajitel) = (From m In heliosDC.TabSvMajitels.ToList() Where m.TabCisOrg IsNot Nothing Select New SelectedMajitel With {.organizacia = m.TabCisOrg, .majitel = m}).ToList()
        Dim prevadzkovatelia As List(Of SelectedProvozovatel) = (From p In heliosDC.TabSvProvozovatels.ToList() Where p.TabCisOrg IsNot Nothing Select New SelectedProvozovatel With {.organizacia = p.TabCisOrg, .provozovatel = p}).ToList()
        Dim organizacie As List(Of SelectedMajitel) = (From m In majitelia Group By m.organizacia.ID Into Group Select Group.First()).ToList()
        Dim nadradeneOrg As List(Of TabCisOrg) = (From m In organizacie Select m.organizacia).ToList()
        Dim prevadzky As List(Of TabCisOrg) = (From p In prevadzkovatelia Group By p.organizacia.ID Into Group Select Group.First().organizacia).ToList()

        ' Contacts of organizations, and the persons whose contact they are.
        Dim kontaktyHelios As List(Of TabKontakty) = (From k In heliosDC.TabKontakties Where k.IDOrg IsNot Nothing Select k).ToList()
        Dim kontakty As List(Of SelectedKontakt) = (From k In kontaktyHelios Select New SelectedKontakt With {.druh = k.Druh, .spojenie = k.Spojeni, .spojenie2 = k.Spojeni2, .orgId = k.IDOrg.Value}).ToList()
        Dim osobyHelios As Dictionary(Of Integer, TabCisKO) = heliosDC.TabCisKOs.ToDictionary(Function(o) o.ID)
        Dim osoby As List(Of SelectedOsoba) = (From k In kontaktyHelios Where k.IDCisKOs IsNot Nothing AndAlso osobyHelios.ContainsKey(k.IDCisKOs.Value) Select New SelectedOsoba With {.ososba = osobyHelios(k.IDCisKOs.Value), .kontCislo = k.Spojeni, .orgId = k.IDOrg.Value}).ToList()

        ' The technician of a card is in its extension row (same ID).
        Dim kartyPodlaId As Dictionary(Of Integer, TabSvSKarta) = karty.ToDictionary(Function(k) k.ID)
        Dim technici As List(Of TechnikZariadenia) = (From ext In heliosDC.TabSvSKarta_EXTs.ToList() Where kartyPodlaId.ContainsKey(ext.ID) Select New TechnikZariadenia With {.technikMeno = ext._Technik, .zariadenieEC = kartyPodlaId(ext.ID).IdentCislo}).ToList()

        Dim typyAktivit As List(Of TabTypKontJed) = heliosDC.TabTypKontJeds.ToList()

        ' A dispatch record belongs to the card whose cost centre (CisloNO) it names; its extension
        ' row (same ID) holds the service technician and the date the service was done.
        Dim kartyPodlaNO As Dictionary(Of String, TabSvSKarta) = (From k In karty Where k.CisloNO IsNot Nothing Group By k.CisloNO Into Group Select Group.First()).ToDictionary(Function(k) k.CisloNO)
        Dim rozsirenia As Dictionary(Of Integer, TabKontaktJednani_EXT) = heliosDC.TabKontaktJednani_EXTs.ToDictionary(Function(e) e.ID)
        Dim dispecing As New List(Of Dispecing)
        For Each kj As TabKontaktJednani In heliosDC.TabKontaktJednanis.ToList()
            If kj.NakladovyOkruh Is Nothing OrElse Not kartyPodlaNO.ContainsKey(kj.NakladovyOkruh) Then Continue For
            Dim karta As TabSvSKarta = kartyPodlaNO(kj.NakladovyOkruh)
            Dim ext As TabKontaktJednani_EXT = Nothing
            rozsirenia.TryGetValue(kj.ID, ext)
            dispecing.Add(New Dispecing With {.typ = kj.Typ, .popisAktivity = kj.Popis, .termin = kj.DatumJednaniOd,
                                              .technik = ext?._ServTechnik, .datum = ext?._DatumSkutServ,
                                              .zariadenieEC = karta.IdentCislo, .cisOrg = kj.CisloOrg, .hlavicka = karta.ID})
        Next

        Dim vysledok As New Text.StringBuilder
        vysledok.AppendLine($"Typy aktivít: {ImportTypyAktivit(typyAktivit)}")
        vysledok.AppendLine($"Organizácie: {ImportOrganizacie(organizacie)}")
        vysledok.AppendLine($"Prevádzky: {ImportPrevadzky(prevadzky, nadradeneOrg)}")
        vysledok.AppendLine($"Kontakty: {ImportKontakty(kontakty)}")
        vysledok.AppendLine($"Kontaktné osoby: {ImportOsoby(osoby)}")
        vysledok.AppendLine($"Zariadenia: {ImportZariadenia(zariadenia)}")
        vysledok.AppendLine($"Organizácie zariadení: {ImportZariadeniaOrganizacie(zariadenia, majitelia, prevadzkovatelia)}")
        vysledok.AppendLine($"Technici zariadení: {ImportTechnici(technici)}")
        vysledok.AppendLine($"Dispečing: {ImportDispecing(dispecing, majitelia, prevadzkovatelia)}")
        Return vysledok.ToString()
    End Function

End Class
