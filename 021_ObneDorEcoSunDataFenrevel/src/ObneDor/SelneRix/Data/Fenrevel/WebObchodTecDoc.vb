' Exports web-shop data for TecDoc. Organizations are turned into a customer list, written as a
' CSV file in the record's communication directory and, when an FTP connection is configured,
' uploaded there. Each failure is logged with LogZapis and most also raise an export notification.
' The customer export runs inside a tWebObchodUdalost start, result and end sequence. FTP helpers
' upload, delete and list remote files, a price helper is cached on the unit of work, and the
' stock export is chosen by the record's settings once the base export succeeds.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.IO
Imports CsvHelper
Imports DevExpress.Xpo
Imports ObneDor.SelneRix
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data.Fenrevel

Partial Public Class WebObchodTecDoc
    Inherits WebObchodBase




#Region "export - nespolocne metody"

    ''' <summary>
    ''' The input code is ignored: every call reports success with eFormaUhrady.HOT.
    ''' </summary>
    Private Function DajFormuUhrady(eshopFormaUhrady As Integer) As (ok As Boolean, formaUhrady As eFormaUhrady)

        Return (True, eFormaUhrady.HOT)

    End Function


    ''' <summary>
    ''' Resolves the shipping method by its exact name from the order header. When no record
    ''' matches, it creates a new tDoprava in the given unit of work, which is kept only if that
    ''' unit is committed. An empty shipping text returns Nothing.
    ''' </summary>
    Private Function DajDopravu(uowObj As UnitOfWorkSelneRix, orderHeader As order_header) As tDoprava

        Dim vstup As New NoteHolder

        Dim dopr As tDoprava = Nothing
        Dim id_shipment As Integer = orderHeader.id_shipment

        vstup.Note = orderHeader.shipping
        ' Without this check, an empty shipping name would be looked up and could create a
        ' nameless shipping record.
        If vstup.Note.IsNotEmpty Then
            dopr = (
                From d In New XPQuery(Of tDoprava)(uowObj)
                Where d.Nazov = vstup.Note
                ).FirstOrDefault
            If dopr Is Nothing Then
                dopr = New tDoprava(uowObj) With {.Nazov = vstup.Note}
            End If
        End If

        Return dopr

    End Function

#End Region


