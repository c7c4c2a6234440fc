' Builds an XML recap of the selected documents as text in memory and writes it to one file. The
' constructor fixes the target path, the period and year strings, and which of the header's two
' document lists to export. Spustit rejects a missing header and hands it to SpustitExport, which
' writes the header elements, then one Doklad element per row, and finally saves the text. Every
' element value goes through PridajVystupRiadok, which replaces markup-sensitive characters and
' maps accented letters before writing an indented tag line. Option Compare Text makes string
' comparisons in this file, such as AkyP = "VE", case-insensitive.
Option Compare Text

Imports System.IO
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel
Public Class ExportToXmlRekapitulacia

    Private ReadOnly ADE As AplikaciaDataSelnerix
    Private ReadOnly Uow As UnitOfWorkSelneRix

    Private ReadOnly Subor As FileInfo
    Private Obdobie As DateTime = Now
    Private ObdobieK As DateTime = Now

    Private ObdobieS As String
    Private RokS As String
    Private AkyP As String

    Public Sub New(pAplikaciaDataSelneRix As AplikaciaDataSelnerix, pCesta As String, lobdobie As String, lrok As String, akyPrehlad As Integer)
        ADE = pAplikaciaDataSelneRix
        Uow = New UnitOfWorkSelneRix(ADE)

        Subor = New FileInfo(pCesta)

        ObdobieS = lobdobie
        RokS = lrok
        ' A value of 183 selects the VE list and any other number selects PE, so AkyP holds only
        ' these two codes.
        AkyP = If(akyPrehlad = 183, "VE", "PE")

    End Sub

    ''' <summary>
    ''' Returns False after showing a notice when no header is given; otherwise the result of the
    ''' export itself.
    ''' </summary>
    Function Spustit(oznacene As tRekapitulaciaHeader) As Boolean
        If oznacene Is Nothing Then
            Info.Oznam("Žiadne doklady do XML pre Ellarel.")
            Return False
        End If

        Return SpustitExport(oznacene)
    End Function


    Private Function SpustitExport(oznacene As tRekapitulaciaHeader) As Boolean


        Dim nast = CType(Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia
        Dim vystup As StringWriter
        Dim pocet As Integer

        vystup = New StringWriter

        ' The declaration names UTF-8, and the escaping in PridajVystupRiadok keeps element text
        ' free of raw markup characters.
        vystup.WriteLine("<?xml version=""1.0"" encoding=""UTF-8"" ?>")
        vystup.WriteLine("<Dokument>")

        PridajVystupRiadok(vystup, "Rok", RokS, 1)
        PridajVystupRiadok(vystup, "Mesiac", ObdobieS, 1)
        PridajVystupRiadok(vystup, "Prehlad", If(AkyP = "VE", "Vydaj po dokladoch", "Prijem po dokladoch"), 1)
        vystup.WriteLine("<Sklad>Vsetky sklady</Sklad>")

        If AkyP = "VE" Then

            ' Rows are sorted by movement type code, then number, then invoice number, so the file
            ' order does not depend on the list order.
            For Each row As tRekapitulaciaDokladVE In (From x As tRekapitulaciaDokladVE In oznacene.rekapitulaciaDokladVE Order By x.TypPohybuKod, x.Cislo, x.CisloFa)
                pocet = pocet + 1
                vystup.WriteLine("<Doklad>")
                PridajVystupRiadok(vystup, "faktura", If(AkyP = "VE", "vystavena", "prijata"), 1)
                PridajVystupRiadok(vystup, "cisloFA", row.CisloFa.ToString, 1)
                PridajVystupRiadok(vystup, "cisloDL", row.Cislo.ToString, 1)
                ' The date uses the fixed day.month.year pattern, while amounts use invariant
                ' formatting with a fixed number of decimals.
                PridajVystupRiadok(vystup, "datum", row.Datum.ToString("dd.MM.yyyy"), 1)
                PridajVystupRiadok(vystup, "typDokladu", row.TypPohybuKod, 1)
                PridajVystupRiadok(vystup, "vPriemernejCene", row.VPriemernejCene.ToStringInvariant(6, 6), 1)
                PridajVystupRiadok(vystup, "bezDPH", row.VPredajnejCene.ToStringInvariant(2, 2), 1)
                PridajVystupRiadok(vystup, "realizovanaTrzba", row.Trzba.ToStringInvariant(2, 2), 1)
                PridajVystupRiadok(vystup, "marza", row.Marza.ToStringInvariant(6, 6), 1)
                PridajVystupRiadok(vystup, "ico", row.Ico, 1)
                PridajVystupRiadok(vystup, "id", row.Id, 1)
                ' An empty organization or VAT ID is written as an empty element, so every Doklad
                ' keeps the same set of tags.
                PridajVystupRiadok(vystup, "firma", If(row.Organizacia.IsEmpty, "", row.Organizacia.Trim), 1)
                PridajVystupRiadok(vystup, "icdph", If(row.Icdph.IsEmpty, "", row.Icdph), 1)
                vystup.WriteLine("</Doklad>")
            Next
        End If

        If AkyP = "PE" Then

            For Each row As tRekapitulaciaDokladPE In (From x As tRekapitulaciaDokladPE In oznacene.rekapitulaciaDokladPE Order By x.TypPohybuKod, x.Cislo, x.CisloFa)
                pocet = pocet + 1
                vystup.WriteLine("<Doklad>")
                PridajVystupRiadok(vystup, "faktura", If(AkyP = "VE", "vystavena", "prijata"), 1)
                PridajVystupRiadok(vystup, "cisloFA", row.CisloFa.ToString, 1)
                PridajVystupRiadok(vystup, "cisloDL", row.Cislo.ToString, 1)
                PridajVystupRiadok(vystup, "datum", row.Datum.ToString("dd.MM.yyyy"), 1)
                PridajVystupRiadok(vystup, "typDokladu", row.TypPohybuKod, 1)
                PridajVystupRiadok(vystup, "zaklad", row.PrijemBezDph.ToStringInvariant(6, 6), 1)
                ' The tax value is the difference of the two amounts, for example 120.00 minus
                ' 100.00 gives 20.00.
                PridajVystupRiadok(vystup, "DPH", (row.PrijemDph - row.PrijemBezDph).ToStringInvariant(2, 2), 1)
                PridajVystupRiadok(vystup, "spoluSdph", row.PrijemDph.ToStringInvariant(2, 2), 1)
                ' Acquisition cost is written as a constant zero with six decimals.
                PridajVystupRiadok(vystup, "obstaranie", "0.000000", 1)
                PridajVystupRiadok(vystup, "prijemNaSklad", row.PrijemBezDph.ToStringInvariant(2, 2), 1)
                PridajVystupRiadok(vystup, "ico", row.Ico, 1)
                PridajVystupRiadok(vystup, "id", row.Id, 1)
                PridajVystupRiadok(vystup, "firma", If(row.Organizacia.IsEmpty, "", row.Organizacia.Trim), 1)
                PridajVystupRiadok(vystup, "icdph", If(row.Icdph.IsEmpty, "", row.Icdph), 1)
                vystup.WriteLine("</Doklad>")
            Next

        End If
        vystup.WriteLine("</Dokument>")

        ' The success flag returned by Subory.StrToFile becomes the export result.
        Return Subory.StrToFile(vystup.ToString, Subor.FullName, False, "")

    End Function


    ''' <summary>
    ''' Writes one element line, indented by pPocetTAB tab characters.
    ''' </summary>
    Private Sub PridajVystupRiadok(ByRef pVystup As StringWriter, pTag As String, pHodnota As String, Optional pPocetTAB As Integer = 1)
        Dim hodnost As String

        pHodnota.IfEmpty(String.Empty)

        ' Replacements run in this order on the value, for example "A&B/C" becomes "A and B-C", so
        ' no ampersand or angle bracket reaches the output.
        pHodnota = pHodnota.Replace("&", " and ") _
            .Replace("'", "") _
            .Replace(">", " gt ") _
            .Replace("<", " lt ") _
            .Replace("#", " xxx ") _
            .Replace("/", "-") _
            .Replace("""", "-")

        hodnost = ZnakyBezDiakritiky(pHodnota)

        ' With the default of 1, the line is one tab followed by the opening tag, the value and
        ' the closing tag.
        pVystup.WriteLine($"{StrDup(pPocetTAB, vbTab)}<{pTag}>{hodnost}</{pTag}>")
    End Sub

    ''' <summary>
    ''' Each character of the first constant is paired by position with the character at the same
    ''' place in the second, and ChrTran is given both strings to translate the text by these pairs.
    ''' </summary>
    Function ZnakyBezDiakritiky(lPovodneZnaky As String) As String
        Const retAZCE As String = "áäíéýščťžľúňôŕďĎČĽŽŤŠÚŇóÁÉÍÓŔĹěĚřŘŮůĺ°ĘŚŁłęśÝüöÖÜß"
        Const nahRAZA As String = "aaieysctzlunordDCLZTSUNoAEIORLeErRUulsESLlesYuoOUs"
        Dim v_Pomocna_ret As String = String.Empty

        v_Pomocna_ret = lPovodneZnaky

        ZnakyBezDiakritiky = Fw.Base.Retazce.ChrTran(v_Pomocna_ret, retAZCE, nahRAZA)
    End Function
End Class
End Namespace
