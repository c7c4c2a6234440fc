Imports System.IO
Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Text
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace SelneRix.Win.Pam

' Reprezentuje jeden dátový riadok importného CSV súboru.
' Obsahuje hodnoty načítané zo súboru aj informácie získané počas validácie.
' Umožňuje uživateľovi skontrolovať dáta pred samotným uložením do aplikácie.
Public Class PamStravovanieImportRiadok
    Public Property Riadok As Integer
    Public Property CisloPP As Integer
    Public Property MenoPriezvisko As String
    Public Property PocetJedal As Integer
    Public Property CenaJedla As Decimal
    Public Property IdentifikatorDodavatela As String
    Public Property PracovnyPomer As tPamPracovnyPomer
    Public Property Sadzba As tPamStravovaciaCena

    ' Popis chybového stavu riadka. Ak zostane prázdny, riadok je platný a môže byť naimportovaný.
    Public Property Chyba As String

    ' Voliteľné upozornenie, ktoré nezablokuje import, ale informuje uživateľa.
    Public Property Upozornenie As String

    Public ReadOnly Property JePlatny As Boolean
        Get
            ' A whitespace-only Chyba also counts as valid.
            Return String.IsNullOrWhiteSpace(Chyba)
        End Get
    End Property

End Class


' Zhromažďuje výsledok analýzy importného CSV súboru.
' Obsahuje načítané riadky, všeobecné chyby súboru a údaje potrebné pre audit importu.
' Používa sa na zobrazenie stavu importu ešte pred finálnym uložením položiek.
Public Class PamStravovanieImportVysledok
    Public Sub New()
        Riadky = New List(Of PamStravovanieImportRiadok)()
        VseobecneChyby = New List(Of String)()
    End Sub

    Public ReadOnly Property Riadky As List(Of PamStravovanieImportRiadok)
    Public ReadOnly Property VseobecneChyby As List(Of String)
    Public Property Odtlacok As String
    Public Property NazovSuboru As String

    Public ReadOnly Property PocetChyb As Integer
        Get
            Dim pocet As Integer = VseobecneChyby.Count
            For Each riadok As PamStravovanieImportRiadok In Riadky
                If Not riadok.JePlatny Then
                    pocet += 1
                End If
            Next

            Return pocet
        End Get
    End Property

    ' Import je možné uložiť až vtedy, keď obsahuje aspoň jeden riadok a žiadnu riadkovú ani súborovú chybu.
    Public ReadOnly Property MozeImportovat As Boolean
        Get
            ' A file with only blank lines after the header therefore cannot be imported.
            Return Riadky.Count > 0 AndAlso PocetChyb = 0
        End Get
    End Property
End Class


