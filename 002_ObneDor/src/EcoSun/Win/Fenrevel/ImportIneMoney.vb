' Imports issued invoices from XML exports into EcoSun invoice documents. Files come from the
' directory and file edits or from a list built by dropping files on the form. The import button
' validates the form, then ImportSpusti1 hands each file to ImportXML, which runs VytvorDokladXML
' for every FaktVyd node and then moves the file into a Zaloha backup subfolder. Each node becomes
' one tDokladVE with a found or created organization and VAT lines taken either from the VAT
' summary or from the items. All lookups and new objects share the unit of work created in Load,
' and the report counters persist across files.
Option Compare Text

Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' The form must be loaded before importing, because luow is created only in the Load handler and
''' every lookup and new object uses it.
''' </summary>
Public Class ImportIneMoney

    ''' <summary>
    ''' Rebuilt for each file in ImportXML. VytvorDokladXML and VytvorPolFSZoSuhrnu then read from
    ''' it by FaktVyd index, alongside the XmlNode for the same invoice.
    ''' </summary>
    Public lXml As XMLHelper

    Public Sub New()

        ' TOTO VOLANIE JE POTREBNÉ PRE DIZAJNÉR WINDOWS FORM.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód do funkcie InitializeComponent().
    End Sub

    ''' <summary>
    ''' Keeps the caller's context and starts the report lists and item counter empty. The counters
    ''' are not reset later, so they grow across every import started from this form instance.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
        ' Na začiatok volanie aj rodičovského konštruktora
        MyBase.New(lAplikaciaWin)

        ' TOTO VOLANIE JE POTREBNÉ PRE DIZAJNÉR WINDOWS FORM.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód do funkcie InitializeComponent().
        lodkial = odkial
        lObjektImportu = objektImportu
        zoznamICO = ""
        zoznamFAK = ""
        ' Counts processed FaktVyd nodes over all files, not invoices actually created. A node
        ' skipped as a duplicate or for an empty variable symbol is still counted.
        pocetpol = 0

        Me.Icon = AplikaciaWin.MainForm.Icon
    End Sub

    ''' <summary>
    ''' One unit of work for the whole form. Each invoice's CommitChanges also saves anything else
    ''' still pending in it, such as objects left over from an invoice that returned early.
    ''' </summary>
    Dim luow As UnitOfWorkEcoSun
    Private writerTXT As StreamWriter
    Private xmlDoc As Xml.XmlDocument
    Dim zoznamICO As String
    Dim pocetpol As Integer
    Dim zoznamFAK As String
    Dim lodkial As String
    Private lObjektImportu As XPObjectObneDor
    ''' <summary>
    ''' Pairs of (directory, file name). Drag and drop fills it, or ImportSpusti1 seeds it with the
    ''' single pair from the edits. It is set to Nothing after a failed import so the next attempt
    ''' starts clean.
    ''' </summary>
    Private ZoznamSuborovPreHromadnyImport As List(Of (String, String))

    ''' <summary>
    ''' Checks run in order and stop at the first failure, focusing the offending control. The
    ''' directory must exist unless a dropped-file list is present, since the edit then holds the
    ''' "[n súbory]" placeholder rather than a path. The 5 and 22 rates must be nonzero because the
    ''' summary import maps the DPH5 and DPH22 tag amounts onto them.
    ''' </summary>
    Private Function Validator() As Boolean
        If BButtonEditAdresar.Text.IsEmpty Then
            ObneDor.Fw.Win.Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If

        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) AndAlso (Me.ZoznamSuborovPreHromadnyImport Is Nothing OrElse Me.ZoznamSuborovPreHromadnyImport.Count = 0) Then
            ObneDor.Fw.Win.Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If

        If Me.BCalcEditDph5.Value = 0 Then
            ObneDor.Fw.Win.Info.Zakaz("Nie je definované pod akou DPH importovať sumu z tagu DPH5")
            Me.BCalcEditDph5.Select()
            Return False
        End If

        If Me.BCalcEditDph22.Value = 0 Then
            ObneDor.Fw.Win.Info.Zakaz("Nie je definované pod akou DPH importovať sumu z tagu DPH22")
            Me.BCalcEditDph22.Select()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Processes every queued file and keeps going after a failure. OK ends False if any file
    ''' fails, and pTextNavrat collects error text plus a running summary appended after each file.
    ''' </summary>
    Private Function ImportSpusti1(ByVal pAdresar As String, pSubor As String, ByRef pTextNavrat As String) As Boolean
        Dim filePath As String = String.Empty

        Dim OK As Boolean = True

        ' With no dropped files the single directory/file pair from the edits becomes a
        ' one-element list, so both paths share the same loop.
        If Me.ZoznamSuborovPreHromadnyImport Is Nothing OrElse Me.ZoznamSuborovPreHromadnyImport.Count = 0 Then
            Me.ZoznamSuborovPreHromadnyImport = New List(Of (String, String)) From {(pAdresar, pSubor)}
        End If

        Dim pocetSpracovanych As Integer
        For Each Pair As (String, String) In Me.ZoznamSuborovPreHromadnyImport
            Dim spracovavanySubor As New FileInfo(Pair.Item2)
            Dim spracovavanyAdresar As New DirectoryInfo(Pair.Item1)
            ' Each file's backup folder sits under that file's own directory. It is created before
            ' the import because ImportXML moves the finished file into it.
            Dim adresarZaloha As New DirectoryInfo(IO.Path.Combine(spracovavanyAdresar.FullName, "Zaloha"))

            If Not Subory.AdresarKontrola(spracovavanyAdresar.FullName) Then
                pTextNavrat = $"Adresár ""{spracovavanyAdresar.FullName}"" neexistuje!"
                OK = False
            ElseIf Not Subory.AdresarKontrolaVytvor(adresarZaloha.FullName, True) Then
                pTextNavrat = $"Nie je možné vytvoriť adresár ""{adresarZaloha.FullName}""!"
                OK = False
            Else
                filePath = ""
                Dim importOK As Boolean
                ' Any exception thrown while processing the file is turned into a message, for
                ' example an unparsable date, a missing document type, currency or card. Invoices
                ' committed before the exception stay saved, and the file is not moved because the
                ' move in ImportXML is never reached.
                Try
                    importOK = ImportXML(spracovavanySubor, spracovavanyAdresar, adresarZaloha, filePath)
                Catch ex As Exception
                    filePath &= $"Súbor ""{spracovavanySubor.Name}"" sa nepodarilo importovať: {ex.Message}{vbNewLine}"
                    importOK = False
                End Try

                If Not importOK Then
                    ' filePath serves here as the ByRef message buffer from ImportXML, not as a
                    ' path.
                    pTextNavrat = $"{pTextNavrat}{filePath}{vbNewLine}"
                    OK = False
                Else
                    ' Counts only files that imported and moved without error.
                    pocetSpracovanych += 1
                End If

                ' The summary line depends on which report lists are non-empty. For example, 2
                ' successful files and 5 nodes with both lists empty give "Spracované súbory: 2,
                ' položky: 5". Because this runs per file, the text holds one line per file with
                ' running totals.
                If zoznamICO.IsEmpty Then
                    If zoznamFAK.IsEmpty Then
                        pTextNavrat = $"{pTextNavrat}{vbNewLine}Spracované súbory: {pocetSpracovanych}, položky: {pocetpol} "
                    Else
                        pTextNavrat = $"{pTextNavrat}{vbNewLine}Spracované súbory: {pocetSpracovanych}, položky: {pocetpol}{vbNewLine}Opakovaný import: {zoznamFAK} "
                    End If
                Else
                    If zoznamFAK.IsEmpty Then
                        pTextNavrat = $"{pTextNavrat}{vbNewLine}Spracované súbory: {pocetSpracovanych}. Chýbajú organizácie: {zoznamICO}"
                    Else
                        pTextNavrat = $"{pTextNavrat}{vbNewLine}Spracované súbory: {pocetSpracovanych}. Chýbajú organizácie: {zoznamICO}{vbNewLine}Opakovaný import: {zoznamFAK}"
                    End If
                End If

                ' Strips leading and trailing CR and LF characters so the accumulated text does
                ' not begin or end with blank lines, then adds exactly one line break.
                pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray) & vbNewLine
            End If
        Next

        Return OK
    End Function

    ''' <summary>
    ''' Returns False with a message when the file is missing or cannot be moved. Parsing and
    ''' document errors propagate as exceptions to ImportSpusti1.
    ''' </summary>
    Private Function ImportXML(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim OK As Boolean = True
        ' The backup keeps the original file name, so a later import of a same-named file replaces
        ' it (see the delete before the move).
        Dim zalohaFaktury As New FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))

        Dim faktury As New FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))
        If Not faktury.Exists Then
            pTextNavrat &= $"Súbor ""{faktury.FullName}"" neexistuje!" & vbNewLine
            Return False
        End If

        Dim suborIn As New FileInfo(faktury.FullName)
        ' The helper is paired with the source file and a "Sprac_"-prefixed name in the same
        ' directory.
        lXml = New XMLHelper(faktury.FullName, IO.Path.Combine(suborIn.DirectoryName, "Sprac_" & suborIn.Name))

        Dim i As Integer = 0
        Dim pocetDokladov As Integer = 3

        xmlDoc = New Xml.XmlDocument
        xmlDoc.Load(faktury.FullName)

        Dim Invo As String

        ' Nodes are processed in document order. Index i is used both for this node list and for
        ' the XMLHelper index lookups, so both must address the same FaktVyd.
        Dim objectList As Xml.XmlNodeList = xmlDoc.SelectNodes("//MoneyData/SeznamFaktVyd/FaktVyd")

        pocetDokladov = objectList.Count

        ' The progress display is first given the file name and the node count. It is updated for
        ' each node after the first and called once more when the loop ends.
        AplikaciaWin.AktualizujProgress(faktury.FullName, String.Empty, pocetDokladov.ToString, -1, True)
        For i = 0 To pocetDokladov - 1
            Dim faktVyd As Xml.XmlNode = objectList((i))

            If i = 0 Then
            Else
                AplikaciaWin.AktualizujProgress($"FaktVyd {i}/{pocetDokladov}", String.Empty, String.Empty, i)
            End If

            Invo = lXml.GetElementValueByPath("//MoneyData/SeznamFaktVyd/FaktVyd", i)
            If Invo.IsEmpty Then
            End If
            VytvorDokladXML(Invo, lXml, i, xmlDoc, faktVyd)
            pocetpol += 1
        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3)
        ' Any earlier backup of the same name is deleted first, because FileInfo.MoveTo throws
        ' when the destination already exists.
        Subory.SuborVymaz(zalohaFaktury.FullName)
        Try
            ' A failed move leaves the invoices already committed but reports the file as failed.
            faktury.MoveTo(zalohaFaktury.FullName)
        Catch ex As Exception
            pTextNavrat &= $"Súbor ""{faktury.FullName}"" nie je možné presunúť do ""{zalohaFaktury.FullName}""!" & vbNewLine
            OK = False
        End Try

        Return OK
    End Function

    ''' <summary>
    ''' Creates and commits one invoice from a FaktVyd node. It silently skips nodes with an empty
    ''' variable symbol or an already existing invoice number. An unparsable number or a missing
    ''' main bank account shows a message and skips the node, while other problems throw to the
    ''' per-file handler.
    ''' </summary>
    Private Sub VytvorDokladXML(Invo As String, xmlHelper As XMLHelper, lPoradie As Integer, xmlDokument As Xml.XmlDocument, faktVyd As Xml.XmlNode)
        Dim variabilnySymbolText As String = ""
        variabilnySymbolText = DajObsahNodu(faktVyd, "VarSymbol")
        variabilnySymbolText = ChrTran(variabilnySymbolText, "VF", "")

        If variabilnySymbolText.IsEmpty Then
            Return
        End If

        Dim variabilnySymbol As String
        ' With the option on, a symbol longer than 9 characters keeps eight characters starting at
        ' the third. For example, "991234567800" becomes "12345678".
        If variabilnySymbolText.Length > 9 AndAlso BCheckEditOdseknut3CharVsAkViacAko9.Checked Then
            variabilnySymbol = variabilnySymbolText.Substring(2, 8)
        Else
            variabilnySymbol = variabilnySymbolText
        End If

        Dim cisloDokVs As Long, cisloDoklad As String, cisloDokladLong As Long

        ' When the Doklad field supplies the invoice number it must parse as Long, or the node is
        ' skipped. The variable symbol below must parse as well, since it is still stored in VS
        ' and CisloKV.
        If BCheckEditPouzitPoleDoklad.Checked Then
            cisloDoklad = DajObsahNodu(faktVyd, "Doklad")
            If Not Long.TryParse(cisloDoklad, cisloDokladLong) Then
                ObneDor.Fw.Win.Info.Zakaz($"Nie je možné skonvertovať číslo dokladu ""{cisloDoklad}"" na číslo")
                Return
            End If
        End If

        If Not Long.TryParse(variabilnySymbol, cisloDokVs) Then
            ObneDor.Fw.Win.Info.Zakaz($"Nie je možné skonvertovať variabilný symbol ""{variabilnySymbol}"" na číslo")
            Return
        End If

        ' Looks for an existing invoice whose CisloFa equals either number. When the Doklad option
        ' is off, cisloDokladLong stays 0 and the second operand compares against 0.
        Dim FA As tDokladVE = luow.FindObject(Of tDokladVE)(CriteriaOperator.Parse($"{tDokladFS.FN_CisloFa}= ? OR {tDokladFS.FN_CisloFa}= ?", cisloDokVs, cisloDokladLong))
        If FA IsNot Nothing Then Return
        FA = New tDokladVE(luow)

        ' The key is generated here, so the object has its identity before the lines reference it.
        FA.Oid = Guid.NewGuid
        FA.FA = True

        If BCheckEditPouzitPoleDoklad.Checked Then
            FA.CisloFa = cisloDokladLong
        Else
            FA.CisloFa = cisloDokVs
        End If

        Dim ICO As String = DajObsahNodu(faktVyd, "DodOdb/ICO")
        Dim ICDPH As String = DajObsahNodu(faktVyd, "DodOdb/DIC")
        Dim nazovFirmy As String = DajObsahNodu(faktVyd, "DodOdb/ObchNazev")

        Dim mOrganizacia As tOrganizacia = Nothing

        ' Only the first non-empty identifier is used, in the order ICO, name, IC DPH, with no
        ' fallback. An ICO that is not in the database creates a new organization even if the name
        ' matches an existing one.
        If ICO.IsNotEmpty Then
            mOrganizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICO = ?", ICO))
        ElseIf nazovFirmy.IsNotEmpty Then
            mOrganizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", nazovFirmy))
        ElseIf ICDPH.IsNotEmpty Then
            mOrganizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICDPH = ?", ICDPH))
        End If

        If mOrganizacia Is Nothing Then
            ' The new organization lives in luow and is saved by the invoice's commit.
            mOrganizacia = New tOrganizacia(luow)
            VytvorOrganizaciu1(faktVyd, mOrganizacia, xmlHelper, lPoradie, luow)
        End If

        FA.Organizacia = mOrganizacia

        ' CDate parses with the current culture. An empty or malformed DatUcPr throws, which ends
        ' the whole file in ImportSpusti1.
        FA.Datum = CDate(DajObsahNodu(faktVyd, "DatUcPr"))

        Dim datumDPH As String = DajObsahNodu(faktVyd, "PlnenoDPH")
        ' Values of two characters or fewer are treated as absent, and the accounting date is used
        ' instead. The due date below follows the same rule.
        FA.DatumDanPln = If(datumDPH.Length > 2, CDate(datumDPH), FA.Datum)

        FA.DatumV = CDate(DajObsahNodu(faktVyd, "Vystaveno"))

        Dim datumSplat As String = DajObsahNodu(faktVyd, "Splatno")
        FA.DatumSplatnosti = If(datumSplat.Length > 2, CDate(datumSplat), FA.Datum)
        FA.OrganizaciaNazov = mOrganizacia.Nazov
        FA.FakturacnaAdresa = mOrganizacia.FakturacnaAdresa
        FA.ICDPH = mOrganizacia.ICDPH
        ' May throw when no document type is configured. The invoice and any new organization then
        ' remain uncommitted in luow.
        FA.Typ = DajTypDokladu(faktVyd)

        Dim bankovyUcetVlastnejOrg As ObneDor.EcoSun.Data.tBankovyUcet = luow.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia.HlavnyUcet
        ' Returns before any commit, so the objects created so far stay pending in the shared unit
        ' of work.
        If bankovyUcetVlastnejOrg Is Nothing Then
            ObneDor.Fw.Win.Info.Zakaz("Nie je zadaný HLAVNÝ bankový účet vlastnej organizácie ...")
            Return
        End If
        ' The account is loaded by key into luow so that the reference on FA belongs to the same
        ' XPO session as FA.
        FA.VlastnyBU = luow.GetObjectByKey(Of tBankovyUcet)(bankovyUcetVlastnejOrg.Oid)

        FA.Poznamka2 = DajObsahNodu(faktVyd, "Popis")

        ' Lines are built, totals recalculated and everything committed once before the number
        ' fields are written again.
        VytvorPolFS1(FA, faktVyd, xmlHelper, lPoradie, luow)
        FA.Prepocet()
        luow.CommitChanges()

        ' With application logic switched off, the invoice number, variable symbol, KV number and
        ' due date are written again after the first commit. The second commit therefore stores
        ' these imported values whatever the first recalculation and commit set.
        FA.AplikacnaLogikaVypnuta = True
        If BCheckEditPouzitPoleDoklad.Checked Then
            FA.CisloFa = cisloDokladLong
        Else
            FA.CisloFa = cisloDokVs
        End If

        FA.VS = variabilnySymbol
        FA.CisloKV = variabilnySymbol
        ' Reads Splatno through the XMLHelper by index rather than from faktVyd. It applies the
        ' same more-than-two-characters rule as above.
        If xmlHelper.GetElementValueByParentPath("//MoneyData/SeznamFaktVyd/FaktVyd", lPoradie, "Splatno").Length > 2 Then
            FA.DatumSplatnosti = CDate(xmlHelper.GetElementValueByParentPath("//MoneyData/SeznamFaktVyd/FaktVyd", lPoradie, "Splatno"))
        Else
            FA.DatumSplatnosti = FA.Datum
        End If

        FA.AplikacnaLogikaVypnuta = False

        FA.Prepocet()
        luow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Picks the document type in priority order. A MOSS state or a VAT code containing "OSS" gives
    ''' movement 219, domestic reverse charge gives 218, an EU VAT number gives 215, and anything
    ''' else gives 200. For example, DIC "CZ12345678" with no MOSS data and no reverse charge
    ''' resolves to 215.
    ''' </summary>
    Private Function DajTypDokladu(faktVyd As Xml.XmlNode) As tDokladTyp
        Dim kodDPH As String = DajObsahNodu(faktVyd, "KodDPH").Trim.ToUpperInvariant
        Dim statMOSS As String = DajObsahNodu(faktVyd, "StatMOSS").Trim.ToUpperInvariant
        ' Spaces are removed and the value upper-cased so prefix tests such as "SK" and the EU
        ' country list match regardless of formatting.
        Dim ICDPH As String = DajObsahNodu(faktVyd, "DodOdb/DIC").Replace(" ", "").Trim.ToUpperInvariant

        If statMOSS.IsNotEmpty OrElse kodDPH.Contains("OSS") Then
            Return DajTypDokladu(BLookUpEditTypDokladu3, 219, statMOSS)

        ElseIf JeTuzemskeSamozdanenie(faktVyd, ICDPH, kodDPH) Then
            Return DajTypDokladu(BLookUpEditTypDokladu2, 218)

        ElseIf JePlatcaEU(ICDPH) Then
            Return DajTypDokladu(BLookUpEditTypDokladu1, 215)

        Else
            Return DajTypDokladu(BLookUpEditTypDokladu, 200)
        End If
    End Function

    ''' <summary>
    ''' A type chosen in the matching lookup editor always wins. Otherwise 219 is searched by
    ''' movement code and state. Movement 200 first tries the document type coded "200-00", and then
    ''' any type with the movement code is accepted. If none is found it throws, which fails the
    ''' current file.
    ''' </summary>
    Private Function DajTypDokladu(editor As bLookUpEdit, kodPohybu As Integer, Optional stat As String = "") As tDokladTyp
        Dim editorValue As tDokladTyp = TryCast(editor.EditValue, tDokladTyp)

        If editorValue IsNot Nothing Then
            ' Re-fetches the selected type into luow so the invoice references an object from its
            ' own session.
            Return luow.GetObjectByKey(Of tDokladTyp)(editorValue.Oid)
        End If

        Dim typ As tDokladTyp = Nothing
        If kodPohybu = 219 AndAlso stat.IsNotEmpty Then
            typ = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("TypPohybu.Kod = ? And Stat.Skratka2 = ?", kodPohybu, stat))
        End If

        If typ Is Nothing AndAlso kodPohybu = 200 Then
            typ = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", "200-00"))
        End If

        If typ Is Nothing Then
            typ = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("TypPohybu.Kod = ?", kodPohybu))
        End If

        If typ Is Nothing Then
            Throw New Exception($"Nie je nastavený typ dokladu pre pohyb {kodPohybu}{If(stat.IsNotEmpty, $" a štát {stat}", "")}.")
        End If

        Return typ
    End Function

    ''' <summary>
    ''' Tests only the first two characters of the VAT number against the listed prefixes and "XI".
    ''' With Option Compare Text these comparisons ignore case. "SK" is not listed, so Slovak
    ''' numbers fall through to type 200 unless reverse charge applies.
    ''' </summary>
    Private Function JePlatcaEU(icDPH As String) As Boolean

        If icDPH.Length < 2 Then
            Return False
        End If

        Dim stat As String = icDPH.Substring(0, 2)

        Return Not (stat <> "AT" _
            AndAlso stat <> "BE" _
            AndAlso stat <> "BG" _
            AndAlso stat <> "CY" _
            AndAlso stat <> "CZ" _
            AndAlso stat <> "DE" _
            AndAlso stat <> "DK" _
            AndAlso stat <> "EE" _
            AndAlso stat <> "EL" _
            AndAlso stat <> "ES" _
            AndAlso stat <> "FI" _
            AndAlso stat <> "FR" _
            AndAlso stat <> "GR" _
            AndAlso stat <> "HR" _
            AndAlso stat <> "HU" _
            AndAlso stat <> "IE" _
            AndAlso stat <> "IT" _
            AndAlso stat <> "LT" _
            AndAlso stat <> "LU" _
            AndAlso stat <> "LV" _
            AndAlso stat <> "MT" _
            AndAlso stat <> "NL" _
            AndAlso stat <> "PL" _
            AndAlso stat <> "PT" _
            AndAlso stat <> "RO" _
            AndAlso stat <> "SE" _
            AndAlso stat <> "SI") OrElse stat = "XI"
    End Function

    ''' <summary>
    ''' Requires a Slovak VAT number. Reverse charge is then detected by a VAT code containing
    ''' "A2SP" or "PDP", or by any non-service item with a non-empty PredmPln.
    ''' </summary>
    Private Function JeTuzemskeSamozdanenie(faktVyd As Xml.XmlNode, icDPH As String, kodDPH As String) As Boolean
        If Not icDPH.StartsWith("SK") Then
            Return False
        End If

        If kodDPH.Contains("A2SP") OrElse kodDPH.Contains("PDP") Then
            Return True
        End If

        For Each nodPolozka As Xml.XmlNode In faktVyd.SelectNodes("SeznamPolozek/Polozka/NesklPolozka/PredmPln")
            If nodPolozka.InnerText.IsNotEmpty Then
                Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Used only on the item path. EUR or no currency leaves the invoice in domestic currency. The
    ''' rate comes from the file divided by its quantity; for example, Kurs 2530 per Mnozstvi 100
    ''' gives 25.3. Otherwise the stored rate for the tax date is used, which needs DatumDanPln set
    ''' beforehand.
    ''' </summary>
    Private Sub NastavCudziuMenu(doklad As tDokladVE, faktVyd As Xml.XmlNode, muow As UnitOfWorkEcoSun)
        Dim menaSKratka As String = DajObsahNodu(faktVyd, "Valuty/Mena/Kod").Trim.ToUpperInvariant

        If menaSKratka.IsEmpty OrElse menaSKratka = "EUR" Then
            Return
        End If

        Dim mena As tMena = muow.FindObject(Of tMena)(CriteriaOperator.Parse($"{tMena.FN_KodMeny} = ?", menaSKratka))
        If mena Is Nothing Then
            Throw New Exception($"Mena {menaSKratka} z dokladu {DajObsahNodu(faktVyd, "Doklad")} nie je založená v EcoSune.")
        End If

        Dim kurz As Decimal = DajDecimal(faktVyd, "Valuty/Mena/Kurs")
        Dim mnozstvi As Decimal = DajDecimal(faktVyd, "Valuty/Mena/Mnozstvi", 1)
        ' A zero quantity is treated as 1 so the division cannot fail.
        If mnozstvi = 0 Then
            mnozstvi = 1
        End If

        If kurz > 0 Then
            kurz /= mnozstvi
        End If

        If kurz <= 0 Then
            kurz = mena.DajKurzPreDatum(doklad.DatumDanPln)
        End If

        If kurz <= 0 Then
            ' Throws when neither the file nor the currency table gives a positive rate, failing
            ' the current file.
            Throw New Exception($"Pre menu {menaSKratka} nie je zadaný kurz na doklade {DajObsahNodu(faktVyd, "Doklad")}.")
        End If

        doklad.CudziaMena = True
        doklad.Mena = mena
        doklad.Kurz = kurz
        ' The same rate is used for the invoice and for its VAT, and VytvorPolFS1polozka converts
        ' foreign prices with it.
        doklad.KurzDph = kurz
    End Sub

    ''' <summary>
    ''' Fills a new organization from the DodOdb node. ICO and DIC are cut to 18 characters, and the
    ''' ID and short name to the first 20 characters of the name. A new organization is always
    ''' created as a customer.
    ''' </summary>
    Private Sub VytvorOrganizaciu1(faktVyd As Xml.XmlNode, mOrganizacia As tOrganizacia, xmlHelper As XMLHelper, lPoradie As Integer, muow As UnitOfWorkEcoSun)
        mOrganizacia.Nazov = DajObsahNodu(faktVyd, "DodOdb/ObchNazev")
        mOrganizacia.ICDPH = DajObsahNodu(faktVyd, "DodOdb/DIC")

        Dim ico As String = DajObsahNodu(faktVyd, "DodOdb/ICO")
        If ico.Length > 18 Then
            mOrganizacia.ICO = ico.Substring(0, 18)
        Else
            mOrganizacia.ICO = ico
        End If
        mOrganizacia.PravnySubjekt = EnumPravnySubjekt.Subnikatel
        ' An ICO longer than one character marks a legal person. Otherwise the Subnikatel default
        ' set above stays.
        If mOrganizacia.ICO.Length > 1 Then
            mOrganizacia.PravnySubjekt = EnumPravnySubjekt.PravnickaOsoba
        End If
        Dim dic As String = DajObsahNodu(faktVyd, "DodOdb/DICSK")
        If dic.Length > 18 Then
            mOrganizacia.DIC = dic.Substring(0, 18)
        Else
            mOrganizacia.DIC = dic
        End If
        If mOrganizacia.Nazov.Length > 20 Then
            mOrganizacia.IdOrganizacie = mOrganizacia.Nazov.Substring(0, 20)
            mOrganizacia.SkratenyNazov = mOrganizacia.Nazov.Substring(0, 20)
        Else
            mOrganizacia.IdOrganizacie = mOrganizacia.Nazov
            mOrganizacia.SkratenyNazov = mOrganizacia.Nazov
        End If
        mOrganizacia.TypPartnera = ObneDor.EcoSun.Data.EnumTypPartnera.Odberatel
        Dim mAdresa As tAdresa = New tAdresa(muow)
        mAdresa.PSC = DajObsahNodu(faktVyd, "DodOdb/ObchAdresa/PSC")
        mAdresa.Ulica = DajObsahNodu(faktVyd, "DodOdb/ObchAdresa/Ulice")
        mAdresa.Mesto = DajObsahNodu(faktVyd, "DodOdb/ObchAdresa/Misto")
        Dim kodStatu As String = DajObsahNodu(faktVyd, "DodOdb/ObchAdresa/KodStatu")
        ' A missing country code defaults to "SK". If no tStat matches, the address is saved with
        ' no state.
        If kodStatu.IsEmpty Then
            kodStatu = "SK"
        End If
        Dim Stat As tStat = muow.FindObject(Of tStat)(CriteriaOperator.Parse($"{tStat.FN_Skratka2} = ?", kodStatu))
        mAdresa.Stat = If(Stat IsNot Nothing, Stat, Nothing)
        ' One address object serves as the postal and billing address and is also added to the
        ' address collection.
        mOrganizacia.PostovaAdresa = mAdresa
        mOrganizacia.FakturacnaAdresa = mAdresa
        mOrganizacia.Adresy.Add(mAdresa)
    End Sub

    ''' <summary>
    ''' A SouhrnDPH node selects the summary path, which never sets a foreign currency. Without it
    ''' the currency is set first, because the item path chooses the price element by CudziaMena and
    ''' converts prices with Kurz.
    ''' </summary>
    Private Sub VytvorPolFS1(OasisHlavicka As tDokladVE, faktVyd As Xml.XmlNode, xmlHelper As XMLHelper, lPoradie As Integer, muow As UnitOfWorkEcoSun)
        If faktVyd.SelectSingleNode("SouhrnDPH") IsNot Nothing Then
            VytvorPolFSZoSuhrnu(OasisHlavicka, xmlHelper, lPoradie, muow)
        Else
            NastavCudziuMenu(OasisHlavicka, faktVyd, muow)
            VytvorPolFSZPoloziek(OasisHlavicka, faktVyd, muow)
        End If
    End Sub

    ''' <summary>
    ''' Creates one line per non-zero base from the 0, 5, 19 and 22 summary tags, using the rates
    ''' entered on the form for the 5, 19 and 22 tags. The values pass through ChrTran with "." and
    ''' "," before Convert.ToDecimal, which parses with the current culture.
    ''' </summary>
    Private Sub VytvorPolFSZoSuhrnu(OasisHlavicka As tDokladVE, xmlHelper As XMLHelper, lPoradie As Integer, muow As UnitOfWorkEcoSun)
        Dim mPolFS As tPolFS
        Dim baseText As String = ""
        Dim itemText As String = ""
        Dim dane0 As Decimal = 0
        Dim dane5 As Decimal = 0
        Dim dph5 As Decimal = 0
        Dim dane19 As Decimal = 0
        Dim dph19 As Decimal = 0
        Dim dane22 As Decimal = 0
        Dim dph22 As Decimal = 0
        Dim celkem As Decimal = 0

        baseText = xmlHelper.GetElementValueByParentPath("//MoneyData/SeznamFaktVyd/FaktVyd", lPoradie, "SouhrnDPH/Zaklad0")

        If Convert.ToDecimal(ChrTran(baseText, ".", ",")) <> 0 Then
            mPolFS = New tPolFS(muow)
            mPolFS.SetDokladFenrevel(OasisHlavicka)
            VytvorPolFS1polozka(mPolFS, "Položka v nulovej sadzbe ", 0, Convert.ToDecimal(ChrTran(baseText, ".", ",")), 0, muow)
            OasisHlavicka.Polozky.Add(mPolFS)
        End If

        ' The totals take each base and VAT whether or not a line was created, so they can be
        ' compared with Celkem.
        dane0 = Convert.ToDecimal(ChrTran(baseText, ".", ","))

        baseText = xmlHelper.GetElementValueByParentPath("//MoneyData/SeznamFaktVyd/FaktVyd", lPoradie, "SouhrnDPH/Zaklad5")
        itemText = xmlHelper.GetElementValueByParentPath("//MoneyData/SeznamFaktVyd/FaktVyd", lPoradie, "SouhrnDPH/DPH5")

        If Convert.ToDecimal(ChrTran(baseText, ".", ",")) <> 0 Then
            mPolFS = New tPolFS(muow)
            mPolFS.SetDokladFenrevel(OasisHlavicka)
            VytvorPolFS1polozka(mPolFS, "Položka", CInt(Me.BCalcEditDph5.Value), Convert.ToDecimal(ChrTran(baseText, ".", ",")), Convert.ToDecimal(ChrTran(itemText, ".", ",")), muow)
            OasisHlavicka.Polozky.Add(mPolFS)
        End If

        dane5 = Convert.ToDecimal(ChrTran(baseText, ".", ","))
        dph5 = Convert.ToDecimal(ChrTran(itemText, ".", ","))

        baseText = xmlHelper.GetElementValueByParentPath("//MoneyData/SeznamFaktVyd/FaktVyd", lPoradie, "SouhrnDPH/Zaklad19")
        itemText = xmlHelper.GetElementValueByParentPath("//MoneyData/SeznamFaktVyd/FaktVyd", lPoradie, "SouhrnDPH/DPH19")

        ' The 19 tags are optional. When both are empty they are skipped and count as zero, while
        ' the other rates are always read.
        If baseText.IsNotEmpty OrElse itemText.IsNotEmpty Then
            If Convert.ToDecimal(ChrTran(baseText, ".", ",")) <> 0 Then
                mPolFS = New tPolFS(muow)
                mPolFS.SetDokladFenrevel(OasisHlavicka)
                VytvorPolFS1polozka(mPolFS, "Položka", CInt(Me.BCalcEditDph19.Value), Convert.ToDecimal(ChrTran(baseText, ".", ",")), Convert.ToDecimal(ChrTran(itemText, ".", ",")), muow)
                OasisHlavicka.Polozky.Add(mPolFS)
            End If

            dane19 = Convert.ToDecimal(ChrTran(baseText, ".", ","))
            dph19 = Convert.ToDecimal(ChrTran(itemText, ".", ","))
        End If

        baseText = xmlHelper.GetElementValueByParentPath("//MoneyData/SeznamFaktVyd/FaktVyd", lPoradie, "SouhrnDPH/Zaklad22")
        itemText = xmlHelper.GetElementValueByParentPath("//MoneyData/SeznamFaktVyd/FaktVyd", lPoradie, "SouhrnDPH/DPH22")
        If Convert.ToDecimal(ChrTran(baseText, ".", ",")) <> 0 Then
            mPolFS = New tPolFS(muow)
            mPolFS.SetDokladFenrevel(OasisHlavicka)
            VytvorPolFS1polozka(mPolFS, "Položka", CInt(Me.BCalcEditDph22.Value), Convert.ToDecimal(ChrTran(baseText, ".", ",")), Convert.ToDecimal(ChrTran(itemText, ".", ",")), muow)
            OasisHlavicka.Polozky.Add(mPolFS)
        End If
        dane22 = Convert.ToDecimal(ChrTran(baseText, ".", ","))
        dph22 = Convert.ToDecimal(ChrTran(itemText, ".", ","))
        celkem = Convert.ToDecimal(ChrTran(xmlHelper.GetElementValueByParentPath("//MoneyData/SeznamFaktVyd/FaktVyd", lPoradie, "Celkem"), ".", ","))

        ' Any gap between Celkem and the summed bases plus VAT becomes a 0% rounding line. For
        ' example, Celkem 123.40 against bases and VAT totalling 123.39 adds a line of 0.01.
        Dim spolu As Decimal = dane0 + dane5 + dane19 + dane22 + dph5 + dph19 + dph22

        If celkem <> spolu Then
            mPolFS = New tPolFS(muow)
            mPolFS.SetDokladFenrevel(OasisHlavicka)
            VytvorPolFS1polozka(mPolFS, "Položka zaokrúhlenie ", 0, celkem - spolu, 0, muow)
            OasisHlavicka.Polozky.Add(mPolFS)
        End If

    End Sub

    ''' <summary>
    ''' Sums item prices per VAT rate and creates one line per rate, followed by a rounding line for
    ''' any difference from the invoice total. It throws when there are neither a summary nor items.
    ''' </summary>
    Private Sub VytvorPolFSZPoloziek(doklad As tDokladVE, faktVyd As Xml.XmlNode, muow As UnitOfWorkEcoSun)

        Dim nodList As Xml.XmlNodeList = faktVyd.SelectNodes("SeznamPolozek/Polozka")

        If nodList Is Nothing OrElse nodList.Count = 0 Then
            Throw New Exception($"Doklad {DajObsahNodu(faktVyd, "Doklad")} nemá súhrn DPH ani položky, z ktorých by sa dali vypočítať sumy.")
        End If

        Dim listSum As New Dictionary(Of Decimal, Decimal())

        For Each nodPolozka As Xml.XmlNode In nodList
            Dim PocetMJ As Decimal = DajDecimal(nodPolozka, "PocetMJ", 1D)
            Dim SazbaDPH As Decimal = DajDecimal(nodPolozka, "SazbaDPH")
            ' For foreign-currency invoices the price is read from the Valuty element instead of
            ' Cena.
            Dim CenaBezDPH As Decimal = DajDecimal(nodPolozka, If(doklad.CudziaMena, "Valuty", "Cena"))
            Dim cenaTyp As Integer = CInt(DajDecimal(nodPolozka, "CenaTyp", 0))

            Dim CenaNaRiadok As Decimal = CenaBezDPH * PocetMJ

            ' The discount percentage is applied only when the price is not already marked as
            ' discounted. For example, price 10, quantity 3 and Sleva 10 give 30 × 0.9 = 27.
            If Not DajBoolean(nodPolozka, "CenaPoSleve") Then
                Dim sleva As Decimal = DajDecimal(nodPolozka, "Sleva")
                If sleva <> 0 Then
                    CenaNaRiadok *= ((100 - sleva) / 100)
                End If
            End If

            Dim celkovaCenaBezDPH, celkovaCenaSDPH As Decimal

            ' CenaTyp decides what the line amount means. Type 1 is gross: 121 at 21% gives net
            ' 100. Type 2 is the VAT amount itself: 21 at 21% gives net 100 and gross 121. Type 3
            ' uses the same amount as net and gross. Any other type is net: 27 at 20% gives gross
            ' 32.4.
            Select Case cenaTyp
                Case 1
                    ' "cena vč DPH, ale mapování MSS cenu považuje za cenu s DPH i když by podle názvu/popisu měla být bez DPH (viz horní napověda) ..."
                    celkovaCenaSDPH = CenaNaRiadok
                    celkovaCenaBezDPH = If(SazbaDPH = 0, celkovaCenaSDPH, (celkovaCenaSDPH * 100) / (100 + SazbaDPH))
                Case 2
                    ' "cena bez DPH, ale mapování MSS cena je vlastně s DPH jenom ..."
                    celkovaCenaBezDPH = If(SazbaDPH = 0, 0, (CenaNaRiadok * 100) / SazbaDPH)
                    celkovaCenaSDPH = celkovaCenaBezDPH + CenaNaRiadok
                Case 3
                    ' "bez DPH i v EcoSole, ale importér tohoto exportu hodnotu vždy považuje za cenu s DPH ..."
                    celkovaCenaBezDPH = CenaNaRiadok
                    celkovaCenaSDPH = CenaNaRiadok
                Case Else
                    ' "bez DPH i v EcoSole ..."
                    celkovaCenaBezDPH = CenaNaRiadok
                    celkovaCenaSDPH = (celkovaCenaBezDPH * (100 + SazbaDPH)) / 100
            End Select

            If Not listSum.ContainsKey(SazbaDPH) Then
                ' An array with upper bound 1 has two slots: index 0 accumulates net and index 1
                ' gross for this rate.
                listSum.Add(SazbaDPH, New Decimal(1) {})
            End If

            listSum(SazbaDPH)(0) += celkovaCenaBezDPH
            listSum(SazbaDPH)(1) += celkovaCenaSDPH
        Next

        Dim celkovaZakladneSumyBezDPH As Decimal = 0
        For Each kvp As KeyValuePair(Of Decimal, Decimal()) In listSum
            ' Rates whose sums are both zero create no line. The difference between gross and net
            ' is passed as the VAT amount.
            If kvp.Value(0) <> 0 OrElse kvp.Value(1) <> 0 Then
                Dim mPolFS As New tPolFS(muow)
                mPolFS.SetDokladFenrevel(doklad)
                VytvorPolFS1polozka(mPolFS, "Položka", kvp.Key, kvp.Value(0), kvp.Value(1) - kvp.Value(0), muow, doklad.CudziaMena, True)
                doklad.Polozky.Add(mPolFS)
            End If
            ' Despite its name this accumulates the gross sums, since it is compared with the
            ' invoice's gross Celkem.
            celkovaZakladneSumyBezDPH += kvp.Value(1)
        Next

        Dim menaText As String = If(doklad.CudziaMena, "Valuty/Celkem", "Celkem")
        ' A missing Celkem defaults to the computed gross, which makes the difference zero so no
        ' rounding line is added.
        Dim celkovaCenaBezZaokruhldenia As Decimal = DajDecimal(faktVyd, menaText, celkovaZakladneSumyBezDPH)

        PridajZaokruhlenie(doklad, celkovaCenaBezZaokruhldenia - celkovaZakladneSumyBezDPH, muow)
    End Sub

    Private Sub PridajZaokruhlenie(doklad As tDokladVE, rozdiel As Decimal, muow As UnitOfWorkEcoSun)
        ' Differences below 0.0001 in absolute value are ignored.
        If Math.Abs(rozdiel) < 0.0001D Then
            Return
        End If

        Dim mPolFS As New tPolFS(muow)

        mPolFS.SetDokladFenrevel(doklad)
        VytvorPolFS1polozka(mPolFS, "Položka zaokrúhlenie ", 0, rozdiel, 0, muow, doklad.CudziaMena, True)
        doklad.Polozky.Add(mPolFS)
    End Sub

    ''' <summary>
    ''' Fills one line with its card, unit, VAT rate and prices, quantity 1. Rounding lines take the
    ''' card chosen in KartaZ, other lines the one chosen in Karta. Either falls back to catalogue
    ''' "ab" in store "00" when nothing is selected. Throws when no catalogue results.
    ''' </summary>
    Private Sub VytvorPolFS1polozka(lPolFS As tPolFS, NazovPolozky As String, percento As Decimal, zaklad As Decimal, zakladDPH As Decimal, muow As UnitOfWorkEcoSun, Optional cudziaMena As Boolean = False, Optional kontrolovatSadzbu As Boolean = False)
        Dim cisloSkladu As String = "00"
        Dim cisloKartyZKatalogu As String = "ab"

        Dim elsave As tSklad = muow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{tSklad.FN_Cislo} = ?", cisloSkladu)) ' mapování skladu
        Dim ELKarta As tKarta = muow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{tKatalog.FN_Cislo} = ? And ({NameOf(tKarta.Sklad)}.{tSklad.FN_Cislo} = ?)", cisloKartyZKatalogu, cisloSkladu))
        Dim karta As tKarta = muow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{TableBaseSun.FN_Oid} = ?", Me.BLookUpEditKarta.EditValue))

        Dim ELKartaOprava As tKarta = muow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{tKatalog.FN_Cislo} = ? And ({NameOf(tKarta.Sklad)}.{tSklad.FN_Cislo} = ?)", cisloKartyZKatalogu, cisloSkladu))
        Dim kartaOprava As tKarta = muow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{TableBaseSun.FN_Oid} = ?", Me.BLookUpEditKartaZ.EditValue))

        ' Rounding lines are recognised by this exact name, trailing space included. Under Option
        ' Compare Text the comparison ignores case.
        If NazovPolozky = "Položka zaokrúhlenie " Then
            If kartaOprava IsNot Nothing Then
                lPolFS.SkladKarta = kartaOprava
            Else
                lPolFS.SkladKarta = ELKartaOprava
            End If
        Else
            If karta IsNot Nothing Then
                lPolFS.SkladKarta = karta
            Else
                lPolFS.SkladKarta = ELKarta
            End If
        End If

        If lPolFS.Katalog Is Nothing Then
            Throw New Exception("Položka nemá žiadny katalóg - nenašla sa žiadna karta podľa čísla a skladu a ani v okne importu nie je zvolená záložná karta." & vbNewLine & "Treba skontrolovať čísla kariet a tvolený sklad v súbore a či exisutjú také aj v Ecosune alebo zvoliť v okne importu kartu ktorá sa použije keď sa žiadna podľa čísla a skladu nenájde.")
        End If

        lPolFS.MJ = lPolFS.Katalog.MJ

        lPolFS.DphSadzba = muow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{tDphSadzba.FN_Percento} = ?", percento))
        ' Only the item path and its rounding line require the rate to exist. The summary path
        ' accepts a line with no rate found.
        If kontrolovatSadzbu AndAlso lPolFS.DphSadzba Is Nothing Then
            Throw New Exception($"V EcoSune nie je založená sadzba DPH {percento} %.")
        End If

        lPolFS.Nazov = NazovPolozky
        lPolFS.Poznamka = Text2Rtf(NazovPolozky)
        ' Quantity is 1, so the prices written below are line totals.
        lPolFS.Vydaj = 1
        lPolFS.Vydaj_mj = 1

        ' The foreign-currency prices are converted with DokladFS.Kurz, so SetDokladFenrevel must run
        ' before this call, and the invoice rate must already be set.
        If cudziaMena Then
            lPolFS.CmCenaBezDph = zaklad
            lPolFS.CmCenaDph = zaklad + zakladDPH
            lPolFS.CenaBezDph = PrepoctyOasis.DajCenuZoZahranicnej(lPolFS.CmCenaBezDph, lPolFS.DokladFS.Kurz)
            lPolFS.CenaDph = PrepoctyOasis.DajCenuZoZahranicnej(lPolFS.CmCenaDph, lPolFS.DokladFS.Kurz)
        Else
            lPolFS.CenaBezDph = zaklad
            lPolFS.CenaDph = zaklad + zakladDPH
        End If

    End Sub

    ''' <summary>
    ''' Opens the folder picker at the current path and writes the choice back only on OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim dlg As New FolderBrowserDialog()
        dlg.RootFolder = Environment.SpecialFolder.MyComputer
        dlg.ShowNewFolderButton = True
        dlg.Description = "Adresár pre import"
        dlg.SelectedPath = BButtonEditAdresar.Text
        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = dlg.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' On success the form closes. On failure the dropped-file list is cleared, so a retry uses the
    ''' directory and file edits unless new files are dropped.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim navratovyText As String = String.Empty

        If Not Validator() Then
            Return
        End If

        Dim uspech As Boolean = ImportSpusti1(BButtonEditAdresar.Text, Me.BButtonEditSubor.Text, navratovyText)

        Info.ZobrazitText($"Import {If(uspech, "", " - chyba")}", navratovyText, True)

        If uspech Then
            Me.Close()
        Else
            Me.ZoznamSuborovPreHromadnyImport = Nothing
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Opening the chosen file tests that it can be read. Only the file name is stored, and
    ''' ImportSpusti1 combines it with the directory edit.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim ofd As New OpenFileDialog
        Dim path As String
        Dim adresar As String
        If Me.BButtonEditAdresar.Text <> "" Then
            adresar = Me.BButtonEditAdresar.Text
        Else
            adresar = AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        ofd.InitialDirectory = adresar
        ofd.Filter = "XML súbor (*.xml)|*.xml"
        ofd.FilterIndex = 1
        ofd.RestoreDirectory = True
        ofd.Multiselect = False

        Dim nOpen As Integer

        If ofd.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Dim thisFile As FileInfo = Nothing
            Dim streamofd As System.IO.Stream
            nOpen = ofd.FileNames.Length
            ' Multiselect is off, so exactly one name is expected.
            If nOpen = 1 Then
                Try
                    streamofd = ofd.OpenFile
                Catch
                    streamofd = Nothing
                End Try
                If Not (streamofd Is Nothing) Then
                    path = ofd.FileName
                    thisFile = New FileInfo(path)
                    Me.BButtonEditSubor.Text = thisFile.Name
                    streamofd.Close()
                    streamofd.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Creates the shared unit of work and binds each document-type lookup to types of its movement
    ''' code (200, 215, 218, 219), matching the editors DajTypDokladu reads. Both card lookups share
    ''' one server-side source.
    ''' </summary>
    Private Sub ImportIneMoney_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        luow = New UnitOfWorkEcoSun(AplikaciaData)

        ObneDor.Fw.Win.SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu, NameOf(tDokladTyp.Kod), New XPCollectionSun(luow, GetType(EcoSun.Data.tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 200")), TableBaseSun.FN_Oid, New String() {NameOf(tDokladTyp.Kod), NameOf(tDokladTyp.Nazov)})
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu1, NameOf(tDokladTyp.Kod), New XPCollectionSun(luow, GetType(EcoSun.Data.tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 215")), TableBaseSun.FN_Oid, New String() {NameOf(tDokladTyp.Kod), NameOf(tDokladTyp.Nazov)})
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu2, NameOf(tDokladTyp.Kod), New XPCollectionSun(luow, GetType(EcoSun.Data.tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 218")), TableBaseSun.FN_Oid, New String() {NameOf(tDokladTyp.Kod), NameOf(tDokladTyp.Nazov)})
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu3, NameOf(tDokladTyp.Kod), New XPCollectionSun(luow, GetType(EcoSun.Data.tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 219")), TableBaseSun.FN_Oid, New String() {NameOf(tDokladTyp.Kod), NameOf(tDokladTyp.Nazov)})

        Dim xpsKarta As New XPServerCollectionSourceSun(luow, GetType(tKarta))
        ObneDor.Fw.Win.SpolFun.BindSearchLookUpEdit(Me.BLookUpEditKarta, NameOf(tKarta.Katalog) & "." & NameOf(tKatalog.Cislo), xpsKarta, NameOf(tKarta.Oid), New String() {NameOf(tKarta.Sklad) & "." & NameOf(tSklad.Cislo), NameOf(tKarta.Katalog) & "." & NameOf(tKatalog.Cislo), NameOf(tKarta.Katalog) & "." & NameOf(tKatalog.Nazov)}, Nothing, 0, "")
        ObneDor.Fw.Win.SpolFun.BindSearchLookUpEdit(Me.BLookUpEditKartaZ, NameOf(tKarta.Katalog) & "." & NameOf(tKatalog.Cislo), xpsKarta, NameOf(tKarta.Oid), New String() {NameOf(tKarta.Sklad) & "." & NameOf(tSklad.Cislo), NameOf(tKarta.Katalog) & "." & NameOf(tKatalog.Cislo), NameOf(tKarta.Katalog) & "." & NameOf(tKatalog.Nazov)}, Nothing, 0, "")

        HodnotyNacitajVsetky()
        Me.BCalcEditDph5.SetFormatInteger()
        Me.BCalcEditDph19.SetFormatInteger()
        Me.BCalcEditDph22.SetFormatInteger()

        ' Values containing "[" are the file-count placeholder written by the drop handler. They
        ' are cleared because they name no real directory or file.
        If Me.BButtonEditAdresar.EditValue IsNot Nothing AndAlso Me.BButtonEditAdresar.EditValue.ToString.Contains("[") Then
            Me.BButtonEditAdresar.EditValue = ""
        End If

        If Me.BButtonEditSubor.EditValue IsNot Nothing AndAlso Me.BButtonEditSubor.EditValue.ToString.Contains("[") Then
            Me.BButtonEditSubor.EditValue = ""
        End If

    End Sub

    ''' <summary>
    ''' Only file drops are accepted.
    ''' </summary>
    Private Sub BLabelDragAndDrop_DragEnter(sender As Object, e As DragEventArgs) Handles BLabelDragAndDrop.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Adds dropped files to the batch list, which keeps growing across drops. Paths that are not
    ''' existing files, such as folders, are ignored, and a file already listed is rejected with a
    ''' message. One file shows its real directory and name; any other count shows a "[n …]"
    ''' placeholder in both edits.
    ''' </summary>
    Private Sub BLabelDragAndDrop_DragDrop(sender As Object, e As DragEventArgs) Handles BLabelDragAndDrop.DragDrop
        Dim getPathForDragedFile As Func(Of String, (Boolean, String, String)) =
            Function(pathPlusName As String) As (Boolean, String, String)
                If File.Exists(pathPlusName) Then
                    Dim FI As New FileInfo(pathPlusName)
                    Return (True, FI.DirectoryName, FI.Name)
                Else
                    Return (False, String.Empty, String.Empty)
                End If
            End Function

        Dim paths() As String
        Dim _path As String

        If ZoznamSuborovPreHromadnyImport Is Nothing Then
            ZoznamSuborovPreHromadnyImport = New List(Of (String, String))
        End If

        paths = CType(e.Data.GetData(DataFormats.FileDrop), String())

        If paths Is Nothing OrElse paths.Count = 0 Then
            Return
        End If

        For Each _path In paths
            Dim suborInfo As (OK As Boolean, Dir As String, File As String) = getPathForDragedFile.Invoke(_path)
            If suborInfo.OK Then
                ' Under Option Compare Text the duplicate test ignores case in directory and file
                ' names.
                If ZoznamSuborovPreHromadnyImport.Any(Function(x) x.Item1 = suborInfo.Dir AndAlso x.Item2 = suborInfo.File) Then
                    ObneDor.Fw.Win.Info.Zakaz("Tento súbor už bol pridaný")
                Else
                    ZoznamSuborovPreHromadnyImport.Add((suborInfo.Dir, suborInfo.File))
                End If
            End If
        Next

        If ZoznamSuborovPreHromadnyImport.Count = 1 Then
            Me.BButtonEditAdresar.EditValue = ZoznamSuborovPreHromadnyImport.First.Item1
            Me.BButtonEditSubor.EditValue = ZoznamSuborovPreHromadnyImport.First.Item2
        Else
            ' Sklonovanie picks the Slovak word form for the count, for example "[3 súbory]". An
            ' empty list shows a count of 0.
            Me.BButtonEditAdresar.EditValue = $"[{ZoznamSuborovPreHromadnyImport.Count} {Sklonovanie(ZoznamSuborovPreHromadnyImport.Count, "súborov", "súbor", "súbory")}]"
            Me.BButtonEditSubor.EditValue = Me.BButtonEditAdresar.EditValue
        End If
    End Sub

    ''' <summary>
    ''' Evaluates the XPath relative to the given node. It returns an empty string for a missing
    ''' node or path, or the concatenated text of the matched node.
    ''' </summary>
    Private Function DajObsahNodu(nod As Xml.XmlNode, selectSingleNodeString As String) As String
        If nod Is Nothing OrElse selectSingleNodeString.IsEmpty Then
            Return String.Empty
        End If

        Dim nodNavrat As Xml.XmlNode = nod.SelectSingleNode(selectSingleNodeString)

        Return If(nodNavrat Is Nothing, String.Empty, nodNavrat.InnerText)
    End Function

    ''' <summary>
    ''' Empty or missing values return the given default. Parsing tries the invariant culture first
    ''' and then the current culture, so a dot-decimal value such as "1234.50" reads correctly on
    ''' any machine. A value that neither culture accepts throws FormatException, failing the
    ''' current file.
    ''' </summary>
    Private Function DajDecimal(nod As Xml.XmlNode, selectSingleNodeString As String, Optional predvolenaHodnota As Decimal = 0D) As Decimal
        Dim hodnota As String = DajObsahNodu(nod, selectSingleNodeString).Trim

        If hodnota.IsEmpty Then
            Return predvolenaHodnota
        End If

        Dim decHodnota As Decimal

        If Decimal.TryParse(hodnota, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, decHodnota) Then
            Return decHodnota
        End If

        If Decimal.TryParse(hodnota, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, decHodnota) Then
            Return decHodnota
        End If

        Throw New FormatException($"Hodnota ""{hodnota}"" v elemente {selectSingleNodeString} nie je platné číslo.")
    End Function

    ''' <summary>
    ''' Only "1" or "true" in any letter case count as True. Missing or other values give False.
    ''' </summary>
    Private Function DajBoolean(nod As Xml.XmlNode, selectSingleNodeString As String) As Boolean
        Dim hodnota As String = DajObsahNodu(nod, selectSingleNodeString).Trim

        Return hodnota = "1" OrElse hodnota.Equals("true", StringComparison.OrdinalIgnoreCase)
    End Function

End Class
End Namespace
