' Writes purchase orders out as XML files in two layouts. One method puts every given order into a
' single document of order and line elements. The other writes one file per order in the openTrans
' 2.1 ORDER layout, using the BMEcat namespace. Both build an in-memory XDocument from VB XML
' literals and then stream it through an XmlWriter to a file under the given folder. Each order is
' cast to several document types along the way, so every item must be an instance of all of them,
' or the cast throws.
Imports System.IO
Imports System.Xml
Imports System.Xml.Linq
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Module ExportToXmlExtensions
    ''' <summary>
    ''' Each order becomes one objednavka element with its order number as id. Each of its positions
    ''' becomes a riadok_obj element, with the catalogue number as produkt and the ordered quantity
    ''' as mnozstvo. The positions are cast to tPolOPF as the query runs.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension> Public Sub ExportToHydrosXml(items As IEnumerable(Of tDokladOVPFD), pathName As String)
        ' The declaration gives version 1.0 and UTF-8, with no standalone flag.
        Dim xDocument = New XDocument(New XDeclaration("1.0", "utf-8", Nothing))
        ' The embedded queries run while the root element is being built, so a failing cast
        ' surfaces here, before any file is created.
        xDocument.Add(
            <objednavky>
                <%= From item In items
                    Select <objednavka id=<%= CType(item, tDokladOPF).CisloOBJ %>>
                               <%= From p As tPolOPF In CType(item, tDokladOPF).Polozky
                                   Select <riadok_obj produkt=<%= p.Katalog.KatalogoveCislo %> mnozstvo=<%= p.Objednane %>/>
                               %></objednavka>
                %>
            </objednavky>)

        ' Count and First enumerate items again, on top of the pass made while building the
        ' document. Exactly one order gives a name that carries its order number, for example
        ' order 4711 gives "Hydrosov_4711.xml". Zero or several orders share the fixed name, and
        ' zero orders still produces a file with an empty root.
        Dim filename = If(items.Count = 1, $"Hydrosov_{items.First.CisloOBJ}.xml", "Hydrosov.xml")
        ' XmlWriter.Create with a path replaces any existing file of that name. Disposing the
        ' writer at End Using flushes and closes the file.
        Using writer = XmlWriter.Create(Path.Combine(pathName, filename))
            xDocument.WriteTo(writer)
        End Using
    End Sub

    ''' <summary>
    ''' vlastnaOrganizacia is always written as the buyer party and each order's Organizacia as the
    ''' supplier party. A delivery party is added only when the order has a Prevadzka. Every address
    ''' field falls back to an empty string when the address or that field is Nothing.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension> Public Sub ExportToEDIXML(items As IEnumerable(Of tDokladOVPFD), pathName As String, vlastnaOrganizacia As tOrganizacia)
        ' Each order gets its own document and file, so a failure partway leaves the files already
        ' written for earlier orders.
        For Each o In items
            ' This flag decides whether the third PARTY element is emitted. When it is False, the
            ' embedded If yields Nothing, and the XML literal adds no content for it.
            Dim isPrevodka = (o.Prevadzka IsNot Nothing)
            ' A new document per iteration keeps orders from sharing content.
            Dim xDocument = New XDocument(New XDeclaration("1.0", "utf-8", Nothing))

            ' GENERATION_DATE comes from the clock, ORDER_DATE from the document's Datum, and both
            ' delivery dates are today. The nested PARTY and ORDER_ITEM literals declare the
            ' bmecat prefix again because each embedded literal is a separate expression that must
            ' declare the prefixes it uses. Zip pairs each position with a number from Range
            ' starting at 1, which gives 1-based LINE_ITEM_ID values: three positions yield 1, 2
            ' and 3. Zip stops at the shorter sequence, and ToArray fixes the items before they
            ' are added. TOTAL_ITEM_NUM is taken from Pocet, not counted from the emitted lines.
            xDocument.Add(
                <ORDER xmlns="http://www.opentrans.org/XMLSchema/2.1" xmlns:bmecat="http://www.bmecat.org/bmecat/"
                    type="standard"
                    version="2.1">
                    <ORDER_HEADER>
                        <CONTROL_INFO>
                            <GENERATOR_INFO>Ecosun</GENERATOR_INFO>
                            <GENERATION_DATE><%= Date.Now.ToString("yyyy-MM-dd") %></GENERATION_DATE>
                        </CONTROL_INFO>
                        <ORDER_INFO>
                            <ORDER_ID><%= CType(o, tDokladOPF).CisloOBJ %></ORDER_ID>
                            <ORDER_DATE><%= CType(o, tDokladFenrevelShop).Datum.ToString("yyyy-MM-dd") %></ORDER_DATE>
                            <DELIVERY_DATE>
                                <DELIVERY_START_DATE><%= Today().ToString("yyyy-MM-dd") %></DELIVERY_START_DATE>
                                <DELIVERY_END_DATE><%= Today().ToString("yyyy-MM-dd") %></DELIVERY_END_DATE>
                            </DELIVERY_DATE>
                            <PARTIES>
                                <PARTY>
                                    <bmecat:PARTY_ID type="iln"><%= vlastnaOrganizacia.EAN %></bmecat:PARTY_ID>
                                    <bmecat:PARTY_ID type="buyer_specific"><%= vlastnaOrganizacia.EDIFakturacneMiesto %></bmecat:PARTY_ID>
                                    <PARTY_ROLE>buyer</PARTY_ROLE>
                                    <ADDRESS>
                                        <bmecat:NAME><%= vlastnaOrganizacia.Nazov %></bmecat:NAME>
                                        <bmecat:NAME2/>
                                        <bmecat:NAME3/>
                                        <bmecat:STREET><%= If(vlastnaOrganizacia.FakturacnaAdresa IsNot Nothing AndAlso vlastnaOrganizacia.FakturacnaAdresa.Ulica IsNot Nothing, vlastnaOrganizacia.FakturacnaAdresa.Ulica, "") %></bmecat:STREET>
                                        <bmecat:ZIP><%= If(vlastnaOrganizacia.FakturacnaAdresa IsNot Nothing AndAlso vlastnaOrganizacia.FakturacnaAdresa.PSC IsNot Nothing, vlastnaOrganizacia.FakturacnaAdresa.PSC, "") %></bmecat:ZIP>
                                        <bmecat:CITY><%= If(vlastnaOrganizacia.FakturacnaAdresa IsNot Nothing AndAlso vlastnaOrganizacia.FakturacnaAdresa.Mesto IsNot Nothing, vlastnaOrganizacia.FakturacnaAdresa.Mesto, "") %></bmecat:CITY>
                                        <bmecat:COUNTRY_CODED><%= If(vlastnaOrganizacia.FakturacnaAdresa IsNot Nothing AndAlso vlastnaOrganizacia.FakturacnaAdresa.Stat IsNot Nothing, vlastnaOrganizacia.FakturacnaAdresa.Stat.Skratka2, "") %></bmecat:COUNTRY_CODED>
                                    </ADDRESS>
                                </PARTY>
                                <PARTY>
                                    <bmecat:PARTY_ID type="iln"><%= CType(o, tDokladFenrevelShop).Organizacia.EAN %></bmecat:PARTY_ID>
                                    <bmecat:PARTY_ID type="buyer_specific"><%= CType(o, tDokladFenrevelShop).Organizacia.ICO %></bmecat:PARTY_ID>
                                    <PARTY_ROLE>supplier</PARTY_ROLE>
                                    <ADDRESS>
                                        <bmecat:NAME><%= CType(o, tDokladFenrevelShop).Organizacia.Nazov %></bmecat:NAME>
                                        <bmecat:NAME2/>
                                        <bmecat:NAME3/>
                                        <bmecat:STREET><%= If(CType(o, tDokladFenrevelShop).Organizacia.FakturacnaAdresa IsNot Nothing AndAlso CType(o, tDokladFenrevelShop).Organizacia.FakturacnaAdresa.Ulica IsNot Nothing, CType(o, tDokladFenrevelShop).Organizacia.FakturacnaAdresa.Ulica, "") %></bmecat:STREET>
                                        <bmecat:ZIP><%= If(CType(o, tDokladFenrevelShop).Organizacia.FakturacnaAdresa IsNot Nothing AndAlso CType(o, tDokladFenrevelShop).Organizacia.FakturacnaAdresa.PSC IsNot Nothing, CType(o, tDokladFenrevelShop).Organizacia.FakturacnaAdresa.PSC, "") %></bmecat:ZIP>
                                        <bmecat:CITY><%= If(CType(o, tDokladFenrevelShop).Organizacia.FakturacnaAdresa IsNot Nothing AndAlso CType(o, tDokladFenrevelShop).Organizacia.FakturacnaAdresa.Mesto IsNot Nothing, CType(o, tDokladFenrevelShop).Organizacia.FakturacnaAdresa.Mesto, "") %></bmecat:CITY>
                                        <bmecat:COUNTRY_CODED><%= If(CType(o, tDokladFenrevelShop).Organizacia.FakturacnaAdresa IsNot Nothing AndAlso CType(o, tDokladFenrevelShop).Organizacia.FakturacnaAdresa.Stat IsNot Nothing, CType(o, tDokladFenrevelShop).Organizacia.FakturacnaAdresa.Stat.Skratka2, "") %></bmecat:COUNTRY_CODED>
                                    </ADDRESS>
                                </PARTY>
                                <%= If(Not isPrevodka, Nothing,
                                    <PARTY xmlns:bmecat="http://www.bmecat.org/bmecat/">
                                        <bmecat:PARTY_ID type="supplier_specific"><%= CType(o, tDoklad).Prevadzka.IdPrevadzky %></bmecat:PARTY_ID>
                                        <PARTY_ROLE>delivery</PARTY_ROLE>
                                        <ADDRESS>
                                            <bmecat:NAME><%= CType(o, tDoklad).Prevadzka.Nazov %></bmecat:NAME>
                                            <bmecat:NAME2/>
                                            <bmecat:NAME3/>
                                            <bmecat:STREET><%= If(CType(o, tDoklad).Prevadzka.FakturacnaAdresa IsNot Nothing AndAlso CType(o, tDoklad).Prevadzka.FakturacnaAdresa.Ulica IsNot Nothing, CType(o, tDoklad).Prevadzka.FakturacnaAdresa.Ulica, "") %></bmecat:STREET>
                                            <bmecat:ZIP><%= If(CType(o, tDoklad).Prevadzka.FakturacnaAdresa IsNot Nothing AndAlso CType(o, tDoklad).Prevadzka.FakturacnaAdresa.PSC IsNot Nothing, CType(o, tDoklad).Prevadzka.FakturacnaAdresa.PSC, "") %></bmecat:ZIP>
                                            <bmecat:CITY><%= If(CType(o, tDoklad).Prevadzka.FakturacnaAdresa IsNot Nothing AndAlso CType(o, tDoklad).Prevadzka.FakturacnaAdresa.Mesto IsNot Nothing, CType(o, tDoklad).Prevadzka.FakturacnaAdresa.Mesto, "") %></bmecat:CITY>
                                            <bmecat:COUNTRY_CODED><%= If(CType(o, tDoklad).Prevadzka.FakturacnaAdresa IsNot Nothing AndAlso CType(o, tDoklad).Prevadzka.FakturacnaAdresa.Stat IsNot Nothing, CType(o, tDoklad).Prevadzka.FakturacnaAdresa.Stat.Skratka2, "") %></bmecat:COUNTRY_CODED>
                                        </ADDRESS>
                                    </PARTY>) %>
                            </PARTIES>
                            <bmecat:CURRENCY><%= CType(o, tDokladFenrevelShop).Mena %></bmecat:CURRENCY>
                        </ORDER_INFO>
                    </ORDER_HEADER>
                    <ORDER_ITEM_LIST>
                        <%= (From z In CType(o, tDokladOPF).Polozky.Cast(Of tPolOPF)().Zip(Enumerable.Range(1, CType(o, tDokladOPF).Polozky.Count), Function(p, i) New With {.Item = p, .Index = i})
                             Select <ORDER_ITEM xmlns:bmecat="http://www.bmecat.org/bmecat/">
                                        <LINE_ITEM_ID><%= z.Index %></LINE_ITEM_ID>
                                        <PRODUCT_ID>
                                            <bmecat:SUPPLIER_PID type="supplier_specific"><%= z.Item.Katalog.KatalogoveCislo %></bmecat:SUPPLIER_PID>
                                            <bmecat:INTERNATIONAL_PID type="ean"><%= If(z.Item.Katalog IsNot Nothing, z.Item.Katalog.EAN, "") %></bmecat:INTERNATIONAL_PID>
                                            <bmecat:BUYER_PID type="buyer_specific"><%= If(z.Item.Katalog IsNot Nothing, z.Item.Katalog.KatalogoveCislo, "") %></bmecat:BUYER_PID>
                                            <bmecat:DESCRIPTION_SHORT><%= z.Item.Nazov %></bmecat:DESCRIPTION_SHORT>
                                        </PRODUCT_ID>
                                        <QUANTITY><%= z.Item.Mnozstvo %></QUANTITY>
                                        <bmecat:ORDER_UNIT><%= If(z.Item.MJ IsNot Nothing, z.Item.MJ.Kod, "") %></bmecat:ORDER_UNIT>
                                    </ORDER_ITEM>).ToArray()
                        %>
                    </ORDER_ITEM_LIST>
                    <ORDER_SUMMARY>
                        <TOTAL_ITEM_NUM><%= CType(o, tDokladOPF).Pocet %></TOTAL_ITEM_NUM>
                    </ORDER_SUMMARY>
                </ORDER>)

            ' The file name depends only on the order number, so two orders with the same number
            ' in one call leave just the last one's file. Order 4711, for example, becomes
            ' "4711_OpenTransFormat.xml".
            Dim filename = $"{CType(o, tDokladOPF).CisloOBJ}_OpenTransFormat.xml"
            ' XmlWriter.Create replaces an existing file with the same name, and the Using block
            ' closes each file before the next order is processed.
            Using writer = XmlWriter.Create(Path.Combine(pathName, filename))
                xDocument.WriteTo(writer)
            End Using
        Next
    End Sub
End Module
End Namespace
