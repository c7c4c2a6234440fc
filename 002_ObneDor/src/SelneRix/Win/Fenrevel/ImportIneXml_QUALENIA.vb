' Imports order XML files from a chosen directory as order documents, creating any missing
' customers, branches, persons, addresses and contacts on the way. The Import button runs
' Validator, then SpustitImportObjednavky walks the top-level *.xml files, and
' SpustitImportObjednavka deserializes each one into the DataPack class tree. For each pack item
' it builds one tDokladODPFV with its tPolOPF lines, and the Vrat helpers either find records by
' key or create them. Every object lives in the shared Uow, which commits once per file. Option
' Compare Text makes every string = and <> comparison in this file case-insensitive, including
' those inside the lookup lambdas.
Option Compare Text
Imports System.Text
Imports System.IO
Imports System.Xml.Serialization
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win.Pu
Imports System.Text.RegularExpressions
Imports System.Globalization

Namespace SelneRix.Win.Fenrevel
''' <summary>
''' Dialog form where the user picks an import directory, a warehouse and a document type, then
''' imports every order file found in that directory.
''' </summary>
Public Class ImportIneXml_QUALENIA
    Inherits bXtraForm

    Public lXml As XMLHelper
    Private xmlDoc As Xml.XmlDocument
    Private xmlDoc1 As Xml.XmlDocument
    Private lodkial As String
    Private lObjektImportu As XPObjectObneDor
    ''' <summary>
    ''' Unit of work shared by all import methods. Every document, line, organization, address and
    ''' contact created during an import belongs to it, and it is committed at the end of each file.
    ''' Objects referenced from a new document must come from this same session, which is why lookup
    ''' selections are fetched again here.
    ''' </summary>
    Private Uow As New UnitOfWorkSelneRix(AplikaciaData)
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Stores the caller's arguments, then fills the lookups. InitValues must run after
    ''' InitializeComponent because it binds controls that InitializeComponent creates.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        lodkial = odkial
        lObjektImportu = objektImportu

        InitValues()
        Me.Icon = AplikaciaWin.MainForm.Icon
    End Sub
    ''' <summary>
    ''' Fills the two lookups from a separate unit of work, lUOW. The objects the lookups return
    ''' therefore do not belong to Uow, and SpustitImportObjednavka has to fetch them again by key
    ''' before using them.
    ''' </summary>
    Private Sub InitValues()
        Dim lUOW As New UnitOfWorkSelneRix(Me.AplikaciaData)
        ' Offers only document types whose TypPohybu.Kod is 400, shown by Kod and Nazov, with Oid
        ' as the value.
        Dim xpcTypDokladu As XPCollectionSun = New XPCollectionSun(lUOW, GetType(tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 400"))
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", xpcTypDokladu, "Oid", New String() {"Kod", "Nazov"})

        ' Offers every warehouse, displayed by Cislo. SpustitImportObjednavka later finds the
        ' warehouse again through this displayed text.
        Dim xpcsklady As XPCollectionSun = New XPCollectionSun(lUOW, GetType(tSklad))
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(BLookUpEditSklad, "Cislo", xpcsklady, "Oid", New String() {"Cislo", "Nazov"})
    End Sub

    ''' <summary>
    ''' Checks the inputs in order and stops at the first failure, showing a blocking message. Focus
    ''' moves back to the directory editor only for the two directory errors. A lookup whose text is
    ''' "-" counts as having no selection.
    ''' </summary>
    Private Function Validator() As Boolean
        If BButtonEditAdresar.Text.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If
        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If

        If BLookUpEditSklad.Text.IsEmpty Or BLookUpEditSklad.Text = "-" Then
            Info.Zakaz("Súbory nie je možné načítať, nie je zadaný sklad!")
            Return False
        End If
        If BLookUpEditTypDokladu.Text.IsEmpty Or BLookUpEditTypDokladu.Text = "-" Then
            Info.Zakaz("Súbory nie je možné načítať, nie je zadaný typ dokladu!")
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Imports every *.xml file directly in Cesta (subfolders are not searched) and counts the
    ''' files that returned True. Any message a single file writes into pChyba is overwritten by the
    ''' summary below, so the caller sees only the final text. An exception thrown inside a file
    ''' propagates and stops the loop, while files committed before it stay saved.
    ''' </summary>
    Private Function SpustitImportObjednavky(ByVal Cesta As String, ByRef pChyba As String) As Boolean
        Dim MaImportovat As Boolean = False
        Dim Mam As Boolean = False
        Dim numberOfImports As Integer = 0
        Dim lDirInfo As DirectoryInfo = New DirectoryInfo(Cesta)

        For Each subor As FileInfo In lDirInfo.GetFiles("*.xml", SearchOption.TopDirectoryOnly)
            MaImportovat = True

            Mam = SpustitImportObjednavka(pChyba, subor)
            If Mam Then numberOfImports = numberOfImports + 1
        Next

        ' Set only when the loop ran zero times, meaning the directory holds no .xml file.
        If Not MaImportovat Then
            pChyba = "Neexistuje žiadny súbor na import"
            Return False
        End If

        ' The summary uses the Slovak plural forms. For example, 1 import gives the singular text,
        ' 3 give the 2-to-4 form "Importované 3 súbory.", and 7 give "Importovaných 7 súborov."
        ' Zero imports counts as a failure.
        Select Case numberOfImports

            Case 0
                pChyba = "Importovaná objednávka alebo objednávky už existujú."
                Return False
            Case 1
                pChyba = "Importovaný 1 súbor."
            Case 2 To 4
                pChyba = "Importované " & numberOfImports.ToString() & " súbory."
            Case Else
                pChyba = "Importovaných " & numberOfImports.ToString() & " súborov."

        End Select

        Return True
    End Function
    ''' <summary>
    ''' Root of the XmlSerializer mapping for the order files. The root element name and namespace
    ''' must match the file exactly, otherwise Deserialize throws. Attributes are read without a
    ''' namespace, and elements that are not mapped are ignored.
    ''' </summary>
    <XmlRoot("dataPack", Namespace:="http://www.stormware.cz/schema/version_2/data.xsd")>
    Public Class DataPack
        <XmlAttribute("version")>
        Public Property Version As String
        <XmlAttribute("id")>
        Public Property Id As String
        <XmlAttribute("ico")>
        Public Property Ico As String
        <XmlAttribute("key")>
        Public Property Key As String
        <XmlAttribute("programVersion")>
        Public Property ProgramVersion As String
        <XmlAttribute("application")>
        Public Property Application As String
        <XmlAttribute("note")>
        Public Property Note As String

        ''' <summary>
        ''' Every dataPackItem child becomes one entry, and each entry becomes one imported
        ''' document.
        ''' </summary>
        <XmlElement("dataPackItem", Namespace:="http://www.stormware.cz/schema/version_2/data.xsd")>
        Public Property DataPackItems As List(Of DataPackItem)
    End Class

    ''' <summary>
    ''' One pack entry, holding exactly one order.
    ''' </summary>
    Public Class DataPackItem
        <XmlAttribute("version")>
        Public Property Version As String

        <XmlAttribute("id")>
        Public Property Id As String

        <XmlElement("order", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property Order As Order
    End Class

    ''' <summary>
    ''' Splits an order into a header, a list of items and a summary. The summary is deserialized,
    ''' but the import reads only the header and the items.
    ''' </summary>
    Public Class Order
        <XmlElement("orderHeader", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property OrderHeader As OrderHeader

        <XmlElement("orderDetail", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property OrderDetail As OrderDetail

        <XmlElement("orderSummary", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property OrderSummary As OrderSummary
    End Class

    ''' <summary>
    ''' Order header. The date is kept as a string and parsed later with an exact format. Missing
    ''' Boolean elements deserialize as False.
    ''' </summary>
    Public Class OrderHeader
        <XmlElement("orderType", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property OrderType As String

        <XmlElement("number", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property Number As OrderNumber

        <XmlElement("date", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property DateOrder As String

        <XmlElement("text", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property Text As String

        ''' <summary>
        ''' Partner data is read only when myIdentity is absent. Otherwise all customer data comes
        ''' from MyIdentity.
        ''' </summary>
        <XmlElement("partnerIdentity", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property PartnerIdentity As Identity

        <XmlElement("myIdentity", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property MyIdentity As Identity

        <XmlElement("paymentType", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property PaymentType As PaymentType

        <XmlElement("isExecuted", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property IsExecuted As Boolean

        <XmlElement("isDelivered", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property IsDelivered As Boolean

        <XmlElement("note", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property Note As String
    End Class

    Public Class OrderNumber
        <XmlElement("numberRequested", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property NumberRequested As String
    End Class

    Public Class Identity
        <XmlElement("address", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property Address As Address
    End Class

    ''' <summary>
    ''' Address and identification fields. They are all strings, so a missing element leaves the
    ''' property Nothing.
    ''' </summary>
    Public Class Address
        <XmlElement("company", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property Company As String

        <XmlElement("city", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property City As String

        <XmlElement("street", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property Street As String

        <XmlElement("zip", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property Zip As String

        <XmlElement("ico", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property Ico As String

        <XmlElement("dic", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property Dic As String

        <XmlElement("icDph", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property IcDph As String

        <XmlElement("mobilPhone", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property MobilePhone As String

        <XmlElement("email", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property Email As String

        <XmlElement("name", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property Name As String

        <XmlElement("surname", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property Surname As String

    End Class

    Public Class PaymentType
        <XmlElement("ids", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property Ids As String

        <XmlElement("paymentType", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property Type As String
    End Class

    ''' <summary>
    ''' List of the order's items. The import loop walks them in document order.
    ''' </summary>
    Public Class OrderDetail
        <XmlElement("orderItem", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property OrderItems As List(Of OrderItem)
    End Class

    ''' <summary>
    ''' One order line. Code is matched against card catalog numbers, Text drives the line name and
    ''' the metre-length adjustment, and the Currency prices give the VAT percent. Decimal elements
    ''' use the XML number format with a dot separator, and a missing element gives 0.
    ''' </summary>
    Public Class OrderItem
        <XmlElement("text", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property Text As String

        <XmlElement("quantity", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property Quantity As Decimal

        <XmlElement("unit", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property Unit As String

        <XmlElement("price", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property Price As Decimal

        <XmlElement("homeCurrency", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property Currency As HomeCurrency

        <XmlElement("note", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property Note As String

        <XmlElement("code", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property Code As String
    End Class

    Public Class OrderSummary
        <XmlElement("homeCurrency", Namespace:="http://www.stormware.cz/schema/version_2/order.xsd")>
        Public Property HomeCurrency As HomeCurrency
    End Class

    ''' <summary>
    ''' Price block. The import reads only price and priceVAT, and only to work out the VAT percent.
    ''' </summary>
    Public Class HomeCurrency
        <XmlElement("unitPrice", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property unitPrice As Decimal

        <XmlElement("price", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property price As Decimal

        <XmlElement("priceHigh", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property PriceHigh As Decimal

        <XmlElement("priceHighVAT", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property PriceHighVAT As Decimal

        <XmlElement("priceHighSum", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property PriceHighSum As Decimal

        <XmlElement("priceVAT", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property priceVAT As Decimal

        <XmlElement("priceSum", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property priceSum As Decimal
    End Class

    Public Class OrderCurrency
        <XmlElement("unitPrice", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property unitPrice As Decimal

        <XmlElement("price", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property price As Decimal

        <XmlElement("priceVAT", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property priceVAT As Decimal

        <XmlElement("priceSum", Namespace:="http://www.stormware.cz/schema/version_2/type.xsd")>
        Public Property priceSum As Decimal
    End Class

    ''' <summary>
    ''' Imports one file. It deserializes the file, then for each pack item it rejects an already
    ''' imported order number, creates the document, resolves the organization, branch, person and
    ''' addresses, and adds one line per item, plus an extra length line where one applies.
    ''' Everything is committed together at the end. It returns False with a message in pChyba for a
    ''' format error or a duplicate order.
    ''' </summary>
    Private Function SpustitImportObjednavka(ByRef pChyba As String, ByVal pSubor As IO.FileInfo) As Boolean
        Dim ImportovanyDok As tDokladODPFV
        Dim Sklad As tSklad
        Dim pol As tPolOPF
        Dim karta As tKarta

        Dim objednavka As DataPack
        Dim metadata As DataPackItem


        '// Načítanie XML
        Dim kodovanie As Encoding = Encoding.UTF8
        Dim serializer As XmlSerializer = New XmlSerializer(GetType(DataPack))

        ' The file is opened read-only, and both the stream and the reader are disposed before any
        ' data is processed, so the file is not held open during the database work.
        Using stream As FileStream = New FileStream(pSubor.FullName, FileMode.Open, FileAccess.Read)
            Dim lNastavenia As Xml.XmlReaderSettings = New Xml.XmlReaderSettings With {
            .IgnoreWhitespace = True
        }

            ' IgnoreWhitespace drops whitespace-only nodes between elements before the serializer
            ' sees them.
            Using lCitac As Xml.XmlReader = Xml.XmlReader.Create(stream, lNastavenia)
                '// Deserializing XML to object
                objednavka = TryCast(serializer.Deserialize(lCitac), DataPack)
            End Using
        End Using
        '// Kontrola XML
        If objednavka?.DataPackItems Is Nothing Then
            ' Covers both a root that did not map to DataPack and a pack whose item list is
            ' Nothing.
            pChyba = "Chybný XML formát."
            Return False
        End If


        For Each metadata In objednavka.DataPackItems
            ' Looks for an existing document with the same VS_OBJ. The first duplicate ends the
            ' whole file with False and skips the commit at the end.
            ImportovanyDok = Uow.FindObject(Of tDokladODPFV)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "VS_OBJ"), metadata.Order.OrderHeader.Number.NumberRequested))
            If Not ImportovanyDok Is Nothing Then
                pChyba = $"Objednávka č. {metadata.Order.OrderHeader.Number.NumberRequested} už existuje."
                Return False
            End If
            'ak import existuje vychadzame jak je to doporucene v helpe xstorm.
            'pokud chcete import z téhož krámu opakoval , každý import musí mít vlastní VS.

            'Zaciname nove uctovanie - nova cast
            'Vygeneruj prevadzku, ak predtym neexistuje

            Dim sklad0no As tHS

            sklad0no = Nothing

            Dim street As String
            Dim city As String
            Dim postcode As String
            Dim country As String


            ' Street, city and zip are taken from MyIdentity only when it has an address.
            ' Otherwise they stay Nothing, and the billing-address step falls back to the
            ' organization's current billing address.
            If Not metadata.Order.OrderHeader.MyIdentity.Address Is Nothing Then
                street = metadata.Order.OrderHeader.MyIdentity.Address.Street
                city = metadata.Order.OrderHeader.MyIdentity.Address.City
                postcode = metadata.Order.OrderHeader.MyIdentity.Address.Zip
            End If


            ImportovanyDok = New tDokladODPFV(Uow)
            ImportovanyDok.VS_OBJ = metadata.Order.OrderHeader.Number.NumberRequested


            ' Marks the new document as an order and records its source as this XML import.
            ImportovanyDok.OBJ = True
            ImportovanyDok.Zdroj = eZdrojOBJD.e100_IneXML
            ImportovanyDok.ICDPH = metadata.Order.OrderHeader.MyIdentity.Address.IcDph
            ' The date must be exactly a four-digit year, two-digit month and two-digit day
            ' separated by hyphens. Any other text makes ParseExact throw, which aborts the file
            ' before the commit.
            If metadata.Order.OrderHeader.DateOrder.IsNotEmpty Then ImportovanyDok.Datum = DateTime.ParseExact(metadata.Order.OrderHeader.DateOrder, "yyyy-MM-dd", Nothing)

            ' The organization must be resolved first, because the ICDPH fallback, the branch, the
            ' person and the billing address all depend on it.
            ImportovanyDok.Organizacia = SpustitImportObjednavkaVratOrganizaciu(metadata)
            If ImportovanyDok.ICDPH.IsEmpty AndAlso ImportovanyDok.Organizacia IsNot Nothing Then ImportovanyDok.ICDPH = ImportovanyDok.Organizacia.ICDPH
            ' EditValue holds a tDokladTyp from the lookup's own unit of work. The type is looked
            ' up again by Kod in Uow so that the document references an object from its own
            ' session.
            Dim TypDokladu As tDokladTyp = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp)

            ImportovanyDok.Typ = Uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), TypDokladu.Kod))
            ImportovanyDok.Prevadzka = SpustitImportObjednavkaVratPrevadzku(metadata, ImportovanyDok.Organizacia)

            ' A person is created or reused only when a surname element exists. It is attached to
            ' the organization, not to the branch.
            If Not metadata.Order.OrderHeader.MyIdentity.Address.Surname Is Nothing Then
                ImportovanyDok.Osoba = SpustitImportObjednavkaVratOsobu(ImportovanyDok.Organizacia, metadata.Order.OrderHeader.MyIdentity.Address.Name, metadata.Order.OrderHeader.MyIdentity.Address.Surname)
            End If

            ImportovanyDok.FakturacnaAdresa = SpustitImportObjednavkaVratFaktAdresu(ImportovanyDok.Organizacia, street, city, postcode, country)

            'dorucovacia adresa sa vyzaduje metodou specifikovat uz v tomto kroku.
            If ImportovanyDok.Prevadzka IsNot Nothing Then ImportovanyDok.AdresaDorucenia = ImportovanyDok.Prevadzka.FakturacnaAdresa
            If ImportovanyDok.Prevadzka Is Nothing Then ImportovanyDok.AdresaDorucenia = ImportovanyDok.FakturacnaAdresa

            ' The warehouse is found by the lookup's displayed text, which is the Cislo display
            ' member bound in InitValues.
            Sklad = Uow.FindObject(Of tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), BLookUpEditSklad.Text))

            For Each i In metadata.Order.OrderDetail.OrderItems

                ' Card lookup, first attempt: a card in the chosen warehouse whose catalog
                ' KatalogoveCislo equals the item code.
                karta = Uow.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)",
                    "Katalog", "KatalogoveCislo", "Sklad", "Cislo"), i.Code, Sklad.Cislo))


                If karta Is Nothing Then
                    ' Second attempt: the catalog's own Cislo equals the item code, in the same
                    ' warehouse.
                    karta = Uow.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)",
                              "Katalog", "Cislo", "Sklad", "Cislo"), i.Code, Sklad.Cislo))
                End If

                If karta Is Nothing Then
                    ' Last attempt: the warehouse's card whose catalog Cislo is ".". If even that
                    ' does not exist, the item is skipped without any message.
                    karta = Uow.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0}.{1} = ?) And ({2}.{3} = ?)",
                              "Sklad", "Cislo", "Katalog", "Cislo"), Sklad.Cislo, "."))
                    If karta Is Nothing Then Continue For
                End If

                ' A non-empty SkupinovaOid switches both the naming rule and the extra length line
                ' below.
                Dim pobjGuid = karta.Katalog.SkupinovaOid
                pol = New tPolOPF(Uow)
                pol.SetDokladFenrevel(ImportovanyDok)
                pol.SkladKarta = karta
                ' The ordered quantity is written to both quantity fields.
                pol.Vydaj = i.Quantity
                pol.Vydaj_mj = i.Quantity
                ' The unit comes from the catalog. Only if the catalog has none is it looked up by
                ' the item's unit code.
                pol.MJ = karta.Katalog.MJ

                If pol.MJ Is Nothing Then
                    pol.MJ = Uow.FindObject(Of tMJ)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = ?)", "Kod"), i.Unit))
                End If

                ' Naming rule. With item text, the card's NazovPLU is used when SkupinovaOid is
                ' set, and otherwise the text itself. Without item text, the "." fallback card
                ' takes the item code so the line stays identifiable, and any other card takes its
                ' catalog name.
                If Not i.Text.IsEmpty Then
                    If Not pobjGuid.IsEmpty Then
                        pol.Nazov = karta.NazovPLU
                    Else
                        pol.Nazov = i.Text
                    End If
                Else
                    If pol.SkladKarta.Katalog.Cislo = "." Then
                        pol.Nazov = i.Code
                    Else
                        pol.Nazov = pol.SkladKarta.Katalog.Nazov
                    End If

                End If
                If Not i.Note.IsEmpty Then
                    ' The plain-text note is converted to RTF before being stored.
                    pol.Poznamka = Retazce.Text2Rtf(i.Note)
                End If
                ' The VAT percent is priceVAT divided by one hundredth of price. For example,
                ' 12.50 and 2.50 give 2.50 / 0.125 = 20, so the rate with Percento 20 is looked
                ' up. Math.Round on a Decimal rounds halves to even, so 2.5 becomes 2. When either
                ' price is 0 the rate is not set here. When no rate with that percent exists, the
                ' catalog's rate is used.
                If i.Currency.price <> 0 AndAlso i.Currency.priceVAT <> 0 Then
                    Dim prosadbPerc As Integer = Convert.ToInt32(Math.Round(i.Currency.priceVAT / (i.Currency.price / 100)))
                    pol.DphSadzba = Uow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} =?", "Percento"), prosadbPerc))


                    If pol.DphSadzba Is Nothing Then
                        pol.DphSadzba = pol.SkladKarta.Katalog.DphSadzba
                    End If
                End If

                ' Lengths in metres are read from the item text and from the card's NazovPLU, and
                ' the difference is rounded up. For example, text "3,5 m" and name "2 m" give 1.5,
                ' which rounds to 2, so a second line with quantity 2 is added. A difference of
                ' -0.5 rounds to 0 and adds nothing, while -1.5 rounds to -1 and adds a line with
                ' -1.
                If Not pobjGuid.IsEmpty Then
                    Dim skutocneMnozstvoNazov As Double = ExtractLengthAsDouble(karta.NazovPLU)
                    Dim skutocneMnozstvo As Double = ExtractLengthAsDouble(i.Text)
                    Dim pocetMetrov As Double = skutocneMnozstvo - skutocneMnozstvoNazov
                    'Pokial vzniklo rozdielne mnozstvo, popisuje pocet metrov z dekoracnych listov abej bola spravna spotreba po PDS

                    Dim intVecsieMnozstvo As Integer = CInt(Math.Ceiling(pocetMetrov))
                    If intVecsieMnozstvo <> 0 Then
                        'Vkladaj samostatne PLU avbak s mnożstvom  +-

                        pol = New tPolOPF(Uow)
                        pol.SetDokladFenrevel(ImportovanyDok)
                        ' The extra line uses the card whose catalog is the group's SkupinovaOid,
                        ' in the same warehouse as the matched card. Only Vydaj is set on this
                        ' line.
                        pol.SkladKarta = Uow.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ?", "Katalog", "Sklad"), karta.Katalog.SkupinovaOid, karta.Sklad))
                        pol.Vydaj = intVecsieMnozstvo
                        If pol.MJ Is Nothing Then
                            pol.MJ = Uow.FindObject(Of tMJ)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = ?)", "Kod"), i.Unit))
                        End If

                        If Not i.Text.IsEmpty Then
                            ' Inside this branch SkupinovaOid is always non-empty, so a line with
                            ' item text always takes the group card's NazovPLU.
                            If Not pobjGuid.IsEmpty Then
                                pol.Nazov = pol.SkladKarta.NazovPLU
                            Else
                                pol.Nazov = i.Text
                            End If
                        Else
                            If pol.SkladKarta.Katalog.Cislo = "." Then
                                pol.Nazov = i.Code
                            Else
                                pol.Nazov = pol.SkladKarta.Katalog.Nazov
                            End If

                        End If
                        If Not i.Note.IsEmpty Then
                            pol.Poznamka = Retazce.Text2Rtf(i.Note)
                        End If
                        If i.Currency.price <> 0 AndAlso i.Currency.priceVAT <> 0 Then
                            Dim prosadbPerc As Integer = Convert.ToInt32(Math.Round(i.Currency.priceVAT / (i.Currency.price / 100)))
                            pol.DphSadzba = Uow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} =?", "Percento"), prosadbPerc))


                            If pol.DphSadzba Is Nothing Then
                                pol.DphSadzba = pol.SkladKarta.Katalog.DphSadzba
                            End If
                        End If

                    End If

                End If
            Next
        Next
        ' A single commit saves every document, line and master record created for all items of
        ' this file.
        Uow.CommitChanges()

        Return True
    End Function
    ''' <summary>
    ''' Returns the first metre length found in the text, or 0 when there is none. The pattern needs
    ''' digits, an optional comma decimal part, at most one whitespace character, and then an m in
    ''' either case. For example, "2,5 m" gives 2.5. "120mm" gives 120 because only the first m is
    ''' needed, and "1.5m" gives 5 because a dot is not part of the number. A Nothing input makes
    ''' Regex.Match throw.
    ''' </summary>
    Private Function ExtractLengthAsDouble(input As String) As Double
        Dim pattern As String = "\d+(,\d+)?\s?m" ' Matches numbers with optional comma (European format) — e.g., "1,5m", "3m"
        Dim zhoda = Regex.Match(input, pattern, RegexOptions.IgnoreCase)

        If zhoda.Success Then
            ' Remove ' m', replace ',' with '.', then parse as Double
            Dim numberOnly As String = zhoda.Value.ToLower().Replace("m", "").Trim().Replace(",", ".")
            Return Convert.ToDouble(numberOnly, CultureInfo.InvariantCulture)
        End If

        ' If no match found, return 0
        Return 0
    End Function
    ''' <summary>
    ''' Resolves the branch of the organization from MyIdentity. The lookup order is by IdPrevadzky
    ''' equal to the ICO, then by Nazov equal to the company name, both limited to this
    ''' organization, and only then a new branch. It returns Nothing when there is no organization,
    ''' or when ICO, company, street and city are all empty.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratPrevadzku(pOrder As DataPackItem, pOrganizacia As tOrganizacia) As tPrevadzka
        Dim km As Identity = pOrder.Order.OrderHeader.MyIdentity
        If pOrganizacia Is Nothing Then Return Nothing


        Dim lPrevadzka As tPrevadzka = Nothing

        Dim ICO As String
        If km IsNot Nothing Then
            ICO = km.Address.Ico

            If ICO.IsEmpty And km.Address.Company.IsEmpty And km.Address.Street.IsEmpty And km.Address.City.IsEmpty Then
                Return Nothing
            End If
        Else
            ICO = km.Address.Ico
            If ICO.IsEmpty Then
                Return Nothing
            End If
        End If


        If ICO.IsNotEmpty Then
            lPrevadzka = Uow.FindObject(Of tPrevadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? and Organizacia.Oid = ?", "IdPrevadzky"), ICO, pOrganizacia.Oid))
        End If

        If km IsNot Nothing Then

            If lPrevadzka Is Nothing AndAlso km.Address.Company.IsNotEmpty Then
                lPrevadzka = Uow.FindObject(Of tPrevadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? and Organizacia.Oid = ?", "Nazov"), km.Address.Company, pOrganizacia.Oid))
            End If
            If lPrevadzka Is Nothing Then
                lPrevadzka = SpustitImportObjednavkaVratPrevadzkuNovu(km, pOrganizacia)
            End If


            ' Every branch that is found or created gets its billing address from the MyIdentity
            ' address. If street, city and zip are all empty, this simply assigns the branch's
            ' existing billing address back to it.
            lPrevadzka.FakturacnaAdresa = SpustitImportObjednavkaVratFaktAdresu(lPrevadzka, km.Address.Street, km.Address.City, km.Address.Zip, "")
        Else
            If lPrevadzka Is Nothing Then
                lPrevadzka = SpustitImportObjednavkaVratPrevadzkuNovu(ICO, pOrganizacia)
            End If

        End If


        Return lPrevadzka
    End Function
    Private Function SpustitImportObjednavkaVratOsobu(pPrevadzka As tPrevadzka, pMeno As String, pPriezvisko As String) As tOsoba
        Dim lPriezvisko As String = pPriezvisko
        If lPriezvisko.IsEmpty Then Return Nothing

        Dim lOsoba As tOsoba = pPrevadzka.Osoby.OfType(Of tOsoba)().Where(Function(oso As tOsoba) oso.Priezvisko = lPriezvisko).FirstOrDefault
        If lOsoba Is Nothing Then
            lOsoba = SpustitImportObjednavkaVratOsobuNovu(pMeno, lPriezvisko)
            pPrevadzka.Osoby.Add(lOsoba)
        End If
        Return lOsoba
    End Function

    ''' <summary>
    ''' Reuses the organization's first person whose surname matches, ignoring case and ignoring the
    ''' first name. Otherwise it creates a new person and adds it to the organization's Osoby.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOsobu(pOrganizacia As tOrganizacia, pMeno As String, pPriezvisko As String) As tOsoba
        Dim lPriezvisko As String = pPriezvisko


        Dim lOsoba As tOsoba = pOrganizacia.Osoby.OfType(Of tOsoba)().Where(Function(oso As tOsoba) oso.Priezvisko = lPriezvisko).FirstOrDefault
        If lOsoba Is Nothing Then
            lOsoba = SpustitImportObjednavkaVratOsobuNovu(pMeno, lPriezvisko)
            pOrganizacia.Osoby.Add(lOsoba)
        End If
        Return lOsoba
    End Function
    ''' <summary>
    ''' Creates a person in Uow only. The caller is responsible for adding it to an owner's
    ''' collection.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOsobuNovu(pMeno As String, pPriezvisko As String) As tOsoba
        Dim lOsoba As New tOsoba(Uow)
        lOsoba.Meno = pMeno
        lOsoba.Priezvisko = pPriezvisko
        Return lOsoba
    End Function
    ''' <summary>
    ''' Creates a branch under the organization. IdPrevadzky is the ICO, or the company name when
    ''' there is no ICO, so a later import can find the branch again through either of the two
    ''' lookups in SpustitImportObjednavkaVratPrevadzku.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratPrevadzkuNovu(pPREVADZKA As Identity, pOrganizacia As tOrganizacia) As tPrevadzka
        Dim lPrevadzka As New tPrevadzka(Uow)
        lPrevadzka.Organizacia = pOrganizacia
        If pPREVADZKA.Address.Ico.IsEmpty Then
            lPrevadzka.IdPrevadzky = pPREVADZKA.Address.Company
        Else
            lPrevadzka.IdPrevadzky = pPREVADZKA.Address.Ico
        End If
        lPrevadzka.Nazov = pPREVADZKA.Address.Company
        Return lPrevadzka
    End Function
    ''' <summary>
    ''' Creates a branch that has only an ICO, using it as both the identifier and the name.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratPrevadzkuNovu(ICO As String, pOrganizacia As tOrganizacia) As tPrevadzka
        Dim lPrevadzka As New tPrevadzka(Uow)
        lPrevadzka.Organizacia = pOrganizacia
        lPrevadzka.IdPrevadzky = ICO
        lPrevadzka.Nazov = ICO
        Return lPrevadzka
    End Function

    ''' <summary>
    ''' Works for any tOrganizaciaBase, so it serves both organizations and branches through the
    ''' "Adresy" member. When street, city and zip are all empty, it returns the current billing
    ''' address. Otherwise it reuses an address with an identical street, city and zip; VB treats
    ''' Nothing and "" as equal here, and case is ignored. If none matches, a new address is added,
    ''' and it becomes the billing address only if none exists yet.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratFaktAdresu(pOrganizacia As tOrganizaciaBase, pUlica As String, pMesto As String, pPSC As String, pStat As String) As tAdresa
        Dim lUlica As String = pUlica
        Dim lMesto As String = pMesto
        Dim lPSC As String = pPSC

        If lUlica.IsEmpty And lMesto.IsEmpty And lPSC.IsEmpty Then
            Return pOrganizacia.FakturacnaAdresa
        End If

        Dim lAdresa As tAdresa = DirectCast(pOrganizacia.GetMemberValue("Adresy"), XPCollectionSun).OfType(Of tAdresa)().Where(Function(adr As tAdresa) adr.Ulica = lUlica And adr.Mesto = lMesto And adr.PSC = lPSC).FirstOrDefault
        If lAdresa Is Nothing Then
            lAdresa = SpustitImportObjednavkaVratAdresuNovu(lUlica, lMesto, lPSC, pStat)
            DirectCast(pOrganizacia.GetMemberValue("Adresy"), XPCollectionSun).Add(lAdresa)
            If pOrganizacia.FakturacnaAdresa Is Nothing Then pOrganizacia.FakturacnaAdresa = lAdresa
        End If
        Return lAdresa
    End Function
    Private Function SpustitImportObjednavkaVratAdresuNovu(pUlica As String, pMesto As String, pPSC As String, pStat As String) As tAdresa
        Dim lAdresa As New tAdresa(Uow)
        lAdresa.Ulica = pUlica
        lAdresa.Mesto = pMesto
        lAdresa.PSC = pPSC
        ' The country is looked up by the Stat field equal to pStat. When no match exists, Stat
        ' stays Nothing.
        lAdresa.Stat = Uow.FindObject(Of tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Stat"), pStat))

        Return lAdresa
    End Function

    ''' <summary>
    ''' Resolves the customer organization. Identifiers come from MyIdentity, or from
    ''' PartnerIdentity when MyIdentity is absent. The organization is searched by ICDPH, then by
    ''' ICO, then by Nazov equal to DIC0 (which holds the IcDph value). If none is found, a new one
    ''' is created. The non-empty contacts are then attached to the organization.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOrganizaciu(pOrder As DataPackItem) As tOrganizacia
        Dim lOrganizacia As tOrganizacia = Nothing
        Dim DIC0 As String
        Dim ICO0 As String
        Dim ICDPH0 As String
        Dim TEL1 As String
        Dim TEL2 As String
        Dim EMAIL1 As String
        Dim EMAIL2 As String
        Dim MOB As String
        Dim TEL3 As String

        Dim km As Identity = pOrder.Order.OrderHeader.MyIdentity
        ' In this branch only ICDPH, ICO, DIC0 and EMAIL1 are read, so the phone and second-email
        ' variables are not assigned and no contacts other than the email are added.
        If km IsNot Nothing Then
            ICDPH0 = km.Address.IcDph
            ICO0 = km.Address.Ico
            DIC0 = km.Address.IcDph
            EMAIL1 = km.Address.Email
        Else
            ICDPH0 = pOrder.Order.OrderHeader.PartnerIdentity.Address.IcDph
            ICO0 = pOrder.Order.OrderHeader.PartnerIdentity.Address.Ico
            DIC0 = pOrder.Order.OrderHeader.PartnerIdentity.Address.IcDph
            EMAIL1 = pOrder.Order.OrderHeader.PartnerIdentity.Address.Email
            TEL1 = ""
            TEL2 = ""
            EMAIL2 = ""
            MOB = pOrder.Order.OrderHeader.PartnerIdentity.Address.MobilePhone
            TEL3 = ""
        End If


        If ICDPH0.IsNotEmpty Then
            lOrganizacia = Uow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "ICDPH"), ICDPH0))
        End If
        If lOrganizacia Is Nothing AndAlso ICO0.IsNotEmpty Then
            lOrganizacia = Uow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "ICO"), ICO0))
        End If
        If lOrganizacia Is Nothing AndAlso DIC0.IsNotEmpty Then
            lOrganizacia = Uow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Nazov"), DIC0))

            ' An organization that was found by name is discarded when one of its emails matches
            ' the imported email, and a new organization is created in its place.
            If ZhodujeSaMail(lOrganizacia, EMAIL1) Then
                lOrganizacia = Nothing 'vzrat null a vytvor novu. 
            End If
        End If

        If lOrganizacia Is Nothing Then
            If km IsNot Nothing Then
                lOrganizacia = SpustitImportObjednavkaVratOrganizaciuNovu(km)
            Else
                lOrganizacia = SpustitImportObjednavkaVratOrganizaciuNovu(pOrder)
            End If

        End If

        ' Each non-empty value is added as a contact of its type unless the same type and value
        ' already exist. The returned contact is not used.
        If TEL1.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(lOrganizacia, TEL1, eTypCisla.Telefon)
        If TEL2.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(lOrganizacia, TEL2, eTypCisla.Telefon)

        If EMAIL1.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(lOrganizacia, EMAIL1, eTypCisla.Email)
        If EMAIL2.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(lOrganizacia, EMAIL2, eTypCisla.Email)

        If MOB.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(lOrganizacia, MOB, eTypCisla.Mobil)
        If TEL3.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(lOrganizacia, TEL3, eTypCisla.Mobil)

        Return lOrganizacia
    End Function
    ''' <summary>
    ''' Searches the "KomunikacnyZoznam" member for a contact with the same type and value, ignoring
    ''' case because of Option Compare Text. If none is found, a new contact is added to that
    ''' collection. Because the parameter is tOrganizaciaBase, it works for any owner that has that
    ''' member.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratKontakt(pOrganizacia As tOrganizaciaBase, pKontakt As String, pTyp As eTypCisla) As tKomunikacneCislo
        Dim lKontakt As tKomunikacneCislo = Nothing

        For Each kom As tKomunikacneCislo In DirectCast(pOrganizacia.GetMemberValue("KomunikacnyZoznam"), XPCollectionSun)
            If kom.TypCisla IsNot Nothing AndAlso kom.TypCisla.TypID = pTyp AndAlso kom.Cislo = pKontakt Then
                lKontakt = kom
                Exit For
            End If
        Next

        If lKontakt Is Nothing Then
            lKontakt = SpustitImportObjednavkaVratKontaktNovy(pKontakt, pTyp)
            DirectCast(pOrganizacia.GetMemberValue("KomunikacnyZoznam"), XPCollectionSun).Add(lKontakt)
        End If

        Return lKontakt
    End Function
    Private Function SpustitImportObjednavkaVratKontaktNovy(pKontakt As String, pTyp As eTypCisla) As tKomunikacneCislo
        Dim lKontakt As New tKomunikacneCislo(Uow)
        lKontakt.Cislo = pKontakt
        ' The contact type is found by TypID equal to the numeric value of the enum.
        lKontakt.TypCisla = Uow.FindObject(Of tTypCisla)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "TypID"), pTyp))
        Return lKontakt
    End Function

    'Overovanie korektnosti. Hlavne aby sa tu prenosom do ucto neznehodnotili cudzie nevinne hodnoty.
    Private Function ZhodujeSaMail(vrat As tOrganizacia, mail1 As String) As Boolean

        If vrat Is Nothing Then Return False
        If mail1.IsEmpty Then Return False


        ' Prechádzanie e-mailov
        For Each Email As tKomunikacneCislo In vrat.Maily
            If Email.Cislo?.Trim().ToLower() = mail1.Trim().ToLower() Then
                Return True
            End If
        Next

        ' Ak sa žiadny e-mail nezhoduje
        Return False
    End Function

    ''' <summary>
    ''' Creates an organization from an identity's address. DIC is the IcDph without its first two
    ''' characters, so "XX12345" gives "12345" and a two-character IcDph gives an empty DIC.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOrganizaciuNovu(pOdberatel As Identity) As tOrganizacia
        Dim lOrganizacia As New tOrganizacia(Uow)
        lOrganizacia.Nazov = pOdberatel.Address.Company
        lOrganizacia.ICO = pOdberatel.Address.Ico
        lOrganizacia.ICDPH = pOdberatel.Address.IcDph
        If pOdberatel.Address.IcDph IsNot Nothing AndAlso pOdberatel.Address.IcDph.Length >= 2 Then
            lOrganizacia.DIC = pOdberatel.Address.IcDph.Substring(2)
        End If

        ' When the Kaktus setting is on, an organization whose legal form is Fyzicka is switched
        ' to Podnikatel.
        If Uow.AplikaciaData.SpolocneAppData.Kaktus AndAlso lOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzicka Then lOrganizacia.PravnySubjekt = EnumPravnySubjekt.Podnikatel
        Return lOrganizacia
    End Function

    ''' <summary>
    ''' Creates an organization from the pack item's MyIdentity address. Unlike the Identity
    ''' overload, it takes DIC directly from the Dic element.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOrganizaciuNovu(pOdberatel As DataPackItem) As tOrganizacia
        Dim lOrganizacia As New tOrganizacia(Uow)
        lOrganizacia.Nazov = pOdberatel.Order.OrderHeader.MyIdentity.Address.Company
        lOrganizacia.ICO = pOdberatel.Order.OrderHeader.MyIdentity.Address.Ico
        lOrganizacia.ICDPH = pOdberatel.Order.OrderHeader.MyIdentity.Address.IcDph
        lOrganizacia.DIC = pOdberatel.Order.OrderHeader.MyIdentity.Address.Dic
        Return lOrganizacia

    End Function


    ''' <summary>
    ''' Opens a folder browser that starts at the current directory text and writes the chosen path
    ''' back only when the user confirms with OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim lFBD As New FolderBrowserDialog
        lFBD.RootFolder = System.Environment.SpecialFolder.MyComputer
        lFBD.ShowNewFolderButton = True
        lFBD.Description = "Adresár pre import"
        lFBD.SelectedPath = BButtonEditAdresar.Text

        If lFBD.ShowDialog = Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = lFBD.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Runs the import after validation. On success it shows the summary and closes the form. On
    ''' failure it shows the message and keeps the form open so the inputs can be corrected.
    ''' Exceptions from the import are not caught here.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim Chyba As String = String.Empty

        If Not Validator() Then Exit Sub


        If SpustitImportObjednavky(BButtonEditAdresar.Text, Chyba) = True Then
            Info.Oznam(Chyba)
            Me.Close()
        Else
            Info.Zakaz(Chyba)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick a single .txt file and shows only its name in the editor. The initial
    ''' folder is the import directory, or Documents when that is empty.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim stream As IO.Stream
        Dim lOFD As New OpenFileDialog
        Dim lNazov As String
        Dim lCesta As String
        Dim pocetSuborov As Integer

        If BButtonEditAdresar.Text <> "" Then
            lCesta = BButtonEditAdresar.Text
        Else
            lCesta = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        lOFD.InitialDirectory = lCesta
        lOFD.Filter = "TXT súbor (*.txt)|*.txt"
        lOFD.FilterIndex = 1
        lOFD.RestoreDirectory = True
        lOFD.Multiselect = False

        'Show the dialog.
        If lOFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim lFile As FileInfo = Nothing
            ' Multiselect is off, so a confirmed dialog always returns exactly one name and only
            ' Case 1 can apply.
            pocetSuborov = lOFD.FileNames.Length
            Select Case pocetSuborov
                Case 1
                    'Ak je iba jeden subor.
                    Try
                        ' The file is opened only to check that it can be read. The stream is
                        ' closed right away, and any failure, such as a file locked by another
                        ' process, leads to the message below.
                        stream = lOFD.OpenFile()
                    Catch

                        stream = Nothing
                    End Try

                    If Not (stream Is Nothing) Then
                        lNazov = lOFD.FileName
                        lFile = New FileInfo(lNazov)
                        BButtonEditSubor.Text = lFile.Name
                        stream.Close()
                        stream.Dispose()
                    Else
                        MsgBox("Súbor má niekto otvorený ...")
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same selection and open check as BButtonEditSubor_ButtonClick, but the chosen name is
    ''' written to BButtonEditSuborPol.
    ''' </summary>
    Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick
        Dim stream As IO.Stream
        Dim lOFD As New OpenFileDialog
        Dim lNazov As String
        Dim lCesta As String
        Dim pocetSuborov As Integer

        If BButtonEditAdresar.Text <> "" Then
            lCesta = BButtonEditAdresar.Text
        Else
            lCesta = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        lOFD.InitialDirectory = lCesta
        lOFD.Filter = "TXT súbor (*.txt)|*.txt"
        lOFD.FilterIndex = 1
        lOFD.RestoreDirectory = True
        lOFD.Multiselect = False

        'Show the dialog.
        If lOFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim lFile As FileInfo = Nothing
            pocetSuborov = lOFD.FileNames.Length
            Select Case pocetSuborov
                Case 1
                    'Ak je iba jeden subor.
                    Try
                        stream = lOFD.OpenFile()
                    Catch

                        stream = Nothing
                    End Try

                    If Not (stream Is Nothing) Then
                        lNazov = lOFD.FileName
                        lFile = New FileInfo(lNazov)
                        BButtonEditSuborPol.Text = lFile.Name
                        stream.Close()
                        stream.Dispose()
                    Else
                        MsgBox("Súbor má niekto otvorený ...")
                    End If
            End Select
        End If
    End Sub
End Class
End Namespace
