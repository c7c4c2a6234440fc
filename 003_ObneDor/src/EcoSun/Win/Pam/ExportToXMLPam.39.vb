' Writes an information card record to an XML file at a given path and tells the user the
' resulting file name. Each of the three shared subs passes the card to an exporter, shows the
' returned name in a notice, then calls Cakaj with False and "Pracujem".
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Pdf
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraPrinting.Native.ExportOptionsPropertiesNames
Imports ObneDor.EcoSun.Win.Props

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam


    Public Shared Sub InformacnaKartaVznikuPPMimoEU(ByVal in_Uow As Data.UnitOfWorkEcoSun, ByVal in_CestaXML As String,
                                                    ByVal in_karta As Data.tPamInfoKartaObcanEU, in_Tlacak As TlacakPracZmluvy)

        ' This sub uses the start-of-card exporter; the two subs below share a separate
        ' end-of-card exporter.
        Dim aNazovXML As String = InformacnaKartaXmlExporter.Export(in_karta, in_CestaXML, Nothing)

        ObneDor.Fw.Win.Info.Oznam({"XML súbor Informačná karta:", aNazovXML})

        ObneDor.Fw.Win.Info.Cakaj(False, "Pracujem")

    End Sub

    Public Shared Sub InformacnaKartaZanikuPPEU(ByVal in_Uow As Data.UnitOfWorkEcoSun, ByVal in_CestaXML As String,
                                                ByVal in_karta As Data.tPamInfoKartaObcanEU, in_Tlacak As TlacakPracZmluvy)

        ' EU variant of the end-of-card export; it differs from the sub below only in the exporter
        ' method and the notice text.
        Dim aNazovXML As String = InformacnaKartaKoniecXmlExporter.ExportEu(in_karta, in_CestaXML, Nothing)

        ObneDor.Fw.Win.Info.Oznam({"XML súbor Informačná karta o skončení občana EÚ:", aNazovXML})

        ObneDor.Fw.Win.Info.Cakaj(False, "Pracujem")

    End Sub


    Public Shared Sub InformacnaKartaZanikuPPMimoEU(ByVal in_Uow As Data.UnitOfWorkEcoSun, ByVal in_CestaXML As String,
                                                    ByVal in_karta As Data.tPamInfoKartaObcanEU, in_Tlacak As TlacakPracZmluvy)

        ' ExportThirdCountry picks the third-country form of the end-of-card XML.
        Dim aNazovXML As String = InformacnaKartaKoniecXmlExporter.ExportThirdCountry(in_karta, in_CestaXML, Nothing)

        ObneDor.Fw.Win.Info.Oznam({"XML súbor Informačná karta o skončení občana tretej krajiny:", aNazovXML})

        ObneDor.Fw.Win.Info.Cakaj(False, "Pracujem")

    End Sub

End Class
End Namespace
