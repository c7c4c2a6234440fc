' Writes a table of switchboard measurements for one inspection into a rich-edit document at the
' caret. The measurements are sorted by Poradie, a bold header row is written, and each
' measurement then fills one row from its switchboard item. Residual-current devices get an extra
' merged row holding the trip current and time. When the inspection has no measurements, nothing
' is inserted.
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Vtz
Public Class PripravMeranieRozvadzac

    'vytvorenie zoznamu vsetkych meraní pre rozvádzači
    Public Shared Function MeranieNaPolozkachRozvadzaca(ByVal lRichEditDocument As DevExpress.XtraRichEdit.API.Native.Document, ByVal lAktualneZariadenie As tZariadenie, ByVal lAktualnaPrehliadka As tPrehliadka) As List(Of RichEditDocHelper.ListOfParagraphs)
        Dim lCounter As Integer = 0
        Dim lVtzPolozkaRozvadzaca As tVtzPolozkaRozvadzaca
        Dim lTable As Table = Nothing

        Dim lListOfParagraphs = New List(Of RichEditDocHelper.ListOfParagraphs)
        Dim lListOfItems = New List(Of RichEditDocHelper.ListOfParagraphs)

        Dim lRange As DocumentRange
        Dim lCharPtr As CharacterProperties


        ' A null or empty measurement collection skips the table entirely.
        If lAktualnaPrehliadka.MeraniaRozvadzaca IsNot Nothing AndAlso lAktualnaPrehliadka.MeraniaRozvadzaca.Count > 0 Then
            lAktualnaPrehliadka.MeraniaRozvadzaca.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("Poradie", DevExpress.Xpo.DB.SortingDirection.Ascending))
            lTable = lRichEditDocument.Tables.Create(lRichEditDocument.CaretPosition, 1, 6)

            lTable.Borders.InsideHorizontalBorder.LineStyle = BorderLineStyle.None
            ' The unit is switched to millimetres before the widths are set, so the six fixed
            ' widths (13, 65, 30, 40, 20, 22) are in millimetres, 190 mm in total.
            lRichEditDocument.Unit = DevExpress.Office.DocumentUnit.Millimeter

            lTable.Cell(0, 0).PreferredWidthType = WidthType.Fixed
            lTable.Cell(0, 0).PreferredWidth = 13.0F

            lTable.Cell(0, 1).PreferredWidthType = WidthType.Fixed
            lTable.Cell(0, 1).PreferredWidth = 65.0F
            ' Removing the borders between columns 1, 2 and 3 makes name, cable and protection
            ' read as one block; data rows repeat this for column 2.
            lTable.Cell(0, 1).Borders.Right.LineStyle = BorderLineStyle.None
            lTable.Cell(0, 2).PreferredWidthType = WidthType.Fixed
            lTable.Cell(0, 2).PreferredWidth = 30.0F
            lTable.Cell(0, 2).Borders.Left.LineStyle = BorderLineStyle.None
            lTable.Cell(0, 2).Borders.Right.LineStyle = BorderLineStyle.None

            lTable.Cell(0, 3).PreferredWidthType = WidthType.Fixed
            lTable.Cell(0, 3).PreferredWidth = 40.0F
            lTable.Cell(0, 3).Borders.Left.LineStyle = BorderLineStyle.None

            lTable.Cell(0, 4).PreferredWidthType = WidthType.Fixed
            lTable.Cell(0, 4).PreferredWidth = 20.0F

            lTable.Cell(0, 5).PreferredWidthType = WidthType.Fixed
            lTable.Cell(0, 5).PreferredWidth = 22.0F

            ' The range runs from the start of the first header cell to the end of the last one,
            ' so 9 pt bold covers the whole header row.
            lRange = lRichEditDocument.CreateRange(lTable.Cell(0, 0).Range.Start.ToInt, lTable.Cell(0, 5).Range.End.ToInt)
            lCharPtr = lRichEditDocument.BeginUpdateCharacters(lRange)
            lCharPtr.FontSize = 9.0F
            lCharPtr.Bold = True
            lRichEditDocument.EndUpdateCharacters(lCharPtr)

            lRichEditDocument.InsertSingleLineText(lTable.Cell(0, 0).Range.Start, "Číslo")
            lRichEditDocument.InsertSingleLineText(lTable.Cell(0, 1).Range.Start, "Názov / Obvod")
            lRichEditDocument.InsertSingleLineText(lTable.Cell(0, 2).Range.Start, "Vodič / Kábel")
            lRichEditDocument.InsertSingleLineText(lTable.Cell(0, 3).Range.Start, "Istenie")
            lRichEditDocument.InsertSingleLineText(lTable.Cell(0, 4).Range.Start, "Izolačný odpor (MOhm)")
            lRichEditDocument.InsertSingleLineText(lTable.Cell(0, 5).Range.Start, "Impedancia vypínacej slučky (Ohm)")

            ' Row 1 is appended for the first measurement and formatted as 9 pt regular text.
            lTable.Rows.Append()
            lRange = lRichEditDocument.CreateRange(lTable.Cell(1, 0).Range.Start.ToInt, lTable.Cell(1, 5).Range.End.ToInt)
            lCharPtr = lRichEditDocument.BeginUpdateCharacters(lRange)
            lCharPtr.FontSize = 9.0F
            lCharPtr.Bold = False
            lRichEditDocument.EndUpdateCharacters(lCharPtr)

            For Each lAktualneMeranie As tMeranieRozvadzaca In lAktualnaPrehliadka.MeraniaRozvadzaca
                ' lCounter is the row for the current measurement; row 0 is the header, so the
                ' first measurement lands in row 1.
                lCounter = lCounter + 1
                lVtzPolozkaRozvadzaca = lAktualneMeranie.PolozkaRozvadzaca


                ' Number and name are written only when non-empty, and cable and protection only
                ' when the item and its CeleOznacenie exist; otherwise those cells stay blank.
                If Not String.IsNullOrEmpty(lVtzPolozkaRozvadzaca.Cislo) Then lRichEditDocument.InsertSingleLineText(lTable.Cell(lCounter, 0).Range.Start, lVtzPolozkaRozvadzaca.Cislo)
                If Not String.IsNullOrEmpty(lVtzPolozkaRozvadzaca.Nazov) Then lRichEditDocument.InsertSingleLineText(lTable.Cell(lCounter, 1).Range.Start, lVtzPolozkaRozvadzaca.Nazov)

                lTable.Cell(lCounter, 2).Borders.Left.LineStyle = BorderLineStyle.None
                lTable.Cell(lCounter, 2).Borders.Right.LineStyle = BorderLineStyle.None
                If lVtzPolozkaRozvadzaca.KabelRozvadzac IsNot Nothing AndAlso lVtzPolozkaRozvadzaca.KabelRozvadzac.CeleOznacenie IsNot Nothing Then lRichEditDocument.InsertSingleLineText(lTable.Cell(lCounter, 2).Range.Start, lVtzPolozkaRozvadzaca.KabelRozvadzac.CeleOznacenie)

                If lVtzPolozkaRozvadzaca.IstenieRozvadzac IsNot Nothing AndAlso lVtzPolozkaRozvadzaca.IstenieRozvadzac.CeleOznacenie IsNot Nothing Then lRichEditDocument.InsertSingleLineText(lTable.Cell(lCounter, 3).Range.Start, lVtzPolozkaRozvadzaca.IstenieRozvadzac.CeleOznacenie)

                ' With more than one insulation measurement the count is prefixed, so a count of 3
                ' and a resistance of 500 give "3x500".
                If lVtzPolozkaRozvadzaca.PocetMeraniIzolacnehoOdporu > 1 Then
                    lRichEditDocument.InsertSingleLineText(lTable.Cell(lCounter, 4).Range.Start, lVtzPolozkaRozvadzaca.PocetMeraniIzolacnehoOdporu & "x" & lAktualneMeranie.IzolacnyOdpor)
                Else
                    lRichEditDocument.InsertSingleLineText(lTable.Cell(lCounter, 4).Range.Start, CStr(lAktualneMeranie.IzolacnyOdpor))
                End If


                lRichEditDocument.InsertSingleLineText(lTable.Cell(lCounter, 5).Range.Start, CStr(lAktualneMeranie.ImpedanciaVypSlucky))

                ' Residual-current items, with or without a circuit breaker, append two rows. The
                ' first is merged over columns 1 to 3 and holds the trip current and time, for
                ' example "Ia/Ta = 30mA / 25 ms"; the second waits for the next measurement. In
                ' trace, a measurement in row 1 appends rows 2 and 3, its text goes into row 2,
                ' and the next measurement uses row 3.
                If lVtzPolozkaRozvadzaca.DruhPolozkyRozvadzaca = EnumDruhPolozkyRozvadzaca.Prúdový_chránič Or lVtzPolozkaRozvadzaca.DruhPolozkyRozvadzaca = EnumDruhPolozkyRozvadzaca.Prúdový_chránič_s_ističom Then

                    lTable.Rows.Append()
                    lTable.Rows.Append()
                    lCounter = lCounter + 1
                    lTable.MergeCells(lTable.Cell(lCounter, 1), lTable.Cell(lCounter, 3))
                    lRichEditDocument.InsertSingleLineText(lTable.Cell(lCounter, 1).Range.Start, "Nameraný vypínací vybavovací prúd v závislosti na čase Ia/Ta = " & lAktualneMeranie.VypinaciPrud & "mA / " & lAktualneMeranie.CasVypnutia & " ms")
                Else
                    ' Other items append one row, so each iteration leaves exactly one empty row
                    ' ready for the next measurement.
                    lTable.Rows.Append()
                End If


            Next lAktualneMeranie
        End If

        Return lListOfParagraphs
    End Function

End Class
End Namespace
