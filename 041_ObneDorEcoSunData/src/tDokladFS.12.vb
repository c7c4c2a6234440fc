' Extends tDokladFS with three groups of logic. Customer-card discounts are split across the
' document's VAT rates in proportion to each rate's share of Celkom. Each non-zero share becomes a
' negative discount line on a non-stock card. Two methods render a delivery note as fixed-width
' plain text, and return a short error message instead of text when a required party, address or
' the DL flag is missing. The e-invoice logic runs an ordered chain of checks in which the first
' match decides, then stores the decision and its reason on the document.
Option Explicit On
Option Strict On
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Partial Public MustInherit Class tDokladFS
    Inherits tDoklad


#Region "Zakaznícka karta (Fenrevel-shop)"

    ''' <summary>
    ''' Adds one discount line for a single VAT rate, with price with VAT equal to pSuma and
    ''' quantity Vydaj = -1. The price without VAT is derived by removing the rate, e.g. pSuma 12 at
    ''' 20 % gives 12 / 1.2 = 10. The list prices are set to the same values as the actual ones.
    ''' </summary>
    Private Sub ZakaznickaKartaVytvorPolozkuZlava(pText As String, pSuma As Decimal, pDphSadzba As tDphSadzba)
        Dim oPol As New tPolFS(Uow)
        oPol.SetDokladFenrevelShop(Me)
        oPol.CharakterPolozky = eCharakterPolozky.Zlava

        ' Uses the configured individual-discount card, or the fallback card when none is
        ' configured or found.
        oPol.SkladKarta = VratNeskladovuKartuIndividualnaZlava()

        oPol.Cislo = "."
        oPol.Nazov = pText
        oPol.DphSadzba = pDphSadzba
        oPol.Vydaj = -1
        oPol.CenaDph = pSuma
        oPol.CenaDphCennik = oPol.CenaDph
        oPol.CenaBezDph = pSuma / (1 + (pDphSadzba.Percento / 100))
        oPol.CenaBezDphCennik = oPol.CenaBezDph
    End Sub

    ''' <summary>
    ''' Entry point for a customer-card discount: one line is created per VAT rate with a non-zero
    ''' share, so rates whose share is zero get no line.
    ''' </summary>
    Private Sub ZakaznickaKartaVytvorPolozkyZlavaPodlaSadzbyDPH(pText As String, pSumaZlavy As Decimal)
        Dim slDph As Dictionary(Of tDphSadzba, Decimal) = ZakaznickaKartaVratZlavaRozpisSumyPodlaSadzbyDPH(pSumaZlavy)

        For Each item In slDph
            If item.Value <> 0 Then
                ZakaznickaKartaVytvorPolozkuZlava(pText, item.Value, item.Key)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Splits pSumaZlavy by each rate's share of Celkom. With Celkom 100, items at rate A summing
    ''' to 60, items at rate B summing to 40 and a discount of 10, the result is A → 6 and B → 4.
    ''' Items without a rate receive no share, and the shares are not rounded here.
    ''' </summary>
    Private Function ZakaznickaKartaVratZlavaRozpisSumyPodlaSadzbyDPH(pSumaZlavy As Decimal) As Dictionary(Of tDphSadzba, Decimal)

        Dim oSl As New Dictionary(Of tDphSadzba, Decimal)

        ' Returns an empty map when Celkom is zero, which also keeps the division in the share
        ' below from running.
        If Me.Celkom = 0 Then Return oSl

        ' Collects distinct rate Oids, so each rate is handled once no matter how many items use
        ' it.
        Dim oPoleID As List(Of Guid) = (From x In Polozky.OfType(Of tPolFS)() Where x.DphSadzba IsNot Nothing Select x.DphSadzba.Oid).Distinct.ToList
        For Each ID As Guid In oPoleID

            Dim oDphSadzba As tDphSadzba = Uow.FindObjectByOid(Of tDphSadzba)(ID, False)
            If oDphSadzba Is Nothing Then Continue For

            ' Compares rates by reference, so items are matched only when the unit of work returns
            ' the same instance the items hold.
            Dim suma As Decimal = (From x In Polozky.OfType(Of tPolFS)() Where x.DphSadzba Is oDphSadzba Select x.CelkomPolDph()).Sum
            If suma = 0 Then Continue For

            Dim sumaZlava As Decimal = pSumaZlavy * (suma / Me.Celkom)
            If sumaZlava = 0 Then Continue For

            oSl.Add(oDphSadzba, sumaZlava)

        Next

        Return oSl
    End Function

    ''' <summary>
    ''' Prefers the non-stock card whose Oid is set in the global shop settings. If the Oid is empty
    ''' or no object is found, it falls back to the card from VratKartuBodkovu for the computer's
    ''' default store.
    ''' </summary>
    Private Function VratNeskladovuKartuIndividualnaZlava() As tKartaNeskladova
        Dim retObj As tKartaNeskladova = Nothing
        If Not AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaIndividualnaNeskladovaOid.IsEmpty Then
            retObj = Uow.FindObjectByOid(Of tKartaNeskladova)(AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaIndividualnaNeskladovaOid, False)
        End If
        If retObj Is Nothing Then
            retObj = tKarta.VratKartuBodkovu(Uow, AplikaciaDataEcoSun.Nastavenia.PocitacShop.SkladPredvoleny)
        End If
        Return retObj
    End Function

#End Region


#Region "TLAČ"

    ''' <summary>
    ''' Builds a delivery note at width pPocetZnakov. Missing data is reported as a returned
    ''' message, not an exception, so callers must treat the result as text either way.
    ''' </summary>
    Public Overridable Function DokladDlToString(Optional pPocetZnakov As Integer = 40) As String

        If VlastnaOrganizacia Is Nothing Then
            Return "Chýba [VlastnaOrganizacia]!"
        End If

        If VlastnaOrganizacia.FakturacnaAdresa Is Nothing Then
            Return "Chýba [VlastnaOrganizacia.FakturacnaAdresa]!"
        End If

        If Organizacia Is Nothing Then
            Return "Chýba [Organizacia]!"
        End If

        If FakturacnaAdresa Is Nothing Then
            Return "Chýba [FakturacnaAdresa]!"
        End If

        If Not Me.DL Then
            Return "Chýba [DL]!"
        End If

        Dim cDodavatel, cOdberatel As String

        cDodavatel = String.Empty
        cOdberatel = String.Empty

        ' Role labels swap for tDokladPE. For any other document type both labels stay empty.
        If TypeOf Me Is tDokladVE Then
            cDodavatel = "Dodavateľ"
            cOdberatel = "Odberateľ"
        End If

        If TypeOf Me Is tDokladPE Then
            cDodavatel = "Odberateľ"
            cOdberatel = "Dodavateľ"
        End If

        Dim t As New Text.StringBuilder

        'cislo dokladu
        t.AppendLine(String.Format("D O D A C Í  L I S T  č.: {0}", Me.Cislo))

        'DODAVATEL
        t.AppendLine(PevnaDlzkaNadpis(cDodavatel, pPocetZnakov, "-"c))

        t.AppendLine(VlastnaOrganizacia.OrganizaciaToString(pPocetZnakov))

        t.AppendLine(VlastnaOrganizacia.FakturacnaAdresa.AdresaToString(pPocetZnakov))

        t.AppendLine(String.Format("IčDPH: {0}", Me.ICDPH))
        t.AppendLine(String.Format("IČO  : {0}", If(VlastnaOrganizacia?.ICO, String.Empty)))
        t.AppendLine(String.Format("DIČ  : {0}", If(VlastnaOrganizacia?.DIC, String.Empty)))
        t.AppendLine(String.Format("IBAN : {0}", If(Me.BankovyUcet?.IBANformat, String.Empty)))
        t.AppendLine(String.Format("Dátum: {0:d}", Me.Datum))

        'ODBERATEL
        t.AppendLine(PevnaDlzkaNadpis(cOdberatel, pPocetZnakov, "-"c))

        t.AppendLine(Organizacia.OrganizaciaToString(pPocetZnakov))

        t.AppendLine(FakturacnaAdresa.AdresaToString(pPocetZnakov))

        ' Prints a separate site section only when the delivery address is a different object from
        ' the billing address.
        If AdresaDorucenia IsNot Nothing AndAlso Not AdresaDorucenia Is FakturacnaAdresa Then
            t.AppendLine(PevnaDlzkaNadpis("Prevádzka", pPocetZnakov, "-"c))

            t.AppendLine(AdresaDorucenia.AdresaToString(pPocetZnakov))
        End If

        t.AppendLine(New String("-"c, pPocetZnakov))
        ' The fixed columns take 32 characters, so the name column gets the rest: with the default
        ' 40 it is 8 characters wide.
        t.AppendLine(PevnaDlzka("Názov", pPocetZnakov - 32, " "c) & "DPH KP  J.cena     Kusy    Spolu")
        t.AppendLine(New String("-"c, pPocetZnakov))

        For Each polozka As tPolFS In Polozky
            t.AppendLine(polozka.PolozkaToString(pPocetZnakov))
        Next

        t.AppendLine(New String("-"c, pPocetZnakov))

        t.AppendLine(PevnaDlzka(Me.Polozky.OfType(Of tPolFS).Sum(Function(x) x.SpoluBezDPH), "f3", pPocetZnakov, " "c))

        t.AppendLine()
        t.AppendLine("DPH%   Základ       DPH     Spolu")
        t.AppendLine("---------------------------------")

        ' Groups the VAT lines by percentage and sums base, VAT and total for each group. Several
        ' lines at the same rate therefore print as one row, highest rate first.
        Dim oSuctDPH = From d In DphPolozky.Cast(Of tDph)() Group d By Percento = d.DphSadzba.Percento Into ZakladSum = Sum(d.Zaklad), DphSum = Sum(d.Dph), CelkomSum = Sum(d.Celkom)

        Dim cGen = (From d In oSuctDPH Select d.Percento, Zaklad = d.ZakladSum, DPH = d.DphSum, Celkom = d.CelkomSum).OrderByDescending(Function(x) x.Percento).ToList

        For Each poz In cGen
            t.Append(PevnaDlzka($"{poz.Percento:f0}%", 3, " "c))
            t.Append(PevnaDlzka(poz.Zaklad, "f2", 10, " "c))
            t.Append(PevnaDlzka(poz.DPH, "f2", 10, " "c))
            t.Append(PevnaDlzka(poz.Celkom, "f2", 10, " "c))
            t.AppendLine()
        Next

        t.AppendLine("---------------------------------")
        t.Append(PevnaDlzka(String.Empty, 3, " "c))
        ' The totals row sums the grouped rows, so it matches the VAT lines and not the item lines
        ' summed above.
        t.Append(PevnaDlzka(cGen.Sum(Function(x) x.Zaklad), "f2", 10, " "c))
        t.Append(PevnaDlzka(cGen.Sum(Function(x) x.DPH), "f2", 10, " "c))
        t.Append(PevnaDlzka(cGen.Sum(Function(x) x.Celkom), "f2", 10, " "c))
        t.AppendLine()

        t.AppendLine()
        t.AppendLine(New String("="c, 28).PadLeft(pPocetZnakov))

        ' The label is padded to width minus 12 and the amount fills 12 characters, so the total
        ' ends exactly at pPocetZnakov.
        t.Append("Celkom k úhrade:".PadLeft(pPocetZnakov - 12))
        t.AppendLine(PevnaDlzka(Me.Celkom, "f3", 12, " "c))

        t.AppendLine(New String("="c, 28).PadLeft(pPocetZnakov))

        t.AppendLine()
        t.AppendLine()
        t.AppendLine()

        t.AppendLine(New String("-"c, 21).PadLeft(pPocetZnakov))
        t.AppendLine("Pečiatka a podpis".PadLeft(pPocetZnakov - 2))

        ' Trims leading and trailing newline characters, so the blank lines added before the
        ' signature rule stay only between content.
        Return t.ToString.Trim(Environment.NewLine.ToCharArray)
    End Function

    ''' <summary>
    ''' Narrower variant with a fixed width of 48 and no price or VAT section. It checks fewer
    ''' preconditions than DokladDlToString because it prints no addresses. Each call stamps the
    ''' current time as the print time.
    ''' </summary>
    Public Overridable Function DokladDlToString_Velneza() As String

        Dim pPocetZnakov = 48

        If VlastnaOrganizacia Is Nothing Then
            Return "Chýba [VlastnaOrganizacia]!"
        End If

        If Organizacia Is Nothing Then
            Return "Chýba [Organizacia]!"
        End If

        If Not Me.DL Then
            Return "Chýba [DL]!"
        End If

        Dim cDodavatel = String.Empty, cOdberatel = String.Empty

        If TypeOf Me Is tDokladVE Then
            cDodavatel = "Dodavateľ"
            cOdberatel = "Odberateľ"
        End If

        If TypeOf Me Is tDokladPE Then
            cDodavatel = "Odberateľ"
            cOdberatel = "Dodavateľ"
        End If

        Dim t As New Text.StringBuilder

        'cislo dokladu
        t.AppendLine(String.Format("D O D A C Í  L I S T  č.: {0}", Me.Cislo))

        'DODAVATEL
        t.AppendLine(PevnaDlzkaNadpis(cDodavatel, pPocetZnakov, "-"c))

        t.AppendLine(VlastnaOrganizacia.OrganizaciaToString(pPocetZnakov))

        t.AppendLine(String.Format("VS OBJ: {0}", Me.CisloExternejOBJ))
        t.AppendLine(String.Format("Dátum: {0:d}", Me.Datum))
        t.AppendLine(String.Format("Dátum a čas tlače: {0:g}", Now))

        'ODBERATEL
        t.AppendLine(PevnaDlzkaNadpis(cOdberatel, pPocetZnakov, "-"c))

        t.AppendLine(Organizacia.OrganizaciaToString(pPocetZnakov))

        t.AppendLine(New String("-"c, pPocetZnakov))
        t.AppendLine("Číslo     Názov                          Kusy MJ")
        t.AppendLine(New String("-"c, pPocetZnakov))

        For Each polozka As tPolFS In Polozky
            t.AppendLine(polozka.PolozkaToString_Hydros())
        Next

        t.AppendLine()
        t.AppendLine()
        t.AppendLine()

        t.AppendLine(New String("-"c, 21).PadLeft(pPocetZnakov))
        t.AppendLine("Prevzal".PadLeft(pPocetZnakov - 7))

        Return t.ToString.Trim(Environment.NewLine.ToCharArray)
    End Function

