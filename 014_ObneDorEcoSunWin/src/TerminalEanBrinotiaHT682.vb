Option Compare Text

Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Info

''' <summary>
''' Riadiaca trieda pre EAN terminály
''' </summary>
Public Class TerminalEanBrinotiaHT682
    Inherits TerminalEan

#Region " Enumy "

    ''' <summary>
    ''' Typ dokladu POM strany
    ''' </summary>
    Private Enum eTypDoklad

        ' Nedefinovany
        Nedefinovany = 0

        ' Vydaj
        Vydaj = 1

        ' Prijem
        Prijem = 2

        ' Inventura
        Inventura = 3

        ' Objednavka dosla
        ObjednavkaDosla = 4

        ' Objednavka vystavena
        ObjednavkaVystavena = 5

        ' Interny vydaj
        InternyVydaj = 6

        ' Interny prijem
        InternyPrijem = 7
    End Enum

    ''' <summary>
    ''' Typ suborovej operacie
    ''' </summary>
    Private Enum eSuborPresun

        ' Nedefinovany
        Nedefinovany = 0

        ' Suboru sa podaril import
        OK = 1

        ' Import suboru sa nepodaril
        Chybny = 2
    End Enum

#End Region

#Region " Vnorene triedy "

    ''' <summary>
    ''' Trieda reprezentujuca riadok importu CSV suboru
    ''' </summary>
    Private Class clsRiadokCSV
        ''' <summary>
        ''' Cislo riadka importu
        ''' </summary>
        Public Poradie As Integer

        ''' <summary>
        ''' Cislo dokladu v ktorom sa pohyb odohral
        ''' </summary>
        Public DocID As Integer

        ''' <summary>
        ''' Typ pohybu
        ''' </summary>
        Public TypPoh As Integer

        ''' <summary>
        ''' Datum pohybu
        ''' </summary>
        Public Datum As String

        ''' <summary>
        ''' Cas pohybu
        ''' </summary>
        Public Cas As String

        ''' <summary>
        ''' EAN
        ''' </summary>
        Public Ean As String

        ''' <summary>
        ''' Cislo polozky
        ''' </summary>
        Public Cislo As String

        ''' <summary>
        ''' Mnozstvo
        ''' </summary>
        Public Mnozstvo As Decimal

        ''' <summary>
        ''' MJ
        ''' </summary>
        Public MJ As String

        ''' <summary>
        ''' Sklad
        ''' </summary>
        Public Sklad As String

        ''' <summary>
        ''' Vrati instanciu objektu TerminalEanBrinotiaHT682.clsRiadokCSV
        ''' </summary>
        ''' <param name="pRiadok">Riadok z CSV suboru</param>
        ''' <returns>TerminalEanBrinotiaHT682.clsRiadokCSV</returns>
        Public Shared Function VratMa(ByVal pRiadok As String) As TerminalEanBrinotiaHT682.clsRiadokCSV
            Dim mVysledok As TerminalEanBrinotiaHT682.clsRiadokCSV = Nothing
            Dim mSub() As String

            ' Rozdelime riadok
            mSub = pRiadok.Split(";")

            ' Kontrola poctu riadkov
            If (mSub.Count <> 34) And (mSub.Count <> 35) Then
                Return Nothing
            End If

            ' Vytvorime vysledok
            mVysledok = New TerminalEanBrinotiaHT682.clsRiadokCSV

            ' Naplnime vysledok
            Try
                ' Any conversion failure returns Nothing instead of a half-filled row, so the
                ' caller reports the row as bad.
                mVysledok.Poradie = Convert.ToInt32(mSub(0))
                mVysledok.DocID = Convert.ToInt32(mSub(1))
                mVysledok.TypPoh = Convert.ToInt32(mSub(2))
                mVysledok.Datum = mSub(3)
                mVysledok.Cas = mSub(4)
                mVysledok.Ean = mSub(12)
                mVysledok.Cislo = mSub(13)
                mVysledok.Mnozstvo = mSub(14).ToDecimal()
                mVysledok.MJ = mSub(15)
                mVysledok.Sklad = mSub(16)
            Catch ex As Exception
                Return Nothing
            End Try

            ' Vratime vysledok
            Return mVysledok
        End Function

    End Class

#End Region

#Region " Premenne "

    ''' <summary>
    ''' Objekt spustitelneho MSU exe
    ''' </summary>
    Private EXE As FileInfo

    ''' <summary>
    ''' Adresar synchronizacie terminala
    ''' </summary>
    Private AdresarRoot As DirectoryInfo

    ''' <summary>
    ''' Adresar exportu do terminala
    ''' </summary>
    Private AdresarExport As DirectoryInfo

    ''' <summary>
    ''' Adresar importu z terminalu
    ''' </summary>
    Private AdresarImport As DirectoryInfo

    ''' <summary>
    ''' Zakladni UOW
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkEcoSun

#End Region

#Region " Konstruktor "

    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    ''' <param name="pAWE">Aplikacia Win EcoSun</param>
    Public Sub New(pAWE As AplikaciaWinEcoSun)
        MyBase.New(pAWE)
        Me.Uow = New UnitOfWorkEcoSun(ADE)
    End Sub

#End Region

#Region " Metody "

#Region " Obecne "

#Region " Inicializacia "

    ''' <summary>
    ''' Vykona sa po inicializacii datoveho providera a autentifikacii
    ''' uzivatela
    ''' </summary>
    ''' <param name="pChyba">Chyba ktora vznikla pri inicializacii</param>
    ''' <returns>True pri uspechu. Pri neuspechu vracia False a naplna parameter pChyba popisom chyby</returns>
    Public Overrides Function Inicializacia(ByRef pChyba As String) As Boolean
        Dim mVysledok As Boolean

        ' Rodic
        mVysledok = MyBase.Inicializacia(pChyba)

        ' EXE
        If ADE.Nastavenia.Pocitac.BrinotiaMSU.IsEmpty() Then
            pChyba = "Nie je nastavená cesta pre MSU synchronizátor!"
            Return False
        End If
        Me.EXE = New FileInfo(ADE.Nastavenia.Pocitac.BrinotiaMSU)
        If Not Me.EXE.Exists Then
            pChyba = $"Neexistuje súbor ""{Me.EXE.FullName}"" (MSU synchronizátor)!"
            Return False
        End If

        ' Adresar synchronizacie
        If ADE.Nastavenia.Pocitac.BrinotiaAdresar.IsEmpty() Then
            pChyba = "Nie je nastavený adresár pre synchronizáciu!"
            Return False
        End If
        Me.AdresarRoot = New DirectoryInfo(ADE.Nastavenia.Pocitac.BrinotiaAdresar)
        If Not Me.AdresarRoot.Exists Then
            pChyba = $"Neexistuje adresár ""{Me.AdresarRoot.FullName}"" (Adresár synchronizácie)!"
            Return False
        End If

        ' Ostatne adresare
        Me.AdresarExport = New DirectoryInfo(Path.Combine(Me.AdresarRoot.FullName, "export"))
        Me.AdresarImport = New DirectoryInfo(Path.Combine(Me.AdresarRoot.FullName, "import"))

        ' Navrat
        Return mVysledok
    End Function

