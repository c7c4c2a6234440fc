' Builds the chaptered report record for one inspection. am looks up or creates the record,
' NovaReviznaSprava fills it from templates, and PripravNedostatky writes the defects table. The
' lookups, the new record and the result collection all use the inspection's own Session. am
' returns Nothing when there is no inspection, no equipment on it, or when the existing record is
' locked. Otherwise it returns a one-item collection. When the inspection has no date, am stamps
' it with the current time.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win.Vtz.PripravSablonu
Namespace EcoSun.Win.Vtz
Public Class PripravReviznuSpravuVytah

#Region "Vytvorenie a priprava revíznej správy"

    ''' <summary>
    ''' Returns a collection holding exactly one report, either found or newly built, or Nothing
    ''' when nothing may be edited. The caller therefore has to check for Nothing before using the
    ''' result.
    ''' </summary>
    Public Shared Function am(ByVal lAplikaciaData As AplikaciaData, ByVal lAktualnaPrehliadka As tPrehliadka, ByVal jeHromadnaRS As Boolean, ByVal lHromadnaPrehliadka As tHromadnaPrehliadka) As XPCollectionSun(Of tReviznaSpravaKapitoly)
        ' This first instance is discarded and replaced before the end of the method. It is only
        ' returned on the success path.
        Dim lOutList As New XPCollectionSun(Of tReviznaSpravaKapitoly)

        If lAktualnaPrehliadka Is Nothing Then
            Return Nothing
        End If

        Dim lAktualneZariadenie As tZariadenie = lAktualnaPrehliadka.Zariadenie
        Dim lAktualnyDatumPrehliadky As Date = lAktualnaPrehliadka.Datum

        If lAktualneZariadenie Is Nothing Then Return Nothing

        ' Comparing a Date with Nothing tests for the default date value. Both the local copy and
        ' the inspection are set, so the query below and the stored record use a real date.
        If lAktualnaPrehliadka.Datum = Nothing Then
            lAktualnyDatumPrehliadky = Now
            lAktualnaPrehliadka.Datum = Now
        End If

        Dim lrevSprava As Object = Nothing
        Dim novaRS As tReviznaSpravaKapitoly

        Dim lPredchadzajucaPrehliadka As tPrehliadka = Nothing
        ' Sorting ascending by date makes the last element of the result the latest matching
        ' inspection.
        Dim KomisionalnePrehliadky_Sorting As New DevExpress.Xpo.SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending)
        ' Finds completed inspections of the same type on the same equipment, dated strictly
        ' before the current one. The helper supplies the name of the column that links an
        ' inspection to this equipment's table. An inspection with exactly the same timestamp is
        ' not matched.
        Dim lKomisionalnePrehliadky As New XPCollectionSun(Of tPrehliadka)(lAktualnaPrehliadka.Session, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = ? )", VtzHelper.GetColumnNameOfPrehliadka(lAktualneZariadenie.ClassInfo.Table.Name, "prehliadkacolumnname")) & " AND DruhPrehliadky = ? AND Dokoncene = True AND Datum < ?", lAktualneZariadenie, lAktualnaPrehliadka.DruhPrehliadky, lAktualnyDatumPrehliadky), KomisionalnePrehliadky_Sorting)
        ' For matches dated d1 < d2 (both before the current date), Count is 2 and index 1 picks
        ' d2, the most recent previous inspection. With no match, the previous inspection stays
        ' Nothing.
        If lKomisionalnePrehliadky.Count > 0 Then
            lPredchadzajucaPrehliadka = lKomisionalnePrehliadky(lKomisionalnePrehliadky.Count - 1)
        End If
        ' Looks up the report already attached to the current inspection by its Oid. FindObject
        ' yields a single object, so at most one existing report is reused.
        lrevSprava = lAktualnaPrehliadka.Session.FindObject(GetType(tReviznaSpravaKapitoly), DevExpress.Data.Filtering.CriteriaOperator.Parse("Prehliadka = ?", lAktualnaPrehliadka.Oid))

        If lrevSprava Is Nothing Then
            ' A new report is copied from the previous inspection's report only when the
            ' inspection asks for it. In every other case it comes from templates.
            If lAktualnaPrehliadka.KopirovatRevSpravu Then
                If lPredchadzajucaPrehliadka IsNot Nothing Then
                    Dim oldRS As Object
                    oldRS = lAktualnaPrehliadka.Session.FindObject(GetType(tReviznaSpravaKapitoly), DevExpress.Data.Filtering.CriteriaOperator.Parse("Prehliadka = ?", lPredchadzajucaPrehliadka.Oid))
                    If oldRS IsNot Nothing Then
                        Dim newRS As tReviznaSpravaKapitoly
                        newRS = CType(oldRS, tReviznaSpravaKapitoly)
                        ' The report is first built in full from templates. Only Text and Rtf are
                        ' then overwritten with the old report's content. Uvod, Nedostatky and the
                        ' other section fields keep their template values.
                        novaRS = NovaReviznaSprava(lAplikaciaData, lAktualneZariadenie, lAktualnaPrehliadka, lPredchadzajucaPrehliadka, jeHromadnaRS, lHromadnaPrehliadka)
                        novaRS.Prehliadka = lPredchadzajucaPrehliadka
                        novaRS.Text = newRS.Text
                        novaRS.Rtf = newRS.Rtf
                    Else
                        ' The previous inspection exists but has no report, so the user is warned
                        ' and the template-based report is used.
                        Info.Vystraha("Nebola nájdená predchádzajúca revízna správa ! Bude vygenerovaná revízna správa podľa vzoru šablóny.")
                        novaRS = NovaReviznaSprava(lAplikaciaData, lAktualneZariadenie, lAktualnaPrehliadka, lPredchadzajucaPrehliadka, jeHromadnaRS, lHromadnaPrehliadka)
                    End If
                Else
                    ' There is no earlier completed inspection of this type, so the method falls
                    ' back to the same template path.
                    Info.Vystraha("Nebola nájdená predchádzajúca revízna správa ! Bude vygenerovaná revízna správa podľa vzoru šablóny.")
                    novaRS = NovaReviznaSprava(lAplikaciaData, lAktualneZariadenie, lAktualnaPrehliadka, lPredchadzajucaPrehliadka, jeHromadnaRS, lHromadnaPrehliadka)
                End If
            Else
                novaRS = NovaReviznaSprava(lAplikaciaData, lAktualneZariadenie, lAktualnaPrehliadka, lPredchadzajucaPrehliadka, jeHromadnaRS, lHromadnaPrehliadka)
            End If
        Else
            ' An existing report is reused as is and is not regenerated from templates.
            novaRS = CType(lrevSprava, tReviznaSpravaKapitoly)
            If novaRS.Prehliadka IsNot Nothing Then
                If novaRS.Prehliadka.StavReviznejSpravy = 3 Then '3="Uzavretá RS"
                    Info.Vystraha("Revízna správa je uzavretá (uzamknutá) a môžete si ju pozrieť v prílohách k prehliadke ! Pre odomknutie použite tlačidlo 'Odomknúť RS'.")
                    ' A locked report returns Nothing, so no editable collection is handed out.
                    Return Nothing
                End If
            End If
        End If

        ' A collection created with False does not load anything from the database. It holds only
        ' the report added next, in the report's own session.
        lOutList = New XPCollectionSun(Of tReviznaSpravaKapitoly)(novaRS.Session, False)
        lOutList.Add(novaRS)

        Return lOutList
    End Function

    ''' <summary>
    ''' Creates a new report for the inspection. With the RevSpravy2020 setting it renders one
    ''' template as the intro. Otherwise it builds an intro, an optional scope, a defects table and
    ''' a conclusion, each stored in its own field.
    ''' </summary>
    Public Shared Function NovaReviznaSprava(ByVal lAplikaciaData As AplikaciaData, ByVal lAktualneZariadenie As tZariadenie, ByVal lAktualnaPrehliadka As tPrehliadka, ByVal lPredchadzajucaPrehliadka As tPrehliadka, ByVal jeHromadnaRS As Boolean, ByVal lHromadnaPrehliadka As tHromadnaPrehliadka) As tReviznaSpravaKapitoly
        '******************************************************************************************************
        'Nova Revizna sprava
        '******************************************************************************************************
        Dim lRichDoc As New RichEditDocHelper
        Dim lZoznamParagrafov As New List(Of RichEditDocHelper.ListOfParagraphs)
        Dim lZoznamParagrafov_pribehZont As New List(Of RichEditDocHelper.ListOfParagraphs)
        Dim lAktualnaPrehliadkaInList As XPCollectionSun = Nothing
        Dim lPredchadzajucaPrehliadkaInList As XPCollectionSun = Nothing
        Dim novaRS As tReviznaSpravaKapitoly
        Dim lZaver As String
        Dim lZaver_pribehZont As String
        Dim spacekonstrukcie As String = String.Empty
        Dim lRevSpravaDocument As DevExpress.XtraRichEdit.API.Native.Document = lRichDoc.CreateDocument
        Dim loznObsahRozsahSkusky As DevExpress.XtraRichEdit.API.Native.Document = lRichDoc.CreateDocument
        Dim loznObsahDefektoskopia As DevExpress.XtraRichEdit.API.Native.Document = lRichDoc.CreateDocument
        Dim loznObsahZaver As DevExpress.XtraRichEdit.API.Native.Document = lRichDoc.CreateDocument
        Dim loznObsahUvod As DevExpress.XtraRichEdit.API.Native.Document = lRichDoc.CreateDocument

        Dim zar_index_skupina As Integer = 0
        Dim str_index_blok As Integer = 0
        Dim i_index As Integer = 0
        Dim j_index As Integer = 0
        Dim lZoznamMeraciNastrojeXpCollection As XPCollectionSun = Nothing
        Dim lMeraciNastroj As DevExpress.XtraRichEdit.API.Native.Paragraph = Nothing
        '******************************************************************************************************
        'Priprava revíznej správy
        '******************************************************************************************************
        novaRS = New tReviznaSpravaKapitoly(CType(lAktualnaPrehliadka.Session, UnitOfWorkEcoSun))
        novaRS.Prehliadka = lAktualnaPrehliadka

        '******************************************************************************************************
        'priprav sablonu z PRISLUSNEHO ULOZISKA
        '******************************************************************************************************
        lAktualnaPrehliadkaInList = New XPCollectionSun(lAktualnaPrehliadka.Session, lAktualnaPrehliadka.GetType(), False)
        lAktualnaPrehliadkaInList.Add(lAktualnaPrehliadka)

        Dim lNastaveniaUzivatel As tNastaveniaEcoSunUzivatel = CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel
        Dim lNazovSablony As String = String.Empty

        'Novy format RS : Uvod, Rozsah skusky, Nedostatky, Zaver
        If CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.RevSpravy2020 = True Then
            lNazovSablony = PripravSablonu.VratNazovSablonyPodlaNastavenia(lAplikaciaData, lAktualneZariadenie, lAktualnaPrehliadka, jeHromadnaRS, enumCastReviznejSpravy.Nova_sablona)
            ' The generated text is appended as RTF below, despite the variable's name.
            Dim htmlDocument As String = PripravSablonu.GenerujSablonu(lAplikaciaData, lAktualnaPrehliadkaInList, lNazovSablony)

            ' The same text goes into two documents: the intro-only document for Uvod and the
            ' combined document for Rtf or Docx.
            loznObsahUvod.AppendRtfText(htmlDocument)
            lRevSpravaDocument.AppendRtfText(htmlDocument)

            novaRS.Uvod = loznObsahUvod.RtfText

            ' A VtzSablonyFormat of 0 stores an RTF string. Any other value stores Open XML bytes.
            ' Each write sets only one of Rtf or Docx.
            If CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.VtzSablonyFormat = 0 Then
                novaRS.Rtf = lRevSpravaDocument.RtfText
            Else
                novaRS.Docx = lRevSpravaDocument.OpenXmlBytes
            End If
        Else
            lNazovSablony = PripravSablonu.VratNazovSablonyPodlaNastavenia(lAplikaciaData, lAktualneZariadenie, lAktualnaPrehliadka, jeHromadnaRS, enumCastReviznejSpravy.uvod)
            Dim htmlDocument As String = PripravSablonu.GenerujSablonu(lAplikaciaData, lAktualnaPrehliadkaInList, lNazovSablony)
            loznObsahUvod.AppendRtfText(htmlDocument)
            lRevSpravaDocument.AppendRtfText(htmlDocument)

            novaRS.Uvod = loznObsahUvod.RtfText

            If CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.VtzSablonyFormat = 0 Then
                novaRS.Rtf = lRevSpravaDocument.RtfText
            Else
                novaRS.Docx = lRevSpravaDocument.OpenXmlBytes
            End If

            '******************************************************************************************************
            'Ak existuje kontrola prehliadky tak Priprav RozsahSkusky 
            '******************************************************************************************************
            If lAktualnaPrehliadka.Kontroly IsNot Nothing AndAlso lAktualnaPrehliadka.Kontroly.Count > 0 Then
                lZoznamParagrafov = Nothing
                lZoznamParagrafov = New List(Of RichEditDocHelper.ListOfParagraphs)
                ' The returned list is not used afterwards; the content reaches the report only
                ' through the document passed in.
                lZoznamParagrafov = PripravKapitoluRozsahSkusky.KontrolyNaZariadeni(loznObsahRozsahSkusky, lAktualneZariadenie, lAktualnaPrehliadka)
                novaRS.RozsahSkusky = loznObsahRozsahSkusky.RtfText
            End If
            '******************************************************************************************************
            'priprav DEFEKTOSKOPIA - nedostatky pre vyckovanie (vypis vsetkych , aj starych)
            '******************************************************************************************************
            lZoznamParagrafov = Nothing

            lZoznamParagrafov = New List(Of RichEditDocHelper.ListOfParagraphs)


            ' The defects section is always generated in the older format. With no defects it
            ' still holds the header row with date and equipment name.
            lZoznamParagrafov = PripravNedostatky(loznObsahDefektoskopia, lAktualneZariadenie, lAktualnaPrehliadka)


            ' Scope and defects are stored only in their own fields. They are never appended to
            ' the combined document, so Rtf or Docx holds only the intro and the conclusion.
            novaRS.Nedostatky = loznObsahDefektoskopia.RtfText

            '*************************************************************************************************'
            'zaverecne upozornenie

            Dim lNazovSablonyZaver As String = String.Empty

            'vyber sablony pre zaver
            lNazovSablonyZaver = PripravSablonu.VratNazovSablonyPodlaNastavenia(lAplikaciaData, lAktualneZariadenie, lAktualnaPrehliadka, False, enumCastReviznejSpravy.zaver)
            ' The conclusion template is chosen with False for the bulk flag, so it is picked as
            ' for a single report even when jeHromadnaRS is True.
            lZaver = PripravSablonu.GenerujSablonu(lAplikaciaData, lAktualnaPrehliadkaInList, lNazovSablonyZaver)
            loznObsahZaver.AppendRtfText(lZaver)
            lRevSpravaDocument.AppendRtfText(lZaver)
            novaRS.Zaver = loznObsahZaver.RtfText
        End If

        ' This write runs after the conclusion has been appended, so in the older format Rtf or
        ' Docx include it. In the RevSpravy2020 branch it simply rewrites the same content.
        If CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.VtzSablonyFormat = 0 Then
            novaRS.Rtf = lRevSpravaDocument.RtfText
        Else
            novaRS.Docx = lRevSpravaDocument.OpenXmlBytes
        End If

        Return novaRS
    End Function

    ''' <summary>
    ''' Writes a four-column table at the caret. Row 0 holds the inspection date and the equipment
    ''' name. When there are defects, a blank row, a merged title row and one row per defect follow.
    ''' The returned list is always empty.
    ''' </summary>
    Public Shared Function PripravNedostatky(ByVal lRichEditDocument As DevExpress.XtraRichEdit.API.Native.Document, ByVal lAktualneZariadenie As tZariadenie, ByVal lAktualnaPrehliadka As tPrehliadka) As List(Of RichEditDocHelper.ListOfParagraphs)
        Dim lSorting As New DevExpress.Xpo.SortingCollection
        Dim spacekonstrukcie As String = String.Empty
        Dim i_index As Integer = 0
        Dim j_index As Integer = 0
        Dim priel As Boolean = False
        Dim lTable As DevExpress.XtraRichEdit.API.Native.Table
        Dim lZoznamParagrafov As New List(Of RichEditDocHelper.ListOfParagraphs)
        Dim lZoznamParagrafov_pribehZont As New List(Of RichEditDocHelper.ListOfParagraphs)

        ' The table starts with a single row of four cells, and rows are appended only as defects
        ' are written.
        lTable = lRichEditDocument.Tables.Create(lRichEditDocument.CaretPosition, 1, 4)
        ' The unit is switched to millimetres before the widths are set, so 10, 60, 30 and 100 are
        ' millimetres, 200 in total.
        lRichEditDocument.Unit = DevExpress.Office.DocumentUnit.Millimeter
        lTable(0, 0).PreferredWidthType = DevExpress.XtraRichEdit.API.Native.WidthType.Fixed
        lTable(0, 0).PreferredWidth = 10
        lTable(0, 1).PreferredWidthType = DevExpress.XtraRichEdit.API.Native.WidthType.Fixed
        lTable(0, 1).PreferredWidth = 60
        lTable(0, 2).PreferredWidthType = DevExpress.XtraRichEdit.API.Native.WidthType.Fixed
        lTable(0, 2).PreferredWidth = 30
        lTable(0, 3).PreferredWidthType = DevExpress.XtraRichEdit.API.Native.WidthType.Fixed
        lTable(0, 3).PreferredWidth = 100

        Dim cpCelaTab As DevExpress.XtraRichEdit.API.Native.CharacterProperties

        ' Create document ranges to set the font size
        Dim druhaTab As DevExpress.XtraRichEdit.API.Native.DocumentRange = lRichEditDocument.CreateRange(lTable(i_index, 0).Range.Start.ToInt, lTable(i_index, 3).Range.End.ToInt)
        lRichEditDocument.InsertSingleLineText(lTable(i_index, 1).Range.Start, "Odborná prehliadka vykonaná dňa :")
        ' The fixed custom format gives day.month.year with dots, whatever the current culture.
        lRichEditDocument.InsertSingleLineText(lTable(i_index, 2).Range.Start, lAktualnaPrehliadka.Datum.ToString("dd.MM.yyyy"))
        lRichEditDocument.InsertSingleLineText(lTable(i_index, 3).Range.Start, lAktualneZariadenie.Nazov)

        cpCelaTab = lRichEditDocument.BeginUpdateCharacters(druhaTab)
        cpCelaTab.FontSize = 8
        lRichEditDocument.EndUpdateCharacters(cpCelaTab)

        If lAktualnaPrehliadka.Nedostatky IsNot Nothing AndAlso lAktualnaPrehliadka.Nedostatky.Count > 0 Then

            ' Defects are ordered by Cislo, then by text. Cislo is a string, so ordering is by
            ' text and "10" sorts before "2".
            lSorting.Add(New DevExpress.Xpo.SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
            lSorting.Add(New DevExpress.Xpo.SortProperty("TextNedostatku", DevExpress.Xpo.DB.SortingDirection.Ascending))
            lAktualnaPrehliadka.Nedostatky.Sorting = lSorting
            'vypis vsetky nedostatky (aktualne pridane aj stare)
            If lAktualnaPrehliadka.Nedostatky.Count > 0 Then
                ' Three appended rows give rows 0 to 3. Row 1 is merged into a blank spacer, row 2
                ' is merged for the title, and in row 3 columns 1 to 3 are merged for the first
                ' defect's text.
                lTable.Rows.Append()
                lTable.Rows.Append()
                lTable.Rows.Append()
                i_index = i_index + 1
                lTable.MergeCells(lTable(i_index, 0), lTable(i_index, 3))
                i_index = i_index + 1
                lTable.MergeCells(lTable(i_index, 0), lTable(i_index, 3))
                lRichEditDocument.InsertSingleLineText(lTable(i_index, 0).Range.Start, "N e d o s t a t k y :")

                i_index = i_index + 1
                lTable.MergeCells(lTable(i_index, 1), lTable(i_index, 3))
            End If

            priel = False
            ' The priel flag lets the first defect use the prepared row 3. Each later defect
            ' appends a row and moves down one. For example, three defects land in rows 3, 4 and
            ' 5.
            For Each nedostatok As tNedostatok In lAktualnaPrehliadka.Nedostatky

                If priel = True Then
                    lTable.Rows.Append()
                    i_index = i_index + 1
                End If

                ' j_index stays 0, so the number goes in column 0 and the text in column 1. An
                ' empty number or text leaves its cell blank.
                If Not String.IsNullOrEmpty(nedostatok.Cislo) Then
                    lRichEditDocument.InsertSingleLineText(lTable(i_index, j_index).Range.Start, nedostatok.Cislo)
                End If
                If Not String.IsNullOrEmpty(nedostatok.TextNedostatku) Then
                    lRichEditDocument.InsertSingleLineText(lTable(i_index, j_index + 1).Range.Start, nedostatok.TextNedostatku)

                End If
                priel = True
            Next
        End If

        ' Nothing is ever added to this list, so callers receive an empty list; the output is in
        ' the document.
        Return lZoznamParagrafov
    End Function

#End Region
End Class
End Namespace
