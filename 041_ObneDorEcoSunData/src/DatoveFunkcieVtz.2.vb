' Maintains the code lists behind revision reports: it links revision-report categories to
' equipment groups, defect kinds and check kinds, and it imports measurement units and report
' texts from XML files. Every procedure is Shared and opens its own UnitOfWorkEcoSun from the
' given AplikaciaData, so calls share no in-memory state and communicate only through the
' database. Categories are found by DruhVtz (and, for electrical equipment,
' TypZariadeniaElektricke) together with a name built as "Kat.:" plus a code. The text import
' attaches a text to a category or inspection kind only if that record already exists when the
' import runs.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


Partial Public Class DatoveFunkcieVtz


#Region " CISELNIKY ATESTOVANE MIESTO FUNKCIE"

    ''' <summary>
    ''' Gives every group of the given equipment kind a category, then names any linked category
    ''' whose Nazov is still Nothing as "Kat.:" plus the group code.
    ''' </summary>
    Public Shared Sub NaplnCiselnikKategoriaReviznejSpravyPodlaSkupin(ByVal lAplikaciaData As AplikaciaData, ByVal lDruhVtz As EnumDruhVTZ)
        Dim lUnitOfWorkEcoSun As New UnitOfWorkEcoSun(lAplikaciaData)

        Dim lXPCollection As New XPCollectionSun(lUnitOfWorkEcoSun, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz=?", lDruhVtz))
        Dim lNewKategReviznejSpravy As tCisKategoriaReviznejSpravy
        For Each lSkupinaVtz As tSkupinaVtz In lXPCollection
            ' A group without a category gets a brand-new record, with no search for an existing
            ' category of the same name, so each such group gets its own record. Changes are
            ' committed group by group, so an exception keeps the earlier groups' changes.
            If lSkupinaVtz.KategReviznejSpravy Is Nothing Then
                lNewKategReviznejSpravy = New tCisKategoriaReviznejSpravy(lUnitOfWorkEcoSun)
                lNewKategReviznejSpravy.Nazov = "Kat.:" + lSkupinaVtz.SkupinaKod
                lNewKategReviznejSpravy.DruhVtz = lSkupinaVtz.DruhVtz
                lSkupinaVtz.KategReviznejSpravy = lNewKategReviznejSpravy
                lNewKategReviznejSpravy.Save()
                lSkupinaVtz.Save()
                lUnitOfWorkEcoSun.CommitChanges()
            Else
                ' Categories that already have any name keep it, even if it differs from the group
                ' code.
                If lSkupinaVtz.KategReviznejSpravy.Nazov Is Nothing Then
                    lSkupinaVtz.KategReviznejSpravy.Nazov = "Kat.:" + lSkupinaVtz.SkupinaKod
                    lSkupinaVtz.Save()
                    lUnitOfWorkEcoSun.CommitChanges()
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Moves a group, and the defect and check kinds of the old category, to a category named after
    ''' kategNazov, creating it if needed. For example, old "A" and new "B" look up "Kat.:A" and
    ''' "Kat.:B"; the group and the records under "Kat.:A" are repointed to "Kat.:B", and "Kat.:A"
    ''' is then deleted.
    ''' </summary>
    Public Shared Sub NaplnCiselnikKategoriaReviznejSpravy(ByVal lAplikaciaData As AplikaciaData, ByVal lDruhVtz As EnumDruhVTZ, ByVal lSkupinaKod As String, ByVal kategNazovOld As String, ByVal kategNazov As String)
        Dim lUnitOfWorkEcoSun As New UnitOfWorkEcoSun(lAplikaciaData)

        Dim lSkupinaVtz As tSkupinaVtz
        Dim lDruhNedostatku As tDruhNedostatku
        Dim lDruhKontroly As tDruhKontroly
        Dim lNewKategReviznejSpravy As tCisKategoriaReviznejSpravy

        Dim lKategReviznejSpravyStary As tCisKategoriaReviznejSpravy = lUnitOfWorkEcoSun.FindObject(Of tCisKategoriaReviznejSpravy)(CriteriaOperator.Parse("DruhVtz = ? AND Nazov = ?", lDruhVtz, "Kat.:" + kategNazovOld))
        Dim lZmena As Boolean = False

        ' When the target name is not found, a new category is created in the unit of work and
        ' lZmena is set, so the final commit persists it.
        lNewKategReviznejSpravy = lUnitOfWorkEcoSun.FindObject(Of tCisKategoriaReviznejSpravy)(CriteriaOperator.Parse("DruhVtz = ? AND Nazov = ?", lDruhVtz, "Kat.:" + kategNazov))
        If lNewKategReviznejSpravy Is Nothing Then
            lNewKategReviznejSpravy = New tCisKategoriaReviznejSpravy(lUnitOfWorkEcoSun)
            lNewKategReviznejSpravy.Nazov = "Kat.:" + kategNazov
            lNewKategReviznejSpravy.DruhVtz = lDruhVtz
            lZmena = True
        End If

        lSkupinaVtz = lUnitOfWorkEcoSun.FindObject(Of tSkupinaVtz)(CriteriaOperator.Parse("DruhVtz = ? AND SkupinaKod = ?", lDruhVtz, lSkupinaKod))
        ' The group is reassigned whether or not it pointed at the old category, and only when its
        ' current category differs by Oid from the target. The Oids are compared as strings.
        If Not lSkupinaVtz Is Nothing AndAlso
          (lSkupinaVtz.KategReviznejSpravy Is Nothing OrElse
           lSkupinaVtz.KategReviznejSpravy.Oid.ToString <> lNewKategReviznejSpravy.Oid.ToString) Then
            lSkupinaVtz.KategReviznejSpravy = lNewKategReviznejSpravy
            lZmena = True
        End If

        ' Defect kinds are moved from the old category only when none already point at the target.
        ' If even one does, none are moved.
        lDruhNedostatku = lUnitOfWorkEcoSun.FindObject(Of tDruhNedostatku)(CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ?", lDruhVtz, lNewKategReviznejSpravy))
        If lDruhNedostatku Is Nothing Then
            Dim lXPCollection As New XPCollectionSun(lUnitOfWorkEcoSun, GetType(tDruhNedostatku), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ?", lDruhVtz, lKategReviznejSpravyStary))
            For Each lDruhNedostatku In lXPCollection
                lDruhNedostatku.KategReviznejSpravy = lNewKategReviznejSpravy
                lZmena = True
            Next
        End If

        ' Check kinds follow the same rule as defect kinds: the move is skipped when any check
        ' kind already uses the target category.
        lDruhKontroly = lUnitOfWorkEcoSun.FindObject(Of tDruhKontroly)(CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ?", lDruhVtz, lNewKategReviznejSpravy))
        If lDruhKontroly Is Nothing Then
            Dim lXPCollection As New XPCollectionSun(lUnitOfWorkEcoSun, GetType(tDruhKontroly), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ?", lDruhVtz, lKategReviznejSpravyStary))
            For Each lDruhKontroly In lXPCollection
                lDruhKontroly.KategReviznejSpravy = lNewKategReviznejSpravy
                lZmena = True
            Next
        End If

        ' Deletion comes after all references have been repointed. When the two names are equal,
        ' the old and target lookups use the same criteria, so nothing is deleted.
        If kategNazovOld <> kategNazov Then
            If Not lKategReviznejSpravyStary Is Nothing Then
                lUnitOfWorkEcoSun.Delete(lKategReviznejSpravyStary)
                lZmena = True
            End If

        End If
        ' All changes in this method go out in one commit, so a failure before this point persists
        ' none of them.
        If lZmena Then
            lUnitOfWorkEcoSun.CommitChanges()
        End If

    End Sub


    ''' <summary>
    ''' Links every electrical group of the given device type that still lacks a category to a
    ''' single category named "Kat.:" plus kategNazov. Groups that already have a category are not
    ''' touched.
    ''' </summary>
    Public Shared Sub NaplnCiselnikKategoriaReviznejSpravyElektricke(ByVal lAplikaciaData As AplikaciaData, ByVal lTypZariadeniaElektricke As EnumTypCiselnika, ByVal kategNazov As String)
        Dim lUnitOfWorkEcoSun As New UnitOfWorkEcoSun(lAplikaciaData)
        Dim lDruhVtz As EnumDruhVTZ = EnumDruhVTZ.Elektrické


        Dim lXPCollection As New XPCollectionSun(lUnitOfWorkEcoSun, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ?", lDruhVtz, lTypZariadeniaElektricke))
        Dim lNewKategReviznejSpravy As tCisKategoriaReviznejSpravy
        For Each lSkupinaVtz As tSkupinaVtz In lXPCollection
            If lSkupinaVtz.KategReviznejSpravy Is Nothing Then

                ' The category lookup is scoped by device type as well as name, so the same name
                ' can exist once per device type.
                lNewKategReviznejSpravy = lUnitOfWorkEcoSun.FindObject(Of tCisKategoriaReviznejSpravy)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND Nazov = ?", lDruhVtz, lTypZariadeniaElektricke, "Kat.:" + kategNazov))

                ' A newly created category is committed at once, before the next group is handled,
                ' so later groups in the loop can find and share it.
                If lNewKategReviznejSpravy Is Nothing Then
                    lNewKategReviznejSpravy = New tCisKategoriaReviznejSpravy(lUnitOfWorkEcoSun)
                    lNewKategReviznejSpravy.Nazov = "Kat.:" + kategNazov
                    lNewKategReviznejSpravy.DruhVtz = lSkupinaVtz.DruhVtz
                    lNewKategReviznejSpravy.TypZariadeniaElektricke = lSkupinaVtz.TypZariadeniaElektricke

                    lNewKategReviznejSpravy.Save()
                    lUnitOfWorkEcoSun.CommitChanges()
                End If

                lSkupinaVtz.KategReviznejSpravy = lNewKategReviznejSpravy
                lSkupinaVtz.Save()
                lUnitOfWorkEcoSun.CommitChanges()
            End If

        Next


    End Sub

    ''' <summary>
    ''' Works like NaplnCiselnikKategoriaReviznejSpravy, but every lookup is also scoped by
    ''' TypZariadeniaElektricke, and the kind is fixed to electrical.
    ''' </summary>
    Public Shared Sub NaplnCiselnikKategoriaReviznejSpravyElektrickePodlaSkupiny(ByVal lAplikaciaData As AplikaciaData, ByVal lTypZariadeniaElektricke As EnumTypCiselnika, ByVal lSkupinaKod As String, ByVal kategNazovOld As String, ByVal kategNazov As String)
        Dim lUnitOfWorkEcoSun As New UnitOfWorkEcoSun(lAplikaciaData)
        Dim lDruhVtz As EnumDruhVTZ = EnumDruhVTZ.Elektrické

        Dim lSkupinaVtz As tSkupinaVtz
        Dim lDruhNedostatku As tDruhNedostatku
        Dim lDruhKontroly As tDruhKontroly
        Dim lNewKategReviznejSpravy As tCisKategoriaReviznejSpravy

        Dim lKategReviznejSpravyStary As tCisKategoriaReviznejSpravy = lUnitOfWorkEcoSun.FindObject(Of tCisKategoriaReviznejSpravy)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND Nazov = ?", lDruhVtz, lTypZariadeniaElektricke, "Kat.:" + kategNazovOld))
        Dim lZmena As Boolean = False

        lNewKategReviznejSpravy = lUnitOfWorkEcoSun.FindObject(Of tCisKategoriaReviznejSpravy)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND Nazov = ?", lDruhVtz, lTypZariadeniaElektricke, "Kat.:" + kategNazov))
        If lNewKategReviznejSpravy Is Nothing Then
            lNewKategReviznejSpravy = New tCisKategoriaReviznejSpravy(lUnitOfWorkEcoSun)
            lNewKategReviznejSpravy.Nazov = "Kat.:" + kategNazov
            lNewKategReviznejSpravy.DruhVtz = lDruhVtz
            lNewKategReviznejSpravy.TypZariadeniaElektricke = lTypZariadeniaElektricke
            lZmena = True
        End If


        lSkupinaVtz = lUnitOfWorkEcoSun.FindObject(Of tSkupinaVtz)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaKod = ?", lDruhVtz, lTypZariadeniaElektricke, lSkupinaKod))
        If Not lSkupinaVtz Is Nothing Then
            If lSkupinaVtz.KategReviznejSpravy Is Nothing OrElse
              (lSkupinaVtz.KategReviznejSpravy.Oid.ToString <> lNewKategReviznejSpravy.Oid.ToString) Then
                lSkupinaVtz.KategReviznejSpravy = lNewKategReviznejSpravy
                ' The group was found by this device type, so writing it back leaves the value as
                ' it was.
                lSkupinaVtz.TypZariadeniaElektricke = lTypZariadeniaElektricke
                lZmena = True
            End If
        End If

        lDruhNedostatku = lUnitOfWorkEcoSun.FindObject(Of tDruhNedostatku)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND KategReviznejSpravy = ?", lDruhVtz, lTypZariadeniaElektricke, lNewKategReviznejSpravy))
        If lDruhNedostatku Is Nothing Then
            Dim lXPCollection As New XPCollectionSun(lUnitOfWorkEcoSun, GetType(tDruhNedostatku), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND KategReviznejSpravy = ?", lDruhVtz, lTypZariadeniaElektricke, lKategReviznejSpravyStary))
            For Each lDruhNedostatku In lXPCollection
                lDruhNedostatku.KategReviznejSpravy = lNewKategReviznejSpravy
                lZmena = True
            Next
        End If

        lDruhKontroly = lUnitOfWorkEcoSun.FindObject(Of tDruhKontroly)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND KategReviznejSpravy = ?", lDruhVtz, lTypZariadeniaElektricke, lNewKategReviznejSpravy))
        If lDruhKontroly Is Nothing Then
            Dim lXPCollection As New XPCollectionSun(lUnitOfWorkEcoSun, GetType(tDruhKontroly), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND KategReviznejSpravy = ?", lDruhVtz, lTypZariadeniaElektricke, lKategReviznejSpravyStary))
            For Each lDruhKontroly In lXPCollection
                lDruhKontroly.KategReviznejSpravy = lNewKategReviznejSpravy
                lZmena = True
            Next
        End If

        If kategNazovOld <> kategNazov Then
            If Not lKategReviznejSpravyStary Is Nothing Then
                lUnitOfWorkEcoSun.Delete(lKategReviznejSpravyStary)
                lZmena = True
            End If

        End If
        If lZmena Then
            lUnitOfWorkEcoSun.CommitChanges()
        End If


    End Sub

#End Region

#Region " CISELNIKY ATESTOVANE MIESTO DATA "
    ''' <summary>
    ''' Imports measurement units from an XML file whose root children each hold JednotkaKod and
    ''' JednotkaNazov elements. A unit is matched by code only.
    ''' </summary>
    Public Shared Sub NaplnCiselnikMernaJednotka(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
        Dim lUnitOfWorkEcoSun As New UnitOfWorkEcoSun(lAplikaciaData)
        Dim doc As New System.Xml.XmlDocument
        doc.Load(FileNameX)

        Dim lResultMJ As tMernaJednotka

        For Each xRowDoc As System.Xml.XmlNode In doc.DocumentElement.ChildNodes

            ' Child nodes with no children of their own, such as empty elements or XML comments,
            ' are skipped.
            If xRowDoc.ChildNodes.Count = 0 Then
                Continue For
            End If

            ' InnerXml keeps markup as written, so an escaped "&amp;" in the file stays escaped in
            ' the stored code. A row without JednotkaKod or JednotkaNazov throws, while rows
            ' before it stay committed.
            lResultMJ = lUnitOfWorkEcoSun.FindObject(Of tMernaJednotka)(CriteriaOperator.Parse("Kod = ?", xRowDoc("JednotkaKod").InnerXml))
            ' A unit whose code already exists is saved again unchanged, so a different name in
            ' the file does not update it.
            If lResultMJ Is Nothing Then
                lResultMJ = New tMernaJednotka(lUnitOfWorkEcoSun)
                lResultMJ.Nazov = xRowDoc("JednotkaNazov").InnerXml
                lResultMJ.Kod = xRowDoc("JednotkaKod").InnerXml
            End If
            lResultMJ.Save()
            ' Each row is committed on its own, so an exception on a later row keeps the units
            ' imported before it.
            lUnitOfWorkEcoSun.CommitChanges()
        Next

    End Sub
    ''' <summary>
    ''' Imports report texts from XML. Each row gives the equipment kind, text kind, category name,
    ''' inspection-kind name, device type and RTF body. Rows that match an existing text are kept as
    ''' they are.
    ''' </summary>
    Public Shared Sub NaplnCiselnikTextReviznejSpravy(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
        Dim lUnitOfWorkEcoSun As New UnitOfWorkEcoSun(lAplikaciaData)
        Dim docTextu As New System.Xml.XmlDocument
        docTextu.Load(FileNameX)

        Dim lResultText As tTextReviznejSpravy
        Dim DruhVTZnum As EnumDruhVTZ
        Dim DruhTextuNum As EnumDruhTextu
        Dim lKategoria As tCisKategoriaReviznejSpravy
        Dim lDruhPrehliadky As tDruhPrehliadky

        For Each xRowDoc As System.Xml.XmlNode In docTextu.DocumentElement.ChildNodes

            If xRowDoc.ChildNodes.Count = 0 Then
                Continue For
            End If

            ' The kind fields must be numeric text; CInt throws on anything else and stops the
            ' whole import.
            DruhVTZnum = CInt(xRowDoc("DruhVTZ").InnerXml)
            DruhTextuNum = CInt(xRowDoc("DruhTextu").InnerXml)

            ' The category name is matched exactly as written in the file. Categories created in
            ' this file carry the "Kat.:" prefix, so the file must include it for them to match.
            lKategoria = lUnitOfWorkEcoSun.FindObject(Of tCisKategoriaReviznejSpravy)(CriteriaOperator.Parse("Nazov = ? AND DruhVtz = ?", xRowDoc("KategReviznejSpravy").InnerXml, DruhVTZnum))
            lDruhPrehliadky = lUnitOfWorkEcoSun.FindObject(Of tDruhPrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND Nazov = ?", DruhVTZnum, xRowDoc("DruhPrehliadky").InnerXml))

            ' The lookup is narrowed by whatever was resolved. For example, a row whose category
            ' is found but whose inspection kind is not matches any text with that kind, category
            ' and text kind. A found inspection kind without a category falls to the last branch
            ' and is ignored in the match.
            If Not lKategoria Is Nothing AndAlso Not lDruhPrehliadky Is Nothing Then
                lResultText = lUnitOfWorkEcoSun.FindObject(Of tTextReviznejSpravy)(CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ? AND DruhTextu = ? AND DruhPrehliadky = ?", DruhVTZnum, lKategoria.Oid, DruhTextuNum, lDruhPrehliadky.Oid))
            ElseIf Not lKategoria Is Nothing Then
                lResultText = lUnitOfWorkEcoSun.FindObject(Of tTextReviznejSpravy)(CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ? AND DruhTextu = ?", DruhVTZnum, lKategoria.Oid, DruhTextuNum))
            Else
                lResultText = lUnitOfWorkEcoSun.FindObject(Of tTextReviznejSpravy)(CriteriaOperator.Parse("DruhVtz = ? AND DruhTextu = ?", DruhVTZnum, DruhTextuNum))
            End If

            ' Only new texts take values from the row, so TypElektricke and TextRTF are read only
            ' when creating.
            If lResultText Is Nothing Then
                lResultText = New tTextReviznejSpravy(lUnitOfWorkEcoSun)
                lResultText.DruhVtz = DruhVTZnum
                lResultText.TypZariadeniaElektricke = CInt(xRowDoc("TypElektricke").InnerXml)
                lResultText.KategReviznejSpravy = lKategoria
                lResultText.DruhPrehliadky = lDruhPrehliadky
                lResultText.DruhTextu = DruhTextuNum

                Dim lText As String = xRowDoc("TextRTF").InnerXml
                ' A RichTextBox parses the RTF so that its plain-text rendering can be stored next
                ' to the raw RTF. An invalid RTF string makes the Rtf setter throw.
                Dim lRichedit As New System.Windows.Forms.RichTextBox
                If Not lText Is Nothing Then
                    lRichedit.Rtf = lText
                    lResultText.Rtf = lText
                    lResultText.Text = lRichedit.Text
                End If

            End If

            lResultText.Save()

        Next

        ' The whole file is committed once at the end, unlike the unit import, so an exception on
        ' any row persists none of the texts.
        lUnitOfWorkEcoSun.CommitChanges()
    End Sub
#End Region

End Class
