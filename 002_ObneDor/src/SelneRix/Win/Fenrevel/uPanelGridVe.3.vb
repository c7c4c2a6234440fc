' Builds one fixed-width "HDR" header line for a text EDI invoice export from a single invoice
' document. VratTXT_HDR appends the fields in a fixed order, passing each one through
' EdiNastavDlzkuRight or EdiNastavDlzkuLeft with a width. The values come from the invoice itself,
' its buyer organization, its delivery address and establishment, the company's own organization
' settings and its own bank account. The integer modifikacia chooses the recipient variant, which
' swaps, blanks or adds fields. The flags Velvovik, selridex and Telbevel also change the content,
' and the field order is the format, so any change shifts every later position.
Imports ObneDor.SelneRix.Data.Fenrevel.ODFA
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
    Inherits ObneDor.Fw.Win.uPanelGrid
    Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm
#Region "Priprava odosielania Invoice EDI MP 1-7"

    ''' <summary>
    ''' Returns the header line without a line terminator. The variant numbers tested are 2, 3, 5,
    ''' 7, 8, 9 and 10; any other value takes the default side of every test. Missing data becomes
    ''' an empty string that still goes through the width helper, so the slot is kept rather than
    ''' dropped.
    ''' </summary>
    Private Function VratTXT_HDR(Faktura As ObneDor.EcoSun.Data.tDokladVE, modifikacia As Integer) As String
        ' DirectCast throws InvalidCastException if the application data is not
        ' AplikaciaDataSelnerix. The same holds for every cast of Faktura below, so the invoice
        ' must be a tDokladFS, a tDokladPEVE, a tDokladFenrevelShop and a tDoklad.
        Dim ns = DirectCast(Me.Uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia
        Dim vo = ns.Global.VlastnaOrganizacia
        Dim vlastneic = vo.ICDPH
        Dim pocZnakov = Len(vo.ICDPH)
        Dim vlastneicOcisteny = If(pocZnakov >= 2, vo.ICDPH.Substring(2, pocZnakov - 2), "")
        Dim riadok = ""
        Dim funkciaKod = ""
        Dim hlv = ""
        ' Only when the Velvovik setting is on and the buyer's name contains "metro",
        ' case-insensitively. This flag suppresses the reverse-charge marker at the end of the
        ' line.
        Dim jeMetro = ADE.SpolocneAppDataSelneRix.Velvovik AndAlso DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov.ToLower.Contains("metro")
        ' The record starts with the literal "HDR" followed by the invoice number. PadRight only
        ' lengthens: CisloFa 12345 becomes "12345" plus ten spaces, while a number longer than 15
        ' characters is not cut here.
        riadok &= "HDR" & CStr(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFS).CisloFa).PadRight(15, " "c)      'cislo faktury
        ' Chooses the document type. A credit note takes precedence over the collective-document
        ' type, so a credit note always gets "381" whatever TypZbernehoDokladu is.
        If DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).Dobropis Then
            hlv = "381"
        Else
            If DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladPEVE).TypZbernehoDokladu = ObneDor.EcoSun.Data.eTypZbernyDoklad.Pevny Then
                hlv = "380"
            Else
                hlv = "385"
            End If
        End If
        riadok &= EdiNastavDlzkuRight(hlv, 3, True, True)                                                              'typ dokladu
        hlv = "9"          'povodna hodnota - original 
        riadok &= EdiNastavDlzkuRight(hlv, 3, True, True)
        ' Dates are written as yyyyMMdd, eight characters. An empty date becomes "" so the 8-wide
        ' slot stays in place.
        hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.ToString("yyyyMMdd"), "")       'datum vystavja
        riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
        ' The delivery date falls back to the issue date Datum when DatumDanPln is empty, and
        ' becomes blank only when both are empty.
        hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).DatumDanPln.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).DatumDanPln.ToString("yyyyMMdd"), If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.ToString("yyyyMMdd"), ""))   'datum dodania tovaru
        riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
        hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.ToString("yyyyMMdd"), "")       'datum vystaveni
        riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
        hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.ToString("yyyyMMdd"), "")       'datum danoveho plneni (vystaveni dobropisu?)
        riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
        ' Only variants 3 and 9 repeat the issue date twice here; all others get two blank 8-wide
        ' slots. Both branches append the same widths, so later positions do not move.
        If modifikacia.IsInList(3, 9) Then
            hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.ToString("yyyyMMdd"), "")       'datum vystaveni
            riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
            hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.ToString("yyyyMMdd"), "")       'datum  danoveho plneni
            riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
        Else
            hlv = ""       'datum vystaveni
            riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
            hlv = ""       'datum  danoveho plneni
            riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
        End If

        hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFS).DatumSplatnosti.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFS).DatumSplatnosti.ToString("yyyyMMdd"), "")     'datum splatnosti
        riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
        ' The payment-method code is "10" only for FormaUhrady HOT; every other form of payment,
        ' including unset, gives "42".
        hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).FormaUhrady = ObneDor.EcoSun.Data.eFormaUhrady.HOT, "10", "42")     'spsob zapaty
        riadok &= EdiNastavDlzkuRight(hlv, 3, True, True)
        hlv = ""        'transportation|bill of lading
        riadok &= EdiNastavDlzkuRight(hlv, 15, True, True)
        hlv = ""
        ' With several orders the last one wins. In selridex mode the external order number replaces
        ' VS_OBJ.
        For Each obj As ObneDor.EcoSun.Data.tDokladOPF2FS In DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFS).Objednavky
            hlv = obj.Objednavka.VS_OBJ
            If ADE.SpolocneAppDataSelneRix.selridex Then hlv = obj.Objednavka.CisloExternejOBJ
        Next
        ' Falls back to the invoice's own external order number only when the order loop gave
        ' nothing, either because there are no linked orders or because the last one's value was
        ' empty.
        If hlv.IsEmpty Then
            If DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).CisloExternejOBJ IsNot Nothing Then
                hlv = DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).CisloExternejOBJ
            End If
        End If
        riadok &= EdiNastavDlzkuRight(hlv, 15, True, True)
        hlv = ""        ' document number from old invoice
        riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
        hlv = ""        'document number from special document
        riadok &= EdiNastavDlzkuRight(hlv, 15, True, True)
        hlv = ""        'date of from special docu
        riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
        ' A zero Cislo means no document number: the field is blank, and the tax date that follows
        ' is then blank too, even if DatumDanPln is set.
        hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFS).Cislo <> 0, DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFS).Cislo.ToString, "")        'document number
        riadok &= EdiNastavDlzkuRight(hlv, 15, True, True)
        If DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFS).Cislo <> 0 Then
            hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).DatumDanPln.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).DatumDanPln.ToString("yyyyMMdd"), "")       'datum danoveho plneni 
            riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
        Else
            hlv = ""         'datum danoveho plneni 
            riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
        End If
        ' A credit note writes the fixed type "IV " with blank number and date. Other invoices
        ' leave all three slots blank. Both branches use widths 3, 15 and 8.
        If DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).Dobropis Then
            hlv = "IV "         'typ faktury
            riadok &= EdiNastavDlzkuRight(hlv, 3, True, True)
            hlv = ""         'numer faktury
            riadok &= EdiNastavDlzkuRight(hlv, 15, True, True)
            hlv = ""         'datum vystavenia
            riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)

        Else
            hlv = ""         'typ faktury
            riadok &= EdiNastavDlzkuRight(hlv, 3, True, True)
            hlv = ""         'numer faktury
            riadok &= EdiNastavDlzkuRight(hlv, 15, True, True)
            hlv = ""         'datum vystavenia
            riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
        End If
        hlv = ""         'kodPrijemkyPrej
        riadok &= EdiNastavDlzkuRight(hlv, 15, True, True)
        ' Variants 2 and 5 take the EAN of the delivery address's establishment and leave it blank
        ' when the address or the establishment is missing. They do not fall back to the buyer.
        ' Other variants use the buyer organization's EAN.
        If modifikacia.IsInList(2, 5) Then
            'kod nemca,rgs alebo kod prevadzky
            hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia Is Nothing, "", If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka Is Nothing, "", If(DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN.IsNotEmpty, DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN, "")))
        Else
            hlv = If(DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN.IsNotEmpty, DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN, "")
        End If
        riadok &= EdiNastavDlzkuRight(hlv, 17, True, True)

        ' The buyer's ICO has no fallback and is blank when empty.
        hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.ICO.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.ICO, "")  'coOrganizazionNumer
        riadok &= EdiNastavDlzkuRight(hlv, 15, True, True)
        ' Variant 7 prefers the buyer's ICDPH and falls back to DIC without an emptiness check, so
        ' an empty DIC is passed as is.
        If modifikacia.IsInList(7) Then
            hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.ICDPH.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.ICDPH, DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.DIC)
        Else
            hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.DIC.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.DIC, "")  'coOrganizazionNumer
        End If
        riadok &= EdiNastavDlzkuRight(hlv, 15, True, True)

        ' Same rule and result as the EAN field above, written a second time into the next 17-wide
        ' slot.
        If modifikacia.IsInList(2, 5) Then
            'kod nemca,rgs alebo kod prevadzky
            hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia Is Nothing, "", If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka Is Nothing, "", If(DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN.IsNotEmpty, DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN, "")))
        Else
            hlv = If(DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN.IsNotEmpty, DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN, "")
        End If
        riadok &= EdiNastavDlzkuRight(hlv, 17, True, True)

        ' For these variants the establishment EAN falls back to the buyer's EAN when the
        ' establishment is missing or its EAN is empty. When the delivery address itself is
        ' missing, the field is blank. For example, an address whose establishment has no EAN and
        ' a buyer with an EAN gives the buyer's EAN.
        If modifikacia.IsInList(2, 5, 7, 3, 8, 9, 10) Then
            'kod nemca,rgs alebo kod prevadzky
            hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia Is Nothing, "", If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka Is Nothing, If(DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN.IsNotEmpty, DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN, ""), If(DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN.IsNotEmpty, DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN, If(DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN.IsNotEmpty, DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN, ""))))
        Else
            hlv = If(DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN.IsNotEmpty, DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN, "")
        End If
        riadok &= EdiNastavDlzkuRight(hlv, 17, True, True)
        ' The buyer's EAN is the default for the next slot. Variant 3 under Velvovik replaces it,
        ' and the emptiness test below covers either source.
        Dim hlvObjednatela = DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN
        ' Variant 3 under Velvovik sends the buyer's EDI invoicing place instead of its EAN.
        If modifikacia = 3 AndAlso ADE.SpolocneAppDataSelneRix.Velvovik Then hlvObjednatela = DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.EDIFakturacneMiesto
        hlv = If(hlvObjednatela.IsNotEmpty, hlvObjednatela, "")        'VAT_Number 
        riadok &= EdiNastavDlzkuRight(hlv, 17, True, True)

        ' The company's own EAN, ICO and tax numbers come from VlastnaOrganizacia in the global
        ' settings, not from the invoice.
        hlv = If(DirectCast(vo, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN.IsNotEmpty, DirectCast(vo, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN, "")        'invoice
        riadok &= EdiNastavDlzkuRight(hlv, 17, True, True)

        hlv = If(vo.ICO.IsNotEmpty, vo.ICO, "")      'tax_registration_number
        riadok &= EdiNastavDlzkuRight(hlv, 15, True, True)

        ' Variant 10 writes only the own DIC. All others prefer ICDPH and fall back to DIC, then
        ' to blank.
        If modifikacia.IsInList(10) Then
            hlv = If(vo.DIC.IsNotEmpty, vo.DIC, "")      'vlastneic
        Else
            hlv = If(vo.ICDPH.IsNotEmpty, vo.ICDPH, If(vo.DIC.IsNotEmpty, vo.DIC, ""))       'vlastneic
        End If
        riadok &= EdiNastavDlzkuRight(hlv, 15, True, True)
        hlv = ""     'registracie, ICCTEC
        riadok &= EdiNastavDlzkuRight(hlv, 10, True, True)
        ' The own EAN is repeated here only for the listed variants. Any other variant number,
        ' such as 1, 4 or 6, leaves the slot blank.
        If modifikacia.IsInList(2, 3, 5, 7, 8, 9, 10) Then
            hlv = If(DirectCast(vo, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN.IsNotEmpty, DirectCast(vo, ObneDor.EcoSun.Data.tOrganizaciaBase).EAN, "")        'market value system tax registration number
        Else
            hlv = ""
        End If
        riadok &= EdiNastavDlzkuRight(hlv, 17, True, True)
        ' A missing own bank account gives blank account number and bank code. The account number
        ' is the field written through EdiNastavDlzkuLeft, not the Right helper used for most
        ' fields.
        hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU Is Nothing, "", If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU.CisloUctu.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU.CisloUctu, ""))
        riadok &= EdiNastavDlzkuLeft(hlv, 17, True, True)      'bankASnumber
        hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU Is Nothing, "", If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU.KodBanky.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU.KodBanky, ""))
        riadok &= EdiNastavDlzkuRight(hlv, 4, True, True)      'kod Banky
        ' Variant 5 leaves this 4-wide code blank; every other variant writes "0308".
        If modifikacia = 5 Then
            hlv = ""
        Else
            hlv = "0308"
        End If
        riadok &= EdiNastavDlzkuRight(hlv, 4, True, True)      'Pmt_presentationMethod
        ' CisloFa appears again as the reference; zero gives a blank field instead of "0".
        hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFS).CisloFa <> 0, DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFS).CisloFa.ToString, "")    'reference n 
        riadok &= EdiNastavDlzkuRight(hlv, 10, True, True)
        hlv = ""
        riadok &= EdiNastavDlzkuRight(hlv, 10, True, True)
        ' The currency defaults to "EUR" both when the invoice has no currency object and when its
        ' code is empty.
        hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Mena Is Nothing, "EUR", If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Mena.KodMeny.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Mena.KodMeny, "EUR"))       'Mena
        riadok &= EdiNastavDlzkuRight(hlv, 3, True, True)
        ' Variants 7 and 8 share one block layout with widths 3, 8, 8, 4, 34, 70, 11, 35 and 3,
        ' totalling 176 characters. Variant 7 leaves all of it blank, and 8 fills currency, rate
        ' date, rate, unit count, IBAN and Swift. The else branch writes a different 412-character
        ' block, so line length depends on the variant.
        If modifikacia = 7 Then
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 3, True, True)
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
            hlv = ""
            riadok &= EdiNastavDlzkuLeft(hlv, 8, True, True)   'kurs,kto kolko
            hlv = ""
            riadok &= EdiNastavDlzkuLeft(hlv, 4, True, True)     'pocet jednotiek
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 34, True, True)     'bankASnumber - success
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 70, True, True)    'banksAddress
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 11, True, True)    'bank_numer
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 35, True, True)    'Bank_name
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 3, True, True)      'krajina platcu
        ElseIf modifikacia = 8 Then  'csob spotrebny material
            ' Variant 8 writes "EUR" literally here, regardless of the invoice currency written
            ' just before.
            hlv = "EUR"   'mena
            riadok &= EdiNastavDlzkuRight(hlv, 3, True, True)
            hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).DatumDanPln.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).DatumDanPln.ToString("yyyyMMdd"), "")  'datum kurzu
            riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
            ' A zero rate is written as "1.0000". Any other rate uses the format "000.0000", for
            ' example 25.5 gives "025.5000", eight characters for the 8-wide slot.
            hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Kurz = 0, "1.0000", DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Kurz.ToString("000.0000"))  'kurs
            riadok &= EdiNastavDlzkuLeft(hlv, 8, True, True)       'kurs,kto kolko
            hlv = "1"
            riadok &= EdiNastavDlzkuLeft(hlv, 4, True, True)     'pocet jednotiek
            hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU Is Nothing, "", If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU.IBAN.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU.IBAN, ""))
            riadok &= EdiNastavDlzkuRight(hlv, 34, True, True)     'bankASnumber - success
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 70, True, True)    'banksAddress
            hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU Is Nothing, "", If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU.Swift.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU.Swift, ""))
            riadok &= EdiNastavDlzkuRight(hlv, 11, True, True)    'bank_numer
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 35, True, True)    'Bank_name
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 3, True, True)      'krajina platcu
        Else
            ' The own ICDPH goes here for every variant except 9, which leaves it blank. The
            ' separate variant-5 branch yields the same value as the default.
            If modifikacia = 5 Then
                hlv = ""   'tax_registration_number
                hlv = If(vo.ICDPH.IsNotEmpty, vo.ICDPH, "")   'tax_registration_number
            ElseIf modifikacia = 9 Then
                hlv = ""   'tax_registration_number
            Else
                hlv = If(vo.ICDPH.IsNotEmpty, vo.ICDPH, "")   'tax_registration_number
            End If
            riadok &= EdiNastavDlzkuRight(hlv, 15, True, True)
            ' The buyer's ICDPH is blank for variants 5 and 9 and written for all others.
            If modifikacia = 5 Then
                hlv = ""   'tax_registration_number
            ElseIf modifikacia = 9 Then
                hlv = ""   'tax_registration_number
            Else
                hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.ICDPH.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.ICDPH, "")   'tax_registration_number
            End If
            riadok &= EdiNastavDlzkuRight(hlv, 15, True, True)

            ' Variant 9 blanks the own IBAN and, below, the Swift code. Other variants take them
            ' from the own bank account, blank when the account is missing.
            If modifikacia = 9 Then
                hlv = ""      'bankASnumber - success
            Else
                hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU Is Nothing, "", If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU.IBAN.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU.IBAN, ""))      'bankASnumber - success
            End If

            riadok &= EdiNastavDlzkuRight(hlv, 34, True, True)

            If modifikacia = 7 Or (modifikacia = 9) Then
                hlv = ""
            Else
                hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU Is Nothing, "", If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU.Swift.IsNotEmpty, DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).VlastnyBU.Swift, ""))
            End If
            riadok &= EdiNastavDlzkuRight(hlv, 10, True, True)   'Swift
            ' For variants other than 5 and 7, this slot carries the buyer's name.
            If modifikacia.IsInList(5, 7) Then
                hlv = ""     'pmt_terms_text
            Else
                hlv = If(DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov.IsNotEmpty, DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov, "")       'Bank_name
            End If
            riadok &= EdiNastavDlzkuRight(hlv, 35, True, True)
            hlv = ""     'pmt_explanation_text
            riadok &= EdiNastavDlzkuRight(hlv, 35, True, True)
            ' Fills the delivery-party name. Variant 10 uses the name of the delivery address's
            ' establishment, falling back to the buyer's name when the address, its establishment
            ' or the name is missing. Other variants use the invoice's own Prevadzka name, or the
            ' buyer's name when Prevadzka is missing.
            If modifikacia.IsInList(5, 7) Then
                hlv = ""    'deliveryPartyIdentify
            Else
                If modifikacia.IsInList(10) Then
                    hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia Is Nothing, If(DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov.IsNotEmpty, DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov, ""), If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka Is Nothing, If(DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov.IsNotEmpty, DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov, ""), If(DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov.IsNotEmpty, DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov, If(DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov.IsNotEmpty, DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov, ""))))
                Else
                    If DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).Prevadzka Is Nothing Then
                        hlv = If(DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov.IsNotEmpty, DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov, "")
                    Else
                        hlv = If(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).Prevadzka Is Nothing, "", If(DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).Prevadzka, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov.IsNotEmpty, DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDoklad).Prevadzka, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov, ""))
                    End If
                End If

            End If
            riadok &= EdiNastavDlzkuRight(hlv, 35, True, True)
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 35, True, True)

            ' The buyer's name is written again here, except for variants 5 and 7.
            If modifikacia.IsInList(5, 7) Then
                hlv = ""
            Else
                hlv = If(DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov.IsNotEmpty, DirectCast(DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov, "")
            End If

            riadok &= EdiNastavDlzkuRight(hlv, 35, True, True)
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 35, True, True)
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 35, True, True)
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 35, True, True)

            ' These trailing blank slots, with widths 15, 8 and 35, close the default block.
            ' Removing one shortens the line and moves the field that follows.
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 15, True, True)
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 8, True, True)
            hlv = ""
            riadok &= EdiNastavDlzkuRight(hlv, 35, True, True)
        End If
        ' When Telbevel is set, nothing is appended here, so the line is 35 characters shorter than
        ' in the other branch.
        If oAplikaciaData.SpolocneAppData.Telbevel = True Then
        Else
            ' The marker stays blank unless an item has TuzSamozdanenie. The loop stops at the
            ' first such item, so the result is "AE" whenever any item is flagged and the invoice
            ' is not the Metro case.
            hlv = ""
            For Each pol In DirectCast(Faktura, ObneDor.EcoSun.Data.tDokladFS).Polozky.Cast(Of ObneDor.EcoSun.Data.tPolFS).OrderBy(Function(x) x.PoradieRiadku)  'podla poradia pri ukladani, nie podla vloženia
                If Not jeMetro AndAlso pol.TuzSamozdanenie Then hlv = "AE" : Exit For
            Next
            riadok &= EdiNastavDlzkuRight(hlv, 35, True, True)
        End If

        ' The caller receives a single concatenated string with no separators between fields;
        ' positions alone identify them.
        Return riadok
    End Function

#End Region

End Class
End Namespace