#Region "export CUSTOMERS"

    ''' <summary>
    ''' The base validation runs first, but the directory checks take precedence. A missing or
    ''' uncreatable directory returns False with its own message. Otherwise the base result is
    ''' returned, along with any message the base set in pChyba.
    ''' </summary>
    Public Overrides Function ValidaciaExport(ByRef pChyba As String) As Boolean

        Dim ok As Boolean = MyBase.ValidaciaExport(pChyba)

        If WebZaznam.KomunikacnyAdresar.IsEmpty Then
            pChyba = "Nie je zadaný adresár pre export!"
            Return False
        ElseIf Not Subory.AdresarKontrolaVytvor(WebZaznam.KomunikacnyAdresar, True) Then
            pChyba = $"Nie je mozné vytvoriť adresár ""{WebZaznam.KomunikacnyAdresar}"" pre export!"
            Return False
        End If

        Return ok  ' mohlo zlyhat cokolvek v MyBase

    End Function

    ''' <summary>
    ''' export organizacie (zakaznici) do TecDoc
    ''' </summary>
    Public Function SpustitExportOrganizacii(ByRef pChyba As String) As Boolean

        Dim vstup As New CustomerExportContext With {.Parent = Me}

        ' A failed validation returns False, the Boolean default. No event is started, so nothing
        ' is recorded for this run.
        If Not Me.ValidaciaExport(pChyba) Then
            LogZapis(pChyba)
            Exit Function
        End If

        Dim rUdalost As tWebObchodUdalost = tWebObchodUdalost.Wrapper_Start(Me.ADE, Me.WebZaznam)

        vstup.ExportWarning = ""

        Dim suborVystup As String = Path.Combine(WebZaznam.KomunikacnyAdresar, "TecDocCustomers.csv")
        LogZapis($"spustený export {suborVystup}")


        ' WebObchody is matched as text containing this record's Oid, so each organization flagged
        ' for the web shop and linked to this shop is exported.
        Dim lOrganizacie As List(Of tOrganizacia) = (
            From o In New XPQuery(Of tOrganizacia)(Me.Uow)
            Where o.WebObchod AndAlso o.WebObchody.Contains(Me.WebZaznam.Oid.ToString)
            ).ToList()  ' 🠂 vsetci zakaznici z eshopu (exportujeme vsetkych aj ak existuju v TecDoc)


        ' ziskaj zakaznikov
        vstup.Customers = New List(Of Object)

        ' Empty name parts become "." so the CSV never carries an empty name field.
        vstup.NameSplitter = Function(str As String)
                                 If str.IsEmpty Then
                                     Return "."
                                 Else
                                     Return str
                                 End If
                             End Function

        vstup.CustomerCollector = AddressOf vstup.ExportCustomer
        lOrganizacie.ForEach(AddressOf vstup.CollectCustomer)

        ' Writes the CSV and, if FTP is configured, uploads it. On a CSV write exception, pChyba
        ' stays unchanged and only the log and notification carry the error.
        Dim uspech As Boolean = UploadFile(suborVystup, pChyba, vstup.Customers)

        ' Every collected item must be a Customer, or this cast throws.
        Dim spravy As String = String.Join(vbCrLf, vstup.Customers.Cast(Of Customer).Select(Function(x) $"company: {x.company}; email: {x.email_address}"))
        LogZapis(spravy)

        ' uloz notifikaciu
        Dim notif As String = $"{IIf(uspech, "úspešný", "neúspešný")} export {lOrganizacie.Count} organizácií" & vstup.ExportWarning
        ' A notification is stored only on failure. On success, the text goes only into the event
        ' result.
        If Not uspech Then
            VytvorAUlozNotifikaciuExport(notif, False)
        End If

        tWebObchodUdalost.Wrapper_NastavVysledok_ExportOrg(rUdalost, lOrganizacie.Count, Not uspech, notif)

        tWebObchodUdalost.Wrapper_Koniec(rUdalost)

        Return uspech

    End Function

    ''' <summary>
    ''' Two modes. With no source file, the list is serialized to CSV. With a source file, its lines
    ''' are copied into the output. Either way the output is then sent to FTP when a connection
    ''' exists. The method returns True when no FTP is configured.
    ''' </summary>
    Private Function UploadFile(SuborVystup As String, ByRef pChyba As String, Zoznam As List(Of Object), Optional suborZdroj As String = "") As Boolean

        Try
            If suborZdroj.IsEmpty Then

                Using sw As StreamWriter = New StreamWriter(SuborVystup, False, Encoding)
                    ' CurrentCulture decides the delimiter and number format. Passing False as
                    ' leaveOpen means disposing the CsvWriter also closes the StreamWriter.
                    Using cw As New CsvWriter(sw, System.Globalization.CultureInfo.CurrentCulture, False)
                        cw.WriteRecords(Zoznam)
                    End Using

                    LogZapis($"Súbor: ""{SuborVystup}"", počet položiek: {Zoznam.Count}.")
                End Using


            Else
                Dim zdrojovySubor As New FileInfo(suborZdroj)
                ' If the source file is missing, nothing is written and the method goes straight
                ' on to the FTP step.
                If zdrojovySubor.Exists Then
                    Dim vystupnySubor As New FileInfo(SuborVystup)
                    If vystupnySubor.Exists Then
                        vystupnySubor.Delete()
                    End If

                    Dim content As String() = File.ReadAllLines(suborZdroj, Encoding)
                    File.WriteAllLines(SuborVystup, content, Encoding)

                    ' The first line is treated as a header: a copied file with 11 lines logs 10
                    ' items.
                    LogZapis($"Súbor: ""{SuborVystup}"", počet položiek: {content.Count - 1}.")
                End If
            End If
        Catch ex As Exception
            Dim chyba As String = $"Súbor: ""{SuborVystup}"" - chyba zápisu! {ex.Message}"
            LogZapis(chyba)
            VytvorAUlozNotifikaciuExport(chyba, True)
            Return False
        End Try


        Dim loc As New FileInfo(SuborVystup)

        ' The upload is skipped when the output file does not exist locally.
        If WebZaznam.PripojenieFTP IsNot Nothing AndAlso loc.Exists Then

            Dim chyba As String = String.Empty
            Dim prenosFTP As New PrenosFTP(WebZaznam.PripojenieFTP)
            prenosFTP.UploadFile(loc, chyba)

            ' PrenosFTP reports failure only through the chyba text. A non-empty value turns into
            ' a False result and sets pChyba.
            If chyba.IsNotEmpty Then
                pChyba = chyba
                Dim logTxt = $" ""{DateTime.Now}"". Chyba pri odosielaní csv na FTP pre TecDoc: ""{chyba}""."
                LogZapis(logTxt)
                VytvorAUlozNotifikaciuExport(logTxt, True)
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Each listed file is tried in turn, and one failure does not stop the loop. The result is
    ''' True in every case, so callers can detect upload errors only through pChyba.
    ''' </summary>
    Private Function UploadFiles(ByRef pChyba As String, subory As List(Of String)) As Boolean

        If WebZaznam.PripojenieFTP IsNot Nothing Then

            Dim chyba As String = String.Empty
            Dim prenosFTP As New PrenosFTP(WebZaznam.PripojenieFTP)

            For Each s As String In subory
                Dim loc As New FileInfo(s)
                If loc.Exists Then


                    prenosFTP.UploadFile(loc, chyba)
                    If chyba.IsNotEmpty Then
                        pChyba = chyba
                        Dim logTxt = $" ""{DateTime.Now}"". Chyba pri odosielaní súboru {s} na FTP: ""{chyba}"""
                        LogZapis(logTxt)
                        VytvorAUlozNotifikaciuExport(logTxt, True)
                    End If

                Else
                    ' A missing local file is logged and notified but leaves pChyba unchanged.
                    Dim logTxt = $" ""{DateTime.Now}"". Chyba pri odosielaní súboru {s} na FTP: súbor neexistuje"
                    LogZapis(logTxt)
                    VytvorAUlozNotifikaciuExport(logTxt, True)
                End If
            Next
        End If

        Return True

    End Function
    ''' <summary>
    ''' Removes each named file from FTP and keeps going past errors. Like UploadFiles, it always
    ''' returns True and reports errors only through pChyba and notifications.
    ''' </summary>
    Private Function DeleteFiles(ByRef pChyba As String, subory As List(Of String)) As Boolean

        If WebZaznam.PripojenieFTP IsNot Nothing Then

            Dim chyba As String = String.Empty
            Dim prenosFTP As New PrenosFTP(WebZaznam.PripojenieFTP)

            For Each s As String In subory

                prenosFTP.DeleteFile(s, chyba)
                If chyba.IsNotEmpty Then
                    pChyba = chyba
                    Dim logTxt = $" ""{DateTime.Now}"". Chyba pri odstraňovaní súboru {s} z FTP: ""{chyba}"""
                    LogZapis(logTxt)
                    VytvorAUlozNotifikaciuExport(logTxt, True)
                End If
            Next

        End If

        Return True

    End Function
    ''' <summary>
    ''' Returns Nothing both when FTP is not configured and when listing fails. The two cases differ
    ''' only in whether pChyba was set.
    ''' </summary>
    Private Function GetListOfFiles(ByRef pChyba As String, ByVal ibaNazvySuborov As Boolean) As List(Of String)

        If WebZaznam.PripojenieFTP IsNot Nothing Then

            Dim chyba As String = String.Empty
            Dim prenosFTP As New PrenosFTP(WebZaznam.PripojenieFTP)

            Dim subory As List(Of String) = prenosFTP.GetListOfFiles(chyba, ibaNazvySuborov)

            If chyba.IsNotEmpty Then
                pChyba = chyba
                Dim logTxt = $" ""{DateTime.Now}"". Chyba pri získavaní zoznamu súborov z FTP: ""{chyba}"""
                LogZapis(logTxt)
                VytvorAUlozNotifikaciuExport(logTxt, True)
                Return Nothing
            End If

            Return subory

        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Keeps one CenyNaKarte2 per unit of work in PomocnyObjekt. A new instance is built only when
    ''' none is cached or NovaInstancia is True. PripravPoliaPreCenuKarty runs on every call, even
    ''' for the cached instance.
    ''' </summary>
    Private Function NastavCenyNaKarte(uow As UnitOfWorkSelneRix, NovaInstancia As Boolean, Optional zoznamOid As List(Of Guid) = Nothing) As CenyNaKarte2

        Dim cenyNa As CenyNaKarte2

        If uow.PomocnyObjekt Is Nothing Or NovaInstancia Then

            cenyNa = New CenyNaKarte2
            cenyNa.RezimEshop = True
            cenyNa.ZaDatum = Now.Date

            ' Prices come from the record's configured price level, in web-shop mode, as of
            ' today's date.
            cenyNa.CenovaHladina = WebZaznam.KartyExpCena
            cenyNa.CenaVypocet = eDphVypocet.nevratilo


            cenyNa.InicializaciaZoznamov(uow.AplikaciaDataSelneRix)


            ' zoznamOid narrows which catalog prices are loaded and may be Nothing.
            cenyNa.InicializaciaZoznamuCienKatalog(uow.AplikaciaDataSelneRix, zoznamOid)

        Else
            cenyNa = uow.PomocnyObjekt

        End If

        cenyNa.PripravPoliaPreCenuKarty(uow)

        uow.PomocnyObjekt = cenyNa

        Return cenyNa

    End Function