#End Region

#End Region

#Region " Prenos kariet "

    ''' <summary>
    ''' Pomocna metoda
    ''' </summary>
    Private Sub LogChyby(ByRef pChyby As List(Of ListRiadok),
                         ByVal pSubor As String,
                         ByVal pObsah As String,
                         ByVal pPovinnyObsah As Boolean,
                         ByVal pHlaska As String)

        ' Kontrola
        If pObsah.IsEmpty() AndAlso pPovinnyObsah Then
            ' An empty file is still written when content is optional. An empty mandatory
            ' content is reported but written too, so the export folder always gets every
            ' file.
            pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical, .Text = pHlaska})
        End If

        ' Uloz
        If Not Subory.StrToFile(pObsah, pSubor, False, "") Then
            ' A write failure is reported as critical, whether or not the content was
            ' mandatory.
            pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical, .Text = $"Nie je možné uložiť súbor: ""{pSubor}""!"})
        End If
    End Sub

    ''' <summary>
    ''' Exportuje do terminala zoznam vsetkych kariet
    ''' s EAN a cenami ako aj obsahy skladovych pozicii
    ''' </summary>
    ''' <param name="pSkladOid">Sklad ktoreho pozicie sa budu exportovat</param>
    ''' <param name="pChyby">Pri neuspechu vracia naplneny zoznam chyb</param>
    ''' <returns>True pri uspechu, inak False ak nastane chyba</returns>
    Public Overrides Function ExportKartyVsetko(ByVal pSkladOid As Guid,
                                                ByRef pChyby As List(Of ListRiadok)) As Boolean
        Dim mSklad As tSklad = Nothing
        Dim mKartySubor As String
        Dim mCennikSubor As String
        Dim mSkladovePoziciaSubor As String
        Dim mKartyFI As FileInfo
        Dim mCennikFI As FileInfo
        Dim mSkladovePoziciaFI As FileInfo

        ' Inicializacia
        pChyby.Clear()

        ' Kontrola
        If Me.AdresarExport Is Nothing Then
            pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical, .Text = $"Chybná inicializácia!"})
            Return False
        End If

        ' Vytvorime adresar
        If Not Subory.AdresarKontrolaVytvor(Me.AdresarExport.FullName, True) Then
            pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical, .Text = $"Nie je možné vytvoriť adresár ""{Me.AdresarExport.FullName}""!"})
            Return False
        End If

        ' Sklad
        mSklad = Me.Uow.FindObjectByOid(Of tSklad)(pSkladOid, False)
        If mSklad Is Nothing Then
            pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical, .Text = $"Neexistuje sklad s Oid = ""{pSkladOid}""!"})
            Return False
        End If

        ' Sklady
        mKartySubor = String.Empty
        ' mKartySubor is reused here for sklady.csv content.
        mKartyFI = New FileInfo(Path.Combine(Me.AdresarExport.FullName, $"sklady.csv"))
        Me.ExportSklady(mKartySubor)
        Me.LogChyby(pChyby, mKartyFI.FullName, mKartySubor, True, "Zoznam skladov je prázdny (sklady.csv)!")

        ' Skladove pozicie
        mSkladovePoziciaSubor = String.Empty
        mSkladovePoziciaFI = New FileInfo(Path.Combine(Me.AdresarExport.FullName, $"cis_pozicie.csv"))
        Me.ExportSkladovePozicie(mSklad, mSkladovePoziciaSubor)
        Me.LogChyby(pChyby, mSkladovePoziciaFI.FullName, mSkladovePoziciaSubor, False, "Zoznam skladových pozícií je prázdny (cis_pozicie.csv)!")

        ' Karty a cennik
        mKartySubor = String.Empty
        mCennikSubor = String.Empty
        ' This variable still holds the cis_pozicie.csv content, already written, and is
        ' reused for skl_karty_pozicie.csv.
        mSkladovePoziciaSubor = String.Empty
        mKartyFI = New FileInfo(Path.Combine(Me.AdresarExport.FullName, $"skl_karty.csv"))
        mCennikFI = New FileInfo(Path.Combine(Me.AdresarExport.FullName, $"cennik.csv"))
        mSkladovePoziciaFI = New FileInfo(Path.Combine(Me.AdresarExport.FullName, $"skl_karty_pozicie.csv"))
        Me.ExportKarty(mSklad, mKartySubor, mCennikSubor, mSkladovePoziciaSubor)
        Me.LogChyby(pChyby, mKartyFI.FullName, mKartySubor, True, "Zoznam kariet je prázdny (skl_karty.csv)!")
        Me.LogChyby(pChyby, mCennikFI.FullName, mCennikSubor, True, "Zoznam kariet je prázdny (cennik.csv)!")
        Me.LogChyby(pChyby, mSkladovePoziciaFI.FullName, mSkladovePoziciaSubor, False, "Zoznam obsahu skladových pozícií je prázdny (skl_karty_pozicie.csv)!")

        ' Chyby
        If pChyby.Where(Function(x) x.Typ = DXErrorProvider.ErrorType.Critical).Count > 0 Then
            Return False
        End If

        ' Spustenie servera a ukoncenie
        SpolFun.WaitForStartApp(True, "Komunikácia s terminálom...", "ČP", Nothing, Nothing, False)
        Systemove.Spust(Me.EXE.FullName, ProcessWindowStyle.Normal, True, False, "/CISSKL /CISSKK /CISCENIK")
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

        ' Navrat
        Return True
    End Function

    ''' <summary>
    ''' Exportuje zoznam skladov
    ''' </summary>
    ''' <param name="pVysledok">Vysledok vo forme CSV suboru</param>
    Private Sub ExportSklady(ByRef pVysledok As String)
        Dim mTerminalRiadky As List(Of tSklad)

        ' Vynulovanie
        pVysledok = String.Empty

        ' Zoznam skladov
        mTerminalRiadky = (From skl In (New XPQuery(Of tSklad)(Me.Uow))
                           Select skl).ToList()
        ' Warehouses are sorted by Cislo. The third field is always 0.
        For Each mR As tSklad In mTerminalRiadky.OrderBy(Function(x) x.Cislo)
            ' Riadok
            pVysledok &= $"{mR.Cislo};"             ' Kod skladu
            pVysledok &= $"{mR.Nazov};"             ' Nazov skladu
            pVysledok &= $"{0}{vbCrLf}"             ' Uzavrety dna
        Next
    End Sub

    ''' <summary>
    ''' Exportuje zoznam skladovych pozicii
    ''' </summary>
    ''' <param name="pSklad">Sklad ktoreho pozicie sa budu exportovat</param>
    ''' <param name="pVysledok">Vysledok vo forme CSV suboru</param>
    Private Sub ExportSkladovePozicie(ByVal pSklad As tSklad,
                                      ByRef pVysledok As String)
        Dim mTerminalRiadky As List(Of tSkladovaPozicia)

        ' Vynulovanie
        pVysledok = String.Empty

        ' Zoznam pozicii
        mTerminalRiadky = (From skl In (New XPQuery(Of tSkladovaPozicia)(Me.Uow))
                           Select skl).ToList()
        ' Positions are not filtered by pSklad. Every position in the database is exported,
        ' and each line carries pSklad's number.
        For Each mR As tSkladovaPozicia In mTerminalRiadky.OrderBy(Function(x) x.Nazov)
            ' Riadok
            pVysledok &= $"{mR.Nazov};"             ' Text (nazov) pozicie
            pVysledok &= $"{mR.Popis};"             ' Popis pozicie
            pVysledok &= $"{pSklad.Cislo}{vbCrLf}"  ' Text (nazov) skladu
        Next
    End Sub

    ''' <summary>
    ''' Exportuje zoznam skladovych kariet
    ''' s EAN a cenami ako aj obsahy skladovych pozicii
    ''' </summary>
    ''' <param name="pSklad">Sklad ktoreho pozicie sa budu exportovat</param>
    ''' <param name="pVysledokKarty">Vysledok vo forme CSV suboru</param>
    ''' <param name="pVysledokCennik">Vysledok vo forme CSV suboru</param>
    ''' <param name="pVysledokSkladovePozicie">Vysledok vo forme CSV suboru</param>
    Private Sub ExportKarty(ByVal pSklad As tSklad,
                            ByRef pVysledokKarty As String,
                            ByRef pVysledokCennik As String,
                            ByRef pVysledokSkladovePozicie As String)
        Dim mIndex As Integer
        Dim mTextKarta As String
        Dim mTextCennik As String
        Dim mKartyIO As StringWriter
        Dim mCennikIO As StringWriter
        Dim mSkladovePozicieIO As StringWriter
        Dim mKartyViewSun As XpViewSun
        Dim mKartyDalsieMJ As XpViewSun = Nothing
        Dim mKartyDalsieEAN As XpViewSun = Nothing

        ' Vynulovanie
        pVysledokKarty = String.Empty
        pVysledokCennik = String.Empty
        pVysledokSkladovePozicie = String.Empty
        mKartyIO = New StringWriter
        mCennikIO = New StringWriter
        mSkladovePozicieIO = New StringWriter

        ' Inicializacia
        mKartyViewSun = Me.VratKartyView(Me.Uow, pSklad, ADE.Nastavenia.Pocitac.BrinotiaCena)

        ' Alternativne zaznamy
        If ADE.Nastavenia.GlobalOasis.ViacMJ Then
            mKartyDalsieMJ = Me.VratDalsieMJView(Me.Uow)
        End If
        If ADE.Nastavenia.GlobalOasis.ViacEAN Then
            mKartyDalsieEAN = Me.VratDalsieEANView(Me.Uow)
        End If

        ' SplashScreen
        AplikaciaWin.SplashInit(mKartyViewSun.Count, "Prenosný terminál, aktualizácia kariet", String.Empty, String.Empty, True, False)

        ' Cyklus
        For Each mKartaVR As ViewRecord In mKartyViewSun
            ' mIndex counts main cards only, matching the count given to SplashInit.
            ' Extra-unit and extra-EAN lines do not advance it.
            mIndex += 1

            ' Vstupne data
            Dim mKartaOid As String = mKartaVR("Katalog.Oid").ToString()
            Dim mKartaNazov As String = If(mKartaVR("Katalog.Nazov"), "Bez názvu").ToString()

            ' SplashScreen
            AplikaciaWin.SplashUpdate(mKartaNazov, String.Empty, mIndex, False)

            ' Karta
            mTextKarta = Me.ExportKartyRiadok(mKartaVR)
            ' Each card writes one line to all three outputs, then one more per extra unit,
            ' then one per extra EAN. The three files therefore stay aligned. A card with 2
            ' extra units and 1 extra EAN gives 4 lines in each.
            mKartyIO.WriteLine(mTextKarta)

            ' Cennik
            mTextCennik = Me.ExportCennikRiadok(mKartaVR)
            mCennikIO.WriteLine(mTextCennik)

            ' Skladova pozicia
            Me.ExportSkladovaPoziciaRiadok(mSkladovePozicieIO, mKartaVR)

            ' Dalsie Merne jednotky
            If mKartyDalsieMJ IsNot Nothing Then
                ' The same view is refiltered for every card by the card's catalogue Oid.
                mKartyDalsieMJ.Filter = CriteriaOperator.Parse($"{"Katalog"} = ?", mKartaOid)
                If mKartyDalsieMJ.Count > 0 Then
                    For Each mDalsieMJVR As ViewRecord In mKartyDalsieMJ
                        mTextKarta = Me.ExportKartyRiadok(mKartaVR, mDalsieMJVR)
                        mKartyIO.WriteLine(mTextKarta)
                        mTextCennik = Me.ExportCennikRiadok(mKartaVR, mDalsieMJVR)
                        mCennikIO.WriteLine(mTextCennik)
                        Me.ExportSkladovaPoziciaRiadok(mSkladovePozicieIO, mKartaVR, mDalsieMJVR)
                    Next
                End If
            End If

            ' Dalsie EAN
            If mKartyDalsieEAN IsNot Nothing Then
                mKartyDalsieEAN.Filter = CriteriaOperator.Parse($"{"Katalog"} = ?", mKartaOid)
                If mKartyDalsieEAN.Count > 0 Then
                    For Each mDalsiEANVR As ViewRecord In mKartyDalsieEAN
                        mTextKarta = Me.ExportKartyRiadok(mKartaVR, , mDalsiEANVR)
                        mKartyIO.WriteLine(mTextKarta)
                        mTextCennik = Me.ExportCennikRiadok(mKartaVR, , mDalsiEANVR)
                        mCennikIO.WriteLine(mTextCennik)
                        Me.ExportSkladovaPoziciaRiadok(mSkladovePozicieIO, mKartaVR, , mDalsiEANVR)
                    Next
                End If
            End If
        Next

        ' Vysledky
        pVysledokKarty = mKartyIO.ToString()
        pVysledokCennik = mCennikIO.ToString()
        pVysledokSkladovePozicie = mSkladovePozicieIO.ToString()

        ' SplashScreen
        AplikaciaWin.SplashClose(False)
    End Sub

    ''' <summary>
    ''' Vrati CSV riadok karty
    ''' </summary>
    ''' <param name="pKartaVR">View Record zaznamu o karte</param>
    ''' <param name="pDalsiaMJ">View Record zaznamu dalsej MJ</param>
    ''' <param name="pDalsiEAN">View Record zaznamu dalsieho EAN</param>
    ''' <returns>CSV riadok</returns>
    Private Function ExportKartyRiadok(ByVal pKartaVR As ViewRecord,
                                       Optional ByVal pDalsiaMJ As ViewRecord = Nothing,
                                       Optional ByVal pDalsiEAN As ViewRecord = Nothing) As String
        Dim mVysledok As String

        ' CSV povinne hodnoty
        Dim mKartaKatalogCislo As String = If(pKartaVR("Katalog.Cislo"), String.Empty).ToString.Trim
        Dim mKartaKatalogNazov As String = If(pKartaVR("Katalog.Nazov"), String.Empty).ToString.Trim
        ' Quantity is formatted with (3, 3) and price with (2, 2) here. cennik.csv formats the
        ' same price with (3, 3).
        Dim mKartaMnozstvo As String = Convert.ToDecimal(pKartaVR("Stav")).ToStringInvariant(3, 3)
        Dim mKartaSklad As String = If(pKartaVR("Sklad.Cislo"), String.Empty).ToString.Trim
        Dim mKartaCena As String = Convert.ToDecimal(pKartaVR("CenaDphPredaj")).ToStringInvariant(2, 2)
        Dim mKartaKatalogEAN As String
        Dim mKartaKatalogMJ As String

        ' CSV rozdielne hodnoty pre EAN a MJ
        If pDalsiaMJ Is Nothing Then
            ' Oborime sa na hlavnu MJ
            mKartaKatalogMJ = If(pKartaVR("Katalog.Mj.Kod"), "ks").ToString.Trim

            ' Oborime sa na hlavnu EAN
            If pDalsiEAN Is Nothing Then
                mKartaKatalogEAN = If(pKartaVR("Katalog.EAN"), String.Empty).ToString.Trim
                mKartaKatalogEAN.IfEmpty(mKartaKatalogCislo)
            Else
                ' An extra-EAN line keeps the main unit and name; only the EAN differs.
                mKartaKatalogEAN = pDalsiEAN("Ean").ToString.Trim
            End If
        Else
            ' MJ a EAN
            mKartaKatalogMJ = pDalsiaMJ("MJ.Kod").ToString.Trim
            mKartaKatalogEAN = pDalsiaMJ("Ean").ToString.Trim
            ' The unit is appended to the name so extra-unit lines can be told apart on the
            ' terminal. "Voda" with unit "bal" becomes "Voda | bal".
            mKartaKatalogNazov = $"{mKartaKatalogNazov} | {mKartaKatalogMJ}"
        End If

        ' Vysledok
        mVysledok = $"{mKartaKatalogEAN};{mKartaKatalogCislo};1;{mKartaKatalogNazov};{mKartaKatalogMJ};1;{mKartaMnozstvo};{mKartaSklad};{mKartaCena}"

        Return mVysledok
    End Function

    ''' <summary>
    ''' Vrati CSV riadok cennika
    ''' </summary>
    ''' <param name="pKartaVR">View Record zaznamu o karte</param>
    ''' <param name="pDalsiaMJ">View Record zaznamu dalsej MJ</param>
    ''' <param name="pDalsiEAN">View Record zaznamu dalsieho EAN</param>
    ''' <returns>CSV riadok</returns>
    Private Function ExportCennikRiadok(ByVal pKartaVR As ViewRecord,
                                        Optional ByVal pDalsiaMJ As ViewRecord = Nothing,
                                        Optional ByVal pDalsiEAN As ViewRecord = Nothing) As String
        Dim mVysledok As String

        ' CSV povinne hodnoty
        Dim mKartaKatalogCislo As String = If(pKartaVR("Katalog.Cislo"), String.Empty).ToString.Trim
        Dim mKartaCena As String = Convert.ToDecimal(pKartaVR("CenaDphPredaj")).ToStringInvariant(3, 3)
        ' The currency is the home currency code, or "EUR" when none is set.
        Dim mKartaMena As String = If(ADE.Nastavenia.Global.DomacaMena?.KodMeny, "EUR").Trim
        Dim mKartaKatalogMJ As String
        Dim mKartaKatalogEAN As String

        ' CSV rozdielne hodnoty pre EAN a MJ
        If pDalsiaMJ Is Nothing Then
            ' Oborime sa na hlavnu MJ
            mKartaKatalogMJ = If(pKartaVR("Katalog.Mj.Kod"), "ks").ToString

            ' Oborime sa na hlavnu EAN
            If pDalsiEAN Is Nothing Then
                mKartaKatalogEAN = If(pKartaVR("Katalog.EAN"), String.Empty).ToString.Trim
                mKartaKatalogEAN.IfEmpty(mKartaKatalogCislo)
            Else
                mKartaKatalogEAN = pDalsiEAN("Ean").ToString.Trim
            End If
        Else
            ' MJ a EAN
            mKartaKatalogMJ = pDalsiaMJ("MJ.Kod").ToString.Trim
            mKartaKatalogEAN = pDalsiaMJ("Ean").ToString.Trim
        End If

        ' Vysledok
        mVysledok = $"{mKartaKatalogEAN};{mKartaKatalogMJ};{mKartaCena};{mKartaMena};1"

        Return mVysledok
    End Function

    ''' <summary>
    ''' Naplni StringWriter datami o skladovej pozicii
    ''' </summary>
    ''' <param name="pVysledok">Vysledok</param>
    ''' <param name="pKartaVR">View Record karty</param>
    ''' <param name="pDalsiaMJ">View Record dalsej MJ</param>
    ''' <param name="pDalsiEAN">View Record dalsieho EAN</param>
    Private Sub ExportSkladovaPoziciaRiadok(ByVal pVysledok As IO.StringWriter,
                                            ByVal pKartaVR As ViewRecord,
                                            Optional ByVal pDalsiaMJ As ViewRecord = Nothing,
                                            Optional ByVal pDalsiEAN As ViewRecord = Nothing)
        ' Data z view
        Dim mSkladovaPozicia As String = If(pKartaVR("SkladovaPozicia.Nazov"), String.Empty).ToString.Trim
        Dim mKartaSklad As String = If(pKartaVR("Sklad.Cislo"), String.Empty).ToString.Trim
        Dim mKartaKatalogCislo As String = If(pKartaVR("Katalog.Cislo"), String.Empty).ToString.Trim
        Dim mKartaKatalogNazov As String = If(pKartaVR("Katalog.Nazov"), String.Empty).ToString.Trim
        Dim mKartaMnozstvo As String = Convert.ToDecimal(pKartaVR("Stav")).ToStringInvariant(3, 3)
        Dim mKartaKatalogEAN As String
        Dim mKartaKatalogMJ As String

        ' MJ
        If pDalsiaMJ Is Nothing Then
            ' Oborime sa na hlavnu MJ
            mKartaKatalogMJ = If(pKartaVR("Katalog.Mj.Kod"), "ks").ToString

            ' EAN
            If pDalsiEAN Is Nothing Then
                mKartaKatalogEAN = If(pKartaVR("Katalog.EAN"), String.Empty).ToString.Trim
                mKartaKatalogEAN.IfEmpty(mKartaKatalogCislo)
            Else
                mKartaKatalogEAN = pDalsiEAN("Ean").ToString.Trim
            End If
        Else
            ' Dalsia MJ
            mKartaKatalogMJ = pDalsiaMJ("MJ.Kod").ToString.Trim
            mKartaKatalogEAN = pDalsiaMJ("Ean").ToString.Trim
            mKartaKatalogNazov = $"{mKartaKatalogNazov} | {mKartaKatalogMJ}"
        End If

        ' Naplnenie
        pVysledok.WriteLine($"{mKartaSklad};{mSkladovaPozicia};{mKartaKatalogEAN};{mKartaKatalogCislo};{mKartaKatalogNazov};;{mKartaKatalogMJ};1;{mKartaMnozstvo}")
    End Sub

