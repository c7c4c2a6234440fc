Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.IO
Imports System.Text.RegularExpressions
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo

Partial Public Class TerminalEanAndroidDorraTix
    Inherits TerminalEanAutomat

    ''' <summary>
    ''' trieda reprezentujúca výstupný riadok exportu
    ''' </summary>
    ''' <remarks></remarks>
    Private Class clsRiadokVystupny
        Inherits clsRiadok


        Public Poradie As Integer
        ''' <summary>
        ''' výstupný riadok export terminálu, tu vystupne riadky obsahuju konkrétne zaznamy hlavičiek, ktoré sú totožné pre všetky položky/odmerané dáta
        ''' </summary>
        ''' <remarks></remarks>
        Public DocID As Integer

        Private Shared Function VratDatum(pDatum As String) As Date
            If pDatum.IsEmpty() = True Then Return DateTime.MinValue
            Dim retval As Date

            ' Only exactly six digits in yyMMdd form are accepted. The two-digit year is mapped by
            ' the current culture's calendar. Anything else becomes DateTime.MinValue, which
            ' stands for "no date".
            If DateTime.TryParseExact(pDatum.Trim, "yyMMdd", Nothing, Globalization.DateTimeStyles.None, retval) = False Then Return DateTime.MinValue
            Return retval
        End Function

        Public ZdrojovyDokladCislo As Long
        Public ZdrojovyDokladCisloStr As String
        Public TypPoh As clsRiadok.eDruhPohybu
        Public Datum As DateTime
        Public Cas As String
        Private KodPracovnikaAleboNazovZariadenia_Original As String '	Kód pracovníka alebo názov zariadenia, {id:LoginMeno} kde v id je kód pracovníka podľa Code MH115 a v LoginMeno je kod pracovnika podla ERP
        Private KodPracovnikaAleboNazovZariadenia As String
        Private KodPracovnikaAleboNazovZariadenia_EcoSunIdUzivatela As String
        Public TypPartnera As clsRiadok.eTypPartnera
        Public PartnerOid As Guid
        Public VolitelnePoleHlavicka1 As String
        Public VolitelnePoleHlavicka2 As String
        Public VolitelnePoleHlavicka3 As String
        Public Ean As String
        Public Cislo As String
        Public Mnozstvo As Decimal
        Public MJ As String
        Public Sklad As String
        Public SkladCiel As String
        Public Lokacia As String
        Public Sarza As String
        Public DatumVyrobyUDI As Date
        Public SerioveCisloUDI As String
        Public DatumExspiracieUDI As Date
        Public VolitelnePolePolozka1 As String
        Public VolitelnePolePolozka2 As String
        Public VolitelnePolePolozka3 As String

        Private Shared Function VratKodPracovnikaAleboNazovZariadenia_Premenna(pOriginal As String, pPremenna As String) As String
            Dim retval As String = String.Empty

            If pOriginal.IsEmpty() = True Then Return String.Empty

            ' Matches each "{key:value}" token. For "{id:15}TERM1", the id variable is "15" and
            ' VratKodPracovnikaAleboNazovZariadenia returns "TERM1".
            Dim vzorPremenne As String = "{([^}]+)}"
            Dim ll As MatchCollection = Regex.Matches(pOriginal, vzorPremenne)

            '' key-value only
            '' velkost velkych pismen neriesim, vsetko konvertujem na male
            Dim pozadovanyString As String
            For Each m As Match In ll
                '' vsetko je uzavrete v zalamovacich zatvorkach, takze vedla celeho stringu je string obsahujuci len nazov bez zatvoriek
                pozadovanyString = String.Empty
                If m.Groups.Count >= 2 Then pozadovanyString = m.Groups(1).Value       '--> obsahuje string bez zatvoriek

                ' Tokens must have exactly one non-empty key and value. "{id:}" or "{a:b:c}" are
                ' skipped because the split does not give two parts.
                If pozadovanyString.Split(New Char() {":"c}, StringSplitOptions.RemoveEmptyEntries).Count <> 2 Then Continue For
                ' The key is lowercased and trimmed before comparing, so pPremenna must be passed
                ' in lowercase. If the key appears twice, the last token wins.
                If pozadovanyString.Split(New Char() {":"c}, StringSplitOptions.RemoveEmptyEntries)(0).ToLower.Trim = pPremenna Then retval = pozadovanyString.Split(New Char() {":"c}, StringSplitOptions.RemoveEmptyEntries)(1).Trim
            Next

            Return retval
        End Function

        Private Shared Function VratKodPracovnikaAleboNazovZariadenia(pOriginal As String) As String
            If pOriginal.IsEmpty() = True Then Return String.Empty
            ' Every {...} token is removed wherever it sits. The remaining text is not trimmed.
            Return Regex.Replace(pOriginal, "{[^}]+}", String.Empty)
        End Function

        Private Shared Function VratKodPracovnikaAleboNazovZariadenia_EcoSunIdUzivatela(pOriginal As String) As String
            Return VratKodPracovnikaAleboNazovZariadenia_Premenna(pOriginal, "id")
        End Function

        Default Public ReadOnly Property ZariadenieAleboUzivatel(pUow As UnitOfWorkEcoSun) As String
            Get
                Dim retval As String = KodPracovnikaAleboNazovZariadenia

                If pUow.AplikaciaDataEcoSun.Nastavenia.Pocitac.AndroidDorraTixUzivatelia = True AndAlso KodPracovnikaAleboNazovZariadenia.IsNotEmpty Then
                    ' This looks up the user by the code with tokens removed, not by the {id:}
                    ' value. If no user matches, the raw code is returned.
                    Dim uz As tUzivatel = pUow.FindObject(Of tUzivatel)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tUzivatel.Id)} = ?", Me.KodPracovnikaAleboNazovZariadenia))
                    If uz IsNot Nothing Then retval = uz.LoginMeno.Trim
                End If

                Return retval
            End Get
        End Property

        Public ReadOnly Property EcoSun_IdUzivatel As String
            Get
                Return Me.KodPracovnikaAleboNazovZariadenia_EcoSunIdUzivatela
            End Get
        End Property

        ''' <summary>
        ''' vyhodnotí ZdrojovyDokladCisloStr a podľa toho vráti objekt tDoklad, ktorý by tomu mal zodpovedať<br></br>
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property ZdrojovyDoklad(pUow As UnitOfWorkEcoSun) As tDoklad
            Get
                '' format v ZdrojovyDokladCisloStr je zase   PREFIX989-90,  teda odseknem prefix a vyberem len cislo
                If ZdrojovyDokladCisloStr.IsEmpty() Then Return Nothing

                ' The text must contain exactly one "-". "VE-90" gives prefix "VE" and number 90.
                ' Option Compare Text makes the prefix match case-insensitive.
                Dim len As Boolean = ZdrojovyDokladCisloStr.Split(New Char() {CChar("-")}).Count = 2 : If len = False Then Return Nothing

                Dim prefix As String = ZdrojovyDokladCisloStr.Split(New Char() {CChar("-")})(0)
                Dim cislo As Long : If IsNumeric(ZdrojovyDokladCisloStr.Split(New Char() {CChar("-")})(1)) Then cislo = Convert.ToInt64(ZdrojovyDokladCisloStr.Split(New Char() {CChar("-")})(1))
                ' A non-numeric or zero number leaves cislo at 0, so no lookup is made.
                If prefix.IsEmpty() Or cislo = Nothing Then Return Nothing

                Dim dok As tDoklad
                Select Case prefix
                    Case "VE"
                        dok = pUow.FindObject(Of tDokladVE)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladVE.Cislo)} = ?", cislo))

                    Case "PE"
                        dok = pUow.FindObject(Of tDokladPE)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladPE.Cislo)} = ?", cislo))

                    Case "VI"
                        dok = pUow.FindObject(Of tDokladVI)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladVI.Cislo)} = ?", cislo))

                    Case "PI"
                        dok = pUow.FindObject(Of tDokladPI)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladPI.Cislo)} = ?", cislo))

                    Case "OD"
                        ' Orders (OD, OV) are matched on CisloOBJ, while the other prefixes use
                        ' Cislo.
                        dok = pUow.FindObject(Of tDokladODPFV)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladODPFV.CisloOBJ)} = ?", cislo))

                    Case "OV"
                        dok = pUow.FindObject(Of tDokladOVPFD)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladOVPFD.CisloOBJ)} = ?", cislo))

                    Case "INV"
                        dok = pUow.FindObject(Of tDokladInventura)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladInventura.Cislo)} = ?", cislo))

                    Case "VP"
                        dok = pUow.FindObject(Of tVyrobnyPrikaz)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tVyrobnyPrikaz.Cislo)} = ?", cislo))

                    Case Else : Return Nothing

                End Select

                Return dok
            End Get
        End Property

        ''' <summary>
        ''' Cache filled on the first successful lookup. It is then returned for any later pUow and
        ''' never refreshed. Nothing results are not cached, so they query again.
        ''' </summary>
        Private _ZdrojoveDokladyVEDavka As List(Of tDokladVE)

        ''' <summary>
        ''' vyhodnotí ZdrojovyDokladCisloStr a podľa toho vráti objekt tDoklad, ktorý by tomu mal zodpovedať<br></br>
        ''' NA ZAKLADE CISLA DAVKY VRATI VSETKY DOKLADY VE
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property ZdrojoveDokladyVEDavka(pUow As UnitOfWorkEcoSun) As List(Of tDokladVE)
            Get
                '' format v ZdrojovyDokladCisloStr je zase   PREFIX989-90,  teda odseknem prefix a vyberem len cislo
                If _ZdrojoveDokladyVEDavka IsNot Nothing Then Return _ZdrojoveDokladyVEDavka
                If ZdrojovyDokladCisloStr.IsEmpty() Then Return Nothing

                Dim len As Boolean = ZdrojovyDokladCisloStr.Split(New Char() {CChar("-")}).Count = 2 : If len = False Then Return Nothing

                Dim prefix As String = ZdrojovyDokladCisloStr.Split(New Char() {CChar("-")})(0)
                Dim cislo As Long : If IsNumeric(ZdrojovyDokladCisloStr.Split(New Char() {CChar("-")})(1)) Then cislo = Convert.ToInt64(ZdrojovyDokladCisloStr.Split(New Char() {CChar("-")})(1))
                If prefix.IsEmpty() Or cislo = Nothing Then Return Nothing

                Select Case prefix
                    Case "DAV"
                        ' All VE documents of the batch are returned, oldest first. An empty list
                        ' is cached as well.
                        Me._ZdrojoveDokladyVEDavka = (From dok As tDokladVE In New XPQuery(Of tDokladVE)(pUow) Where dok.DavkaVyskladnenie = cislo).OrderBy(Function(dok) dok.Datum).ToList

                    Case Else : Return Nothing

                End Select

                Return _ZdrojoveDokladyVEDavka
            End Get
        End Property

        ''' <summary>
        ''' factory metoda vytvarajuca objekt typu clsRiadok na zaklade parametra riadok, ktorý je konvektovaný z kriku daného formátu
        ''' </summary>
        ''' <param name="pRiadok"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function VratMa(pRiadok As String) As clsRiadokVystupny
            Dim retval As clsRiadokVystupny

            ' Fields are split on ";" with no quoting, so no value may contain a semicolon. Fields
            ' 0 to 23 are required; fewer than 24 throws inside the Try and yields Nothing.
            Dim d() As String = pRiadok.Split(CChar(";"))

            retval = New clsRiadokVystupny

            Try
                ' A non-numeric order or document ID throws here, so the line is returned as
                ' Nothing.
                retval.Poradie = Convert.ToInt32(d(0))
                retval.DocID = Convert.ToInt32(d(1))

                retval.TypPoh = VratDruhPohybu(d(2))
                retval.Datum = VratDatum(d(3))
                retval.Cas = d(4)
                retval.KodPracovnikaAleboNazovZariadenia_Original = d(5)
                retval.KodPracovnikaAleboNazovZariadenia = VratKodPracovnikaAleboNazovZariadenia(retval.KodPracovnikaAleboNazovZariadenia_Original)
                retval.KodPracovnikaAleboNazovZariadenia_EcoSunIdUzivatela = VratKodPracovnikaAleboNazovZariadenia_EcoSunIdUzivatela(retval.KodPracovnikaAleboNazovZariadenia_Original)
                retval.TypPartnera = VratTypPartnera(d(6))
                retval.ZdrojovyDokladCislo = Convert.ToInt64(d(7))
                retval.ZdrojovyDokladCisloStr = d(8)
                retval.VolitelnePoleHlavicka1 = d(9)
                retval.VolitelnePoleHlavicka2 = d(10)
                retval.VolitelnePoleHlavicka3 = d(11)
                retval.Ean = d(12)
                retval.Cislo = d(13)
                retval.Mnozstvo = d(14).ToDecimal
                retval.MJ = d(15)
                retval.Sklad = d(16)
                retval.Lokacia = d(17)
                retval.Sarza = d(18)
                retval.DatumVyrobyUDI = VratDatum(d(19))
                retval.VolitelnePolePolozka1 = d(20)
                retval.VolitelnePolePolozka2 = d(21)
                retval.VolitelnePolePolozka3 = d(22)
                retval.SkladCiel = d(23)
                ' Fields 24 to 36 are not read here. The serial number comes from field 37, and
                ' only when the line has at least 38 fields. Shorter lines leave it empty and
                ' leave the expiry date as DateTime.MinValue.
                retval.SerioveCisloUDI = If(d.Count >= 38, d(37), String.Empty)
                retval.DatumExspiracieUDI = VratDatum(If(d.Count >= 39, d(38), String.Empty))

                If retval.TypPartnera <> clsRiadok.eTypPartnera.Nedefinovany Then
                    ' Field 6 must hold "type|guid" whenever a partner type is set. Without a "|"
                    ' the index throws and the whole line becomes Nothing. A GUID that does not
                    ' parse leaves PartnerOid as Guid.Empty.
                    Dim par() As String = d(6).Split(New Char() {CChar("|")})
                    Dim temp As String = par(1)
                    Dim partnerOid As Guid
                    If Guid.TryParse(temp, partnerOid) Then retval.PartnerOid = partnerOid
                End If

            Catch ex As Exception
                ''  teraz nebudeme hadzat vynimky, kedze sa pomery v ramci fungovania terminala casto menia, tak mo zobrazíme v kontrolke Info, pričom nepreruším spracovanie riadkov, aby boli zaznamenané všetky zlé
                retval = Nothing
            End Try

            ' Nothing means the line was malformed. Callers must check for it, because processing
            ' of the other lines goes on.
            Return retval
        End Function

    End Class

    ''' <summary>
    ''' trieda obsahujúca logiku kedy sa môže zakladať a generovať podpis nového dokladu pre TermianlEan z menu krik android DorraTix
    ''' </summary>
    ''' <remarks></remarks>
    Private Class clsPrinoRel

        Private ReadOnly ADE As AplikaciaDataEcoSun
        Private ReadOnly AWE As AplikaciaWinEcoSun
        Private ReadOnly EcoSun_IdUzivatel As String

        ''' <summary>
        ''' True only when the user exists, all four PrinoRel settings are filled and the automatic
        ''' new document is switched on.
        ''' </summary>
        Public ReadOnly Property OK As Boolean

        Public Sub New(pAWE As AplikaciaWinEcoSun, pEcoSun_IdUzivatel As String)
            Me.AWE = pAWE
            Me.ADE = Me.AWE.AplikaciaDataEcoSun
            Me.EcoSun_IdUzivatel = pEcoSun_IdUzivatel

            Me.NastaveniaNacitat()
        End Sub

        Private ReadOnly Property Url As String
        Private ReadOnly Property Meno As String
        Private ReadOnly Property Heslo As String
        Private ReadOnly Property SablonaId As Integer

        ''' <summary>
        ''' nacita nastavenia z pouzivatela
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub NastaveniaNacitat()
            ' Without a user id nothing is loaded, and OK stays False.
            If EcoSun_IdUzivatel.IsEmpty Then Return

            Dim uz As tUzivatel
            Using uow As New UnitOfWorkEcoSun(Me.ADE)
                '' najprv musim najst uzivatela
                uz = uow.FindObject(Of tUzivatel)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tUzivatel.Id)} = ?", Me.EcoSun_IdUzivatel))
                If uz Is Nothing Then Return

                '' nasli sme uzivatela, este musim najst nastavenie pre uzivatela
                Dim ne As tNastaveniaEcoSunUzivatel = (From x In New XPQuery(Of tNastaveniaEcoSunUzivatel)(uow) Where x.Uzivatel.Id = Me.EcoSun_IdUzivatel).FirstOrDefault
                If ne Is Nothing Then Return

                '' kontrolujem kompletnost informacii, bez nich jednu cast aplikacie nespustím
                If ne.PrinoRelUrl.IsEmpty Or ne.PrinoRelMeno.IsEmpty Or ne.PrinoRelHeslo.IsEmpty Or ne.PrinoRelSablonaId = 0 Then Return

                '' overujem automat nový doklad
                If ne.PrinoRelAutomatNovyDoklad = False Then Return

                ' Set inside the same method just before the settings are copied, so OK never
                ' reports success with empty settings.
                Me._OK = True

                '' ok, mame vsetky data aj zapnuty automaticky novy dok, tak naplnim URL
                Me._Url = ne.PrinoRelUrl
                Me._Meno = ne.PrinoRelMeno
                Me._Heslo = ne.PrinoRelHeslo
                Me._SablonaId = ne.PrinoRelSablonaId

            End Using
        End Sub

        ''' <summary>
        ''' tvorba PDF suboru, generuje sa do Spolocnych nastaveni nastavena cesta
        ''' </summary>
        ''' <param name="pCestaPDF">Retval cesta Pdf suboru</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function GenerujPDF(pDokladOid As Guid, ByRef pCestaPDF As String, ByRef pChyba As String) As Boolean
            '' vytvoríme pdf na disku
            '' z daneho zdrojoveho dokladu zadaj nove ID dokladu
            pCestaPDF = String.Empty
            Dim cestaGeneralPDF As String = Me.ADE.Nastavenia.GlobalOasis.CestaPreGenerovaniePDF
            If cestaGeneralPDF.IsEmpty Then
                pChyba = "Nie je nastavená cesta pre generovanie PDF!"
                Return False
            End If

            '' ak som neprešiel od tej doby čo som napísal taketo komentare / pravdepondobne som pisal TerminalEAN na objednavku, a v ty metode som tiež generovala PDF
            '' která sa volá až po uložení objednávky - PBI 5752, tak nebudem generovať ďalší
            '' sem pojde generovanie pre daný doklad z PE (lebo ziadna ina moznost nie je), zaevidovanie do contri ucto/sys

            Dim dok As tDokladVE
            Dim upl As ObneDor.Fw.Win.uPanelGrid
            Using uow As New UnitOfWorkEcoSun(Me.ADE)
                '' vytvorenie potrebneho / ja som vytvarala iba ak je objednavka pred uzatvorenim / neuzatvorena, cize kontrola podla typu lebo ak dok vytlacat nejde, doslo by k chybe
                upl = New ObneDor.Fw.Win.uPanelGrid With {.oAplikaciaWin = Me.AWE, .Uow = uow, .NahradnyTypPreTlacak = "uPanelGridVe", .defVolbaTlacak = eAkeTlace._131_aDodaciListVe, .PomObjectType = GetType(tDokladVE)}
                ' Only VE documents with DL set are printed. Otherwise this returns False with
                ' pChyba untouched, so GenerujPodpis fails with an empty error text.
                dok = uow.GetObjectByKey(Of tDokladVE)(pDokladOid) : If dok Is Nothing OrElse dok.DL = False Then Return False

                '' TU sa meni vystupny nazov, vratane pripony .pdf
                pCestaPDF = Path.Combine(cestaGeneralPDF, $"DL {dok.Cislo}.pdf")
                Call SpolFunES.VytlacDokladVE(1, eTlacCezKlaves.Ziadny, upl, dok, cestaGeneralPDF, False, False, eAkeTlace._131_aDodaciListVe)
            End Using

            ' Success is judged only by a file existing at pCestaPDF. The print routine gets just
            ' the folder, so the name "DL {Cislo}.pdf" must match the name it writes.
            GenerujPDF = Not pCestaPDF.IsEmpty AndAlso My.Computer.FileSystem.FileExists(pCestaPDF)
            If GenerujPDF = False Then pChyba = "Nevygeneroval sa PDF súbor!"
        End Function

        ''' <summary>
        ''' Upload PDF súboru typu PDF
        ''' </summary>
        ''' <param name="pDokladOid"></param>
        ''' <param name="pCestaSubor">cesta k suboru</param>
        ''' <param name="pChyba"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function PodpisPDF(pDokladOid As Guid, pCestaSubor As String, ByRef pChyba As String) As Boolean
            '' podpis pdf
            Dim pdfPodpis As PrinoRelPodpisovaniePDF
            Dim retval As Integer
            Dim dok As tDoklad
            Using uow As New UnitOfWorkEcoSun(Me.ADE)
                Try
                    dok = uow.GetObjectByKey(Of tDokladVE)(pDokladOid) : If dok Is Nothing Then Return False
                    pdfPodpis = New PrinoRelPodpisovaniePDF(Me.ADE, Me.Url, Me.Meno, Me.Heslo, Me.SablonaId)
                    retval = pdfPodpis.Upload(pCestaSubor, dok, pChyba)

                Finally
                    If uow IsNot Nothing Then uow.Dispose()
                End Try
            End Using

            ' The integer returned by Upload does not decide success. Only an empty pChyba does,
            ' so the caller has to clear it first.
            Return pChyba.IsEmpty
        End Function

        ''' <summary>
        ''' hlavná metodka ktorá generuje PDF a podpisuje ho
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GenerujPodpis(pDokladOid As Guid, ByRef pChyba As String) As Boolean
            Dim cesta As String = String.Empty
            ' This must start empty. PodpisPDF judges success only by pChyba still being empty
            ' after the upload.
            pChyba = String.Empty
            ' The PDF has to exist before the upload, because the signing step takes its path.
            If Me.GenerujPDF(pDokladOid, cesta, pChyba) = False Then Return False
            If PodpisPDF(pDokladOid, cesta, pChyba) = False Then Return False

            Return True
        End Function
    End Class

End Class
