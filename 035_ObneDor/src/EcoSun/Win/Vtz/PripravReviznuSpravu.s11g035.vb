Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

' s11 g035: the inspection report's builder, which is in no part of the first commit. It is written from its callers:
' EditReviznaSprava/N (PripravReviznuSpravu), MergeProcessor's bulk report (al) and the chapter builders PripravKapitolu*
' (AppendListParagraphKapitola, AppendNewLine). It follows its lift twin, PripravReviznuSpravuVytah.am. The chapters are
' the fields of tReviznaSpravaKapitoly (EnumDruhTextu): the introduction and conclusion come from the templates, the
' rest from the chapter builders. Each chapter becomes a document whose list is laid out by 036's RichEditDocHelper.
Namespace EcoSun.Win.Vtz
Public Class PripravReviznuSpravu

    ''' <summary>Appends one paragraph (level -1 plain text, 0 to 2 heading levels) to the chapter list and returns the list.</summary>
    Public Shared Function AppendListParagraphKapitola(ByVal lKapitoly As List(Of RichEditDocHelper.ListOfParagraphs), ByVal lText As String, ByVal lLevel As Integer) As List(Of RichEditDocHelper.ListOfParagraphs)
        If lKapitoly Is Nothing Then lKapitoly = New List(Of RichEditDocHelper.ListOfParagraphs)
        lKapitoly.Add(New RichEditDocHelper.ListOfParagraphs With {.paragraphtext = lText, .paragraphlevel = lLevel})
        Return lKapitoly
    End Function

    ''' <summary>Appends a line break: RichEditDocHelper inserts a CrLf paragraph as a break only.</summary>
    Public Shared Function AppendNewLine(ByVal lKapitoly As List(Of RichEditDocHelper.ListOfParagraphs)) As List(Of RichEditDocHelper.ListOfParagraphs)
        Return AppendListParagraphKapitola(lKapitoly, vbCrLf, -1)
    End Function

    ''' <summary>The report for one inspection (the name EditReviznaSprava/N call it by).</summary>
    Public Shared Function PripravReviznuSpravu(ByVal lAplikaciaData As AplikaciaData, ByVal lAktualnaPrehliadka As tPrehliadka, ByVal jeHromadnaRS As Boolean, ByVal lHromadnaPrehliadka As tHromadnaPrehliadka) As XPCollectionSun(Of tReviznaSpravaKapitoly)
        Return al(lAplikaciaData, lAktualnaPrehliadka, jeHromadnaRS, lHromadnaPrehliadka)
    End Function

    ''' <summary>
    ''' Returns a one-item list with the report for this inspection. It returns Nothing when there is no inspection, when
    ''' the inspection has no device, or when its stored report is closed. A stored report is reused as it is. Otherwise
    ''' a new report is generated, and with KopirovatRevSpravu its chapters are taken from the previous inspection's
    ''' report.
    ''' </summary>
    Public Shared Function al(ByVal lAplikaciaData As AplikaciaData, ByVal lAktualnaPrehliadka As tPrehliadka, ByVal jeHromadnaRS As Boolean, ByVal lHromadnaPrehliadka As tHromadnaPrehliadka) As XPCollectionSun(Of tReviznaSpravaKapitoly)
        If lAktualnaPrehliadka Is Nothing Then Return Nothing
        Dim lAktualneZariadenie As tZariadenie = lAktualnaPrehliadka.Zariadenie
        If lAktualneZariadenie Is Nothing Then Return Nothing
        If lAktualnaPrehliadka.Datum = Nothing Then lAktualnaPrehliadka.Datum = Now

        ' The previous inspection: same device and kind, completed, dated before this one.
        Dim lPredchadzajucaPrehliadka As tPrehliadka = Nothing
        Dim lPredchadzajuce As New XPCollectionSun(Of tPrehliadka)(lAktualnaPrehliadka.Session, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = ? )", VtzHelper.GetColumnNameOfPrehliadka(lAktualneZariadenie.ClassInfo.Table.Name, "prehliadkacolumnname")) & " AND DruhPrehliadky = ? AND Dokoncene = True AND Datum < ?", lAktualneZariadenie, lAktualnaPrehliadka.DruhPrehliadky, lAktualnaPrehliadka.Datum), New DevExpress.Xpo.SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))
        If lPredchadzajuce.Count > 0 Then lPredchadzajucaPrehliadka = lPredchadzajuce(lPredchadzajuce.Count - 1)

        Dim novaRS As tReviznaSpravaKapitoly = CType(lAktualnaPrehliadka.Session.FindObject(GetType(tReviznaSpravaKapitoly), DevExpress.Data.Filtering.CriteriaOperator.Parse("Prehliadka = ?", lAktualnaPrehliadka.Oid)), tReviznaSpravaKapitoly)
        If novaRS Is Nothing Then
            novaRS = NovaReviznaSprava(lAplikaciaData, lAktualneZariadenie, lAktualnaPrehliadka, lPredchadzajucaPrehliadka, jeHromadnaRS)
            If lAktualnaPrehliadka.KopirovatRevSpravu Then
                Dim oldRS As tReviznaSpravaKapitoly = Nothing
                If lPredchadzajucaPrehliadka IsNot Nothing Then oldRS = CType(lAktualnaPrehliadka.Session.FindObject(GetType(tReviznaSpravaKapitoly), DevExpress.Data.Filtering.CriteriaOperator.Parse("Prehliadka = ?", lPredchadzajucaPrehliadka.Oid)), tReviznaSpravaKapitoly)
                If oldRS Is Nothing Then
                    Info.Vystraha("Nebola nájdená predchádzajúca revízna správa ! Bude vygenerovaná revízna správa podľa vzoru šablóny.")
                Else
                    novaRS.PopisZariadenia = oldRS.PopisZariadenia
                    novaRS.RozsahSkusky = oldRS.RozsahSkusky
                    novaRS.TechnickaDokumentacia = oldRS.TechnickaDokumentacia
                    novaRS.Merania = oldRS.Merania
                    novaRS.NasledujucePrehliadky = oldRS.NasledujucePrehliadky
                End If
            End If
        ElseIf lAktualnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uzavretá Then
            Info.Vystraha("Revízna správa je uzavretá (uzamknutá) a môžete si ju pozrieť v prílohách k prehliadke ! Pre odomknutie použite tlačidlo 'Odomknúť RS'.")
            Return Nothing
        End If

        Dim lOutList As New XPCollectionSun(Of tReviznaSpravaKapitoly)(novaRS.Session, False)
        lOutList.Add(novaRS)
        Return lOutList
    End Function

    ''' <summary>A new report: the templates' introduction and conclusion, and the chapters from the inspection's data.</summary>
    Public Shared Function NovaReviznaSprava(ByVal lAplikaciaData As AplikaciaData, ByVal lAktualneZariadenie As tZariadenie, ByVal lAktualnaPrehliadka As tPrehliadka, ByVal lPredchadzajucaPrehliadka As tPrehliadka, ByVal jeHromadnaRS As Boolean) As tReviznaSpravaKapitoly
        Dim novaRS As New tReviznaSpravaKapitoly(CType(lAktualnaPrehliadka.Session, UnitOfWorkEcoSun))
        novaRS.Prehliadka = lAktualnaPrehliadka
        Dim lPrehliadkaVZozname As New XPCollectionSun(lAktualnaPrehliadka.Session, lAktualnaPrehliadka.GetType(), False)
        lPrehliadkaVZozname.Add(lAktualnaPrehliadka)
        Dim lRichDoc As New RichEditDocHelper

        ' The introduction: its template, chosen by the settings (by the inspection's name first).
        Dim lUvod = lRichDoc.CreateDocument
        lUvod.AppendRtfText(PripravSablonu.GenerujSablonu(lAplikaciaData, lPrehliadkaVZozname, PripravSablonu.VratNazovSablonyPodlaNastavenia(lAplikaciaData, lAktualneZariadenie, lAktualnaPrehliadka, jeHromadnaRS, enumCastReviznejSpravy.Uvod)))
        novaRS.Uvod = lUvod.RtfText

        ' The scope of the test, only when the inspection has checks.
        If lAktualnaPrehliadka.Kontroly IsNot Nothing AndAlso lAktualnaPrehliadka.Kontroly.Count > 0 Then
            Dim lRozsah = lRichDoc.CreateDocument
            lRichDoc.InsertMultilevelText(lRozsah, PripravKapitoluRozsahSkusky.KontrolyNaZariadeni(lRozsah, lAktualneZariadenie, lAktualnaPrehliadka))
            novaRS.RozsahSkusky = lRozsah.RtfText
        End If

        Dim lMerania = lRichDoc.CreateDocument
        lRichDoc.InsertMultilevelText(lMerania, PripravKapitoluMeranie.MeranieNaZariadeni(lMerania, lAktualneZariadenie, lAktualnaPrehliadka))
        novaRS.Merania = lMerania.RtfText

        Dim lNedostatky = lRichDoc.CreateDocument
        lRichDoc.InsertMultilevelText(lNedostatky, PripravKapitoluNedostatky.ZisteneNedostatky(lAktualneZariadenie, lAktualnaPrehliadka))
        novaRS.Nedostatky = lNedostatky.RtfText

        Dim lOdstranenie = lRichDoc.CreateDocument
        lRichDoc.InsertMultilevelText(lOdstranenie, PripravKapitoluNedostatky.OdstranenieNedostatkov(lAktualneZariadenie, lAktualnaPrehliadka))
        novaRS.OdstranenieNedostatkov = lOdstranenie.RtfText

        Dim lPredchadzajuce = lRichDoc.CreateDocument
        lRichDoc.InsertMultilevelText(lPredchadzajuce, PripravKapitoluNedostatky.PredchadzajuceNedostatky(lAktualneZariadenie, lAktualnaPrehliadka, lPredchadzajucaPrehliadka))
        novaRS.PredchadzajuceNedostatky = lPredchadzajuce.RtfText

        ' The conclusion: its template.
        Dim lZaver = lRichDoc.CreateDocument
        lZaver.AppendRtfText(PripravSablonu.GenerujSablonu(lAplikaciaData, lPrehliadkaVZozname, PripravSablonu.VratNazovSablonyPodlaNastavenia(lAplikaciaData, lAktualneZariadenie, lAktualnaPrehliadka, False, enumCastReviznejSpravy.Zaver)))
        novaRS.Zaver = lZaver.RtfText

        Return novaRS
    End Function
End Class
End Namespace
