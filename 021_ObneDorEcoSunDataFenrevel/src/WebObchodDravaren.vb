' Ties one web shop record into the shared web shop workflow, and only order import does real work
' here. Validation adds a check that the record's communication directory is set and can be
' created. Import either downloads one XML file of orders from the configured URL or takes the
' matching files already in that directory. Each file goes through the Pohoda import, the imported
' orders are stamped with the processed file's path, and totals and outcome are saved in a
' tWebObchodUdalost row through the shared unit of work. Export only runs the base step.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports System.Net.Http
Imports System.IO
Imports DevExpress.Xpo

Public Class WebObchodDravaren
    Inherits WebObchodBase

    Public Sub New(pAplikaciaData As AplikaciaDataEcosun, pWebZaznam As tWebObchod)
        MyBase.New(pAplikaciaData, pWebZaznam)
        Me.LogRiadokPrefix = $"Kód obchodu: ""{WebZaznam.Kod}"""
    End Sub

    ''' <summary>
    ''' The base result is computed first, but a failed directory check replaces its message and
    ''' returns False.
    ''' </summary>
    Public Overrides Function ValidaciaExport(ByRef pChyba As String) As Boolean
        Dim ok As Boolean = MyBase.ValidaciaExport(pChyba)

        If WebZaznam.KomunikacnyAdresar.IsEmpty Then
            pChyba = "Nie je zadaný adresár pre export"
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(WebZaznam.KomunikacnyAdresar, True) Then
            pChyba = $"Nie je mozné vytvoriť adresár ""{WebZaznam.KomunikacnyAdresar}"" pre export"
            Return False
        End If

        Return ok
    End Function

    Public Overrides Function ValidaciaImport(ByRef pChyba As String) As Boolean
        Dim ok As Boolean = MyBase.ValidaciaImport(pChyba)

        If WebZaznam.KomunikacnyAdresar.IsEmpty Then
            pChyba = "Nie je zadaný adresár pre spracované objednávky"
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(WebZaznam.KomunikacnyAdresar, True) Then
            pChyba = $"Nie je možné vytvoriť adresár ""{WebZaznam.KomunikacnyAdresar}"" pre import objednávok"
            Return False
        End If

        Return ok
    End Function

    Public Overrides Function SpustitExport(ByRef pChyba As String) As Boolean
        If Not MyBase.SpustitExport(pChyba) Then
            LogZapis(pChyba)
            Return False
        End If

        Dim ok As Boolean = True
        Return ok
    End Function

    ''' <summary>
    ''' VyvolajUdalostKoniec is raised whether or not order processing succeeded.
    ''' </summary>
    Public Overrides Function SpustitImport(ByRef pChyba As String) As Boolean

        If Not MyBase.SpustitImport(pChyba) Then
            LogZapis(pChyba)
            Return False
        End If

        Dim ok As Boolean = True
        If Not SpracujObjednavky(pChyba) Then ok = False
        VyvolajUdalostKoniec()
        Return ok
    End Function

    Private Function SpracujObjednavky(ByRef pChyba As String) As Boolean
        Dim ok As Boolean = True

        Dim pocetVsetkychObj As Integer = 0
        Dim pocetImportovanych As Integer = 0

        ' The row starts as Prebehlo and is downgraded below if needed. The shop is reloaded
        ' through Uow so the row references an object from the same session.
        Dim Udalost As New tWebObchodUdalost(Uow) With {.DatumSpustenia = Now, .WebObchod = (From w In New XPQuery(Of tWebObchod)(Uow) Where w.Oid = Me.WebZaznam.Oid).FirstOrDefault, .Typ = tWebObchodUdalost.eTypUdalosti.Prebehlo}

        ' *** Stiahnutie súborov do priečinka
        Dim subory As New List(Of FileInfo)
        If WebZaznam.ObjednavkyUrlNaStiahnutieXML.IsNotEmpty Then
            Dim stiahnutyAdresarWEB As String = WebZaznam.ObjednavkyUrlNaStiahnutieXML
            ' Stripping a trailing '&' avoids a doubled separator. For example, '?a=b&' with a
            ' limit of 50 becomes '?a=b&dev=' plus the test-mode flag, followed by '&limit=50'.
            If stiahnutyAdresarWEB.EndsWith("&") Then stiahnutyAdresarWEB = stiahnutyAdresarWEB.ReplaceLast("&", "")
            stiahnutyAdresarWEB = $"{stiahnutyAdresarWEB}&dev={WebZaznam.ObjTestovaciMod.Daj1Alebo0}"
            stiahnutyAdresarWEB = $"{stiahnutyAdresarWEB}&limit={WebZaznam.PocetObjNaJedenRequest}"
            ' When run from Visual Studio outside test mode, the download is refused before any
            ' request, because the orders would be marked as downloaded.
            If Systemove.RunFromVS AndAlso Not WebZaznam.ObjTestovaciMod Then Throw New Exception($"{GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace}Pozor, nastavilo by im obj ako už stiahnuté")
            Dim file As FileInfo = StiahniSuborZWebu(pChyba, WebZaznam.KomunikacnyAdresar, stiahnutyAdresarWEB)
            ' A failed download leaves the list empty, so the no-file branch handles it, with the
            ' download error already in pChyba.
            If file IsNot Nothing Then subory = New List(Of FileInfo) From {file}
        Else
            Dim di As New DirectoryInfo(WebZaznam.KomunikacnyAdresar)
            subory = di.GetFiles($"*.{WebZaznam.VratPriponuImpSuboru}", System.IO.SearchOption.TopDirectoryOnly).ToList
        End If

        ' *** Spracovanie objednávok
        If subory?.Count > 0 Then

            For Each file As FileInfo In subory
                Dim chyba As String = String.Empty
                Dim ZoznamNaimportovanychDokladov As (pocetVsetkychObj As Integer, zoznamObj As List(Of OrderDocument)) = SpracujObjednavku(chyba, file)
                ' A file counts as good only with no error text and every order found in it
                ' imported. Once ok is False it stays False.
                Dim okSpracovanie As Boolean = chyba.IsEmpty AndAlso ZoznamNaimportovanychDokladov.zoznamObj.Count = ZoznamNaimportovanychDokladov.pocetVsetkychObj
                If Not okSpracovanie Then pChyba &= chyba
                ok = If(Not ok, False, okSpracovanie)

                pocetVsetkychObj += ZoznamNaimportovanychDokladov.pocetVsetkychObj
                pocetImportovanych += ZoznamNaimportovanychDokladov.zoznamObj.Count

                ' The path returned for the file's outcome is written to each imported order, with
                ' one commit per order.
                Dim cestaSpracovanuObjednavku As String = ImportObjednavkyPrelozSubor(file, okSpracovanie)
                For Each obj In ZoznamNaimportovanychDokladov.zoznamObj
                    obj.ZdrojovySubor = cestaSpracovanuObjednavku
                    Uow.CommitChanges()
                Next
            Next

            Udalost.PocetDobrych = pocetImportovanych
            ' For example, 10 orders found and 8 imported give 8 good, 2 bad and the type
            ' PrebehloSChybou.
            Udalost.PocetChybnych = pocetVsetkychObj - pocetImportovanych
            Udalost.Popis = $"Úspešne naimportovaných {pocetImportovanych} z {pocetVsetkychObj}."
            If pChyba <> String.Empty OrElse pocetVsetkychObj <> pocetImportovanych Then
                Udalost.Typ = tWebObchodUdalost.eTypUdalosti.PrebehloSChybou
                Udalost.PoznamkaText &= pChyba
                LogZapis(pChyba)
            End If

        Else
            ' Having no file at all is recorded as one failure of type Chyba.
            Udalost.PocetChybnych = 1
            Udalost.Popis = "Neexistuje žiadny súbor na import."
            Udalost.PoznamkaText = Udalost.Popis
            pChyba &= Udalost.Popis
            LogZapis(pChyba)
            Udalost.Typ = tWebObchodUdalost.eTypUdalosti.Chyba
        End If

        ' Any outcome other than Prebehlo forces a False result and points the description at the
        ' log.
        If Udalost.Typ <> tWebObchodUdalost.eTypUdalosti.Prebehlo Then
            Dim tmpText As String = $" Logy: {Path.Combine(ADE.Cesty.LogDir, "WebObchod.log")}"
            ' The full log path is used only if the added text fits in 60 characters. Otherwise a
            ' fixed shortened path is appended.
            If tmpText.Length <= 60 Then
                Udalost.Popis &= tmpText
            Else
                Udalost.Popis &= "Logy: ...\EcoSun.NET\LogFiles\WebObchod.log"
            End If
            ok = False
        End If

        Udalost.DatumUkoncenia = Now
        ' This commit saves the event row with its end time.
        Uow.CommitChanges()

        ' Error text is capped at 200 characters plus a '...' line.
        If pChyba.Length > 200 Then pChyba = pChyba.Substring(0, 200) & vbCrLf & "..."
        Return ok
    End Function

    Private Function SpracujObjednavku(ByRef pChyba As String, pSubor As FileInfo) As (pocetVsetkychObj As Integer, zoznamObj As List(Of OrderDocument))
        ' The import uses the shop's document type code and warehouse number and shares Uow with
        ' the event row.
        Dim PrepojeniePohodaParameter As New PrepojeniePohoda.PrepojeniePohodaParametre With {.FullPathXML = pSubor.FullName, .TypDokladuObjDosleKod = WebZaznam.ObjImpTypDokladu, .CisloSkladu = WebZaznam.ObjImpSklad}
        Dim pohodaImport As New PrepojeniePohoda(Uow, PrepojeniePohodaParameter)
        Dim cinnostPohoda As PrepojeniePohoda.PrepojeniePohodaResult = pohodaImport.ImportujPohodaSubor()
        ' A new error is appended on a new line when text already exists. The pair holds the
        ' number of records found and the records actually imported.
        If pChyba.IsEmpty Then pChyba = cinnostPohoda.ChybaSprava Else pChyba &= vbCrLf & cinnostPohoda.ChybaSprava
        Return (cinnostPohoda.PocetZaznamovNaNaimportovanie, cinnostPohoda.NaimportovaneZaznamy.Cast(Of OrderDocument).ToList)
    End Function

    Private Function StiahniSuborZWebu(ByRef pChyba As String, localCesta As String, adresaWeb As String) As FileInfo
        Dim result As FileInfo = Nothing

        ' The timestamp in the name keeps separate downloads apart at one-second resolution.
        Dim format As String = Now.ToString("yyyy-MM-dd HH.mm.ss")
        Dim subor As String = Path.Combine(localCesta, $"Objednavky {format}.xml")

        Using client As New HttpClient
            Try
                ' The call waits synchronously. A failure arrives wrapped, so the inner message is
                ' appended right after the outer one.
                Dim response = client.GetStringAsync(adresaWeb).Result
                File.WriteAllText(subor, response)
                ' The file is reformatted in place with tabs and CRLF line breaks. On any failure
                ' the result is Nothing and pChyba is replaced.
                XMLHelper.FormatujXML(subor, True, vbTab, vbCrLf)
                result = New FileInfo(subor)
            Catch ex As Exception
                pChyba = ex.Message
                If ex.InnerException IsNot Nothing Then pChyba &= ex.InnerException.Message
            End Try
        End Using

        Return result
    End Function
End Class
