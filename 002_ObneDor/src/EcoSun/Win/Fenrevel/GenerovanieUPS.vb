Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports System.IO

Namespace EcoSun.Win.Fenrevel
Public Class GenerovanieUPS
    Private ReadOnly Property ADE As AplikaciaDataEcosun
    Private ReadOnly Property Zoznam As List(Of tDokladVE)
    Private ReadOnly Property Adresar As DirectoryInfo
    Private ReadOnly Property Uow As UnitOfWorkEcoSun
    Private _VlastnaOrganizacia As tOrganizacia
    Private ReadOnly Property VlastnaOrganizacia As tOrganizacia
        Get
            ' Loaded once per instance through this unit of work and reused for every line.
            If _VlastnaOrganizacia Is Nothing Then _VlastnaOrganizacia = ADE.Nastavenia.VlastnaOrganizaciaFromUnit(Uow)
            Return _VlastnaOrganizacia
        End Get
    End Property

    Sub New(pAplikaciaDataEcoSun As AplikaciaDataEcosun, pZoznam As List(Of tDokladVE), pAdresar As String)
        _ADE = pAplikaciaDataEcoSun
        _Zoznam = pZoznam
        _Adresar = New DirectoryInfo(pAdresar)
        _Uow = New UnitOfWorkEcoSun(ADE)
    End Sub

    ''' <summary>
    ''' GenerovatRiadok dereferences the sender's billing address directly, so generation stops here
    ''' when it is missing.
    ''' </summary>
    Private Function Validator() As Boolean
        If Adresar.Exists = False Then Return False
        If VlastnaOrganizacia?.FakturacnaAdresa Is Nothing Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Numbers files per day by counting today's existing files of this pattern, so the first file
    ''' gets 0000. With three already present, the new one is ..._0003.csv.
    ''' </summary>
    Private Function VratNazovSuboru() As String
        Dim vNazov = $"UPS_F{Now.Year}-{Now.Month:00}-{Now.Day:00}_"
        Dim vPocet = Adresar.EnumerateFiles($"{vNazov}????.csv", SearchOption.TopDirectoryOnly).Count
        Return Path.Combine(Adresar.FullName, $"{vNazov}{vPocet:0000}.csv")
    End Function

    ''' <summary>
    ''' Returns False without writing anything when validation fails; otherwise returns the result
    ''' of StrToFile.
    ''' </summary>
    Public Function Generovat() As Boolean
        If Validator() = False Then Return False
        Dim vSubor = New FileInfo(VratNazovSuboru)
        Dim vText = New StringWriter
        ' The header line must come before all package lines.
        vText.WriteLine("$VERSION=110")
        For Each vDoklad In Zoznam
            ' Skipped because GenerovatRiadok reads the billing address and organization without
            ' null checks.
            If vDoklad.FakturacnaAdresa Is Nothing Or vDoklad.Organizacia Is Nothing Then Continue For
            ' Zero or negative package counts still produce one line.
            Dim vPocet = If(vDoklad.PocetBalikov > 0, vDoklad.PocetBalikov, 1)
            For c = 1 To vPocet
                vText.WriteLine(GenerovatRiadok(vDoklad, c))
            Next
        Next
        Return StrToFile(vText.ToString, vSubor.FullName, False, "")
    End Function

    ''' <summary>
    ''' Uses the delivery address when present, otherwise the billing address. A missing country or
    ''' empty code counts as domestic. Only a code other than "SK", after trimming and ignoring
    ''' case, counts as foreign. Every other path returns the default False.
    ''' </summary>
    Private Function JeZahranicna(pDoklad As tDokladVE) As Boolean
        Dim vAdresa = If(pDoklad.AdresaDorucenia, pDoklad.FakturacnaAdresa)
        If vAdresa?.Stat Is Nothing Then Return False
        If vAdresa.Stat.Skratka2.IsNotEmpty AndAlso vAdresa.Stat.Skratka2.Trim.ToUpper <> "SK" Then Return True
    End Function

    ''' <summary>
    ''' Builds one fixed-width line. The number in each comment is the field's starting column, so
    ''' widths and order must stay as they are, or every later field shifts.
    ''' </summary>
    Private Function GenerovatRiadok(pDoklad As tDokladVE, pPoradoveCislo As Integer) As String
        Dim vText As String = String.Empty                     ' 0  - Financne cislo
        ' CType throws InvalidCastException unless every document in the list is a tDokladFS.
        vText &= Velkost(CType(pDoklad, tDokladFS).CisloFa.ToString, 35)
        vText &= "08"                                          ' 35 - Produkt = 08
        vText &= Space(8)                                      ' 37 - DATUM ODBERU ZASIELKY
        vText &= Space(15)                                     ' 45 - Cislo objednaveiky - Order No = 15
        vText &= Velkost(If(pDoklad.AdresaDorucenia?.Prevadzka?.nazov, pDoklad.Organizacia.nazov), 35)    ' 60 - Nazov prijimatela = 35
        vText &= Space(35)                                     ' 95 - kontaktne meno prijimatela - Contact person: = 35
        vText &= Space(35)                                     ' 130 - Kontaktne priezvisko prijimatela - Contact Last Name: = 35
        vText &= Space(35)                                     ' 165 - Titul prijimatela - Appelation: = 35
        vText &= Space(35)                                     ' 200 - Oddelenie prijimatela - Company detail: = 35
        vText &= Space(35)                                     ' 235 - Doplnok prijimatela - Contact care of... = 35
        vText &= Velkost(IbaCisla(If(pDoklad.AdresaDorucenia?.PSC, pDoklad.FakturacnaAdresa.PSC)), 10)           ' 270 - PSC prijimatela = 10
        vText &= Velkost(If(pDoklad.AdresaDorucenia?.Mesto, pDoklad.FakturacnaAdresa.Mesto), 35)           ' 280 - Mesto prijimatela = 35
        vText &= Space(10)                                     ' 315 - Pocet kartonov/krabic = 10
        vText &= Velkost(If(pDoklad.AdresaDorucenia?.UlicaPlusCislo, pDoklad.FakturacnaAdresa.UlicaPlusCislo), 35)           ' 325 - Ulica prijimatela = 35
        vText &= Space(4)                                      ' 360 - Neviem - Cize cislo = 4
        vText &= Space(6)                                      ' 364 - Meno mestskeho okrsku (samo v Mexico) = 6
        ' Delivery address country first, then billing address country, then "SK".
        vText &= Velkost(If(pDoklad.AdresaDorucenia?.Stat?.Skratka2, If(pDoklad.FakturacnaAdresa.Stat?.Skratka2, "SK")), 3)                              ' 370 - Kod zeme = 3
        vText &= Velkost(IbaCisla(If(pDoklad.Organizacia.Telefon?.Cislo, String.Empty)), 30)                  ' 373 - Telefonne cislo prijimatela = 30
        vText &= Space(15)                                     ' 403 - Identifikacne cislo clena = 15 ??? 
        vText &= Velkost(VlastnaOrganizacia.Nazov, 35)                  ' 418 - Nazov Odosielatela = 35
        vText &= Space(35)                                     ' 453 - kontaktne meno odosielatela - Contact person: = 35
        vText &= Space(35)                                     ' 488 - Kontaktne priezvisko odosielatela - Contact Last Name: = 35
        vText &= Space(35)                                     ' 523 - Titul odosielatela - Appelation: = 35
        vText &= Space(35)                                     ' 558 - Oddelenie odosielatela - Company detail: = 35
        vText &= Space(35)                                     ' 593 - Doplnok odosielatela - Contact care of... = 35
        vText &= Velkost(IbaCisla(VlastnaOrganizacia.FakturacnaAdresa.PSC), 10)                    ' 628 - PSC odosielatela = 10
        vText &= Velkost(VlastnaOrganizacia.FakturacnaAdresa.Mesto, 35)                    ' 638 - Mesto odosielatela = 35
        vText &= Space(10)                                     ' 673 - Pocet kartonov/krabic = 10
        vText &= Velkost(VlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo, 35)                    ' 683 - Ulica odosielatela = 35
        vText &= Space(4)                                      ' 718 - Neviem - Cise cislo = 4
        vText &= Space(6)                                      ' 722 - Meno mestskeho okrsku (samo v Mexico) = 6
        vText &= Velkost(If(VlastnaOrganizacia.FakturacnaAdresa.Stat?.Skratka2, "SK"), 3)                ' 728 - Kod zeme = 3
        vText &= Velkost(IbaCisla(If(VlastnaOrganizacia.Telefon?.Cislo, String.Empty)), 30)     ' 731 - Telefonne cislo odosielatela = 30
        ' Width 35 keeps the next field at column 796.
        vText &= Space(35)                                     ' 761 - Fax. Cislo odosielatela = 15 ??? display 35 ???
        vText &= Space(35)                                     ' 796 - Name of Inventory List = 35
        vText &= Space(35)                                     ' 831 - Inventory Date = 35
        vText &= Space(35)                                     ' 866 - Lizt Number = 35
        vText &= Space(10)                                     ' 901 - Filler = 10
        ' The sender ID depends on whether the delivery goes abroad, as decided by JeZahranicna.
        vText &= Velkost(If(JeZahranicna(pDoklad), ADE.Nastavenia.GlobalOasis.UPSOdosielatelID2, ADE.Nastavenia.GlobalOasis.UPSOdosielatelID1), 8) ' 911 - ID                = 8
        ' Invoice number followed by the two-digit package number, e.g. invoice 12345, package 3
        ' gives "1234503", so each package line stays distinct.
        vText &= Velkost($"{CType(pDoklad, tDokladFS).CisloFa}{pPoradoveCislo:00}", 35)  ' 919 - Financne cislo = 35, ak bale 1 kus tak financne cislo kazdeho baliku nema nothing
        vText &= Space(35)                                     ' 954 - Referencne cislo 1 = 35
        vText &= Space(3)                                      ' 989 - Referencne cislo 2 = 3
        vText &= Space(10)                                     ' 992 - DRY ICE COMPONENT CODE = 10
        vText &= Space(2)                                      ' 1002 - DRY ICE NUMBER = 2
        vText &= Space(2)                                      ' 1004 - Predmet c. 1 - ITEM NUMBER ONE = 2
        ' Cash on delivery is filled only for the Dobierka payment form; every other form writes
        ' 0.
        vText &= Velkost(If(pDoklad.FormaUhrady = eFormaUhrady.DOB, pDoklad.Celkom, 0D).ToStringInvariant(2, 2), 9)  ' 1006 - Vyska dobierky = 9
        vText &= Velkost("1", 2)                               ' 1015 - Pocet dobierek = 2
        vText &= Space(1)                                      ' 1017 - tabulator = 1
        vText &= Velkost(If(JeZahranicna(pDoklad), ADE.Nastavenia.GlobalOasis.UPSpoistkaZahranicna.ToStringInvariant(2, 2), ADE.Nastavenia.GlobalOasis.UPSpoistkaTuzemska.ToStringInvariant(2, 2)), 9)  ' 1018 - Vyska poistky = 9
        vText &= Velkost("1", 2)                               ' 1027 - Pocet poistok = 2
        vText &= Space(2)                                      ' 1029 - Predmet c. 2 - ITEM NUMBER TWO = 2
        vText &= Space(2)                                      ' 1031 - Predmet c. 3 - ITEM NUMBER THREE = 2
        vText &= Space(2)                                      ' 1033 - Predmet c. 4 - ITEM NUMBER FOUR = 2
        vText &= Space(35)                                     ' 1035 - QC INFO = 35
        vText &= Space(1)                                      ' 1070 - Delivery Mode = 1
        vText &= Velkost(CType(pDoklad, tDokladFS).CisloFa.ToString, 35) ' 1071 - Financne cislo = 35
        ' Fills columns 1106 to 1115 so the customer e-mail starts at 1116.
        vText &= Space(10)
        vText &= Velkost(If(pDoklad.Organizacia.Mail?.Cislo, String.Empty), 80)                  ' 1116 - Mail odberatela = 80
        vText &= Velkost(IbaCisla(If(pDoklad.Organizacia.Telefon?.Cislo, String.Empty)), 35)      ' 1196 - Telefon = 35
        vText &= Velkost(If(pDoklad.AdresaDorucenia?.Prevadzka?.Mail?.Cislo, String.Empty), 80)                  ' 1231 - Mail prevadzky = 80
        vText &= Velkost(IbaCisla(If(pDoklad.AdresaDorucenia?.Prevadzka?.Telefon?.Cislo, String.Empty)), 35)      ' 1311 - Telefon = 35
        vText &= Space(80)                                     ' 1346 - Mail prijimatela = 80
        vText &= Space(2)
        vText &= Space(9)
        vText &= Space(2)
        vText &= Space(2)
        vText &= Space(1)
        vText &= Space(8)
        vText &= Space(1)
        vText &= Space(1)
        vText &= Space(1)
        vText &= Space(1)
        vText &= Space(35)
        vText &= Space(10)
        vText &= Space(35)
        vText &= "1"                                           ' Pocet dni uskladnenia
        vText &= Space(1)                                      ' Check for Pick Up
        vText &= Space(5)                                      ' Percento poistnej rady
        vText &= Space(5)
        vText &= Space(16)
        vText &= Space(1)
        vText &= Space(2)
        vText &= Space(2)
        vText &= Space(1)
        Return vText
    End Function

    ''' <summary>
    ''' Trims, then pads or cuts to exactly pDlzka characters, so every field keeps its column;
    ''' Nothing becomes blanks. For example, (" AB ", 5) gives "AB   " and ("ABCDEFG", 5) gives
    ''' "ABCDE".
    ''' </summary>
    Private Function Velkost(pText As String, pDlzka As Integer) As String
        pText = If(pText, String.Empty)
        Return pText.Trim.PadRight(pDlzka).Substring(0, pDlzka)
    End Function

End Class
End Namespace
