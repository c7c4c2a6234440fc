' Private helpers of a partial web-shop class do several jobs: they pick a customer's mail
' contact, format Guids for export and import, and clamp stock to zero. They also record error
' notifications for import and export runs, filter warehouses against the shop record's export
' list and compute a rounded catalogue price for one price level. Three plain row classes follow
' for products, price levels and customer-specific prices. The price helper writes into the passed
' catalogue item's price parameters, so later reads of that item see the level and currency set
' there.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.Net.Http
Imports System.IO
Imports CsvHelper
Imports WinSCP
Imports System.Text.Encodings.Web
Imports System.Text.Json
Imports System.Net.Http.Json
Imports CsvHelper.Configuration.Attributes
Imports ObneDor.SelneRix.Dbf.Import
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data.Fenrevel
Partial Public Class WebObchodTecDoc
    Inherits WebObchodBase

#Region "Private"

    ''' <summary>
    ''' With the flag set, only a contact whose Poznamka equals "na eshop" counts, and o.Mail is
    ''' ignored; Nothing comes back if none matches. Without it, o.Mail wins, and the fallback is
    ''' the first entry of Maily with a non-empty Cislo.
    ''' </summary>
    Private Function DajEmailAkoObjekt(o As tOrganizacia, Optional lenOznaceneNaEshop As Boolean = False) As tKomunikacneCislo
        If lenOznaceneNaEshop Then
            Dim CategoryName As String = "na eshop"
            Return o.Maily.Cast(Of tKomunikacneCislo)().Where(Function(m) m.Poznamka = CategoryName).Select(Function(m) m).FirstOrDefault()
        End If

        Dim mail = o.Mail
        If mail Is Nothing Then
            mail = o.Maily.Cast(Of tKomunikacneCislo)().Where(Function(m) m.Cislo.IsNotEmpty()).Select(Function(m) m).FirstOrDefault()
        End If

        Return mail
    End Function

    Private Function DajEmail(o As tOrganizacia, Optional lenOznaceneNaEshop As Boolean = False) As String
        ' The null-conditional operator turns a missing contact into Nothing rather than an
        ' exception.
        Return DajEmailAkoObjekt(o, lenOznaceneNaEshop)?.Cislo
    End Function

    ''' <summary>
    ''' A missing value and Guid.Empty both give String.Empty, so an empty id is never formatted;
    ''' any other value goes through Parse and DajFormatBezPomlciek.
    ''' </summary>
    Private Function DajFormatovaneOidPreExport(pGuid As Guid?) As String
        If Not pGuid.HasValue Then
            Return String.Empty
        End If

        If pGuid = Guid.Empty Then
            Return String.Empty
        Else
            Return pGuid.Parse().DajFormatBezPomlciek()
        End If
    End Function

    Private Function DajFormatovaneOidPreImport(ByVal pGuid As String) As Guid
        ' The text is passed on as it is, with no empty or null check here.
        Return pGuid.DajFormatVratanePomlciek()
    End Function

    ''' <summary>
    ''' Negative stock is clamped, e.g. -3 becomes 0 while 5 and 0 pass unchanged.
    ''' </summary>
    Private Function DajStav(stav As Decimal) As Decimal
        If stav < 0 Then
            stav = 0
        End If

        Return stav
    End Function

    Private Sub VytvorAUlozNotifikaciuImport(sprava As String)
        ' One notification goes to the users in PouzivateliaPreVseobecneNotifikacie, with the
        ' message placed after a line break behind a fixed prefix.
        tUdalostZaznam.VytvorAUlozNotifikaciu(ADE, True, eUdalostZaznamuTyp.eshop_import_pri_importe_unknown, eUdalostZaznamu.eshop_chyby_pri_importe, GetType(OrderDocument).FullName, $"Chyba pri importe objednávok z eshopu - {vbCrLf}{sprava}", ADE.Nastavenia.Global.PouzivateliaPreVseobecneNotifikacie)
    End Sub

    Private Sub VytvorAUlozNotifikaciuExport(sprava As String, suKartyNamiestoOrg As Boolean)
        ' suKartyNamiestoOrg picks the event type and the data type name as a pair: True gives
        ' eshop_transport_kartypredaj with tKarta, False gives eshop_transport_organizacie with
        ' tOrganizacia.
        Dim typ = If(suKartyNamiestoOrg, eUdalostZaznamuTyp.eshop_transport_kartypredaj, eUdalostZaznamuTyp.eshop_transport_organizacie)
        Dim typData = If(suKartyNamiestoOrg, GetType(tKarta).FullName, GetType(tOrganizacia).FullName)
        tUdalostZaznam.VytvorAUlozNotifikaciu(ADE, True, typ, eUdalostZaznamu.eshop_chyby_pri_exporte, typData, $"Chyba pri posielaní údajov do eshopu - {vbCrLf}{sprava}", ADE.Nastavenia.Global.PouzivateliaPreVseobecneNotifikacie)
    End Sub

    Private Function IsExportableWarehouse(s As tSklad) As Boolean
        ' The warehouse Oid is compared in its ToString form, so KartyExpSklady entries must use
        ' that same text; Neviazany warehouses are excluded even when listed.
        Return WebZaznam.KartyExpSklady.Contains(s.Oid.ToString()) AndAlso Not s.Neviazany
    End Function

    Private Function ComputePriceWithLevel(ByRef k As tKatalog, cenovaHladina As eCenoveHladiny) As (Decimal, String, Guid, eCenoveHladiny, Boolean)
        ' The level and an empty currency id are set on k before NajlepsiaCena is read, and they
        ' stay set on the caller's item afterwards.
        k.ParametrePreCeny.CenovaHladina = cenovaHladina
        k.ParametrePreCeny.OidMenyZaCenu = Guid.Empty
        ' Only Item1 is ever filled; Item2 stays zero.
        Dim ceny As (Decimal, Decimal) = Nothing
        ' For Zhora the best price is only rounded to the configured places with midpoint away
        ' from zero, e.g. 2 places turn 12.345 into 12.35. Otherwise VypocitajCenyZhora is handed
        ' Item1, the best price, DphSadzba and the same rounding setting.
        If k.ParametrePreCeny.CenaVypocet = eDphVypocet.Zhora Then
            ceny.Item1 = Math.Round(k.NajlepsiaCena, CInt(Uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien), MidpointRounding.AwayFromZero)
        Else
            Dim najlepsiaCena As Decimal = k.NajlepsiaCena
            PrepoctyOasis.VypocitajCenyZhora(ceny.Item1, najlepsiaCena, k.DphSadzba, eCharakterCeny.Predajna, Uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien, True)
        End If
        ' The tuple holds the price, Cislo, Oid, the level used and NieZlavy.
        Return (ceny.Item1, k.Cislo, k.Oid, cenovaHladina, k.NieZlavy)
    End Function

    Private Function GetCommunicationPath(fileName As String) As String
        ' Every communication file name is resolved inside KomunikacnyAdresar of the shop record.
        Return Path.Combine(WebZaznam.KomunikacnyAdresar, fileName)
    End Function