#End Region


#Region "EFAKTÚRA"

    ' automatické vyhodnotenie povinnosti a dôvod výnimky
    Private Sub NastavPovinnostEFaktura()
        ' Stores the decision and its reason separately, from Item1 and Item2 of the evaluation
        ' tuple.
        Dim result = Me.VyhodnotPovinnostEFaktura()
        Me.eFakturaPovinnostAutoVyhodnotenie = result.Item1
        Me.eFakturaPovinnostAutoVyhodnotenieDovod = result.Item2
    End Sub

    ' automatické vyhodnotenie povinnosti
    Private Function VyhodnotPovinnostEFaktura() As (eEfakturaPovinnostAutoVyhodnotenie, String)

        ' The checks below run in a fixed order and the first one that matches returns, so
        ' reordering them changes the outcome for documents that meet several conditions.
        Dim pDoklad As tDokladFS = Me

        ' ********** POVINNÉ ÚDAJE **********
        ' nemá vyplnené povinné údaje
        If pDoklad.Organizacia Is Nothing OrElse pDoklad.Typ Is Nothing OrElse pDoklad.Typ.TypPohybu Is Nothing OrElse pDoklad.Datum = Nothing OrElse pDoklad.DphPolozky?.Count = 0 Then
            ' When data is missing the result leans towards sending, not skipping.
            Return (eEfakturaPovinnostAutoVyhodnotenie.NieJeJasne_RadsejOdoslat, "Faktúra nemá vyplnené všetky údaje na vyhodnotenie")
        End If

        ' ********** VÝNIMKA 1 **********
        ' nie je faktúra
        If pDoklad.FA = False Then
            Return (eEfakturaPovinnostAutoVyhodnotenie.Neodoslat, "Doklad nie je faktúra")
        End If

        ' ********** VÝNIMKA 2 **********
        ' obdobie od kedy to platí
        If pDoklad.Datum.Year < 2026 Then
            Return (eEfakturaPovinnostAutoVyhodnotenie.Neodoslat, "eFaktúra je staršia ako z 2026")
        End If

        ' ********** VÝNIMKA 3 ********** - typy dokladov
        Dim cPovinne() As Integer = {200, 350}
        ' This filter reads pDoklad.Tpoh, whereas the size and delivery-place checks further down
        ' read Typ.TypPohybu.Kod.
        If Not cPovinne.Contains(pDoklad.Tpoh) Then
            Return (eEfakturaPovinnostAutoVyhodnotenie.Neodoslat, "eFaktúra sa posiela len pre doklady typu faktúra a preddavková faktúra")
        End If

        ' ********** VÝNIMKA 4 **********
        ' organizácie, na ktoré sa eFaktúry nevystavujú (porovnanie malými písmenami)
        Dim cNetoLaciReg() As String = {"slovenská informačná služba", "vojenské spravodajstvo"}
        ' The name is lower-cased and must equal a listed entry exactly. A partial match does not
        ' count.
        If cNetoLaciReg.Contains(pDoklad.Organizacia.Nazov.ToLower) Then
            Return (eEfakturaPovinnostAutoVyhodnotenie.Neodoslat, $"Vystavovať eFaktúry na organizáciu ""{pDoklad.Organizacia.Nazov}"" je zakázané")
        End If

        ' ********** VÝNIMKA 5 **********
        ' dobropis musí byť poslaný v prípade, že pôvodný doklad bol poslaný
        If pDoklad.Dobropis Then
            ' A credit note is sent when its original exists and was evaluated as anything other
            ' than Neodoslat, including the unclear case. Otherwise it continues through the
            ' remaining checks.
            If pDoklad.PovodnyDoklad IsNot Nothing AndAlso pDoklad.PovodnyDoklad.eFakturaPovinnostAutoVyhodnotenie <> eEfakturaPovinnostAutoVyhodnotenie.Neodoslat Then
                Return (eEfakturaPovinnostAutoVyhodnotenie.Odoslat, "Dobropisovaný doklad bol poslaný do eFaktúry a teda musí byť aj dobropis")
            End If
        End If

        ' ********** VÝNIMKA 6 **********
        ' Obyvateľstvo
        If pDoklad.Organizacia.PravnySubjekt = EnumPravnySubjekt.NezdanOsoba_Obcan Then
            Return (eEfakturaPovinnostAutoVyhodnotenie.Neodoslat, $"Odberateľ je ""{pDoklad.Organizacia.PravnySubjekt.GetDescription()}""")
        End If

        ' ********** VÝNIMKA 7 **********
        ' kód typu pohybu dokladu
        Dim Tpoh As Integer = pDoklad.Typ.TypPohybu.Kod

        ' Codes that are always treated as e-invoice types once the earlier checks pass.
        Dim cPovinneBloceky() As Integer = {200, 201, 205, 218, 350, 368}
        ' sumy, od ktorých sa doklad daného typu posiela
        Dim cPodmienkyVelkostiDokladov = {(202, 400D)}

        ' ********** VÝNIMKA 8 **********
        If cPodmienkyVelkostiDokladov.Any(Function(x) x.Item1 = Tpoh AndAlso pDoklad.Celkom > x.Item2) Then
            ' For code 202 the limit is strict: a total of 400.01 is sent, while exactly 400 falls
            ' to the next check and is not sent. The message text repeats the limit as a literal,
            ' not reading it from the tuple.
            Return (eEfakturaPovinnostAutoVyhodnotenie.Odoslat, $"Typ dokladu ({Tpoh}) nie je eFaktúrový ale doklad ({pDoklad.Celkom:n2}) presahuje maximálnu sumu ({400D:n2}) na bloček a musí byť poslaný cez eFaktúru")
        End If

        ' ********** VÝNIMKA 9 **********
        If cPodmienkyVelkostiDokladov.Any(Function(x) x.Item1 = Tpoh AndAlso pDoklad.Celkom <= x.Item2) Then
            Return (eEfakturaPovinnostAutoVyhodnotenie.Neodoslat, $"Typ dokladu ({Tpoh}) pod sumu {400D:n2} nie je FA")
        End If

        ' ********** VÝNIMKA 10 **********
        If Not cPovinneBloceky.Contains(Tpoh) AndAlso Not cPodmienkyVelkostiDokladov.Any(Function(x) x.Item1 = Tpoh) Then
            ' A code that appears in neither list is not sent.
            Return (eEfakturaPovinnostAutoVyhodnotenie.Neodoslat, $"Typ dokladu ({Tpoh}) nemá miesto dodania SK ({String.Join(", ", cPovinneBloceky)})")
        End If

        ' ********** VÝNIMKA 11 - DPH plnenie **********
        Dim cVynimkaPlnenia() As String = {"VEU01"}
        ' Starts True and is cleared by the first VAT line whose supply code is outside the
        ' exception list. Any empty VAT line, or one without a supply code, ends the evaluation as
        ' unclear.
        Dim bObsahujeLenVynimkyNestort As Boolean = True
        For Each dph As tDph In pDoklad.DphPolozky
            If dph Is Nothing OrElse dph.DphPlnenie Is Nothing Then Return (eEfakturaPovinnostAutoVyhodnotenie.NieJeJasne_RadsejOdoslat, "Faktúra nemá vyplnené DPH plnenie na všetkých DPH položkách alebo má prázdne DPH položky")
            'je také plnenie, ktoré nie je medzi výnimkami
            If Not cVynimkaPlnenia.Contains(dph.DphPlnenie.Kod) Then bObsahujeLenVynimkyNestort = False
        Next

        ' Reached with at least one VAT line, because an empty collection was already caught by
        ' the first check. The document is skipped only when every line carries an exception code.
        If bObsahujeLenVynimkyNestort Then
            Return (eEfakturaPovinnostAutoVyhodnotenie.Neodoslat, $"Doklad obsahuje výlučne DPH plnenia s miestom dodania mimo SK ({String.Join(", ", cVynimkaPlnenia)})")
        End If

        ' ********** ODOSLAŤ **********
        ' žiadna výnimka sa nepotvrdila
        Return (eEfakturaPovinnostAutoVyhodnotenie.Odoslat, "Nenašiel sa dôvod neodoslať (žiadna podmienka z výnimiek povinnosti odoslať nebola potvrdená)")

    End Function

#End Region

End Class