' Spracováva import stravovania vo formáte CSV.
' Načítava dáta, overuje ich platnosť voči aktuálnej faktúre a konvertuje ich na položky stravovania.
' Oddeľuje načítanie/validáciu dát od tvorby a ukladania samotných tPamStravovaniePolozka objektov.
Public NotInheritable Class PamStravovanieImportSluzba

    ' Definuje presnú hlavičku importného súboru a zároveň zakazuje zmenu poradia alebo názvov stĺpcov.
    Public Const Hlavicka As String = "CisloPP;PocetJedal;CenaJedla;IdentifikatorDodavatela"

    Private Sub New()
    End Sub


    ' Načíta súbor, vykoná všetky validácie a vráti výsledok pre uživateľský náhľad bez zápisu do databázy.
    Public Shared Function NacitajANahliadni(cesta As String, faktura As tPamStravovanieFaktura) As PamStravovanieImportVysledok
        If faktura Is Nothing Then
            Throw New ArgumentNullException("faktura")
        End If

        If String.IsNullOrWhiteSpace(cesta) Then
            Throw New ArgumentException("Cesta k importnému súboru je povinná.", "cesta")
        End If

        Dim vysledok As New PamStravovanieImportVysledok() With {
            .NazovSuboru = Path.GetFileName(cesta)
        }

        Dim subor() As Byte = File.ReadAllBytes(cesta)
        ' The fingerprint is taken from the raw bytes, BOM included. A file with identical text
        ' but a different encoding or line ending counts as a new file in the duplicate check.
        vysledok.Odtlacok = VypocitajOdtlacok(subor)

        ' General errors are only collected, not returned. Parsing continues so the preview also
        ' shows row errors.
        If faktura.Stav = enumPamStavStravovanieFaktura.Uzavreta Then
            vysledok.VseobecneChyby.Add("Do uzavretej faktúry nemožno importovať položky.")
        End If

        If faktura.Jednotka Is Nothing Then
            vysledok.VseobecneChyby.Add("Faktúra nemá zvolenú stravovaciu jednotu.")
        End If

        If faktura.Rok < 2000 OrElse faktura.Mesiac < 1 OrElse faktura.Mesiac > 12 Then
            vysledok.VseobecneChyby.Add("Faktúra nemá platné mzdové obdobie.")
        End If

        ' Ochrana proti opakovanému importu toho istého súboru do tej istej faktúry.
        Dim existujuciImport As tPamStravovaniePolozka = faktura.Session.FindObject(Of tPamStravovaniePolozka)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tPamStravovaniePolozka.Faktura), NameOf(tPamStravovaniePolozka.OdtlacokImportu)), faktura, vysledok.Odtlacok))
        If existujuciImport IsNot Nothing Then
            vysledok.VseobecneChyby.Add("Rovnaký súbor už bol do tejto faktúry importovaný.")
        End If

        ' Strict decoding throws on invalid UTF-8 instead of substituting characters, so a file in
        ' another encoding fails here rather than yielding garbled names. A leading BOM is
        ' stripped so it does not break the header comparison.
        Dim obsah As String = New UTF8Encoding(False, True).GetString(subor).TrimStart(ChrW(&HFEFF))
        ' CRLF and lone CR become LF, so files from any platform split the same way. Split always
        ' returns at least one element, so an empty file fails the header check below.
        Dim riadky() As String = obsah.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split({vbLf}, StringSplitOptions.None)

        ' Returning here leaves Riadky empty, so MozeImportovat is false even without further
        ' errors.
        If riadky.Length = 0 OrElse Not String.Equals(riadky(0).Trim(), Hlavicka, StringComparison.Ordinal) Then
            vysledok.VseobecneChyby.Add("Neplatná hlavička CSV. Očakáva sa: " & Hlavicka)
            Return vysledok
        End If

        For index As Integer = 1 To riadky.Length - 1
            If String.IsNullOrWhiteSpace(riadky(index)) Then Continue For

            vysledok.Riadky.Add(SpracujRiadok(riadky(index), index + 1, faktura))
        Next

        If vysledok.Riadky.Count = 0 Then
            vysledok.VseobecneChyby.Add("Súbor neobsahuje žiadne dátové riadky.")
        End If

        Return vysledok
    End Function


    ' Vytvorí tPamStravovaniePolozka objekty z validovaného výsledku.
    ' Každý objekt obsahuje súvisiacu sadzbu a údaje potrebné pre budúcu kontrolu zmien importovaného súboru.
    Public Shared Sub VytvorPolozky(vysledok As PamStravovanieImportVysledok, faktura As tPamStravovanieFaktura)
        If vysledok Is Nothing Then
            Throw New ArgumentNullException("vysledok")
        End If

        If faktura Is Nothing Then
            Throw New ArgumentNullException("faktura")
        End If

        ' Validity is recomputed from the current state, so rows changed after the preview are
        ' checked again.
        If Not vysledok.MozeImportovat Then
            Throw New InvalidOperationException("Import obsahuje chyby a nemožno ho uložiť.")
        End If

        For Each riadok As PamStravovanieImportRiadok In vysledok.Riadky
            Dim polozka As New tPamStravovaniePolozka(faktura.Session) With {
                .Faktura = faktura,
                .PracovnyPomer = riadok.PracovnyPomer,
                .Sadzba = riadok.Sadzba,
                .PocetJedal = riadok.PocetJedal,
                .Zdroj = enumPamZdrojStravovaniePolozka.Import,
                .IdentifikatorImportu = vysledok.NazovSuboru & ":" & riadok.Riadok.ToString(CultureInfo.InvariantCulture),
                .OdtlacokImportu = vysledok.Odtlacok
            }

            polozka.PouziSadzbu()

            ' Nothing is committed here. The new items stay in faktura.Session until the caller
            ' saves it.
            faktura.Polozky.Add(polozka)
        Next
    End Sub


    ' Vytvorí ukážkový CSV súbor s hlavičkou a jedným vzorovým riadkom.
    Public Shared Sub VytvorVzor(cesta As String)
        Dim obsah As String = Hlavicka & vbCrLf &
                              "1001;20;6,01;JEDALEN01" & vbCrLf

        ' The BOM written here is stripped on reading. The sample price uses a decimal comma to
        ' match the sk-SK parsing.
        File.WriteAllText(cesta, obsah, New UTF8Encoding(True))
    End Sub


    ' Spracuje jeden riadok importu. Najskôr získa z riadku konkrétne hodnoty a po ich validácii nájde
    ' pracovný pomer a stravovaciu sadzbu, ktoré sa použijú pri vytvorení položky stravovania. Funkcia vracia
    ' riadok so všetkými potrebnými informáciami, ktoré umožnia vytvoriť výstup pre uživateľa.
    Private Shared Function SpracujRiadok(text As String, cisloRiadku As Integer, faktura As tPamStravovanieFaktura) As PamStravovanieImportRiadok
        Dim riadok As New PamStravovanieImportRiadok() With {
            .Riadok = cisloRiadku
        }

        ' Fields are not quoted. A value containing ';' changes the column count and rejects the
        ' row.
        Dim polia() As String = text.Split(";"c)
        If polia.Length <> 4 Then
            riadok.Chyba = "Riadok musí obsahovať presne štyri stĺpce oddelené bodkočiarkou."
            Return riadok
        End If

        Dim chyby As New List(Of String)()

        ' Celé čísla môžu mať medzery na začiatku a konci a znamienko na začiatku.
        Dim sStyl As NumberStyles = NumberStyles.Integer
        Dim sCulture As CultureInfo = CultureInfo.InvariantCulture

        ' Validácia údajov zo súboru a vytvorenie položky zo sadzby.
        If Not Integer.TryParse(polia(0).Trim(), sStyl, sCulture, riadok.CisloPP) OrElse riadok.CisloPP <= 0 Then chyby.Add("Neplatné číslo pracovného pomeru")
        If Not Integer.TryParse(polia(1).Trim(), sStyl, sCulture, riadok.PocetJedal) OrElse riadok.PocetJedal <= 0 Then chyby.Add("Počet jedál musí byť kladné celé číslo")

        ' Cena sa číta podľa kultúry sk-SK, kde je desatinným oddeľovačom čiarka.
        ' Zaokrúhlenie na 2 desatinné miesta nesmie zmeniť hodnotu.
        If Not Decimal.TryParse(polia(2).Trim(), NumberStyles.Number, CultureInfo.GetCultureInfo("sk-SK"), riadok.CenaJedla) OrElse riadok.CenaJedla <= 0 OrElse Decimal.Round(riadok.CenaJedla, 2) <> riadok.CenaJedla Then chyby.Add("Cena jedla musí byť kladná suma v eurocentoch")
        riadok.IdentifikatorDodavatela = polia(3).Trim().ToUpperInvariant()

        If String.IsNullOrWhiteSpace(riadok.IdentifikatorDodavatela) Then
            chyby.Add("Identifikátor dodávateľa je povinný")
        End If


        ' Database lookups run only when every field parsed, so no query uses a zero or empty
        ' value.
        If chyby.Count = 0 Then
            riadok.PracovnyPomer = faktura.Session.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamPracovnyPomer.Cislo)), riadok.CisloPP))
            If riadok.PracovnyPomer Is Nothing Then
                chyby.Add("Pracovný pomer neexistuje")
            ElseIf riadok.PracovnyPomer.Zamestnanec IsNot Nothing Then
                riadok.MenoPriezvisko = riadok.PracovnyPomer.Zamestnanec.CeleMeno
            End If

            If faktura.Jednotka Is Nothing OrElse Not String.Equals(faktura.Jednotka.ImportnyKod, riadok.IdentifikatorDodavatela, StringComparison.OrdinalIgnoreCase) Then
                chyby.Add("Identifikátor dodávateľa nesúhlasí so stravovacou jednotou faktúry")
            End If

            ' The rate is looked up even when the employment is missing, so one pass reports every
            ' error in the row.
            riadok.Sadzba = NajdiSadzbu(faktura, riadok.CenaJedla)
            If riadok.Sadzba Is Nothing Then
                chyby.Add("Pre dodávateľa, cenu a celé mzdové obdobie neexistuje práve jedna platná sadzba")
            End If
        End If

        ' The warning leaves Chyba untouched and never blocks the import.
        If riadok.PracovnyPomer IsNot Nothing AndAlso riadok.PracovnyPomer.Parametre IsNot Nothing AndAlso riadok.PracovnyPomer.Parametre.PrispevokNaStravuSposob <> enumSposobStravovania.Vlastne_stravovacie_zariadenie Then
            riadok.Upozornenie = "Pracovný pomer nemá nastavený spôsob stravovania Vlastné stravovacie zariadenie."
        End If

        ' With no errors, Join returns an empty string and JePlatny becomes true.
        riadok.Chyba = String.Join("; ", chyby.ToArray())
        Return riadok
    End Function


    ' Nájde platnú sadzbu pre konkrétnu jednotu, cenu jedla a celé mzdové obdobie faktúry.
    ' Pri nájdení viacerých sadzieb, alebo pri neprekrytom období, sa vráti Nothing a riadok nemôže byť naimportovaný.
    ' To zabráni rozdeleniu do viacerých položiek a vzniku nezamýšľaných chýb.
    Private Shared Function NajdiSadzbu(faktura As tPamStravovanieFaktura, cenaJedla As Decimal) As tPamStravovaciaCena
        ' This guard keeps the DateTime constructor below from throwing on an invalid month.
        If faktura.Jednotka Is Nothing OrElse faktura.Rok < 2000 OrElse faktura.Mesiac < 1 OrElse faktura.Mesiac > 12 Then
            Return Nothing
        End If

        Dim obdobieOd As New DateTime(faktura.Rok, faktura.Mesiac, 1)
        ' This is the last day of the invoice month, for example the 30th for Mesiac = 4.
        Dim obdobieDo As DateTime = obdobieOd.AddMonths(1).AddDays(-1)

        Dim filter As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamStravovaciaCena.Jednotka), NameOf(tPamStravovaciaCena.CenaJedla), NameOf(tPamStravovaciaCena.Aktivna)), faktura.Jednotka, cenaJedla, True)

        Dim vysledok As tPamStravovaciaCena = Nothing
        For Each sadzba As tPamStravovaciaCena In New XPCollectionSun(Of tPamStravovaciaCena)(faktura.Session, filter)
            ' A rate must cover the whole month. A PlatiDo of Nothing means open-ended, and .Date
            ' ignores the time part.
            If sadzba.PlatiOd.Date <= obdobieOd AndAlso (sadzba.PlatiDo Is Nothing OrElse sadzba.PlatiDo.Value.Date >= obdobieDo) Then
                If vysledok IsNot Nothing Then
                    ' Pri viacerých prekrývajúcich sa sadzbách nie je automatické rozdelenie povolené.
                    Return Nothing
                End If

                vysledok = sadzba
            End If
        Next

        Return vysledok
    End Function


    ' Vypočíta odtlačok importného súboru pre evidenciu, aby bolo možné neskôr overiť zmenu alebo opätovný import.
    Private Shared Function VypocitajOdtlacok(obsah() As Byte) As String
        ' The result is 64 lowercase hex characters, two per hash byte.
        Using sha As SHA256 = SHA256.Create()
            Dim hash() As Byte = sha.ComputeHash(obsah)
            Dim builder As New StringBuilder(hash.Length * 2)
            For Each bajt As Byte In hash
                builder.Append(bajt.ToString("x2", CultureInfo.InvariantCulture))
            Next

            Return builder.ToString()
        End Using
    End Function


End Class


End Namespace
