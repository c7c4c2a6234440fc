' Extension methods on the unit of work that find catalog cards through supplier link records
' (tOrganizaciaRelacia, which pair a supplier with a card and hold the supplier's own catalog
' number) and copy imported article data onto those cards. DajKatalog, DajKatalogoveCisla and
' DajIbaEcoSunKatalogoveCisla only read. UpdateKatalog fills one card, and UpdateKatalogOstatne
' applies the same field rules to the other cards sharing that supplier number. Most fields are
' written only when the card is new, the matching overwrite flag in formData is set, or the field
' is still empty or zero. Each update ends with CommitChanges, so changes and newly created lookup
' objects are saved by these methods.
Option Compare Text
Imports System.Runtime.CompilerServices
Imports SelvaVan
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports IFileLogger = ObneDor.EcoSun.Data.IFileLogger
Namespace EcoSun.Win.Fenrevel
Friend Module KatalogExtensions

    ''' <summary>
    ''' Category name given to every card these methods update; a tKategoriaKarty1 with this name is
    ''' created in the unit of work if none exists.
    ''' </summary>
    Private Const DefaultKategoria As String = "OBRAREL"

    ''' <summary>
    ''' Nájde v databáze katalogový záznam podľa katalógového čísla a dodávateľa.
    ''' </summary>
    ''' <returns>Katalóg alebo <c>Nothing</c>, ak sa odpovedajúci katalóg nenašiel.</returns>
    <Extension()> Public Function DajKatalog(ByVal uow As UnitOfWorkEcoSun, ByVal cislo As String, ByVal dodavatelOid As Guid) As tKatalog
        ' When no link matches the supplier and number, FindObject yields Nothing and the
        ' null-conditional returns Nothing instead of throwing.
        Dim query = uow.FindObject(Of tOrganizaciaRelacia)(
            CriteriaOperator.Parse(
                $"{NameOf(tOrganizaciaRelacia.Organizacia)}.Oid = ? And {NameOf(tOrganizaciaRelacia.KatalogoveCislo)} = ?",
                dodavatelOid, cislo))
        Return query?.Katalog
    End Function

    ''' <summary>
    ''' Returns the card numbers (Katalog.Cislo) of every link with this supplier and supplier
    ''' catalog number, so one supplier number can yield several cards; the result is empty when
    ''' none match. Filtering runs in the database, so text matching follows the database's
    ''' comparison rules.
    ''' </summary>
    <Extension()> Public Function DajKatalogoveCisla(
        ByVal uow As UnitOfWorkEcoSun,
        ByVal cisloObrarel As String,
        ByVal dodavatelOid As Guid
    ) As IReadOnlyCollection(Of String)
        Return New DevExpress.Xpo.XPQuery(Of tOrganizaciaRelacia)(uow).
            Where(Function(d) d.Organizacia.Oid = dodavatelOid And
                               d.KatalogoveCislo = cisloObrarel).
            Select(Function(d) d.Katalog.Cislo).
            ToList()
    End Function

    ''' <summary>
    ''' Returns card numbers of this supplier's links whose supplier catalog number does not appear
    ''' among the imported article codes. All links are loaded in one query and then filtered in
    ''' memory.
    ''' </summary>
    <Extension()> Public Function DajIbaEcoSunKatalogoveCisla(
        ByVal uow As UnitOfWorkEcoSun,
        ByVal dodavatelOid As Guid,
        ByVal obrarelData As IReadOnlyCollection(Of ArticleModel)
    ) As IReadOnlyCollection(Of String)
        ' Začal som doručovateľským cislom kvôli efektivite, pri celkovo 900k záznamov to vo víkende pri rovnakom hardware bolo sekunda versus štyri minúty.
        Dim ecosunData = New DevExpress.Xpo.XPQuery(Of tOrganizaciaRelacia)(uow).
            Where(Function(d) d.Organizacia.Oid = dodavatelOid).
            Select(Function(d) New With {d.KatalogoveCislo, .Cislo = d.Katalog.Cislo}).
            ToList()
        ' Option Compare Text makes this string match ignore case, unlike the database comparison
        ' in the queries above. An empty obrarelData returns every card number linked to this
        ' supplier.
        Dim jeVObrarelDatach = Function(cislo As String) obrarelData.Any(Function(d) d.Code = cislo)
        ' Example: links "A"→K1 and "B"→K2 with article codes {"a"} return only K2, because "A"
        ' matches "a" under text comparison.
        Return ecosunData.
            Where(Function(cislo) Not jeVObrarelDatach(cislo.KatalogoveCislo)).
            Select(Function(d) d.Cislo).
            ToList()
    End Function

    ''' <summary>
    ''' Copies article data onto one card. novyKatalog = True makes every conditional field below be
    ''' written as on a new card, whatever the overwrite flags say.
    ''' </summary>
    <Extension()> Public Sub UpdateKatalog(
        ByVal uow As UnitOfWorkEcoSun,
        ByVal katalog As tKatalog,
        ByVal article As ArticleModel,
        ByVal formData As DataNacitanieKarietzOBRAREL,
        ByVal myLogger As IFileLogger,
        ByVal novyKatalog As Boolean
    )
        ' An unknown UnitCode leaves mj as Nothing, so the card's unit stays unchanged.
        Dim mj = uow.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", article.UnitCode))

        ' Nazov and Nazov3 both take the name built by DajNazovKarty; Nazov2 takes the article's
        ' raw name.
        If novyKatalog OrElse formData.PrepisovatNazov = True OrElse katalog.Nazov.IsEmpty Then
            katalog.Nazov = formData.DajNazovKarty(article)
        End If

        If novyKatalog OrElse formData.PrepisovatNazov2 = True OrElse katalog.Nazov2.IsEmpty Then
            katalog.Nazov2 = article.Name
        End If

        If novyKatalog OrElse formData.PrepisovatNazov3 = True OrElse katalog.Nazov3.IsEmpty Then
            katalog.Nazov3 = formData.DajNazovKarty(article)
        End If

        ' An existing unit is never replaced, even on a new card or with an overwrite flag set.
        If mj IsNot Nothing Then
            If katalog.MJ Is Nothing Then
                katalog.MJ = mj
            End If
        End If

        ' The category is assigned on every call, replacing whatever category the card had; the
        ' VAT rate is set only when missing.
        Dim kategoria = uow.FindObject(Of tKategoriaKarty1)(
            CriteriaOperator.Parse($"{NameOf(tKategoriaKarty1.Nazov)} = ?", DefaultKategoria))
        If kategoria Is Nothing Then kategoria = New tKategoriaKarty1(uow) With {.Nazov = DefaultKategoria}
        katalog.Kategoria1 = kategoria
        If katalog.DphSadzba Is Nothing Then katalog.DphSadzba = formData.DefaultDphSadzba

        ' An empty article EAN never clears an existing EAN, even when overwriting is requested.
        If novyKatalog OrElse formData.PrepisovatEAN = True OrElse katalog.EAN.IsEmpty Then
            If Not String.IsNullOrEmpty(article.EAN) Then katalog.EAN = article.EAN
        End If

        ' Prices are written only when EntryPrice is above zero, and only to the one level chosen
        ' by CenovaHladina, together with that level's validity date. Example: Cena_3, EntryPrice
        ' 12.50 and CenaBezDph3 = 0 set CenaBezDph3 to 12.50 and PlatnostCeny3 to the date. If
        ' CenaBezDph3 is 10, PrepisovatCenu is off and the card is not new, nothing changes.
        Dim cena As Decimal = article.EntryPrice
        Dim datumPlatnosti = formData.DatumPlatnostiPredajnejCeny
        If cena > 0 Then
            If formData.CenovaHladina = eCenoveHladiny.Cena_1 Then
                If novyKatalog OrElse formData.PrepisovatCenu = True OrElse katalog.CenaBezDph1 = 0 Then
                    katalog.CenaBezDph1 = cena
                    katalog.PlatnostCeny1 = datumPlatnosti
                End If
            ElseIf formData.CenovaHladina = eCenoveHladiny.Cena_2 Then
                If novyKatalog OrElse formData.PrepisovatCenu = True OrElse katalog.CenaBezDph2 = 0 Then
                    katalog.CenaBezDph2 = cena
                    katalog.PlatnostCeny2 = datumPlatnosti
                End If
            ElseIf formData.CenovaHladina = eCenoveHladiny.Cena_3 Then
                If novyKatalog OrElse formData.PrepisovatCenu = True OrElse katalog.CenaBezDph3 = 0 Then
                    katalog.CenaBezDph3 = cena
                    katalog.PlatnostCeny3 = datumPlatnosti
                End If
            ElseIf formData.CenovaHladina = eCenoveHladiny.Cena_4 Then
                If novyKatalog OrElse formData.PrepisovatCenu = True OrElse katalog.CenaBezDph4 = 0 Then
                    katalog.CenaBezDph4 = cena
                    katalog.PlatnostCeny4 = datumPlatnosti
                End If
            ElseIf formData.CenovaHladina = eCenoveHladiny.Cena_5 Then
                If novyKatalog OrElse formData.PrepisovatCenu = True OrElse katalog.CenaBezDph5 = 0 Then
                    katalog.CenaBezDph5 = cena
                    katalog.PlatnostCeny5 = datumPlatnosti
                End If
            ElseIf formData.CenovaHladina = eCenoveHladiny.Cena_6 Then
                If novyKatalog OrElse formData.PrepisovatCenu = True OrElse katalog.CenaBezDph6 = 0 Then
                    katalog.CenaBezDph6 = cena
                    katalog.PlatnostCeny6 = datumPlatnosti
                End If
            ElseIf formData.CenovaHladina = eCenoveHladiny.Cena_7 Then
                If novyKatalog OrElse formData.PrepisovatCenu = True OrElse katalog.CenaBezDph7 = 0 Then
                    katalog.CenaBezDph7 = cena
                    katalog.PlatnostCeny7 = datumPlatnosti
                End If
            ElseIf formData.CenovaHladina = eCenoveHladiny.Cena_8 Then
                If novyKatalog OrElse formData.PrepisovatCenu = True OrElse katalog.CenaBezDph8 = 0 Then
                    katalog.CenaBezDph8 = cena
                    katalog.PlatnostCeny8 = datumPlatnosti
                End If
            Else
                ' Any other price level writes no price at all; the debug line is the only trace.
                Debug.WriteLine("Cena nie je nastavená!")
            End If
        End If

        ' PrepisovatHmotnost controls both weight and volume; a missing value in the article
        ' leaves the card's value as it is.
        If novyKatalog OrElse formData.PrepisovatHmotnost = True OrElse katalog.Hmotnost = 0 Then
            If article.GrossWeight.HasValue Then katalog.Hmotnost = article.GrossWeight.Value
        End If

        If novyKatalog OrElse formData.PrepisovatHmotnost = True OrElse katalog.Objem = 0 Then
            If article.PackingVolume.HasValue Then katalog.Objem = article.PackingVolume.Value
        End If

        Dim dodavatel = formData.Dodavatel

        ' The link is looked up by supplier and card, not by catalog number, so an existing link
        ' keeps its KatalogoveCislo; only a newly created link takes article.Code.
        Dim uri = uow.FindObject(Of tOrganizaciaRelacia)(
            CriteriaOperator.Parse(
                $"{NameOf(tOrganizaciaRelacia.Organizacia)}.Oid = ? And {NameOf(tOrganizaciaRelacia.Katalog)}.Oid = ?",
                dodavatel.Oid, katalog.Oid))
        If uri Is Nothing Then uri = New tOrganizaciaRelacia(uow) With
            {
                .Organizacia = dodavatel,
                .Katalog = katalog,
                .KatalogoveCislo = article.Code
            }

        ' The card's main supplier is set to this link on every call, replacing any previous main
        ' supplier.
        katalog.HlavnyDodavatel = uri

        ' The customs tariff entry is found by code or created with that code; an empty CsCode
        ' leaves the card's entry unchanged.
        If novyKatalog OrElse formData.PrepisovatColnySadzobnik OrElse katalog.ColnySadzobnik Is Nothing Then
            If Not String.IsNullOrEmpty(article.CsCode) Then
                Dim colnySadzobnik = uow.FindObject(Of tColnySadzobnik)(
                    CriteriaOperator.Parse($"{NameOf(tColnySadzobnik.Kod)} = ?", article.CsCode))
                If (colnySadzobnik Is Nothing) Then colnySadzobnik = New tColnySadzobnik(uow) With {
                    .Kod = article.CsCode
                }

                katalog.ColnySadzobnik = colnySadzobnik
            End If
        End If

        ' One commit saves the card edits together with any category, link or tariff created
        ' above.
        uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Applies UpdateKatalog's field rules to every other card linked to this supplier and supplier
    ''' catalog number, excluding kat. Here newness comes from each card's NovyZaznam instead of a
    ''' parameter.
    ''' </summary>
    <Extension()> Public Sub UpdateKatalogOstatne(
        ByVal uow As UnitOfWorkEcoSun,
        ByVal kat As tKatalog,
        ByVal article As ArticleModel,
        ByVal formData As DataNacitanieKarietzOBRAREL,
        ByVal myLogger As IFileLogger,
        ByVal cisloObrarel As String,
        ByVal dodavatelOid As Guid
    )

        Dim mj = uow.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", article.UnitCode))

        ' The list is read before the loop, so links created inside the loop do not add cards to
        ' it; an empty list means nothing is changed or committed.
        Dim zoznamKarietiek As List(Of tKatalog) = New DevExpress.Xpo.XPQuery(Of tOrganizaciaRelacia)(uow).
            Where(Function(d) d.Organizacia.Oid = dodavatelOid And
                               d.KatalogoveCislo = cisloObrarel AndAlso
                               d.Katalog IsNot kat).
            Select(Function(d) d.Katalog).
            ToList()

        For Each katalog As tKatalog In zoznamKarietiek


            If katalog.NovyZaznam OrElse formData.PrepisovatNazov = True OrElse katalog.Nazov.IsEmpty Then
                katalog.Nazov = formData.DajNazovKarty(article)
            End If

            If katalog.NovyZaznam OrElse formData.PrepisovatNazov2 = True OrElse katalog.Nazov2.IsEmpty Then
                katalog.Nazov2 = article.Name
            End If

            If katalog.NovyZaznam OrElse formData.PrepisovatNazov3 = True OrElse katalog.Nazov3.IsEmpty Then
                katalog.Nazov3 = formData.DajNazovKarty(article)
            End If

            If mj IsNot Nothing Then
                If katalog.MJ Is Nothing Then
                    katalog.MJ = mj
                End If
            End If

            ' After the first iteration commits, this lookup finds the category created then, so
            ' later cards reuse it.
            Dim kategoria = uow.FindObject(Of tKategoriaKarty1)(
                CriteriaOperator.Parse($"{NameOf(tKategoriaKarty1.Nazov)} = ?", DefaultKategoria))
            If kategoria Is Nothing Then kategoria = New tKategoriaKarty1(uow) With {.Nazov = DefaultKategoria}
            katalog.Kategoria1 = kategoria
            If katalog.DphSadzba Is Nothing Then katalog.DphSadzba = formData.DefaultDphSadzba

            If katalog.NovyZaznam OrElse formData.PrepisovatEAN = True OrElse katalog.EAN.IsEmpty Then
                If Not String.IsNullOrEmpty(article.EAN) Then katalog.EAN = article.EAN
            End If

            Dim cena As Decimal = article.EntryPrice
            Dim datumPlatnosti = formData.DatumPlatnostiPredajnejCeny
            If cena > 0 Then
                If formData.CenovaHladina = eCenoveHladiny.Cena_1 Then
                    If katalog.NovyZaznam OrElse formData.PrepisovatCenu = True OrElse katalog.CenaBezDph1 = 0 Then
                        katalog.CenaBezDph1 = cena
                        katalog.PlatnostCeny1 = datumPlatnosti
                    End If
                ElseIf formData.CenovaHladina = eCenoveHladiny.Cena_2 Then
                    If katalog.NovyZaznam OrElse formData.PrepisovatCenu = True OrElse katalog.CenaBezDph2 = 0 Then
                        katalog.CenaBezDph2 = cena
                        katalog.PlatnostCeny2 = datumPlatnosti
                    End If
                ElseIf formData.CenovaHladina = eCenoveHladiny.Cena_3 Then
                    If katalog.NovyZaznam OrElse formData.PrepisovatCenu = True OrElse katalog.CenaBezDph3 = 0 Then
                        katalog.CenaBezDph3 = cena
                        katalog.PlatnostCeny3 = datumPlatnosti
                    End If
                ElseIf formData.CenovaHladina = eCenoveHladiny.Cena_4 Then
                    If katalog.NovyZaznam OrElse formData.PrepisovatCenu = True OrElse katalog.CenaBezDph4 = 0 Then
                        katalog.CenaBezDph4 = cena
                        katalog.PlatnostCeny4 = datumPlatnosti
                    End If
                ElseIf formData.CenovaHladina = eCenoveHladiny.Cena_5 Then
                    If katalog.NovyZaznam OrElse formData.PrepisovatCenu = True OrElse katalog.CenaBezDph5 = 0 Then
                        katalog.CenaBezDph5 = cena
                        katalog.PlatnostCeny5 = datumPlatnosti
                    End If
                ElseIf formData.CenovaHladina = eCenoveHladiny.Cena_6 Then
                    If katalog.NovyZaznam OrElse formData.PrepisovatCenu = True OrElse katalog.CenaBezDph6 = 0 Then
                        katalog.CenaBezDph6 = cena
                        katalog.PlatnostCeny6 = datumPlatnosti
                    End If
                ElseIf formData.CenovaHladina = eCenoveHladiny.Cena_7 Then
                    If katalog.NovyZaznam OrElse formData.PrepisovatCenu = True OrElse katalog.CenaBezDph7 = 0 Then
                        katalog.CenaBezDph7 = cena
                        katalog.PlatnostCeny7 = datumPlatnosti
                    End If
                ElseIf formData.CenovaHladina = eCenoveHladiny.Cena_8 Then
                    If katalog.NovyZaznam OrElse formData.PrepisovatCenu = True OrElse katalog.CenaBezDph8 = 0 Then
                        katalog.CenaBezDph8 = cena
                        katalog.PlatnostCeny8 = datumPlatnosti
                    End If
                Else
                    Debug.WriteLine("Cena nie je nastavená!")
                End If
            End If

            If katalog.NovyZaznam OrElse formData.PrepisovatHmotnost = True OrElse katalog.Hmotnost = 0 Then
                If article.GrossWeight.HasValue Then katalog.Hmotnost = article.GrossWeight.Value
            End If

            If katalog.NovyZaznam OrElse formData.PrepisovatHmotnost = True OrElse katalog.Objem = 0 Then
                If article.PackingVolume.HasValue Then katalog.Objem = article.PackingVolume.Value
            End If

            Dim dodavatel = formData.Dodavatel

            ' This lookup uses formData.Dodavatel and the current card, while the list above was
            ' selected by dodavatelOid.
            Dim uri = uow.FindObject(Of tOrganizaciaRelacia)(
                CriteriaOperator.Parse(
                    $"{NameOf(tOrganizaciaRelacia.Organizacia)}.Oid = ? And {NameOf(tOrganizaciaRelacia.Katalog)}.Oid = ?",
                    dodavatel.Oid, katalog.Oid))
            If uri Is Nothing Then uri = New tOrganizaciaRelacia(uow) With
                {
                    .Organizacia = dodavatel,
                    .Katalog = katalog,
                    .KatalogoveCislo = article.Code
                }

            katalog.HlavnyDodavatel = uri

            If katalog.NovyZaznam OrElse formData.PrepisovatColnySadzobnik OrElse katalog.ColnySadzobnik Is Nothing Then
                If Not String.IsNullOrEmpty(article.CsCode) Then
                    Dim colnySadzobnik = uow.FindObject(Of tColnySadzobnik)(
                        CriteriaOperator.Parse($"{NameOf(tColnySadzobnik.Kod)} = ?", article.CsCode))
                    If (colnySadzobnik Is Nothing) Then colnySadzobnik = New tColnySadzobnik(uow) With {
                        .Kod = article.CsCode
                    }

                    katalog.ColnySadzobnik = colnySadzobnik
                End If
            End If

            ' Committing inside the loop saves each card separately; an exception on a later card
            ' leaves earlier cards already saved.
            uow.CommitChanges()
        Next

    End Sub

    ''' <summary>
    ''' Passes everything unchanged to UpdateKatalog, so the result is the same as calling it with
    ''' this article as an ArticleModel; no price-list data is used here.
    ''' </summary>
    <Extension()> Public Sub UpdateKatalogAPoslednuCenu(
      ByVal uow As UnitOfWorkEcoSun,
      ByVal katalog As tKatalog,
      ByVal article As ArticleAndPriceListModel,
      ByVal formData As DataNacitanieKarietzOBRAREL,
      ByVal myLogger As IFileLogger,
      ByVal novyKatalog As Boolean)
        UpdateKatalog(uow, katalog, article, formData, myLogger, novyKatalog)
    End Sub
End Module
End Namespace