#End Region

#Region "Triedy pre Tecdoc"
    Public Class Product
        Public Property import_id As String
        Public Property base_id As String
        Public Property catalogue_code As String
        Public Property supplier_number As String
        Public Property tecdoc_code As String
        Public Property tecdoc_supplier_number As String
        Public Property internal_code As String
        Public Property title As String
        Public Property meta_description As String
        Public Property description As String
        Public Property search_note As String
        Public Property tax_rate As Decimal
        Public Property ignore_afterimport As Integer
        Public Property availability As Integer
        Public Property current_stock_amount As Decimal
        Public Property order As Integer
        Public Property visible As Integer
        Public Property inaction As Integer
        Public Property news As Integer
        Public Property sale As Integer
        Public Property weight As Decimal
        Public Property unit As String
        Public Property manufacturer As String
        Public Property group_id As String
        Public Property priceDPH As Decimal
        Public Property priceWoDPH As Decimal
        Public Property price_recommended As Decimal
        Public Property price_level As String
        Public Property category As String

        ''' <summary>
        ''' All ten image properties carry CsvHelper's Name attribute with the same header "image",
        ''' so they map to columns sharing that name.
        ''' </summary>
        <Name("image")>
        Public Property image1 As String
        <Name("image")>
        Public Property image2 As String
        <Name("image")>
        Public Property image3 As String
        <Name("image")>
        Public Property image4 As String
        <Name("image")>
        Public Property image5 As String
        <Name("image")>
        Public Property image6 As String
        <Name("image")>
        Public Property image7 As String
        <Name("image")>
        Public Property image8 As String
        <Name("image")>
        Public Property image9 As String
        <Name("image")>
        Public Property image10 As String

    End Class

    ''' <summary>
    ''' Row for one price level with its customer type name, label and coefficient.
    ''' </summary>
    Public Class PriceLevel
        Public Property price_level As String
        Public Property customer_type_name As String
        Public Property customer_type_label As String
        Public Property coefficient As Decimal
    End Class

    ''' <summary>
    ''' Row for a customer-specific price, tying import_id and catalogue_code to a customer given by
    ''' id and email.
    ''' </summary>
    Public Class ProductCustomerPrice
        Public Property import_id As String
        Public Property catalogue_code As String
        Public Property price As Decimal
        Public Property customer_id As String
        Public Property email As String
    End Class
#End Region

End Class
End Namespace
