' Imports web shop orders from XML files in the shop's communication folder into order documents.
' SpustitImport runs the base import and then SpustitImportObjednavky, which walks the matching
' files. SpustitImportObjednavok deserializes one file and hands each order to VytvorObj, which
' builds the header and, through NaplnPolozky, the items in a unit of work of its own. Catalogue
' cards and stock cards missing for an item are created on the fly. The run's counters and the
' shared pChyba text are written to a shop event record at the end, and each committed document
' gets the name returned for its file.
Imports System.IO
Imports System.IO.Compression
Imports System.Net.Mail
Imports System.Web
Imports CsvHelper.Configuration
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.Data

Partial Public Class WebObchodTecDoc
    Inherits WebObchodBase

    ''' <summary>
    ''' Folder scanned for order files; an unset communication folder becomes an empty string.
    ''' </summary>
    Private ReadOnly CestaObjednavky As String

    Private ReadOnly Encoding As Text.Encoding = Text.Encoding.GetEncoding("windows-1250")

    Public Sub New(pAplikaciaData As AplikaciaDataEcosun, pWebZaznam As tWebObchod)
        MyBase.New(pAplikaciaData, pWebZaznam)
        LogRiadokPrefix = $"Kód obchodu: ""{WebZaznam.Kod}"""
        CestaObjednavky = If(WebZaznam.KomunikacnyAdresar, String.Empty)
    End Sub

    Private ReadOnly Property stock_id As String
        Get
            Return WebZaznam.KartyIdSkladuEshopu
        End Get
    End Property

    ''' <summary>
    ''' Cache pair: nacitane turns True after the first read and hodnota holds the result, so the
    ''' global setting is fetched at most once per instance.
    ''' </summary>
    Private _doEshopiPosielat4NoveTecDocStlpce As (nacitane As Boolean, hodnota As Boolean)
    Private ReadOnly Property DoEshopiPosielat4NoveTecDocStlpce As Boolean
        Get
            ' Later calls return the cached value even if the global setting has changed since the
            ' first read.
            If _doEshopiPosielat4NoveTecDocStlpce.nacitane Then Return _doEshopiPosielat4NoveTecDocStlpce.hodnota

            Dim nacitanaHodnota As Boolean = CBool(ADE.Nastavenia.GlobalOasis.GetMemberValue("DoEshopiPosielat4NoveTecDocStlpce"))
            _doEshopiPosielat4NoveTecDocStlpce = (True, nacitanaHodnota)

            Return nacitanaHodnota
        End Get
    End Property



    ''' <summary>
    ''' If the base import fails, the error is only logged and no end event is raised. Once the
    ''' order import has run, the end event fires whether it succeeded or not.
    ''' </summary>
    Public Overrides Function SpustitImport(ByRef pChyba As String) As Boolean
        If Not MyBase.SpustitImport(pChyba) Then
            LogZapis(pChyba)
            Return False
        End If

        If Not SpustitImportObjednavky(pChyba) Then
            VyvolajUdalostKoniec()
            Return False
        End If

        VyvolajUdalostKoniec()
        Return True
    End Function


    Private pocetImportovanychObjTotal As Integer
    Private pocetUspesneNaimportovanychObj As Integer
    ''' <summary>
    ''' A failing file does not stop the loop. jeOK just turns False and the remaining files are
    ''' still processed, so pChyba ends up with the last error written by any file.
    ''' </summary>
    Private Function SpustitImportObjednavky(ByRef pChyba As String) As Boolean
        Dim jeOK As Boolean = True
        Dim bolNajdenySubor = False

        ' The event is opened before any file is read and closed after all of them, so its
        ' counters cover the whole run.
        Dim udalost As tWebObchodUdalost = tWebObchodUdalost.Wrapper_Start(ADE, WebZaznam)
        Me.pocetImportovanychObjTotal = 0
        Me.pocetUspesneNaimportovanychObj = 0

        Dim lDir As New IO.DirectoryInfo(Me.CestaObjednavky)

        ' Only files directly in the folder with the shop's import extension are picked up;
        ' subfolders are ignored.
        Dim objSubory = lDir.GetFiles($"*.{WebZaznam.VratPriponuImpSuboru()}", SearchOption.TopDirectoryOnly)

        For Each subor In objSubory
            bolNajdenySubor = True
            Dim vysledok = SpustitImportObjednavok(pChyba, subor)
            If Not vysledok.Item1 Then jeOK = False
            ' The file's new name is obtained with the file's success flag. It is then stored as
            ' ZdrojovySubor on every document committed from that file, including those committed
            ' before a later order in the same file failed.
            Dim ciel As String = ImportObjednavkyPrelozSubor(subor, vysledok.Item1)
            ' A fresh unit of work is needed because each document was committed in its own unit
            ' inside VytvorObj.
            Using uow As New UnitOfWorkEcoSun(ADE)
                For Each obg In vysledok.Item2
                    Dim dokImp = (From o In New XPQuery(Of OrderDocument)(uow) Where o.Oid = obg).FirstOrDefault()
                    dokImp.ZdrojovySubor = ciel
                Next
                uow.CommitChanges()
            End Using
        Next

        ' The event receives the success and total counts. The error flag and text come from
        ' pChyba, and an empty string is passed when there was no error.
        tWebObchodUdalost.Wrapper_NastavVysledok_ImportObj(udalost, pocetUspesneNaimportovanychObj, pocetImportovanychObjTotal, pChyba.IsNotEmpty(), IIf(pChyba.IsEmpty, "", pChyba).ToString)
        tWebObchodUdalost.Wrapper_Koniec(udalost)

        Return jeOK
    End Function

    ''' <summary>Všetko spraví, nevráti len Objednávku zo súboru. Uloží Notifikácie</summary>
    ''' <returns>Všetky doklady z importovaného súboru - kvôli úprave názvu súboru</returns>
    Private Function SpustitImportObjednavok(ByRef pChyba As String, pSubor As IO.FileInfo) As (Boolean, List(Of Guid))
        Dim jeOK As Boolean = True

        Dim idKtoreSaPodariloImp As New List(Of Guid)
        Dim deserializer = New System.Xml.Serialization.XmlSerializer(GetType(orders))

        ' The file is read as UTF-8. A deserialization failure returns False with an empty id
        ' list.
        Using reader As StreamReader = New StreamReader(pSubor.FullName, System.Text.Encoding.UTF8)
            Dim deserializovane As Object
            Dim orders As orders
            Try
                deserializovane = deserializer.Deserialize(reader)
                orders = TryCast(deserializovane, orders)
            Catch ex As Exception
                pChyba = $"Chyba pri deserializácii súboru ({pSubor.Name}) - " & ex.Message & " " & ex.InnerException?.Message
                LogZapis(pChyba)
                Return (False, idKtoreSaPodariloImp)
            End Try

            ' An empty OrderList rejects the whole file.
            If orders?.OrderList?.Count = 0 Then
                pChyba = $"Súbor ({pSubor.Name}) obsahuje 0 objednávok"
                LogZapis(pChyba)
                Return (False, idKtoreSaPodariloImp)
            End If

            ' Orders are imported in file order, and the loop stops at the first failed order, so
            ' later orders in the file are not attempted. The ids of orders already committed are
            ' still returned.
            For Each objednavka In orders.OrderList
                Dim vysledok = VytvorObj(pChyba, objednavka)

                ' A failed order returns Guid.Empty, so only committed documents are collected.
                If vysledok.Item2 <> Guid.Empty Then idKtoreSaPodariloImp.Add(vysledok.Item2)
                If Not vysledok.Item1 Then Return (False, idKtoreSaPodariloImp)
            Next
        End Using
        Return (True, idKtoreSaPodariloImp)
    End Function

    Private Function VytvorObj(ByRef pChyba As String, o As order) As (Boolean, Guid)
        ' Every call counts toward the total, including duplicates and failures. The success
        ' counter grows only after a commit.
        Me.pocetImportovanychObjTotal += 1

        LogZapis($"Import objednávky {o.order_header.order_number}")

        Dim chyba As Boolean = False

        Dim dObj As OrderDocument = Nothing
        Using uow As New UnitOfWorkEcoSun(ADE)
            Try
                ' Order numbers are matched against VS_OBJ. Each order is committed before the
                ' next starts, so a number repeated later in the same file is also rejected as
                ' existing.
                dObj = uow.FindObject(Of OrderDocument)(CriteriaOperator.Parse("VS_OBJ = ?", o.order_header.order_number))
                If dObj IsNot Nothing Then
                    pChyba = $"Objednávka {o.order_header.order_number} neimportovaná - už existuje"
                    LogZapis(pChyba)
                    VytvorAUlozNotifikaciuImport(pChyba)
                    Return (False, Nothing)
                End If

                dObj = New OrderDocument(uow)
                ' An early return from either fill step leaves the Using block without
                ' CommitChanges. The new document and anything created for it are then discarded
                ' with the unit of work.
                If Not PriradOrganizaciuAVyplnHlaicku(pChyba, uow, o, dObj) Then Return (False, Nothing)

                If Not NaplnPolozky(pChyba, uow, o, dObj) Then Return (False, Nothing)

                uow.CommitChanges()
            Catch ex As Exception
                chyba = True
                ' The notification text has its line breaks replaced by spaces, while the log
                ' keeps the multi-line message with the stack trace.
                pChyba = $"Chyba pri importe obj {o?.order_header?.order_number}{vbCrLf}{ex.Message}{vbCrLf}{ex.StackTrace}".Replace(vbCrLf, " ")
                LogZapis($"Chyba pri importe obj {o?.order_header?.order_number}{vbCrLf}{ex.Message}{vbCrLf}{ex.StackTrace}")
                VytvorAUlozNotifikaciuImport(pChyba)
                Call GlobalDataError.WriteErrorLog(ex, ADE)
            End Try
        End Using

        If chyba Then Return (False, Nothing)
        Me.pocetUspesneNaimportovanychObj += 1
        Return (True, dObj.Oid)
    End Function

    ''' <summary>
    ''' Everything is created in the caller's unit of work, so a False return rejects the whole
    ''' order. Reaching the end always returns True.
    ''' </summary>
    Private Function NaplnPolozky(ByRef pChyba As String, uowObj As UnitOfWorkEcoSun, o As order, obj As OrderDocument) As Boolean
        Dim uloz As Boolean

        Dim pol As tPolOPF = Nothing
        ' Warehouse choice: the shop's configured import warehouse, else the one numbered "00",
        ' else the one with the lowest number.
        Dim sklad = uowObj.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", WebZaznam.ObjImpSklad))
        If sklad Is Nothing Then
            sklad = (From s In New XPQuery(Of tSklad)(uowObj) Where s.Cislo = "00").FirstOrDefault
            If sklad Is Nothing Then sklad = (From s In New XPQuery(Of tSklad)(uowObj) Order By s.Cislo).FirstOrDefault
        End If

        For Each pv As order_item In o.order_detail.order_items
            Dim cenaDph As Decimal = pv.unit_price_DPH.ToDecimal
            Dim cenaBezDph As Decimal = pv.unit_price_wo_DPH.ToDecimal
            Dim cenaBezDphProcAv As Decimal = pv.unit_price_wo_DPH_wo_advance.ToDecimal
            Dim sumaDph As Decimal = pv.price_DPH.ToDecimal
            Dim sumaBezDph As Decimal = pv.price_wo_DPH.ToDecimal
            Dim sumaPre As Decimal = pv.price_advance.ToDecimal

            Dim obnedorId As Guid = DajFormatovaneOidPreImport(pv.obnedor_id)
            Dim kodKatalog As String = pv.catalogue_code?.Replace(" ", "")
            Dim kodInterny As String = pv.internal_code?.Replace(" ", "")
            ' Diacritics are stripped from the title. The lowercase copy is used only for the
            ' delivery and pickup test below.
            Dim nazov As String = pv.title.OdstranDiakritiku()
            Dim nazovLower As String = pv.title.OdstranDiakritiku.ToLower()
            Dim poznamka As String = pv.note
            Dim vyrobca As String = pv.manufacturer


            ' All four prices must also be zero and the catalogue code empty. A zero-priced
            ' delivery line that carries a code still becomes an item.
            If cenaBezDph = 0 AndAlso cenaDph = 0 AndAlso sumaBezDph = 0 AndAlso sumaDph = 0 AndAlso kodKatalog.IsEmpty AndAlso (nazovLower.Contains("rozvoz") OrElse nazovLower.Contains("osobny odber") OrElse nazovLower.Contains("osobný odber")) Then
                'preskoč len text "Osobný odber"
                Continue For
            End If

            ' A non-zero advance on any single item rejects the whole order.
            If sumaPre <> 0 Then
                pChyba = $"Na položke {kodKatalog} dokladu {o.order_header.order_number} je nenulový preddavok - obj neimportovaná"
                LogZapis(pChyba)
                VytvorAUlozNotifikaciuImport(pChyba)
                Return False
            End If

            ' ak sadzbu nenájdem v dph tabuľke podľa percenta z importu, tak berem prvú platnú v systeme podľa očakávanegoTypuiDPH
            Dim dphSadzba As VatRate = If(uowObj.FindObject(Of VatRate)(CriteriaOperator.Parse($"{NameOf(VatRate.Percento)} = ?", pv.tax_rate)),
                                        VatRate.DajPlatnuSadzbu(VatType.TomuKtory, Now, uowObj))
            ' The fallback rate must still equal the imported percentage. For example, XML 20
            ' against a fallback of 20 passes, but against a fallback of 10 the order is rejected.
            If dphSadzba Is Nothing OrElse dphSadzba.Percento <> pv.tax_rate.ToDecimal Then
                pChyba = $"Dph {dphSadzba.Percento}% na položke {kodKatalog} dokladu {o.order_header.order_number} sa nezhoduje s dph {pv.tax_rate}% z XML - obj neimportovaná"
                LogZapis(pChyba)
                VytvorAUlozNotifikaciuImport(pChyba)
                Return False
            End If

            Dim katalog As tKatalog
            ' Lookup order is the obnedor id as Oid, then the internal code, then the catalogue
            ' code. Both codes have their spaces removed.
            katalog = uowObj.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Oid)} = ?", obnedorId))

            If katalog Is Nothing Then katalog = uowObj.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ?", kodInterny))
            If katalog Is Nothing Then katalog = uowObj.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ?", kodKatalog))
            ' New catalogue cards are numbered with the catalogue code, not the internal code. An
            ' existing card keeps its own name, unit and prices.
            If katalog Is Nothing Then
                katalog = New tKatalog(uowObj) With {
                    .Charakter = eCharakterKarty.ObchodovyTovar,
                    .Cislo = kodKatalog,
                    .Nazov = nazov,
                    .DphSadzba = dphSadzba,
                    .MJ = tMJ.Najdi(uowObj, pv.unit)
                    }

                katalog.WebObchod = True
                ' The shop assignment is copied from the catalogue card whose WebObchody text
                ' contains this shop's Oid, taking the longest such text. With no match it stays
                ' Nothing.
                katalog.WebObchody = (From kat As tKatalog In New XPQuery(Of tKatalog)(uowObj)
                                      Where kat.WebObchody IsNot Nothing AndAlso kat.WebObchody.Contains(WebZaznam.Oid.ToString)
                                      Order By kat.WebObchody.Length Descending).FirstOrDefault()?.WebObchody

                ' Bound warehouses keep prices on the catalogue card, and unbound ones keep them
                ' on the stock card below. In both cases the prices are set only when the card is
                ' newly created.
                If Not sklad.Neviazany Then
                    katalog.CenaDph1 = cenaDph
                    katalog.CenaBezDph1 = cenaBezDph
                End If
            End If

            ' The stock card is matched by object identity with the chosen warehouse, which relies
            ' on both being loaded in the same unit of work.
            Dim skladKarta As tKarta = katalog.SkladoveKarty.Cast(Of tKarta).Where(Function(kart) kart.Sklad Is sklad).FirstOrDefault()
            If skladKarta Is Nothing Then
                skladKarta = New tKartaSkladova(uowObj) With {
                    .Typ = eTypKarty.Standard,
                    .Katalog = katalog,
                    .Sklad = sklad
                }

                If sklad.Neviazany Then
                    skladKarta.CenaDph1Neviazana = cenaDph
                    skladKarta.CenaBezDph1Neviazana = cenaBezDph
                End If
            End If

            ' The manufacturer is filled in only when the catalogue has none, by exact name match
            ' against organizations. If there is no match, it stays empty.
            If vyrobca.IsNotEmpty Then
                If katalog.Vyrobca Is Nothing Then
                    Dim organ = (From org As tOrganizacia In New XPQuery(Of tOrganizacia)(uowObj)
                                    Where org.Nazov = vyrobca).FirstOrDefault
                    katalog.Vyrobca = organ
                End If
            End If

            pol = New tPolOPF(uowObj)
            pol.SetDokladFenrevel(obj)
            pol.Nezaokruhlovat = True
            pol.SkladKarta = skladKarta
            ' The item's name and unit come from the stock card's catalogue card, not from the XML
            ' title, so an existing card's name wins.
            pol.Nazov = skladKarta.Katalog.Nazov
            ' The same quantity fills both the issue amount and its unit amount, with no
            ' conversion.
            pol.Vydaj = pv.quantity.ToDecimal
            pol.Vydaj_mj = pol.Vydaj
            pol.MJ = katalog.MJ
            pol.DphSadzba = dphSadzba
            ' For a foreign-currency document the XML prices go to the foreign-currency fields;
            ' otherwise they go to the local ones.
            If DirectCast(obj, tDokladFenrevelShop).CudziaMena Then
                pol.CmCenaDph = cenaDph
                pol.CmCenaBezDph = cenaBezDph
            Else
                pol.CenaDph = cenaDph
                pol.CenaBezDph = cenaBezDph
            End If
            If poznamka.IsNotEmpty Then pol.Poznamka = poznamka.Text2Rtf()

            obj.Polozky.Add(pol)
        Next

        uloz = True
        Return uloz
    End Function


End Class