#End Region

#Region " Prenos dokladov POM "

    ''' <summary>
    ''' Presunie subor ak existuje
    ''' </summary>
    ''' <param name="pSubor">Subor</param>
    ''' <param name="pAkoPresun">Forma presunu</param>
    Private Sub SuborPreloz(ByVal pSubor As FileInfo,
                            ByVal pAkoPresun As eSuborPresun)
        Dim mSuborPresun As FileInfo
        Dim mPodAdresar As DirectoryInfo
        Dim mAdresarExist As Boolean
        Dim mNovyNazov As String
        Dim mPocet As Integer

        ' Kontrola
        If Not pSubor.Exists() Then
            Return
        End If

        ' Adresar
        mPodAdresar = New DirectoryInfo(Path.Combine(pSubor.DirectoryName, If(pAkoPresun = eSuborPresun.OK, "spracovany", "zle")))
        mAdresarExist = Subory.AdresarKontrolaVytvor(mPodAdresar.FullName, True)
        If Not mAdresarExist Then
            Return
        End If

        ' Pocet suborov v adresari
        mNovyNazov = Path.GetFileNameWithoutExtension(pSubor.Name)
        ' The number comes from counting matching files, not from the highest suffix. Three
        ' existing vydaj_*.csv files give vydaj_00004.csv. This relies on earlier files not
        ' being removed or renamed.
        mPocet = mPodAdresar.GetFiles($"{mNovyNazov}_*.csv", SearchOption.TopDirectoryOnly).Count() + 1

        ' Subor na presun
        mSuborPresun = New FileInfo(Path.Combine(pSubor.DirectoryName, If(pAkoPresun = eSuborPresun.OK, "spracovany", "zle"), $"{mNovyNazov}_{mPocet:00000}.csv"))
        ' Any move failure is swallowed, and the source file then stays where it was.
        Try
            ' Presuvame
            pSubor.MoveTo(mSuborPresun.FullName)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prenasa doklady spat zo samostatneho terminala a zapisuje to do dokladu
    ''' </summary>
    ''' <param name="pDoklady">Prazdny doklad do ktoreho sa ulozia objekty z terminalu</param>
    ''' <param name="pChyby">Pri neuspechu vracia naplneny zoznam chyb</param>
    ''' <returns>True pri uspechu, inak False ak nastane chyba</returns>
    Public Overrides Function ExportDokladyVsetko(ByVal pDoklady As List(Of tDoklad),
                                                  ByRef pChyby As List(Of ListRiadok)) As Boolean
        ' Inicializacia
        pChyby.Clear()

        ' This terminal has no document transfer, so the result is always False with one
        ' critical entry.
        pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical, .Text = $"Brinotia HT682 nepodporuje túto funkcionalitu!"})
        Return False
    End Function

    ''' <summary>
    ''' Prenasa doklady spat zo samostatneho terminala a zapisuje to do dokladu
    ''' </summary>
    ''' <param name="pChyby">Pri neuspechu vracia naplneny zoznam chyb</param>
    ''' <returns>True pri uspechu, inak False ak nastane chyba</returns>
    Public Overrides Function ImportDokladyVsetko(ByRef pChyby As List(Of ListRiadok)) As Boolean
        ' Inicializacia
        pChyby.Clear()

        ' This terminal has no document transfer, so the result is always False with one
        ' critical entry.
        pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical, .Text = $"Brinotia HT682 nepodporuje túto funkcionalitu!"})
        Return False
    End Function

    ''' <summary>
    ''' Prenasa polozky spat zo samostatneho terminalu a zapisuje to do dokladu
    ''' </summary>
    ''' <param name="pDoklad">Doklad, do ktoreho sa maju polozky z terminalu zapisat</param>
    ''' <param name="pChyby">Pri neuspechu vracia naplneny zoznam chyb</param>
    ''' <returns>True pri uspechu, inak False ak nastane chyba</returns>
    Public Overrides Function ImportPolozkyVsetko(ByVal pDoklad As tDoklad,
                                                  ByRef pChyby As List(Of ListRiadok)) As Boolean
        Dim mAdresar As DirectoryInfo = Nothing
        Dim mSubor As FileInfo = Nothing
        Dim mData As String
        Dim mSklad As tSklad = Nothing
        Dim mSkladKarta As tKarta
        Dim mMjPV As tMjPV
        Dim mPol As tPol
        Dim mMnozstvo As Decimal
        Dim mOK As Boolean
        Dim mIndex As Integer
        Dim mTypDoklad As eTypDoklad

        ' Inicializacia
        pChyby.Clear()

        ' Kontrola
        If Me.AdresarImport Is Nothing Then
            pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical, .Text = $"Chybná inicializácia!"})
            Return False
        End If

        ' Predajka
        If TypeOf pDoklad Is tDokladVE Then
            mAdresar = New DirectoryInfo(Path.Combine(Me.AdresarImport.FullName, "vydaj"))
            mSubor = New FileInfo(Path.Combine(mAdresar.FullName, "vydaj.csv"))
            mTypDoklad = eTypDoklad.Vydaj
        End If

        ' Prijemka
        If TypeOf pDoklad Is tDokladPE Then
            mAdresar = New DirectoryInfo(Path.Combine(Me.AdresarImport.FullName, "prijem"))
            mSubor = New FileInfo(Path.Combine(mAdresar.FullName, "prijem.csv"))
            mTypDoklad = eTypDoklad.Prijem
        End If

        ' Interny vydaj
        If TypeOf pDoklad Is tDokladVI Then
            mAdresar = New DirectoryInfo(Path.Combine(Me.AdresarImport.FullName, "vydaj"))
            mSubor = New FileInfo(Path.Combine(mAdresar.FullName, "vydaj.csv"))
            mTypDoklad = eTypDoklad.InternyVydaj
        End If

        ' Interny prijem
        If TypeOf pDoklad Is tDokladPI Then
            mAdresar = New DirectoryInfo(Path.Combine(Me.AdresarImport.FullName, "prijem"))
            mSubor = New FileInfo(Path.Combine(mAdresar.FullName, "prijem.csv"))
            mTypDoklad = eTypDoklad.InternyPrijem
        End If

        ' Objednavka dosla
        If TypeOf pDoklad Is tDokladODPFV Then
            mAdresar = New DirectoryInfo(Path.Combine(Me.AdresarImport.FullName, "vydaj"))
            mSubor = New FileInfo(Path.Combine(mAdresar.FullName, "vydaj.csv"))
            mTypDoklad = eTypDoklad.ObjednavkaDosla
        End If

        ' Objednavka vystavena
        If TypeOf pDoklad Is tDokladOVPFD Then
            mAdresar = New DirectoryInfo(Path.Combine(Me.AdresarImport.FullName, "prijem"))
            mSubor = New FileInfo(Path.Combine(mAdresar.FullName, "prijem.csv"))
            mTypDoklad = eTypDoklad.ObjednavkaVystavena
        End If

        ' Inventura
        If TypeOf pDoklad Is tDokladInventura Then
            mAdresar = New DirectoryInfo(Path.Combine(Me.AdresarImport.FullName, "invent"))
            mSubor = New FileInfo(Path.Combine(mAdresar.FullName, "inventura.csv"))
            mTypDoklad = eTypDoklad.Inventura
        End If

        ' Kontrola adresarov
        If (mAdresar Is Nothing) Or (mSubor Is Nothing) Then
            pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical, .Text = $"Chybná inicializácia!"})
            Return False
        End If

        ' Kontrola adresara
        If Not Subory.AdresarKontrolaVytvor(mAdresar.FullName, True) Then
            pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical, .Text = $"Nie je možné vytvoriť adresár ""{mAdresar.FullName}""!"})
            Return False
        End If

        ' Spustenie servera
        SpolFun.WaitForStartApp(True, "Komunikácia s terminálom...", "ČP", Nothing, Nothing, False)
        ' The sync tool is run before the file is checked. The file must exist once it
        ' returns, or the import stops.
        Systemove.Spust(Me.EXE.FullName, ProcessWindowStyle.Normal, True, False, "/IALL")
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

        ' Existuje subor
        If Not mSubor.Exists Then
            pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical, .Text = $"Z terminálu sa nenačítal súbor ""{mSubor.FullName}""!"})
            Return False
        End If

        ' Obsah suboru
        Try
            ' A read error is treated like an empty file, and both move the file to "zle".
            mData = Subory.FileToStr(mSubor.FullName)
        Catch ex As Exception
            mData = String.Empty
        End Try
        If mData.IsEmpty() Then
            pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical, .Text = $"Nie je možné načítať, alebo je prázdny súbor ""{mSubor.FullName}""!"})
            SuborPreloz(mSubor, eSuborPresun.Chybny)
            Return False
        End If

        ' Cyklus
        For Each mRiadok In mData.Split(vbCr)
            ' Inkrement
            mIndex += 1

            ' Orezanie
            mRiadok = mRiadok.Replace(vbCr, String.Empty).
                              Replace(vbLf, String.Empty)

            ' Kontrola
            If mRiadok.IsEmpty() Then
                Continue For
            End If

            ' Parsovanie
            Dim mCSVRiadok = clsRiadokCSV.VratMa(mRiadok)
            ' A bad row is reported and skipped, and the loop carries on. Rows already added
            ' stay in the document when later rows fail. The method then returns False and
            ' moves the file to "zle", but it leaves those items in place.
            If mCSVRiadok Is Nothing Then
                pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical, .Text = $"Chybný {mIndex}. riadok v CSV ""{mRiadok}""!"})
                Continue For
            End If

            ' Kontrola a vytahovanie skladu
            mSklad = pDoklad.Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", mCSVRiadok.Sklad))
            ' Each row names its own warehouse by Cislo, so one file may feed cards from
            ' several warehouses.
            If mSklad Is Nothing Then
                pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical, .Text = $"Nenájdený sklad ""{mCSVRiadok.Sklad}""!"})
                Continue For
            End If

            ' Existencia skladovej karty
            mSkladKarta = pDoklad.Uow.FindObject(Of tKarta)(
                CriteriaOperator.Parse($"({NameOf(tKarta.Sklad)} = ?) And ({NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ?)",
                                       mSklad.Oid,
                                       mCSVRiadok.Cislo))
            If mSkladKarta Is Nothing Then
                pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical, .Text = $"Nenájdená skladová karta, sklad: ""{mCSVRiadok.Sklad}"", číslo: ""{mCSVRiadok.Cislo}""!"})
                Continue For
            End If

            ' Nastavenie dokladu oasshop
            CType(pDoklad, tDokladFenrevelShop).CenyNaKarte.ZaDatum = Now.Date
            CType(pDoklad, tDokladFenrevelShop).CenyNaKarte.CenovaHladina = ADE.Nastavenia.Pocitac.BrinotiaCena
            CType(pDoklad, tDokladFenrevelShop).CenyNaKarte.CenaVypocet = pDoklad.DphVypocet
            CType(pDoklad, tDokladFenrevelShop).CenyNaKarte.SkladNeviazany = mSklad.Neviazany

            ' Pre vypocet hodnot
            pDoklad.Uow.PomocnyObjekt = CType(pDoklad, tDokladFenrevelShop).CenyNaKarte
            CType(pDoklad, tDokladFenrevelShop).CenyNaKarte.PripravPoliaPreCenuKarty(pDoklad.Uow)

            ' Najdeme dalsiu MJ podla EAN
            mMjPV = mSkladKarta.Katalog.VsetkyMJ.
                    Where(Function(x) (x.Typ = eTypMJ.Ean) AndAlso (x.Ean = mCSVRiadok.Ean)).
                    Select(Function(x) x).
                    FirstOrDefault()

            ' Mnozstvo v MJ
            mMnozstvo = mCSVRiadok.Mnozstvo

            ' Ak je nastavene kumulovanie dalsich MJ
            If (mMjPV IsNot Nothing) Then
                ' With both accumulation settings on, the scanned amount is converted to the
                ' card's main unit and the extra unit is dropped. The row then merges into the
                ' main-unit item instead of getting its own line.
                If ADE.Nastavenia.Pocitac.BrinotiaKumulovat AndAlso ADE.Nastavenia.Pocitac.BrinotiaKumulovatDalsieMJ Then
                    ' Prisposobime cele mnozstvo dle MJ
                    mMnozstvo = mMjPV.PrepocitajMJ(mCSVRiadok.Mnozstvo, False)

                    ' Odstranime MJ pre vyhladavanie
                    mMjPV = Nothing
                End If
            End If

            ' Vyhladavanie
            mPol = Nothing
            ' Merging happens only when BrinotiaKumulovat is on and no extra unit is left. The
            ' first item already on the same stock card takes the row. Otherwise each row
            ' becomes a new item.
            If ADE.Nastavenia.Pocitac.BrinotiaKumulovat AndAlso (mMjPV Is Nothing) Then
                mPol = pDoklad.PolozkyBase.
                                OfType(Of tPol)().
                                Where(Function(x) x.SkladKarta.Oid = mSkladKarta.Oid).
                                Select(Function(pol) pol).
                                FirstOrDefault
            End If

            ' Vytvorime a upravime polozky
            If mPol Is Nothing Then
                Select Case mTypDoklad
                    Case eTypDoklad.Vydaj,
                         eTypDoklad.Prijem,
                         eTypDoklad.InternyVydaj,
                         eTypDoklad.InternyPrijem
                        mPol = New tPolFS(pDoklad.Uow)
                    Case eTypDoklad.ObjednavkaDosla,
                         eTypDoklad.ObjednavkaVystavena
                        mPol = New tPolOPF(pDoklad.Uow)
                    Case eTypDoklad.Inventura
                        mPol = New tPolInv(pDoklad.Uow)
                    Case Else
                        mPol = Nothing
                End Select
            End If

            ' Konecny test na null
            If mPol Is Nothing Then
                pChyby.Add(New ListRiadok With {.Typ = DXErrorProvider.ErrorType.Critical, .Text = $"Chybný typ importu položiek!"})
                Continue For
            End If

            ' Zaklady polozky
            mPol.SetDokladFenrevelShop(pDoklad)
            mPol.SkladKarta = mSkladKarta
            mPol.Cislo = mSkladKarta.Katalog.Cislo
            mPol.Nazov = mSkladKarta.Katalog.NazovAleboVariantNazov
            mPol.DphSadzba = mSkladKarta.DajDphSadzba()
            mPol.MJ = mSkladKarta.Katalog.MJ
            mPol.CenovaHladina = ADE.Nastavenia.Pocitac.BrinotiaCena

            ' Mnozstvo prijmu / vydaju v MJ
            Select Case mTypDoklad
                Case eTypDoklad.Vydaj,
                     eTypDoklad.ObjednavkaDosla,
                     eTypDoklad.InternyVydaj
                    ' The += adds to a merged item's running total; a new item starts from
                    ' zero. For example, rows of 3 and 2 for one card give Vydaj = 5. Vydaj_mj
                    ' mirrors the total.
                    mPol.Vydaj += mMnozstvo
                    mPol.Vydaj_mj = mPol.Vydaj
                ' Stocktaking counts are recorded as Prijem, like receipts and issued orders.
                Case eTypDoklad.Prijem,
                     eTypDoklad.Inventura,
                     eTypDoklad.ObjednavkaVystavena,
                     eTypDoklad.InternyPrijem
                    mPol.Prijem += mMnozstvo
                    mPol.Prijem_mj = mPol.Prijem
            End Select

            ' Ak existuje dalsia MJ
            If Not mMjPV Is Nothing Then
                mPol.MJPV = mMjPV
                mPol.MJ = mMjPV.MJ
                If Not mPol.MJPV Is Nothing Then
                    mPol.MJ = mPol.MJPV.MJ
                    mPol.Balenie += mCSVRiadok.Mnozstvo
                    mPol.PrepocetMJ(False)
                End If
            End If
        Next

        ' Vysledna suma poloziek
        pDoklad.Sumcen(True)

        ' Bez chyby alebo chybou
        mOK = pChyby.Where(Function(x) x.Typ = DXErrorProvider.ErrorType.Critical).Count = 0
        ' The file is archived whatever the outcome, so a rerun starts from a fresh sync.
        SuborPreloz(mSubor, If(mOK, eSuborPresun.OK, eSuborPresun.Chybny))

        ' These additions run only for an error-free stocktaking. mSklad holds the warehouse
        ' of the last row processed, so with rows from several warehouses only that one is
        ' completed.
        If mOK AndAlso ADE.SpolocneAppDataEcoSun.VeldeTro AndAlso (mTypDoklad = eTypDoklad.Inventura) AndAlso (mSklad IsNot Nothing) Then
            Me.VeldeTroZvysneKartyPridat(pDoklad, mSklad)
        End If

        If mOK AndAlso ADE.SpolocneAppDataEcoSun.MelroNix AndAlso (mTypDoklad = eTypDoklad.Inventura) AndAlso (mSklad IsNot Nothing) Then
            Me.MelroNixZvysneVariantyPridat(pDoklad, mSklad)
        End If

        Return mOK
    End Function

    ''' <summary>
    ''' Prida zvysne karty do inventury
    ''' </summary>
    ''' <param name="pDoklad">Inventura</param>
    Private Sub VeldeTroZvysneKartyPridat(pDoklad As tDoklad,
                                         pSklad As tSklad)
        Dim mIDs As List(Of Guid)
        Dim mZvysneIDs As List(Of Guid)
        Dim mKartaSkladova As tKartaSkladova
        Dim mPol As tPol

        ' Terminalove IDcka ako guid
        mIDs = New List(Of Guid)
        ' Items without a stock card are skipped. The Oids are made distinct because merging
        ' may be off and one card can have several items.
        For Each mPol1 As tPol In pDoklad.PolozkyBase
            If mPol1.SkladKarta Is Nothing Then
                Continue For
            End If
            mIDs.Add(mPol1.SkladKarta.Oid)
        Next
        mIDs = mIDs.Distinct().ToList()

        ' Zvysne ID na skladovych kartach
        mZvysneIDs = (From kar In New XPQuery(Of tKartaSkladova)(pDoklad.Uow)
                      Where (kar.Sklad.Oid = pSklad.Oid) And (kar.Stav <> 0)
                      Select kar.Oid
                     ).ToList()

        For Each mZvysneOID In mZvysneIDs
            ' Existuje v dokladoch - je ok
            If mIDs.Contains(mZvysneOID) Then
                Continue For
            End If

            ' Existencia karty
            mKartaSkladova = pDoklad.Uow.FindObjectByOid(Of tKartaSkladova)(mZvysneOID, False)
            If mKartaSkladova Is Nothing Then
                Continue For
            End If

            ' Vytvorime polozku
            mPol = New tPolInv(pDoklad.Uow)
            mPol.SetDokladFenrevelShop(pDoklad)
            mPol.SkladKarta = mKartaSkladova
            mPol.Cislo = mKartaSkladova.Katalog.Cislo
            mPol.Nazov = mKartaSkladova.Katalog.NazovAleboVariantNazov
            mPol.DphSadzba = CType(mKartaSkladova, tKarta).DajDphSadzba()
            mPol.MJ = mKartaSkladova.Katalog.MJ
            mPol.CenovaHladina = ADE.Nastavenia.Pocitac.BrinotiaCena

            ' Medzisucty
            mPol.Prijem = Nothing
            mPol.Prijem_mj = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Prida chybajuce varianty pri inventure
    ''' </summary>
    ''' <param name="pDoklad">Interny prijem / inventura</param>
    Private Sub MelroNixZvysneVariantyPridat(pDoklad As tDoklad,
                                            pSklad As tSklad)
        Dim mIDs As List(Of Guid)
        Dim mKarta As tKarta
        Dim mPol As tPol

        mIDs = New List(Of Guid)
        For Each mPol1 As tPol In pDoklad.PolozkyBase
            ' Only items whose card is a variant detail are collected. Their parent's other
            ' variants are the ones checked below.
            If mPol1.SkladKarta?.Katalog IsNot Nothing AndAlso mPol1.SkladKarta.Katalog.VariantTyp = tKatalog.eVariantTyp.Variant Then
                mIDs.Add(mPol1.SkladKarta.Oid)
            End If
        Next
        mIDs = mIDs.Distinct().ToList()
        For Each mKartaOid As Guid In mIDs
            mKarta = pDoklad.Uow.FindObjectByOid(Of tKarta)(mKartaOid, False)
            If mKarta?.VariantRodic Is Nothing Then
                Continue For
            End If
            For Each mVariantKarta As tKarta In mKarta.VariantRodic.Varianty
                ' A variant already present as any item's stock card is not added again.
                If pDoklad.PolozkyBase.OfType(Of tPol).Select(Function(pol) pol.SkladKarta).Contains(mVariantKarta) Then
                    ' Takato karta uz je
                    Continue For
                End If

                ' Vytvorime polozku
                mPol = New tPolInv(pDoklad.Uow)
                mPol.SetDokladFenrevelShop(pDoklad)
                mPol.SkladKarta = mVariantKarta
                mPol.Cislo = mVariantKarta.Katalog.Cislo
                mPol.Nazov = mVariantKarta.Katalog.NazovAleboVariantNazov
                mPol.DphSadzba = mVariantKarta.DajDphSadzba()
                mPol.MJ = mVariantKarta.Katalog.MJ
                mPol.CenovaHladina = ADE.Nastavenia.Pocitac.BrinotiaCena

                ' Medzisucty
                mPol.Prijem = Nothing
                mPol.Prijem_mj = Nothing
            Next
        Next
    End Sub

#End Region

#End Region

#Region " Funkcie / pomocne metody "

    ''' <summary>
    ''' Vrati informaciu ci na tomto pocitaci je zapnuty tento terminal
    ''' </summary>
    ''' <param name="pADE">Aplikacna datova entita</param>
    ''' <returns>True, ak je terminal zapnuty, inak False</returns>
    Public Shared Function VratJeZapnuty(ByVal pADE As AplikaciaDataEcosun) As Boolean
        Dim mVysledok As Boolean

        ' Data
        If pADE.Nastavenia.Pocitac.BrinotiaHT682Zapnuty Then
            mVysledok = True
        End If

        ' Vysledok
        Return mVysledok
    End Function

#End Region

End Class
