Imports System.Threading.Tasks
Imports DevExpress.Data.Filtering
Imports Newtonsoft.Json.Linq

' s17g002cl: written from the callers (002's uPanelGridKatalog: fixed stock for Base, "Priradenie ID BASE položkám", "Import
' kariet z BASE", export of all prices and stocks). The Base shop is the web shop of type BaseLinker; a card belongs to it when
' it is flagged for web shops and its WebObchody text holds the shop's Oid (as the export in uPanelGridKatalog.8 selects);
' the Base product id is kept in the card's JKPOV, the product is found by the card's number as its SKU.
Partial Public Class BaseLinker

    ''' <summary>The web shop of type BaseLinker (Item1: whether there is one; Item2: the shop, or Nothing).</summary>
    Public Function DajBaseLinkerWebObchod(lUow As UnitOfWorkEcoSun) As (Boolean, tWebObchod)
        Dim lObchod = lUow.FindObject(Of tWebObchod)(CriteriaOperator.Parse("Typ = ?", tWebObchod.eTyp.BaseLinker))
        Return (lObchod IsNot Nothing, lObchod)
    End Function

    ''' <summary>Whether the card is assigned to the given (Base) web shop.</summary>
    Public Function JeKartaPriradenaNaBaseLinkerWebObchod(lKatalog As tKatalog, lWebObchod As tWebObchod) As Boolean
        If lKatalog Is Nothing OrElse lWebObchod Is Nothing Then Return False
        Return lKatalog.WebObchod AndAlso Not String.IsNullOrEmpty(lKatalog.WebObchody) AndAlso lKatalog.WebObchody.Contains(lWebObchod.Oid.ToString())
    End Function

    ''' <summary>
    ''' Gives each card the id of its Base product (JKPOV); with lIbaWebObchodBase only the cards assigned to the Base shop.
    ''' Cards with no product on Base keep their value.
    ''' </summary>
    Public Function NastavIDBasePreKarty(lIbaWebObchodBase As Boolean) As Task
        Using lUow As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim lObchod As tWebObchod = DajBaseLinkerWebObchod(lUow).Item2
            Dim lPocet As Integer = 0
            For Each k In lUow.Query(Of tKatalog)().ToList()
                If lIbaWebObchodBase AndAlso Not JeKartaPriradenaNaBaseLinkerWebObchod(k, lObchod) Then Continue For
                Dim lId As String = DajIdProduktu(k)
                If lId Is Nothing OrElse lId = k.JKPOV Then Continue For
                k.JKPOV = lId
                lPocet += 1
            Next
            lUow.CommitChanges()
            Log($"NastavIDBasePreKarty: {lPocet} kariet")
        End Using
        Return Task.CompletedTask
    End Function

    ''' <summary>
    ''' Imports the products of the Base inventory: a product whose SKU is a card's number gives that card its id (JKPOV);
    ''' a product with no card becomes a new card (number = SKU, name, id) assigned to the Base shop. Returns the count of
    ''' cards made or paired and the message for the user.
    ''' </summary>
    Public Function StiahniProduktyzBase() As Task(Of (Integer, String))
        Dim lNove As Integer = 0, lParovane As Integer = 0
        Using lUow As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim lObchod As tWebObchod = DajBaseLinkerWebObchod(lUow).Item2
            Dim lStrana As Integer = 1
            Do
                Dim lOdpoved As JObject = Volaj("getInventoryProductsList", New JObject(New JProperty("inventory_id", Nastavenia.BaseLinkerInventoryID), New JProperty("page", lStrana)))
                Dim lProdukty As JObject = TryCast(lOdpoved?("products"), JObject)
                If lProdukty Is Nothing OrElse lProdukty.Count = 0 Then Exit Do
                For Each p In lProdukty.Properties()
                    Dim lSku As String = CStr(p.Value("sku"))
                    If String.IsNullOrWhiteSpace(lSku) Then Continue For
                    Dim k = lUow.FindObject(Of tKatalog)(CriteriaOperator.Parse("Cislo = ?", lSku))
                    If k Is Nothing Then
                        k = New tKatalog(lUow) With {.Cislo = lSku, .Nazov = CStr(p.Value("name"))}
                        If lObchod IsNot Nothing Then
                            k.WebObchod = True
                            k.WebObchody = lObchod.Oid.ToString()
                        End If
                        lNove += 1
                    ElseIf k.JKPOV <> p.Name Then
                        lParovane += 1
                    Else
                        Continue For
                    End If
                    k.JKPOV = p.Name
                Next
                ' Base lists up to 1000 products a page
                If lProdukty.Count < 1000 Then Exit Do
                lStrana += 1
            Loop
            lUow.CommitChanges()
        End Using
        Dim lSprava As String = $"Z BASE: nových kariet {lNove}, spárovaných kariet {lParovane}."
        Log(lSprava)
        Return Task.FromResult((lNove + lParovane, lSprava))
    End Function

End Class
