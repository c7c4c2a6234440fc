' Loads code-list records from XML files into the database through a new XPO unit of work per
' call, and also renames electrical VTZ group codes and names and updates single fields while
' reporting whether anything changed. Each import loads the file, walks the root element's
' children, skips entries with no child nodes, looks up an existing record by its key fields and
' creates a record only when none is found. Most importers save and commit record by record, so
' rows already committed survive a later failure. The certificate-kind and VTZ-group importers
' instead set a flag and commit once at the end.
Imports ObneDor.EcoSun.Data.UnitOfWorkEcoSun
Imports ObneDor.EcoSun.Data.DatoveFunkcieVtzAsync
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports System.Data.SqlClient
Imports ObneDor.Fw.Data
Imports System.Xml
Imports ObneDor.Fw.Data.XPCollectionSun

Partial Public Class DatoveFunkcieVtz

    ''' <summary>
    ''' Imports defect types for the given VTZ kind, reading fields by position rather than by
    ''' element name: child 0 is the code, 1 the contradiction text, 2 the description, 3 the
    ''' corrective measure and 5 the days to remove, while child 4 is never read. Reordering the
    ''' file's elements therefore shifts values into the wrong properties, and an entry with fewer
    ''' than six children fails when child 5 is read.
    ''' </summary>
    Public Shared Sub NaplnDruhNedostatkuV3(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String, ByVal druhNedostatku As EnumDruhVTZ)
        Dim lUnit As UnitOfWorkEcoSun
        Dim lXdoc As XmlDocument
        Dim lDruhNedostatku As tDruhNedostatku
       
        lUnit = New UnitOfWorkEcoSun(lAplikaciaData)
        lXdoc = New XmlDocument

        lXdoc.Load(FileNameX)

        For Each lNode As XmlNode In lXdoc.DocumentElement.ChildNodes

            ' An entry with no children, such as an empty element, would make the positional reads
            ' below fail, so it is skipped.
            If lNode.ChildNodes.Count = 0 Then Continue For

            ' The key is the code plus the VTZ kind. An existing record is left untouched, so
            ' re-running the import adds only codes not yet stored and never updates descriptions.
            lDruhNedostatku = lUnit.FindObject(Of tDruhNedostatku)(CriteriaOperator.Parse("KodNedostatku = ? AND DruhVtz = ?", lNode.ChildNodes(0).InnerXml, druhNedostatku))

            If lDruhNedostatku Is Nothing Then
                lDruhNedostatku = New tDruhNedostatku(lUnit)
                lDruhNedostatku.DruhVtz = druhNedostatku
                lDruhNedostatku.KodNedostatku = lNode.ChildNodes(0).InnerXml
                lDruhNedostatku.PopisNedostatku = lNode.ChildNodes(2).InnerXml

                lDruhNedostatku.Rozpor = lNode.ChildNodes(1).InnerXml

                lDruhNedostatku.TypTerminuOdstranenia = enumTypTerminuOdstranenia.K_dátumu

                ' A non-numeric or empty value gives 0 days; for example "14" becomes 14 and "" or
                ' "n/a" becomes 0.
                lDruhNedostatku.DniNaOdstranenie = If(IsNumeric(lNode.ChildNodes(5).InnerXml), CInt(lNode.ChildNodes(5).InnerXml), 0)
                lDruhNedostatku.NapravneOpatrenie = lNode.ChildNodes(3).InnerXml
                lDruhNedostatku.ZavaznostNedostatku = enumZavaznostNedostatku.Nie_je_schopné_prevádzky
                lDruhNedostatku.Save()

                ' Committing inside the loop keeps every defect imported before a failing entry.
                lUnit.CommitChanges()
            End If

        Next

    End Sub

    ''' <summary>
    ''' Imports electrical defect types whose fields come from named child elements. Each row must
    ''' match an existing revision-report category, and a row can also create or attach a standard
    ''' and an article of that standard.
    ''' </summary>
    Public Shared Sub NaplnElektrickeNedostatkyPodlaCYREZA(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
        Dim lUnit As UnitOfWorkEcoSun
        Dim lXdoc As XmlDocument
        Dim lDruhNedostatku As tDruhNedostatku
        Dim lDruhVTZ As EnumDruhVTZ = EnumDruhVTZ.Elektrické
        Dim lRevSprava As tCisKategoriaReviznejSpravy
        Dim lStrNorma As tNormaCYREZA

        Dim lNormaCYREZA As String = String.Empty

        Dim lClanokCYREZA As tClanokCYREZA
        Dim lClanok As String = String.Empty

        lUnit = New UnitOfWorkEcoSun(lAplikaciaData)
        lXdoc = New XmlDocument

        lXdoc.Load(FileNameX)

        For Each lNode As XmlNode In lXdoc.DocumentElement.ChildNodes

            If lNode.ChildNodes.Count = 0 Then Continue For

            ' TypZariadeniaElektricke is converted from text to the enum, so the element must hold
            ' a numeric value; other text throws instead of skipping the row.
            lRevSprava = lUnit.FindObject(Of tCisKategoriaReviznejSpravy)(
                CriteriaOperator.Parse("Nazov = ? AND DruhVtz = ? AND TypZariadeniaElektricke = ?", lNode("KategReviznejSpravy").InnerXml, lDruhVTZ, CType(lNode("TypZariadeniaElektricke").InnerXml, EnumTypCiselnika)))

            ' When no category matches the name, kind and device type, the row is skipped silently
            ' and nothing is created for it.
            If lRevSprava IsNot Nothing Then
                ' The duplicate check also includes the device type and the category's Oid, so the
                ' same defect code can exist once under each category.
                lDruhNedostatku = lUnit.FindObject(Of tDruhNedostatku)(
                    CriteriaOperator.Parse("KodNedostatku = ? AND DruhVtz = ? AND TypZariadeniaElektricke = ? AND KategReviznejSpravy = ?",
                    lNode("KodNedostatku").InnerXml, lDruhVTZ, CType(lNode("TypZariadeniaElektricke").InnerXml, EnumTypCiselnika), lRevSprava.Oid))

                If lDruhNedostatku Is Nothing Then

                    lDruhNedostatku = New tDruhNedostatku(lUnit)
                    lDruhNedostatku.DruhVtz = lDruhVTZ
                    lDruhNedostatku.TypZariadeniaElektricke = CInt(lNode("TypZariadeniaElektricke").InnerXml)
                    lDruhNedostatku.KategReviznejSpravy = lRevSprava
                    lDruhNedostatku.KodNedostatku = lNode("KodNedostatku").InnerXml
                    lDruhNedostatku.PopisNedostatku = lNode("TextNedostatku").InnerXml


                    lDruhNedostatku.TypTerminuOdstranenia = enumTypTerminuOdstranenia.K_dátumu
                    ' Unlike the positional importer, the removal period is fixed at 30 days here
                    ' and is not read from the file.
                    lDruhNedostatku.DniNaOdstranenie = 30
                    lDruhNedostatku.ZavaznostNedostatku = enumZavaznostNedostatku.Nie_je_schopné_prevádzky
                    lDruhNedostatku.Kategoria = lNode("KategoriaNedostatku").InnerXml


                    lNormaCYREZA = lNode("NormaCYREZA").InnerXml

                    ' The standard is optional. The article is only handled inside this branch, so
                    ' an article number without a standard is ignored.
                    If Not String.IsNullOrEmpty(lNormaCYREZA) Then
                        ' Standards are stored trimmed and upper-cased, so " cyreza 33 2000 " and
                        ' "CYREZA 33 2000" resolve to the same record.
                        lNormaCYREZA = UCase(lNormaCYREZA.Trim)
                        ' A standard created here is saved but not committed yet. It is committed
                        ' together with the defect at the end of the row.
                        lStrNorma = lUnit.FindObject(Of tNormaCYREZA)(CriteriaOperator.Parse("Oznacenie = ?", lNormaCYREZA))
                        If lStrNorma Is Nothing Then
                            lStrNorma = New tNormaCYREZA(lUnit)
                            lStrNorma.Oznacenie = lNormaCYREZA
                            lStrNorma.Save()
                        End If

                        ' The article text is trimmed but not upper-cased, unlike the standard.
                        lClanok = lNode("ClanokCislo").InnerXml

                        If Not String.IsNullOrEmpty(lClanok) Then
                            lClanok = lClanok.Trim
                            'norma aj clanok
                            lClanokCYREZA = lUnit.FindObject(Of tClanokCYREZA)(CriteriaOperator.Parse("Oznacenie = ?", lClanok))

                            If lClanokCYREZA Is Nothing Then
                                lClanokCYREZA = New tClanokCYREZA(lUnit)
                                lClanokCYREZA.Oznacenie = lClanok
                            End If

                            lClanokCYREZA.NormaCYREZA = lStrNorma
                            lClanokCYREZA.Save()

                            lDruhNedostatku.ClanokCYREZA = lClanokCYREZA
                        End If 'clanok cislo

                        lDruhNedostatku.NormaCYREZA = lStrNorma
                    End If 'from normaCYREZA

                    lDruhNedostatku.Save()

                    ' Commits the standard, the article and the defect of this row together.
                    lUnit.CommitChanges()
                End If
            End If

        Next


    End Sub

    ''' <summary>
    ''' Imports technical parameter definitions. The parent parameter kind must already exist and is
    ''' never created here. Electrical rows add the device type to every lookup key.
    ''' </summary>
    Public Shared Sub NaplnDefiniciuTechnickehoParametra(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
        Dim lUnit As UnitOfWorkEcoSun
        Dim lXdoc As XmlDocument
        Dim lDruhVTZ As EnumDruhVTZ

        Dim lCisTechnParametra As tCisTechnickyParameter
        Dim lDruhTechParametra As tDruhTechnickehoParametra

        Dim lMernaJednotka As tMernaJednotka

        lUnit = New UnitOfWorkEcoSun(lAplikaciaData)
        lXdoc = New XmlDocument

        lXdoc.Load(FileNameX)

        For Each lNode As XmlNode In lXdoc.DocumentElement.ChildNodes

            If lNode.ChildNodes.Count = 0 Then Continue For
            ' The kind is taken as an integer from the text, so "DruhVTZ" must be numeric.
            lDruhVTZ = CInt(lNode("DruhVTZ").InnerXml)

            ' Only electrical rows read "TypElektricke", so other kinds may leave that element
            ' out.
            If lDruhVTZ = EnumDruhVTZ.Elektrické Then

                lDruhTechParametra = lUnit.FindObject(Of tDruhTechnickehoParametra)(
                CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND Nazov = ?",
                                       lDruhVTZ, CType(lNode("TypElektricke").InnerXml, EnumTypCiselnika), lNode("DruhTechnickehoParametra").InnerXml))

            Else
                lDruhTechParametra = lUnit.FindObject(Of tDruhTechnickehoParametra)(
                CriteriaOperator.Parse("DruhVtz = ? AND Nazov = ?",
                                       lDruhVTZ, lNode("DruhTechnickehoParametra").InnerXml))
            End If

            ' A row whose parent kind is unknown is skipped without an error.
            If lDruhTechParametra Is Nothing Then Continue For

            If lDruhVTZ = EnumDruhVTZ.Elektrické Then
                lCisTechnParametra = lUnit.FindObject(Of tCisTechnickyParameter)(
            CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND DruhTechnickehoParametra = ? AND Nazov = ?",
                                   lDruhVTZ, CType(lNode("TypElektricke").InnerXml, EnumTypCiselnika), lDruhTechParametra.Oid, lNode("Nazov").InnerXml))
            Else
                lCisTechnParametra = lUnit.FindObject(Of tCisTechnickyParameter)(
                    CriteriaOperator.Parse("DruhVtz = ? AND DruhTechnickehoParametra = ? AND Nazov = ?",
                                   lDruhVTZ, lDruhTechParametra.Oid, lNode("Nazov").InnerXml))

            End If


            If lCisTechnParametra Is Nothing Then
                lCisTechnParametra = New tCisTechnickyParameter(lUnit)
                ' DruhVtz is converted again from the same element, so it matches the lDruhVTZ
                ' value used in the lookups.
                lCisTechnParametra.DruhVtz = CInt(lNode("DruhVTZ").InnerXml)

                If lDruhVTZ = EnumDruhVTZ.Elektrické Then
                    lCisTechnParametra.TypZariadeniaElektricke = CInt(lNode("TypElektricke").InnerXml)
                End If

                lCisTechnParametra.DruhTechnickehoParametra = lDruhTechParametra

                lCisTechnParametra.Nazov = lNode("Nazov").InnerXml
                lCisTechnParametra.Hodnota = lNode("Hodnota").InnerXml

                ' The unit is matched by code. An unknown or empty code leaves MernaJednotka unset
                ' instead of failing the row.
                lMernaJednotka = lUnit.FindObject(Of tMernaJednotka)(
                CriteriaOperator.Parse("Kod = ?", lNode("MernaJednotka").InnerXml))
                If lMernaJednotka IsNot Nothing Then
                    lCisTechnParametra.MernaJednotka = lMernaJednotka
                End If

                ' Only new parameters are saved and committed; existing ones keep their stored
                ' value and unit.
                lCisTechnParametra.Save()
                lUnit.CommitChanges()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Imports measurement definitions with the same lookup rules as the technical-parameter
    ''' importer: the parent measurement kind must exist, and electrical rows also match on device
    ''' type.
    ''' </summary>
    Public Shared Sub NaplnDefiniciuMerania(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
        Dim lUnit As UnitOfWorkEcoSun
        Dim lXdoc As XmlDocument
        Dim lDruhVTZ As EnumDruhVTZ

        Dim lMeranie As tMeranie
        Dim lDruhMerania As tDruhMerania

        Dim lMernaJednotka As tMernaJednotka

        lUnit = New UnitOfWorkEcoSun(lAplikaciaData)
        lXdoc = New XmlDocument

        lXdoc.Load(FileNameX)

        For Each lNode As XmlNode In lXdoc.DocumentElement.ChildNodes

            If lNode.ChildNodes.Count = 0 Then Continue For
            lDruhVTZ = CInt(lNode("DruhVTZ").InnerXml)

            If lDruhVTZ = EnumDruhVTZ.Elektrické Then

                lDruhMerania = lUnit.FindObject(Of tDruhMerania)(
                CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND Nazov = ?",
                                       lDruhVTZ, CType(lNode("TypElektricke").InnerXml, EnumTypCiselnika), lNode("DruhMerania").InnerXml))

            Else
                lDruhMerania = lUnit.FindObject(Of tDruhMerania)(
                CriteriaOperator.Parse("DruhVtz = ? AND Nazov = ?",
                                       lDruhVTZ, lNode("DruhMerania").InnerXml))
            End If

            ' A row with an unknown measurement kind is skipped.
            If lDruhMerania Is Nothing Then Continue For

            If lDruhVTZ = EnumDruhVTZ.Elektrické Then
                lMeranie = lUnit.FindObject(Of tMeranie)(
            CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND DruhMerania = ? AND Nazov = ?",
                                   lDruhVTZ, CType(lNode("TypElektricke").InnerXml, EnumTypCiselnika), lDruhMerania.Oid, lNode("Nazov").InnerXml))
            Else
                lMeranie = lUnit.FindObject(Of tMeranie)(
                    CriteriaOperator.Parse("DruhVtz = ? AND DruhMerania = ? AND Nazov = ?",
                                   lDruhVTZ, lDruhMerania.Oid, lNode("Nazov").InnerXml))

            End If


            If lMeranie Is Nothing Then
                lMeranie = New tMeranie(lUnit)
                lMeranie.DruhVtz = CInt(lNode("DruhVTZ").InnerXml)
                If lDruhVTZ = EnumDruhVTZ.Elektrické Then
                    lMeranie.TypZariadeniaElektricke = CInt(lNode("TypElektricke").InnerXml)
                End If
                lMeranie.DruhMerania = lDruhMerania
                lMeranie.Skratka = lNode("Skratka").InnerXml
                lMeranie.Nazov = lNode("Nazov").InnerXml

                ' CDec parses using the current culture, so the decimal separator in the file must
                ' match it, and an empty or non-numeric value throws and stops the rest of the
                ' import.
                lMeranie.MinHodnota = CDec(lNode("MinHodnota").InnerXml)
                lMeranie.MaxHodnota = CDec(lNode("MaxHodnota").InnerXml)
                lMeranie.Hodnota = CDec(lNode("Hodnota").InnerXml)

                lMernaJednotka = lUnit.FindObject(Of tMernaJednotka)(
                CriteriaOperator.Parse("Kod = ?", lNode("MernaJednotka").InnerXml))
                If lMernaJednotka IsNot Nothing Then
                    lMeranie.MernaJednotka = lMernaJednotka
                End If

                ' Every measurement created by this import is marked to be copied to inspections.
                lMeranie.KopirovatNaPrehliadky = True

                lMeranie.Save()
                lUnit.CommitChanges()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Imports environment-influence records keyed by code. Names are cut to 250 characters, and
    ''' the interval is parsed as an integer.
    ''' </summary>
    Public Shared Sub NaplnVplyvProstredia(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
        Dim lUnit As UnitOfWorkEcoSun
        Dim lXdoc As XmlDocument
        Dim lVplyvProstredia As tVplyvProstredia

        lUnit = New UnitOfWorkEcoSun(lAplikaciaData)
        lXdoc = New XmlDocument
        lXdoc.Load(FileNameX)


        For Each lNode As XmlNode In lXdoc.DocumentElement.ChildNodes

            If lNode.ChildNodes.Count = 0 Then Continue For

            ' The element names here are lower-case ("kod", "popis", "interval"). XML names are
            ' case-sensitive, so "Kod" would not be found.
            lVplyvProstredia = lUnit.FindObject(Of tVplyvProstredia)(CriteriaOperator.Parse("Kod = ?", lNode("kod").InnerXml))
            If lVplyvProstredia Is Nothing Then
                lVplyvProstredia = New tVplyvProstredia(lUnit)
                lVplyvProstredia.Kod = lNode("kod").InnerXml
                lVplyvProstredia.Nazov = Left(lNode("popis").InnerXml, 250)
                lVplyvProstredia.Interval = CInt(lNode("interval").InnerXml)
            End If
            ' Save and commit also run for records that already existed, even though nothing on
            ' them was changed.
            lVplyvProstredia.Save()
            lUnit.CommitChanges()
        Next

    End Sub

    ''' <summary>
    ''' Same pattern as the environment-influence importer, but for building types keyed by
    ''' KodObjektu.
    ''' </summary>
    Public Shared Sub NaplnTypBudovy(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
        Dim lUnit As UnitOfWorkEcoSun
        Dim lXdoc As XmlDocument
        Dim lDruhObjektu As tDruhObjektu

        lUnit = New UnitOfWorkEcoSun(lAplikaciaData)
        lXdoc = New XmlDocument
        lXdoc.Load(FileNameX)


        For Each lNode As XmlNode In lXdoc.DocumentElement.ChildNodes

            If lNode.ChildNodes.Count = 0 Then Continue For

            lDruhObjektu = lUnit.FindObject(Of tDruhObjektu)(CriteriaOperator.Parse("KodObjektu = ?", lNode("kod").InnerXml))
            If lDruhObjektu Is Nothing Then
                lDruhObjektu = New tDruhObjektu(lUnit)
                lDruhObjektu.KodObjektu = lNode("kod").InnerXml
                lDruhObjektu.Nazov = Left(lNode("popis").InnerXml, 250)
                lDruhObjektu.Interval = CInt(lNode("interval").InnerXml)
            End If
            lDruhObjektu.Save()
            lUnit.CommitChanges()
        Next

    End Sub

    ''' <summary>
    ''' Imports certificate kinds keyed by name. New records are gathered in the unit of work and
    ''' committed once after the whole file.
    ''' </summary>
    Public Shared Sub NaplnDruhOsvedcenia(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
        Dim lUnit As UnitOfWorkEcoSun
        Dim lXdoc As XmlDocument
        Dim lDruhOsvedcenia As tDruhOsvedcenia
        Dim isChanged As Boolean = False

        lUnit = New UnitOfWorkEcoSun(lAplikaciaData)
        lXdoc = New XmlDocument

        lXdoc.Load(FileNameX)

        For Each lNode As XmlNode In lXdoc.DocumentElement.ChildNodes

            If lNode.ChildNodes.Count = 0 Then Continue For

            lDruhOsvedcenia = lUnit.FindObject(Of tDruhOsvedcenia)(CriteriaOperator.Parse("Nazov = ?", lNode("Nazov").InnerXml))

            If lDruhOsvedcenia Is Nothing Then
                lDruhOsvedcenia = New tDruhOsvedcenia(lUnit)
                lDruhOsvedcenia.Nazov = lNode("Nazov").InnerXml
                ' An empty value counts as False. Otherwise CBool applies, so "1" or "True" gives
                ' True and "0" or "False" gives False, while other text throws.
                If lNode("OsobnyUdaj").InnerXml <> String.Empty Then
                    lDruhOsvedcenia.ObsahujeOsobneUdaje = CBool(lNode("OsobnyUdaj").InnerXml)
                Else
                    lDruhOsvedcenia.ObsahujeOsobneUdaje = False
                End If

                isChanged = True
            End If

        Next

        ' The single commit means an exception anywhere in the file leaves nothing from this call
        ' stored, and a file with no new names commits nothing.
        If isChanged Then lUnit.CommitChanges()

    End Sub


    ''' <summary>
    ''' Moves every electrical group of the given device type from staryKod to novyKod. The name is
    ''' replaced only when novyNazov is non-empty, and its default "" keeps the current names.
    ''' </summary>
    Public Shared Sub ZmenSkupinaKodElektricke(ByVal lAplikaciaData As AplikaciaData, ByVal lTypZariadeniaElektricke As EnumTypCiselnika,
                                               ByVal staryKod As String, ByVal novyKod As String, Optional ByVal novyNazov As String = "")
        Dim lUnit As UnitOfWorkEcoSun
        Dim lDruhVTZ As EnumDruhVTZ = EnumDruhVTZ.Elektrické

        lUnit = New UnitOfWorkEcoSun(lAplikaciaData)

        Dim lSkupinaVtzCol As XPCollectionSun = New XPCollectionSun(
            lUnit, GetType(tSkupinaVtz),
            CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaKod = ?",
                                   lDruhVTZ, lTypZariadeniaElektricke, staryKod))

        For Each lSkupinaVtz As tSkupinaVtz In lSkupinaVtzCol
            lSkupinaVtz.SkupinaKod = novyKod
            If Not String.IsNullOrEmpty(novyNazov) Then
                lSkupinaVtz.SkupinaNazov = novyNazov
            End If

            lSkupinaVtz.Save()
            ' Each group is saved and committed on its own inside the loop.
            lUnit.CommitChanges()
        Next

    End Sub

    ''' <summary>
    ''' Renames only the groups whose code and current name both match. An empty novyNazov changes
    ''' nothing, but each matched group is still saved and committed.
    ''' </summary>
    Public Shared Sub ZmenSkupinaNazovElektricke(ByVal lAplikaciaData As AplikaciaData, ByVal lTypZariadeniaElektricke As EnumTypCiselnika,
                                               ByVal staryKod As String, ByVal staryNazov As String, ByVal novyNazov As String)

        Dim lUnit As UnitOfWorkEcoSun
        Dim lDruhVTZ As EnumDruhVTZ = EnumDruhVTZ.Elektrické

        lUnit = New UnitOfWorkEcoSun(lAplikaciaData)

        Dim lSkupinaVtzCol As XPCollectionSun = New XPCollectionSun(
            lUnit, GetType(tSkupinaVtz),
            CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaKod = ? AND SkupinaNazov = ?",
                                   lDruhVTZ, lTypZariadeniaElektricke, staryKod, staryNazov))

        For Each lSkupinaVtz As tSkupinaVtz In lSkupinaVtzCol
            If Not String.IsNullOrEmpty(novyNazov) Then
                lSkupinaVtz.SkupinaNazov = novyNazov
            End If

            lSkupinaVtz.Save()
            lUnit.CommitChanges()
        Next
    End Sub

    ''' <summary>
    ''' Recodes only the groups under staryKod whose current name equals novyNazov exactly, with a
    ''' case-sensitive comparison. With the default "" only groups with an empty name are recoded.
    ''' </summary>
    Public Shared Sub ZmenSkupinaKodElektrickeAkJeNazovZhodny(ByVal lAplikaciaData As AplikaciaData, ByVal lTypZariadeniaElektricke As EnumTypCiselnika,
                                               ByVal staryKod As String, ByVal novyKod As String, Optional ByVal novyNazov As String = "")
        Dim lUnit As UnitOfWorkEcoSun
        Dim lDruhVTZ As EnumDruhVTZ = EnumDruhVTZ.Elektrické

        lUnit = New UnitOfWorkEcoSun(lAplikaciaData)

        ' InTransaction makes the criteria also see changes made in this unit of work that are not
        ' yet committed.
        Dim lSkupinaVtzCol As New XPCollectionSun(Of tSkupinaVtz)(PersistentCriteriaEvaluationBehavior.InTransaction, lUnit, CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaKod = ?", lDruhVTZ, lTypZariadeniaElektricke, staryKod))

        For Each lSkupinaVtz As tSkupinaVtz In lSkupinaVtzCol
            If lSkupinaVtz.SkupinaNazov.Equals(novyNazov) Then
                lSkupinaVtz.SkupinaKod = novyKod
            End If

            ' Groups whose name does not match are saved and committed too, without changes.
            lSkupinaVtz.Save()
            lUnit.CommitChanges()
        Next
    End Sub

    ''' <summary>
    ''' Imports VTZ groups for one kind. Because there is a single commit at the end, lookups use
    ''' InTransaction so a group created by an earlier row of the same file is found, and a repeated
    ''' code is not created twice.
    ''' </summary>
    Public Shared Sub NaplntSkupinaDruhVTZ(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String, ByVal lDruhVTZ As EnumDruhVTZ)
        Dim lUnit As UnitOfWorkEcoSun
        Dim lXdoc As XmlDocument
        Dim lSkupinaVTZ As tSkupinaVtz
        Dim lSkupinaKod As String = String.Empty
        Dim isChanged As Boolean = False

        lUnit = New UnitOfWorkEcoSun(lAplikaciaData)
        lXdoc = New XmlDocument

        lXdoc.Load(FileNameX)

        For Each lNode As XmlNode In lXdoc.DocumentElement.ChildNodes

            If lNode.ChildNodes.Count = 0 Then Continue For

            lSkupinaKod = lNode("SkupinaKod").InnerXml

            If lDruhVTZ = EnumDruhVTZ.Elektrické Then
                ' Electrical groups are keyed by code and the device type from "TypElektro".
                ' Pressure and other kinds are keyed by code only.
                lSkupinaVTZ = lUnit.FindObject(Of tSkupinaVtz)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("DruhVtz = ? AND SkupinaKod = ? AND TypZariadeniaElektricke = ?", lDruhVTZ, lSkupinaKod, CType(lNode("TypElektro").InnerXml, EnumTypCiselnika)))
            ElseIf lDruhVTZ = EnumDruhVTZ.Tlakové Then
                lSkupinaVTZ = lUnit.FindObject(Of tSkupinaVtz)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("DruhVtz = ? AND SkupinaKod = ?", lDruhVTZ, lSkupinaKod))

                If lSkupinaVTZ Is Nothing Then
                    ' For pressure equipment, four codes with a trailing "1" reuse the existing
                    ' group without it. For example, "A/b1" finds "A/b", which is recoded to
                    ' "A/b1", renamed from the row, and gets its revision-report category renamed
                    ' to "Kat.:A/b1". Any other missing code falls through to creation below.
                    Select Case lSkupinaKod
                        Case "A/a1"
                            lSkupinaVTZ = lUnit.FindObject(Of tSkupinaVtz)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("DruhVtz = ? AND SkupinaKod = ?", lDruhVTZ, "A/a"))
                        Case "A/b1"
                            lSkupinaVTZ = lUnit.FindObject(Of tSkupinaVtz)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("DruhVtz = ? AND SkupinaKod = ?", lDruhVTZ, "A/b"))
                        Case "B/b1"
                            lSkupinaVTZ = lUnit.FindObject(Of tSkupinaVtz)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("DruhVtz = ? AND SkupinaKod = ?", lDruhVTZ, "B/b"))
                        Case "B/f1"
                            lSkupinaVTZ = lUnit.FindObject(Of tSkupinaVtz)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("DruhVtz = ? AND SkupinaKod = ?", lDruhVTZ, "B/f"))
                    End Select

                    If Not lSkupinaVTZ Is Nothing Then
                        lSkupinaVTZ.SkupinaKod = lSkupinaKod
                        ' Names are cut to 500 characters here and in the creation branch.
                        lSkupinaVTZ.SkupinaNazov = Left(lNode("SkupinaNazov").InnerXml, 500)
                        lSkupinaVTZ.KategReviznejSpravy.Nazov = "Kat.:" & lSkupinaKod
                        isChanged = True
                    End If
                End If
            Else
                lSkupinaVTZ = lUnit.FindObject(Of tSkupinaVtz)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("DruhVtz = ? AND SkupinaKod = ?", lDruhVTZ, lSkupinaKod))
            End If


            ' Reached when no group was found, including when none of the four remap codes matched
            ' an existing group. Only electrical groups get a device type.
            If lSkupinaVTZ Is Nothing Then
                lSkupinaVTZ = New tSkupinaVtz(lUnit)
                lSkupinaVTZ.DruhVtz = lDruhVTZ
                lSkupinaVTZ.SkupinaKod = lSkupinaKod
                lSkupinaVTZ.SkupinaNazov = Left(lNode("SkupinaNazov").InnerXml, 500)
                If lDruhVTZ = EnumDruhVTZ.Elektrické Then
                    lSkupinaVTZ.TypZariadeniaElektricke = CInt(lNode("TypElektro").InnerXml)
                End If
                isChanged = True
            End If
        Next

        If isChanged Then lUnit.CommitChanges()
    End Sub

    ''' <summary>
    ''' Returns whether the record was changed, so callers can decide whether to save. A new value
    ''' that fails MaHodnotu is ignored. A record whose current value fails MaHodnotu always takes
    ''' the new value. Otherwise the value is written only when it differs.
    ''' </summary>
    Public Shared Function UpdateFieldEnumPodlaPredpisu(lRecord As tCisDefiniciePrehliadky, lNewValue As EnumPodlaPredpisu) As Boolean
        If MaHodnotu(lNewValue) = False Then Return False

        If MaHodnotu(lRecord.PodlaPredpisu) = False Then
            lRecord.PodlaPredpisu = lNewValue
            Return True
        End If

        If lRecord.PodlaPredpisu = lNewValue Then
            Return False
        Else
            lRecord.PodlaPredpisu = lNewValue
            Return True
        End If
    End Function

    ''' <summary>
    ''' Reads and writes the property by name through XPO member access and returns True only when
    ''' it wrote a different value. A wrong field name is not checked here and is left to
    ''' GetMemberValue.
    ''' </summary>
    Public Shared Function UpdateField(ByVal lRecord As XPObjectObneDor, ByVal lFieldName As String, ByVal lNewValue As String) As Boolean
        If lRecord.GetMemberValue(lFieldName) <> lNewValue Then
            lRecord.SetMemberValue(lFieldName, lNewValue)
            Return True
        Else
            Return False
        End If
    End Function


End Class
