' Defines plain data containers nested inside SocPoistService.eldpDetail; they hold no logic
' beyond auto-implemented properties. Responsedata is the root record, holding scalar fields and
' references to the other nested types, Vstupdocsp and Pobocka, and Pobocka in turn holds a
' Pjcpobocka. Nothing here fills, checks or links the values, so any consistency between related
' fields depends entirely on the code that populates them. The two serialization namespaces are
' imported, but no attribute from them is applied here.
Imports System.Xml.Serialization
Imports System.Text.Json.Serialization
Imports System.Text.Json
#Disable Warning BC42016 ' Prekrytie konverzia z "Date" na "Double".
Partial Public Class SocPoistService
    Partial Public Class eldpDetail

        Partial Public Class Responsedata

            ''' <summary>
            ''' Date is a value type, so an unset value reads as Date.MinValue rather than Nothing.
            ''' The same holds for every Date property in these classes.
            ''' </summary>
            Public Property createdDate As Date

            Public Property createdBy As String

            Public Property uuid As String

            Public Property typELDP As String

            ''' <summary>
            ''' An unset Integer reads as 0, so 0 cannot be told apart from a missing value. This
            ''' applies equally to stavSpracovania, prenos, hromadnaVazbaId and the other Integer
            ''' fields.
            ''' </summary>
            Public Property stavAkceptovania As Integer

            Public Property stavSpracovania As Integer

            Public Property vstupDocSP As Vstupdocsp

            Public Property gridCardSerialnumber As Integer

            Public Property gridPosition As String

            Public Property cisloDokumentuEzu As String

            Public Property datumPrijatia As Date

            ''' <summary>
            ''' datumPrijatia and casPrijatia are two independent Date values. Nothing here combines
            ''' them, so a reader of one must not assume the other is set or agrees with it.
            ''' </summary>
            Public Property casPrijatia As Date

            Public Property datumUlozenia As Date

            Public Property eokZamestnavatel As String

            Public Property priezvisko As String

            Public Property meno As String

            Public Property titul As String

            Public Property rodnePriezvisko As String

            Public Property predoslePriezvisko As String

            Public Property miestoNarodenia As String

            Public Property datumNarodenia As Date

            Public Property rodneCislo As String

            Public Property ulica As String

            Public Property orientacneCislo As String

            ''' <summary>
            ''' This is an Integer, whereas Pobocka.pobockaSupCislo and Pjcpobocka.supCislo are
            ''' String, so copying values between them needs an explicit conversion.
            ''' </summary>
            Public Property supisneCislo As Integer

            Public Property obec As String

            Public Property psc As String

            Public Property stat As String

            Public Property datumVznikuPP As Date

            Public Property datumZanikuPP As Date

            Public Property riadkyEldp As Riadkyeldp

            Public Property nazovZel As String

            Public Property identifikaciaTyp As String

            Public Property identifikacia As String

            Public Property ulicaZel As String

            Public Property orientacneCisloZel As String

            Public Property supisneCisloZel As Integer

            Public Property obecZel As String

            Public Property pscZel As String

            Public Property pobocka As Pobocka

            Public Property formularVyplnil As String

            Public Property datumOdoslania As Date

            Public Property menoKontaktOsoba As String

            Public Property priezviskoKontaktOsoba As String

            Public Property email As String

            Public Property telefon As String

            Public Property datumPrenosu As Date

            Public Property prenos As Integer

            Public Property eokSP As String

            Public Property errorsBlob As Errorsblob

            Public Property warningsBlob As Warningsblob

            ''' <summary>
            ''' errorsBlobAsByte and warningsBlobAsByte are String arrays stored separately from
            ''' errorsBlob and warningsBlob. No code here derives one from the other, so updating
            ''' one leaves its partner unchanged.
            ''' </summary>
            Public Property errorsBlobAsByte As String()

            Public Property warningsBlobAsByte As String()

            Public Property ssn As String

            Public Property owner As String

            Public Property kontrolaNesuladBlob As Kontrolanesuladblob

            Public Property kontrolaNesuladBlobAsByte As String()

            Public Property stavEeldpPopis As String

            Public Property stavEeldpErr As String

            ''' <summary>
            ''' This Boolean sits beside datumZanikuPP, but the two are stored independently. An
            ''' unset flag reads as False, even when datumZanikuPP has a value.
            ''' </summary>
            Public Property datumZanikuPPTrva As Boolean

            Public Property ukoncPopisZel As String

            Public Property uploadDataSet As Uploaddataset

            Public Property datumSpracovania As Date

            Public Property hromadnaVazbaId As Integer

            Public Property refCisloDokumentuEzuRiadneho As String

            Public Property zelStat As String

            ''' <summary>
            ''' The three View strings are stored apart from the Integer fields next to them.
            ''' Changing stavAkceptovania or stavSpracovania does not refresh this text.
            ''' </summary>
            Public Property stavAkceptovaniaView As String

            Public Property stavSpracovaniaView As String

            Public Property typIdentifikatoraView As String

            ''' <summary>
            ''' The formatted strings are not computed from the matching Date properties, so they
            ''' can drift apart if only one side is assigned.
            ''' </summary>
            Public Property formattedDatumPrijatia As String

            Public Property formattedDatumSpracovania As String

            Public Property formattedDatumVzniku As String

            Public Property formattedDatumZaniku As String

            Public Property formattedDatumOdoslania As String

            ''' <summary>
            ''' This duplicates Pobocka.kodPobocky, and nothing keeps the two values equal.
            ''' </summary>
            Public Property kodPobocky As String

            Public Property opravny As Boolean

        End Class

        ''' <summary>
        ''' Unlike Responsedata and Pjcpobocka, this class is not declared Partial, so it cannot be
        ''' extended from another file of SocPoistService.
        ''' </summary>
        Public Class Vstupdocsp

            Public Property nazovAPV As String

            Public Property vstup As Integer

            Public Property verziaAPV As String

            Public Property zhotovitelAPV As String

            Public Property typVstupu As String

        End Class

        ''' <summary>
        ''' Also not Partial. Its flat pobocka fields coexist with the nested pjcPobocka, which has
        ''' its own kod2, kod3, nazov and address fields, and no code here keeps the two sets in
        ''' step.
        ''' </summary>
        Public Class Pobocka

            Public Property kodPobocky As String

            Public Property pjcPobocka As Pjcpobocka

            Public Property enumerations As Enumeration

            Public Property pobockaPscObec As String

            Public Property pobockaKod3 As String

            Public Property pobockaOrCislo As String

            Public Property pobockaUlica As String

            Public Property pobockaKod2 As String

            Public Property pobockaNazov As String

            Public Property pobockaObec As String

            Public Property pobockaSupCislo As String

        End Class

        Partial Public Class Pjcpobocka

            Public Property id As Integer

            Public Property kod2 As String

            Public Property kod3 As String

            Public Property nazov As String

            Public Property nazovUn As String

            Public Property obec As String

            Public Property orCislo As String

            Public Property psc As String

            Public Property supCislo As String

            Public Property ucetVub As String

        End Class

    End Class

End Class