#End Region


#Region "export STOCK"



    ''' <summary>
    ''' The base export must succeed first; its failure is logged and returns False. With no
    ''' warehouses configured, the result is also False, but pChyba is not set.
    ''' </summary>
    Public Overrides Function SpustitExport(ByRef pChyba As String) As Boolean
        Dim uspech As Boolean = MyBase.SpustitExport(pChyba)

        If Not uspech Then
            LogZapis(pChyba)
            Exit Function
        End If

        If WebZaznam.KartyExpSklady.IsEmpty Then Exit Function

        ' KartyExpIbaStavy decides between a stock-only export and a full product and price
        ' export.
        If WebZaznam.KartyExpIbaStavy Then
            Return Me.SpustitExportStavovProduktov(pChyba)
        Else
            Return Me.SpustitExportProduktovACien(pChyba)
        End If


    End Function


    ''' <summary>
    ''' Returns one row per catalog item with stock summed over the selected warehouses. For
    ''' example, cards with Stav 5 and 3 in two warehouses give a Stav of 8 for that catalog item.
    ''' </summary>
    Private Function DajProductStockBase() As List(Of (katalog As tKatalog, stav As Decimal, disponibilnyStav As Decimal))

        Dim vstup As New ProductIdsHolder With {.Owner = Me}

        ' ProductIds holds the Oids of the configured warehouses, leaving out those marked
        ' Neviazany.
        vstup.ProductIds = New XPCollectionSun(Of tSklad)(Uow).Where(Function(s) WebZaznam.KartyExpSklady.Contains(s.Oid.ToString) AndAlso Not s.Neviazany).Select(Function(s) s.Oid)

        ' Only current cards count, and only those whose catalog item is flagged for the web shop
        ' and linked to this shop's Oid.
        Dim qKarty0 As IQueryable(Of tKarta) = Uow.Query(Of tKarta)().Where(
                    Function(k) vstup.ProductIds.Contains(k.Sklad.Oid) AndAlso
                            k.Katalog.WebObchod AndAlso
                            k.Katalog.WebObchody.Contains(Me.WebZaznam.Oid.ToString) AndAlso
                            k.PlatnostKarty = ePlatnostKarty.JeAktualna)


        Dim qKarty As IQueryable(Of (katalog As tKatalog, stav As Decimal, disponibilnyStav As Decimal)) =
            qKarty0.
            GroupBy(Function(k) k.Katalog).
            Select(
                Function(m) New With {
                    .Katalog = m.Key,
                    .x = m}).
            Select(
               Function(k) (k.Katalog,
                             k.x.Sum(Function(x) x.Stav),
                             k.x.Sum(Function(x) x.DisponibilnyStav))
               )

        ' The grouping and summing run only when ToList executes the query.
        Return qKarty?.ToList


    End Function


#End Region


End Class

End Namespace
